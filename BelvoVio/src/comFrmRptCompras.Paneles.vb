' Switches the purchase report form between four listing sections: purchases, returns, credit-note
' bonuses and orders. A button-bar click stores the chosen section in lSeccionSeleccionada, calls
' Nuevo and then MuestraBotonSeleccionado. That method moves the highlight picture next to the
' clicked button, sets the header title and has MuestraPanelCorrespondiente show only the matching
' panel. ConfiguraPanels places every form-level panel on the same rectangle, so visibility alone
' decides which one is seen. Limpiar resets the dates to the server date, sets the report options
' back to their defaults and binds the orders supplier combo.
Partial Public Class comFrmRptCompras
    Inherits BelvoVio.cnfFrmBase

#Region "Rutinas de Inicio (Set Pantalla y Listados)"

    ''' <summary>
    ''' Left is fixed at 50 and Top follows the section: 66, 130, 205 or 300. If Seccion matches no
    ''' case, the title stays empty and the picture keeps its last Top and image.
    ''' </summary>
    Private Sub MuestraBotonSeleccionado(ByVal Seccion As SeccionReporte)
        Try
            Dim lPanelSeccion As New Panel, lTitulo As String = ""
            picBotonSeleccionado.Left = 50
            Select Case Seccion
                Case SeccionReporte.ReporteCompras
                    lPanelSeccion = Me.pnlListadoCompras
                    lTitulo = "Listado de Compras"
                    picBotonSeleccionado.Top = 66
                    picBotonSeleccionado.Image = My.Resources.kchart
                Case SeccionReporte.ReporteDevoluciones
                    lPanelSeccion = Me.pnlListadoDevoluciones
                    lTitulo = "Listado de Devoluciones"
                    picBotonSeleccionado.Top = 130
                    picBotonSeleccionado.Image = My.Resources.export
                Case SeccionReporte.ReporteBonificacionesNC
                    lPanelSeccion = Me.pnlListadoBonificacionesNC
                    lTitulo = "Listado de Bonificaciones de Nota de Crédito"
                    picBotonSeleccionado.Top = 205
                    picBotonSeleccionado.Image = My.Resources.notebook_accept
                Case SeccionReporte.ReportePedidos
                    lPanelSeccion = Me.pnlListadoPedidos
                    lTitulo = "Listado de Pedidos"
                    picBotonSeleccionado.Top = 300
                    picBotonSeleccionado.Image = My.Resources.kontact_todo
            End Select

            lblEncabezadoConfiguracion.Text = lTitulo

            MuestraPanelCorrespondiente(lPanelSeccion)
            picBotonSeleccionado.BringToFront()

            ' Focus is chosen from the lSeccionSeleccionada field, not from the Seccion parameter.
            ' The click handler sets the field just before calling this method, so both agree on
            ' that path.
            Select Case lSeccionSeleccionada
                Case SeccionReporte.ReporteCompras
                    Me.dtpComprasFechaInicial.Focus()
                Case SeccionReporte.ReporteDevoluciones
                    Me.dtpDevolFechaInicial.Focus()
                Case SeccionReporte.ReporteBonificacionesNC
                    Me.dtpBonificacionesNCFechaInicial.Focus()
                Case SeccionReporte.ReportePedidos
                    Me.dtpPedidosFechaInicial.Focus()
            End Select
        Catch ex As Exception
            ' Wraps the error with the original as its inner exception, so barraBotones_ItemClick
            ' can report it.
            Throw New Exception("", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only panels placed directly on the form are resized; panels nested in other containers keep
    ''' their bounds. Any error is silently ignored.
    ''' </summary>
    Private Sub ConfiguraPanels()
        Dim lColCtrl As Control
        Try
            For Each lColCtrl In Me.Controls
                If TypeOf lColCtrl Is Panel Then
                    lColCtrl.Left = lPanelLeft
                    lColCtrl.Top = lPanelTop
                    lColCtrl.Width = lPanelWidth
                    lColCtrl.Height = lPanelHeight
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Panels are matched by Name, not by reference. The button bar and header are brought to front
    ''' because the shown panel overlaps them once ConfiguraPanels stacks the panels. Errors are
    ''' swallowed.
    ''' </summary>
    Private Sub MuestraPanelCorrespondiente(ByVal pnlPanel As Panel)
        Dim lColCtrl As Control
        Try
            For Each lColCtrl In Me.Controls
                If TypeOf lColCtrl Is Panel Then
                    If lColCtrl.Name = pnlPanel.Name Then
                        lColCtrl.Visible = True
                        Me.barraBotones.BringToFront()
                        Me.lblEncabezadoConfiguracion.BringToFront()
                    Else
                        lColCtrl.Visible = False
                    End If
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Limpiar()
        Try
            Dim lFechaServidor As Date
            ' One server timestamp, date plus time, is read once and reused. Each reset date range
            ' therefore starts and ends on the same moment.
            lFechaServidor = lClsConfiguracionGeneral.FechaActual(ProyectoBase.ClaseBase.uTipoFecha.FechaHora)

            ' The purchases listing is the panel visible after a reset.
            Me.pnlListadoCompras.Visible = True
            Me.pnlListadoDevoluciones.Visible = False
            Me.pnlListadoBonificacionesNC.Visible = False
            Me.pnlListadoPedidos.Visible = False

            Me.dtpComprasFechaInicial.Value = lFechaServidor
            Me.dtpComprasFechaFinal.Value = lFechaServidor

            Me.dtpDevolFechaFinal.Value = lFechaServidor
            Me.dtpDevolFechaInicial.Value = lFechaServidor
            Me.dtpPedidosFechaInicial.Value = lFechaServidor
            Me.dtpPedidosFechaFinal.Value = lFechaServidor

            Me.optDetallado.Checked = True

            Me.optDetalladoCompras.Checked = True
            Me.optDetalladoDev.Checked = True

            Me.optDetalladoPedidos.Checked = True
            Me.rbPedidosVigentes.Checked = True
            Me.chkAgruparPedidos.Checked = False
            Me.chkFiltraPedidos.Checked = False

            ' COMBO PROVEEDORES

            Me.lProveedores.FillDataListado()
            ' The combo is bound only after FillDataListado has loaded prListadoDT. The supplier
            ' code is the selected value and the supplier name is the shown text.
            With Me.cboPedidosProveedores
                .DataSource = Me.lProveedores.prListadoDT
                .ValueMember = Me.lProveedores.prListadoDT.codigoProveedorColumn.ColumnName
                .DisplayMember = Me.lProveedores.prListadoDT.nombreProveedorColumn.ColumnName
            End With

        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar la pantalla", ex)
        End Try
    End Sub


#End Region

#Region "Barra de botones"

    Private Sub barraBotones_ItemClick(ByVal sender As Object, ByVal e As Janus.Windows.ButtonBar.ItemEventArgs) Handles barraBotones.ItemClick
        Try
            ' An unrecognised key leaves lSeccionSeleccionada unchanged, so the previously
            ' selected section is shown again.
            Select Case e.Item.Key
                Case "itemListadoCompras" : lSeccionSeleccionada = SeccionReporte.ReporteCompras
                Case "itemListadoDevoluciones" : lSeccionSeleccionada = SeccionReporte.ReporteDevoluciones
                Case "itemListadoBonificacionesNC" : lSeccionSeleccionada = SeccionReporte.ReporteBonificacionesNC
                Case "itemListadoPedidos" : lSeccionSeleccionada = SeccionReporte.ReportePedidos
            End Select
            ' Nuevo runs before the section switch, so the panel appears after whatever Nuevo
            ' resets.
            Me.Nuevo()

            MuestraBotonSeleccionado(lSeccionSeleccionada)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

#End Region


End Class
