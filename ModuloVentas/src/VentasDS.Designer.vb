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
 Global.System.Xml.Serialization.XmlRootAttribute("VentasDS"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class VentasDS
    Inherits Global.System.Data.DataSet
    
    Private tableprecioProductosDT As precioProductosDTDataTable
    
    Private tableIngresosCajaDT As IngresosCajaDTDataTable
    
    Private tableVentasCabDT As VentasCabDTDataTable
    
    Private tableventasPendientesCab As ventasPendientesCabDataTable
    
    Private tableventasPendientesDet As ventasPendientesDetDataTable
    
    Private tableContenidoDatosVentasDT As ContenidoDatosVentasDTDataTable
    
    Private tableContenidoDatosPagoServiciosDT As ContenidoDatosPagoServiciosDTDataTable
    
    Private tablePagosServiciosDetDT As PagosServiciosDetDTDataTable
    
    Private tableIngresosFormaPagoDT As IngresosFormaPagoDTDataTable
    
    Private tableVentasDetDT As VentasDetDTDataTable
    
    Private tablePagatodoDetDT As PagatodoDetDTDataTable
    
    Private tableReporteVentasDT As ReporteVentasDTDataTable
    
    Private tableRepVentasyUtilidadDT As RepVentasyUtilidadDTDataTable
    
    Private tableventasSeguimientoDT As ventasSeguimientoDTDataTable
    
    Private tableReporteSeguimientoDT As ReporteSeguimientoDTDataTable
    
    Private tableReporteVentasDetDT As ReporteVentasDetDTDataTable
    
    Private tableReporteVentasVistaDT As ReporteVentasVistaDTDataTable
    
    Private tableReporteCOFEPRISDT As ReporteCOFEPRISDTDataTable
    
    Private tableReporteCirculoSDT As ReporteCirculoSDTDataTable
    
    Private tableTicketProgramaBDT As TicketProgramaBDTDataTable
    
    Private tableReporteVentasServiciosElectronicosDT As ReporteVentasServiciosElectronicosDTDataTable
    
    Private tableReporteProductosMasVendidosDT As ReporteProductosMasVendidosDTDataTable
    
    Private tableConsecutivoSeguimientoDT As ConsecutivoSeguimientoDTDataTable
    
    Private tableReporteRitmoDeVentasDT As ReporteRitmoDeVentasDTDataTable
    
    Private tableReporteGastosMesualDT As ReporteGastosMesualDTDataTable
    
    Private tableReporteGastosTarjetaChequesDT As ReporteGastosTarjetaChequesDTDataTable
    
    Private tableReporteGastosIngresosDT As ReporteGastosIngresosDTDataTable
    
    Private tableReporteGastosEgresosDT As ReporteGastosEgresosDTDataTable
    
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
            If (Not (ds.Tables("precioProductosDT")) Is Nothing) Then
                MyBase.Tables.Add(New precioProductosDTDataTable(ds.Tables("precioProductosDT")))
            End If
            If (Not (ds.Tables("IngresosCajaDT")) Is Nothing) Then
                MyBase.Tables.Add(New IngresosCajaDTDataTable(ds.Tables("IngresosCajaDT")))
            End If
            If (Not (ds.Tables("VentasCabDT")) Is Nothing) Then
                MyBase.Tables.Add(New VentasCabDTDataTable(ds.Tables("VentasCabDT")))
            End If
            If (Not (ds.Tables("ventasPendientesCab")) Is Nothing) Then
                MyBase.Tables.Add(New ventasPendientesCabDataTable(ds.Tables("ventasPendientesCab")))
            End If
            If (Not (ds.Tables("ventasPendientesDet")) Is Nothing) Then
                MyBase.Tables.Add(New ventasPendientesDetDataTable(ds.Tables("ventasPendientesDet")))
            End If
            If (Not (ds.Tables("ContenidoDatosVentasDT")) Is Nothing) Then
                MyBase.Tables.Add(New ContenidoDatosVentasDTDataTable(ds.Tables("ContenidoDatosVentasDT")))
            End If
            If (Not (ds.Tables("ContenidoDatosPagoServiciosDT")) Is Nothing) Then
                MyBase.Tables.Add(New ContenidoDatosPagoServiciosDTDataTable(ds.Tables("ContenidoDatosPagoServiciosDT")))
            End If
            If (Not (ds.Tables("PagosServiciosDetDT")) Is Nothing) Then
                MyBase.Tables.Add(New PagosServiciosDetDTDataTable(ds.Tables("PagosServiciosDetDT")))
            End If
            If (Not (ds.Tables("IngresosFormaPagoDT")) Is Nothing) Then
                MyBase.Tables.Add(New IngresosFormaPagoDTDataTable(ds.Tables("IngresosFormaPagoDT")))
            End If
            If (Not (ds.Tables("VentasDetDT")) Is Nothing) Then
                MyBase.Tables.Add(New VentasDetDTDataTable(ds.Tables("VentasDetDT")))
            End If
            If (Not (ds.Tables("PagatodoDetDT")) Is Nothing) Then
                MyBase.Tables.Add(New PagatodoDetDTDataTable(ds.Tables("PagatodoDetDT")))
            End If
            If (Not (ds.Tables("ReporteVentasDT")) Is Nothing) Then
                MyBase.Tables.Add(New ReporteVentasDTDataTable(ds.Tables("ReporteVentasDT")))
            End If
            If (Not (ds.Tables("RepVentasyUtilidadDT")) Is Nothing) Then
                MyBase.Tables.Add(New RepVentasyUtilidadDTDataTable(ds.Tables("RepVentasyUtilidadDT")))
            End If
            If (Not (ds.Tables("ventasSeguimientoDT")) Is Nothing) Then
                MyBase.Tables.Add(New ventasSeguimientoDTDataTable(ds.Tables("ventasSeguimientoDT")))
            End If
            If (Not (ds.Tables("ReporteSeguimientoDT")) Is Nothing) Then
                MyBase.Tables.Add(New ReporteSeguimientoDTDataTable(ds.Tables("ReporteSeguimientoDT")))
            End If
            If (Not (ds.Tables("ReporteVentasDetDT")) Is Nothing) Then
                MyBase.Tables.Add(New ReporteVentasDetDTDataTable(ds.Tables("ReporteVentasDetDT")))
            End If
            If (Not (ds.Tables("ReporteVentasVistaDT")) Is Nothing) Then
                MyBase.Tables.Add(New ReporteVentasVistaDTDataTable(ds.Tables("ReporteVentasVistaDT")))
            End If
            If (Not (ds.Tables("ReporteCOFEPRISDT")) Is Nothing) Then
                MyBase.Tables.Add(New ReporteCOFEPRISDTDataTable(ds.Tables("ReporteCOFEPRISDT")))
            End If
            If (Not (ds.Tables("ReporteCirculoSDT")) Is Nothing) Then
                MyBase.Tables.Add(New ReporteCirculoSDTDataTable(ds.Tables("ReporteCirculoSDT")))
            End If
            If (Not (ds.Tables("TicketProgramaBDT")) Is Nothing) Then
                MyBase.Tables.Add(New TicketProgramaBDTDataTable(ds.Tables("TicketProgramaBDT")))
            End If
            If (Not (ds.Tables("ReporteVentasServiciosElectronicosDT")) Is Nothing) Then
                MyBase.Tables.Add(New ReporteVentasServiciosElectronicosDTDataTable(ds.Tables("ReporteVentasServiciosElectronicosDT")))
            End If
            If (Not (ds.Tables("ReporteProductosMasVendidosDT")) Is Nothing) Then
                MyBase.Tables.Add(New ReporteProductosMasVendidosDTDataTable(ds.Tables("ReporteProductosMasVendidosDT")))
            End If
            If (Not (ds.Tables("ConsecutivoSeguimientoDT")) Is Nothing) Then
                MyBase.Tables.Add(New ConsecutivoSeguimientoDTDataTable(ds.Tables("ConsecutivoSeguimientoDT")))
            End If
            If (Not (ds.Tables("ReporteRitmoDeVentasDT")) Is Nothing) Then
                MyBase.Tables.Add(New ReporteRitmoDeVentasDTDataTable(ds.Tables("ReporteRitmoDeVentasDT")))
            End If
            If (Not (ds.Tables("ReporteGastosMesualDT")) Is Nothing) Then
                MyBase.Tables.Add(New ReporteGastosMesualDTDataTable(ds.Tables("ReporteGastosMesualDT")))
            End If
            If (Not (ds.Tables("ReporteGastosTarjetaChequesDT")) Is Nothing) Then
                MyBase.Tables.Add(New ReporteGastosTarjetaChequesDTDataTable(ds.Tables("ReporteGastosTarjetaChequesDT")))
            End If
            If (Not (ds.Tables("ReporteGastosIngresosDT")) Is Nothing) Then
                MyBase.Tables.Add(New ReporteGastosIngresosDTDataTable(ds.Tables("ReporteGastosIngresosDT")))
            End If
            If (Not (ds.Tables("ReporteGastosEgresosDT")) Is Nothing) Then
                MyBase.Tables.Add(New ReporteGastosEgresosDTDataTable(ds.Tables("ReporteGastosEgresosDT")))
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
    Public ReadOnly Property precioProductosDT() As precioProductosDTDataTable
        Get
            Return Me.tableprecioProductosDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property IngresosCajaDT() As IngresosCajaDTDataTable
        Get
            Return Me.tableIngresosCajaDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VentasCabDT() As VentasCabDTDataTable
        Get
            Return Me.tableVentasCabDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ventasPendientesCab() As ventasPendientesCabDataTable
        Get
            Return Me.tableventasPendientesCab
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ventasPendientesDet() As ventasPendientesDetDataTable
        Get
            Return Me.tableventasPendientesDet
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ContenidoDatosVentasDT() As ContenidoDatosVentasDTDataTable
        Get
            Return Me.tableContenidoDatosVentasDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ContenidoDatosPagoServiciosDT() As ContenidoDatosPagoServiciosDTDataTable
        Get
            Return Me.tableContenidoDatosPagoServiciosDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PagosServiciosDetDT() As PagosServiciosDetDTDataTable
        Get
            Return Me.tablePagosServiciosDetDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property IngresosFormaPagoDT() As IngresosFormaPagoDTDataTable
        Get
            Return Me.tableIngresosFormaPagoDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VentasDetDT() As VentasDetDTDataTable
        Get
            Return Me.tableVentasDetDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PagatodoDetDT() As PagatodoDetDTDataTable
        Get
            Return Me.tablePagatodoDetDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReporteVentasDT() As ReporteVentasDTDataTable
        Get
            Return Me.tableReporteVentasDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property RepVentasyUtilidadDT() As RepVentasyUtilidadDTDataTable
        Get
            Return Me.tableRepVentasyUtilidadDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ventasSeguimientoDT() As ventasSeguimientoDTDataTable
        Get
            Return Me.tableventasSeguimientoDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReporteSeguimientoDT() As ReporteSeguimientoDTDataTable
        Get
            Return Me.tableReporteSeguimientoDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReporteVentasDetDT() As ReporteVentasDetDTDataTable
        Get
            Return Me.tableReporteVentasDetDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReporteVentasVistaDT() As ReporteVentasVistaDTDataTable
        Get
            Return Me.tableReporteVentasVistaDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReporteCOFEPRISDT() As ReporteCOFEPRISDTDataTable
        Get
            Return Me.tableReporteCOFEPRISDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReporteCirculoSDT() As ReporteCirculoSDTDataTable
        Get
            Return Me.tableReporteCirculoSDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TicketProgramaBDT() As TicketProgramaBDTDataTable
        Get
            Return Me.tableTicketProgramaBDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReporteVentasServiciosElectronicosDT() As ReporteVentasServiciosElectronicosDTDataTable
        Get
            Return Me.tableReporteVentasServiciosElectronicosDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReporteProductosMasVendidosDT() As ReporteProductosMasVendidosDTDataTable
        Get
            Return Me.tableReporteProductosMasVendidosDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ConsecutivoSeguimientoDT() As ConsecutivoSeguimientoDTDataTable
        Get
            Return Me.tableConsecutivoSeguimientoDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReporteRitmoDeVentasDT() As ReporteRitmoDeVentasDTDataTable
        Get
            Return Me.tableReporteRitmoDeVentasDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReporteGastosMesualDT() As ReporteGastosMesualDTDataTable
        Get
            Return Me.tableReporteGastosMesualDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReporteGastosTarjetaChequesDT() As ReporteGastosTarjetaChequesDTDataTable
        Get
            Return Me.tableReporteGastosTarjetaChequesDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReporteGastosIngresosDT() As ReporteGastosIngresosDTDataTable
        Get
            Return Me.tableReporteGastosIngresosDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReporteGastosEgresosDT() As ReporteGastosEgresosDTDataTable
        Get
            Return Me.tableReporteGastosEgresosDT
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
        Dim cln As VentasDS = CType(MyBase.Clone,VentasDS)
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
    
End Class
