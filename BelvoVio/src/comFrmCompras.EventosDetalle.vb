' Event handlers for a purchase-entry form. They drive a product lookup box, a quick-search grid
' shared by three input boxes, and a purchase-detail grid with column checks, row colouring and
' line deletion. The form also gets keyboard shortcuts and a save check on close.
' EntradaDatosConsultaRapida records which box opened the quick-search grid, and the grid's
' double-click and Enter handlers use it to decide what to do with the chosen value. Detail lines
' live in ldtComprasDetGrid and their lots in ldtExistenciasLote, so deleting a line also removes
' its lots, and totals are recalculated after each change.
Imports System.Data.SqlClient
Imports ModuloInventarios
Imports ModuloCompras
Imports ModuloCatalogos
Imports ModuloVentas
Imports ProyectoBase
Imports BelvoVio.modGeneral
Imports BelvoVio.frmMensajeBox
Imports ModuloInventarios.InventariosLoteDS
Imports BelvoVio.ValesDescuentoDS
Imports BelvoVio.PromocionParametrosDS
Imports BelvoVio.IncrementosDS
Imports BelvoVio.ProductosDS
Imports ModuloVentas.PromocionesDS


Partial Public Class comFrmCompras
    Inherits cnfFrmBase

#Region "Declaracion de Estructuras Clases"
#End Region

    ''' <summary>
    ''' Typing '?' opens the quick-search grid over ldtlistadoProductos, filtering on
    ''' descripcionProducto and returning codigoRelacionado. Focus goes briefly to the grid so Row 0
    ''' can be selected. It then returns to the box with the caret at the end, so the user can keep
    ''' typing the filter.
    ''' </summary>
    Private Sub txtConsulta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtConsulta.KeyPress
        Try
            Dim lsCadena As String = ""
            If e.KeyChar = "?" Then
                GridConsultaRapidaColumnaBusqueda = "codigoRelacionado"
                GridConsultaRapidaColumnaFiltro = "descripcionProducto"
                EntradaDatosConsultaRapida = sender.Name
                GridConsultaRapidaDT = ldtlistadoProductos
                grdConsultaRapida.DataSource = Nothing
                FormatoGridConsultaRapidaProductos()
                grdConsultaRapida.Visible = True
                grdConsultaRapida.Focus()
                grdConsultaRapida.Row = 0
                sender.Focus()
                sender.SelectionStart = sender.Text.Trim.Length
            End If
            ' Enter (character 13) does nothing on an empty box. Otherwise the chosen code is
            ' taken from the visible quick-search grid, or the typed text is added directly as a
            ' product.
            If Asc(e.KeyChar) = 13 Then
                If txtConsulta.Text = "" Then
                    Exit Sub
                End If
                If grdConsultaRapida.Visible = True Then
                    lsCadena = ""
                    ' Text starting with '?' takes the selected row's codigoRelacionado value as
                    ' is. In the other branch the loop copies only leading '?' characters, and
                    ' since the first character there is not '?', the prefix stays empty. For
                    ' example, "abc" yields just the selected grid value.
                    If sender.Text.Substring(0, 1) = "?" Then
                        grdConsultaRapida.Focus()
                        lsCadena = grdConsultaRapida(grdConsultaRapida.Row, GridConsultaRapidaColumnaBusqueda)
                    Else
                        For i As Integer = 0 To sender.Text.Trim.Length - 1
                            If (Not (sender.Text.Substring(i, 1) = "?")) Then
                                Exit For
                            End If
                            lsCadena = lsCadena + sender.Text.Substring(i, 1)
                        Next
                        lsCadena = lsCadena + grdConsultaRapida(grdConsultaRapida.Row, GridConsultaRapidaColumnaBusqueda)
                    End If
                    ' Both branches end here, with the assembled code handed to
                    ' lClsBase.ObtieneValores.
                    lClsBase.ObtieneValores(lsCadena, 0)
                Else
                    AvanzarControlEnter = False
                    ' With no quick-search grid open, the typed text goes straight to
                    ' agregarProducto as the product code.
                    agregarProducto(txtConsulta.Text.ToString)
                End If
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Saving is ignored while the special-price panel is open. With at least one detail line,
    ''' GuardarPrecios is called with DialogResult.None. With no lines, message 159 is shown and
    ''' focus returns to the product box.
    ''' </summary>
    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Try
            If pnlActualizarPrecioEspecial.Visible Then
                Exit Sub
            End If
            If ldtComprasDetGrid.Rows.Count > 0 Then
                GuardarPrecios(System.Windows.Forms.DialogResult.None)
            Else
                mostrarMensaje(159)
                txtConsulta.Focus()
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches on the name of the box that opened the quick search. A folio loads the order for
    ''' the configured branch, locks the folio and jumps to detail column 3. A supplier loads its
    ''' record, stores its code and shows its trade name, keeping the shown text in Tag. Anything
    ''' else is added as a product and the lookup box is cleared.
    ''' </summary>
    Private Sub grdConsultaRapida_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdConsultaRapida.DoubleClick
        Try
            Dim lsCadena As String
            Dim lControl As Object
            Select Case EntradaDatosConsultaRapida
                Case txtFolioPedido.Name
                    lControl = txtFolioPedido
                    lsCadena = ConsultaRapidaValorRegresado.ToString
                    If traeDatosPedidos(lsCadena, lClsConfiguracionGeneral.prCodigoSucursal) Then
                        lControl.Value = lsCadena
                        lControl.Enabled = False
                        grdDetalleCompra.Focus()
                        grdDetalleCompra.Col = 3
                    End If
                Case txtNombreProveedor.Name
                    lControl = txtNombreProveedor
                    If lclsProveedores.FillData(ConsultaRapidaValorRegresado) Then
                        lCodigoProveedor = ConsultaRapidaValorRegresado
                        txtNombreProveedor.Value = lclsProveedores.prUnRegistro(Proveedores.campo.nombreComercial)
                        txtNombreProveedor.Tag = txtNombreProveedor.Text
                        txtNombreProveedor.Enabled = False
                        txtConsulta.Focus()
                    Else
                        lCodigoProveedor = 0
                        txtNombreProveedor.Value = ""
                        txtNombreProveedor.Tag = ""
                        txtNombreProveedor.Enabled = True
                        txtNombreProveedor.Focus()
                    End If
                Case Else
                    lControl = txtConsulta
                    agregarProducto(ConsultaRapidaValorRegresado.ToString)
                    lControl.Value = ""
                    lControl.Focus()
            End Select

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enter on the quick-search grid repeats the double-click logic branch for branch, so a change
    ''' to one handler must be copied to the other.
    ''' </summary>
    Private Sub grdConsultaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdConsultaRapida.KeyDown
        Try
            Dim lsCadena As String
            Dim lControl As Object
            If e.KeyCode = Keys.Enter Then
                Select Case EntradaDatosConsultaRapida
                    Case txtFolioPedido.Name
                        lControl = txtFolioPedido
                        lsCadena = ConsultaRapidaValorRegresado.ToString
                        If traeDatosPedidos(lsCadena, lClsConfiguracionGeneral.prCodigoSucursal) Then
                            lControl.Value = lsCadena
                            lControl.Enabled = False
                            grdDetalleCompra.Focus()
                            grdDetalleCompra.Col = 3
                        End If
                    Case txtNombreProveedor.Name
                        lControl = txtNombreProveedor
                        If lclsProveedores.FillData(ConsultaRapidaValorRegresado) Then
                            lCodigoProveedor = ConsultaRapidaValorRegresado
                            txtNombreProveedor.Value = lclsProveedores.prUnRegistro(Proveedores.campo.nombreComercial)
                            txtNombreProveedor.Tag = txtNombreProveedor.Text
                            txtNombreProveedor.Enabled = False
                            txtConsulta.Focus()
                        Else
                            lCodigoProveedor = 0
                            txtNombreProveedor.Value = ""
                            txtNombreProveedor.Tag = ""
                            txtNombreProveedor.Enabled = True
                            txtNombreProveedor.Focus()
                        End If
                    Case Else
                        lControl = txtConsulta
                        agregarProducto(ConsultaRapidaValorRegresado.ToString)
                        lControl.Value = ""
                        lControl.Focus()
                End Select
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' After a cell edit, the value is normalised and then totals are recalculated with
    ''' calculaTotales.
    ''' </summary>
    Private Sub grdDetalleCompra_AfterColUpdate(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ColEventArgs) Handles grdDetalleCompra.AfterColUpdate
        Try
            With grdDetalleCompra
                Select Case e.ColIndex
                    ' Columns 7 and 9 are percentages. An empty cell becomes 0 and anything above
                    ' 100 is capped, so 150 is stored as 100.
                    Case 7, 9
                        If .Item(.Row, .Col) Is DBNull.Value Then
                            .Item(.Row, .Col) = 0
                        ElseIf .Item(.Row, .Col) > 100 Then
                            .Item(.Row, .Col) = 100
                        End If
                    ' In column 3 an empty or blank cell becomes 0. A positive value calls
                    ' agregarLotesCaducidad with the row's columns 0, 1 and 3, so lot and expiry
                    ' entry follows the quantity.
                    Case 3
                        If .Item(.Row, .Col) Is DBNull.Value OrElse .Item(.Row, .Col).ToString = "" Then
                            .Item(.Row, .Col) = 0
                        End If
                        If .Item(.Row, .Col) > 0 Then
                            agregarLotesCaducidad(.Item(.Row, 0), .Item(.Row, 1), .Item(.Row, 3), True, False)
                        End If
                    ' In every other column an empty cell is replaced with 0, so totals never see
                    ' DBNull.
                    Case Else
                        If .Item(.Row, .Col) Is DBNull.Value Then
                            .Item(.Row, .Col) = 0
                        End If
                End Select
            End With
            calculaTotales()
            grdDetalleCompra.Row = grdDetalleCompra.Row

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only the format error raised by non-numeric input is handled: editing is cancelled so the
    ''' bad text is dropped and no error dialog appears. The match depends on the exact English
    ''' message text, and other errors are left as they are.
    ''' </summary>
    Private Sub grdDetalleCompra_Error(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ErrorEventArgs) Handles grdDetalleCompra.Error
        Try
            Select Case e.Exception.Message
                Case "Input string was not in a correct format."
                    e.Handled = True
                    With grdDetalleCompra
                        If .EditActive Then
                            .EditActive = False
                        End If
                    End With
                Case Else

            End Select

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Column 19 holds the per-unit credit-note bonus used by RowColChange. Rows whose bonus
    ''' converts with Val to more than 0 are painted blue, and the rest alternate the even and odd
    ''' row colours. Val gives 0 for empty or non-numeric text.
    ''' </summary>
    Private Sub grdDetalleCompra_FetchRowStyle(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.FetchRowStyleEventArgs) Handles grdDetalleCompra.FetchRowStyle
        Try
            Dim ldtProductosProveedoresBonificacionNC As New ComprasDS.ProductosProveedoresBonificacionNCDTDataTable
            If ldtComprasDetGrid.Rows.Count > 0 Then
                With grdDetalleCompra
                    If Val(.Item(e.Row, 19)) > 0 Then
                        e.CellStyle.BackColor = Color.Blue
                    Else
                        If e.Row Mod 2 = 0 Then
                            e.CellStyle.BackColor = ColorFondoTrueDBGridEvenRowStyle
                        Else
                            e.CellStyle.BackColor = ColorFondoTrueDBGridOddRowStyle
                        End If
                    End If
                End With
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Delete works only outside cell editing and only when there are lines. First the lots in
    ''' ldtExistenciasLote whose codigoRelacionado equals column 1 of the current row are removed,
    ''' then the grid line.
    ''' </summary>
    Private Sub grdDetalleCompra_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdDetalleCompra.KeyDown
        Try
            Dim lrowsLotes() As ExistenciasLoteDTRow
            Select Case e.KeyCode
                Case Keys.Delete  'Delete
                    If ldtComprasDetGrid.Rows.Count > 0 And Not grdDetalleCompra.EditActive Then
                        With ldtExistenciasLote
                            lrowsLotes = .Select("codigoRelacionado = '" & grdDetalleCompra(grdDetalleCompra.Row, 1).ToString & "'")
                            For i As Integer = 0 To lrowsLotes.Length - 1
                                lrowsLotes(i).Delete()
                            Next
                            ' AcceptChanges after Delete removes the marked rows from the tables
                            ' instead of keeping them as deleted rows.
                            .AcceptChanges()
                        End With
                        grdDetalleCompra.Delete()
                        ldtComprasDetGrid.AcceptChanges()
                        calculaTotales()
                        ' Once the last line is gone, the description and bonus labels are reset,
                        ' since RowColChange will not refresh them on an empty table.
                        If ldtComprasDetGrid.Rows.Count = 0 Then
                            lblDescripcionProducto.Text = ""
                            lblImporteBonificacionPorProductoNC.Text = "$ 0.00"
                        End If
                    End If
            End Select


        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Restricts keystrokes by column through lclsPedidos.CampoNumerico, passing "." where a
    ''' decimal point is allowed. Columns 5, 6, 7 and 9 accept decimals, and other columns get an
    ''' empty allowed-character string.
    ''' </summary>
    Private Sub grdDetalleCompra_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles grdDetalleCompra.KeyPress
        Try
            Dim lsCaracter As String
            Select Case grdDetalleCompra.Col
                Case 5, 6, 7, 9
                    lsCaracter = "."
                    lclsPedidos.CampoNumerico(e.KeyChar, lsCaracter)
                ' In columns 3 and 4 a '.' is allowed only when the product in column 0 has
                ' compuesto "G". The loop marks the key as handled if the cell already contains a
                ' point. Any other product rejects the '.' at once.
                Case 3, 4
                    If e.KeyChar = "." Then
                        lclsProductos.fillData(grdDetalleCompra.Columns.Item(0).Value)
                        If lclsProductos.prUnRegistro(Productos.campo.compuesto) <> "G" Then
                            e.Handled = True
                            Exit Sub
                        Else
                            lsCaracter = "."
                            For i As Integer = 0 To grdDetalleCompra.Columns(grdDetalleCompra.Col).Value.ToString.Length - 1
                                If grdDetalleCompra.Columns(grdDetalleCompra.Col).Value.ToString.Substring(i, 1) = "." Then
                                    e.Handled = True
                                End If
                            Next
                        End If
                    Else
                        lsCaracter = "."
                    End If

                    lclsPedidos.CampoNumerico(e.KeyChar, lsCaracter)
                Case Else
                    lsCaracter = ""
                    lclsPedidos.CampoNumerico(e.KeyChar, lsCaracter)
            End Select

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs only when the row actually changes. It shows the description from column 2 and the
    ''' credit-note amount, which is column 3 times column 19: 4 × 12.5 gives "$ 50.00". The IVA
    ''' label appears when column 12 is positive.
    ''' </summary>
    Private Sub grdDetalleCompra_RowColChange(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.RowColChangeEventArgs) Handles grdDetalleCompra.RowColChange
        Try
            If ldtComprasDetGrid.Rows.Count > 0 Then
                With grdDetalleCompra
                    If e.LastRow <> .Row Then
                        lblDescripcionProducto.Text = .Item(.Row, 2).ToString
                        If Val(.Item(.Row, 19)) > 0 Then
                            lblImporteBonificacionPorProductoNC.Text = Format(.Item(.Row, 3) * .Item(.Row, 19), "$ ###,##0.00")
                        Else
                            lblImporteBonificacionPorProductoNC.Text = "$ 0.00"
                        End If
                        If Val(.Item(.Row, 12)) > 0 Then
                            lblAplicaIVA.Text = "Grava IVA"
                            lblAplicaIVA.Visible = True
                        Else
                            lblAplicaIVA.Text = ""
                            lblAplicaIVA.Visible = False
                        End If
                    End If
                End With
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Unless the special-price panel is open, closing goes through GuardarPrecios, which reports
    ''' the user's answer in lTipoDialogResult.
    ''' </summary>
    Private Sub comFrmCompras_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            Dim llResultado As Boolean
            Dim lTipoDialogResult As DialogResult
            If Not pnlActualizarPrecioEspecial.Visible Then
                llResultado = GuardarPrecios(lTipoDialogResult)
                ' And binds tighter than Or, so this reads (not saved And Yes) Or (not saved And
                ' Cancel). The close is stopped only when saving failed after Yes or the user
                ' cancelled.
                If Not llResultado And lTipoDialogResult = System.Windows.Forms.DialogResult.Yes Or Not llResultado And lTipoDialogResult = System.Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shortcuts: F2 starts a new purchase and F12 saves. F9 confirms the special-price panel and
    ''' Esc cancels it, but both only while the panel is shown. Esc first clears CerrarPantallaEsc
    ''' before calling the cancel handler.
    ''' </summary>
    Private Sub comFrmCompras_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.F2 Then
                btnNuevo_Click(sender, e)
            End If
            If e.KeyCode = Keys.F9 Then
                If Me.pnlActualizarPrecioEspecial.Visible Then
                    btnF9OK_Click(sender, e)
                End If
            End If
            If e.KeyCode = Keys.Escape Then
                If Me.pnlActualizarPrecioEspecial.Visible Then
                    CerrarPantallaEsc = False
                    btnCancelar_Click(sender, e)
                End If
            End If
            If e.KeyCode = Keys.F12 Then
                btnGuardar_Click(sender, e)
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub comFrmCompras_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles Me.PreviewKeyDown
        Try
            If e.KeyCode = Keys.Enter Then
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Grid layouts are applied when the form is first shown.
    ''' </summary>
    Private Sub comFrmCompras_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            configuraGrid()
            configuraGridProductos()

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Key presses in the supplier and folio boxes are forwarded to txtConsulta_KeyDown, so all
    ''' three boxes share one key handler.
    ''' </summary>
    Private Sub txtFolioPedido_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNombreProveedor.KeyDown, txtFolioPedido.KeyDown
        Try
            txtConsulta_KeyDown(sender, e)

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
End Class
