' Handles the keyboard and edit events of the payment-methods grid and the customer-picker grid on
' the sales capture form. The payment-grid handlers keep amount entry numeric and lock the amount
' of the row whose payment code is "4". They warn when a payment that restricts change pushes the
' paid total above the sale total, and let letter keys jump between the first three rows on a cash
' sale. The shared flag lAbortaAfterColEdit is raised around programmatic writes to the amount
' cell, and lImporteCaptura and lCantidadAnterior carry typed amounts between KeyPress and
' BeforeColUpdate. The customer-grid handlers load the chosen customer, roll back to the previous
' customer, copay and price type when the new one is missing or suspended, then reload the product
' listing and hide the picker.
#Region "Imports"
Imports ModuloCatalogos
#End Region

Partial Public Class cajFrmCapturaVentas
    Inherits BelvoVio.cnfFrmBase

#Region "Eventos FormasPago"

    ''' <summary>
    ''' Runs before an edited cell is committed. It first writes the editor text into the amount
    ''' cell of the current row, then checks the amount only when the edited column is the amount
    ''' column and the value is a non-zero number. It then looks up the row's payment settings in
    ''' FormasPagoCapturaDT to apply the change-restriction check.
    ''' </summary>
    Private Sub grdFormasPago_BeforeColUpdate(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.BeforeColUpdateEventArgs) Handles grdFormasPago.BeforeColUpdate
        Try
            Dim lFilas() As FormasPagoDS.FormasPagoCapturaDTRow
            Dim lImporte As Double = 0
            Dim dlg As New TextBox
            Dim lUltimaFilaEvent As New TextBox

            Clipboard.Clear()

            With grdFormasPago
                ' The amount is copied into the cell with lAbortaAfterColEdit raised only for the
                ' duration of the write, so the write does not count as a user edit. This commit
                ' happens before the column test below, so it runs for an edit in any column.
                lImporteCaptura = ""
                lImporteCaptura = .Columns(lcolImporte).Text
                lAbortaAfterColEdit = True
                .Item(.Row, lcolImporte) = .Columns(lcolImporte).Text
                lAbortaAfterColEdit = False
                ' Non-numeric or zero text ends the check here, so clearing an amount never
                ' triggers the warning.
                If CDbl(IIf(IsNumeric(lImporteCaptura), lImporteCaptura, "0")) = 0 Then Exit Sub
                If e.ColIndex <> lcolImporte Then Exit Sub
                ' The row's payment code is concatenated into the filter expression unquoted, so
                ' it must be numeric text. An empty code yields an invalid expression and the
                ' exception ends up in the Catch.
                lFilas = CType(FormasPagoDS1.FormasPagoCapturaDT.Select("codigoFormaPago = " & .Item(.Row, lcolCodigoFormaPago)), FormasPagoDS.FormasPagoCapturaDTRow())
                If lFilas.Length > 0 Then
                    ' Both sale types take the total from the label. For any other lTipoVenta
                    ' value, lImporte stays 0, so any positive amount on a change-restricting
                    ' payment raises the warning.
                    If lTipoVenta = "C" Then
                        lImporte = IIf(IsNumeric(lblImporteTotalVenta.Text), lblImporteTotalVenta.Text, "0")
                    ElseIf lTipoVenta = "R" Then
                        lImporte = IIf(IsNumeric(lblImporteTotalVenta.Text), lblImporteTotalVenta.Text, "0")
                    End If

                    ' A zero exchange rate is treated as 1 so the converted amount is not wiped
                    ' out.
                    Dim lDblTipoCambioRestCambio As Double = IIf(lFilas(0).tipoCambio <> 0, lFilas(0).tipoCambio, 1)

                    ' The typed amount is converted with the exchange rate, rounded to cents, and
                    ' added to what CalculaImporteFPRestringenCambio returns for this code.
                    ' Example: 50 at rate 20 gives 1000, plus 200 returned gives 1200, which
                    ' exceeds a 1100 total, so the question is shown.
                    If lFilas(0).restringirCambio0 And (Math.Round(CDbl(IIf(IsNumeric(.Columns(.Col).Text), .Columns(.Col).Text, "0")) * lDblTipoCambioRestCambio, 2) + CalculaImporteFPRestringenCambio(lFilas(0).codigoFormaPago)) > lImporte Then
                        Dim dResp As DialogResult = mostrarMensaje("Esta forma de pago restringe el cambio." & vbNewLine _
                                            & "El importe proporcionado es mayor al " & vbNewLine _
                                            & "importe total a pagar." & vbNewLine _
                                            & " No se dara cambio. ¿Desea continuar?", cnfFrmMensajes.tipoBotones.YesNo, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        ' Answering No blanks the amount, authorization and document cells under
                        ' the flag and forgets the saved amounts. Answering Yes keeps the amount
                        ' unchanged.
                        If dResp = Windows.Forms.DialogResult.No Then
                            .Columns(.Col).Text = ""
                            lAbortaAfterColEdit = True
                            .Item(.Row, lcolImporte) = .Columns(lcolImporte).Text
                            .Item(.Row, lcolNumeroAutorizacion) = ""
                            .Item(.Row, lcolNumeroDocumento) = ""
                            lAbortaAfterColEdit = False
                            lCantidadAnterior = ""
                            lImporteCaptura = ""
                            Exit Sub
                        End If
                    End If
                End If
            End With
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only clears the clipboard when the payment grid gets focus; errors go to the standard
    ''' message box.
    ''' </summary>
    Private Sub grdFormasPago_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdFormasPago.GotFocus
        Try
            Clipboard.Clear()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Escape always sets lPresionaEscape. Outside edit mode it also discards every captured
    ''' payment row and calls MostrarVenta. Letter keys outside edit mode are passed to BuscarTecla.
    ''' </summary>
    Private Sub grdFormasPago_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdFormasPago.KeyDown
        Try
            Clipboard.Clear()
            Select Case e.KeyCode
                Case Keys.Escape
                    lPresionaEscape = True
                    If Not grdFormasPago.EditActive Then
                        FormasPagoDS1.FormasPagoCapturaDT.Clear()
                        MostrarVenta()
                    End If
                Case Keys.A To Keys.Z
                    If Not grdFormasPago.EditActive Then
                        Me.BuscarTecla(e.KeyCode)
                    End If
            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Filters each character typed into the payment grid. It runs these steps in order: lock the
    ''' change row, handle Backspace or Enter, handle a leading decimal point, apply the cash-sale
    ''' row shortcuts, blank an old value when typing starts, and finally run the numeric filter.
    ''' </summary>
    Private Sub grdFormasPago_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles grdFormasPago.KeyPress
        Try
            With grdFormasPago
                Clipboard.Clear()
                ' Code "4" is the change row. Its amount column is locked and the key is left
                ' unfiltered. Any other row unlocks the column again, because the lock lives on
                ' the display column rather than on a single row.
                If .Item(.Row, lcolCodigoFormaPago) = "4" Then 'CAMBIO
                    .Splits(0).DisplayColumns(lcolImporte).Locked = True
                    Exit Sub
                Else
                    .Splits(0).DisplayColumns(lcolImporte).Locked = False
                End If

                ' Backspace and Enter skip the numeric filter. Non-empty text is saved to
                ' lImporteCaptura so BeforeColUpdate sees the latest value.
                If e.KeyChar = ChrW(Keys.Back) Or e.KeyChar = ChrW(Keys.Enter) Then
                    If .Columns(lcolImporte).Text <> "" Then
                        lImporteCaptura = .Columns(lcolImporte).Text
                    End If
                    Exit Sub
                Else
                    ' A leading "." while editing an empty cell becomes "0" with the caret at the
                    ' end. The "." itself then goes through the filter below, giving "0.".
                    If e.KeyChar = "." And .Columns(lcolImporte).Text = "" And .EditActive Then
                        .Columns(lcolImporte).Text = "0"
                        .SelectionStart = .Columns(lcolImporte).Text.Trim.Length
                    ElseIf e.KeyChar = "." And .Columns(lcolImporte).Text = "" And Not .EditActive And .Col = lcolImporte Then
                        .EditActive = True
                        .Columns(lcolImporte).Text = "0" & "."
                        .SelectionStart = .Columns(lcolImporte).Text.Trim.Length
                        Exit Sub
                    End If
                End If

                ' On a cash sale with the cursor in row 0, 1 or 2, these letters move the cursor
                ' to another row's amount and open the editor. From row 0, C goes to row 1 and D
                ' to row 2. From row 1, E goes to row 0 and D to row 2. From row 2, E goes to row
                ' 0 and C to row 1.
                If rbContado.Checked Then
                    If .Row = 0 Then
                        If e.KeyChar = "c" Or e.KeyChar = "C" Then
                            lAbortaAfterColEdit = True
                            .Row = 1
                            .Col = lcolImporte
                            .EditActive = True
                            lImporteCaptura = 0
                            Exit Sub
                        ElseIf e.KeyChar = "d" Or e.KeyChar = "D" Then
                            lAbortaAfterColEdit = True
                            .Row = 2
                            .Col = lcolImporte
                            .EditActive = True
                            lImporteCaptura = 0
                            Exit Sub
                        End If
                    ElseIf .Row = 1 Then
                        If e.KeyChar = "e" Or e.KeyChar = "E" Then
                            lAbortaAfterColEdit = True
                            .Row = 0
                            .Col = lcolImporte
                            .EditActive = True
                            lImporteCaptura = 0
                            Exit Sub
                        ElseIf e.KeyChar = "d" Or e.KeyChar = "D" Then
                            lAbortaAfterColEdit = True
                            .Row = 2
                            .Col = lcolImporte
                            .EditActive = True
                            lImporteCaptura = 0
                            Exit Sub
                        End If
                    ElseIf .Row = 2 Then
                        If e.KeyChar = "e" Or e.KeyChar = "E" Then
                            lAbortaAfterColEdit = True
                            .Row = 0
                            .Col = lcolImporte
                            .EditActive = True
                            lImporteCaptura = 0
                            Exit Sub
                        ElseIf e.KeyChar = "c" Or e.KeyChar = "C" Then
                            lAbortaAfterColEdit = True
                            .Row = 1
                            .Col = lcolImporte
                            .EditActive = True
                            lImporteCaptura = 0
                            Exit Sub
                        End If
                    End If
                End If
                ' When the user types over an existing amount outside edit mode, the old value is
                ' saved in lCantidadAnterior and the cell is blanked, so the keystroke starts a
                ' new number instead of appending.
                If Not .EditActive And .Columns(lcolImporte).CellText(.Row) <> "" Then
                    lCantidadAnterior = .Item(.Row, lcolImporte)
                    .Item(.Row, lcolImporte) = ""
                End If
                ' CampoNumerico gets the character with "." as the allowed separator. Cantidad
                ' gets the current text, the key code, 9, 2 and the caret position, and the
                ' character it returns replaces the typed one.
                lClsBase.CampoNumerico(e.KeyChar, ".")
                e.KeyChar = lClsBase.Cantidad(.Columns(lcolImporte).Text, AscW(e.KeyChar), 9, 2, .SelectionStart)
            End With
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Handles Enter on the amount column when not editing. It locks or unlocks the column for the
    ''' change row as KeyPress does, reformats any existing value to two decimals and opens the
    ''' editor. Example: "12.5" becomes "12.50", and non-numeric text becomes "0.00".
    ''' </summary>
    Private Sub grdFormasPago_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles grdFormasPago.PreviewKeyDown
        Try
            Clipboard.Clear()
            Select Case e.KeyCode
                Case Keys.Enter
                    With grdFormasPago
                        If .Col = lcolImporte And Not .EditActive Then
                            If .Item(.Row, lcolCodigoFormaPago) = "4" Then 'CAMBIO
                                .Splits(0).DisplayColumns(lcolImporte).Locked = True
                            Else
                                .Splits(0).DisplayColumns(lcolImporte).Locked = False
                            End If
                            If .Item(.Row, lcolImporte).ToString.Trim <> "" Then
                                lAbortaAfterColEdit = True
                                .Item(.Row, lcolImporte) = Format(CDbl(IIf(IsNumeric(.Item(.Row, lcolImporte)), .Item(.Row, lcolImporte), "0")), "########0.00")
                                lAbortaAfterColEdit = False
                            End If
                            .EditActive = True
                        End If
                    End With
            End Select
        Catch ex As Exception
            ' Both flags are lowered on error so a failed reformat does not leave later edits
            ' suppressed.
            lAbortaAfterColEdit = False
            lPresionaEscape = False
            mostrarMensaje(ex)
        End Try
    End Sub

#End Region

#Region "Eventos ListadoClientes"

    ''' <summary>
    ''' Loads the double-clicked customer into the sale. The previous customer code, copay amount,
    ''' copay percentage and price type are saved first so they can be restored when the new
    ''' customer is rejected. The change button turns red while the switch is in progress.
    ''' </summary>
    Private Sub grdClientes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdClientes.DoubleClick
        Try
            Dim lCodigoBuscarCliente As String
            Dim lBoolMostrarMensaje As Boolean = False
            Dim lIntCodigoAnteriorCliente As Integer = lCodigoCliente
            Dim lDblImporteCopagoAnterior As Double = 0
            Dim lDblPorcentajeCopagoAnterior As Double = 0
            Dim lstrTipoPrecio As String = ""
            lDblImporteCopagoAnterior = lImporteCopago
            lDblPorcentajeCopagoAnterior = lPorcentajeCopago
            lstrTipoPrecio = lTipoPrecio
            Me.btnCambiarCliente.Appearance.ForeColor = Color.IndianRed
            lCodigoBuscarCliente = grdClientes.Item(grdClientes.Row, "codigoCliente")
            If lCodigoBuscarCliente.Trim.Length > 0 Then
                ' Picking the customer already on the sale only closes the picker. A non-numeric
                ' code throws here and is reported by the Catch.
                If lCodigoCliente = CType(lCodigoBuscarCliente, Integer) Then
                    Me.btnCambiarCliente.Appearance.ForeColor = SystemColors.ControlText
                    ConfigurarOpcionVenta(OpcionesVentas.Ninguna)
                    grdClientes.Visible = False
                    Exit Sub
                End If
                lclsClientes = New Clientes(lcnConexion)
                lclsClientes.FillData(CType(lCodigoBuscarCliente, Integer), lClsConfiguracionGeneral.prCodigoSucursal)
                ' When no data comes back for the chosen code, the previous customer is reloaded.
                ' Copay and price type are left as they were, and the picker is still closed
                ' below.
                If Not lclsClientes.hayDatos Then
                    mostrarMensaje(msgClienteEliminado)
                    lCodigoCliente = lIntCodigoAnteriorCliente
                    lclsClientes = New Clientes(lcnConexion)
                    lclsClientes.FillData(lCodigoCliente, lClsConfiguracionGeneral.prCodigoSucursal)
                Else
                    lCodigoCliente = lclsClientes.prUnRegistro(Clientes.campo.codigoCliente)
                    If lclsClientes.prUnRegistro(Clientes.campo.tipoVenta) = "R" Then
                        ' A suspended credit customer shows message 49 and restores all saved
                        ' values. The handler exits before the picker is hidden, so the list stays
                        ' open for another choice.
                        If CBool(lclsClientes.prInformacionCredito(Clientes.credito.suspendido)) Then 'suspendido
                            mostrarMensaje(49)
                            lCodigoCliente = lIntCodigoAnteriorCliente
                            lImporteCopago = lDblImporteCopagoAnterior
                            lPorcentajeCopago = lDblPorcentajeCopagoAnterior
                            lTipoPrecio = lstrTipoPrecio
                            lclsClientes = New Clientes(lcnConexion)
                            lclsClientes.FillData(lCodigoCliente, lClsConfiguracionGeneral.prCodigoSucursal)
                            Me.btnCambiarCliente.Appearance.ForeColor = SystemColors.ControlText
                            Exit Sub
                        End If
                        lTipoPrecio = lclsClientes.prUnRegistro(Clientes.campo.tipoPrecio)
                        ' Restores the same saved values as the suspended branch when
                        ' lBoolMostrarMensaje is set.
                        If lBoolMostrarMensaje Then
                            lCodigoCliente = lIntCodigoAnteriorCliente
                            lImporteCopago = lDblImporteCopagoAnterior
                            lPorcentajeCopago = lDblPorcentajeCopagoAnterior
                            lTipoPrecio = lstrTipoPrecio
                            lclsClientes = New Clientes(lcnConexion)
                            lclsClientes.FillData(lCodigoCliente, lClsConfiguracionGeneral.prCodigoSucursal)
                            Me.btnCambiarCliente.Appearance.ForeColor = SystemColors.ControlText
                            Exit Sub
                        End If
                    ElseIf lclsClientes.prUnRegistro(Clientes.campo.tipoVenta) = "C" Then
                        ' A cash customer starts with an empty lDTContenidoDatosVentas, no copay
                        ' and no price type.
                        lDTContenidoDatosVentas = New DataTable
                        lImporteCopago = 0
                        lPorcentajeCopago = 0
                        lTipoPrecio = ""
                    End If
                    lblNombreCliente.Text = lclsClientes.prUnRegistro(Clientes.campo.concatenar)
                    ' Only "C" is shown as cash. Any other value is shown and stored as credit
                    ' "R", even one that matched neither branch above.
                    lblTipoVenta.Text = IIf(lclsClientes.prUnRegistro(Clientes.campo.tipoVenta) = "C", "Contado", "Crédito")
                    lTipoVenta = IIf(lclsClientes.prUnRegistro(Clientes.campo.tipoVenta) = "C", "C", "R")
                    ' The product listing is cleared and refilled for the new customer's code and
                    ' the current branch, so prices shown match that customer.
                    ldtlistadoProductos.Rows.Clear()
                    ProductosDS1.ListadoConsultaDT.Clear()
                    lclsProductos.FillDataListadoProductos(0, lclsClientes.prUnRegistro(Clientes.campo.codigoCliente), lClsConfiguracionGeneral.prCodigoSucursal, ldtlistadoProductos, 1)
                End If
            End If
            ' The closing steps for both the accepted and the not-found paths: reset the button
            ' colour, clear the sale option, hide the picker and return focus to txtEntradaDatos.
            Me.btnCambiarCliente.Appearance.ForeColor = SystemColors.ControlText
            ConfigurarOpcionVenta(OpcionesVentas.Ninguna)
            grdClientes.Visible = False
            txtEntradaDatos.Focus()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdClientes_FilterChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdClientes.FilterChange
        Try
            ' Delegates the filtering of the customer grid against ldtlistadoClientes to
            ' filterTrueDBGridPorTextCaptura.
            Me.filtrarTrueDBGridPorTextCaptura(sender, ldtlistadoClientes)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enter on a row whose first cell is blank does nothing. Arrow keys, Delete, Escape and
    ''' Backspace keep normal grid behaviour. Any other key switches the grid into filter mode so
    ''' the typing goes to the filter row.
    ''' </summary>
    Private Sub grdClientes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdClientes.KeyDown
        Try
            With grdClientes
                Select Case e.KeyCode
                    Case Keys.Enter
                        If .Item(.Row, 0).ToString.Trim = "" Then
                            Exit Sub
                        End If
                        Exit Select
                    Case Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.Delete, Keys.Escape, Keys.Back
                        Exit Select
                    Case Else
                        If ChrW(e.KeyCode) <> ChrW(Keys.Back) Then
                            .FilterActive = True
                        End If
                End Select
            End With
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enter on the customer grid repeats the double-click logic step for step, so a change to one
    ''' handler must be made in both. The one difference is that focus also returns to
    ''' txtEntradaDatos after selecting the customer already on the sale and after a successful
    ''' load.
    ''' </summary>
    Private Sub grdClientes_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles grdClientes.PreviewKeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Dim lCodigoBuscarCliente As String
                Dim lBoolMostrarMensaje As Boolean = False
                Dim lIntCodigoAnteriorCliente As Integer = lCodigoCliente
                Dim lDblImporteCopagoAnterior As Double = 0
                Dim lDblPorcentajeCopagoAnterior As Double = 0
                Dim lstrTipoPrecio As String = ""
                lDblImporteCopagoAnterior = lImporteCopago
                lDblPorcentajeCopagoAnterior = lPorcentajeCopago
                lstrTipoPrecio = lTipoPrecio
                Me.btnCambiarCliente.Appearance.ForeColor = Color.IndianRed
                lCodigoBuscarCliente = grdClientes.Item(grdClientes.Row, "codigoCliente")
                If lCodigoBuscarCliente.Trim.Length > 0 Then
                    If lCodigoCliente = CType(lCodigoBuscarCliente, Integer) Then
                        Me.btnCambiarCliente.Appearance.ForeColor = SystemColors.ControlText
                        ConfigurarOpcionVenta(OpcionesVentas.Ninguna)
                        grdClientes.Visible = False
                        txtEntradaDatos.Focus()
                        Exit Sub
                    End If
                    lclsClientes = New Clientes(lcnConexion)
                    lclsClientes.FillData(CType(lCodigoBuscarCliente, Integer), lClsConfiguracionGeneral.prCodigoSucursal)
                    If Not lclsClientes.hayDatos Then
                        mostrarMensaje(msgClienteEliminado)
                        lCodigoCliente = lIntCodigoAnteriorCliente
                        lclsClientes = New Clientes(lcnConexion)
                        lclsClientes.FillData(lCodigoCliente, lClsConfiguracionGeneral.prCodigoSucursal)
                    Else
                        lCodigoCliente = lclsClientes.prUnRegistro(Clientes.campo.codigoCliente)
                        ' As in the double-click handler, a suspended credit customer restores the
                        ' saved values and exits with the picker still visible.
                        If lclsClientes.prUnRegistro(Clientes.campo.tipoVenta) = "R" Then
                            If CBool(lclsClientes.prInformacionCredito(Clientes.credito.suspendido)) Then 'suspendido
                                mostrarMensaje(49)
                                lCodigoCliente = lIntCodigoAnteriorCliente
                                lImporteCopago = lDblImporteCopagoAnterior
                                lPorcentajeCopago = lDblPorcentajeCopagoAnterior
                                lTipoPrecio = lstrTipoPrecio
                                lclsClientes = New Clientes(lcnConexion)
                                lclsClientes.FillData(lCodigoCliente, lClsConfiguracionGeneral.prCodigoSucursal)
                                Me.btnCambiarCliente.Appearance.ForeColor = SystemColors.ControlText
                                Exit Sub
                            End If
                            lTipoPrecio = lclsClientes.prUnRegistro(Clientes.campo.tipoPrecio)
                            If lBoolMostrarMensaje Then
                                lCodigoCliente = lIntCodigoAnteriorCliente
                                lImporteCopago = lDblImporteCopagoAnterior
                                lPorcentajeCopago = lDblPorcentajeCopagoAnterior
                                lTipoPrecio = lstrTipoPrecio
                                lclsClientes = New Clientes(lcnConexion)
                                lclsClientes.FillData(lCodigoCliente, lClsConfiguracionGeneral.prCodigoSucursal)
                                Me.btnCambiarCliente.Appearance.ForeColor = SystemColors.ControlText
                                Exit Sub
                            End If
                        ElseIf lclsClientes.prUnRegistro(Clientes.campo.tipoVenta) = "C" Then
                            lDTContenidoDatosVentas = New DataTable
                            lImporteCopago = 0
                            lPorcentajeCopago = 0
                            lTipoPrecio = ""
                        End If
                        lblNombreCliente.Text = lclsClientes.prUnRegistro(Clientes.campo.concatenar)
                        lblTipoVenta.Text = IIf(lclsClientes.prUnRegistro(Clientes.campo.tipoVenta) = "C", "Contado", "Crédito")
                        lTipoVenta = IIf(lclsClientes.prUnRegistro(Clientes.campo.tipoVenta) = "C", "C", "R")
                        ldtlistadoProductos.Rows.Clear()
                        ProductosDS1.ListadoConsultaDT.Clear()
                        lclsProductos.FillDataListadoProductos(0, lclsClientes.prUnRegistro(Clientes.campo.codigoCliente), lClsConfiguracionGeneral.prCodigoSucursal, ldtlistadoProductos, 1)
                        txtEntradaDatos.Focus()
                    End If
                End If
                Me.btnCambiarCliente.Appearance.ForeColor = SystemColors.ControlText
                ConfigurarOpcionVenta(OpcionesVentas.Ninguna)
                grdClientes.Visible = False
                txtEntradaDatos.Focus()
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

#End Region
End Class
