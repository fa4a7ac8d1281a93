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
 Global.System.Xml.Serialization.XmlRootAttribute("ConfiguracionGeneralDS"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class ConfiguracionGeneralDS
    Inherits Global.System.Data.DataSet
    
    Private tableConfiguracionGeneralDT As ConfiguracionGeneralDTDataTable
    
    Private tableimpresorasDT As impresorasDTDataTable
    
    Private tableserviciosDT As serviciosDTDataTable
    
    Private tabletelefonicasLDI_DT As telefonicasLDI_DTDataTable
    
    Private tableCambioPreciosGridDT As CambioPreciosGridDTDataTable
    
    Private tableLayOutCambioPreciosDT As LayOutCambioPreciosDTDataTable
    
    Private tableLayOutPreciosPedidosDT As LayOutPreciosPedidosDTDataTable
    
    Private tablePreciosPedidosGridDT As PreciosPedidosGridDTDataTable
    
    Private tableLayOutPreciosOfertasDT As LayOutPreciosOfertasDTDataTable
    
    Private tablePreciosOfertasGridDT As PreciosOfertasGridDTDataTable
    
    Private tableLayOutFacturasDT As LayOutFacturasDTDataTable
    
    Private tableFacturasGridDT As FacturasGridDTDataTable
    
    Private tableLayOutProveedoresDT As LayOutProveedoresDTDataTable
    
    Private tableConfiguracionFacturaElectronicaDT As ConfiguracionFacturaElectronicaDTDataTable
    
    Private tableCatalogoGridDT As CatalogoGridDTDataTable
    
    Private tableLayOutCatalogoDT As LayOutCatalogoDTDataTable
    
    Private tableBonificacionNCGridDT As BonificacionNCGridDTDataTable
    
    Private tableLayOutBonificacionNCDT As LayOutBonificacionNCDTDataTable
    
    Private tableLayOutPedidosDT As LayOutPedidosDTDataTable
    
    Private tableRitmoDeVentasDT As RitmoDeVentasDTDataTable
    
    Private tablecatalagoGastosDT As catalagoGastosDTDataTable
    
    Private tableconfiguracionGastosDT As configuracionGastosDTDataTable
    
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
            If (Not (ds.Tables("ConfiguracionGeneralDT")) Is Nothing) Then
                MyBase.Tables.Add(New ConfiguracionGeneralDTDataTable(ds.Tables("ConfiguracionGeneralDT")))
            End If
            If (Not (ds.Tables("impresorasDT")) Is Nothing) Then
                MyBase.Tables.Add(New impresorasDTDataTable(ds.Tables("impresorasDT")))
            End If
            If (Not (ds.Tables("serviciosDT")) Is Nothing) Then
                MyBase.Tables.Add(New serviciosDTDataTable(ds.Tables("serviciosDT")))
            End If
            If (Not (ds.Tables("telefonicasLDI_DT")) Is Nothing) Then
                MyBase.Tables.Add(New telefonicasLDI_DTDataTable(ds.Tables("telefonicasLDI_DT")))
            End If
            If (Not (ds.Tables("CambioPreciosGridDT")) Is Nothing) Then
                MyBase.Tables.Add(New CambioPreciosGridDTDataTable(ds.Tables("CambioPreciosGridDT")))
            End If
            If (Not (ds.Tables("LayOutCambioPreciosDT")) Is Nothing) Then
                MyBase.Tables.Add(New LayOutCambioPreciosDTDataTable(ds.Tables("LayOutCambioPreciosDT")))
            End If
            If (Not (ds.Tables("LayOutPreciosPedidosDT")) Is Nothing) Then
                MyBase.Tables.Add(New LayOutPreciosPedidosDTDataTable(ds.Tables("LayOutPreciosPedidosDT")))
            End If
            If (Not (ds.Tables("PreciosPedidosGridDT")) Is Nothing) Then
                MyBase.Tables.Add(New PreciosPedidosGridDTDataTable(ds.Tables("PreciosPedidosGridDT")))
            End If
            If (Not (ds.Tables("LayOutPreciosOfertasDT")) Is Nothing) Then
                MyBase.Tables.Add(New LayOutPreciosOfertasDTDataTable(ds.Tables("LayOutPreciosOfertasDT")))
            End If
            If (Not (ds.Tables("PreciosOfertasGridDT")) Is Nothing) Then
                MyBase.Tables.Add(New PreciosOfertasGridDTDataTable(ds.Tables("PreciosOfertasGridDT")))
            End If
            If (Not (ds.Tables("LayOutFacturasDT")) Is Nothing) Then
                MyBase.Tables.Add(New LayOutFacturasDTDataTable(ds.Tables("LayOutFacturasDT")))
            End If
            If (Not (ds.Tables("FacturasGridDT")) Is Nothing) Then
                MyBase.Tables.Add(New FacturasGridDTDataTable(ds.Tables("FacturasGridDT")))
            End If
            If (Not (ds.Tables("LayOutProveedoresDT")) Is Nothing) Then
                MyBase.Tables.Add(New LayOutProveedoresDTDataTable(ds.Tables("LayOutProveedoresDT")))
            End If
            If (Not (ds.Tables("ConfiguracionFacturaElectronicaDT")) Is Nothing) Then
                MyBase.Tables.Add(New ConfiguracionFacturaElectronicaDTDataTable(ds.Tables("ConfiguracionFacturaElectronicaDT")))
            End If
            If (Not (ds.Tables("CatalogoGridDT")) Is Nothing) Then
                MyBase.Tables.Add(New CatalogoGridDTDataTable(ds.Tables("CatalogoGridDT")))
            End If
            If (Not (ds.Tables("LayOutCatalogoDT")) Is Nothing) Then
                MyBase.Tables.Add(New LayOutCatalogoDTDataTable(ds.Tables("LayOutCatalogoDT")))
            End If
            If (Not (ds.Tables("BonificacionNCGridDT")) Is Nothing) Then
                MyBase.Tables.Add(New BonificacionNCGridDTDataTable(ds.Tables("BonificacionNCGridDT")))
            End If
            If (Not (ds.Tables("LayOutBonificacionNCDT")) Is Nothing) Then
                MyBase.Tables.Add(New LayOutBonificacionNCDTDataTable(ds.Tables("LayOutBonificacionNCDT")))
            End If
            If (Not (ds.Tables("LayOutPedidosDT")) Is Nothing) Then
                MyBase.Tables.Add(New LayOutPedidosDTDataTable(ds.Tables("LayOutPedidosDT")))
            End If
            If (Not (ds.Tables("RitmoDeVentasDT")) Is Nothing) Then
                MyBase.Tables.Add(New RitmoDeVentasDTDataTable(ds.Tables("RitmoDeVentasDT")))
            End If
            If (Not (ds.Tables("catalagoGastosDT")) Is Nothing) Then
                MyBase.Tables.Add(New catalagoGastosDTDataTable(ds.Tables("catalagoGastosDT")))
            End If
            If (Not (ds.Tables("configuracionGastosDT")) Is Nothing) Then
                MyBase.Tables.Add(New configuracionGastosDTDataTable(ds.Tables("configuracionGastosDT")))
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
    Public ReadOnly Property ConfiguracionGeneralDT() As ConfiguracionGeneralDTDataTable
        Get
            Return Me.tableConfiguracionGeneralDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property impresorasDT() As impresorasDTDataTable
        Get
            Return Me.tableimpresorasDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property serviciosDT() As serviciosDTDataTable
        Get
            Return Me.tableserviciosDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property telefonicasLDI_DT() As telefonicasLDI_DTDataTable
        Get
            Return Me.tabletelefonicasLDI_DT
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
    Public ReadOnly Property LayOutCambioPreciosDT() As LayOutCambioPreciosDTDataTable
        Get
            Return Me.tableLayOutCambioPreciosDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LayOutPreciosPedidosDT() As LayOutPreciosPedidosDTDataTable
        Get
            Return Me.tableLayOutPreciosPedidosDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PreciosPedidosGridDT() As PreciosPedidosGridDTDataTable
        Get
            Return Me.tablePreciosPedidosGridDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LayOutPreciosOfertasDT() As LayOutPreciosOfertasDTDataTable
        Get
            Return Me.tableLayOutPreciosOfertasDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PreciosOfertasGridDT() As PreciosOfertasGridDTDataTable
        Get
            Return Me.tablePreciosOfertasGridDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LayOutFacturasDT() As LayOutFacturasDTDataTable
        Get
            Return Me.tableLayOutFacturasDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FacturasGridDT() As FacturasGridDTDataTable
        Get
            Return Me.tableFacturasGridDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LayOutProveedoresDT() As LayOutProveedoresDTDataTable
        Get
            Return Me.tableLayOutProveedoresDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ConfiguracionFacturaElectronicaDT() As ConfiguracionFacturaElectronicaDTDataTable
        Get
            Return Me.tableConfiguracionFacturaElectronicaDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CatalogoGridDT() As CatalogoGridDTDataTable
        Get
            Return Me.tableCatalogoGridDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LayOutCatalogoDT() As LayOutCatalogoDTDataTable
        Get
            Return Me.tableLayOutCatalogoDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property BonificacionNCGridDT() As BonificacionNCGridDTDataTable
        Get
            Return Me.tableBonificacionNCGridDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LayOutBonificacionNCDT() As LayOutBonificacionNCDTDataTable
        Get
            Return Me.tableLayOutBonificacionNCDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LayOutPedidosDT() As LayOutPedidosDTDataTable
        Get
            Return Me.tableLayOutPedidosDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property RitmoDeVentasDT() As RitmoDeVentasDTDataTable
        Get
            Return Me.tableRitmoDeVentasDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property catalagoGastosDT() As catalagoGastosDTDataTable
        Get
            Return Me.tablecatalagoGastosDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property configuracionGastosDT() As configuracionGastosDTDataTable
        Get
            Return Me.tableconfiguracionGastosDT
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
        Dim cln As ConfiguracionGeneralDS = CType(MyBase.Clone,ConfiguracionGeneralDS)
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
            If (Not (ds.Tables("ConfiguracionGeneralDT")) Is Nothing) Then
                MyBase.Tables.Add(New ConfiguracionGeneralDTDataTable(ds.Tables("ConfiguracionGeneralDT")))
            End If
            If (Not (ds.Tables("impresorasDT")) Is Nothing) Then
                MyBase.Tables.Add(New impresorasDTDataTable(ds.Tables("impresorasDT")))
            End If
            If (Not (ds.Tables("serviciosDT")) Is Nothing) Then
                MyBase.Tables.Add(New serviciosDTDataTable(ds.Tables("serviciosDT")))
            End If
            If (Not (ds.Tables("telefonicasLDI_DT")) Is Nothing) Then
                MyBase.Tables.Add(New telefonicasLDI_DTDataTable(ds.Tables("telefonicasLDI_DT")))
            End If
            If (Not (ds.Tables("CambioPreciosGridDT")) Is Nothing) Then
                MyBase.Tables.Add(New CambioPreciosGridDTDataTable(ds.Tables("CambioPreciosGridDT")))
            End If
            If (Not (ds.Tables("LayOutCambioPreciosDT")) Is Nothing) Then
                MyBase.Tables.Add(New LayOutCambioPreciosDTDataTable(ds.Tables("LayOutCambioPreciosDT")))
            End If
            If (Not (ds.Tables("LayOutPreciosPedidosDT")) Is Nothing) Then
                MyBase.Tables.Add(New LayOutPreciosPedidosDTDataTable(ds.Tables("LayOutPreciosPedidosDT")))
            End If
            If (Not (ds.Tables("PreciosPedidosGridDT")) Is Nothing) Then
                MyBase.Tables.Add(New PreciosPedidosGridDTDataTable(ds.Tables("PreciosPedidosGridDT")))
            End If
            If (Not (ds.Tables("LayOutPreciosOfertasDT")) Is Nothing) Then
                MyBase.Tables.Add(New LayOutPreciosOfertasDTDataTable(ds.Tables("LayOutPreciosOfertasDT")))
            End If
            If (Not (ds.Tables("PreciosOfertasGridDT")) Is Nothing) Then
                MyBase.Tables.Add(New PreciosOfertasGridDTDataTable(ds.Tables("PreciosOfertasGridDT")))
            End If
            If (Not (ds.Tables("LayOutFacturasDT")) Is Nothing) Then
                MyBase.Tables.Add(New LayOutFacturasDTDataTable(ds.Tables("LayOutFacturasDT")))
            End If
            If (Not (ds.Tables("FacturasGridDT")) Is Nothing) Then
                MyBase.Tables.Add(New FacturasGridDTDataTable(ds.Tables("FacturasGridDT")))
            End If
            If (Not (ds.Tables("LayOutProveedoresDT")) Is Nothing) Then
                MyBase.Tables.Add(New LayOutProveedoresDTDataTable(ds.Tables("LayOutProveedoresDT")))
            End If
            If (Not (ds.Tables("ConfiguracionFacturaElectronicaDT")) Is Nothing) Then
                MyBase.Tables.Add(New ConfiguracionFacturaElectronicaDTDataTable(ds.Tables("ConfiguracionFacturaElectronicaDT")))
            End If
            If (Not (ds.Tables("CatalogoGridDT")) Is Nothing) Then
                MyBase.Tables.Add(New CatalogoGridDTDataTable(ds.Tables("CatalogoGridDT")))
            End If
            If (Not (ds.Tables("LayOutCatalogoDT")) Is Nothing) Then
                MyBase.Tables.Add(New LayOutCatalogoDTDataTable(ds.Tables("LayOutCatalogoDT")))
            End If
            If (Not (ds.Tables("BonificacionNCGridDT")) Is Nothing) Then
                MyBase.Tables.Add(New BonificacionNCGridDTDataTable(ds.Tables("BonificacionNCGridDT")))
            End If
            If (Not (ds.Tables("LayOutBonificacionNCDT")) Is Nothing) Then
                MyBase.Tables.Add(New LayOutBonificacionNCDTDataTable(ds.Tables("LayOutBonificacionNCDT")))
            End If
            If (Not (ds.Tables("LayOutPedidosDT")) Is Nothing) Then
                MyBase.Tables.Add(New LayOutPedidosDTDataTable(ds.Tables("LayOutPedidosDT")))
            End If
            If (Not (ds.Tables("RitmoDeVentasDT")) Is Nothing) Then
                MyBase.Tables.Add(New RitmoDeVentasDTDataTable(ds.Tables("RitmoDeVentasDT")))
            End If
            If (Not (ds.Tables("catalagoGastosDT")) Is Nothing) Then
                MyBase.Tables.Add(New catalagoGastosDTDataTable(ds.Tables("catalagoGastosDT")))
            End If
            If (Not (ds.Tables("configuracionGastosDT")) Is Nothing) Then
                MyBase.Tables.Add(New configuracionGastosDTDataTable(ds.Tables("configuracionGastosDT")))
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
    
End Class
