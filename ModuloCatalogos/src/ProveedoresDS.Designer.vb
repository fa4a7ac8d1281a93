'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("ProveedoresDS"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class ProveedoresDS
    Inherits Global.System.Data.DataSet
    
    Private tableProveedoresDT As ProveedoresDTDataTable
    
    Private tableProveedoresListadoDT As ProveedoresListadoDTDataTable
    
    Private tableTiposProveedorDT As TiposProveedorDTDataTable
    
    Private tableComprasCreditoDetDT As ComprasCreditoDetDTDataTable
    
    Private tableComprasCreditoCabDT As ComprasCreditoCabDTDataTable
    
    Private tableComprasCreditoAbonosDT As ComprasCreditoAbonosDTDataTable
    
    Private tableListadoMovimientosCajaDT As ListadoMovimientosCajaDTDataTable
    
    Private tablePagosDT As PagosDTDataTable
    
    Private tableCxpNotasCreditoDT As CxpNotasCreditoDTDataTable
    
    Private tableNotasCreditoDT_Old As NotasCreditoDT_OldDataTable
    
    Private tableconsultaSaldoProveedoresDT As consultaSaldoProveedoresDTDataTable
    
    Private tableProveedoresPreciosDT As ProveedoresPreciosDTDataTable
    
    Private tableListadoBonificacionesCabDT As ListadoBonificacionesCabDTDataTable
    
    Private tableListadoBonificacionesDetDT As ListadoBonificacionesDetDTDataTable
    
    Private tableNotasCreditoDT As NotasCreditoDTDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("ProveedoresDT")) Is Nothing) Then
                MyBase.Tables.Add(New ProveedoresDTDataTable(ds.Tables("ProveedoresDT")))
            End If
            If (Not (ds.Tables("ProveedoresListadoDT")) Is Nothing) Then
                MyBase.Tables.Add(New ProveedoresListadoDTDataTable(ds.Tables("ProveedoresListadoDT")))
            End If
            If (Not (ds.Tables("TiposProveedorDT")) Is Nothing) Then
                MyBase.Tables.Add(New TiposProveedorDTDataTable(ds.Tables("TiposProveedorDT")))
            End If
            If (Not (ds.Tables("ComprasCreditoDetDT")) Is Nothing) Then
                MyBase.Tables.Add(New ComprasCreditoDetDTDataTable(ds.Tables("ComprasCreditoDetDT")))
            End If
            If (Not (ds.Tables("ComprasCreditoCabDT")) Is Nothing) Then
                MyBase.Tables.Add(New ComprasCreditoCabDTDataTable(ds.Tables("ComprasCreditoCabDT")))
            End If
            If (Not (ds.Tables("ComprasCreditoAbonosDT")) Is Nothing) Then
                MyBase.Tables.Add(New ComprasCreditoAbonosDTDataTable(ds.Tables("ComprasCreditoAbonosDT")))
            End If
            If (Not (ds.Tables("ListadoMovimientosCajaDT")) Is Nothing) Then
                MyBase.Tables.Add(New ListadoMovimientosCajaDTDataTable(ds.Tables("ListadoMovimientosCajaDT")))
            End If
            If (Not (ds.Tables("PagosDT")) Is Nothing) Then
                MyBase.Tables.Add(New PagosDTDataTable(ds.Tables("PagosDT")))
            End If
            If (Not (ds.Tables("CxpNotasCreditoDT")) Is Nothing) Then
                MyBase.Tables.Add(New CxpNotasCreditoDTDataTable(ds.Tables("CxpNotasCreditoDT")))
            End If
            If (Not (ds.Tables("NotasCreditoDT_Old")) Is Nothing) Then
                MyBase.Tables.Add(New NotasCreditoDT_OldDataTable(ds.Tables("NotasCreditoDT_Old")))
            End If
            If (Not (ds.Tables("consultaSaldoProveedoresDT")) Is Nothing) Then
                MyBase.Tables.Add(New consultaSaldoProveedoresDTDataTable(ds.Tables("consultaSaldoProveedoresDT")))
            End If
            If (Not (ds.Tables("ProveedoresPreciosDT")) Is Nothing) Then
                MyBase.Tables.Add(New ProveedoresPreciosDTDataTable(ds.Tables("ProveedoresPreciosDT")))
            End If
            If (Not (ds.Tables("ListadoBonificacionesCabDT")) Is Nothing) Then
                MyBase.Tables.Add(New ListadoBonificacionesCabDTDataTable(ds.Tables("ListadoBonificacionesCabDT")))
            End If
            If (Not (ds.Tables("ListadoBonificacionesDetDT")) Is Nothing) Then
                MyBase.Tables.Add(New ListadoBonificacionesDetDTDataTable(ds.Tables("ListadoBonificacionesDetDT")))
            End If
            If (Not (ds.Tables("NotasCreditoDT")) Is Nothing) Then
                MyBase.Tables.Add(New NotasCreditoDTDataTable(ds.Tables("NotasCreditoDT")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ProveedoresDT() As ProveedoresDTDataTable
        Get
            Return Me.tableProveedoresDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ProveedoresListadoDT() As ProveedoresListadoDTDataTable
        Get
            Return Me.tableProveedoresListadoDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TiposProveedorDT() As TiposProveedorDTDataTable
        Get
            Return Me.tableTiposProveedorDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ComprasCreditoDetDT() As ComprasCreditoDetDTDataTable
        Get
            Return Me.tableComprasCreditoDetDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ComprasCreditoCabDT() As ComprasCreditoCabDTDataTable
        Get
            Return Me.tableComprasCreditoCabDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ComprasCreditoAbonosDT() As ComprasCreditoAbonosDTDataTable
        Get
            Return Me.tableComprasCreditoAbonosDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ListadoMovimientosCajaDT() As ListadoMovimientosCajaDTDataTable
        Get
            Return Me.tableListadoMovimientosCajaDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PagosDT() As PagosDTDataTable
        Get
            Return Me.tablePagosDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CxpNotasCreditoDT() As CxpNotasCreditoDTDataTable
        Get
            Return Me.tableCxpNotasCreditoDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property NotasCreditoDT_Old() As NotasCreditoDT_OldDataTable
        Get
            Return Me.tableNotasCreditoDT_Old
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property consultaSaldoProveedoresDT() As consultaSaldoProveedoresDTDataTable
        Get
            Return Me.tableconsultaSaldoProveedoresDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ProveedoresPreciosDT() As ProveedoresPreciosDTDataTable
        Get
            Return Me.tableProveedoresPreciosDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ListadoBonificacionesCabDT() As ListadoBonificacionesCabDTDataTable
        Get
            Return Me.tableListadoBonificacionesCabDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ListadoBonificacionesDetDT() As ListadoBonificacionesDetDTDataTable
        Get
            Return Me.tableListadoBonificacionesDetDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property NotasCreditoDT() As NotasCreditoDTDataTable
        Get
            Return Me.tableNotasCreditoDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As ProveedoresDS = CType(MyBase.Clone,ProveedoresDS)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("ProveedoresDT")) Is Nothing) Then
                MyBase.Tables.Add(New ProveedoresDTDataTable(ds.Tables("ProveedoresDT")))
            End If
            If (Not (ds.Tables("ProveedoresListadoDT")) Is Nothing) Then
                MyBase.Tables.Add(New ProveedoresListadoDTDataTable(ds.Tables("ProveedoresListadoDT")))
            End If
            If (Not (ds.Tables("TiposProveedorDT")) Is Nothing) Then
                MyBase.Tables.Add(New TiposProveedorDTDataTable(ds.Tables("TiposProveedorDT")))
            End If
            If (Not (ds.Tables("ComprasCreditoDetDT")) Is Nothing) Then
                MyBase.Tables.Add(New ComprasCreditoDetDTDataTable(ds.Tables("ComprasCreditoDetDT")))
            End If
            If (Not (ds.Tables("ComprasCreditoCabDT")) Is Nothing) Then
                MyBase.Tables.Add(New ComprasCreditoCabDTDataTable(ds.Tables("ComprasCreditoCabDT")))
            End If
            If (Not (ds.Tables("ComprasCreditoAbonosDT")) Is Nothing) Then
                MyBase.Tables.Add(New ComprasCreditoAbonosDTDataTable(ds.Tables("ComprasCreditoAbonosDT")))
            End If
            If (Not (ds.Tables("ListadoMovimientosCajaDT")) Is Nothing) Then
                MyBase.Tables.Add(New ListadoMovimientosCajaDTDataTable(ds.Tables("ListadoMovimientosCajaDT")))
            End If
            If (Not (ds.Tables("PagosDT")) Is Nothing) Then
                MyBase.Tables.Add(New PagosDTDataTable(ds.Tables("PagosDT")))
            End If
            If (Not (ds.Tables("CxpNotasCreditoDT")) Is Nothing) Then
                MyBase.Tables.Add(New CxpNotasCreditoDTDataTable(ds.Tables("CxpNotasCreditoDT")))
            End If
            If (Not (ds.Tables("NotasCreditoDT_Old")) Is Nothing) Then
                MyBase.Tables.Add(New NotasCreditoDT_OldDataTable(ds.Tables("NotasCreditoDT_Old")))
            End If
            If (Not (ds.Tables("consultaSaldoProveedoresDT")) Is Nothing) Then
                MyBase.Tables.Add(New consultaSaldoProveedoresDTDataTable(ds.Tables("consultaSaldoProveedoresDT")))
            End If
            If (Not (ds.Tables("ProveedoresPreciosDT")) Is Nothing) Then
                MyBase.Tables.Add(New ProveedoresPreciosDTDataTable(ds.Tables("ProveedoresPreciosDT")))
            End If
            If (Not (ds.Tables("ListadoBonificacionesCabDT")) Is Nothing) Then
                MyBase.Tables.Add(New ListadoBonificacionesCabDTDataTable(ds.Tables("ListadoBonificacionesCabDT")))
            End If
            If (Not (ds.Tables("ListadoBonificacionesDetDT")) Is Nothing) Then
                MyBase.Tables.Add(New ListadoBonificacionesDetDTDataTable(ds.Tables("ListadoBonificacionesDetDT")))
            End If
            If (Not (ds.Tables("NotasCreditoDT")) Is Nothing) Then
                MyBase.Tables.Add(New NotasCreditoDTDataTable(ds.Tables("NotasCreditoDT")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableProveedoresDT = CType(MyBase.Tables("ProveedoresDT"),ProveedoresDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProveedoresDT) Is Nothing) Then
                Me.tableProveedoresDT.InitVars
            End If
        End If
        Me.tableProveedoresListadoDT = CType(MyBase.Tables("ProveedoresListadoDT"),ProveedoresListadoDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProveedoresListadoDT) Is Nothing) Then
                Me.tableProveedoresListadoDT.InitVars
            End If
        End If
        Me.tableTiposProveedorDT = CType(MyBase.Tables("TiposProveedorDT"),TiposProveedorDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTiposProveedorDT) Is Nothing) Then
                Me.tableTiposProveedorDT.InitVars
            End If
        End If
        Me.tableComprasCreditoDetDT = CType(MyBase.Tables("ComprasCreditoDetDT"),ComprasCreditoDetDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableComprasCreditoDetDT) Is Nothing) Then
                Me.tableComprasCreditoDetDT.InitVars
            End If
        End If
        Me.tableComprasCreditoCabDT = CType(MyBase.Tables("ComprasCreditoCabDT"),ComprasCreditoCabDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableComprasCreditoCabDT) Is Nothing) Then
                Me.tableComprasCreditoCabDT.InitVars
            End If
        End If
        Me.tableComprasCreditoAbonosDT = CType(MyBase.Tables("ComprasCreditoAbonosDT"),ComprasCreditoAbonosDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableComprasCreditoAbonosDT) Is Nothing) Then
                Me.tableComprasCreditoAbonosDT.InitVars
            End If
        End If
        Me.tableListadoMovimientosCajaDT = CType(MyBase.Tables("ListadoMovimientosCajaDT"),ListadoMovimientosCajaDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableListadoMovimientosCajaDT) Is Nothing) Then
                Me.tableListadoMovimientosCajaDT.InitVars
            End If
        End If
        Me.tablePagosDT = CType(MyBase.Tables("PagosDT"),PagosDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePagosDT) Is Nothing) Then
                Me.tablePagosDT.InitVars
            End If
        End If
        Me.tableCxpNotasCreditoDT = CType(MyBase.Tables("CxpNotasCreditoDT"),CxpNotasCreditoDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCxpNotasCreditoDT) Is Nothing) Then
                Me.tableCxpNotasCreditoDT.InitVars
            End If
        End If
        Me.tableNotasCreditoDT_Old = CType(MyBase.Tables("NotasCreditoDT_Old"),NotasCreditoDT_OldDataTable)
        If (initTable = true) Then
            If (Not (Me.tableNotasCreditoDT_Old) Is Nothing) Then
                Me.tableNotasCreditoDT_Old.InitVars
            End If
        End If
        Me.tableconsultaSaldoProveedoresDT = CType(MyBase.Tables("consultaSaldoProveedoresDT"),consultaSaldoProveedoresDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableconsultaSaldoProveedoresDT) Is Nothing) Then
                Me.tableconsultaSaldoProveedoresDT.InitVars
            End If
        End If
        Me.tableProveedoresPreciosDT = CType(MyBase.Tables("ProveedoresPreciosDT"),ProveedoresPreciosDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProveedoresPreciosDT) Is Nothing) Then
                Me.tableProveedoresPreciosDT.InitVars
            End If
        End If
        Me.tableListadoBonificacionesCabDT = CType(MyBase.Tables("ListadoBonificacionesCabDT"),ListadoBonificacionesCabDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableListadoBonificacionesCabDT) Is Nothing) Then
                Me.tableListadoBonificacionesCabDT.InitVars
            End If
        End If
        Me.tableListadoBonificacionesDetDT = CType(MyBase.Tables("ListadoBonificacionesDetDT"),ListadoBonificacionesDetDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableListadoBonificacionesDetDT) Is Nothing) Then
                Me.tableListadoBonificacionesDetDT.InitVars
            End If
        End If
        Me.tableNotasCreditoDT = CType(MyBase.Tables("NotasCreditoDT"),NotasCreditoDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableNotasCreditoDT) Is Nothing) Then
                Me.tableNotasCreditoDT.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "ProveedoresDS"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/ProveedoresDS.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableProveedoresDT = New ProveedoresDTDataTable()
        MyBase.Tables.Add(Me.tableProveedoresDT)
        Me.tableProveedoresListadoDT = New ProveedoresListadoDTDataTable()
        MyBase.Tables.Add(Me.tableProveedoresListadoDT)
        Me.tableTiposProveedorDT = New TiposProveedorDTDataTable()
        MyBase.Tables.Add(Me.tableTiposProveedorDT)
        Me.tableComprasCreditoDetDT = New ComprasCreditoDetDTDataTable()
        MyBase.Tables.Add(Me.tableComprasCreditoDetDT)
        Me.tableComprasCreditoCabDT = New ComprasCreditoCabDTDataTable()
        MyBase.Tables.Add(Me.tableComprasCreditoCabDT)
        Me.tableComprasCreditoAbonosDT = New ComprasCreditoAbonosDTDataTable()
        MyBase.Tables.Add(Me.tableComprasCreditoAbonosDT)
        Me.tableListadoMovimientosCajaDT = New ListadoMovimientosCajaDTDataTable()
        MyBase.Tables.Add(Me.tableListadoMovimientosCajaDT)
        Me.tablePagosDT = New PagosDTDataTable()
        MyBase.Tables.Add(Me.tablePagosDT)
        Me.tableCxpNotasCreditoDT = New CxpNotasCreditoDTDataTable()
        MyBase.Tables.Add(Me.tableCxpNotasCreditoDT)
        Me.tableNotasCreditoDT_Old = New NotasCreditoDT_OldDataTable()
        MyBase.Tables.Add(Me.tableNotasCreditoDT_Old)
        Me.tableconsultaSaldoProveedoresDT = New consultaSaldoProveedoresDTDataTable()
        MyBase.Tables.Add(Me.tableconsultaSaldoProveedoresDT)
        Me.tableProveedoresPreciosDT = New ProveedoresPreciosDTDataTable()
        MyBase.Tables.Add(Me.tableProveedoresPreciosDT)
        Me.tableListadoBonificacionesCabDT = New ListadoBonificacionesCabDTDataTable()
        MyBase.Tables.Add(Me.tableListadoBonificacionesCabDT)
        Me.tableListadoBonificacionesDetDT = New ListadoBonificacionesDetDTDataTable()
        MyBase.Tables.Add(Me.tableListadoBonificacionesDetDT)
        Me.tableNotasCreditoDT = New NotasCreditoDTDataTable()
        MyBase.Tables.Add(Me.tableNotasCreditoDT)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeProveedoresDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeProveedoresListadoDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTiposProveedorDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeComprasCreditoDetDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeComprasCreditoCabDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeComprasCreditoAbonosDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeListadoMovimientosCajaDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePagosDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCxpNotasCreditoDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeNotasCreditoDT_Old() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeconsultaSaldoProveedoresDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeProveedoresPreciosDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeListadoBonificacionesCabDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeListadoBonificacionesDetDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeNotasCreditoDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
End Class
