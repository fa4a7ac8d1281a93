Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("InventarioSelectivoDS"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class InventarioSelectivoDS
    Inherits Global.System.Data.DataSet
    
    Private tablecatProductosSeleccionadosDT As catProductosSeleccionadosDTDataTable
    
    Private tableProductosCodigosDT As ProductosCodigosDTDataTable
    
    Private tableproductosListadoArticulosSeleccionadoDT As productosListadoArticulosSeleccionadoDTDataTable
    
    Private tableArticulosIncidentesOsinLecturaDT As ArticulosIncidentesOsinLecturaDTDataTable
    
    Private tableListadoTomaInvImpresionDT As ListadoTomaInvImpresionDTDataTable
    
    Private tableArticulosConMovimientosDT As ArticulosConMovimientosDTDataTable
    
    Private tableAnalisisComparativoDT As AnalisisComparativoDTDataTable
    
    Private tableinvListadosInventarioDetDT As invListadosInventarioDetDTDataTable
    
    Private tableinvListadosInventarioCabDT As invListadosInventarioCabDTDataTable
    
    Private tableinvListadoProductosDT As invListadoProductosDTDataTable
    
    Private tableListadoTomaInventarioDetDT As ListadoTomaInventarioDetDTDataTable
    
    Private tableConteoDT As ConteoDTDataTable
    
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
            If (Not (ds.Tables("catProductosSeleccionadosDT")) Is Nothing) Then
                MyBase.Tables.Add(New catProductosSeleccionadosDTDataTable(ds.Tables("catProductosSeleccionadosDT")))
            End If
            If (Not (ds.Tables("ProductosCodigosDT")) Is Nothing) Then
                MyBase.Tables.Add(New ProductosCodigosDTDataTable(ds.Tables("ProductosCodigosDT")))
            End If
            If (Not (ds.Tables("productosListadoArticulosSeleccionadoDT")) Is Nothing) Then
                MyBase.Tables.Add(New productosListadoArticulosSeleccionadoDTDataTable(ds.Tables("productosListadoArticulosSeleccionadoDT")))
            End If
            If (Not (ds.Tables("ArticulosIncidentesOsinLecturaDT")) Is Nothing) Then
                MyBase.Tables.Add(New ArticulosIncidentesOsinLecturaDTDataTable(ds.Tables("ArticulosIncidentesOsinLecturaDT")))
            End If
            If (Not (ds.Tables("ListadoTomaInvImpresionDT")) Is Nothing) Then
                MyBase.Tables.Add(New ListadoTomaInvImpresionDTDataTable(ds.Tables("ListadoTomaInvImpresionDT")))
            End If
            If (Not (ds.Tables("ArticulosConMovimientosDT")) Is Nothing) Then
                MyBase.Tables.Add(New ArticulosConMovimientosDTDataTable(ds.Tables("ArticulosConMovimientosDT")))
            End If
            If (Not (ds.Tables("AnalisisComparativoDT")) Is Nothing) Then
                MyBase.Tables.Add(New AnalisisComparativoDTDataTable(ds.Tables("AnalisisComparativoDT")))
            End If
            If (Not (ds.Tables("invListadosInventarioDetDT")) Is Nothing) Then
                MyBase.Tables.Add(New invListadosInventarioDetDTDataTable(ds.Tables("invListadosInventarioDetDT")))
            End If
            If (Not (ds.Tables("invListadosInventarioCabDT")) Is Nothing) Then
                MyBase.Tables.Add(New invListadosInventarioCabDTDataTable(ds.Tables("invListadosInventarioCabDT")))
            End If
            If (Not (ds.Tables("invListadoProductosDT")) Is Nothing) Then
                MyBase.Tables.Add(New invListadoProductosDTDataTable(ds.Tables("invListadoProductosDT")))
            End If
            If (Not (ds.Tables("ListadoTomaInventarioDetDT")) Is Nothing) Then
                MyBase.Tables.Add(New ListadoTomaInventarioDetDTDataTable(ds.Tables("ListadoTomaInventarioDetDT")))
            End If
            If (Not (ds.Tables("ConteoDT")) Is Nothing) Then
                MyBase.Tables.Add(New ConteoDTDataTable(ds.Tables("ConteoDT")))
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
    Public ReadOnly Property catProductosSeleccionadosDT() As catProductosSeleccionadosDTDataTable
        Get
            Return Me.tablecatProductosSeleccionadosDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ProductosCodigosDT() As ProductosCodigosDTDataTable
        Get
            Return Me.tableProductosCodigosDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property productosListadoArticulosSeleccionadoDT() As productosListadoArticulosSeleccionadoDTDataTable
        Get
            Return Me.tableproductosListadoArticulosSeleccionadoDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ArticulosIncidentesOsinLecturaDT() As ArticulosIncidentesOsinLecturaDTDataTable
        Get
            Return Me.tableArticulosIncidentesOsinLecturaDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ListadoTomaInvImpresionDT() As ListadoTomaInvImpresionDTDataTable
        Get
            Return Me.tableListadoTomaInvImpresionDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ArticulosConMovimientosDT() As ArticulosConMovimientosDTDataTable
        Get
            Return Me.tableArticulosConMovimientosDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AnalisisComparativoDT() As AnalisisComparativoDTDataTable
        Get
            Return Me.tableAnalisisComparativoDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property invListadosInventarioDetDT() As invListadosInventarioDetDTDataTable
        Get
            Return Me.tableinvListadosInventarioDetDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property invListadosInventarioCabDT() As invListadosInventarioCabDTDataTable
        Get
            Return Me.tableinvListadosInventarioCabDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property invListadoProductosDT() As invListadoProductosDTDataTable
        Get
            Return Me.tableinvListadoProductosDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ListadoTomaInventarioDetDT() As ListadoTomaInventarioDetDTDataTable
        Get
            Return Me.tableListadoTomaInventarioDetDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ConteoDT() As ConteoDTDataTable
        Get
            Return Me.tableConteoDT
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
        Dim cln As InventarioSelectivoDS = CType(MyBase.Clone,InventarioSelectivoDS)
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
            If (Not (ds.Tables("catProductosSeleccionadosDT")) Is Nothing) Then
                MyBase.Tables.Add(New catProductosSeleccionadosDTDataTable(ds.Tables("catProductosSeleccionadosDT")))
            End If
            If (Not (ds.Tables("ProductosCodigosDT")) Is Nothing) Then
                MyBase.Tables.Add(New ProductosCodigosDTDataTable(ds.Tables("ProductosCodigosDT")))
            End If
            If (Not (ds.Tables("productosListadoArticulosSeleccionadoDT")) Is Nothing) Then
                MyBase.Tables.Add(New productosListadoArticulosSeleccionadoDTDataTable(ds.Tables("productosListadoArticulosSeleccionadoDT")))
            End If
            If (Not (ds.Tables("ArticulosIncidentesOsinLecturaDT")) Is Nothing) Then
                MyBase.Tables.Add(New ArticulosIncidentesOsinLecturaDTDataTable(ds.Tables("ArticulosIncidentesOsinLecturaDT")))
            End If
            If (Not (ds.Tables("ListadoTomaInvImpresionDT")) Is Nothing) Then
                MyBase.Tables.Add(New ListadoTomaInvImpresionDTDataTable(ds.Tables("ListadoTomaInvImpresionDT")))
            End If
            If (Not (ds.Tables("ArticulosConMovimientosDT")) Is Nothing) Then
                MyBase.Tables.Add(New ArticulosConMovimientosDTDataTable(ds.Tables("ArticulosConMovimientosDT")))
            End If
            If (Not (ds.Tables("AnalisisComparativoDT")) Is Nothing) Then
                MyBase.Tables.Add(New AnalisisComparativoDTDataTable(ds.Tables("AnalisisComparativoDT")))
            End If
            If (Not (ds.Tables("invListadosInventarioDetDT")) Is Nothing) Then
                MyBase.Tables.Add(New invListadosInventarioDetDTDataTable(ds.Tables("invListadosInventarioDetDT")))
            End If
            If (Not (ds.Tables("invListadosInventarioCabDT")) Is Nothing) Then
                MyBase.Tables.Add(New invListadosInventarioCabDTDataTable(ds.Tables("invListadosInventarioCabDT")))
            End If
            If (Not (ds.Tables("invListadoProductosDT")) Is Nothing) Then
                MyBase.Tables.Add(New invListadoProductosDTDataTable(ds.Tables("invListadoProductosDT")))
            End If
            If (Not (ds.Tables("ListadoTomaInventarioDetDT")) Is Nothing) Then
                MyBase.Tables.Add(New ListadoTomaInventarioDetDTDataTable(ds.Tables("ListadoTomaInventarioDetDT")))
            End If
            If (Not (ds.Tables("ConteoDT")) Is Nothing) Then
                MyBase.Tables.Add(New ConteoDTDataTable(ds.Tables("ConteoDT")))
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
        Me.tablecatProductosSeleccionadosDT = CType(MyBase.Tables("catProductosSeleccionadosDT"),catProductosSeleccionadosDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tablecatProductosSeleccionadosDT) Is Nothing) Then
                Me.tablecatProductosSeleccionadosDT.InitVars
            End If
        End If
        Me.tableProductosCodigosDT = CType(MyBase.Tables("ProductosCodigosDT"),ProductosCodigosDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProductosCodigosDT) Is Nothing) Then
                Me.tableProductosCodigosDT.InitVars
            End If
        End If
        Me.tableproductosListadoArticulosSeleccionadoDT = CType(MyBase.Tables("productosListadoArticulosSeleccionadoDT"),productosListadoArticulosSeleccionadoDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableproductosListadoArticulosSeleccionadoDT) Is Nothing) Then
                Me.tableproductosListadoArticulosSeleccionadoDT.InitVars
            End If
        End If
        Me.tableArticulosIncidentesOsinLecturaDT = CType(MyBase.Tables("ArticulosIncidentesOsinLecturaDT"),ArticulosIncidentesOsinLecturaDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableArticulosIncidentesOsinLecturaDT) Is Nothing) Then
                Me.tableArticulosIncidentesOsinLecturaDT.InitVars
            End If
        End If
        Me.tableListadoTomaInvImpresionDT = CType(MyBase.Tables("ListadoTomaInvImpresionDT"),ListadoTomaInvImpresionDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableListadoTomaInvImpresionDT) Is Nothing) Then
                Me.tableListadoTomaInvImpresionDT.InitVars
            End If
        End If
        Me.tableArticulosConMovimientosDT = CType(MyBase.Tables("ArticulosConMovimientosDT"),ArticulosConMovimientosDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableArticulosConMovimientosDT) Is Nothing) Then
                Me.tableArticulosConMovimientosDT.InitVars
            End If
        End If
        Me.tableAnalisisComparativoDT = CType(MyBase.Tables("AnalisisComparativoDT"),AnalisisComparativoDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAnalisisComparativoDT) Is Nothing) Then
                Me.tableAnalisisComparativoDT.InitVars
            End If
        End If
        Me.tableinvListadosInventarioDetDT = CType(MyBase.Tables("invListadosInventarioDetDT"),invListadosInventarioDetDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableinvListadosInventarioDetDT) Is Nothing) Then
                Me.tableinvListadosInventarioDetDT.InitVars
            End If
        End If
        Me.tableinvListadosInventarioCabDT = CType(MyBase.Tables("invListadosInventarioCabDT"),invListadosInventarioCabDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableinvListadosInventarioCabDT) Is Nothing) Then
                Me.tableinvListadosInventarioCabDT.InitVars
            End If
        End If
        Me.tableinvListadoProductosDT = CType(MyBase.Tables("invListadoProductosDT"),invListadoProductosDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableinvListadoProductosDT) Is Nothing) Then
                Me.tableinvListadoProductosDT.InitVars
            End If
        End If
        Me.tableListadoTomaInventarioDetDT = CType(MyBase.Tables("ListadoTomaInventarioDetDT"),ListadoTomaInventarioDetDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableListadoTomaInventarioDetDT) Is Nothing) Then
                Me.tableListadoTomaInventarioDetDT.InitVars
            End If
        End If
        Me.tableConteoDT = CType(MyBase.Tables("ConteoDT"),ConteoDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableConteoDT) Is Nothing) Then
                Me.tableConteoDT.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "InventarioSelectivoDS"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/InventarioSelectivoDS.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablecatProductosSeleccionadosDT = New catProductosSeleccionadosDTDataTable()
        MyBase.Tables.Add(Me.tablecatProductosSeleccionadosDT)
        Me.tableProductosCodigosDT = New ProductosCodigosDTDataTable()
        MyBase.Tables.Add(Me.tableProductosCodigosDT)
        Me.tableproductosListadoArticulosSeleccionadoDT = New productosListadoArticulosSeleccionadoDTDataTable()
        MyBase.Tables.Add(Me.tableproductosListadoArticulosSeleccionadoDT)
        Me.tableArticulosIncidentesOsinLecturaDT = New ArticulosIncidentesOsinLecturaDTDataTable()
        MyBase.Tables.Add(Me.tableArticulosIncidentesOsinLecturaDT)
        Me.tableListadoTomaInvImpresionDT = New ListadoTomaInvImpresionDTDataTable()
        MyBase.Tables.Add(Me.tableListadoTomaInvImpresionDT)
        Me.tableArticulosConMovimientosDT = New ArticulosConMovimientosDTDataTable()
        MyBase.Tables.Add(Me.tableArticulosConMovimientosDT)
        Me.tableAnalisisComparativoDT = New AnalisisComparativoDTDataTable()
        MyBase.Tables.Add(Me.tableAnalisisComparativoDT)
        Me.tableinvListadosInventarioDetDT = New invListadosInventarioDetDTDataTable()
        MyBase.Tables.Add(Me.tableinvListadosInventarioDetDT)
        Me.tableinvListadosInventarioCabDT = New invListadosInventarioCabDTDataTable()
        MyBase.Tables.Add(Me.tableinvListadosInventarioCabDT)
        Me.tableinvListadoProductosDT = New invListadoProductosDTDataTable()
        MyBase.Tables.Add(Me.tableinvListadoProductosDT)
        Me.tableListadoTomaInventarioDetDT = New ListadoTomaInventarioDetDTDataTable()
        MyBase.Tables.Add(Me.tableListadoTomaInventarioDetDT)
        Me.tableConteoDT = New ConteoDTDataTable()
        MyBase.Tables.Add(Me.tableConteoDT)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializecatProductosSeleccionadosDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeProductosCodigosDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeproductosListadoArticulosSeleccionadoDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeArticulosIncidentesOsinLecturaDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeListadoTomaInvImpresionDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeArticulosConMovimientosDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAnalisisComparativoDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeinvListadosInventarioDetDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeinvListadosInventarioCabDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeinvListadoProductosDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeListadoTomaInventarioDetDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeConteoDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As InventarioSelectivoDS = New InventarioSelectivoDS()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class catProductosSeleccionadosDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columncodigoProducto As Global.System.Data.DataColumn
        
        Private columndescripcionProducto As Global.System.Data.DataColumn
        
        Private columnestatus As Global.System.Data.DataColumn
        
        Private columngravaIVA As Global.System.Data.DataColumn
        
        Private columncodigoFamilia As Global.System.Data.DataColumn
        
        Private columncodigoSubFamilia As Global.System.Data.DataColumn
        
        Private columncodigoSsbFamilia As Global.System.Data.DataColumn
        
        Private columncodigoSssFamilia As Global.System.Data.DataColumn
        
        Private columntipoProducto As Global.System.Data.DataColumn
        
        Private columncodigoLaboratorio As Global.System.Data.DataColumn
        
        Private columncodigoClasificacionSSA As Global.System.Data.DataColumn
        
        Private columnsinDescuento As Global.System.Data.DataColumn
        
        Private columnsinDevolucion As Global.System.Data.DataColumn
        
        Private columndescomponerPastillero As Global.System.Data.DataColumn
        
        Private columnpaquete As Global.System.Data.DataColumn
        
        Private columntiempoAire As Global.System.Data.DataColumn
        
        Private columntipoPrecio As Global.System.Data.DataColumn
        
        Private columnprecioFinalVenta As Global.System.Data.DataColumn
        
        Private columnprecioPublicoVenta As Global.System.Data.DataColumn
        
        Private columnprecioFarmaciaCompra As Global.System.Data.DataColumn
        
        Private columnultimoCosto As Global.System.Data.DataColumn
        
        Private columnrecalcularOptimo As Global.System.Data.DataColumn
        
        Private columncodigoUbicacion As Global.System.Data.DataColumn
        
        Private columncodigoDepartamento As Global.System.Data.DataColumn
        
        Private columncaducidad As Global.System.Data.DataColumn
        
        Private columncodigoRelacionado As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event catProductosSeleccionadosDTRowChanging As catProductosSeleccionadosDTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event catProductosSeleccionadosDTRowChanged As catProductosSeleccionadosDTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event catProductosSeleccionadosDTRowDeleting As catProductosSeleccionadosDTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event catProductosSeleccionadosDTRowDeleted As catProductosSeleccionadosDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "catProductosSeleccionadosDT"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
    End Class
    
End Class
