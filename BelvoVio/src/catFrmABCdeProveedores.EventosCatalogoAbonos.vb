' Implements the keyboard shortcuts, panel layout and button and grid handlers for a supplier
' catalog form's credit purchases, payments and account statement screens. Function and letter
' keys reach the same handlers as the buttons, and each one checks a button's Enabled or a panel's
' Visible state first. The supplier actions (pay, payment detail, statement) share one pattern:
' when lComponentesInicializados is False, they read the current supplier code, call Guardar, then
' clear and reload with traeDatos before showing their panel; otherwise they show the panel only
' when Buscar succeeds. The listing grid's row count decides which action buttons are enabled. The
' payment grid allows edits only in the pago column, clamps each value to the row's importe and
' recalculates the total after every edit.
Imports ProyectoBase
Imports ModuloCatalogos
Partial Public Class catFrmABCdeProveedores
    Inherits BelvoVio.cnfFrmBaseCatalogos

#Region "Deteccion de teclas para funciones FX"

    ''' <summary>
    ''' Maps keys to button and panel actions. Each branch checks Enabled or Visible first, so a
    ''' shortcut cannot run an action the screen currently disallows. This also means that disabling
    ''' a button elsewhere disables its key.
    ''' </summary>
    Friend Sub proveedores_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown


        Try

            Select Case e.KeyCode
                Case Keys.N
                    If txtImporteAbonar.Focused Then
                        e.SuppressKeyPress = True
                    End If
                    If pnlCapturaAbonos.Enabled = True And pnlCapturaAbonos.Visible = True Then
                        btnNotasCredito_Click(btnNotasCredito, New System.EventArgs)
                    End If

                Case Keys.R
                    If txtImporteAbonar.Focused Then
                        e.SuppressKeyPress = True
                    End If
                    If pnlCapturaAbonos.Enabled = True And pnlCapturaAbonos.Visible = True Then
                        btnRetirosCaja_Click(btnRetirosCaja, New System.EventArgs)
                    End If

                Case Keys.I
                    If txtImporteAbonar.Focused Then
                        e.SuppressKeyPress = True
                    End If
                    If pnlCapturaAbonos.Enabled = True And pnlCapturaAbonos.Visible = True Then
                        txtImporteAbonar.Focus()
                    End If
                Case Keys.F2
                    If btnNuevo.Enabled Then btnNuevo_Click_1(btnNuevo, New System.EventArgs)

                Case Keys.F3
                    If btnBuscar.Enabled Then btnBuscar_Click_1(btnBuscar, New System.EventArgs)

                Case Keys.F4
                    If btnModificar.Enabled Then btnModificar_Click_1(btnModificar, New System.EventArgs)

                Case Keys.F5
                    If btnImprimir.Enabled Then btnImprimir_Click(btnImprimir, New System.EventArgs)

                Case Keys.F6
                    If btnEstadoCuenta.Enabled Then btnEstadoCuenta_Click(btnEstadoCuenta, New System.EventArgs)

                Case Keys.F7
                    If btnDetalleAbonos.Enabled Then btnDetalleAbonos_Click(btnDetalleAbonos, New System.EventArgs)

                ' F8 depends on context. With the credit-note register panel open it selects from
                ' that panel; otherwise it acts as the Abonar button, but only if that button is
                ' enabled.
                Case Keys.F8
                    If pnlRegNotasCredito.Visible Then
                        btnRegNCSeleccionar_Click(btnRegNCSeleccionar, New System.EventArgs)
                    Else
                        If btnAbonar.Enabled = True Then
                            btnAbonar_Click(btnAbonar, New System.EventArgs)
                        End If
                    End If

                ' The checks run in a fixed priority order: cash withdrawals, then credit notes,
                ' then payment capture, then the credit-note register. The first visible panel
                ' gets the accept action. Only when none of these panels is visible does F9 open
                ' the credit-note register.
                Case Keys.F9
                    If pnlRetirosCaja.Visible = True Then
                        btnRetirosCajaOK_Click(btnRetirosCajaOK, New System.EventArgs)
                    ElseIf pnlNotasCredito.Visible = True Then
                        btnNotasCreditoOK_Click(btnNotasCreditoOK, New System.EventArgs)
                    ElseIf pnlCapturaAbonos.Visible = True Then
                        btnObservacionesAceptar_Click(btnObservacionesAceptar, New System.EventArgs)
                    ElseIf pnlRegNotasCredito.Visible = True Then
                        btnRegNCOK_Click(btnRegNCOK, New System.EventArgs)
                    Else
                        If btnRegNotasCredito.Enabled Then btnRegNotasCredito_Click(btnRegNotasCredito, New System.EventArgs)
                    End If

                ' This checks visibility rather than Enabled, so hiding btnCancelarPago (as
                ' Modificar and Nuevo do) is enough to make Delete do nothing.
                Case Keys.Delete
                    If btnCancelarPago.Visible Then btnCancelarPago_Click(btnCancelarPago, New System.EventArgs)

                ' Escape follows the same panel priority as F9. The capture panel is closed
                ' directly through mostrarPanelAbonos(False), and when none of these panels is
                ' visible Escape does nothing.
                Case Keys.Escape
                    If Me.pnlRetirosCaja.Visible = True Then
                        btnRetirosCajaCancelar_Click(btnRetirosCajaCancelar, New System.EventArgs)
                    ElseIf pnlNotasCredito.Visible = True Then
                        btnNotasCreditoCancelar_Click(btnNotasCreditoCancelar, New System.EventArgs)
                    ElseIf pnlCapturaAbonos.Visible = True Then
                        mostrarPanelAbonos(False)
                    ElseIf pnlRegNotasCredito.Visible = True Then
                        btnRegNCCancel_Click(btnRegNCCancel, New System.EventArgs)
                    End If
            End Select

        Catch ex As Exception
            ' Any exception raised by a dispatched handler is shown through mostrarMensaje instead
            ' of propagating out of the key event.
            mostrarMensaje(ex)
        End Try

    End Sub

    Private Sub catFrmABCdeProveedores_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        Try


            Select Case e.KeyChar
                Case Chr(Keys.Escape)
            End Select

        Catch ex As Exception
            mostrarMensaje(ex)

        End Try

    End Sub

#End Region

#Region "Datos de Ventana"

    ''' <summary>
    ''' Positions the overlay panels over the listing area. The full-width panels start 1 pixel
    ''' below the header panel plus the form title label; for example, with a 30-pixel label, Top =
    ''' 115 + 30 + 1 = 146. Every panel starts hidden.
    ''' </summary>
    Private Sub catFrmABCdeProveedores_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            pnlCabeceroProveedor.Width = pnlListadoCatalogo.Width
            ' The header height must be set before the Top calculations below, because each of
            ' them reads pnlCabeceroProveedor.Height.
            pnlCabeceroProveedor.Height = 115
            pnlCabeceroProveedor.Top = pnlListadoCatalogo.Top
            pnlCabeceroProveedor.Left = pnlListadoCatalogo.Left
            pnlCabeceroProveedor.Visible = False

            pnlEstadoCuenta.Width = pnlListadoCatalogo.Width
            pnlEstadoCuenta.Height = 334
            pnlEstadoCuenta.Top = pnlCabeceroProveedor.Height + lblEncabezadoForma.Height + 1
            pnlEstadoCuenta.Left = pnlListadoCatalogo.Left
            pnlEstadoCuenta.Visible = False

            pnlCapturaAbonos.Width = pnlListadoCatalogo.Width
            pnlCapturaAbonos.Height = 334
            pnlCapturaAbonos.Top = pnlCabeceroProveedor.Height + lblEncabezadoForma.Height + 1
            pnlCapturaAbonos.Left = pnlListadoCatalogo.Left
            pnlCapturaAbonos.Visible = False

            pnlDetalleAbonos.Width = pnlListadoCatalogo.Width
            pnlDetalleAbonos.Height = 334
            pnlDetalleAbonos.Top = pnlCabeceroProveedor.Height + lblEncabezadoForma.Height + 1
            pnlDetalleAbonos.Left = pnlListadoCatalogo.Left
            pnlDetalleAbonos.Visible = False

            ' The credit-note and cash-withdrawal panels are smaller dialogs with fixed sizes and
            ' a fixed Left of 280. They sit 25 pixels below the header instead of 1, so they
            ' overlap the full-width panels.
            pnlNotasCredito.Width = 380
            pnlNotasCredito.Height = 200
            pnlNotasCredito.Top = pnlCabeceroProveedor.Height + lblEncabezadoForma.Height + 25
            pnlNotasCredito.Left = 280
            pnlNotasCredito.Visible = False

            pnlRetirosCaja.Width = 408
            pnlRetirosCaja.Height = 200
            pnlRetirosCaja.Top = pnlCabeceroProveedor.Height + lblEncabezadoForma.Height + 25
            pnlRetirosCaja.Left = 280
            pnlRetirosCaja.Visible = False

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

#End Region

#Region "Botones de Catalogo de Proveedores"

    ''' <summary>
    ''' Opens the payment capture panel for the current supplier, following the shared
    ''' save-then-reload pattern described at the top.
    ''' </summary>
    Private Sub btnAbonar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbonar.Click

        Try
            Dim lCodigoProveedor As Integer
            Dim resp As DialogResult
            Dim lGuardado As Boolean
            If lComponentesInicializados = False Then
                ' The supplier code is read before Guardar and the clearing calls, so traeDatos
                ' can reload that same supplier afterwards.
                lCodigoProveedor = claseCatalogos.prUnRegistro(Proveedores.campo.codigoProveedor)
            Else
                ' In this branch nothing is saved or reloaded; the panel opens only when Buscar
                ' returns True.
                If Me.Buscar Then
                    mostrarPanelAbonos(True)
                End If
                Exit Sub
            End If


            lGuardado = Me.Guardar(resp)

            ' And binds tighter than Or, so these are three alternative pairs. The code continues
            ' when the data was saved after a Yes, or not saved after a No or with no prompt
            ' (None). For example, an unsaved edit answered with Cancel matches none of the pairs,
            ' so the form stays as it is.
            If lGuardado = True And resp = System.Windows.Forms.DialogResult.Yes Or _
                    lGuardado = False And resp = System.Windows.Forms.DialogResult.No Or _
                    lGuardado = False And resp = System.Windows.Forms.DialogResult.None Then

                ' Controls and the record are cleared, then the supplier is reloaded by code, so
                ' the panel shows freshly read data rather than edited values.
                limpiarControles(Me.Controls)
                limpiar()
                traeDatos(lCodigoProveedor)
                mostrarPanelAbonos(True)

            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Uses the same flow as btnAbonar_Click, but ends on the payment detail panel.
    ''' </summary>
    Private Sub btnDetalleAbonos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDetalleAbonos.Click

        Try
            Dim lCodigoProveedor As Integer
            Dim resp As DialogResult
            Dim lGuardado As Boolean
            If lComponentesInicializados = False Then
                lCodigoProveedor = claseCatalogos.prUnRegistro(Proveedores.campo.codigoProveedor)
            Else
                If Me.Buscar Then
                    mostrarPanelDetalleAbonos()
                End If
                Exit Sub
            End If


            lGuardado = Me.Guardar(resp)

            If lGuardado = True And resp = System.Windows.Forms.DialogResult.Yes Or _
                    lGuardado = False And resp = System.Windows.Forms.DialogResult.No Or _
                    lGuardado = False And resp = System.Windows.Forms.DialogResult.None Then

                limpiarControles(Me.Controls)
                limpiar()
                traeDatos(lCodigoProveedor)
                mostrarPanelDetalleAbonos()

            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

#End Region


    Private Sub grdListadoProveedores_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListadoProveedores.DoubleClick

        Try

            ' A double-click opens the edit panel only when Buscar succeeds in loading the
            ' selected supplier.
            If Me.Buscar Then
                mostrarPanelDetalle()
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

    Private Sub grdListadoProveedores_FilterChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListadoProveedores.FilterChange

        Try

            ' The listing is re-filtered from the captured filter text against prListadoDT. The
            ' button states are then derived from the rows left in split 0.
            filtrarTrueDBGridPorTextCaptura(sender, lclsProveedoresListado.prListadoDT)
            With CType(sender, C1.Win.C1TrueDBGrid.C1TrueDBGrid)
                ' With zero matching rows, the five row-dependent buttons are disabled. Their F4,
                ' F6, F7, F8 and F9 shortcuts therefore stop working as well, because each checks
                ' Enabled.
                If .Splits.Item(0).Rows.Count > 0 Then
                    btnModificar.Enabled = True
                    btnAbonar.Enabled = True
                    btnDetalleAbonos.Enabled = True
                    btnEstadoCuenta.Enabled = True
                    btnRegNotasCredito.Enabled = True
                Else
                    btnModificar.Enabled = False
                    btnAbonar.Enabled = False
                    btnDetalleAbonos.Enabled = False
                    btnEstadoCuenta.Enabled = False
                    btnRegNotasCredito.Enabled = False
                End If
            End With

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

    Private Sub grdListadoProveedores_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListadoProveedores.GotFocus

        Try

            With CType(sender, C1.Win.C1TrueDBGrid.C1TrueDBGrid)
                ' Buttons are only enabled here, never disabled. An empty grid leaves them in
                ' whatever state the filter left them.
                If .Splits.Item(0).Rows.Count > 0 Then
                    btnModificar.Enabled = True
                    btnAbonar.Enabled = True
                    btnDetalleAbonos.Enabled = True
                    btnEstadoCuenta.Enabled = True
                    btnRegNotasCredito.Enabled = True
                    ' The current column is moved to the supplier name and the grid is refreshed,
                    ' so keyboard work starts on the name column.
                    Me.grdListadoProveedores.Col = col.nombreProveedor
                    grdListadoProveedores.Update()
                    grdListadoProveedores.UpdateData()
                End If
            End With

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

    Private Sub cboTipoProveedor_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTipoProveedor.GotFocus
        Try
            ' The combo is refilled every time it gains focus, so its list is reloaded on each
            ' entry instead of once at load.
            llenaCombo()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub


    Private Sub pnlDetalleCatalogo_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnlDetalleCatalogo.VisibleChanged
        Try


            ' sender is typed as Object, so .Visible is resolved at run time. The name box gets
            ' focus each time the detail panel becomes visible.
            If sender.Visible = True Then
                txtNombreProveedor.Focus()
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdListadoProveedores_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdListadoProveedores.KeyDown
        Try
            Dim lgrd As C1.Win.C1TrueDBGrid.C1TrueDBGrid
            lgrd = grdListadoProveedores


            Select Case e.KeyCode
                Case Keys.Enter

                    ' Enter on a row whose supplier code cell is blank does nothing, so an empty
                    ' row cannot trigger Buscar.
                    If lgrd(lgrd.Row, col.codigoProveedor).ToString.Trim = "" Then Exit Sub

                    If Me.Buscar Then
                        mostrarPanelDetalle()
                    End If


                ' Navigation and editing keys fall through without action, so they never activate
                ' the grid filter.
                Case Keys.Up

                Case Keys.Down

                Case Keys.Back, Keys.Escape, Keys.Left, Keys.Right, Keys.Delete

                ' Any other key switches the grid into filter mode, so typing in the listing
                ' starts filtering it.
                Case Else
                    If ChrW(e.KeyCode) <> vbBack Then
                        lgrd.FilterActive = True
                    End If
            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdEstadoCuenta_RowColChange(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.RowColChangeEventArgs) Handles grdEstadoCuenta.RowColChange
        Try
            ' The filter is reapplied only when the row changes; moving between columns of the
            ' same row leaves the detail view as it is.
            If grdEstadoCuenta.Row <> e.LastRow Then

                ' Restricts the purchase detail view to the selected purchase's folio. Single
                ' quotes are doubled so the value stays a valid RowFilter literal; for example,
                ' folio A'1 becomes folioCompra ='A''1'.
                CType(claseCatalogos, Proveedores).prComprasCreditoDetDT.DefaultView.RowFilter = "folioCompra ='" & grdEstadoCuenta.Item(grdEstadoCuenta.Row, ColEdoCab.folioCompra).ToString.Replace("'", "''") & "'"
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the account statement using the shared pattern. In both paths, message 99 is shown
    ''' afterwards when the supplier has no credit purchase header rows.
    ''' </summary>
    Private Sub btnEstadoCuenta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEstadoCuenta.Click

        Try
            Dim lCodigoProveedor As Integer
            Dim resp As DialogResult
            Dim lGuardado As Boolean
            If lComponentesInicializados = False Then
                lCodigoProveedor = claseCatalogos.prUnRegistro(Proveedores.campo.codigoProveedor)
            Else
                If Me.Buscar Then
                    mostrarPanelEstadoDeCuenta()
                    ' This check runs after the panel is shown, so the empty statement remains
                    ' visible behind the message.
                    If CType(claseCatalogos, Proveedores).prComprasCreditoCabDT.Rows.Count = 0 Then
                        mostrarMensaje(99) 'No hay compras pendientes de pago para este proveedor
                    End If

                End If
                Exit Sub
            End If


            lGuardado = Me.Guardar(resp)

            If lGuardado = True And resp = System.Windows.Forms.DialogResult.Yes Or _
                    lGuardado = False And resp = System.Windows.Forms.DialogResult.No Or _
                    lGuardado = False And resp = System.Windows.Forms.DialogResult.None Then

                limpiarControles(Me.Controls)
                limpiar()
                traeDatos(lCodigoProveedor)
                mostrarPanelEstadoDeCuenta()
                If CType(claseCatalogos, Proveedores).prComprasCreditoCabDT.Rows.Count = 0 Then
                    mostrarMensaje(99) 'No hay compras pendientes de pago para este proveedor
                End If

            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnBuscar_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click

        Try

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click

    End Sub

    ''' <summary>
    ''' Switches to the edit panel and hides the listing and the other overlays.
    ''' </summary>
    Private Sub btnModificar_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click

        Try

            Me.pnlCabeceroProveedor.Visible = False
            Me.pnlEstadoCuenta.Visible = False
            Me.pnlDetalleCatalogo.Visible = True
            Me.pnlListadoCatalogo.Visible = False
            Me.pnlCapturaAbonos.Visible = False
            Me.pnlDetalleAbonos.Visible = False
            Me.pnlNotasCredito.Visible = False

            ' The supplier action buttons are re-enabled only when a record is loaded. Hiding
            ' btnCancelarPago also makes the Delete shortcut do nothing.
            If claseCatalogos.hayDatos = True Then
                Me.btnEstadoCuenta.Enabled = True
                Me.btnDetalleAbonos.Enabled = True
                Me.btnAbonar.Enabled = True
                Me.btnCancelarPago.Visible = False
                Me.btnRegNotasCredito.Enabled = True
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Switches to the edit panel for a new supplier and puts the cursor in the name box. Hiding
    ''' btnCancelarPago makes the Delete shortcut do nothing.
    ''' </summary>
    Private Sub btnNuevo_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click

        Try

            Me.pnlCabeceroProveedor.Visible = False
            Me.pnlEstadoCuenta.Visible = False
            Me.pnlDetalleCatalogo.Visible = True
            Me.pnlListadoCatalogo.Visible = False
            Me.pnlCapturaAbonos.Visible = False
            Me.pnlDetalleAbonos.Visible = False
            Me.pnlRegNotasCredito.Visible = False

            Me.txtNombreProveedor.Focus()
            Me.btnCancelarPago.Visible = False

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

    Private Sub grdNotasCredito_BeforeColEdit(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.BeforeColEditEventArgs) Handles grdNotasCredito.BeforeColEdit
        Try

            ' Only the aplicar column of the credit-note grid is editable; an edit in any other
            ' column is cancelled before it starts.
            Select Case e.ColIndex
                Case colNotasCredito.aplicar
                    e.Cancel = False
                Case Else
                    e.Cancel = True
            End Select

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdAbonoCompras_AfterColUpdate(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ColEventArgs) Handles grdAbonoCompras.AfterColUpdate
        Try

            With CType(sender, C1.Win.C1TrueDBGrid.C1TrueDBGrid)
                Select Case e.ColIndex
                    Case colCompCred.pago
                        ' A cleared payment cell becomes 0 instead of staying null. At this point
                        ' .Col is the pago column.
                        If .Item(.Row, colCompCred.pago) Is DBNull.Value Then
                            .Item(.Row, .Col) = 0
                        Else
                            ' The payment is capped at the row's importe; for example, importe 500
                            ' with pago 650 is stored as 500.
                            If .Item(.Row, colCompCred.pago) > .Item(.Row, colCompCred.importe) Then
                                .Item(.Row, colCompCred.pago) = .Item(.Row, colCompCred.importe)
                            End If
                        End If

                        ' Changes are accepted before the total is recalculated, so
                        ' calcularImporteAPagar reads the committed values, not pending edits.
                        CType(claseCatalogos, Proveedores).prComprasCreditoAbonosDT.AcceptChanges()
                        Me.calcularImporteAPagar()

                        ' Moving to the next row lets the user enter payments down the column one
                        ' after another.
                        .Row += 1
                End Select
            End With

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdAbonoCompras_BeforeColEdit(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.BeforeColEditEventArgs) Handles grdAbonoCompras.BeforeColEdit
        Try

            ' Only the pago column of the payment grid is editable; every other column is
            ' read-only.
            Select Case e.ColIndex
                Case colCompCred.pago
                    e.Cancel = False
                Case Else
                    e.Cancel = True
            End Select

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdAbonoCompras_Error(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ErrorEventArgs) Handles grdAbonoCompras.Error
        Try

            Dim msg As String = e.Exception.Message

            ' Only this exact exception message is handled. Any other grid error keeps the grid's
            ' default error handling.
            Select Case msg
                Case "Input string was not in a correct format."
                    e.Handled = True
                    With grdAbonoCompras
                        ' The failed edit is ended and focus goes back to the grid, so invalid
                        ' text such as letters never reaches the pago cell.
                        If .EditActive = True Then
                            .EditActive = False
                            .Focus()
                        End If
                    End With
            End Select

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub


    Private Sub grdAbonoCompras_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdAbonoCompras.GotFocus
        Try
            ' Focus always lands on the pago column, the only column the grid lets the user edit.
            grdAbonoCompras.Col = colCompCred.pago
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdAbonoCompras_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles grdAbonoCompras.KeyPress
        Try


            ' Each keystroke in the payment grid goes through CampoNumerico with "." passed as its
            ' second argument.
            CType(claseCatalogos, Proveedores).CampoNumerico(e.KeyChar, ".")

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtImporteAbonar_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtImporteAbonar.GotFocus
        Try
            ' Selecting all the text means the first keystroke replaces the previous amount
            ' instead of adding to it.
            txtImporteAbonar.SelectAll()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtImporteAbonar_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtImporteAbonar.Validating
        Try
            ' The remaining amount is recalculated whenever the amount box is left. e.Cancel is
            ' never set, so this never keeps focus in the box.
            Me.calcularImporteRestante()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnObservacionesCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnObservacionesCancelar.Click
        Try

            ' Closes the capture panel the same way Escape does, without saving.
            mostrarPanelAbonos(False)

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnObservacionesAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnObservacionesAceptar.Click
        Try
            With CType(claseCatalogos, Proveedores)


                ' Nothing happens without a loaded supplier. This handler is also reached through
                ' F9 when the capture panel is the first visible panel.
                If .hayDatos = True Then

                    ' The code is captured before limpiar, so traeDatos can reload the same
                    ' supplier after the save.
                    Dim lCodigoProveedor As Integer = claseCatalogos.prUnRegistro(Proveedores.campo.codigoProveedor)
                    Dim resp As DialogResult
                    Dim lGuardado As Boolean
                    lGuardado = guardaAbonoProveedor(resp)

                    ' On success, mensajePagoGuardado is shown and the list and statement are
                    ' refreshed. A No answer discards the capture and refreshes the same way. Any
                    ' other answer leaves the capture panel open with its amounts.
                    If lGuardado = True Then
                        mostrarMensaje(cnfFrmMensajes.mensajePagoGuardado)
                        limpiar()
                        ' The listing is refilled before the supplier is reloaded, so the list
                        ' reflects the new balance when the user returns to it.
                        llenaListado()
                        traeDatos(lCodigoProveedor)
                        mostrarPanelEstadoDeCuenta()
                    Else
                        If resp = System.Windows.Forms.DialogResult.No Then
                            limpiar()
                            llenaListado()
                            traeDatos(lCodigoProveedor)
                            mostrarPanelEstadoDeCuenta()
                        End If
                    End If


                End If
            End With
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

End Class
