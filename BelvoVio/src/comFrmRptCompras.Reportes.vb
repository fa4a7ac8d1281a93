' Builds and shows the purchase-side reports on screen: purchases, purchase returns, credit-note
' bonuses and orders. Each report method creates a typed DataTable and a report object, wraps them
' in a cnfFrmVisorReportes viewer tied to lcnConexion and the MDI parent, fills the table through
' a data-layer object and returns False if no rows came back. Otherwise it sets captions, section
' visibility and the data source, then shows the report. The purchase, return and bonus reports
' also share lUsuarios.prListadoDT, loading it when empty and using it to swap user codes for user
' names before binding. Report errors are rethrown wrapped; the print button and key handler show
' them through mostrarMensaje.
Imports System.Windows.Forms
Imports ModuloCompras.ComprasDS
Imports ModuloCompras.DevolucionesDS

Partial Public Class comFrmRptCompras
    Inherits BelvoVio.cnfFrmBase

#Region "Reportes Tradicionales de ventas"
    ''' <summary>
    ''' Returns False when the query finds no purchases and True once the report is shown. Unlike
    ''' the other purchase report, the data layer returns a plain DataTable here, which this method
    ''' copies row by row into the typed table.
    ''' </summary>
    Private Function reporteComprasFolio(ByVal objFormMDI As Form, ByVal fecha As DateTime,
                                     ByVal NomAplicacion As String, ByVal Encabezado As String,
                                ByVal FiltroReporte As String, ByVal fechaInicial As DateTime, ByVal fechaFinal As DateTime,
                                ByVal codigoSucursal As Integer, ByVal codigoProveedor As Integer, ByVal nombreProveedor As String,
                                ByVal agrupador1 As Byte, ByVal agrupador2 As Byte, ByVal agrupador3 As Byte, ByVal codigodepartamento As Integer,
                                ByVal gravaIVA As Integer, ByVal codigoproducto As Integer, ByVal seguimiento As Integer, ByVal tipoproducto As String,
                                ByVal codigousuario As String, ByVal caducidad As Integer, ByVal concentrado As Boolean) As Boolean

        Try
            ' Holds the untyped result of traeDatosReporteCompras, which is read by column
            ' position below.
            Dim tabla As New DataTable, registro As DataRow

            ' Typed table the comRptComprasVista report binds to, filled from the untyped result.
            Dim reporteComprasDT As New ReporteComprasVistaDTDataTable
            Dim rCompras As comRptComprasVista
            rCompras = New comRptComprasVista

            Dim objReporte As cnfFrmVisorReportes
            ' The viewer gets the connection, the report object, the MDI parent form and the
            ' header text. Captions and the data source are set on it before it is shown.
            objReporte = New cnfFrmVisorReportes(lcnConexion, rCompras, objFormMDI, Encabezado)

            nombreProveedor = "Todos"

            Dim Ordenamiento As Int16 = 1
            ' The provider-name argument is passed as an empty string, and Ordenamiento is fixed
            ' at 1. The other filters go straight through from the caller.
            tabla = lCompras.traeDatosReporteCompras(codigoSucursal, codigoProveedor, _
                                                     fechaInicial, fechaFinal, "", _
                                                    agrupador1, agrupador2, agrupador3, _
                                                    codigodepartamento, gravaIVA, codigoproducto, _
                                                    seguimiento, tipoproducto, codigousuario, caducidad, Ordenamiento)
            ' An empty result ends the method before any rows are copied or the viewer is shown,
            ' so the caller gets False and no window opens.
            If tabla.Rows.Count = 0 Then
                Return False
            End If
            For Each registro In tabla.Rows
                With registro
                    ' Copies the 23 columns by position: 0–2 as text, 3 as a date, 4–6 as text, 7
                    ' as Double, 8–14 as Decimal and 15–22 as text. The query must return columns
                    ' in this order. A null cell makes CStr or CDec throw, and the Catch below
                    ' wraps that error.
                    reporteComprasDT.AddReporteComprasVistaDTRow(CStr(.Item(0)), CStr(.Item(1)), CStr(.Item(2)), CDate(.Item(3)), CStr(.Item(4)), CStr(.Item(5)), _
                                                                      CStr(.Item(6)), CDbl(.Item(7)), CDec(.Item(8)), CDec(.Item(9)), CDec(.Item(10)), _
                                                                      CDec(.Item(11)), CDec(.Item(12)), CDec(.Item(13)), CDec(.Item(14)), CStr(.Item(15)), _
                                                                      CStr(.Item(16)), CStr(.Item(17)), CStr(.Item(18)), CStr(.Item(19)), CStr(.Item(20)), CStr(.Item(21)), CStr(.Item(22)))
                End With
            Next

            '---Enviamos los valores de los parametros---
            objReporte.prReportTextCaption("txtEncabezado") = Encabezado
            objReporte.prReportTextCaption("txtAplicacion") = NomAplicacion
            objReporte.prReportTextCaption("txtFiltroReporte") = FiltroReporte

            ' The data-source key is the typed table's own TableName, so it matches the name the
            ' report was designed against.
            objReporte.prReportDataSource(reporteComprasDT.TableName) = reporteComprasDT

            ' Hiding the group tree and export button limits the viewer to on-screen viewing.
            objReporte.prShowGroupTreeButton = False
            objReporte.prDisplayGroupTree = False
            objReporte.prShowExportButton = False

            '---Mostramos el reporte en pantalla---
            objReporte.sbGeneReporte_A_Pantalla()
            ' True is returned only after the viewer has been asked to show the report.
            Return True

        Catch ex As Exception
            ' Every failure, including conversion errors in the copy loop, reaches the caller as
            ' this wrapped exception with the original as InnerException.
            Throw New Exception("Error al tratar de generar el reporte", ex)
        End Try

    End Function
#End Region

#Region "Reportes"
    ''' <summary>
    ''' Purchases report where the data layer fills the typed table directly. User codes in the rows
    ''' are replaced by user names before binding, and the concentrado flag decides whether Section3
    ''' prints.
    ''' </summary>
    Private Function reporteComprasVista(ByVal objFormMDI As Form, ByVal fecha As DateTime,
                                     ByVal NomAplicacion As String, ByVal Encabezado As String,
                                ByVal FiltroReporte As String, ByVal fechaInicial As DateTime, ByVal fechaFinal As DateTime,
                                ByVal codigoSucursal As Integer, ByVal codigoProveedor As Integer, ByVal nombreProveedor As String,
                                ByVal agrupador1 As Byte, ByVal agrupador2 As Byte, ByVal agrupador3 As Byte, ByVal codigodepartamento As Integer,
                                ByVal gravaIVA As Integer, ByVal codigoproducto As Integer, ByVal seguimiento As Integer, ByVal tipoproducto As String,
                                ByVal codigousuario As String, ByVal caducidad As Integer, ByVal concentrado As Boolean) As Boolean

        Try
            Dim reporteComprasDT As New ReporteComprasVistaDTDataTable
            Dim rCompras As comRptComprasVista
            rCompras = New comRptComprasVista

            Dim objReporte As cnfFrmVisorReportes
            objReporte = New cnfFrmVisorReportes(lcnConexion, rCompras, objFormMDI, Encabezado)

            nombreProveedor = "Todos"

            Dim Ordenamiento As Int16 = 1
            ' Passes reporteComprasDT so the data layer fills it in place. The empty provider
            ' string and Ordenamiento = 1 match the folio report.
            lCompras.traeDatosReporteComprasVista(codigoSucursal, codigoProveedor, _
                                              fechaInicial, fechaFinal, "", _
                                              agrupador1, agrupador2, agrupador3, _
                                              codigodepartamento, gravaIVA, codigoproducto, _
                                              seguimiento, tipoproducto, codigousuario, caducidad, Ordenamiento, reporteComprasDT)
            ' With no rows, the user list is not loaded and no viewer is shown.
            If reporteComprasDT.Rows.Count = 0 Then
                Return False
            End If

            ' Loads the full user list only if it has not been loaded already, so later reports in
            ' the same session reuse it.
            If lUsuarios.prListadoDT.Rows.Count < 1 Then
                lUsuarios.FillDataListadoTodos()
            End If

            ' Nested scan: for each report row, each user is checked. The cost is rows × users
            ' comparisons, and a row whose column 5 already holds a name will not match a later
            ' user code.
            Dim i, x As Integer
            For i = 0 To reporteComprasDT.Rows.Count - 1
                For x = 0 To lUsuarios.prListadoDT.Rows.Count - 1
                    ' Column 5 of the report row holds a user code and column 5 of the user list
                    ' holds the same kind of code. Column 2 of the user list supplies the name.
                    ' The comparison uses untrimmed values.
                    If reporteComprasDT.Rows(i).Item(5) = lUsuarios.prListadoDT.Rows(x).Item(5) Then
                        reporteComprasDT.Rows(i).Item(5) = lUsuarios.prListadoDT.Rows(x).Item(2).ToString
                        ' Extra code columns 20–22 are compared trimmed, and only against the user
                        ' who matched column 5. Only the first of the three that equals that code
                        ' is replaced. Example: if column 5 and column 21 both hold 12, both
                        ' become the name of user 12, and column 22 keeps its value even if it
                        ' also holds 12.
                        If reporteComprasDT.Rows(i).Item(20).ToString.Trim = lUsuarios.prListadoDT.Rows(x).Item(5).ToString.Trim Then
                            reporteComprasDT.Rows(i).Item(20) = lUsuarios.prListadoDT.Rows(x).Item(2).ToString
                        ElseIf reporteComprasDT.Rows(i).Item(21).ToString.Trim = lUsuarios.prListadoDT.Rows(x).Item(5).ToString.Trim Then
                            reporteComprasDT.Rows(i).Item(21) = lUsuarios.prListadoDT.Rows(x).Item(2).ToString
                        ElseIf reporteComprasDT.Rows(i).Item(22).ToString.Trim = lUsuarios.prListadoDT.Rows(x).Item(5).ToString.Trim Then
                            reporteComprasDT.Rows(i).Item(22) = lUsuarios.prListadoDT.Rows(x).Item(2).ToString
                        End If
                    End If
                Next
            Next

            '---Enviamos los valores de los parametros---
            With objReporte
                .prReportTextCaption("txtEncabezado") = Encabezado
                .prReportTextCaption("txtAplicacion") = NomAplicacion
                .prReportTextCaption("txtFiltroReporte") = FiltroReporte
                ' Section3 is shown only when concentrado is True.
                .prReportSectionVisible("Section3") = concentrado

                ' The key must be the literal table name the comRptComprasVista report expects.
                .prReportDataSource("ReporteComprasVistaDT") = reporteComprasDT

                .prShowGroupTreeButton = False
                .prDisplayGroupTree = False
                .prShowExportButton = False

                '---Mostramos el reporte en pantalla---
                .sbGeneReporte_A_Pantalla()

            End With
            Return True

        Catch ex As Exception
            Throw New Exception("Error al tratar de generar el reporte", ex)
        End Try

    End Function
    ''' <summary>
    ''' Same flow as the purchases view report, but for purchase returns. It uses the returns table
    ''' and report, and Ordenamiento is 2.
    ''' </summary>
    Private Function reporteDevolucionesCompra(ByVal objFormMDI As Form, ByVal fecha As DateTime, _
                                            ByVal NomAplicacion As String, ByVal Encabezado As String, _
                                        ByVal FiltroReporte As String, ByVal fechaInicial As DateTime, ByVal fechaFinal As DateTime, _
                                        ByVal codigoSucursal As Integer, ByVal codigoProveedor As Integer, ByVal nombreProveedor As String, _
                                        ByVal agrupador1 As Byte, ByVal agrupador2 As Byte, ByVal agrupador3 As Byte, ByVal codigodepartamento As Integer, _
                                        ByVal gravaIVA As Integer, ByVal codigoproducto As Integer, ByVal seguimiento As Integer, ByVal tipoproducto As String, _
                                        ByVal codigousuario As String, ByVal caducidad As Integer, ByVal concentrado As Boolean) As Boolean

        Try
            ' This variable holds the returns table, even though it is named like the purchases
            ' variable, so the loop below can keep the same structure.
            Dim reporteComprasDT As New ReporteDevolucionesVistaDTDataTable
            Dim rCompras As comRptDevolucionesCompraVista
            rCompras = New comRptDevolucionesCompraVista

            Dim objReporte As cnfFrmVisorReportes
            objReporte = New cnfFrmVisorReportes(lcnConexion, rCompras, objFormMDI, Encabezado)

            nombreProveedor = "Todos"

            Dim Ordenamiento As Int16 = 2
            ' The returns data layer fills the typed table in place, with the same filter list as
            ' the purchases report.
            lDevoluciones.traeDatosReporteDevolucionesVista(codigoSucursal, codigoProveedor, _
                                              fechaInicial, fechaFinal, "", _
                                              agrupador1, agrupador2, agrupador3, _
                                              codigodepartamento, gravaIVA, codigoproducto, _
                                              seguimiento, tipoproducto, codigousuario, caducidad, Ordenamiento, reporteComprasDT)
            If reporteComprasDT.Rows.Count = 0 Then
                Return False
            End If

            If lUsuarios.prListadoDT.Rows.Count < 1 Then
                lUsuarios.FillDataListadoTodos()
            End If

            Dim i, x As Integer
            For i = 0 To reporteComprasDT.Rows.Count - 1
                For x = 0 To lUsuarios.prListadoDT.Rows.Count - 1
                    ' The main user code is again column 5, but in this table the extra code
                    ' columns are 19–21 instead of 20–22.
                    If reporteComprasDT.Rows(i).Item(5) = lUsuarios.prListadoDT.Rows(x).Item(5) Then
                        reporteComprasDT.Rows(i).Item(5) = lUsuarios.prListadoDT.Rows(x).Item(2).ToString
                        ' As in the purchases report, only the first extra column equal to the
                        ' matched code is replaced.
                        If reporteComprasDT.Rows(i).Item(19).ToString.Trim = lUsuarios.prListadoDT.Rows(x).Item(5).ToString.Trim Then
                            reporteComprasDT.Rows(i).Item(19) = lUsuarios.prListadoDT.Rows(x).Item(2).ToString
                        ElseIf reporteComprasDT.Rows(i).Item(20).ToString.Trim = lUsuarios.prListadoDT.Rows(x).Item(5).ToString.Trim Then
                            reporteComprasDT.Rows(i).Item(20) = lUsuarios.prListadoDT.Rows(x).Item(2).ToString
                        ElseIf reporteComprasDT.Rows(i).Item(21).ToString.Trim = lUsuarios.prListadoDT.Rows(x).Item(5).ToString.Trim Then
                            reporteComprasDT.Rows(i).Item(21) = lUsuarios.prListadoDT.Rows(x).Item(2).ToString
                        End If
                    End If
                Next
            Next

            '---Enviamos los valores de los parametros---
            With objReporte
                .prReportTextCaption("txtEncabezado") = Encabezado
                .prReportTextCaption("txtAplicacion") = NomAplicacion
                .prReportTextCaption("txtFiltroReporte") = FiltroReporte
                ' Section3 follows concentrado, as in the purchases view.
                .prReportSectionVisible("Section3") = concentrado

                ' The data-source key must match the returns table name used in the
                ' comRptDevolucionesCompraVista design.
                .prReportDataSource("ReporteDevolucionesVistaDT") = reporteComprasDT

                .prShowGroupTreeButton = False
                .prDisplayGroupTree = False
                .prShowExportButton = False

                '---Mostramos el reporte en pantalla---
                .sbGeneReporte_A_Pantalla()

            End With
            Return True

        Catch ex As Exception
            Throw New Exception("Error al tratar de generar el reporte", ex)
        End Try

    End Function
#End Region

#Region "Reporte Bonificaciones Nota Credito"
    ''' <summary>
    ''' Public bonus report built on comRptBonificacionesNCVista. It returns False when there is no
    ''' data and True after the report is shown. The branch comes from the general configuration,
    ''' not from a parameter, and rangoFechas becomes the filter caption.
    ''' </summary>
    Public Function ReporteBonificacionesVista(ByVal objFormMDI As Form, ByVal fechaInicial As Date, ByVal fechaFinal As Date, ByVal Aplicacion As String, ByVal fechaActual As Date,
                                                ByVal rangoFechas As String, ByVal agrupador1 As Byte, ByVal agrupador2 As Byte, ByVal agrupador3 As Byte, ByVal codigoProveedor As Integer,
                                                ByVal codigodepartamento As Integer, ByVal gravaIVA As Integer, ByVal codigoproducto As Integer, ByVal seguimiento As Integer,
                                                ByVal tipoproducto As String, ByVal codigousuario As String, ByVal caducidad As Integer, ByVal concentrado As Boolean) As Boolean
        Try
            ' Typed bonus table, filled in place by the data layer and bound under the same name
            ' in both bonus reports.
            Dim reporteBonificacionesDT As New ModuloCompras.BonificacionesNCDS.ReporteBonificacionesVistaDTDataTable

            Dim rBonificaciones As New comRptBonificacionesNCVista
            Dim objReporte As New cnfFrmVisorReportes(lcnConexion, rBonificaciones, objFormMDI, "Reporte de Bonificaciones")
            ' Uses lClsConfiguracionGeneral.prCodigoSucursal for the branch, so this report always
            ' covers the configured branch. The trailing 1 is passed as a fixed value.
            lBonificaciones.TraeDatosReporteBonificacionesVista(lClsConfiguracionGeneral.prCodigoSucursal, fechaInicial, fechaFinal, reporteBonificacionesDT, _
                                                                agrupador1, agrupador2, agrupador3, codigoProveedor, codigodepartamento, gravaIVA, codigoproducto, _
                                                                seguimiento, tipoproducto, codigousuario, caducidad, 1)
            ' No rows means no user lookup and no viewer.
            If reporteBonificacionesDT.Rows.Count = 0 Then
                Return False
            End If

            ' Shares the lazily loaded user list with the purchase and return reports.
            If lUsuarios.prListadoDT.Rows.Count < 1 Then
                lUsuarios.FillDataListadoTodos()
            End If
            Dim i, x As Integer
            For i = 0 To reporteBonificacionesDT.Rows.Count - 1
                For x = 0 To lUsuarios.prListadoDT.Rows.Count - 1
                    ' Both bonus reports fill the same table type, whose main user code is column 4
                    ' and whose extra codes are columns 15 to 17.
                    If reporteBonificacionesDT.Rows(i).Item(4) = lUsuarios.prListadoDT.Rows(x).Item(5) Then
                        reporteBonificacionesDT.Rows(i).Item(4) = lUsuarios.prListadoDT.Rows(x).Item(2).ToString
                        If reporteBonificacionesDT.Rows(i).Item(15).ToString.Trim = lUsuarios.prListadoDT.Rows(x).Item(5).ToString.Trim Then
                            reporteBonificacionesDT.Rows(i).Item(15) = lUsuarios.prListadoDT.Rows(x).Item(2).ToString
                        ElseIf reporteBonificacionesDT.Rows(i).Item(16).ToString.Trim = lUsuarios.prListadoDT.Rows(x).Item(5).ToString.Trim Then
                            reporteBonificacionesDT.Rows(i).Item(16) = lUsuarios.prListadoDT.Rows(x).Item(2).ToString
                        ElseIf reporteBonificacionesDT.Rows(i).Item(17).ToString.Trim = lUsuarios.prListadoDT.Rows(x).Item(5).ToString.Trim Then
                            reporteBonificacionesDT.Rows(i).Item(17) = lUsuarios.prListadoDT.Rows(x).Item(2).ToString
                        End If
                    End If
                Next
            Next
            ' Here the data source is bound before the captions. The viewer also gets a user name
            ' and the company name from Aplicacion. The header caption is fixed text instead of a
            ' parameter.
            With objReporte
                .prReportDataSource("ReporteBonificacionesVistaDT") = reporteBonificacionesDT
                .prShowGroupTreeButton = False
                .prDisplayGroupTree = False
                .prShowExportButton = False
                .prUserName = "Yo"
                .prEmpresaName = Aplicacion
                .prReportTextCaption("txtEncabezado") = "Reporte de Bonificaciones"
                .prReportTextCaption("txtAplicacion") = Aplicacion
                .prReportTextCaption("txtFiltroReporte") = rangoFechas
                .prReportSectionVisible("Section3") = concentrado
                .sbGeneReporte_A_Pantalla()
            End With

            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de generar el reporte de devoluciones.", ex)
        End Try
    End Function
#End Region

#Region "Reportes de Pedidos"
    ''' <summary>
    ''' Detailed orders report. It returns False on no data and True once shown, and the agrupado
    ''' flag switches the first group header and footer on or off.
    ''' </summary>
    Private Function reportePedidosVistaDetallado(ByVal objFormMDI As Form, ByVal fecha As DateTime, _
                                            ByVal NomAplicacion As String, ByVal Encabezado As String, _
                                        ByVal filtroReporte As String, ByVal fechaInicial As DateTime, ByVal fechaFinal As DateTime, _
                                        ByVal codigoSucursal As Integer, ByVal proveedor As String, ByVal agrupado As Boolean, _
                                        ByVal tipoPedido As Byte, ByVal opcion As Byte) As Boolean

        Try

            Dim reportePedidosDT As New ModuloCompras.PedidosDS.ReportePedidoDTDataTable
            Dim rPedidos As comRptPedidosDetalle
            rPedidos = New comRptPedidosDetalle

            Dim objReporte As cnfFrmVisorReportes
            objReporte = New cnfFrmVisorReportes(lcnConexion, rPedidos, objFormMDI, Encabezado)

            ' agrup is declared without a type, so it is an Object. It carries agrupado to the
            ' data layer as 0 or 1: False gives 0 and True gives 1.
            Dim agrup
            agrup = 0
            If agrupado = True Then
                agrup = 1
            End If

            ' The data layer fills reportePedidosDT in place, filtered by branch, date range,
            ' provider text, grouping flag, order type and option.
            lPedidos.TraeDatosReportePedidosVista(codigoSucursal, fechaInicial, fechaFinal, reportePedidosDT, proveedor, agrup, tipoPedido, opcion)

            If reportePedidosDT.Rows.Count = 0 Then
                Return False
            End If

            If lUsuarios.prListadoDT.Rows.Count < 1 Then
                lUsuarios.FillDataListadoTodos()
            End If

            '---Enviamos los valores de los parametros---
            With objReporte
                .prReportTextCaption("txtEncabezado") = Encabezado
                .prReportTextCaption("txtAplicacion") = NomAplicacion
                .prReportTextCaption("txtFiltroReporte") = filtroReporte
                ' Group 1 header and footer follow agrupado. Group 2 is always shown, and groups
                ' 3–6 are always hidden, so the detailed layout always groups at most two levels.
                .prReportSectionVisible("GroupHeaderSection1") = agrupado
                .prReportSectionVisible("GroupHeaderSection2") = True
                .prReportSectionVisible("GroupHeaderSection3") = False
                .prReportSectionVisible("GroupHeaderSection4") = False
                .prReportSectionVisible("GroupHeaderSection5") = False
                .prReportSectionVisible("GroupHeaderSection6") = False
                .prReportSectionVisible("GroupFooterSection1") = agrupado

                .prReportDataSource("ReportePedidoDT") = reportePedidosDT

                .prShowGroupTreeButton = False
                .prDisplayGroupTree = False
                .prShowExportButton = False

                '---Mostramos el reporte en pantalla---
                .sbGeneReporte_A_Pantalla()

            End With
            Return True

        Catch ex As Exception
            Throw New Exception("Error al tratar de generar el reporte", ex)
        End Try
    End Function

    ''' <summary>
    ''' Summary orders report using comRptPedidos. It follows the same data flow as the detailed
    ''' version, but the grouping flag controls only GroupHeaderSection2.
    ''' </summary>
    Private Function reportePedidosVista(
                                        ByVal objFormMDI As Form, ByVal fecha As DateTime,
                                        ByVal NomAplicacion As String, ByVal Encabezado As String,
                                        ByVal filtroReporte As String, ByVal fechaInicial As DateTime,
                                        ByVal fechaFinal As DateTime, ByVal codigoSucursal As Integer,
                                        ByVal proveedor As String, ByVal agrupado As Boolean,
                                        ByVal tipoPedido As Byte, ByVal opcion As Byte) As Boolean

        Try

            Dim reportePedidosDT As New ModuloCompras.PedidosDS.ReportePedidoDTDataTable
            Dim rPedidos As comRptPedidos
            rPedidos = New comRptPedidos

            Dim agrup
            agrup = 0
            If agrupado = True Then
                agrup = 1
            End If

            Dim objReporte As cnfFrmVisorReportes
            objReporte = New cnfFrmVisorReportes(lcnConexion, rPedidos, objFormMDI, Encabezado)

            lPedidos.TraeDatosReportePedidosVista(codigoSucursal, fechaInicial, fechaFinal, reportePedidosDT, proveedor, agrup, tipoPedido, opcion)

            If reportePedidosDT.Rows.Count = 0 Then
                Return False
            End If
            If lUsuarios.prListadoDT.Rows.Count < 1 Then
                lUsuarios.FillDataListadoTodos()
            End If
            '---Enviamos los valores de los parametros---
            With objReporte
                .prReportTextCaption("txtEncabezado") = Encabezado
                .prReportTextCaption("txtAplicacion") = NomAplicacion
                .prReportTextCaption("txtFiltroReporte") = filtroReporte

                ' This layout exposes only group header 2 to the grouping switch. The other
                ' sections keep their design-time visibility.
                .prReportSectionVisible("GroupHeaderSection2") = agrupado

                .prReportDataSource("ReportePedidoDT") = reportePedidosDT

                .prShowGroupTreeButton = False
                .prDisplayGroupTree = False
                .prShowExportButton = False

                '---Mostramos el reporte en pantalla---
                .sbGeneReporte_A_Pantalla()

            End With
            Return True

        Catch ex As Exception
            Throw New Exception("Error al tratar de generar el reporte", ex)
        End Try
    End Function
#End Region

#Region "Reporte Bonificaciones Nota Credito"
    ''' <summary>
    ''' Same as ReporteBonificacionesVista, with the same data call, user-name lookup and viewer
    ''' settings. The only difference is that it renders through the comRptBonificaciones report.
    ''' </summary>
    Public Function ReporteBonificaciones(ByVal objFormMDI As Form, ByVal fechaInicial As Date, ByVal fechaFinal As Date, ByVal Aplicacion As String, ByVal fechaActual As Date,
                                                ByVal rangoFechas As String, ByVal agrupador1 As Byte, ByVal agrupador2 As Byte, ByVal agrupador3 As Byte, ByVal codigoProveedor As Integer,
                                                ByVal codigodepartamento As Integer, ByVal gravaIVA As Integer, ByVal codigoproducto As Integer, ByVal seguimiento As Integer,
                                                ByVal tipoproducto As String, ByVal codigousuario As String, ByVal caducidad As Integer, ByVal concentrado As Boolean) As Boolean
        Try
            Dim reporteBonificacionesDT As New ModuloCompras.BonificacionesNCDS.ReporteBonificacionesVistaDTDataTable

            ' This report object is the one difference from the bonus view method. Both bind the
            ' same ReporteBonificacionesVistaDT table.
            Dim rBonificaciones As New comRptBonificaciones
            Dim objReporte As New cnfFrmVisorReportes(lcnConexion, rBonificaciones, objFormMDI, "Reporte de Bonificaciones")
            lBonificaciones.TraeDatosReporteBonificacionesVista(lClsConfiguracionGeneral.prCodigoSucursal, fechaInicial, fechaFinal, reporteBonificacionesDT, _
                                                                agrupador1, agrupador2, agrupador3, codigoProveedor, codigodepartamento, gravaIVA, codigoproducto, _
                                                                seguimiento, tipoproducto, codigousuario, caducidad, 1)
            If reporteBonificacionesDT.Rows.Count = 0 Then
                Return False
            End If

            If lUsuarios.prListadoDT.Rows.Count < 1 Then
                lUsuarios.FillDataListadoTodos()
            End If
            Dim i, x As Integer
            For i = 0 To reporteBonificacionesDT.Rows.Count - 1
                For x = 0 To lUsuarios.prListadoDT.Rows.Count - 1
                    ' Both bonus reports fill the same table type, whose main user code is column 4
                    ' and whose extra codes are columns 15 to 17.
                    If reporteBonificacionesDT.Rows(i).Item(4) = lUsuarios.prListadoDT.Rows(x).Item(5) Then
                        reporteBonificacionesDT.Rows(i).Item(4) = lUsuarios.prListadoDT.Rows(x).Item(2).ToString
                        If reporteBonificacionesDT.Rows(i).Item(15).ToString.Trim = lUsuarios.prListadoDT.Rows(x).Item(5).ToString.Trim Then
                            reporteBonificacionesDT.Rows(i).Item(15) = lUsuarios.prListadoDT.Rows(x).Item(2).ToString
                        ElseIf reporteBonificacionesDT.Rows(i).Item(16).ToString.Trim = lUsuarios.prListadoDT.Rows(x).Item(5).ToString.Trim Then
                            reporteBonificacionesDT.Rows(i).Item(16) = lUsuarios.prListadoDT.Rows(x).Item(2).ToString
                        ElseIf reporteBonificacionesDT.Rows(i).Item(17).ToString.Trim = lUsuarios.prListadoDT.Rows(x).Item(5).ToString.Trim Then
                            reporteBonificacionesDT.Rows(i).Item(17) = lUsuarios.prListadoDT.Rows(x).Item(2).ToString
                        End If
                    End If
                Next
            Next
            With objReporte
                .prReportDataSource("ReporteBonificacionesVistaDT") = reporteBonificacionesDT
                .prShowGroupTreeButton = False
                .prDisplayGroupTree = False
                .prShowExportButton = False
                .prUserName = "Yo"
                .prEmpresaName = Aplicacion
                .prReportTextCaption("txtEncabezado") = "Reporte de Bonificaciones"
                .prReportTextCaption("txtAplicacion") = Aplicacion
                .prReportTextCaption("txtFiltroReporte") = rangoFechas
                .prReportSectionVisible("Section3") = concentrado
                .sbGeneReporte_A_Pantalla()
            End With

            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de generar el reporte de devoluciones.", ex)
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Print button handler. It shares Imprimir with the F5 key, and any error is shown to the user
    ''' instead of propagating.
    ''' </summary>
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Try

            Imprimir()

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Form-level key handler. F6 cycles the selected report section and F5 prints.
    ''' </summary>
    Private Sub comFrmRptCompras_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode

                ' F6 rotation goes purchases → returns → bonuses → purchases. Orders is assigned
                ' to itself, so F6 leaves it selected, and any other value is left unchanged.
                Case Keys.F6
                    Select Case lSeccionSeleccionada
                        Case SeccionReporte.ReporteCompras
                            lSeccionSeleccionada = SeccionReporte.ReporteDevoluciones
                        Case SeccionReporte.ReporteDevoluciones
                            lSeccionSeleccionada = SeccionReporte.ReporteBonificacionesNC
                        Case SeccionReporte.ReporteBonificacionesNC
                            lSeccionSeleccionada = SeccionReporte.ReporteCompras
                        Case SeccionReporte.ReportePedidos
                            lSeccionSeleccionada = SeccionReporte.ReportePedidos
                    End Select
                    ' Called after every F6 press, even when the section did not change, so the
                    ' displayed button always reflects lSeccionSeleccionada.
                    MuestraBotonSeleccionado(lSeccionSeleccionada)

                ' Same action as the print button, so both paths must stay consistent with
                ' Imprimir.
                Case Keys.F5
                    Imprimir()

            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

End Class
