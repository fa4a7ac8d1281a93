' Handles keyboard and click events for the header boxes of the form and for the price-update
' panel. Typing ? in txtFolioPedido, txtNombreProveedor or txtConsulta shows the shared
' grdConsultaRapida grid. Before that it records which column Enter should read
' (GridConsultaRapidaColumnaBusqueda) and which box asked (EntradaDatosConsultaRapida). Enter in
' that box then reads the grid's current row, loads the record and usually disables the box.
' lAbortaChange is raised around programmatic Value changes, so the shared TextChanged handler
' doesn't pass them to txtConsulta_TextChanged. While pnlActualizarPrecioEspecial is visible,
' header key presses are swallowed and btnNuevo does nothing; btnF9OK applies the edited prices
' inside a transaction before calling Guardar.
Partial Public Class comFrmCompras
    Inherits BelvoVio.cnfFrmBase

    Private Sub txtFolioPedido_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFolioPedido.KeyPress
        Try

            If pnlActualizarPrecioEspecial.Visible = True Then
                e.Handled = True
                Exit Sub
            End If

            Dim ldtListado As ModuloCompras.PedidosDS.ListadoDTDataTable
            ldtListado = New ModuloCompras.PedidosDS.ListadoDTDataTable

            ' The key is upper-cased only for this comparison, so the prefix character is kept
            ' from the base handler whichever case is typed; every other key, including ?, still
            ' reaches it.
            If e.KeyChar.ToString.ToUpper <> lPrefijoPedido Then
                MyBase.txtConsulta_KeyPress(sender, e)
            End If

            If CStr(e.KeyChar) = "?" Then

                GridConsultaRapidaColumnaBusqueda = "folioPedido"
                GridConsultaRapidaColumnaFiltro = "nombreProveedor"
                EntradaDatosConsultaRapida = sender.Name
                ' The grid is given ldtPedidosListado before the refill below; it is the same
                ' table object, so the imported rows still appear in it.
                GridConsultaRapidaDT = ldtPedidosListado

                ' If fillDataListado returns False, ldtPedidosListado keeps its earlier rows and
                ' the grid still opens showing them.
                If lclsPedidos.fillDataListado(lClsConfiguracionGeneral.prCodigoSucursal, ldtListado) Then
                    With ldtPedidosListado
                        ' Rows are cleared and copied in with ImportRow, so the table the grid
                        ' already holds is refilled rather than replaced by ldtListado.
                        .Clear()
                        For i As Integer = 0 To ldtListado.Rows.Count - 1
                            .ImportRow(ldtListado.Item(i))
                        Next
                    End With

                End If
                configuraGridPedidos()
                grdConsultaRapida.Visible = True
                grdConsultaRapida.Focus()
                grdConsultaRapida.Row = 0
                ' Focus returns to the box with the caret after the trimmed text, so typing
                ' continues while the grid stays visible; the grid's current row is what Enter
                ' later reads in PreviewKeyDown.
                sender.Focus()
                sender.SelectionStart = sender.Text.Trim.Length

            End If

            ' Runs after the ? branch, so every key that gets this far is upper-cased.
            e.KeyChar = lclsPedidos.CampoMayusculas(e.KeyChar)

            ' CampoNumerico is called only while the box is still empty, that is for the first
            ' character typed, and receives the prefix followed by ? as its second argument.
            If txtFolioPedido.Text.Trim.Length = 0 Then
                lclsPedidos.CampoNumerico(e.KeyChar, lPrefijoPedido & "?")
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtFolioPedido_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles txtFolioPedido.PreviewKeyDown
        Try
            Dim lstrBusca As String = ""
            Dim txtControl As C1.Win.C1Input.C1TextBox

            txtControl = CType(sender, C1.Win.C1Input.C1TextBox)

            If e.KeyCode = Keys.Enter Then
                ' Returning on empty text also keeps Substring(0, 1) below from running on an
                ' empty string, which would throw.
                If txtControl.Text = "" Then
                    Exit Sub
                End If
                If grdConsultaRapida.Visible = True Then
                    lstrBusca = ""
                    ' Starting with ? means the grid cell alone is the folio; otherwise the text
                    ' before the first ? is kept and the grid cell is appended.
                    If txtControl.Text.Substring(0, 1) = "?" Then
                        grdConsultaRapida.Focus()
                        lstrBusca = grdConsultaRapida.Item(grdConsultaRapida.Row, GridConsultaRapidaColumnaBusqueda)
                    Else
                        ' Example: text A12?x with grid cell 345 stops at the ? and gives
                        ' lstrBusca A12345.
                        For i As Integer = 0 To txtControl.Text.Trim.Length - 1
                            If txtControl.Text.Substring(i, 1) = "?" Then
                                Exit For
                            End If
                            lstrBusca = lstrBusca & txtControl.Text.substring(i, 1)
                        Next
                        lstrBusca = lstrBusca + grdConsultaRapida.Item(grdConsultaRapida.Row, GridConsultaRapidaColumnaBusqueda)
                    End If

                    ' AvanzarControlEnter is set to False on every Enter handled with the grid
                    ' visible, whether or not a value was found.
                    AvanzarControlEnter = False
                    If lstrBusca <> "" Then

                        ' On success the box shows the loaded folio without reaching
                        ' txtConsulta_TextChanged, is disabled, and focus goes to column 3 of
                        ' grdDetalleCompra; on failure the typed text stays as it is.
                        If traeDatosPedidos(lstrBusca, lClsConfiguracionGeneral.prCodigoSucursal) Then
                            lAbortaChange = True
                            txtControl.Value = lstrBusca
                            lAbortaChange = False
                            txtControl.Enabled = False
                            grdDetalleCompra.Focus()
                            grdDetalleCompra.Col = 3
                        End If


                    Else
                        ' Nothing to look up, so the text is selected and the next keystroke
                        ' replaces it.
                        txtControl.SelectAll()
                    End If
                    txtControl.Focus()
                End If
            End If

            txtControl = Nothing
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtFolioPedido_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombreProveedor.TextChanged, txtFolioPedido.TextChanged
        Try
            ' Shared by both boxes; code that sets their Value raises lAbortaChange first so the
            ' change is not forwarded.
            If lAbortaChange Then
                Exit Sub
            End If
            txtConsulta_TextChanged(sender, e)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    Private Sub txtNombreProveedor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNombreProveedor.KeyPress
        Try
            If pnlActualizarPrecioEspecial.Visible = True Then
                e.Handled = True
                Exit Sub
            End If
            Dim lclsProveedor As New ModuloCatalogos.Proveedores(lcnConexion, ProyectoBase.ClaseBase.uTipoConsulta.Listado)
            Dim ldtListado As New ModuloCatalogos.ProveedoresDS.ProveedoresListadoDTDataTable

            ' Unlike the folio box, every key goes to the base handler here and nothing is
            ' upper-cased.
            MyBase.txtConsulta_KeyPress(sender, e)
            If CStr(e.KeyChar) = "?" Then
                GridConsultaRapidaColumnaBusqueda = "codigoProveedor"
                GridConsultaRapidaColumnaFiltro = "nombreProveedor"
                EntradaDatosConsultaRapida = sender.Name
                ' Rows from prListadoDT are copied into ldtProveedoresListado; if FillDataListado
                ' fails, the earlier rows stay and the grid opens with them.
                If lclsProveedor.FillDataListado Then
                    With ldtProveedoresListado
                        .Clear()
                        For intIndice As Integer = 0 To lclsProveedor.prListadoDT.Rows.Count - 1
                            .ImportRow(lclsProveedor.prListadoDT.Item(intIndice))
                        Next
                    End With
                End If
                GridConsultaRapidaDT = ldtProveedoresListado 'cargar el datatable 
                ' Unlike the folio path, GridConsultaRapidaDT is assigned after the refill and the
                ' grid's DataSource is cleared before configuraGridProveedores runs.
                grdConsultaRapida.DataSource = Nothing
                configuraGridProveedores()
                grdConsultaRapida.Visible = True
                grdConsultaRapida.Focus()
                grdConsultaRapida.Row = 0
                sender.Focus()
                sender.SelectionStart = sender.Text.Trim.Length
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Try
            ' The panel blocks this button just as it blocks the header key presses.
            If pnlActualizarPrecioEspecial.Visible = True Then
                Exit Sub
            End If

            Nuevo()
            txtDocumento.Focus()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtConsulta_PreviewKeyDown_1(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles txtConsulta.PreviewKeyDown
        Try
            Dim lstrBusca As String = ""

            If ChrW(e.KeyCode) = "?" Then
                GridConsultaRapidaColumnaBusqueda = "codigoRelacionado"
                GridConsultaRapidaColumnaFiltro = "descripcionProducto"
                EntradaDatosConsultaRapida = sender.Name
                ' The product lookup uses ldtlistadoProductos as it already stands; no listing is
                ' fetched on this key.
                GridConsultaRapidaDT = ldtlistadoProductos
                grdConsultaRapida.DataSource = Nothing
                FormatoGridConsultaRapidaProductos()
                grdConsultaRapida.Visible = True
                grdConsultaRapida.Focus()
                grdConsultaRapida.Row = 0
                sender.Focus()
                sender.SelectionStart = sender.Text.Trim.Length
            End If

            ' With the grid visible the code is built as in the folio box (grid cell alone, or
            ' text before the first ? plus the grid cell); with the grid hidden the raw text goes
            ' straight to agregarProducto.
            If e.KeyCode = Keys.Enter Then
                If txtConsulta.Text = "" Then
                    Exit Sub
                End If
                If grdConsultaRapida.Visible = True Then
                    lstrBusca = ""
                    If sender.Text.Substring(0, 1) = "?" Then
                        grdConsultaRapida.Focus()
                        lstrBusca = grdConsultaRapida.Item(grdConsultaRapida.Row, GridConsultaRapidaColumnaBusqueda)
                    Else
                        For i As Integer = 0 To sender.Text.Trim.Length - 1
                            If sender.Text.Substring(i, 1) = "?" Then
                                Exit For
                            End If
                            lstrBusca = lstrBusca & sender.Text.substring(i, 1)
                        Next
                        lstrBusca = lstrBusca + grdConsultaRapida.Item(grdConsultaRapida.Row, GridConsultaRapidaColumnaBusqueda)
                    End If

                    AvanzarControlEnter = False
                    If lstrBusca <> "" Then
                        agregarProducto(lstrBusca)

                        lAbortaChange = True
                        txtConsulta.Value = ""
                        lAbortaChange = False
                    Else
                        txtConsulta.SelectAll()
                    End If
                    txtConsulta.Focus()
                Else
                    AvanzarControlEnter = False
                    agregarProducto(txtConsulta.Text.ToString)
                    ' The hidden-grid path clears the box through Text without lAbortaChange,
                    ' while the grid path clears Value with it raised.
                    txtConsulta.Text = ""
                End If
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtFolioPedido_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtFolioPedido.Validating
        Try
            Dim lstrConsultaPedido As String = ""
            ' Text holding ? is a lookup still in progress and is left for the Enter handler.
            If txtFolioPedido.Text.IndexOf("?") >= 0 Then
                Exit Sub
            End If

            lstrConsultaPedido = txtFolioPedido.Text.Trim
            ' Any text IsNumeric rejects, such as one holding a letter, clears the box and stops.
            If Not IsNumeric(lstrConsultaPedido) Then
                lAbortaChange = True
                txtFolioPedido.Value = ""
                lAbortaChange = False
                Exit Sub
            End If

            ' Under 10 characters the number is padded with RellenaFolio, given 19, lPrefijoPedido
            ' and the typed digits; 10 or more characters are kept as typed.
            If lstrConsultaPedido.Length < 10 Then
                lAbortaChange = True
                txtFolioPedido.Value = lclsFolios.RellenaFolio(19, lPrefijoPedido, lstrConsultaPedido)
                lAbortaChange = False
            End If

            ' Mid is 1-based, so this checks characters 2 to 10 and skips the first; nine zeros
            ' there clear the box without a load.
            If Mid(txtFolioPedido.Text.Trim, 2, 9) = "000000000" Then
                lAbortaChange = True
                txtFolioPedido.Value = ""
                lAbortaChange = False
                Exit Sub
            End If
            ' On failure the box is emptied and focus is put back on it; on success it is disabled
            ' and focus moves to column 3 of grdDetalleCompra.
            If traeDatosPedidos(txtFolioPedido.Text, lClsConfiguracionGeneral.prCodigoSucursal) Then
                txtFolioPedido.Enabled = False
                grdDetalleCompra.Focus()
                grdDetalleCompra.Col = 3
            Else
                lAbortaChange = True
                txtFolioPedido.Value = ""
                lAbortaChange = False
                txtFolioPedido.Focus()
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtNombreProveedor_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles txtNombreProveedor.PreviewKeyDown
        Try
            Dim lstrBusca As String = ""
            Dim txtControl As C1.Win.C1Input.C1TextBox

            txtControl = CType(sender, C1.Win.C1Input.C1TextBox)

            If e.KeyCode = Keys.Enter Then
                If txtControl.Text = "" Then
                    Exit Sub
                End If
                If grdConsultaRapida.Visible = True Then
                    lstrBusca = ""
                    If txtControl.Text.Substring(0, 1) = "?" Then
                        grdConsultaRapida.Focus()
                        lstrBusca = grdConsultaRapida.Item(grdConsultaRapida.Row, GridConsultaRapidaColumnaBusqueda)
                    Else
                        For i As Integer = 0 To txtControl.Text.Trim.Length - 1
                            If txtControl.Text.Substring(i, 1) = "?" Then
                                Exit For
                            End If
                            lstrBusca = lstrBusca & txtControl.Text.substring(i, 1)
                        Next
                        ' The built value is later passed to CInt, so text that doesn't convert
                        ' raises an exception that the Catch hands to mostrarMensaje.
                        lstrBusca = lstrBusca + grdConsultaRapida.Item(grdConsultaRapida.Row, GridConsultaRapidaColumnaBusqueda)
                    End If

                    AvanzarControlEnter = False
                    If lstrBusca <> "" Then
                        ' On success lCodigoProveedor takes the code and Tag mirrors the shown
                        ' name; on failure the code drops to 0, name and Tag are emptied and the
                        ' box is enabled again for typing.
                        If lclsProveedores.FillData(CInt(lstrBusca)) Then
                            lCodigoProveedor = CInt(lstrBusca)
                            lAbortaChange = True
                            txtNombreProveedor.Value = lclsProveedores.prUnRegistro(ModuloCatalogos.Proveedores.campo.nombreProveedor)
                            txtNombreProveedor.Tag = txtNombreProveedor.Text
                            lAbortaChange = False
                            txtNombreProveedor.Enabled = False
                            txtConsulta.Focus()
                            grdConsultaRapida.Visible = False
                        Else
                            lCodigoProveedor = 0
                            lAbortaChange = True
                            txtNombreProveedor.Value = ""
                            txtNombreProveedor.Tag = ""
                            lAbortaChange = False
                            txtNombreProveedor.Enabled = True
                            txtNombreProveedor.Focus()
                        End If

                    Else
                        txtControl.SelectAll()
                    End If
                    txtControl.Focus()
                End If
            End If

            txtControl = Nothing
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each edit recomputes its partner column and the margin: 5 and 6 feed column 10, and 7 and 8
    ''' feed column 11. After 5, 6 and 7, focus moves to the next column, so the user tabs through
    ''' percent, price, percent, price. Any exception here is reported with mostrarMensaje.
    ''' </summary>
    Private Sub grdProductosPrecios_AfterColUpdate(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ColEventArgs) Handles grdProductosPrecios.AfterColUpdate
        Try
            Dim lgrd As C1.Win.C1TrueDBGrid.C1TrueDBGrid = grdProductosPrecios
            Select Case e.ColIndex

                ' Column 8 is the only edit that leaves focus where it is; it recomputes column 11
                ' and works column 7 back from column 8 over column 3.
                Case 8
                    lgrd.Item(lgrd.Row, 11) = lclsProductos.Margen(lgrd.Item(lgrd.Row, 9), lgrd.Item(lgrd.Row, lgrd.Col) / (1 + (lgrd.Item(lgrd.Row, 12) / 100)))
                    lgrd.Item(lgrd.Row, 7) = (1 - (lgrd.Item(lgrd.Row, lgrd.Col) / lgrd.Item(lgrd.Row, 3))) * 100

                Case 5
                    ' Example: column 3 = 200 and column 5 = 15 give column 6 = 200 - 30 = 170;
                    ' with column 12 = 16, Margen gets column 9 and 170 / 1.16, about 146.55.
                    lgrd.Item(lgrd.Row, 6) = lgrd.Item(lgrd.Row, 3) - (lgrd.Item(lgrd.Row, 3) * (lgrd.Item(lgrd.Row, lgrd.Col) / 100))
                    lgrd.Item(lgrd.Row, 10) = lclsProductos.Margen(lgrd.Item(lgrd.Row, 9), lgrd.Item(lgrd.Row, 6) / (1 + (lgrd.Item(lgrd.Row, 12) / 100)))
                    grdProductosPrecios.Focus()
                    grdProductosPrecios.Col = 6

                Case 6
                    ' Inverse of case 5: column 6 = 170 over column 3 = 200 gives (1 - 0.85) * 100
                    ' = 15 in column 5.
                    lgrd.Item(lgrd.Row, 5) = (1 - (lgrd.Item(lgrd.Row, lgrd.Col) / lgrd.Item(lgrd.Row, 3))) * 100
                    lgrd.Item(lgrd.Row, 10) = lclsProductos.Margen(lgrd.Item(lgrd.Row, 9), lgrd.Item(lgrd.Row, lgrd.Col) / (1 + (lgrd.Item(lgrd.Row, 12) / 100)))
                    grdProductosPrecios.Focus()
                    grdProductosPrecios.Col = 7

                Case 7
                    lgrd.Item(lgrd.Row, 8) = lgrd.Item(lgrd.Row, 3) - (lgrd.Item(lgrd.Row, 3) * (lgrd.Item(lgrd.Row, lgrd.Col) / 100))
                    lgrd.Item(lgrd.Row, 11) = lclsProductos.Margen(lgrd.Item(lgrd.Row, 9), lgrd.Item(lgrd.Row, 8) / (1 + (lgrd.Item(lgrd.Row, 12) / 100)))
                    grdProductosPrecios.Focus()
                    grdProductosPrecios.Col = 8

            End Select
            lgrd = Nothing
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnF9OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnF9OK.Click
        Try
            Dim lblnExito As Boolean
            lcnConexion.BeginTran()
            ' AfectarPrecioProductos gets 1 and ldtProductosPrecios inside BeginTran; True commits
            ' and then calls Guardar with DialogResult.None, False rolls back and leaves the panel
            ' showing.
            If lclsCompras.AfectarPrecioProductos(1, ldtProductosPrecios) Then
                lcnConexion.CommitTran()
                lblnExito = True
                Guardar(System.Windows.Forms.DialogResult.None)

            Else
                lcnConexion.RollbackTran()
            End If
        Catch ex As Exception
            lcnConexion.RollbackTran()
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Try
            ' Hiding the panel lifts the key blocking in the header handlers, and clearing
            ' ldtProductosPrecios discards the edited prices before focus returns to txtConsulta.
            pnlActualizarPrecioEspecial.Visible = False
            ldtProductosPrecios.Clear()
            txtConsulta.Focus()
            ' CerrarPantallaEsc is set to True once the panel is closed here.
            CerrarPantallaEsc = True
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtDocumento_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDocumento.KeyPress
        Try
            ' This handler only blocks keys while the price panel is visible; at other times keys
            ' pass through unchanged.
            If pnlActualizarPrecioEspecial.Visible = True Then
                e.Handled = True
                Exit Sub
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
End Class
