Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("ProductosDS"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class ProductosDS
    Inherits Global.System.Data.DataSet
    
    Private tableProductosDT As ProductosDTDataTable
    
    Private tableProductosCodigosDT As ProductosCodigosDTDataTable
    
    Private tableListadoConsultaDT As ListadoConsultaDTDataTable
    
    Private tableProveedoresCodigosDT As ProveedoresCodigosDTDataTable
    
    Private tableProveedoresCodigosGridDT As ProveedoresCodigosGridDTDataTable
    
    Private tableMensajesGridDT As MensajesGridDTDataTable
    
    Private tableMensajesDT As MensajesDTDataTable
    
    Private tableCambioPreciosGridDT As CambioPreciosGridDTDataTable
    
    Private tableCambioPreciosDT As CambioPreciosDTDataTable
    
    Private tableProductosIntegracionDT As ProductosIntegracionDTDataTable
    
    Private tableProductosIntegracionCabDT As ProductosIntegracionCabDTDataTable
    
    Private tableProductosIntegracionBaseDT As ProductosIntegracionBaseDTDataTable
    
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
            If (Not (ds.Tables("ProductosDT")) Is Nothing) Then
                MyBase.Tables.Add(New ProductosDTDataTable(ds.Tables("ProductosDT")))
            End If
            If (Not (ds.Tables("ProductosCodigosDT")) Is Nothing) Then
                MyBase.Tables.Add(New ProductosCodigosDTDataTable(ds.Tables("ProductosCodigosDT")))
            End If
            If (Not (ds.Tables("ListadoConsultaDT")) Is Nothing) Then
                MyBase.Tables.Add(New ListadoConsultaDTDataTable(ds.Tables("ListadoConsultaDT")))
            End If
            If (Not (ds.Tables("ProveedoresCodigosDT")) Is Nothing) Then
                MyBase.Tables.Add(New ProveedoresCodigosDTDataTable(ds.Tables("ProveedoresCodigosDT")))
            End If
            If (Not (ds.Tables("ProveedoresCodigosGridDT")) Is Nothing) Then
                MyBase.Tables.Add(New ProveedoresCodigosGridDTDataTable(ds.Tables("ProveedoresCodigosGridDT")))
            End If
            If (Not (ds.Tables("MensajesGridDT")) Is Nothing) Then
                MyBase.Tables.Add(New MensajesGridDTDataTable(ds.Tables("MensajesGridDT")))
            End If
            If (Not (ds.Tables("MensajesDT")) Is Nothing) Then
                MyBase.Tables.Add(New MensajesDTDataTable(ds.Tables("MensajesDT")))
            End If
            If (Not (ds.Tables("CambioPreciosGridDT")) Is Nothing) Then
                MyBase.Tables.Add(New CambioPreciosGridDTDataTable(ds.Tables("CambioPreciosGridDT")))
            End If
            If (Not (ds.Tables("CambioPreciosDT")) Is Nothing) Then
                MyBase.Tables.Add(New CambioPreciosDTDataTable(ds.Tables("CambioPreciosDT")))
            End If
            If (Not (ds.Tables("ProductosIntegracionDT")) Is Nothing) Then
                MyBase.Tables.Add(New ProductosIntegracionDTDataTable(ds.Tables("ProductosIntegracionDT")))
            End If
            If (Not (ds.Tables("ProductosIntegracionCabDT")) Is Nothing) Then
                MyBase.Tables.Add(New ProductosIntegracionCabDTDataTable(ds.Tables("ProductosIntegracionCabDT")))
            End If
            If (Not (ds.Tables("ProductosIntegracionBaseDT")) Is Nothing) Then
                MyBase.Tables.Add(New ProductosIntegracionBaseDTDataTable(ds.Tables("ProductosIntegracionBaseDT")))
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
    Public ReadOnly Property ProductosDT() As ProductosDTDataTable
        Get
            Return Me.tableProductosDT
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
    Public ReadOnly Property ListadoConsultaDT() As ListadoConsultaDTDataTable
        Get
            Return Me.tableListadoConsultaDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ProveedoresCodigosDT() As ProveedoresCodigosDTDataTable
        Get
            Return Me.tableProveedoresCodigosDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ProveedoresCodigosGridDT() As ProveedoresCodigosGridDTDataTable
        Get
            Return Me.tableProveedoresCodigosGridDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MensajesGridDT() As MensajesGridDTDataTable
        Get
            Return Me.tableMensajesGridDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MensajesDT() As MensajesDTDataTable
        Get
            Return Me.tableMensajesDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CambioPreciosGridDT() As CambioPreciosGridDTDataTable
        Get
            Return Me.tableCambioPreciosGridDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CambioPreciosDT() As CambioPreciosDTDataTable
        Get
            Return Me.tableCambioPreciosDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ProductosIntegracionDT() As ProductosIntegracionDTDataTable
        Get
            Return Me.tableProductosIntegracionDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ProductosIntegracionCabDT() As ProductosIntegracionCabDTDataTable
        Get
            Return Me.tableProductosIntegracionCabDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ProductosIntegracionBaseDT() As ProductosIntegracionBaseDTDataTable
        Get
            Return Me.tableProductosIntegracionBaseDT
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
        Dim cln As ProductosDS = CType(MyBase.Clone,ProductosDS)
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
            If (Not (ds.Tables("ProductosDT")) Is Nothing) Then
                MyBase.Tables.Add(New ProductosDTDataTable(ds.Tables("ProductosDT")))
            End If
            If (Not (ds.Tables("ProductosCodigosDT")) Is Nothing) Then
                MyBase.Tables.Add(New ProductosCodigosDTDataTable(ds.Tables("ProductosCodigosDT")))
            End If
            If (Not (ds.Tables("ListadoConsultaDT")) Is Nothing) Then
                MyBase.Tables.Add(New ListadoConsultaDTDataTable(ds.Tables("ListadoConsultaDT")))
            End If
            If (Not (ds.Tables("ProveedoresCodigosDT")) Is Nothing) Then
                MyBase.Tables.Add(New ProveedoresCodigosDTDataTable(ds.Tables("ProveedoresCodigosDT")))
            End If
            If (Not (ds.Tables("ProveedoresCodigosGridDT")) Is Nothing) Then
                MyBase.Tables.Add(New ProveedoresCodigosGridDTDataTable(ds.Tables("ProveedoresCodigosGridDT")))
            End If
            If (Not (ds.Tables("MensajesGridDT")) Is Nothing) Then
                MyBase.Tables.Add(New MensajesGridDTDataTable(ds.Tables("MensajesGridDT")))
            End If
            If (Not (ds.Tables("MensajesDT")) Is Nothing) Then
                MyBase.Tables.Add(New MensajesDTDataTable(ds.Tables("MensajesDT")))
            End If
            If (Not (ds.Tables("CambioPreciosGridDT")) Is Nothing) Then
                MyBase.Tables.Add(New CambioPreciosGridDTDataTable(ds.Tables("CambioPreciosGridDT")))
            End If
            If (Not (ds.Tables("CambioPreciosDT")) Is Nothing) Then
                MyBase.Tables.Add(New CambioPreciosDTDataTable(ds.Tables("CambioPreciosDT")))
            End If
            If (Not (ds.Tables("ProductosIntegracionDT")) Is Nothing) Then
                MyBase.Tables.Add(New ProductosIntegracionDTDataTable(ds.Tables("ProductosIntegracionDT")))
            End If
            If (Not (ds.Tables("ProductosIntegracionCabDT")) Is Nothing) Then
                MyBase.Tables.Add(New ProductosIntegracionCabDTDataTable(ds.Tables("ProductosIntegracionCabDT")))
            End If
            If (Not (ds.Tables("ProductosIntegracionBaseDT")) Is Nothing) Then
                MyBase.Tables.Add(New ProductosIntegracionBaseDTDataTable(ds.Tables("ProductosIntegracionBaseDT")))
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
        Me.tableProductosDT = CType(MyBase.Tables("ProductosDT"),ProductosDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProductosDT) Is Nothing) Then
                Me.tableProductosDT.InitVars
            End If
        End If
        Me.tableProductosCodigosDT = CType(MyBase.Tables("ProductosCodigosDT"),ProductosCodigosDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProductosCodigosDT) Is Nothing) Then
                Me.tableProductosCodigosDT.InitVars
            End If
        End If
        Me.tableListadoConsultaDT = CType(MyBase.Tables("ListadoConsultaDT"),ListadoConsultaDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableListadoConsultaDT) Is Nothing) Then
                Me.tableListadoConsultaDT.InitVars
            End If
        End If
        Me.tableProveedoresCodigosDT = CType(MyBase.Tables("ProveedoresCodigosDT"),ProveedoresCodigosDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProveedoresCodigosDT) Is Nothing) Then
                Me.tableProveedoresCodigosDT.InitVars
            End If
        End If
        Me.tableProveedoresCodigosGridDT = CType(MyBase.Tables("ProveedoresCodigosGridDT"),ProveedoresCodigosGridDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProveedoresCodigosGridDT) Is Nothing) Then
                Me.tableProveedoresCodigosGridDT.InitVars
            End If
        End If
        Me.tableMensajesGridDT = CType(MyBase.Tables("MensajesGridDT"),MensajesGridDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMensajesGridDT) Is Nothing) Then
                Me.tableMensajesGridDT.InitVars
            End If
        End If
        Me.tableMensajesDT = CType(MyBase.Tables("MensajesDT"),MensajesDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMensajesDT) Is Nothing) Then
                Me.tableMensajesDT.InitVars
            End If
        End If
        Me.tableCambioPreciosGridDT = CType(MyBase.Tables("CambioPreciosGridDT"),CambioPreciosGridDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCambioPreciosGridDT) Is Nothing) Then
                Me.tableCambioPreciosGridDT.InitVars
            End If
        End If
        Me.tableCambioPreciosDT = CType(MyBase.Tables("CambioPreciosDT"),CambioPreciosDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCambioPreciosDT) Is Nothing) Then
                Me.tableCambioPreciosDT.InitVars
            End If
        End If
        Me.tableProductosIntegracionDT = CType(MyBase.Tables("ProductosIntegracionDT"),ProductosIntegracionDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProductosIntegracionDT) Is Nothing) Then
                Me.tableProductosIntegracionDT.InitVars
            End If
        End If
        Me.tableProductosIntegracionCabDT = CType(MyBase.Tables("ProductosIntegracionCabDT"),ProductosIntegracionCabDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProductosIntegracionCabDT) Is Nothing) Then
                Me.tableProductosIntegracionCabDT.InitVars
            End If
        End If
        Me.tableProductosIntegracionBaseDT = CType(MyBase.Tables("ProductosIntegracionBaseDT"),ProductosIntegracionBaseDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProductosIntegracionBaseDT) Is Nothing) Then
                Me.tableProductosIntegracionBaseDT.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "ProductosDS"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/ProductosDS.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableProductosDT = New ProductosDTDataTable()
        MyBase.Tables.Add(Me.tableProductosDT)
        Me.tableProductosCodigosDT = New ProductosCodigosDTDataTable()
        MyBase.Tables.Add(Me.tableProductosCodigosDT)
        Me.tableListadoConsultaDT = New ListadoConsultaDTDataTable()
        MyBase.Tables.Add(Me.tableListadoConsultaDT)
        Me.tableProveedoresCodigosDT = New ProveedoresCodigosDTDataTable()
        MyBase.Tables.Add(Me.tableProveedoresCodigosDT)
        Me.tableProveedoresCodigosGridDT = New ProveedoresCodigosGridDTDataTable()
        MyBase.Tables.Add(Me.tableProveedoresCodigosGridDT)
        Me.tableMensajesGridDT = New MensajesGridDTDataTable()
        MyBase.Tables.Add(Me.tableMensajesGridDT)
        Me.tableMensajesDT = New MensajesDTDataTable()
        MyBase.Tables.Add(Me.tableMensajesDT)
        Me.tableCambioPreciosGridDT = New CambioPreciosGridDTDataTable()
        MyBase.Tables.Add(Me.tableCambioPreciosGridDT)
        Me.tableCambioPreciosDT = New CambioPreciosDTDataTable()
        MyBase.Tables.Add(Me.tableCambioPreciosDT)
        Me.tableProductosIntegracionDT = New ProductosIntegracionDTDataTable()
        MyBase.Tables.Add(Me.tableProductosIntegracionDT)
        Me.tableProductosIntegracionCabDT = New ProductosIntegracionCabDTDataTable()
        MyBase.Tables.Add(Me.tableProductosIntegracionCabDT)
        Me.tableProductosIntegracionBaseDT = New ProductosIntegracionBaseDTDataTable()
        MyBase.Tables.Add(Me.tableProductosIntegracionBaseDT)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeProductosDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeProductosCodigosDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeListadoConsultaDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeProveedoresCodigosDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeProveedoresCodigosGridDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeMensajesGridDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeMensajesDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCambioPreciosGridDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCambioPreciosDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeProductosIntegracionDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeProductosIntegracionCabDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeProductosIntegracionBaseDT() As Boolean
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
        Dim ds As ProductosDS = New ProductosDS()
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
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ProductosDTDataTable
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
        
        Private columnprecioEspecialVenta As Global.System.Data.DataColumn
        
        Private columnseguimiento As Global.System.Data.DataColumn
        
        Private columncodigoMensaje As Global.System.Data.DataColumn
        
        Private columncaducidad As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ProductosDT"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoProductoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoProducto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property descripcionProductoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndescripcionProducto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property estatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnestatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property gravaIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngravaIVA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoFamiliaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoFamilia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoSubFamiliaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoSubFamilia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoSsbFamiliaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoSsbFamilia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoSssFamiliaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoSssFamilia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tipoProductoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipoProducto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoLaboratorioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoLaboratorio
            End Get
        End Property
        
        Public Event ProductosDTRowChanging As ProductosDTRowChangeEventHandler
        
        Public Event ProductosDTRowChanged As ProductosDTRowChangeEventHandler
        
        Public Event ProductosDTRowDeleting As ProductosDTRowChangeEventHandler
        
        Public Event ProductosDTRowDeleted As ProductosDTRowChangeEventHandler
        
    End Class
    
End Class
