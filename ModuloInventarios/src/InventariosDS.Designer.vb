'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("InventariosDS"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class InventariosDS
    Inherits Global.System.Data.DataSet
    
    Private tableExistenciasDT As ExistenciasDTDataTable
    
    Private tableinvMovimientosInventarioGeneralDT As invMovimientosInventarioGeneralDTDataTable
    
    Private tableMovimientosInventarioDetDT As MovimientosInventarioDetDTDataTable
    
    Private tableproductosAjusteDT As productosAjusteDTDataTable
    
    Private tableinvListadoTomaInventarioCabDT As invListadoTomaInventarioCabDTDataTable
    
    Private tableinvListadoTomaInventarioDetDT As invListadoTomaInventarioDetDTDataTable
    
    Private tableinvElectronicoDT As invElectronicoDTDataTable
    
    Private tableinvReportesInventarioDT As invReportesInventarioDTDataTable
    
    Private tableReporteDT As ReporteDTDataTable
    
    Private tableTiposMovimientosInventarioDT As TiposMovimientosInventarioDTDataTable
    
    Private tableinvRptMovIndividual As invRptMovIndividualDataTable
    
    Private tableinvKardexLotesDT As invKardexLotesDTDataTable
    
    Private tableinvConsultaKardexLotesDT As invConsultaKardexLotesDTDataTable
    
    Private tableMovimientosLoteDT As MovimientosLoteDTDataTable
    
    Private tableinvKardexExistenciaLote As invKardexExistenciaLoteDataTable
    
    Private tableReporteAjustesDT As ReporteAjustesDTDataTable
    
    Private tableReporteProductosSinDesplazamientoDT As ReporteProductosSinDesplazamientoDTDataTable
    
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
        Me.InitExpressions
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.ExcludeSchema) Then
                Me.InitExpressions
            End If
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("ExistenciasDT")) Is Nothing) Then
                MyBase.Tables.Add(New ExistenciasDTDataTable(ds.Tables("ExistenciasDT")))
            End If
            If (Not (ds.Tables("invMovimientosInventarioGeneralDT")) Is Nothing) Then
                MyBase.Tables.Add(New invMovimientosInventarioGeneralDTDataTable(ds.Tables("invMovimientosInventarioGeneralDT")))
            End If
            If (Not (ds.Tables("MovimientosInventarioDetDT")) Is Nothing) Then
                MyBase.Tables.Add(New MovimientosInventarioDetDTDataTable(ds.Tables("MovimientosInventarioDetDT")))
            End If
            If (Not (ds.Tables("productosAjusteDT")) Is Nothing) Then
                MyBase.Tables.Add(New productosAjusteDTDataTable(ds.Tables("productosAjusteDT")))
            End If
            If (Not (ds.Tables("invListadoTomaInventarioCabDT")) Is Nothing) Then
                MyBase.Tables.Add(New invListadoTomaInventarioCabDTDataTable(ds.Tables("invListadoTomaInventarioCabDT")))
            End If
            If (Not (ds.Tables("invListadoTomaInventarioDetDT")) Is Nothing) Then
                MyBase.Tables.Add(New invListadoTomaInventarioDetDTDataTable(ds.Tables("invListadoTomaInventarioDetDT")))
            End If
            If (Not (ds.Tables("invElectronicoDT")) Is Nothing) Then
                MyBase.Tables.Add(New invElectronicoDTDataTable(ds.Tables("invElectronicoDT")))
            End If
            If (Not (ds.Tables("invReportesInventarioDT")) Is Nothing) Then
                MyBase.Tables.Add(New invReportesInventarioDTDataTable(ds.Tables("invReportesInventarioDT")))
            End If
            If (Not (ds.Tables("ReporteDT")) Is Nothing) Then
                MyBase.Tables.Add(New ReporteDTDataTable(ds.Tables("ReporteDT")))
            End If
            If (Not (ds.Tables("TiposMovimientosInventarioDT")) Is Nothing) Then
                MyBase.Tables.Add(New TiposMovimientosInventarioDTDataTable(ds.Tables("TiposMovimientosInventarioDT")))
            End If
            If (Not (ds.Tables("invRptMovIndividual")) Is Nothing) Then
                MyBase.Tables.Add(New invRptMovIndividualDataTable(ds.Tables("invRptMovIndividual")))
            End If
            If (Not (ds.Tables("invKardexLotesDT")) Is Nothing) Then
                MyBase.Tables.Add(New invKardexLotesDTDataTable(ds.Tables("invKardexLotesDT")))
            End If
            If (Not (ds.Tables("invConsultaKardexLotesDT")) Is Nothing) Then
                MyBase.Tables.Add(New invConsultaKardexLotesDTDataTable(ds.Tables("invConsultaKardexLotesDT")))
            End If
            If (Not (ds.Tables("MovimientosLoteDT")) Is Nothing) Then
                MyBase.Tables.Add(New MovimientosLoteDTDataTable(ds.Tables("MovimientosLoteDT")))
            End If
            If (Not (ds.Tables("invKardexExistenciaLote")) Is Nothing) Then
                MyBase.Tables.Add(New invKardexExistenciaLoteDataTable(ds.Tables("invKardexExistenciaLote")))
            End If
            If (Not (ds.Tables("ReporteAjustesDT")) Is Nothing) Then
                MyBase.Tables.Add(New ReporteAjustesDTDataTable(ds.Tables("ReporteAjustesDT")))
            End If
            If (Not (ds.Tables("ReporteProductosSinDesplazamientoDT")) Is Nothing) Then
                MyBase.Tables.Add(New ReporteProductosSinDesplazamientoDTDataTable(ds.Tables("ReporteProductosSinDesplazamientoDT")))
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
            Me.InitExpressions
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ExistenciasDT() As ExistenciasDTDataTable
        Get
            Return Me.tableExistenciasDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property invMovimientosInventarioGeneralDT() As invMovimientosInventarioGeneralDTDataTable
        Get
            Return Me.tableinvMovimientosInventarioGeneralDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MovimientosInventarioDetDT() As MovimientosInventarioDetDTDataTable
        Get
            Return Me.tableMovimientosInventarioDetDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property productosAjusteDT() As productosAjusteDTDataTable
        Get
            Return Me.tableproductosAjusteDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property invListadoTomaInventarioCabDT() As invListadoTomaInventarioCabDTDataTable
        Get
            Return Me.tableinvListadoTomaInventarioCabDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property invListadoTomaInventarioDetDT() As invListadoTomaInventarioDetDTDataTable
        Get
            Return Me.tableinvListadoTomaInventarioDetDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property invElectronicoDT() As invElectronicoDTDataTable
        Get
            Return Me.tableinvElectronicoDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property invReportesInventarioDT() As invReportesInventarioDTDataTable
        Get
            Return Me.tableinvReportesInventarioDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReporteDT() As ReporteDTDataTable
        Get
            Return Me.tableReporteDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TiposMovimientosInventarioDT() As TiposMovimientosInventarioDTDataTable
        Get
            Return Me.tableTiposMovimientosInventarioDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property invRptMovIndividual() As invRptMovIndividualDataTable
        Get
            Return Me.tableinvRptMovIndividual
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property invKardexLotesDT() As invKardexLotesDTDataTable
        Get
            Return Me.tableinvKardexLotesDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property invConsultaKardexLotesDT() As invConsultaKardexLotesDTDataTable
        Get
            Return Me.tableinvConsultaKardexLotesDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MovimientosLoteDT() As MovimientosLoteDTDataTable
        Get
            Return Me.tableMovimientosLoteDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property invKardexExistenciaLote() As invKardexExistenciaLoteDataTable
        Get
            Return Me.tableinvKardexExistenciaLote
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReporteAjustesDT() As ReporteAjustesDTDataTable
        Get
            Return Me.tableReporteAjustesDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReporteProductosSinDesplazamientoDT() As ReporteProductosSinDesplazamientoDTDataTable
        Get
            Return Me.tableReporteProductosSinDesplazamientoDT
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
        Dim cln As InventariosDS = CType(MyBase.Clone,InventariosDS)
        cln.InitVars
        cln.InitExpressions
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXml(reader)
            If (Not (ds.Tables("ExistenciasDT")) Is Nothing) Then
                MyBase.Tables.Add(New ExistenciasDTDataTable(ds.Tables("ExistenciasDT")))
            End If
            If (Not (ds.Tables("invMovimientosInventarioGeneralDT")) Is Nothing) Then
                MyBase.Tables.Add(New invMovimientosInventarioGeneralDTDataTable(ds.Tables("invMovimientosInventarioGeneralDT")))
            End If
            If (Not (ds.Tables("MovimientosInventarioDetDT")) Is Nothing) Then
                MyBase.Tables.Add(New MovimientosInventarioDetDTDataTable(ds.Tables("MovimientosInventarioDetDT")))
            End If
            If (Not (ds.Tables("productosAjusteDT")) Is Nothing) Then
                MyBase.Tables.Add(New productosAjusteDTDataTable(ds.Tables("productosAjusteDT")))
            End If
            If (Not (ds.Tables("invListadoTomaInventarioCabDT")) Is Nothing) Then
                MyBase.Tables.Add(New invListadoTomaInventarioCabDTDataTable(ds.Tables("invListadoTomaInventarioCabDT")))
            End If
            If (Not (ds.Tables("invListadoTomaInventarioDetDT")) Is Nothing) Then
                MyBase.Tables.Add(New invListadoTomaInventarioDetDTDataTable(ds.Tables("invListadoTomaInventarioDetDT")))
            End If
            If (Not (ds.Tables("invElectronicoDT")) Is Nothing) Then
                MyBase.Tables.Add(New invElectronicoDTDataTable(ds.Tables("invElectronicoDT")))
            End If
            If (Not (ds.Tables("invReportesInventarioDT")) Is Nothing) Then
                MyBase.Tables.Add(New invReportesInventarioDTDataTable(ds.Tables("invReportesInventarioDT")))
            End If
            If (Not (ds.Tables("ReporteDT")) Is Nothing) Then
                MyBase.Tables.Add(New ReporteDTDataTable(ds.Tables("ReporteDT")))
            End If
            If (Not (ds.Tables("TiposMovimientosInventarioDT")) Is Nothing) Then
                MyBase.Tables.Add(New TiposMovimientosInventarioDTDataTable(ds.Tables("TiposMovimientosInventarioDT")))
            End If
            If (Not (ds.Tables("invRptMovIndividual")) Is Nothing) Then
                MyBase.Tables.Add(New invRptMovIndividualDataTable(ds.Tables("invRptMovIndividual")))
            End If
            If (Not (ds.Tables("invKardexLotesDT")) Is Nothing) Then
                MyBase.Tables.Add(New invKardexLotesDTDataTable(ds.Tables("invKardexLotesDT")))
            End If
            If (Not (ds.Tables("invConsultaKardexLotesDT")) Is Nothing) Then
                MyBase.Tables.Add(New invConsultaKardexLotesDTDataTable(ds.Tables("invConsultaKardexLotesDT")))
            End If
            If (Not (ds.Tables("MovimientosLoteDT")) Is Nothing) Then
                MyBase.Tables.Add(New MovimientosLoteDTDataTable(ds.Tables("MovimientosLoteDT")))
            End If
            If (Not (ds.Tables("invKardexExistenciaLote")) Is Nothing) Then
                MyBase.Tables.Add(New invKardexExistenciaLoteDataTable(ds.Tables("invKardexExistenciaLote")))
            End If
            If (Not (ds.Tables("ReporteAjustesDT")) Is Nothing) Then
                MyBase.Tables.Add(New ReporteAjustesDTDataTable(ds.Tables("ReporteAjustesDT")))
            End If
            If (Not (ds.Tables("ReporteProductosSinDesplazamientoDT")) Is Nothing) Then
                MyBase.Tables.Add(New ReporteProductosSinDesplazamientoDTDataTable(ds.Tables("ReporteProductosSinDesplazamientoDT")))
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
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
        Me.tableExistenciasDT = CType(MyBase.Tables("ExistenciasDT"),ExistenciasDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableExistenciasDT) Is Nothing) Then
                Me.tableExistenciasDT.InitVars
            End If
        End If
        Me.tableinvMovimientosInventarioGeneralDT = CType(MyBase.Tables("invMovimientosInventarioGeneralDT"),invMovimientosInventarioGeneralDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableinvMovimientosInventarioGeneralDT) Is Nothing) Then
                Me.tableinvMovimientosInventarioGeneralDT.InitVars
            End If
        End If
        Me.tableMovimientosInventarioDetDT = CType(MyBase.Tables("MovimientosInventarioDetDT"),MovimientosInventarioDetDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMovimientosInventarioDetDT) Is Nothing) Then
                Me.tableMovimientosInventarioDetDT.InitVars
            End If
        End If
        Me.tableproductosAjusteDT = CType(MyBase.Tables("productosAjusteDT"),productosAjusteDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableproductosAjusteDT) Is Nothing) Then
                Me.tableproductosAjusteDT.InitVars
            End If
        End If
        Me.tableinvListadoTomaInventarioCabDT = CType(MyBase.Tables("invListadoTomaInventarioCabDT"),invListadoTomaInventarioCabDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableinvListadoTomaInventarioCabDT) Is Nothing) Then
                Me.tableinvListadoTomaInventarioCabDT.InitVars
            End If
        End If
        Me.tableinvListadoTomaInventarioDetDT = CType(MyBase.Tables("invListadoTomaInventarioDetDT"),invListadoTomaInventarioDetDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableinvListadoTomaInventarioDetDT) Is Nothing) Then
                Me.tableinvListadoTomaInventarioDetDT.InitVars
            End If
        End If
        Me.tableinvElectronicoDT = CType(MyBase.Tables("invElectronicoDT"),invElectronicoDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableinvElectronicoDT) Is Nothing) Then
                Me.tableinvElectronicoDT.InitVars
            End If
        End If
        Me.tableinvReportesInventarioDT = CType(MyBase.Tables("invReportesInventarioDT"),invReportesInventarioDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableinvReportesInventarioDT) Is Nothing) Then
                Me.tableinvReportesInventarioDT.InitVars
            End If
        End If
        Me.tableReporteDT = CType(MyBase.Tables("ReporteDT"),ReporteDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReporteDT) Is Nothing) Then
                Me.tableReporteDT.InitVars
            End If
        End If
        Me.tableTiposMovimientosInventarioDT = CType(MyBase.Tables("TiposMovimientosInventarioDT"),TiposMovimientosInventarioDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTiposMovimientosInventarioDT) Is Nothing) Then
                Me.tableTiposMovimientosInventarioDT.InitVars
            End If
        End If
        Me.tableinvRptMovIndividual = CType(MyBase.Tables("invRptMovIndividual"),invRptMovIndividualDataTable)
        If (initTable = true) Then
            If (Not (Me.tableinvRptMovIndividual) Is Nothing) Then
                Me.tableinvRptMovIndividual.InitVars
            End If
        End If
        Me.tableinvKardexLotesDT = CType(MyBase.Tables("invKardexLotesDT"),invKardexLotesDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableinvKardexLotesDT) Is Nothing) Then
                Me.tableinvKardexLotesDT.InitVars
            End If
        End If
        Me.tableinvConsultaKardexLotesDT = CType(MyBase.Tables("invConsultaKardexLotesDT"),invConsultaKardexLotesDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableinvConsultaKardexLotesDT) Is Nothing) Then
                Me.tableinvConsultaKardexLotesDT.InitVars
            End If
        End If
        Me.tableMovimientosLoteDT = CType(MyBase.Tables("MovimientosLoteDT"),MovimientosLoteDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMovimientosLoteDT) Is Nothing) Then
                Me.tableMovimientosLoteDT.InitVars
            End If
        End If
        Me.tableinvKardexExistenciaLote = CType(MyBase.Tables("invKardexExistenciaLote"),invKardexExistenciaLoteDataTable)
        If (initTable = true) Then
            If (Not (Me.tableinvKardexExistenciaLote) Is Nothing) Then
                Me.tableinvKardexExistenciaLote.InitVars
            End If
        End If
        Me.tableReporteAjustesDT = CType(MyBase.Tables("ReporteAjustesDT"),ReporteAjustesDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReporteAjustesDT) Is Nothing) Then
                Me.tableReporteAjustesDT.InitVars
            End If
        End If
        Me.tableReporteProductosSinDesplazamientoDT = CType(MyBase.Tables("ReporteProductosSinDesplazamientoDT"),ReporteProductosSinDesplazamientoDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReporteProductosSinDesplazamientoDT) Is Nothing) Then
                Me.tableReporteProductosSinDesplazamientoDT.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "InventariosDS"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/InventariosDS.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableExistenciasDT = New ExistenciasDTDataTable
        MyBase.Tables.Add(Me.tableExistenciasDT)
        Me.tableinvMovimientosInventarioGeneralDT = New invMovimientosInventarioGeneralDTDataTable
        MyBase.Tables.Add(Me.tableinvMovimientosInventarioGeneralDT)
        Me.tableMovimientosInventarioDetDT = New MovimientosInventarioDetDTDataTable
        MyBase.Tables.Add(Me.tableMovimientosInventarioDetDT)
        Me.tableproductosAjusteDT = New productosAjusteDTDataTable
        MyBase.Tables.Add(Me.tableproductosAjusteDT)
        Me.tableinvListadoTomaInventarioCabDT = New invListadoTomaInventarioCabDTDataTable
        MyBase.Tables.Add(Me.tableinvListadoTomaInventarioCabDT)
        Me.tableinvListadoTomaInventarioDetDT = New invListadoTomaInventarioDetDTDataTable
        MyBase.Tables.Add(Me.tableinvListadoTomaInventarioDetDT)
        Me.tableinvElectronicoDT = New invElectronicoDTDataTable(false)
        MyBase.Tables.Add(Me.tableinvElectronicoDT)
        Me.tableinvReportesInventarioDT = New invReportesInventarioDTDataTable
        MyBase.Tables.Add(Me.tableinvReportesInventarioDT)
        Me.tableReporteDT = New ReporteDTDataTable
        MyBase.Tables.Add(Me.tableReporteDT)
        Me.tableTiposMovimientosInventarioDT = New TiposMovimientosInventarioDTDataTable
        MyBase.Tables.Add(Me.tableTiposMovimientosInventarioDT)
        Me.tableinvRptMovIndividual = New invRptMovIndividualDataTable
        MyBase.Tables.Add(Me.tableinvRptMovIndividual)
        Me.tableinvKardexLotesDT = New invKardexLotesDTDataTable
        MyBase.Tables.Add(Me.tableinvKardexLotesDT)
        Me.tableinvConsultaKardexLotesDT = New invConsultaKardexLotesDTDataTable
        MyBase.Tables.Add(Me.tableinvConsultaKardexLotesDT)
        Me.tableMovimientosLoteDT = New MovimientosLoteDTDataTable
        MyBase.Tables.Add(Me.tableMovimientosLoteDT)
        Me.tableinvKardexExistenciaLote = New invKardexExistenciaLoteDataTable
        MyBase.Tables.Add(Me.tableinvKardexExistenciaLote)
        Me.tableReporteAjustesDT = New ReporteAjustesDTDataTable
        MyBase.Tables.Add(Me.tableReporteAjustesDT)
        Me.tableReporteProductosSinDesplazamientoDT = New ReporteProductosSinDesplazamientoDTDataTable
        MyBase.Tables.Add(Me.tableReporteProductosSinDesplazamientoDT)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeExistenciasDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeinvMovimientosInventarioGeneralDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeMovimientosInventarioDetDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeproductosAjusteDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeinvListadoTomaInventarioCabDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeinvListadoTomaInventarioDetDT() As Boolean
        Return false
    End Function
    
End Class
