' Event handlers for the sales capture form. On first show, the handler loads the branch and
' reopens the general configuration form when the branch has no country code. Several buttons and
' the products grid hand focus back to the data entry box. Pressing Enter on the pending sales
' grid recovers the selected ticket: it restores that ticket's client, replays each saved line
' through ValidaProducto as if it were typed, deletes the pending ticket and rebuilds the ticket
' tabs. The cash and credit radio buttons switch which payment options are visible. The handlers
' share form state such as lCodigoCliente, lTipoPrecio, the copay fields and lclsClientes.
#Region "Imports"

Imports System.Data.SqlClient
Imports ProyectoBase.PXUtilerias.Utilerias
Imports ProyectoBase
Imports BelvoVio.cnfFrmMensajes

#End Region

Partial Public Class cajFrmCapturaVentas
    Inherits cnfFrmBase

#Region "Declaracion de Variables Locales"

#End Region

#Region "Properties de controles"
#End Region

#Region "Eventos de Controles"

    ''' <summary>
    ''' Runs once when the form is first displayed. It puts the cursor in the entry box, then loads
    ''' the branch named by the general configuration. If the branch exists but its country code is
    ''' 0, the user is told to configure it again and the general configuration form is opened
    ''' inside the same MDI parent. If no branch row is found, nothing else happens.
    ''' </summary>
    Private Sub cajFrmCapturaVentas_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            txtEntradaDatos.Focus()
            lclsSucursales.FillData(lClsConfiguracionGeneral.prCodigoSucursal) 'Carga Datos de la Sucursal
            If (lclsSucursales.HayDatos) Then
                If lclsSucursales.prCodigoPais = 0 Or lclsSucursales.prCodigoPais = 0 Or lclsSucursales.prCodigoPais.ToString Is DBNull.Value Then
                    mostrarMensaje("Por favor proporcione nuevamente la configuración de su farmacia", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                    lformaGeneral = Nothing
                    ' The configuration form receives the open connection and the configuration
                    ' object, so it works on the same settings this form reads. The reference is
                    ' set to Nothing just before this call.
                    lCreaInstancia.Instanciar(lformaGeneral, "cnfFrmConfiguracionGeneral", New Object() {lcnConexion, lClsConfiguracionGeneral}, MdiParent)
                End If
            End If

        Catch ex As Exception
            ' Any failure while loading the branch or opening the configuration form is shown to
            ' the user, not thrown.
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The buttons are driven by function keys, so they never keep focus. Whenever one receives it,
    ''' focus goes straight back to the entry box so typing continues there. Errors are ignored on
    ''' purpose.
    ''' </summary>
    Private Sub btnF12Totalizar_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnF12Totalizar.GotFocus
        Try
            txtEntradaDatos.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same focus redirection as the other buttons, even though it is wired to btnCambiarCliente.
    ''' </summary>
    Private Sub btnF2CambiarCliente_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCambiarCliente.GotFocus

        Try
            txtEntradaDatos.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnF4CantidadProductos_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnF4CantidadProductos.GotFocus
        Try
            txtEntradaDatos.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnF9Pendiente_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnF9Pendiente.GotFocus
        Try
            txtEntradaDatos.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnSupr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSupr.GotFocus
        Try
            txtEntradaDatos.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Discards the observations text, hides the panel and returns to the entry box with the caret
    ''' placed at the trimmed text length. If the text ends with spaces, the caret lands before
    ''' them.
    ''' </summary>
    Private Sub btnObservacionesCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnObservacionesCancelar.Click
        Try
            txtObservaciones.Text = ""
            pnlObservaciones.Visible = False
            txtEntradaDatos.Focus()
            txtEntradaDatos.SelectionStart = txtEntradaDatos.Text.Trim.Length
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Any key reaching the products grid sends focus back to the entry box. The grid can be viewed
    ''' but does not keep keyboard input.
    ''' </summary>
    Private Sub grdProductos_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles grdProductos.PreviewKeyDown
        Try
            txtEntradaDatos.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter on the pending sales grid recovers the ticket in the current row. Nothing happens when
    ''' there are no pending headers. If the screen already holds sale lines, the user is asked what
    ''' to do with them first. If the screen is empty, the ticket is recovered directly.
    ''' </summary>
    Private Sub grdVentasPendientes_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles grdVentasPendientes.PreviewKeyDown


        Try
            If e.KeyData = Keys.Enter Then
                ' Snapshot of the current client, copay and price type, so they can be put back if
                ' the pending ticket's client no longer exists or is blocked.
                Dim importeCopago, porcentajeCopago As Double
                Dim tipoPrecio As String = ""
                Dim RecuperoCliente As Boolean = False
                Dim codigocliente As Integer
                codigocliente = lCodigoCliente
                importeCopago = lImporteCopago
                porcentajeCopago = lPorcentajeCopago
                tipoPrecio = lTipoPrecio

                ' Both branches below repeat the same recovery steps. The only difference is
                ' whether the sale lines currently on screen must be dealt with first.
                If ldtVentasPendientesCab.Rows.Count > 0 Then
                    If VentasDS1.VentasDetDT.Rows.Count > 0 Then
                        ' HayVenta stays True while the prompt is answered. It is reset to False
                        ' only at the end of the No path.
                        HayVenta = True
                        ' Yes hides the grid and opens the observations panel, leaving both the
                        ' screen sale and the pending ticket untouched. No discards the screen
                        ' sale and recovers the selected ticket. Cancel returns to the top of the
                        ' grid. Any other answer does nothing.
                        Select Case mostrarMensaje(48)
                            Case Windows.Forms.DialogResult.Yes
                                grdVentasPendientes.Visible = False
                                pnlObservaciones.Visible = True
                                txtObservaciones.Focus()

                            Case Windows.Forms.DialogResult.No
                                grdVentasPendientes.Visible = False
                                ' Detail rows are cleared before the header rows, which empties
                                ' the current sale before the pending lines are replayed into it.
                                VentasDS1.VentasDetDT.Rows.Clear()
                                VentasDS1.VentasCabDT.Rows.Clear()
                                ' Loads the detail lines of the ticket number shown in the
                                ' selected grid row into ldtVentasPendientesDet. If no lines come
                                ' back, the client is not restored and nothing is replayed, but
                                ' the ticket is still deleted below.
                                lclsVentas.FillDataVentasPendientesDet(grdVentasPendientes.Item(grdVentasPendientes.Row, "noTicket"), lClsConfiguracionGeneral.prCodigoSucursal, ldtVentasPendientesDet, 1)

                                If Not ldtVentasPendientesDet.Rows.Count = 0 Then

                                    Dim CodigoClientePendiente As String
                                    ' The client code is read as text from the grid and converted
                                    ' to Integer for the lookup, so a non-numeric value raises an
                                    ' exception. That exception is caught by the outer handler and
                                    ' shown to the user.
                                    CodigoClientePendiente = grdVentasPendientes.Item(grdVentasPendientes.Row, "codigoCliente")
                                    lclsClientes = New ModuloCatalogos.Clientes(lcnConexion)
                                    lclsClientes.FillData(CType(CodigoClientePendiente, Integer), lClsConfiguracionGeneral.prCodigoSucursal)

                                    ' If the ticket's client was deleted, only the client code is
                                    ' put back from the snapshot. Copay and price type have not
                                    ' been changed at this point, so they still hold their
                                    ' previous values. The ticket lines are still replayed under
                                    ' the previous client.
                                    If Not lclsClientes.hayDatos Then
                                        mostrarMensaje(msgClienteEliminado)
                                        lCodigoCliente = codigocliente
                                        lclsClientes = New ModuloCatalogos.Clientes(lcnConexion)
                                        lclsClientes.FillData(lCodigoCliente, lClsConfiguracionGeneral.prCodigoSucursal)
                                    Else
                                        lCodigoCliente = lclsClientes.prUnRegistro(ModuloCatalogos.Clientes.campo.idCliente)
                                        ' For a credit client ("R"), a blocked credit status stops
                                        ' the recovery completely. Everything from the snapshot is
                                        ' restored and the handler exits. The ticket is not
                                        ' replayed or deleted, but on this path the screen sale
                                        ' has already been cleared.
                                        If lclsClientes.prUnRegistro(ModuloCatalogos.Clientes.campo.TipoCliente) = "R" Then
                                            If CType(lclsClientes.prInformacionCredito(ModuloCatalogos.Clientes.credito.clienteBloqueado), Boolean) Then
                                                mostrarMensaje(msgClienteNoLegibleTicketVentasPendientes)
                                                lCodigoCliente = codigocliente
                                                lImporteCopago = importeCopago
                                                lPorcentajeCopago = porcentajeCopago
                                                lTipoPrecio = tipoPrecio
                                                lclsClientes = New ModuloCatalogos.Clientes(lcnConexion)
                                                lclsClientes.FillData(lCodigoCliente, lClsConfiguracionGeneral.prCodigoSucursal)
                                                btnCambiarCliente.Appearance.ForeColor = System.Drawing.SystemColors.ControlText
                                                Exit Sub
                                            End If
                                            ' Credit clients bring their own price type. This must
                                            ' be set before the lines are replayed so
                                            ' ValidaProducto prices them for this client.
                                            lTipoPrecio = lclsClientes.prUnRegistro(ModuloCatalogos.Clientes.campo.tipoPrecio)
                                            If RecuperoCliente Then
                                                lCodigoCliente = codigocliente
                                                lImporteCopago = importeCopago
                                                lPorcentajeCopago = porcentajeCopago
                                                lTipoPrecio = tipoPrecio
                                                lclsClientes = New ModuloCatalogos.Clientes(lcnConexion)
                                                lclsClientes.FillData(lCodigoCliente, lClsConfiguracionGeneral.prCodigoSucursal)
                                                btnCambiarCliente.Appearance.ForeColor = System.Drawing.SystemColors.ControlText
                                                Exit Sub
                                            End If
                                        ElseIf lclsClientes.prUnRegistro(ModuloCatalogos.Clientes.campo.TipoCliente) = "C" Then
                                            ' A cash client ("C") starts with a new empty
                                            ' lDTContenidoDatosVentas, no copay and no price type.
                                            lDTContenidoDatosVentas = New DataTable
                                            lImporteCopago = 0
                                            lPorcentajeCopago = 0
                                            lTipoPrecio = ""
                                        End If

                                        lblNombreCliente.Text = lclsClientes.prUnRegistro(ModuloCatalogos.Clientes.campo.Nombre)
                                        ' Any client type other than "C" is labelled "Crédito" and
                                        ' stored as "R" in lTipoVenta.
                                        lblTipoVenta.Text = IIf(lclsClientes.prUnRegistro(ModuloCatalogos.Clientes.campo.TipoCliente) = "C", "Contado", "Crédito")
                                        lTipoVenta = IIf(lclsClientes.prUnRegistro(ModuloCatalogos.Clientes.campo.TipoCliente) = "C", "C", "R")
                                    End If


                                    Dim row As ModuloVentas.VentasDS.ventasPendientesDetRow
                                    ' Each saved line is replayed as if it had been typed.
                                    ' lClsBase is reset, then given the entry text. A quantity
                                    ' above zero is written as quantity*code, for example quantity
                                    ' 3 with code 7501 gives "3*7501". A quantity of zero or less
                                    ' passes the code alone.
                                    For Each row In ldtVentasPendientesDet
                                        With row
                                            lClsBase.LimpiarValores()
                                            If .cantidad > 0 Then
                                                lClsBase.ObtieneValores(.cantidad & "*" & .codigoRelacionado, lDecimales)
                                            Else
                                                lClsBase.ObtieneValores(.codigoRelacionado, lDecimales)
                                            End If

                                            ' ValidaProducto receives the stored unit price and
                                            ' discount, so the recovered line keeps the values
                                            ' saved with the ticket. Result codes with no
                                            ' statements are ignored, and replay continues with
                                            ' the next line.
                                            Select Case ValidaProducto(.codigoRelacionado, .cantidad, CDbl(.precioUnitario), CDbl(.porcentajeDescuento))
                                                Case RespuestaValidaproducto.CodigoProductoNoExiste
                                                Case RespuestaValidaproducto.NoSeCapturoCodigoProducto
                                                Case RespuestaValidaproducto.ProductoAgregadoError
                                                Case RespuestaValidaproducto.ProductoAgregadoOK
                                                    txtEntradaDatos.Value = "" 'Se limpia el campo ya que ValidaProducto ya asiga el codigo de producto.
                                                Case RespuestaValidaproducto.ProductoEliminadoError
                                                Case RespuestaValidaproducto.ProductoEliminadoOK
                                                    txtEntradaDatos.Value = "" 'Se limpia el campo ya que ValidaProducto ya asiga el codigo de producto.
                                                Case RespuestaValidaproducto.CantidadDeProductosMuyGrande
                                                    txtEntradaDatos.Value = "" 'Se limpia el campo ya que ValidaProducto ya asiga el codigo de producto.
                                                Case RespuestaValidaproducto.ProductoNoAgregadoEsGratisCS
                                                    ' A line that already appears on screen as a free
                                                    ' benefit product is not added again. The user is
                                                    ' informed instead.
                                                    mostrarMensaje("El producto ya se encuentra en la pantalla de ventas como un producto sin costo por el programa de beneficios", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                                                    txtEntradaDatos.Value = "" 'Se limpia el campo ya que ValidaProducto ya asiga el codigo de producto.
                                            End Select
                                        End With
                                    Next
                                End If
                                ' Deletes the recovered ticket for this branch. The date passed is
                                ' lFechaApertura formatted as day/month-name/year text and parsed
                                ' back with CDate, so only its date part is sent. This runs even
                                ' when the ticket had no detail lines.
                                lclsVentas.EliminaVentas(CType(grdVentasPendientes.Item(grdVentasPendientes.Row, "noTicket"), Integer), CType(lClsConfiguracionGeneral.prCodigoSucursal, Integer), CDate(Me.lFechaApertura.ToString("dd/MMM/yyyy").Trim), 2)
                                '21 de diciembre 2009. Agregar proceso de eliminar venta
                                ldtVentasPendientesDet.Rows.Clear()
                                ' The pending headers are reloaded from the database, and the tabs
                                ' are rebuilt from them. This way the deleted ticket disappears
                                ' and the list matches what is stored.
                                ldtVentasPendientesCab.Clear()
                                tabVentasPendientes.Tabs.Clear()
                                lclsVentas.FillDataVentasPendientesCab(0, CType(lClsConfiguracionGeneral.prCodigoSucursal, Integer), ldtVentasPendientesCab, 1)
                                If ldtVentasPendientesCab.Rows.Count > 0 Then
                                    Dim row2 As ModuloVentas.VentasDS.ventasPendientesCabRow
                                    For Each row2 In ldtVentasPendientesCab
                                        With row2
                                            ' Each tab gets key "Ticket" & noTicket and caption
                                            ' "Ticket " & noTicket. For example, ticket 15 gives
                                            ' key "Ticket15" and caption "Ticket 15".
                                            tabVentasPendientes.Tabs.Add("Ticket" & .noTicket, "Ticket " & .noTicket)
                                        End With
                                    Next
                                End If
                                HayVenta = False
                                txtEntradaDatos.Focus()
                            ' Cancel keeps the pending ticket and puts the selection back on the
                            ' first grid row.
                            Case Windows.Forms.DialogResult.Cancel
                                pnlObservaciones.Visible = False
                                grdVentasPendientes.Focus()
                                grdVentasPendientes.Row = 0
                            Case Windows.Forms.DialogResult.Abort
                            Case Windows.Forms.DialogResult.Retry
                            Case Windows.Forms.DialogResult.Ignore
                        End Select

                    Else
                        'Si no hay ventas en la pantalla de ventas

                        grdVentasPendientes.Visible = False
                        ' Recovery with an empty screen follows the same steps as the No answer,
                        ' without clearing the sale tables first. Unlike the No path, HayVenta is
                        ' not changed here.
                        lclsVentas.FillDataVentasPendientesDet(grdVentasPendientes.Item(grdVentasPendientes.Row, "noTicket"),
                                                               lClsConfiguracionGeneral.prCodigoSucursal, ldtVentasPendientesDet, 1)

                        If Not ldtVentasPendientesDet.Rows.Count = 0 Then

                            Dim CodigoClientePendiente As String
                            CodigoClientePendiente = grdVentasPendientes.Item(grdVentasPendientes.Row, "codigoCliente")
                            lclsClientes = New ModuloCatalogos.Clientes(lcnConexion)
                            lclsClientes.FillData(CType(CodigoClientePendiente, Integer), lClsConfiguracionGeneral.prCodigoSucursal)

                            ' Same fallback as above. Only the client code needs restoring because
                            ' the copay and price type are still unchanged.
                            If Not lclsClientes.hayDatos Then
                                mostrarMensaje(msgClienteEliminado)
                                lCodigoCliente = codigocliente
                                lclsClientes = New ModuloCatalogos.Clientes(lcnConexion)
                                lclsClientes.FillData(lCodigoCliente, lClsConfiguracionGeneral.prCodigoSucursal)
                            Else
                                lCodigoCliente = lclsClientes.prUnRegistro(ModuloCatalogos.Clientes.campo.idCliente)
                                If lclsClientes.prUnRegistro(ModuloCatalogos.Clientes.campo.TipoCliente) = "R" Then
                                    ' A blocked credit client stops the recovery and restores the
                                    ' snapshot. Because the screen was empty, no sale data is lost
                                    ' on this path.
                                    If CType(lclsClientes.prInformacionCredito(ModuloCatalogos.Clientes.credito.clienteBloqueado), Boolean) Then
                                        mostrarMensaje(msgClienteNoLegibleTicketVentasPendientes)
                                        lCodigoCliente = codigocliente
                                        lImporteCopago = importeCopago
                                        lPorcentajeCopago = porcentajeCopago
                                        lTipoPrecio = tipoPrecio
                                        lclsClientes = New ModuloCatalogos.Clientes(lcnConexion)
                                        lclsClientes.FillData(lCodigoCliente, lClsConfiguracionGeneral.prCodigoSucursal)
                                        btnCambiarCliente.Appearance.ForeColor = System.Drawing.SystemColors.ControlText
                                        Exit Sub
                                    End If
                                    lTipoPrecio = lclsClientes.prUnRegistro(ModuloCatalogos.Clientes.campo.tipoPrecio)
                                    If RecuperoCliente Then
                                        lCodigoCliente = codigocliente
                                        lImporteCopago = importeCopago
                                        lPorcentajeCopago = porcentajeCopago
                                        lTipoPrecio = tipoPrecio
                                        lclsClientes = New ModuloCatalogos.Clientes(lcnConexion)
                                        lclsClientes.FillData(lCodigoCliente, lClsConfiguracionGeneral.prCodigoSucursal)
                                        btnCambiarCliente.Appearance.ForeColor = System.Drawing.SystemColors.ControlText
                                        Exit Sub
                                    End If
                                ElseIf lclsClientes.prUnRegistro(ModuloCatalogos.Clientes.campo.TipoCliente) = "C" Then
                                    lDTContenidoDatosVentas = New DataTable
                                    lImporteCopago = 0
                                    lPorcentajeCopago = 0
                                    lTipoPrecio = ""
                                End If

                                lblNombreCliente.Text = lclsClientes.prUnRegistro(ModuloCatalogos.Clientes.campo.Nombre)
                                lblTipoVenta.Text = IIf(lclsClientes.prUnRegistro(ModuloCatalogos.Clientes.campo.TipoCliente) = "C", "Contado", "Crédito")
                                lTipoVenta = IIf(lclsClientes.prUnRegistro(ModuloCatalogos.Clientes.campo.TipoCliente) = "C", "C", "R")

                                ' Here focus returns to the entry box only when the ticket's
                                ' client was found. When the client was missing, focus is left
                                ' where it was.
                                txtEntradaDatos.Focus()
                            End If

                            Dim row As ModuloVentas.VentasDS.ventasPendientesDetRow
                            ' Replays the ticket lines exactly as in the No path: lClsBase is
                            ' primed with quantity*code or the code alone, then ValidaProducto is
                            ' called with the stored price and discount.
                            For Each row In ldtVentasPendientesDet
                                With row
                                    lClsBase.LimpiarValores()
                                    If .cantidad > 0 Then
                                        lClsBase.ObtieneValores(.cantidad & "*" & .codigoRelacionado, lDecimales)
                                    Else
                                        lClsBase.ObtieneValores(.codigoRelacionado, lDecimales)
                                    End If

                                    Select Case ValidaProducto(.codigoRelacionado, .cantidad, CDbl(.precioUnitario), CDbl(.porcentajeDescuento))
                                        Case RespuestaValidaproducto.CodigoProductoNoExiste
                                        Case RespuestaValidaproducto.NoSeCapturoCodigoProducto
                                        Case RespuestaValidaproducto.ProductoAgregadoError
                                        Case RespuestaValidaproducto.ProductoAgregadoOK
                                            txtEntradaDatos.Value = "" 'Se limpia el campo ya que ValidaProducto ya asiga el codigo de producto.
                                        Case RespuestaValidaproducto.ProductoEliminadoError
                                        Case RespuestaValidaproducto.ProductoEliminadoOK
                                            txtEntradaDatos.Value = "" 'Se limpia el campo ya que ValidaProducto ya asiga el codigo de producto.
                                        Case RespuestaValidaproducto.CantidadDeProductosMuyGrande
                                            txtEntradaDatos.Value = "" 'Se limpia el campo ya que ValidaProducto ya asiga el codigo de producto.
                                        Case RespuestaValidaproducto.ProductoNoAgregadoEsGratisCS
                                            mostrarMensaje("El producto ya se encuentra en la pantalla de ventas como un producto sin costo por el programa de beneficios", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                                            txtEntradaDatos.Value = "" 'Se limpia el campo ya que ValidaProducto ya asiga el codigo de producto.
                                    End Select
                                End With
                            Next
                        End If
                        ' Deletes the recovered ticket using the date part of lFechaApertura, as
                        ' in the No path.
                        lclsVentas.EliminaVentas(CType(grdVentasPendientes.Item(grdVentasPendientes.Row, "noTicket"), Integer), CType(lClsConfiguracionGeneral.prCodigoSucursal, Integer), CDate(lFechaApertura.ToString("dd/MMM/yyyy").Trim), 2)
                        '21 de diciembre 2009. Agregar proceso de eliminar venta
                        ldtVentasPendientesDet.Rows.Clear()
                        ldtVentasPendientesCab.Clear()
                        tabVentasPendientes.Tabs.Clear()
                        ' Reloads the remaining pending headers and creates one tab per ticket
                        ' with the same key and caption scheme.
                        lclsVentas.FillDataVentasPendientesCab(0, CType(lClsConfiguracionGeneral.prCodigoSucursal, Integer), ldtVentasPendientesCab, 1)
                        If ldtVentasPendientesCab.Rows.Count > 0 Then
                            Dim row2 As ModuloVentas.VentasDS.ventasPendientesCabRow
                            For Each row2 In ldtVentasPendientesCab
                                With row2
                                    tabVentasPendientes.Tabs.Add("Ticket" & .noTicket, "Ticket " & .noTicket)
                                End With
                            Next
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any failure during recovery, including a bad client code or ticket number in the
            ' grid row, is shown to the user.
            mostrarMensaje(ex)
        End Try
    End Sub


    ''' <summary>
    ''' CheckedChanged fires both when the button is checked and when it is unchecked. The payment
    ''' layout is only rebuilt when the payment panel is open and this button has just been checked.
    ''' </summary>
    Private Sub rbContado_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbContado.CheckedChanged
        Try
            RadioButtonJanusChecked(sender)

            If pnlFormasPago.Visible = True Then
                If rbContado.Checked = True Then
                    esCredito = False
                    ' A cash client cannot switch to credit, so the credit option is disabled. A
                    ' credit client keeps both options enabled.
                    If lclsClientes.prUnRegistro(ModuloCatalogos.Clientes.campo.TipoCliente) = "C" Then
                        rbCredito.Enabled = False
                    ElseIf lclsClientes.prUnRegistro(ModuloCatalogos.Clientes.campo.TipoCliente) = "R" Then
                        rbCredito.Enabled = True
                        rbContado.Enabled = True
                    End If

                    ' Data is validated before the payment methods are shown and the amounts
                    ' recalculated, in that order.
                    ValidaDatos()
                    MostrarFormasPago()
                    CalculaPagos()
                    picEfectivo.Visible = True
                    picTC.Visible = True

                    'Si Pago con Tarjeta CDP o LDI
                    If lClsConfiguracionGeneral.prPagoConTarjetaCDP = True Or lClsConfiguracionGeneral.prPagoConTarjetaLDI Then
                        picTD.Visible = False
                        If picCheque.Location.Y = 212 Then
                            picCheque.Location = New System.Drawing.Point(picCheque.Location.X, picCheque.Location.Y - 40)
                        End If
                    Else
                        picTD.Visible = True
                        If picCheque.Location.Y = 172 Then
                            picCheque.Location = New System.Drawing.Point(picCheque.Location.X, picCheque.Location.Y + 40)
                        End If
                    End If
                    picCheque.Visible = True
                    picCredito.Visible = False
                    grdFormasPago.Focus()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' As with cash, only a freshly checked button with the payment panel open does anything. The
    ''' credit layout is applied only for credit clients ("R"). For cash clients only esCredito
    ''' changes.
    ''' </summary>
    Private Sub rbCredito_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbCredito.CheckedChanged
        Try
            RadioButtonJanusChecked(sender)

            If pnlFormasPago.Visible = True Then
                If rbCredito.Checked = True Then
                    esCredito = True
                    If lclsClientes.prUnRegistro(ModuloCatalogos.Clientes.campo.TipoCliente) = "C" Then
                    ElseIf lclsClientes.prUnRegistro(ModuloCatalogos.Clientes.campo.TipoCliente) = "R" Then
                        rbCredito.Enabled = True
                        ValidaDatos()

                        ' Credit shows only the credit payment option. MostrarFormasPago is not
                        ' called here, unlike on the cash side.
                        CalculaPagos()
                        picEfectivo.Visible = False
                        picTC.Visible = False
                        picTD.Visible = False
                        picCredito.Visible = True
                        picCheque.Visible = False
                        grdFormasPago.Focus()
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "TORVAVAN"

    ''' <summary>
    ''' Starts a new sale through Nuevo. Any error it raises is silently ignored.
    ''' </summary>
    Private Sub btnInicializarVenta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInicializarVenta.Click

        Try

            Nuevo()

        Catch ex As Exception
        End Try

    End Sub

#End Region

End Class
