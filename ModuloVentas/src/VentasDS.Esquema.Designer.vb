Partial Public Class VentasDS
    Inherits Global.System.Data.DataSet

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset()
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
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
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXml(reader)
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars()
        Me.InitVars(True)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableprecioProductosDT = CType(MyBase.Tables("precioProductosDT"), precioProductosDTDataTable)
        If (initTable = True) Then
            If (Not (Me.tableprecioProductosDT) Is Nothing) Then
                Me.tableprecioProductosDT.InitVars()
            End If
        End If
        Me.tableIngresosCajaDT = CType(MyBase.Tables("IngresosCajaDT"), IngresosCajaDTDataTable)
        If (initTable = True) Then
            If (Not (Me.tableIngresosCajaDT) Is Nothing) Then
                Me.tableIngresosCajaDT.InitVars()
            End If
        End If
        Me.tableVentasCabDT = CType(MyBase.Tables("VentasCabDT"), VentasCabDTDataTable)
        If (initTable = True) Then
            If (Not (Me.tableVentasCabDT) Is Nothing) Then
                Me.tableVentasCabDT.InitVars()
            End If
        End If
        Me.tableventasPendientesCab = CType(MyBase.Tables("ventasPendientesCab"), ventasPendientesCabDataTable)
        If (initTable = True) Then
            If (Not (Me.tableventasPendientesCab) Is Nothing) Then
                Me.tableventasPendientesCab.InitVars()
            End If
        End If
        Me.tableventasPendientesDet = CType(MyBase.Tables("ventasPendientesDet"), ventasPendientesDetDataTable)
        If (initTable = True) Then
            If (Not (Me.tableventasPendientesDet) Is Nothing) Then
                Me.tableventasPendientesDet.InitVars()
            End If
        End If
        Me.tableContenidoDatosVentasDT = CType(MyBase.Tables("ContenidoDatosVentasDT"), ContenidoDatosVentasDTDataTable)
        If (initTable = True) Then
            If (Not (Me.tableContenidoDatosVentasDT) Is Nothing) Then
                Me.tableContenidoDatosVentasDT.InitVars()
            End If
        End If
        Me.tableContenidoDatosPagoServiciosDT = CType(MyBase.Tables("ContenidoDatosPagoServiciosDT"), ContenidoDatosPagoServiciosDTDataTable)
        If (initTable = True) Then
            If (Not (Me.tableContenidoDatosPagoServiciosDT) Is Nothing) Then
                Me.tableContenidoDatosPagoServiciosDT.InitVars()
            End If
        End If
        Me.tablePagosServiciosDetDT = CType(MyBase.Tables("PagosServiciosDetDT"), PagosServiciosDetDTDataTable)
        If (initTable = True) Then
            If (Not (Me.tablePagosServiciosDetDT) Is Nothing) Then
                Me.tablePagosServiciosDetDT.InitVars()
            End If
        End If
        Me.tableIngresosFormaPagoDT = CType(MyBase.Tables("IngresosFormaPagoDT"), IngresosFormaPagoDTDataTable)
        If (initTable = True) Then
            If (Not (Me.tableIngresosFormaPagoDT) Is Nothing) Then
                Me.tableIngresosFormaPagoDT.InitVars()
            End If
        End If
        Me.tableVentasDetDT = CType(MyBase.Tables("VentasDetDT"), VentasDetDTDataTable)
        If (initTable = True) Then
            If (Not (Me.tableVentasDetDT) Is Nothing) Then
                Me.tableVentasDetDT.InitVars()
            End If
        End If
        Me.tablePagatodoDetDT = CType(MyBase.Tables("PagatodoDetDT"), PagatodoDetDTDataTable)
        If (initTable = True) Then
            If (Not (Me.tablePagatodoDetDT) Is Nothing) Then
                Me.tablePagatodoDetDT.InitVars()
            End If
        End If
        Me.tableReporteVentasDT = CType(MyBase.Tables("ReporteVentasDT"), ReporteVentasDTDataTable)
        If (initTable = True) Then
            If (Not (Me.tableReporteVentasDT) Is Nothing) Then
                Me.tableReporteVentasDT.InitVars()
            End If
        End If
        Me.tableRepVentasyUtilidadDT = CType(MyBase.Tables("RepVentasyUtilidadDT"), RepVentasyUtilidadDTDataTable)
        If (initTable = True) Then
            If (Not (Me.tableRepVentasyUtilidadDT) Is Nothing) Then
                Me.tableRepVentasyUtilidadDT.InitVars()
            End If
        End If
        Me.tableventasSeguimientoDT = CType(MyBase.Tables("ventasSeguimientoDT"), ventasSeguimientoDTDataTable)
        If (initTable = True) Then
            If (Not (Me.tableventasSeguimientoDT) Is Nothing) Then
                Me.tableventasSeguimientoDT.InitVars()
            End If
        End If
        Me.tableReporteSeguimientoDT = CType(MyBase.Tables("ReporteSeguimientoDT"), ReporteSeguimientoDTDataTable)
        If (initTable = True) Then
            If (Not (Me.tableReporteSeguimientoDT) Is Nothing) Then
                Me.tableReporteSeguimientoDT.InitVars()
            End If
        End If
        Me.tableReporteVentasDetDT = CType(MyBase.Tables("ReporteVentasDetDT"), ReporteVentasDetDTDataTable)
        If (initTable = True) Then
            If (Not (Me.tableReporteVentasDetDT) Is Nothing) Then
                Me.tableReporteVentasDetDT.InitVars()
            End If
        End If
        Me.tableReporteVentasVistaDT = CType(MyBase.Tables("ReporteVentasVistaDT"), ReporteVentasVistaDTDataTable)
        If (initTable = True) Then
            If (Not (Me.tableReporteVentasVistaDT) Is Nothing) Then
                Me.tableReporteVentasVistaDT.InitVars()
            End If
        End If
        Me.tableReporteCOFEPRISDT = CType(MyBase.Tables("ReporteCOFEPRISDT"), ReporteCOFEPRISDTDataTable)
        If (initTable = True) Then
            If (Not (Me.tableReporteCOFEPRISDT) Is Nothing) Then
                Me.tableReporteCOFEPRISDT.InitVars()
            End If
        End If
        Me.tableReporteCirculoSDT = CType(MyBase.Tables("ReporteCirculoSDT"), ReporteCirculoSDTDataTable)
        If (initTable = True) Then
            If (Not (Me.tableReporteCirculoSDT) Is Nothing) Then
                Me.tableReporteCirculoSDT.InitVars()
            End If
        End If
        Me.tableTicketProgramaBDT = CType(MyBase.Tables("TicketProgramaBDT"), TicketProgramaBDTDataTable)
        If (initTable = True) Then
            If (Not (Me.tableTicketProgramaBDT) Is Nothing) Then
                Me.tableTicketProgramaBDT.InitVars()
            End If
        End If
        Me.tableReporteVentasServiciosElectronicosDT = CType(MyBase.Tables("ReporteVentasServiciosElectronicosDT"), ReporteVentasServiciosElectronicosDTDataTable)
        If (initTable = True) Then
            If (Not (Me.tableReporteVentasServiciosElectronicosDT) Is Nothing) Then
                Me.tableReporteVentasServiciosElectronicosDT.InitVars()
            End If
        End If
        Me.tableReporteProductosMasVendidosDT = CType(MyBase.Tables("ReporteProductosMasVendidosDT"), ReporteProductosMasVendidosDTDataTable)
        If (initTable = True) Then
            If (Not (Me.tableReporteProductosMasVendidosDT) Is Nothing) Then
                Me.tableReporteProductosMasVendidosDT.InitVars()
            End If
        End If
        Me.tableConsecutivoSeguimientoDT = CType(MyBase.Tables("ConsecutivoSeguimientoDT"), ConsecutivoSeguimientoDTDataTable)
        If (initTable = True) Then
            If (Not (Me.tableConsecutivoSeguimientoDT) Is Nothing) Then
                Me.tableConsecutivoSeguimientoDT.InitVars()
            End If
        End If
        Me.tableReporteRitmoDeVentasDT = CType(MyBase.Tables("ReporteRitmoDeVentasDT"), ReporteRitmoDeVentasDTDataTable)
        If (initTable = True) Then
            If (Not (Me.tableReporteRitmoDeVentasDT) Is Nothing) Then
                Me.tableReporteRitmoDeVentasDT.InitVars()
            End If
        End If
        Me.tableReporteGastosMesualDT = CType(MyBase.Tables("ReporteGastosMesualDT"), ReporteGastosMesualDTDataTable)
        If (initTable = True) Then
            If (Not (Me.tableReporteGastosMesualDT) Is Nothing) Then
                Me.tableReporteGastosMesualDT.InitVars()
            End If
        End If
        Me.tableReporteGastosTarjetaChequesDT = CType(MyBase.Tables("ReporteGastosTarjetaChequesDT"), ReporteGastosTarjetaChequesDTDataTable)
        If (initTable = True) Then
            If (Not (Me.tableReporteGastosTarjetaChequesDT) Is Nothing) Then
                Me.tableReporteGastosTarjetaChequesDT.InitVars()
            End If
        End If
        Me.tableReporteGastosIngresosDT = CType(MyBase.Tables("ReporteGastosIngresosDT"), ReporteGastosIngresosDTDataTable)
        If (initTable = True) Then
            If (Not (Me.tableReporteGastosIngresosDT) Is Nothing) Then
                Me.tableReporteGastosIngresosDT.InitVars()
            End If
        End If
        Me.tableReporteGastosEgresosDT = CType(MyBase.Tables("ReporteGastosEgresosDT"), ReporteGastosEgresosDTDataTable)
        If (initTable = True) Then
            If (Not (Me.tableReporteGastosEgresosDT) Is Nothing) Then
                Me.tableReporteGastosEgresosDT.InitVars()
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub InitClass()
        Me.DataSetName = "VentasDS"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/VentasDS.xsd"
        Me.EnforceConstraints = True
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableprecioProductosDT = New precioProductosDTDataTable()
        MyBase.Tables.Add(Me.tableprecioProductosDT)
        Me.tableIngresosCajaDT = New IngresosCajaDTDataTable()
        MyBase.Tables.Add(Me.tableIngresosCajaDT)
        Me.tableVentasCabDT = New VentasCabDTDataTable()
        MyBase.Tables.Add(Me.tableVentasCabDT)
        Me.tableventasPendientesCab = New ventasPendientesCabDataTable()
        MyBase.Tables.Add(Me.tableventasPendientesCab)
        Me.tableventasPendientesDet = New ventasPendientesDetDataTable()
        MyBase.Tables.Add(Me.tableventasPendientesDet)
        Me.tableContenidoDatosVentasDT = New ContenidoDatosVentasDTDataTable()
        MyBase.Tables.Add(Me.tableContenidoDatosVentasDT)
        Me.tableContenidoDatosPagoServiciosDT = New ContenidoDatosPagoServiciosDTDataTable()
        MyBase.Tables.Add(Me.tableContenidoDatosPagoServiciosDT)
        Me.tablePagosServiciosDetDT = New PagosServiciosDetDTDataTable()
        MyBase.Tables.Add(Me.tablePagosServiciosDetDT)
        Me.tableIngresosFormaPagoDT = New IngresosFormaPagoDTDataTable()
        MyBase.Tables.Add(Me.tableIngresosFormaPagoDT)
        Me.tableVentasDetDT = New VentasDetDTDataTable()
        MyBase.Tables.Add(Me.tableVentasDetDT)
        Me.tablePagatodoDetDT = New PagatodoDetDTDataTable()
        MyBase.Tables.Add(Me.tablePagatodoDetDT)
        Me.tableReporteVentasDT = New ReporteVentasDTDataTable()
        MyBase.Tables.Add(Me.tableReporteVentasDT)
        Me.tableRepVentasyUtilidadDT = New RepVentasyUtilidadDTDataTable()
        MyBase.Tables.Add(Me.tableRepVentasyUtilidadDT)
        Me.tableventasSeguimientoDT = New ventasSeguimientoDTDataTable()
        MyBase.Tables.Add(Me.tableventasSeguimientoDT)
        Me.tableReporteSeguimientoDT = New ReporteSeguimientoDTDataTable()
        MyBase.Tables.Add(Me.tableReporteSeguimientoDT)
        Me.tableReporteVentasDetDT = New ReporteVentasDetDTDataTable()
        MyBase.Tables.Add(Me.tableReporteVentasDetDT)
        Me.tableReporteVentasVistaDT = New ReporteVentasVistaDTDataTable()
        MyBase.Tables.Add(Me.tableReporteVentasVistaDT)
        Me.tableReporteCOFEPRISDT = New ReporteCOFEPRISDTDataTable()
        MyBase.Tables.Add(Me.tableReporteCOFEPRISDT)
        Me.tableReporteCirculoSDT = New ReporteCirculoSDTDataTable()
        MyBase.Tables.Add(Me.tableReporteCirculoSDT)
        Me.tableTicketProgramaBDT = New TicketProgramaBDTDataTable()
        MyBase.Tables.Add(Me.tableTicketProgramaBDT)
        Me.tableReporteVentasServiciosElectronicosDT = New ReporteVentasServiciosElectronicosDTDataTable()
        MyBase.Tables.Add(Me.tableReporteVentasServiciosElectronicosDT)
        Me.tableReporteProductosMasVendidosDT = New ReporteProductosMasVendidosDTDataTable()
        MyBase.Tables.Add(Me.tableReporteProductosMasVendidosDT)
        Me.tableConsecutivoSeguimientoDT = New ConsecutivoSeguimientoDTDataTable()
        MyBase.Tables.Add(Me.tableConsecutivoSeguimientoDT)
        Me.tableReporteRitmoDeVentasDT = New ReporteRitmoDeVentasDTDataTable()
        MyBase.Tables.Add(Me.tableReporteRitmoDeVentasDT)
        Me.tableReporteGastosMesualDT = New ReporteGastosMesualDTDataTable()
        MyBase.Tables.Add(Me.tableReporteGastosMesualDT)
        Me.tableReporteGastosTarjetaChequesDT = New ReporteGastosTarjetaChequesDTDataTable()
        MyBase.Tables.Add(Me.tableReporteGastosTarjetaChequesDT)
        Me.tableReporteGastosIngresosDT = New ReporteGastosIngresosDTDataTable()
        MyBase.Tables.Add(Me.tableReporteGastosIngresosDT)
        Me.tableReporteGastosEgresosDT = New ReporteGastosEgresosDTDataTable()
        MyBase.Tables.Add(Me.tableReporteGastosEgresosDT)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeprecioProductosDT() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeIngresosCajaDT() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeVentasCabDT() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeventasPendientesCab() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeventasPendientesDet() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeContenidoDatosVentasDT() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeContenidoDatosPagoServiciosDT() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializePagosServiciosDetDT() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeIngresosFormaPagoDT() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeVentasDetDT() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializePagatodoDetDT() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeReporteVentasDT() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeRepVentasyUtilidadDT() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeventasSeguimientoDT() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeReporteSeguimientoDT() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeReporteVentasDetDT() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeReporteVentasVistaDT() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeReporteCOFEPRISDT() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeReporteCirculoSDT() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeTicketProgramaBDT() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeReporteVentasServiciosElectronicosDT() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeReporteProductosMasVendidosDT() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeConsecutivoSeguimientoDT() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeReporteRitmoDeVentasDT() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeReporteGastosMesualDT() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeReporteGastosTarjetaChequesDT() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeReporteGastosIngresosDT() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeReporteGastosEgresosDT() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As VentasDS = New VentasDS()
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
                    schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0

                        Do While ((s1.Position <> s1.Length) _
                                    AndAlso (s1.ReadByte = s2.ReadByte))


                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If

                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close()
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close()
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()> _
    <Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Partial Public Class precioProductosDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columncodigoProducto As Global.System.Data.DataColumn

        Private columncodigoRelacionado As Global.System.Data.DataColumn

        Private columndescripcionProducto As Global.System.Data.DataColumn

        Private columngravaIVA As Global.System.Data.DataColumn

        Private columncodigoFamilia As Global.System.Data.DataColumn

        Private columntipoProducto As Global.System.Data.DataColumn

        Private columncodigoLaboratorio As Global.System.Data.DataColumn

        Private columnpaquete As Global.System.Data.DataColumn

        Private columntiempoAire As Global.System.Data.DataColumn

        Private columntipoPrecio As Global.System.Data.DataColumn

        Private columnprecio As Global.System.Data.DataColumn

        Private columnprecioFarmaciaCompra As Global.System.Data.DataColumn

        Private columnultimoCosto As Global.System.Data.DataColumn

        Private columnexistenciaActual As Global.System.Data.DataColumn

        Private columnunidad As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "precioProductosDT"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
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

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property codigoProductoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoProducto
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property codigoRelacionadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoRelacionado
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property descripcionProductoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndescripcionProducto
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property gravaIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngravaIVA
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property codigoFamiliaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoFamilia
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property tipoProductoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipoProducto
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property codigoLaboratorioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoLaboratorio
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property paqueteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpaquete
            End Get
        End Property

        Public Event precioProductosDTRowChanging As precioProductosDTRowChangeEventHandler

        Public Event precioProductosDTRowChanged As precioProductosDTRowChangeEventHandler

        Public Event precioProductosDTRowDeleting As precioProductosDTRowChangeEventHandler

        Public Event precioProductosDTRowDeleted As precioProductosDTRowChangeEventHandler

    End Class

End Class
