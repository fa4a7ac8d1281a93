' Switches a sales-report form between its report sections. A button-bar click maps the item key
' to a section and stores it in the shared field lSeccionSeleccionada. Limpiar then resets every
' date filter to the current date. MuestraBotonSeleccionado sets the header text and image, shows
' only that section's panel, and applies the section's focus and default options. ConfiguraPanels
' places all top-level panels on the same bounds, so hiding all but one leaves a single section
' visible. Limpiar and MuestraBotonSeleccionado wrap their errors and rethrow them for the click
' handler to show, while the two panel helpers ignore theirs.
Imports System.IO.Stream
Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports C1.Win.C1Input
Imports Microsoft.Office.Interop


Partial Public Class cajFrmRptVentas
    Inherits BelvoVio.cnfFrmBase

#Region "Metodos Privado"
    ''' <summary>
    ''' The first Select takes panel, header and image from the Seccion argument, but the second
    ''' reads the field lSeccionSeleccionada instead. The two agree only when the caller passes that
    ''' field, as the click handler does.
    ''' </summary>
    Private Sub MuestraBotonSeleccionado(ByVal Seccion As SeccionReporte)
        Try

            Dim lPanel As New Panel
            Dim lEncabezado As String = ""
            ' The picture is hidden here and nothing in this method shows it again. The last three
            ' sections assign no image, so the previous image stays assigned.
            picBotonSeleccionado.Visible = False


            Select Case Seccion
                Case SeccionReporte.ReporteVentas
                    lPanel = pnlListadoVentas
                    lEncabezado = "Listado de Ventas"
                    picBotonSeleccionado.Image = My.Resources.kchart

                Case SeccionReporte.ReporteDevoluciones
                    lPanel = pnlListadoDevoluciones
                    lEncabezado = "Listado de Devoluciones"
                    picBotonSeleccionado.Image = My.Resources.export

                Case SeccionReporte.ReporteUtilidad
                    lPanel = pnlVentasUtilidad
                    lEncabezado = "Ventas y Utilidad"
                    picBotonSeleccionado.Image = My.Resources.application_vnd_oasis_opendocument_chart

                Case SeccionReporte.ReporteSeguimiento
                    lPanel = pnlCedula
                    lEncabezado = "Productos con Seguimiento"
                    picBotonSeleccionado.Image = My.Resources.reportorium


                Case SeccionReporte.ReporteFactuas
                    lPanel = pnlListadoFacturas
                    lEncabezado = "Archivo de Facturas"
                    picBotonSeleccionado.Image = My.Resources.Documentoxml1

                Case SeccionReporte.ReporteMensualFacturasElectronicas
                    lPanel = pnlReporteMensualFacturasElectronicas
                    lEncabezado = "Archivo de Facturas Electrónicas"
                    picBotonSeleccionado.Image = My.Resources.document_export

                Case SeccionReporte.ReporteVentasProgramaBeneficios
                    lPanel = pnlVentasProgramasBeneficios
                    lEncabezado = "Reportes de conciliación Programas de Beneficios"
                    picBotonSeleccionado.Image = My.Resources.invoice

                Case SeccionReporte.ReporteListadoFacturas
                    lPanel = pnlReporteListadoFacturas
                    lEncabezado = "Listado de Facturas"

                Case SeccionReporte.ReporteProductosMasVendidos
                    lPanel = pnlProductosMasVendidos
                    lEncabezado = "Reporte de Productos mas Vendidos"

                Case SeccionReporte.ReporteServiciosElectronicos
                    lPanel = pnlServiciosElectronicos
                    lEncabezado = "Reporte de Ventas de Servicios Electrónicos"

                Case SeccionReporte.ReporteRitmoDeVentas
                    lPanel = pnlRitmoDeVentas
                    lEncabezado = "Ritmo de Ventas"

            End Select
            lblEncabezadoConfiguracion.Text = lEncabezado
            ' The panel is made visible before the Focus calls below because a control inside a
            ' hidden panel cannot take focus.
            MuestraPanelCorrespondiente(lPanel)

            Select Case lSeccionSeleccionada
                Case SeccionReporte.ReporteVentas
                    dtpVentasFechaInicial.Focus()

                Case SeccionReporte.ReporteDevoluciones
                    dtpDevFechaInicial.Focus()

                Case SeccionReporte.ReporteUtilidad
                    ' This needs cboVUMes to hold at least one item. The gastos year box is
                    ' emptied in both its text and its Tag.
                    cboVUMes.SelectedIndex = 0
                    txtAnoConfiguracionGastos.Text = ""
                    txtAnoConfiguracionGastos.Tag = ""
                    rdbReporteVentasUtilidad.Checked = True

                Case SeccionReporte.ReporteSeguimiento
                    dtpCedulaFechaInicial.Focus()
                    opcOrdenarProducto.Checked = True

                Case SeccionReporte.ReporteFactuas
                    dtpFacFechaInicial.Focus()
                    rdbDetalladoFac.Checked = True

                Case SeccionReporte.ReporteMensualFacturasElectronicas
                    txtAnio.Focus()

                Case SeccionReporte.ReporteVentasProgramaBeneficios
                    dtpVentasProgramaBeneficiosInicio.Focus()

                Case SeccionReporte.ReporteListadoFacturas
                    dtpListadoFacturasInicio.Focus()

                Case SeccionReporte.ReporteServiciosElectronicos
                    dtpSEInicial.Focus()
                    rbSETAE.Checked = True

                Case SeccionReporte.ReporteProductosMasVendidos
                    dtpMasVendidosFechaInicial.Focus()

                Case SeccionReporte.ReporteRitmoDeVentas
                    cboRVAnio.Focus()
                    ' cboRVMes is set to its first item only after configuraComboRitmoDeVentas
                    ' runs, so the combo must hold at least one item by then.
                    configuraComboRitmoDeVentas()
                    cboRVMes.SelectedIndex = 0
            End Select

        Catch ex As Exception
            ' The exception is wrapped with an empty message; the inner exception keeps the real
            ' cause for the click handler to show.
            Throw New Exception("", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Only panels sitting directly in the form's Controls are moved, and panels nested inside them
    ''' keep their own bounds. Any failure is ignored, leaving the panels moved so far where they
    ''' are.
    ''' </summary>
    Private Sub ConfiguraPanels()
        Try
            Dim lControl As Windows.Forms.Control
            For Each lControl In Controls
                If TypeOf lControl Is Panel Then
                    lControl.Left = lPanelLeft
                    lControl.Top = lPanelTop
                    lControl.Width = lPanelWidth
                    lControl.Height = lPanelHeight
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub
    Private Sub MuestraPanelCorrespondiente(ByVal pnlPanel As Panel)
        Try
            Dim lControl As Windows.Forms.Control
            ' Panels are matched by Name, not by reference, so the wanted panel's name has to be
            ' unique among the form's top-level controls.
            For Each lControl In Me.Controls
                If TypeOf lControl Is Panel Then
                    If lControl.Name = pnlPanel.Name Then
                        lControl.Visible = True
                        ' The button bar and header are brought back above the newly shown panel,
                        ' which can overlap them when panels share the bounds set by
                        ' ConfiguraPanels.
                        barraBotones.BringToFront()
                        lblEncabezadoConfiguracion.BringToFront()
                    Else
                        lControl.Visible = False
                    End If
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub
#End Region
#Region "Metodos Publicos"
    ''' <summary>
    ''' This public entry point resets every filter without changing which section is shown.
    ''' </summary>
    Public Sub Nuevo()
        Try
            Limpiar()
        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar la pantalla", ex)
        End Try
    End Sub
#End Region
#Region "Metodo Privados"
    ''' <summary>
    ''' This runs before every section switch, so each click discards dates the user already
    ''' entered. The facturas dates and the ritmo de ventas combos are not touched here and keep
    ''' their previous values.
    ''' </summary>
    Private Sub Limpiar()

        Try

            ' A single date from the base class, read through the connection, feeds every filter,
            ' so each start and end pair begins and ends on the same date.
            Dim lFechaActual As Date = lClsBase.FechaActual(lcnConexion, ProyectoBase.ClaseBase.uTipoFecha.FechaHora)
            dtpVentasFechaInicial.Value = lFechaActual
            dtpVentasFechaFinal.Value = lFechaActual

            dtpDevFechaInicial.Value = lFechaActual
            dtpDevFechaFinal.Value = lFechaActual

            dtpUtilFechaInicial.Value = lFechaActual
            dtpUtilFechaFinal.Value = lFechaActual

            dtpCedulaFechaInicial.Value = lFechaActual
            dtpCedulaFechaFinal.Value = lFechaActual

            ' The year and month boxes take their numbers from that date; for example, a date in
            ' March puts 3 in txtMes.
            txtAnio.Value = lFechaActual.Year
            txtMes.Value = lFechaActual.Month
            dtpSEInicial.Value = lFechaActual
            dtpSEFinal.Value = lFechaActual

            dtpListadoFacturasInicio.Value = lFechaActual
            dtpListadoFacturasFinal.Value = lFechaActual

            dtpMasVendidosFechaInicial.Value = lFechaActual
            dtpMasVendidosFechaFinal.Value = lFechaActual

            dtpVentasProgramaBeneficiosInicio.Value = lFechaActual
            dtpVentasProgramaBeneficiosFinal.Value = lFechaActual

        Catch ex As Exception
            ' The error is rethrown with the original as its inner exception, so Nuevo and the
            ' click handler can report it.
            Throw New Exception("Error al tratar de limpiar el formulario", ex)
        End Try
    End Sub
#End Region
#Region "Eventos"
    ''' <summary>
    ''' An unknown key leaves lSeccionSeleccionada as it was, so the click still resets every filter
    ''' and shows the previous section again. Exceptions from Limpiar and MuestraBotonSeleccionado
    ''' end here and are shown to the user.
    ''' </summary>
    Private Sub barraBotones_ItemClick(ByVal sender As Object, ByVal e As Janus.Windows.ButtonBar.ItemEventArgs) Handles barraBotones.ItemClick

        Try
            Dim lPanel As New Panel
            Dim lEncabezado As String = ""

            ' itemListadoFacturas and ItemListadoFacturas differ only in the case of their first
            ' letter, and each selects a different section.
            Select Case e.Item.Key
                Case "itemListadoVentas"
                    lSeccionSeleccionada = SeccionReporte.ReporteVentas
                Case "itemListadoDevoluciones"
                    lSeccionSeleccionada = SeccionReporte.ReporteDevoluciones
                Case "itemVentasUtilidad"
                    lSeccionSeleccionada = SeccionReporte.ReporteUtilidad
                Case "itemRecetas"
                    lSeccionSeleccionada = SeccionReporte.ReporteSeguimiento
                Case "itemListadoFacturas"
                    lSeccionSeleccionada = SeccionReporte.ReporteFactuas
                Case "itemReporteMensualFacturasElectronicas"
                    lSeccionSeleccionada = SeccionReporte.ReporteMensualFacturasElectronicas
                Case "ItemProgramaBeneficios"
                    lSeccionSeleccionada = SeccionReporte.ReporteVentasProgramaBeneficios
                Case "ItemListadoFacturas"
                    lSeccionSeleccionada = SeccionReporte.ReporteListadoFacturas
                Case "ItemProductosMasVendidos"
                    lSeccionSeleccionada = SeccionReporte.ReporteProductosMasVendidos
                Case "ItemServiciosElectronicos"
                    lSeccionSeleccionada = SeccionReporte.ReporteServiciosElectronicos
                Case "itemRitmoDeVentas"
                    lSeccionSeleccionada = SeccionReporte.ReporteRitmoDeVentas
            End Select
            ' Limpiar runs first, so the section defaults applied in MuestraBotonSeleccionado are
            ' set after the dates are reset and are not overwritten.
            Limpiar()
            MuestraBotonSeleccionado(lSeccionSeleccionada)

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub
#End Region

End Class
