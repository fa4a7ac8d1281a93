' Drives the customer catalog form: it resets the form, refills the customer listing, maps
' function keys to the toolbar actions, lays out the overlay panels, and runs the
' account-statement, payment-capture, payment-detail, cancellation and credit-balance flows.
' claseCatalogos holds the selected customer's record, credit figures and sales tables, and
' lclsClientesListado holds the listing table shown in grdListadoClientes. After any change to the
' data, the handlers refresh in the same order: limpiar, sometimes llenaListado, then
' traeDatos(id), then show a panel. The customer id is read before that refresh, because limpiar
' clears claseCatalogos through limpiarDatos.
Imports Infragistics.Win.UltraWinTabControl
Partial Class catFrmABCdeClientes
    Inherits BelvoVio.cnfFrmBaseCatalogos

    ''' <summary>
    ''' Returns the form to its blank state. Each control is given its default value, and its Tag is
    ''' given the same value. "Activo" is checked and locked, and the public price option is
    ''' selected. Both data holders are emptied, the credit labels and amount to pay are blanked,
    ''' and the three overlay panels are cleared. The record actions are disabled, and "Cancelar
    ''' pago" is hidden until a payment detail is shown.
    ''' </summary>
    Public Sub limpiar()
        Try
            Me.limpiarControles(Me.pnlDetalleCatalogo.Controls)
            Me.chkActivo.Checked = True
            Me.chkActivo.Tag = True
            Me.chkActivo.Enabled = False
            Me.rdbPrecioPublico.Checked = True
            Me.rdbPrecioPublico.Tag = Me.rdbPrecioPublico.Checked
            Me.rdbPrecioUno.Tag = Me.rdbPrecioUno.Checked
            Me.rdbPrecioDos.Tag = Me.rdbPrecioDos.Checked

            Me.lclsClientesListado.limpiarDatos()
            Me.claseCatalogos.limpiarDatos()
            Me.ErrorProvider1.Clear()
            Me.lblNombreCliente.Text = ""
            lblLimiteCredito.Text = ""
            lblSaldo.Text = ""
            lblSaldoAFavor.Text = ""
            lblDisponible.Text = ""
            Me.txtImporteAbonar.Value = ""
            Me.txtImporteAbonar.Tag = ""

            Me.limpiarControles(pnlEstadoCuenta.Controls)
            Me.limpiarControles(pnlCapturaAbonos.Controls)
            Me.limpiarControles(pnlDetalleAbonos.Controls)
            btnEstadoCuenta.Enabled = False
            btnDetalleAbonos.Enabled = False
            btnAbonar.Enabled = False
            btnAplicarSaldoAFavor.Enabled = False
            btnCancelarPago.Visible = False

            ' Resets the payment-method combo to its first entry. The selected item's DataValue
            ' and the combo's Tag are both set to 1.
            cboMetodoPagoFactura.SelectedIndex = 0
            cboMetodoPagoFactura.SelectedItem.DataValue = 1
            cboMetodoPagoFactura.Tag = 1

        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar los datos", ex)
        End Try
    End Sub

  
    ''' <summary>
    ''' Empties the listing holder and the grid's current data source, then refills the listing from
    ''' the data layer and reapplies the grid layout. Any failure is wrapped and thrown to the
    ''' caller.
    ''' </summary>
    Public Function llenaListado() As Boolean
        Try
            Me.lclsClientesListado.limpiarDatos()
            If Me.grdListadoClientes.DataSource IsNot Nothing Then
                ' The data source is late bound, so clear() is resolved at run time on whatever
                ' object the grid is bound to.
                Me.grdListadoClientes.DataSource.clear()
            End If
            Me.lclsClientesListado.FillDataListado()
            configuraGrid()
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar el listado", ex)

        End Try
    End Function

    ''' <summary>
    ''' True when the listing table has at least one row. If prListadoDT is not set, the resulting
    ''' error is wrapped and thrown.
    ''' </summary>
    Public Function habilitarBtnImpresion() As Boolean
        Try
            Return Me.lclsClientesListado.prListadoDT.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de habilitar el boton impresion", ex)
        End Try
    End Function

    ''' <summary>
    ''' Form-level shortcuts: Escape closes the payment capture panel, and F2–F9 and Delete trigger
    ''' the matching buttons. Each shortcut first checks that its button is Enabled, or Visible for
    ''' Delete. A key can therefore never run an action the on-screen state currently forbids.
    ''' </summary>
    Private Sub catFrmABCdeClientes_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape And Me.pnlCapturaAbonos.Visible Then
                mostrarPanelAbonos(False)
            End If

            With Me.grdListadoClientes
                Select Case e.KeyCode
                    ' F2, F4 and F5 (new, modify, print) are limited to the administrator role.
                    ' F6–F9 and Delete are open to every user.
                    Case Keys.F2
                        If lEsRolAdministrador Then
                            If Me.btnNuevo.Enabled Then
                                Me.btnNuevo_Click_1(sender, e)
                            End If
                        End If
                    Case Keys.F4
                        If lEsRolAdministrador Then
                            If Me.btnModificar.Enabled Then
                                Me.btnModificar_Click_1(Me.btnModificar, New System.EventArgs)
                            End If
                        End If
                    Case Keys.F5
                        If lEsRolAdministrador Then
                            If Me.btnImprimir.Enabled Then
                                Me.btnImprimir_Click(Me.btnImprimir, New System.EventArgs)
                            End If
                        End If
                    Case Keys.F6
                        If Me.btnEstadoCuenta.Enabled Then
                            Me.btnEstadoCuenta_Click(Me.btnEstadoCuenta, New System.EventArgs)
                        End If
                    Case Keys.F7
                        If Me.btnDetalleAbonos.Enabled Then
                            Me.btnDetalleAbonos_Click(Me.btnDetalleAbonos, New System.EventArgs)
                        End If
                    Case Keys.F8
                        If Me.btnAbonar.Enabled Then
                            Me.btnAbonar_Click(Me.btnAbonar, New System.EventArgs)
                        End If
                    ' F9 has two meanings. While the payment capture panel is open it confirms the
                    ' payment. Otherwise it applies the customer's credit balance.
                    Case Keys.F9
                        If Me.pnlCapturaAbonos.Visible Then
                            Me.btnObservacionesAceptar_Click(Me.btnObservacionesAceptar, New System.EventArgs)
                        Else
                            If Me.btnAplicarSaldoAFavor.Enabled Then
                                Me.btnAplicarSaldoAFavor_Click(Me.btnAplicarSaldoAFavor, New System.EventArgs)
                            End If
                        End If
                    Case Keys.Delete
                        If Me.btnCancelarPago.Visible Then
                            Me.btnCancelarPago_Click(Me.btnCancelarPago, New System.EventArgs)
                        End If
                End Select
            End With

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Overlays the secondary panels on the listing area and hides them all. The header panel is
    ''' 115 high and sits at the listing's top. The statement and detail panels start just below the
    ''' header and the form title, at 115 + title height + 1. For example, a 30-pixel title gives a
    ''' top of 146. The capture panel is a smaller 530×172 box, offset 25 down and placed at 75 from
    ''' the left.
    ''' </summary>
    Private Sub catFrmABCdeClientes_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Try
            pnlCabeceroCliente.Width = pnlListadoCatalogo.Width
            pnlCabeceroCliente.Height = 115
            pnlCabeceroCliente.Top = pnlListadoCatalogo.Top
            pnlCabeceroCliente.Left = pnlListadoCatalogo.Left
            pnlCabeceroCliente.Visible = False

            pnlEstadoCuenta.Width = pnlListadoCatalogo.Width
            pnlEstadoCuenta.Height = 334
            pnlEstadoCuenta.Top = pnlCabeceroCliente.Height + Me.lblEncabezadoForma.Height + 1
            pnlEstadoCuenta.Left = pnlListadoCatalogo.Left
            pnlEstadoCuenta.Visible = False

            pnlCapturaAbonos.Width = 530
            pnlCapturaAbonos.Height = 172
            pnlCapturaAbonos.Top = pnlCabeceroCliente.Height + Me.lblEncabezadoForma.Height + 25
            pnlCapturaAbonos.Left = 75
            pnlCapturaAbonos.Visible = False

            pnlDetalleAbonos.Width = pnlListadoCatalogo.Width
            pnlDetalleAbonos.Height = 334
            pnlDetalleAbonos.Top = pnlCabeceroCliente.Height + Me.lblEncabezadoForma.Height + 1
            pnlDetalleAbonos.Left = pnlListadoCatalogo.Left
            pnlDetalleAbonos.Visible = False

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Shows the account statement for the current customer. If the form is in an editing state,
    ''' the user is first offered the chance to save. The record is then reloaded by id before the
    ''' statement panel is shown. Otherwise the selected listing row is loaded through Buscar.
    ''' </summary>
    Private Sub btnEstadoCuenta_Click(sender As System.Object, e As System.EventArgs) Handles btnEstadoCuenta.Click
        Try

            If Not Me.lComponentesInicializados Then
                Dim respuesta As Boolean
                Dim resp As DialogResult
                ' The id is read before Guardar and limpiar. limpiar empties claseCatalogos, and
                ' traeDatos still needs the id afterwards.
                Dim id As Integer = Me.claseCatalogos.prUnRegistro(ModuloCatalogos.Clientes.campo.idCliente)
                respuesta = Me.Guardar(resp)
                ' And binds tighter than Or, so the flow continues in three cases: the save
                ' succeeded and the answer was Yes, the user declined with No, or no dialog was
                ' shown (None). Any other combination, such as Cancel, leaves the form untouched.
                If respuesta And resp = Windows.Forms.DialogResult.Yes Or Not respuesta And resp = Windows.Forms.DialogResult.No Or Not respuesta And resp = Windows.Forms.DialogResult.None Then
                    Me.limpiarControles(Me.Controls)
                    Me.limpiar()
                    traeDatos(id)
                    mostrarPanelEstadoDeCuenta()
                    ' A customer with no credit-sale headers still gets the panel, followed by a
                    ' notice that there is no statement to view.
                    If Me.claseCatalogos.prVentasCreditoCabDT.Rows.Count = 0 Then
                        mostrarMensaje(cnfFrmMensajes.mNoPuedoVerEC)
                    End If
                End If
            Else
                If Me.Buscar() Then
                    mostrarPanelEstadoDeCuenta()
                    If Me.claseCatalogos.prVentasCreditoCabDT.Rows.Count = 0 Then
                        mostrarMensaje(cnfFrmMensajes.mNoPuedoVerEC)
                    End If
                End If
            End If


        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same save, reload and show sequence as the statement button, but it opens the payment
    ''' capture panel.
    ''' </summary>
    Private Sub btnAbonar_Click(sender As System.Object, e As System.EventArgs) Handles btnAbonar.Click
        Try

            If Not Me.lComponentesInicializados Then
                Dim respuesta As Boolean
                Dim resp As DialogResult
                Dim id As Integer = Me.claseCatalogos.prUnRegistro(ModuloCatalogos.Clientes.campo.idCliente)
                respuesta = Me.Guardar(resp)
                If respuesta And resp = Windows.Forms.DialogResult.Yes Or Not respuesta And resp = Windows.Forms.DialogResult.No Or Not respuesta And resp = Windows.Forms.DialogResult.None Then
                    Me.limpiarControles(Me.Controls)
                    Me.limpiar()
                    traeDatos(id)
                    mostrarPanelAbonos(True)
                End If
            Else
                If Me.Buscar() Then
                    mostrarPanelAbonos(True)
                End If
            End If

        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same save, reload and show sequence, but it opens the list of payments already made, where a
    ''' payment can be cancelled.
    ''' </summary>
    Private Sub btnDetalleAbonos_Click(sender As System.Object, e As System.EventArgs) Handles btnDetalleAbonos.Click
        Try

            If Not Me.lComponentesInicializados Then
                Dim respuesta As Boolean
                Dim resp As DialogResult
                Dim id As Integer = Me.claseCatalogos.prUnRegistro(ModuloCatalogos.Clientes.campo.idCliente)
                respuesta = Me.Guardar(resp)
                If respuesta And resp = Windows.Forms.DialogResult.Yes Or Not respuesta And resp = Windows.Forms.DialogResult.No Or Not respuesta And resp = Windows.Forms.DialogResult.None Then
                    Me.limpiarControles(Me.Controls)
                    Me.limpiar()
                    traeDatos(id)
                    Me.mostrarPanelDetalleAbonos()
                End If
            Else
                If Me.Buscar() Then
                    Me.mostrarPanelDetalleAbonos()
                End If
            End If

        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Administrators load the selected customer and see only the detail panel, so every overlay
    ''' panel is hidden. Other roles get an access notice instead.
    ''' </summary>
    Private Sub grdListadoClientes_DoubleClick(sender As Object, e As System.EventArgs) Handles grdListadoClientes.DoubleClick
        Try
            If lEsRolAdministrador Then
                If Me.Buscar Then
                    Me.mostrarPanelDetalle()
                    Me.pnlCabeceroCliente.Visible = False
                    Me.pnlEstadoCuenta.Visible = False
                    Me.pnlListadoCatalogo.Visible = False
                    Me.pnlCapturaAbonos.Visible = False
                    Me.pnlDetalleAbonos.Visible = False
                End If
            Else
                mostrarMensaje("No tiene acceso a esta funcionalidad", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the grid's filter text to the listing table. Modify and the three account actions
    ''' are then enabled only while the filter leaves at least one visible row in the first split.
    ''' </summary>
    Private Sub grdListadoClientes_FilterChange(sender As Object, e As System.EventArgs) Handles grdListadoClientes.FilterChange
        Try
            filtrarTrueDBGridPorTextCaptura(sender, lclsClientesListado.prListadoDT)
            With CType(sender, C1.Win.C1TrueDBGrid.C1TrueDBGrid)
                If .Splits(0).Rows.Count > 0 Then
                    Me.btnModificar.Enabled = True
                    Me.btnAbonar.Enabled = True
                    Me.btnDetalleAbonos.Enabled = True
                    Me.btnEstadoCuenta.Enabled = True
                Else
                    Me.btnModificar.Enabled = False
                    Me.btnAbonar.Enabled = False
                    Me.btnDetalleAbonos.Enabled = False
                    Me.btnEstadoCuenta.Enabled = False
                End If
            End With
        Catch ex As Exception
            mostrarMensaje(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Both price options share this handler. The public price option is not wired here.
    ''' </summary>
    Private Sub rdbPrecioUno_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdbPrecioUno.CheckedChanged, rdbPrecioDos.CheckedChanged
        Try
            Me.RadioButtonJanusChecked(sender)

        Catch ex As Exception
            mostrarMensaje(ex)

        End Try
    End Sub

    ''' <summary>
    ''' When the listing gains focus with rows present, the payment actions are enabled and the
    ''' cursor moves to the name column. Update and UpdateData commit any pending grid edit. Modify
    ''' is not touched here.
    ''' </summary>
    Private Sub grdListadoClientes_GotFocus(sender As Object, e As System.EventArgs) Handles grdListadoClientes.GotFocus
        Try

            With CType(sender, C1.Win.C1TrueDBGrid.C1TrueDBGrid)
                If .Splits(0).Rows.Count > 0 Then
                    Me.btnAbonar.Enabled = True
                    Me.btnDetalleAbonos.Enabled = True
                    Me.btnEstadoCuenta.Enabled = True
                    Me.grdListadoClientes.Col = col.nombreCliente
                    Me.grdListadoClientes.Update()
                    Me.grdListadoClientes.UpdateData()
                End If
            End With
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnGuardar_Click(sender As System.Object, e As System.EventArgs) Handles btnGuardar.Click

    End Sub

    ''' <summary>
    ''' Switches to the detail panel in edit mode. The title gets " - Modificar", Modify is disabled
    ''' and Save is enabled until the edit ends. The account actions stay available, but
    ''' credit-balance application and payment cancellation do not.
    ''' </summary>
    Private Sub btnModificar_Click_1(sender As System.Object, e As System.EventArgs) Handles btnModificar.Click
        Try
            'Panel Encabezado del cliente
            Me.pnlCabeceroCliente.Visible = False
            Me.pnlEstadoCuenta.Visible = False
            Me.pnlDetalleCatalogo.Visible = True
            Me.pnlListadoCatalogo.Visible = False
            Me.pnlCapturaAbonos.Visible = False
            Me.pnlDetalleAbonos.Visible = False
            Me.btnEstadoCuenta.Enabled = True
            Me.btnDetalleAbonos.Enabled = True
            Me.btnAbonar.Enabled = True
            Me.btnAplicarSaldoAFavor.Enabled = False
            Me.btnCancelarPago.Visible = False
            Me.lblEncabezadoForma.Text = Me.Text + " - Modificar"
            btnModificar.Enabled = False
            btnGuardar.Enabled = True
            txtNombreCliente.Focus()
        Catch ex As Exception
            mostrarMensaje(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Shows only the detail panel and focuses the name field. Button states are left as they are.
    ''' </summary>
    Private Sub btnNuevo_Click_1(sender As System.Object, e As System.EventArgs) Handles btnNuevo.Click
        Try
            Me.pnlCabeceroCliente.Visible = False
            Me.pnlEstadoCuenta.Visible = False
            Me.pnlDetalleCatalogo.Visible = True
            Me.pnlListadoCatalogo.Visible = False
            Me.pnlCapturaAbonos.Visible = False
            Me.pnlDetalleAbonos.Visible = False
            Me.txtNombreCliente.Focus()

        Catch ex As Exception
            mostrarMensaje(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Acts only when the row changes, not the column. The statement's detail table is filtered to
    ''' the sales folio of the selected header row. Single quotes are doubled for DataView
    ''' expression syntax, so folio A'1 becomes folioVenta ='A''1'.
    ''' </summary>
    Private Sub grdEstadoCuenta_RowColChange(sender As System.Object, e As C1.Win.C1TrueDBGrid.RowColChangeEventArgs) Handles grdEstadoCuenta.RowColChange
        Try
            If Me.grdEstadoCuenta.Row <> e.LastRow Then
                Me.claseCatalogos.prVentasCreditoDetDT.DefaultView.RowFilter = "folioVenta ='" + Me.grdEstadoCuenta(Me.grdEstadoCuenta.Row, colEdoCab.folioVenta).ToString.Replace("'", "''") + "'"
            End If

        Catch ex As Exception
            mostrarMensaje(ex)

        End Try
    End Sub


    ''' <summary>
    ''' In the listing, Enter loads the selected customer (administrators only) unless the row's
    ''' code is blank. Navigation, Escape, Back and Delete keys pass through unchanged. Any other
    ''' key turns on the filter row so typing starts filtering.
    ''' </summary>
    Private Sub grdListadoClientes_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdListadoClientes.KeyDown
        Try
            With Me.grdListadoClientes
                Select Case e.KeyCode

                    Case Keys.Enter
                        If .Item(.Row, col.codigoCliente).ToString.Trim = "" Then Exit Sub
                        'Llamamos a Buscar que carga los datos
                        If lEsRolAdministrador Then
                            If Me.Buscar() Then
                                mostrarPanelDetalle()
                            End If
                        Else
                            mostrarMensaje("No tiene acceso a esta funcionalidad", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                        End If

                    Case Keys.Back, Keys.Escape, Keys.Left, Keys.Up, Keys.Right, Keys.Down, Keys.Escape, Keys.Delete
                    Case Else
                        If ChrW(e.KeyCode) <> vbBack Then
                            .FilterActive = True
                        End If

                End Select
            End With
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Escape in the amount field closes the payment capture panel, like the Cancel button.
    ''' </summary>
    Private Sub txtImporteAbonar_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtImporteAbonar.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Escape
                    mostrarPanelAbonos(False)
            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

   
    ''' <summary>
    ''' Escape on the Accept button closes the capture panel without registering the payment.
    ''' </summary>
    Private Sub btnObservacionesAceptar_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles btnObservacionesAceptar.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Escape
                    mostrarPanelAbonos(False)

            End Select
        Catch ex As Exception
            mostrarMensaje(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Closes the payment capture panel without saving anything.
    ''' </summary>
    Private Sub btnObservacionesCancelar_Click(sender As Object, e As System.EventArgs) Handles btnObservacionesCancelar.Click
        Try
            mostrarPanelAbonos(False)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Escape on the Cancel button closes the capture panel.
    ''' </summary>
    Private Sub btnObservacionesCancelar_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles btnObservacionesCancelar.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Escape
                    mostrarPanelAbonos(False)
            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Registers a payment for the loaded customer, prints its ticket, refreshes the form and shows
    ''' the account statement.
    ''' </summary>
    Private Sub btnObservacionesAceptar_Click(sender As Object, e As System.EventArgs) Handles btnObservacionesAceptar.Click
        Try
            Dim folioGenerado As String = ""
            ' Val parses the leading number of the text. An empty value gives 0 and "-5" gives -5,
            ' and both are rejected. "12abc" is read as 12.
            If Val(txtImporteAbonar.Value.ToString) <= 0 Then
                mostrarMensaje(cnfFrmMensajes.mNopuedeAbonarNegativos)
                Exit Sub
            End If
            With claseCatalogos
                ' The payment date comes from FechaActual over the connection, not from the
                ' workstation clock.
                Dim fechaActual As Date = .FechaActual(lcnConexion, ProyectoBase.ClaseBase.uTipoFecha.FechaHora)
                Dim respuesta As Boolean
                ' With no customer loaded, nothing happens and no message is shown.
                If .hayDatos Then
                    Dim id As Integer = Me.claseCatalogos.prUnRegistro(ModuloCatalogos.Clientes.campo.idCliente)
                    ' folioGenerado is passed in here and used afterwards to print the ticket. A
                    ' False result throws "No se aplicó ningún Abono", which the outer handler
                    ' displays.
                    respuesta = .GuardarPago(True, lClsConfiguracionGeneral.prCodigoSucursal, id, fechaActual, Me.txtImporteAbonar.Value, lClsConfiguracionGeneral, folioGenerado)
                    If respuesta Then
                        ' A ticket printing failure has its own handler. The payment stays saved,
                        ' the user is warned, and the refresh still runs.
                        Try
                            .ticketPago(folioGenerado, False, lClsConfiguracionGeneral, True)
                        Catch ex As Exception
                            mostrarMensaje("No se pudo imprimir el ticket, verifique la impresora y sus conexiones", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        End Try
                        mostrarMensaje(cnfFrmMensajes.mensajePagoGuardado)
                        limpiar()
                        llenaListado()
                        traeDatos(id)

                        'comprobar si hay saldo a favor

                        Dim monto As Double = .prInformacionCredito(ModuloCatalogos.Clientes.credito.montoACredito)
                        Dim saldoAFavor As Double = .prInformacionCredito(ModuloCatalogos.Clientes.credito.saldoAFavor)
                        If monto > 0 And saldoAFavor > 0 Then
                            ' Applying the balance changes the account, so the form is cleared,
                            ' the listing refilled and the customer reloaded a second time.
                            respuesta = .GuardarSaldoAFavor(True, lClsConfiguracionGeneral.prCodigoSucursal, id, saldoAFavor)
                            limpiar()
                            llenaListado()
                            traeDatos(id)
                        End If

                        mostrarPanelEstadoDeCuenta()
                    Else
                        Throw New Exception("No se aplicó ningún Abono")
                    End If
                End If
            End With

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Cancels the payment selected in the payment detail grid, then reloads the customer and
    ''' returns to that grid.
    ''' </summary>
    Private Sub btnCancelarPago_Click(sender As Object, e As System.EventArgs) Handles btnCancelarPago.Click
        Try
            With claseCatalogos
                If .hayDatos Then
                    Dim id As Integer = Me.claseCatalogos.prUnRegistro(ModuloCatalogos.Clientes.campo.idCliente)
                    ' The logged-in user's ID, in its IDUsuarioCifrado form, is passed to
                    ' cancelarPago.
                    Dim lsIDusuario As String = lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado
                    'nuevo filtro, el pago permite cancelar, solo en la fecha de abono
                    If CDate(Me.grdDetalleAbonos(Me.grdDetalleAbonos.Row, colPagos.fechaPago)).Date < Today.Date Then
                        mostrarMensaje(cnfFrmMensajes.mNoPuedeCancelarElPagoPorbackDate)
                        Exit Sub
                    End If
                    If mostrarMensaje(cnfFrmMensajes.mCancelarPago) <> DialogResult.Yes Then
                        Exit Sub
                    End If
                    ' The payment is identified by the folio in the selected row, together with
                    ' the branch code and the customer id.
                    If .cancelarPago(True, CType(Me.grdDetalleAbonos(Me.grdDetalleAbonos.Row, colPagos.folioPago), String), lClsConfiguracionGeneral.prCodigoSucursal, id, lsIDusuario) Then
                        mostrarMensaje(cnfFrmMensajes.mPagoCancelado)
                        Me.limpiarControles(Me.Controls)
                        Me.limpiar()
                        Me.traeDatos(id)
                        mostrarPanelDetalleAbonos()
                    End If
                End If

            End With

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the customer's credit balance to the amount owed, after the user confirms. The user
    ''' is then returned to whichever panel they were on.
    ''' </summary>
    Private Sub btnAplicarSaldoAFavor_Click(sender As Object, e As System.EventArgs) Handles btnAplicarSaldoAFavor.Click
        Try
            With claseCatalogos
                If .hayDatos Then
                    Dim id As Integer = Me.claseCatalogos.prUnRegistro(ModuloCatalogos.Clientes.campo.idCliente)
                    Dim monto As Double = .prInformacionCredito(ModuloCatalogos.Clientes.credito.montoACredito)
                    Dim saldoAFavor As Double = .prInformacionCredito(ModuloCatalogos.Clientes.credito.saldoAFavor)
                    ' The balance is applied only when there is both an amount on credit and a
                    ' positive balance. If either is 0, the click does nothing.
                    If monto > 0 And saldoAFavor > 0 Then
                        If mostrarMensaje(cnfFrmMensajes.mConfirmarSaldoaFavor) <> DialogResult.Yes Then
                            Exit Sub
                        End If
                        Dim respuesta As Boolean = .GuardarSaldoAFavor(True, lClsConfiguracionGeneral.prCodigoSucursal, id, saldoAFavor)
                        If respuesta Then
                            mostrarMensaje(cnfFrmMensajes.mensajeSaldoaFavorAplicado)
                            ' The visible panel is recorded before limpiar and traeDatos. Capture
                            ' takes priority, then detail, and the statement is the fallback.
                            Dim lsVentanaCamino As String
                            If pnlCapturaAbonos.Visible Then
                                lsVentanaCamino = "capturaAbonos"
                            ElseIf pnlDetalleAbonos.Visible Then
                                lsVentanaCamino = "detalleAbonos"
                            Else
                                lsVentanaCamino = "estadoCuenta"
                            End If
                            limpiar()
                            llenaListado()
                            ' The panel is shown again only when traeDatos reports that the
                            ' customer reloaded.
                            If traeDatos(id) Then
                                Select Case lsVentanaCamino
                                    Case "capturaAbonos"
                                        mostrarPanelAbonos(True)
                                    Case "detalleAbonos"
                                        mostrarPanelDetalleAbonos()
                                    Case Else
                                        mostrarPanelEstadoDeCuenta()
                                End Select
                            End If
                        End If
                    End If


                End If
            End With

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Delegates printing to Imprimir. Any error is shown to the user.
    ''' </summary>
    Private Sub btnImprimir_Click(sender As System.Object, e As System.EventArgs) Handles btnImprimir.Click
        Try
            Me.Imprimir()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

End Class
