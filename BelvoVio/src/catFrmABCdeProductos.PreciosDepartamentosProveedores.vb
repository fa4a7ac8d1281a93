' Keeps the product form's price fields consistent and runs its departments grid, supplier-code
' grid and keyboard shortcuts. Price one and price two are each tied to the cost through a margin
' and to the maximum public price through a discount percentage. Editing a price recomputes its
' margin and discount, editing a discount recomputes its price and margin, and editing the maximum
' recomputes both discounts. Each margin is computed on the price with VAT removed when the
' product is marked as taxed. The flag lAbortaChange is shared: the price handlers raise it only
' while they write a margin, and F2 in the supplier grid raises it to cancel the next edit of the
' supplier column. Both grids save the value being replaced in BeforeColUpdate so that
' AfterColUpdate, which runs next, can check the new value and put the old one back.
Imports Torvavan
Imports Torvavan.InventariosTI

Partial Public Class catFrmABCdeProductos
    Inherits cnfFrmBaseCatalogos

    ''' <summary>
    ''' A new cost changes both margins while the prices stay as entered. Each price has VAT taken
    ''' out first when chkGravaIVA is checked: with price one at 116 and a branch rate of 16, the
    ''' margin is computed on 116 / 1.16 = 100. When the box is unchecked the divisor is 1 and the
    ''' price is used as is.
    ''' </summary>
    Private Sub txtCosto_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCosto.Validating
        Dim dPrecio As Double

        Try
            ' Raised around both margin writes so that code reading lAbortaChange while the margin
            ' editors change finds it set; it is lowered only after the second write.
            lAbortaChange = True

            dPrecio = txtPrecioUno.Value / (1 + (IIf(chkGravaIVA.Checked, lClsConfiguracionGeneral.prTasaIVASucursal, 0) / 100))
            txtMargenPrecioUno.Value = lclsProductos.Margen(txtCosto.Value, dPrecio)

            dPrecio = txtPrecioDos.Value / (1 + (IIf(chkGravaIVA.Checked, lClsConfiguracionGeneral.prTasaIVASucursal, 0) / 100))
            txtMargenPrecioDos.Value = lclsProductos.Margen(txtCosto.Value, dPrecio)
            lAbortaChange = False
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shared Leave handler for seven numeric boxes. A box left with empty text gets the value 0,
    ''' so the price handlers always compare and divide actual numbers.
    ''' </summary>
    Private Sub txtSustituyeVacios_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCosto.Leave, txtPrecioUno.Leave, txtPrecioDos.Leave, txtExistencia.Leave, txtDescuento1.Leave, txtDescuento2.Leave, txtPrecioMaximoPublico.Leave
        Try
            If CType(sender, C1.Win.C1Input.C1TextBox).Text = "" Then
                CType(sender, C1.Win.C1Input.C1TextBox).Value = 0.0
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Price one may not exceed the maximum public price. Above it, message 179 is shown, the price
    ''' is set to the maximum, its discount becomes 0, the margin is recomputed on the new price and
    ''' focus returns to the box. The comparison also runs when the maximum is 0, so any positive
    ''' price is then set to 0.
    ''' </summary>
    Private Sub txtPrecioUno_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPrecioUno.Validating
        Dim dPrecio As Double

        Try
            If txtPrecioUno.Value > Me.txtPrecioMaximoPublico.Value Then
                mostrarMensaje(179)
                txtPrecioUno.Value = txtPrecioMaximoPublico.Value
                txtDescuento1.Value = 0
                dPrecio = txtPrecioUno.Value / (1 + (IIf(chkGravaIVA.Checked, lClsConfiguracionGeneral.prTasaIVASucursal, 0) / 100))
                lAbortaChange = True
                txtMargenPrecioUno.Value = lclsProductos.Margen(txtCosto.Value, dPrecio)
                lAbortaChange = False
                txtPrecioUno.Focus()
            Else


                ' Within the limit the margin follows the new price. The discount is derived only
                ' when both price and maximum are positive, so the maximum is never a zero
                ' divisor: price 150 with maximum 200 gives (1 - 0.75) * 100 = 25 percent.
                dPrecio = txtPrecioUno.Value / (1 + (IIf(chkGravaIVA.Checked, lClsConfiguracionGeneral.prTasaIVASucursal, 0) / 100))

                lAbortaChange = True
                txtMargenPrecioUno.Value = lclsProductos.Margen(txtCosto.Value, dPrecio)
                lAbortaChange = False
                If txtPrecioUno.Value > 0 And txtPrecioMaximoPublico.Value > 0 Then
                    txtDescuento1.Value = (1 - (txtPrecioUno.Value / txtPrecioMaximoPublico.Value)) * 100

                    ' Tag keeps the discount text as just displayed, the same step
                    ' txtPrecioMaximoPublico_Validating takes after recomputing.
                    txtDescuento1.Tag = txtDescuento1.Text
                End If

            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Applies the same rules as txtPrecioUno_Validating to price two, its discount and its margin,
    ''' with message 180 when the maximum public price is exceeded.
    ''' </summary>
    Private Sub txtPrecioDos_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPrecioDos.Validating
        Dim dPrecio As Double
        Try
            If Me.txtPrecioDos.Value > Me.txtPrecioMaximoPublico.Value Then
                mostrarMensaje(180)
                Me.txtPrecioDos.Value = txtPrecioMaximoPublico.Value
                Me.txtDescuento2.Value = 0
                dPrecio = txtPrecioDos.Value / (1 + (IIf(chkGravaIVA.Checked, lClsConfiguracionGeneral.prTasaIVASucursal, 0) / 100))
                lAbortaChange = True
                txtMargenPrecioDos.Value = lclsProductos.Margen(txtCosto.Value, dPrecio)
                lAbortaChange = False
                Me.txtPrecioDos.Focus()
            Else
                dPrecio = txtPrecioDos.Value / (1 + (IIf(chkGravaIVA.Checked, lClsConfiguracionGeneral.prTasaIVASucursal, 0) / 100))

                lAbortaChange = True
                txtMargenPrecioDos.Value = lclsProductos.Margen(txtCosto.Value, dPrecio)
                lAbortaChange = False
                If txtPrecioDos.Value > 0 And txtPrecioMaximoPublico.Value > 0 Then
                    txtDescuento2.Value = (1 - (txtPrecioDos.Value / txtPrecioMaximoPublico.Value)) * 100

                    txtDescuento2.Tag = txtDescuento2.Text
                End If
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Each time the detail panel becomes visible, the cursor is placed on the barcode box.
    ''' </summary>
    Private Sub pnlDetalleCatalogo_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlDetalleCatalogo.VisibleChanged
        Try
            If sender.Visible = True Then
                txtCodigoBarras.Focus()
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' llenaCombo refreshes the list on every focus and would otherwise lose the choice. The
    ''' selected department code is saved first, or 0 when there is none, and put back afterwards
    ''' only if the department table has rows.
    ''' </summary>
    Private Sub cboDepartamento_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDepartamento.GotFocus
        Dim lValor As Integer

        Try
            With cboDepartamento
                If Not .SelectedValue Is Nothing Then
                    lValor = CType(.SelectedValue, Integer)
                Else
                    lValor = 0
                End If
            End With
            llenaCombo()
            If lclsDepartamentos.prDepartamentosDT.Rows.Count > 0 Then
                cboDepartamento.SelectedValue = lValor
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    Private Sub cboDepartamento_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboDepartamento.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Back
                    'Retroceso limpia la selección, como en los combos de mensajes y laboratorios
                    cboDepartamento.SelectedValue = DBNull.Value
            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' El descuento sobre el precio máximo al público da el precio uno y su margen (lo inverso de txtPrecioUno_Validating).
    ''' </summary>
    Private Sub txtDescuento1_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDescuento1.Validating
        precioDesdeDescuento(txtDescuento1, txtPrecioUno, txtMargenPrecioUno)
    End Sub

    ''' <summary>
    ''' Igual que txtDescuento1_Validating, para el precio dos.
    ''' </summary>
    Private Sub txtDescuento2_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDescuento2.Validating
        precioDesdeDescuento(txtDescuento2, txtPrecioDos, txtMargenPrecioDos)
    End Sub

    ''' <summary>
    ''' Shared by both discount boxes. The price is the maximum public price less the discount
    ''' percentage, and the margin is then computed on that price with VAT removed when it is taxed.
    ''' For example, maximum 200 and discount 25 give 200 * 0.75 = 150; with VAT at 16 and
    ''' chkGravaIVA checked, the margin uses 150 / 1.16. When the maximum is 0 or less, nothing
    ''' changes and price and margin keep their values.
    ''' </summary>
    Private Sub precioDesdeDescuento(ByVal txtDescuento As C1.Win.C1Input.C1TextBox, ByVal txtPrecio As C1.Win.C1Input.C1TextBox, ByVal txtMargen As Infragistics.Win.UltraWinEditors.UltraNumericEditor)
        Dim dPrecio As Double
        Try
            If txtPrecioMaximoPublico.Value > 0 Then
                txtPrecio.Value = txtPrecioMaximoPublico.Value * (1 - (txtDescuento.Value / 100))
                dPrecio = txtPrecio.Value / (1 + (IIf(chkGravaIVA.Checked, lClsConfiguracionGeneral.prTasaIVASucursal, 0) / 100))
                lAbortaChange = True
                txtMargen.Value = lclsProductos.Margen(txtCosto.Value, dPrecio)
                lAbortaChange = False
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Un nuevo precio máximo al público recalcula los dos descuentos como al cargar el producto (traeDatos).
    ''' </summary>
    Private Sub txtPrecioMaximoPublico_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPrecioMaximoPublico.Validating
        Try
            ' A zero maximum gives no base for a percentage, so both discounts become 0. Otherwise
            ' each discount is the share of the maximum by which the price falls short: maximum
            ' 200 with prices 180 and 150 gives 10 and 25.
            If txtPrecioMaximoPublico.Value = 0 Then
                txtDescuento1.Value = 0
                txtDescuento2.Value = 0
            Else
                txtDescuento1.Value = (1 - (txtPrecioUno.Value / txtPrecioMaximoPublico.Value)) * 100
                txtDescuento2.Value = (1 - (txtPrecioDos.Value / txtPrecioMaximoPublico.Value)) * 100
            End If
            ' Both Tags are refreshed in either branch so they match the new discount text.
            txtDescuento1.Tag = txtDescuento1.Text
            txtDescuento2.Tag = txtDescuento2.Text
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Form-level shortcuts. F5 prints; F6, F7 and F8 open departments, messages and price changes;
    ''' F10 opens laboratories. Each runs only when its button is enabled (F10 also needs it
    ''' visible) and works by calling the button's click handler directly. F9 confirms whichever
    ''' panel is open and Esc closes it. Their branches are tested in a fixed order, so only the
    ''' first visible panel in that order is handled.
    ''' </summary>
    Private Sub catFrmABCdeProductos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F5
                    If Me.btnImprimir.Enabled = True Then
                        imprimir()
                    End If
                Case Keys.F6
                    If Me.btnDepartamentos.Enabled = True Then
                        btnDepartamentos_Click(btnDepartamentos, New System.EventArgs())
                    End If
                Case Keys.F7
                    If Me.btnMensajes.Enabled = True Then
                        btnMensajes_Click(btnMensajes, New System.EventArgs())
                    End If
                Case Keys.F8
                    If Me.btnCambioPrecios.Enabled = True Then
                        btnCambioPrecios_Click(btnCambioPrecios, New System.EventArgs())
                    End If

                ' Pending cell edits are committed with UpdateData before the accept handler runs,
                ' so a value still being typed is included. The departments branch tests the
                ' grid's visibility rather than its panel's.
                Case Keys.F9
                    If Me.grdDepartamentos.Visible = True Then
                        If Me.grdDepartamentos.EditActive Then
                            grdDepartamentos.UpdateData()
                        End If
                        btnDepartamentosAceptar_Click(btnDepartamentosAceptar, New System.EventArgs())
                    ElseIf Me.pnlMensajes.Visible = True Then
                        If Me.grdMensajes.EditActive Then
                            Me.grdMensajes.UpdateData()
                        End If
                        btnF9Mensajes_Click(btnF9Mensajes, New System.EventArgs())
                    ElseIf Me.pnlCambioPrecios.Visible = True Then
                        btnCambioPreciosAceptar_Click(btnCambioPrecios, New System.EventArgs())
                    ElseIf Me.pnlLaboratorios.Visible = True Then
                        If Me.grdLaboratorios.EditActive Then
                            Me.grdLaboratorios.UpdateData()
                        End If
                        btnLaboratoriosAceptar_Click(btnLaboratoriosAceptar, New System.EventArgs())
                    Else

                        ' With no panel open, F9 opens the import/export form under the same MDI
                        ' parent and passes it the connection and the general configuration.
                        ' lformaGeneral is cleared first so Instanciar receives an empty
                        ' reference.
                        lformaGeneral = Nothing
                        lCreaInstancia.Instanciar(lformaGeneral, "catFrmABCdeProductosImportarExportar", New Object() {lcnConexion, lClsConfiguracionGeneral}, Me.MdiParent)

                    End If

                Case Keys.F10
                    If btnLaboratorios.Visible AndAlso btnLaboratorios.Enabled Then
                        btnLaboratorios_Click(btnLaboratorios, New System.EventArgs())
                    End If
                Case Keys.Escape
                    If Me.pnlDepartamentos.Visible = True Then
                        btnDepartamentosCancelar_Click(btnDepartamentosCancelar, New System.EventArgs())
                    ElseIf pnlMensajes.Visible = True Then
                        ' Esc on the messages panel commits the grid, hides the panel and empties
                        ' MensajesGridDT before btnESCMensajes_Click runs, passing the key
                        ' arguments through as e.
                        Me.grdMensajes.UpdateData()

                        Me.pnlMensajes.Visible = False

                        ProductosDS1.MensajesGridDT.Clear()

                        btnESCMensajes_Click(btnESCMensajes, e)
                    ElseIf pnlCambioPrecios.Visible = True Then
                        ' Closing the price change panel discards both of its tables and restores
                        ' the toolbar for whichever main panel is showing. In the list, Modificar
                        ' is enabled only when ldtProductos has rows and Buscar is off. In the
                        ' detail, Guardar and Buscar are on and Modificar is off.
                        Me.pnlCambioPrecios.Visible = False
                        ProductosDS1.CambioPreciosGridDT.Clear()
                        ProductosDS1.CambioPreciosDT.Clear()

                        If pnlListadoCatalogo.Visible Then
                            Me.pnlListadoCatalogo.Enabled = True
                            Me.grdListadoProductos.Enabled = True
                            Me.btnGuardar.Enabled = False
                            Me.btnNuevo.Enabled = True

                            If ldtProductos.Rows.Count > 0 Then
                                Me.btnModificar.Enabled = True
                            Else
                                Me.btnModificar.Enabled = False
                            End If

                            Me.btnImprimir.Enabled = True
                            Me.btnBuscar.Enabled = False
                            Me.btnMensajes.Enabled = True
                            Me.btnCambioPrecios.Enabled = True
                            Me.btnDepartamentos.Enabled = True
                            Me.btnImpExpCatalogo.Enabled = True
                            Me.grdListadoProductos.Focus()
                        ElseIf pnlDetalleCatalogo.Visible Then
                            Me.pnlDetalleCatalogo.Enabled = True
                            Me.btnGuardar.Enabled = True
                            Me.btnNuevo.Enabled = True
                            Me.btnModificar.Enabled = False
                            Me.btnImprimir.Enabled = True
                            Me.btnBuscar.Enabled = True
                            Me.btnMensajes.Enabled = True
                            Me.btnCambioPrecios.Enabled = True
                            Me.btnDepartamentos.Enabled = True
                        End If
                    ElseIf pnlLaboratorios.Visible = True Then
                        btnLaboratoriosCancelar_Click(btnLaboratoriosCancelar, New System.EventArgs)
                    End If
            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Commits any edit in progress in the messages grid and returns the result of ValidaMensajes.
    ''' If an exception occurs, the message is shown and the function ends without a Return, so it
    ''' yields False, the default for Boolean.
    ''' </summary>
    Public Function ActualizaGridMSG() As Boolean
        Try
            Me.grdMensajes.UpdateData()

            If ValidaMensajes() = True Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Function

    Private Sub catFrmABCdeProductos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.grdListadoProductos.Focus()
    End Sub

#Region "GRID DEPARTAMENTOS"
    ''' <summary>
    ''' Applies the rules for an edited department row using lDepartamentoAnterior, which
    ''' grdDepartamentos_BeforeColUpdate saved just before. A blank description on a new row (empty
    ''' previous name) zeroes its code, days and Modificar cells and deletes the row. On an existing
    ''' row, a blank description restores the previous name.
    ''' </summary>
    Private Sub grdDepartamentos_AfterColUpdate(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ColEventArgs) Handles grdDepartamentos.AfterColUpdate
        Dim lBuscar As String
        Try
            With grdDepartamentos
                Select Case e.ColIndex
                    Case coldep.descripcionDepartamento
                        lBuscar = .Item(.Row, coldep.descripcionDepartamento).ToString
                        If lBuscar = "" Then
                            If lDepartamentoAnterior = "" Then
                                .Item(.Row, coldep.codigoDepartamento) = 0
                                .Item(.Row, coldep.diasInventario) = 0
                                .Item(.Row, coldep.Modificar) = 0
                                .Delete()
                            Else
                                .Item(.Row, coldep.descripcionDepartamento) = lDepartamentoAnterior
                            End If
                        Else
                            ' A name not yet in DepartamentoGridDT is accepted. Apostrophes are
                            ' doubled so that a name containing one does not break the filter
                            ' expression. The text compared is the uppercased value written by
                            ' BeforeColUpdate.
                            If DepartamentosDS1.DepartamentoGridDT.Select("descripcionDepartamento='" + lBuscar.Replace("'", "''") + "'").Length = 0 Then

                                ' A grid row beyond the last table row is a new entry. It is added
                                ' with the name and zeros in the other three values. In either
                                ' case the cursor then moves to the inventory days column.
                                If grdDepartamentos.Row <= Me.DepartamentosDS1.DepartamentoGridDT.Rows.Count - 1 Then

                                Else
                                    'Pone aqui
                                    Me.DepartamentosDS1.DepartamentoGridDT.AddDepartamentoGridDTRow(0, lBuscar, 0, 0)
                                    Me.grdDepartamentos.Focus()
                                    Me.grdDepartamentos.Col = coldep.diasInventario
                                End If
                                Me.grdDepartamentos.Focus()
                                Me.grdDepartamentos.Col = coldep.diasInventario
                            Else
                                ' For a duplicate name, message 83 is shown. A new row is removed,
                                ' and an existing row gets its previous name back with its days
                                ' reset to 0.
                                mostrarMensaje(83)
                                If lDepartamentoAnterior = "" Then
                                    .Delete()
                                Else
                                    .Item(.Row, coldep.descripcionDepartamento) = lDepartamentoAnterior
                                    .Item(.Row, coldep.diasInventario) = 0
                                End If
                            End If
                        End If
                    ' An emptied days cell becomes 0. The cursor then moves to the description of
                    ' the next row, ready for another department.
                    Case coldep.diasInventario
                        With Me.grdDepartamentos
                            If .Item(.Row, coldep.diasInventario) Is DBNull.Value Then
                                .Item(.Row, .Col) = 0
                            End If
                        End With
                        Me.grdDepartamentos.Row += 1
                        Me.grdDepartamentos.Col = coldep.descripcionDepartamento
                End Select
            End With
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Inventory days cannot be edited until the row has a description that is neither null nor
    ''' blank, so no row holds days without a name.
    ''' </summary>
    Private Sub grdDepartamentos_BeforeColEdit(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.BeforeColEditEventArgs) Handles grdDepartamentos.BeforeColEdit
        Dim lColumna As Integer
        Try

            lColumna = Me.grdDepartamentos.Col
            Select Case lColumna
                Case coldep.diasInventario
                    If grdDepartamentos.Item(grdDepartamentos.Row, coldep.descripcionDepartamento) Is DBNull.Value Then
                        e.Cancel = True
                    ElseIf grdDepartamentos.Item(grdDepartamentos.Row, coldep.descripcionDepartamento).ToString.Trim.Length = 0 Then
                        e.Cancel = True
                    End If

            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Uppercases a non-blank description before it is stored and saves the previous value for
    ''' grdDepartamentos_AfterColUpdate. A null previous value becomes an empty string, which that
    ''' handler reads as a new row.
    ''' </summary>
    Private Sub grdDepartamentos_BeforeColUpdate(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.BeforeColUpdateEventArgs) Handles grdDepartamentos.BeforeColUpdate
        Dim lColumna As Integer

        Try
            lColumna = Me.grdDepartamentos.Col

            Select Case lColumna
                Case coldep.descripcionDepartamento
                    If Me.grdDepartamentos.Item(Me.grdDepartamentos.Row, coldep.descripcionDepartamento).ToString.Trim.Length > 0 Then
                        Me.grdDepartamentos.Item(Me.grdDepartamentos.Row, coldep.descripcionDepartamento) = Me.grdDepartamentos.Item(Me.grdDepartamentos.Row, coldep.descripcionDepartamento).ToString.ToUpper()
                    End If

                    lDepartamentoAnterior = e.OldValue.ToString
            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Marks every grid error as handled so the grid does not report it itself; nothing else is
    ''' done with it.
    ''' </summary>
    Private Sub grdDepartamentos_Error(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ErrorEventArgs) Handles grdDepartamentos.Error
        Try
            e.Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Supr removes a department row only when its Modificar cell holds 0. An empty cell ends the
    ''' handler before the numeric comparison, and any other value leaves the row in place.
    ''' </summary>
    Private Sub grdDepartamentos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdDepartamentos.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                If grdDepartamentos.Item(grdDepartamentos.Row, coldep.Modificar).ToString = "" Then
                    Exit Sub
                End If
                If grdDepartamentos.Item(grdDepartamentos.Row, coldep.Modificar) = 0 Then
                    Me.grdDepartamentos.EditActive = False
                    Me.grdDepartamentos.Delete()
                    Me.grdDepartamentos.Refresh()
                    Exit Sub
                End If
            End If

            If e.KeyCode = Keys.Enter Then

            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only digits and backspace reach the inventory days column; any other key is swallowed by
    ''' setting Handled.
    ''' </summary>
    Private Sub grdDepartamentos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles grdDepartamentos.KeyPress
        Try
            If Me.grdDepartamentos.Col = coldep.diasInventario Then
                If Not IsNumeric(e.KeyChar) And Not e.KeyChar = vbBack Then
                    e.Handled = True
                End If
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdDepartamentos_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles grdDepartamentos.PreviewKeyDown
        Try
            If e.KeyCode = Keys.Escape Then

            End If
            If e.KeyCode = Keys.Enter Then

            End If

            If e.KeyCode = Keys.F9 Then
                If Me.grdDepartamentos.EditActive = False Then

                End If
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' On Esc, hides whichever of the departments, messages or laboratories panels is visible,
    ''' checked in that order. CerrarPantallaEsc is cleared only in those cases; with none of them
    ''' visible, the flag is left as it was.
    ''' </summary>
    Private Sub catFrmABCdeProductos_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles Me.PreviewKeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                If Me.pnlDepartamentos.Visible = True Then
                    Me.pnlDepartamentos.Visible = False
                    Me.CerrarPantallaEsc = False
                ElseIf pnlMensajes.Visible = True Then
                    Me.pnlMensajes.Visible = False
                    Me.CerrarPantallaEsc = False
                ElseIf Me.pnlLaboratorios.Visible = True Then
                    Me.pnlLaboratorios.Visible = False
                    Me.CerrarPantallaEsc = False
                End If
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Saves through Guardar with DialogResult.None, hides the departments panel and re-enables the
    ''' toolbar for the main panel that is showing. Unlike cancelling, this does not clear
    ''' DepartamentosDS1.
    ''' </summary>
    Private Sub btnDepartamentosAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDepartamentosAceptar.Click
        Try
            Me.Guardar(DialogResult.None)
            Me.pnlDepartamentos.Visible = False
            If Me.pnlListadoCatalogo.Visible = True Then
                If Me.ldtProductos.Rows.Count > 0 Then
                    Me.btnModificar.Enabled = True
                Else
                    Me.btnModificar.Enabled = False
                End If
                Me.pnlListadoCatalogo.Enabled = True
            ElseIf Me.pnlDetalleCatalogo.Visible = True Then
                Me.btnGuardar.Enabled = True
                Me.btnBuscar.Enabled = True
                Me.pnlDetalleCatalogo.Enabled = True
            End If
            Me.btnNuevo.Enabled = True
            Me.btnImprimir.Enabled = True
            Me.btnMensajes.Enabled = True
            Me.btnCambioPrecios.Enabled = True
            Me.btnImpExpCatalogo.Enabled = True
            Me.btnLaboratorios.Enabled = True
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Discards the department edits by clearing DepartamentoGridDT and the whole of
    ''' DepartamentosDS1. It then restores the toolbar according to the main panel showing, with
    ''' Modificar enabled only when ldtProductos has rows.
    ''' </summary>
    Private Sub btnDepartamentosCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDepartamentosCancelar.Click
        Try
            Me.pnlDepartamentos.Visible = False
            Me.DepartamentosDS1.DepartamentoGridDT.Clear()
            Me.DepartamentosDS1.Clear()
            If Me.pnlListadoCatalogo.Visible = True Then
                Me.pnlListadoCatalogo.Enabled = True
                Me.grdListadoProductos.Enabled = True
                Me.btnImpExpCatalogo.Enabled = True
                Me.btnGuardar.Enabled = False
                Me.btnNuevo.Enabled = True
                If ldtProductos.Rows.Count > 0 Then
                    Me.btnModificar.Enabled = True
                Else
                    Me.btnModificar.Enabled = False
                End If
                Me.btnImprimir.Enabled = True
                Me.btnBuscar.Enabled = False
                Me.btnMensajes.Enabled = True
                Me.btnCambioPrecios.Enabled = True
                Me.btnLaboratorios.Enabled = True
                Me.grdListadoProductos.Focus()
            ElseIf Me.pnlDetalleCatalogo.Visible = True Then
                Me.pnlDetalleCatalogo.Enabled = True
                Me.btnGuardar.Enabled = True
                Me.btnNuevo.Enabled = True
                Me.btnModificar.Enabled = False
                Me.btnImprimir.Enabled = True
                Me.btnBuscar.Enabled = True
                Me.btnMensajes.Enabled = True
                Me.btnCambioPrecios.Enabled = True
                Me.btnImpExpCatalogo.Enabled = True
                Me.btnLaboratorios.Enabled = True
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

#End Region

#Region "GRID PROVEEDORES"

    ''' <summary>
    ''' The supplier column takes its value from cboProveedores. With no supplier selected, the row
    ''' is removed and the table committed with AcceptChanges. A supplier not yet in
    ''' ldtProductosProveedoresCodigos fills the row with its code, product code 0 and an empty
    ''' supplier product code, then moves to that code column.
    ''' </summary>
    Private Sub grdCodigosProveedor_AfterColUpdate(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ColEventArgs) Handles grdCodigosProveedor.AfterColUpdate
        Dim lValor As Integer
        Try
            With grdCodigosProveedor
                Select Case e.ColIndex
                    Case colProv.nombreProveedor
                        lValor = IIf(cboProveedores.SelectedValue Is Nothing, 0, cboProveedores.SelectedValue)
                        If lValor = 0 Then
                            .Delete()
                            ldtProductosProveedoresCodigos.AcceptChanges()
                        Else
                            If ldtProductosProveedoresCodigos.Select("codigoProveedor=" + lValor.ToString).Length = 0 Then
                                .Item(.Row, colProv.codigoProveedor) = lValor
                                .Item(.Row, colProv.codigoProducto) = 0
                                .Item(.Row, colProv.codigoProductoProveedor) = ""
                                .Col = colProv.codigoProductoProveedor
                            Else
                                ' A supplier already listed shows message 134. An edited row gets
                                ' its previous name back, while a new row (no previous name) is
                                ' deleted and the cursor moves to the supplier column of the next
                                ' row.
                                mostrarMensaje(134)
                                If lNombreProveedorAnterior.Length > 0 Then
                                    .Item(.Row, colProv.nombreProveedor) = lNombreProveedorAnterior
                                    .Item(.Row, colProv.codigoProducto) = 0
                                Else
                                    .Delete()
                                    .Row += 1
                                    .Col = colProv.nombreProveedor
                                End If
                                .Focus()
                            End If
                            ' Cleared after each accepted or rejected choice so the next edit
                            ' starts without the old name.
                            lNombreProveedorAnterior = ""
                        End If
                    ' After the supplier product code is entered, the cursor goes to the supplier
                    ' column of the next row.
                    Case colProv.codigoProductoProveedor
                        .Col = colProv.nombreProveedor
                        .Row += 1
                End Select
            End With
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The supplier product code cannot be edited until the row names a supplier. In the supplier
    ''' column, a raised lAbortaChange (set by F2 in grdCodigosProveedor_KeyDown) cancels one edit
    ''' and is then lowered. The price handlers lower the same flag after their margin writes, so a
    ''' price validation in between drops the F2 mark.
    ''' </summary>
    Private Sub grdCodigosProveedor_BeforeColEdit(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.BeforeColEditEventArgs) Handles grdCodigosProveedor.BeforeColEdit

        Try
            With grdCodigosProveedor
                Select Case e.ColIndex
                    Case colProv.codigoProductoProveedor
                        If .Item(.Row, colProv.nombreProveedor) Is DBNull.Value Then
                            e.Cancel = True
                        ElseIf .Item(.Row, colProv.nombreProveedor).ToString.Length = 0 Then
                            e.Cancel = True
                        End If
                    Case colProv.nombreProveedor
                        If lAbortaChange Then
                            e.Cancel = True
                            lAbortaChange = False
                        End If
                End Select
            End With
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the supplier name being replaced for grdCodigosProveedor_AfterColUpdate, and hides the
    ''' supplier combo when nothing is selected in it.
    ''' </summary>
    Private Sub grdCodigosProveedor_BeforeColUpdate(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.BeforeColUpdateEventArgs) Handles grdCodigosProveedor.BeforeColUpdate
        Dim lValor As Integer
        Try
            Select Case e.ColIndex
                Case colProv.nombreProveedor
                    lNombreProveedorAnterior = e.OldValue.ToString
                    lValor = IIf(cboProveedores.SelectedValue Is Nothing, 0, cboProveedores.SelectedValue)
                    If lValor = 0 Then
                        cboProveedores.Visible = False
                    End If
            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Grid errors are marked handled, so the grid does not report them itself.
    ''' </summary>
    Private Sub grdCodigosProveedor_Error(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ErrorEventArgs) Handles grdCodigosProveedor.Error
        Try
            e.Handled = True
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' While the grid has focus, the current cell rather than the whole row is highlighted.
    ''' </summary>
    Private Sub grdCodigosProveedor_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdCodigosProveedor.GotFocus
        Me.grdCodigosProveedor.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightCell
    End Sub

    ''' <summary>
    ''' Como en el grid de códigos de barras: Supr quita el renglón del proveedor y F2 evita el cambio de la celda actual.
    ''' </summary>
    Private Sub grdCodigosProveedor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdCodigosProveedor.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Delete
                    ' With an empty table, Supr falls through to the grid's own handling.
                    ' AcceptChanges after Delete removes the row from the table at once instead of
                    ' leaving it marked as deleted.
                    If ldtProductosProveedoresCodigos.Rows.Count > 0 Then
                        'Un renglón sin proveedor no se borra
                        If grdCodigosProveedor.Item(grdCodigosProveedor.Row, colProv.codigoProveedor).ToString.Trim.Length = 0 Then
                            e.Handled = True
                        Else
                            grdCodigosProveedor.Delete()
                            ldtProductosProveedoresCodigos.AcceptChanges()
                        End If
                        Exit Sub
                    End If
                Case Keys.F2
                    ' F2 only raises the flag; grdCodigosProveedor_BeforeColEdit reads it to
                    ' cancel the next edit of the supplier column.
                    lAbortaChange = True
            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdCodigosProveedor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles grdCodigosProveedor.KeyPress
        Try
            'El código del producto con el proveedor es alfanumérico
            If grdCodigosProveedor.Col = colProv.codigoProductoProveedor Then
                lclsProductos.CampoAlfanumerico(e.KeyChar, "")
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' El combo es el editor de la columna del proveedor; sin proveedor seleccionado se oculta al salir, como en BeforeColUpdate.
    ''' </summary>
    Private Sub cboProveedores_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProveedores.LostFocus
        Try
            If cboProveedores.SelectedValue Is Nothing Then
                cboProveedores.Visible = False
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

#End Region
End Class
