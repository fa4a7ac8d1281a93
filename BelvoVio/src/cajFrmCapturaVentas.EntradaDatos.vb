' Handles the sales-capture entry box and the start of payment. KeyPress filters each typed
' character. PreviewKeyDown handles F3, Delete, the F4 to F8 keys, Enter and Escape. Typing "?"
' opens the grdConsulta product lookup, which TextChanged filters by the text after the "?".
' Enter, or a double-click on the lookup, turns the text into a code through
' lClsBase.ObtieneValores, passes it to ValidaProducto, then clears lClsBase and calls
' InicializaObjetos. The flag lSuprimeProducto is shared by the handlers and puts the box into
' delete mode, where most of the filtering is skipped.
Imports System.Text
Partial Public Class cajFrmCapturaVentas
    Inherits BelvoVio.cnfFrmBase

    ''' <summary>
    ''' Refuses to total an empty sale, sets up the payment radio buttons and pictures from
    ''' lTipoVenta, and shows the payment forms and calculates payments only when ValidaDatos
    ''' returns True.
    ''' </summary>
    Private Sub IniciaTotalizarVenta()
        Try
            If VentasDS1.VentasDetDT.Rows.Count = 0 Then 'Si no hay productos en la venta, se envia un mensaje de que se necesita capturar productos
                mostrarMensaje(47)
                txtEntradaDatos.Focus()
                Exit Sub
            End If

            ' The payment panel is shown and the main buttons are disabled before ValidaDatos
            ' runs, so these changes happen whatever ValidaDatos returns.
            pnlFormasPago.Visible = True 'Muestra el panel que tiene los botones a los que se manda informacion de las formas de pago
            ActivaDesactivaBotones(False) 'Desactiva los botones principales

            ' On a credit sale both radio buttons are enabled and visible, so the cashier can
            ' still switch the sale to cash; only the credit picture is shown.
            If lTipoVenta = "R" Then 'Si es una factura a credito
                esCredito = True

                lblIndicacionTipoVenta.Visible = True

                rbCredito.Checked = True 'Dejamos seleccionado como boton el de credito
                rbCredito.Enabled = True 'Habilitamos el RadioButton del tipo de venta a Credito
                rbContado.Enabled = True 'Habilitamos el RadioButoon del tipo de venta a Contado

                rbContado.Visible = True
                rbCredito.Visible = True

                picEfectivo.Visible = False
                picTC.Visible = False
                picTD.Visible = False
                picCredito.Visible = True
            Else
                ' On a cash sale the credit option is disabled and both radio buttons are hidden,
                ' so a cash sale cannot be turned into a credit sale from this panel.
                esCredito = False

                rbCredito.Enabled = False 'Desahabilitamos el RadioButton del tipo de venta a Credito

                rbContado.Checked = True 'Dejamos seleccionado como boton el de contado
                rbContado.Visible = False 'no mostramos boton de seleccion de venta a contado para ventas de contado
                lblIndicacionTipoVenta.Visible = False
                rbCredito.Visible = False 'no mostramos boton de seleccion de venta a credito para ventas de contado

                ' The debit picture is hidden when either card flag is set; otherwise picTD keeps
                ' whatever visibility it already had. Both flags are always evaluated because this
                ' uses Or, not OrElse.
                If lClsConfiguracionGeneral.prPagoConTarjetaCDP = True Or lClsConfiguracionGeneral.prPagoConTarjetaLDI = True Then
                    picTD.Visible = False
                End If
            End If

            ' MostrarFormasPago runs before CalculaPagos, so the payment forms are in place before
            ' the amounts are calculated.
            If ValidaDatos() = True Then
                MostrarFormasPago()
                CalculaPagos()
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de iniciar la totalizacion de la venta", ex)
        End Try
    End Sub

    Private Sub cajFrmCapturaVentas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            txtEntradaDatos.Focus()
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar la forma", ex)
        End Try
    End Sub

    ''' <summary>
    ''' While the follow-up data panel is visible, focus that lands on the entry box is passed on to
    ''' txtCedula and its text is selected. Exceptions here are swallowed.
    ''' </summary>
    Private Sub txtEntradaDatos_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEntradaDatos.GotFocus
        Try
            'Si se hace focus en txtEntradaDatos y el panel esta visible se pone en foco la caja de texto del codigo archivo
            If pnlCapturaDatosSeguimiento.Visible Then
                txtCedula.Focus()
                txtCedula.SelectAll()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' While the lookup grid is open, Up and Down move its current row instead of the caret.
    ''' SuppressKeyPress stops the arrow from also reaching the text box.
    ''' </summary>
    Private Sub txtEntradaDatos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEntradaDatos.KeyDown
        Try
            If grdConsulta.Visible = True AndAlso (e.KeyCode = System.Windows.Forms.Keys.Up Or e.KeyCode = System.Windows.Forms.Keys.Down) Then
                grdConsulta.Focus()
                If e.KeyCode = System.Windows.Forms.Keys.Up Then
                    grdConsulta.Row = grdConsulta.Row - 1
                Else
                    grdConsulta.Row = grdConsulta.Row + 1
                End If
                e.SuppressKeyPress = True
            End If
        Catch EX As Exception
            Throw New Exception(EX.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Filters each character before it enters the box; setting e.Handled to True rejects the key.
    ''' In outline, digits go to the numeric rules in lClsBase, "?" starts a lookup, letters are
    ''' allowed only as search text after a "?", and a "." may appear only once.
    ''' </summary>
    Private Sub txtEntradaDatos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEntradaDatos.KeyPress
        Dim bandera As Boolean
        Dim lintAux As Integer
        Dim lintAux1 As Integer
        Dim lintAux2 As Integer
        Dim lintAux4 As Integer
        Dim lintAux5 As Integer

        Dim lstrCadValidos As String
        Dim lintContarCadValidos As Int32

        Try


            lstrCadValidos = ""
            ' While the pending-sales grid is shown, every key is rejected.
            If grdVentasPendientes.Visible Then
                e.Handled = True
                Exit Sub
            End If

            ' "?" opens the lookup at row 0 and puts focus back in the box with the caret at the
            ' end. The "?" character itself is still subject to the checks further down.
            If e.KeyChar = "?" Then
                grdConsulta.Visible = True
                Me.ActiveControl = grdConsulta
                grdConsulta.Focus()
                grdConsulta.Row = 0
                txtEntradaDatos.Focus()
                txtEntradaDatos.SelectionStart = txtEntradaDatos.Text.Trim.Length

            End If

            ' Escape closes the lookup and removes the search part of the text. Example: "3*?caf"
            ' becomes "3*". Text that starts with "?" is cleared completely.
            If e.KeyChar = ChrW(Keys.Escape) Then
                grdConsulta.Visible = False
                If txtEntradaDatos.Text.Trim.Length > 0 Then
                    If txtEntradaDatos.Text.Substring(0, 1) = "?" Then
                        txtEntradaDatos.Text = ""
                    Else
                        For lintContarCadValidos = 0 To txtEntradaDatos.Text.Trim.Length - 1
                            If txtEntradaDatos.Text.Substring(lintContarCadValidos, 1) = "?" Then Exit For
                            lstrCadValidos = lstrCadValidos + txtEntradaDatos.Text.Substring(lintContarCadValidos, 1)
                        Next
                        txtEntradaDatos.Text = lstrCadValidos
                        grdConsulta.Visible = False
                        txtEntradaDatos.SelectionStart = txtEntradaDatos.Text.Trim.Length
                    End If
                End If
            End If
            ' Backspace is never rejected here. If the last character is one of the markers "$",
            ' "*" or "%", the capture objects are reset; in delete mode, removing the only
            ' remaining character also resets them.
            If e.KeyChar = ChrW(Keys.Back) Then
                If Microsoft.VisualBasic.Right(txtEntradaDatos.Text, 1) = "$" Or Microsoft.VisualBasic.Right(txtEntradaDatos.Text, 1) = "*" Or Microsoft.VisualBasic.Right(txtEntradaDatos.Text, 1) = "%" Then
                    InicializaObjetos()

                End If
                If lSuprimeProducto = True Then
                    If txtEntradaDatos.Text.Trim().Length = 1 Then
                        InicializaObjetos()
                    End If
                End If

                Exit Sub
            End If
            ' In delete mode no further filtering is applied, so any key is accepted.
            If lSuprimeProducto Then Exit Sub

            If Not IsNumeric(e.KeyChar) Then
                If txtEntradaDatos.Text.Trim.Length > 0 Then
                    ' When the key is "?" and the box already has text, it is rejected only if a
                    ' "?" is already present, so at most one lookup marker is kept. Example: "3*"
                    ' + "?" is accepted, but "3*?a" + "?" is rejected. The method always exits
                    ' after this check.
                    If e.KeyChar = "?" Then
                        For lintAux = 0 To txtEntradaDatos.Text.Trim.Length - 1
                            If txtEntradaDatos.Text.Substring(lintAux, 1) = "*" Then
                                If e.KeyChar = "?" Then
                                    For lintAux1 = 0 To txtEntradaDatos.Text.Trim.Length - 1
                                        If txtEntradaDatos.Text.Substring(lintAux1, 1) = "?" Then
                                            e.Handled = True
                                        End If
                                    Next
                                Else
                                    For lintAux2 = 0 To txtEntradaDatos.Text.Trim.Length - 1
                                        If txtEntradaDatos.Text.Substring(lintAux2, 1) = "?" Then
                                            bandera = True
                                        End If
                                    Next
                                    If bandera = False Then
                                        e.Handled = True
                                    End If
                                End If
                            Else
                                If txtEntradaDatos.Text.Substring(lintAux, 1) = "?" Then
                                    If e.KeyChar = "?" Then
                                        e.Handled = True
                                    End If
                                End If
                            End If
                        Next
                        Exit Sub
                    End If
                    If IsNumeric(e.KeyChar) Then
                        If Asc(e.KeyChar) = 0 Then
                            e.Handled = True
                        Else
                            Exit Sub
                        End If
                    ElseIf InStr("0123456789ABCDEFGHIJKLMNÑOPQRSTUVWXYZabcdefghijklmnñopqrstuvwxyz- ", e.KeyChar) <> 0 Then
                        For lintAux4 = 0 To txtEntradaDatos.Text.Length - 1
                            If txtEntradaDatos.Text.Substring(lintAux4, 1) = "?" Then
                                bandera = True
                            End If
                        Next
                        If bandera = False Then
                            e.Handled = True
                        Else
                            Exit Sub
                        End If
                    Else

                        ' Any other character is rejected, except a "." when the text does not
                        ' already contain a ".".
                        If e.KeyChar = "." Then
                            For lintAux5 = 0 To txtEntradaDatos.Text.Length - 1
                                If txtEntradaDatos.Text.Substring(lintAux5, 1) = "." Then bandera = True
                            Next
                        Else
                            e.Handled = True
                        End If
                        If bandera Then e.Handled = True
                    End If
                    Exit Sub
                Else
                    ' On an empty box only "?" or "." may start the entry; every other non-numeric
                    ' key is rejected.
                    If e.KeyChar = "?" Then Exit Sub
                    If e.KeyChar = "." Then Exit Sub

                    e.Handled = True
                    Exit Sub
                End If
            End If

            ' A digit reaches this point. When TieneCaracteresEspeciales reports no special
            ' characters, the text is treated as a plain number and its length and decimals are
            ' limited. Otherwise only CampoNumerico with "" is applied.
            If Not lClsBase.TieneCaracteresEspeciales(txtEntradaDatos.Text) Then
                ' When the key is "." and the box is empty, "0" is written first and the caret
                ' moved after it, so the point follows a zero.
                If CStr(e.KeyChar) = "." And txtEntradaDatos.Text.Trim() = "" Then
                    txtEntradaDatos.Text = "0"
                    txtEntradaDatos.SelectionStart = txtEntradaDatos.Text.Trim().Length
                End If

                If Not lClsBase.TieneDecimal(txtEntradaDatos.Text) And txtEntradaDatos.Text.Trim.Length >= 9 And Not CStr(e.KeyChar) = "." Then
                    'Cuando no tiene decimal y la longitud del texto de la caja de texto es mayor a 9
                    'y no se ha oprimido el punto decimal se ejecuta esta linea de codigo
                    'Esto evita que el sistema efectue redondeos
                    lClsBase.CampoNumerico(e.KeyChar, "")
                Else
                    'Valida que se pueda capturar en la longitud de la caja de texto
                    lClsBase.CampoNumerico(e.KeyChar, ".")
                    ' Cantidad may replace the typed character so that the number fits 9 integer
                    ' digits. The decimal limit is lDecimales, or 3 when lDecimales compares equal
                    ' to Nothing. IIf evaluates both of its branches before choosing one.
                    e.KeyChar = lClsBase.Cantidad(txtEntradaDatos.Text, AscW(e.KeyChar), 9, IIf(lDecimales <> Nothing, lDecimales, 3), txtEntradaDatos.SelectionStart)
                End If
            Else
                lClsBase.CampoNumerico(e.KeyChar, "")
            End If

        Catch ex As Exception
            Throw New Exception("Error al tratar de mostrar la consulta de productos", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Runs before KeyDown and KeyPress for the same key. It handles delete mode, the function-key
    ''' modifiers, Enter (which adds or removes a product) and Escape.
    ''' </summary>
    Private Sub txtEntradaDatos_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles txtEntradaDatos.PreviewKeyDown
        Dim lstrCodigoRelacionado As String
        Dim lstrCadValidos As String = ""
        Dim lintContarCadValidos As Int32


        Try
            If grdVentasPendientes.Visible Then
                Exit Sub
            End If

            ' F4 is ignored while the text is only "?".
            If txtEntradaDatos.Text = "?" And e.KeyCode = Keys.F4 Then
                Exit Sub
            End If

            ' F3 clears the text only when delete mode is on and the text is not empty; in every
            ' case the caret is moved to the end.
            If e.KeyCode = Keys.F3 Then 'Suprimir producto
                If lSuprimeProducto And txtEntradaDatos.Text.Trim.Length > 0 Then
                    txtEntradaDatos.Text = ""
                End If

                txtEntradaDatos.SelectionStart = txtEntradaDatos.Text.Trim().Length

                Exit Sub
            End If

            'Cuando se supre toda la cadena de caracteres altiro se limpia todo el objeto de la captura de ventas
            If e.KeyCode = Keys.Delete And txtEntradaDatos.Text.Trim.Length = 0 And Not lSuprimeProducto Then
                btnSupr.Appearance.ForeColor = Color.IndianRed
                lSuprimeProducto = True
                Exit Sub
            ElseIf e.KeyCode = Keys.Delete And txtEntradaDatos.Text.Trim.Length = 0 And lSuprimeProducto Then
                InicializaObjetos()
                Exit Sub
            ElseIf e.KeyCode = Keys.Delete And txtEntradaDatos.Text.Trim.Length = 1 And lSuprimeProducto And txtEntradaDatos.SelectionStart = 0 Or e.KeyCode = Keys.Delete And txtEntradaDatos.SelectionLength = txtEntradaDatos.Text.Trim.Length Then
                'en el caso que el codigo tenga 1 solo caracter
                InicializaObjetos()
                Exit Sub
            End If


            If e.KeyCode = Keys.Back Then
                'El metodo txtEntradaDatos_KeyPress resuelve el backspace
                Exit Sub
            End If

            If (e.KeyCode = Keys.F4 Or e.KeyCode = Keys.F6 Or e.KeyCode = Keys.F7 Or e.KeyCode = Keys.F8) And Not lSuprimeProducto Then
                ' F4 on text that ends in "*" removes that final "*" and then resets the capture
                ' objects.
                If Microsoft.VisualBasic.Right(txtEntradaDatos.Text, 1) = "*" And e.KeyCode = Keys.F4 Then
                    txtEntradaDatos.Value = Mid(txtEntradaDatos.Text, 1, txtEntradaDatos.Text.Trim.Length - 1)
                    txtEntradaDatos.SelectionStart = txtEntradaDatos.Text.Trim.Length
                    InicializaObjetos()
                    Exit Sub
                End If
            End If

            ' Outside delete mode, ValidaTeclasFuncionProductos may rewrite the text for the
            ' pressed function key. Comparing the text before and after tells whether F4 changed
            ' anything; if it did, the F4 button is colored, and TextChanged restores the color
            ' once the text has no special characters.
            If Not lSuprimeProducto Then
                Dim lstrCodigo As String = txtEntradaDatos.Text
                lClsBase.ValidaTeclasFuncionProductos(e.KeyCode, txtEntradaDatos, txtEntradaDatos.SelectionStart)


                If txtEntradaDatos.Text <> lstrCodigo Then
                    If e.KeyCode = Keys.F4 Then
                        btnF4CantidadProductos.Appearance.ForeColor = Color.IndianRed
                    End If
                End If
            End If

            ' Enter on an empty box does nothing. LimpiarValores clears the values left from the
            ' previous entry before ObtieneValores fills prCodigoRelacionado, prCantidad, prPrecio
            ' and prPorcentajeDescuento.
            If e.KeyCode = Keys.Enter Then
                If txtEntradaDatos.Text = "" Then
                    Exit Sub
                End If


                Dim lintPosicion As Int32
                lClsBase.LimpiarValores()
                If grdConsulta.Visible Then
                    lstrCodigoRelacionado = ""
                    ' With the lookup open, text that starts with "?" uses only the code from the
                    ' selected grid row. Otherwise the prefix before the "?" is kept and the grid
                    ' code is appended. Example: "3*?caf" with row code "7501" gives "3*7501".
                    If txtEntradaDatos.Text.Substring(0, 1) = "?" Then
                        grdConsulta.Focus()
                        lstrCodigoRelacionado = grdConsulta.Item(grdConsulta.Row, "codigoRelacionado")

                        lClsBase.ObtieneValores(lstrCodigoRelacionado, lDecimales)

                    Else
                        For lintPosicion = 0 To txtEntradaDatos.Text.Trim.Length - 1
                            If txtEntradaDatos.Text.Substring(lintPosicion, 1) = "?" Then Exit For
                            lstrCodigoRelacionado = lstrCodigoRelacionado + txtEntradaDatos.Text.Substring(lintPosicion, 1)
                        Next
                        lstrCodigoRelacionado = lstrCodigoRelacionado + grdConsulta.Item(grdConsulta.Row, "codigoRelacionado")
                    End If
                    lClsBase.ObtieneValores(lstrCodigoRelacionado, lDecimales)
                Else
                    lClsBase.ObtieneValores(txtEntradaDatos.Text, lDecimales)
                End If

                With lClsBase
                    Select Case ValidaProducto(.prCodigoRelacionado, .prCantidad, .prPrecio, .prPorcentajeDescuento)
                        Case RespuestaValidaproducto.CodigoProductoNoExiste
                            txtEntradaDatos.Value = ""
                        Case RespuestaValidaproducto.NoSeCapturoCodigoProducto
                        Case RespuestaValidaproducto.ProductoAgregadoError

                        Case RespuestaValidaproducto.ProductoAgregadoOK
                            txtEntradaDatos.Value = ""
                        Case RespuestaValidaproducto.ProductoEliminadoError
                        Case RespuestaValidaproducto.ProductoEliminadoOK
                            txtEntradaDatos.Value = ""
                        Case RespuestaValidaproducto.CantidadDeProductosMuyGrande
                            txtEntradaDatos.Value = ""
                        Case RespuestaValidaproducto.ProductoNoEsGranel
                            mostrarMensaje(RespuestaValidaproducto.ProductoNoEsGranel)
                            txtEntradaDatos.Value = ""
                        Case RespuestaValidaproducto.ProductoNoAgregadoEsGratisCS
                            mostrarMensaje("El producto ya se encuentra en la pantalla de ventas como un producto sin costo por el programa de beneficios", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                            txtEntradaDatos.Value = ""
                    End Select

                    ' Whatever the outcome, the parsed values are cleared, the capture objects
                    ' reset and, if the sale has detail rows, grdProductos.Row is set to the
                    ' detail row count.
                    lClsBase.LimpiarValores()

                    InicializaObjetos()
                    With VentasDS1
                        If CType(VentasDS1.VentasDetDT.Rows.Count, Int32) > 0 Then
                            grdProductos.Row = VentasDS1.VentasDetDT.Rows.Count
                        End If
                    End With

                    txtEntradaDatos.Focus()

                End With

            End If
            ' Focus returns to the box after every key that did not exit earlier.
            txtEntradaDatos.Focus()
            ' Escape is handled the same way as in KeyPress: the lookup is closed and the text
            ' after the "?" is removed.
            If e.KeyCode = Keys.Escape Then
                grdConsulta.Visible = False
                If txtEntradaDatos.Text.Trim.Length > 0 Then
                    If txtEntradaDatos.Text.Substring(0, 1) = "?" Then
                        txtEntradaDatos.Text = ""
                    Else
                        For lintContarCadValidos = 0 To txtEntradaDatos.Text.Trim.Length - 1
                            If txtEntradaDatos.Text.Substring(lintContarCadValidos, 1) = "?" Then Exit For
                            lstrCadValidos = lstrCadValidos + txtEntradaDatos.Text.Substring(lintContarCadValidos, 1)
                        Next
                        txtEntradaDatos.Text = lstrCadValidos
                        grdConsulta.Visible = False
                        txtEntradaDatos.SelectionStart = txtEntradaDatos.Text.Trim.Length
                    End If
                End If
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Keeps the lookup grid in step with the text. The text after the "?" becomes a LIKE filter on
    ''' the DataField of grid column 2, applied to ldtlistadoProductos.DefaultView. Example:
    ''' "3*?caf" gives "[field] LIKE '*caf*'". The grid closes when the box is empty or has no "?".
    ''' </summary>
    Private Sub txtEntradaDatos_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEntradaDatos.TextChanged
        Dim bandera As Boolean
        Dim lintAux1 As Integer
        Dim lintAux As Integer

        Try

            If grdVentasPendientes.Visible Then Exit Sub
            If grdConsulta.Visible Then

                If txtEntradaDatos.Text.Trim.Length > 0 Then
                    For lintAux = 0 To txtEntradaDatos.Text.Trim.Length - 1
                        If txtEntradaDatos.Text.Substring(lintAux, 1) = "?" Then

                            Dim filterBuilder As New System.Text.StringBuilder
                            Dim dataColumn As C1.Win.C1TrueDBGrid.C1DataColumn = grdConsulta.Columns(2)
                            If txtEntradaDatos.Text.Substring(lintAux, 1) = "?" Then
                                dataColumn.FilterText = txtEntradaDatos.Text.Substring(lintAux + 1, txtEntradaDatos.Text.Length - (lintAux + 1))
                            Else
                                dataColumn.FilterText = txtEntradaDatos.Text.Substring(lintAux, txtEntradaDatos.Text.Length - lintAux)
                            End If
                            ' Single quotes in the search text are doubled so they stay inside the
                            ' quoted pattern of the RowFilter expression.
                            filterBuilder.Append("[" & dataColumn.DataField & "] LIKE '*" & dataColumn.FilterText.Replace("'", "''") & "*'")

                            ldtlistadoProductos.DefaultView.RowFilter = filterBuilder.ToString
                        End If
                    Next
                Else
                    grdConsulta.Visible = False
                End If

                For lintAux1 = 0 To txtEntradaDatos.Text.Trim.Length - 1
                    If txtEntradaDatos.Text.Substring(lintAux1, 1) = "?" Then bandera = True
                Next

                If Not bandera Then grdConsulta.Visible = False

            End If

            ' Once the text has no special characters, the F4 button goes back to the normal text
            ' color set in PreviewKeyDown.
            If Not lClsBase.TieneCaracteresEspeciales(txtEntradaDatos.Text) Then


                btnF4CantidadProductos.ForeColor = SystemColors.ControlText
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub tmrHora_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrHora.Tick
        Try
            ' Shows the register opening date, not the current time, as day/abbreviated month/year
            ' in upper case; the month abbreviation follows the current culture.
            lblFechaHora.Text = lFechaApertura.ToString("dd/MMM/yyyy").Trim.ToUpper
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the code from the selected lookup row the same way Enter does in PreviewKeyDown and
    ''' sends it to ValidaProducto. Unlike Enter, the text is kept when CodigoProductoNoExiste is
    ''' returned.
    ''' </summary>
    Private Sub grdConsulta_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdConsulta.DoubleClick
        Dim lstrCodigoRelacionado As String = ""
        Dim lintPosicion As Int32

        Try

            lClsBase.LimpiarValores()
            ' On an empty box Substring(0, 1) throws, and the Catch below shows that exception to
            ' the user.
            If txtEntradaDatos.Text.Substring(0, 1) <> "?" Then
                For lintPosicion = 0 To txtEntradaDatos.Text.Trim.Length - 1
                    If txtEntradaDatos.Text.Substring(lintPosicion, 1) = "?" Then Exit For
                    lstrCodigoRelacionado = lstrCodigoRelacionado + txtEntradaDatos.Text.Substring(lintPosicion, 1)

                Next
                lstrCodigoRelacionado = lstrCodigoRelacionado + grdConsulta.Item(grdConsulta.Row, "codigoRelacionado")
            Else
                lstrCodigoRelacionado = grdConsulta.Item(grdConsulta.Row, "codigoRelacionado")
            End If

            lClsBase.ObtieneValores(lstrCodigoRelacionado, lDecimales)
            With lClsBase

                Select Case ValidaProducto(.prCodigoRelacionado, .prCantidad, .prPrecio, .prPorcentajeDescuento)
                    Case RespuestaValidaproducto.CodigoProductoNoExiste
                    Case RespuestaValidaproducto.NoSeCapturoCodigoProducto
                    Case RespuestaValidaproducto.ProductoAgregadoError
                    Case RespuestaValidaproducto.ProductoAgregadoOK
                        txtEntradaDatos.Value = ""
                    Case RespuestaValidaproducto.ProductoEliminadoError
                    Case RespuestaValidaproducto.ProductoEliminadoOK
                        txtEntradaDatos.Value = ""
                    Case RespuestaValidaproducto.CantidadDeProductosMuyGrande
                        txtEntradaDatos.Value = ""
                    Case RespuestaValidaproducto.ProductoNoEsGranel
                        mostrarMensaje(RespuestaValidaproducto.ProductoNoEsGranel)
                        txtEntradaDatos.Value = ""
                    Case RespuestaValidaproducto.ProductoNoAgregadoEsGratisCS
                        mostrarMensaje("El producto ya se encuentra en la pantalla de ventas como un producto sin costo por el programa de beneficios", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                        txtEntradaDatos.Value = ""
                End Select

                lClsBase.LimpiarValores()
                InicializaObjetos()
                With VentasDS1
                    If CType(VentasDS1.VentasDetDT.Rows.Count, Int32) > 0 Then
                        grdProductos.Row = VentasDS1.VentasDetDT.Rows.Count
                    End If
                End With
                txtEntradaDatos.Focus()

            End With

        Catch ex As Exception
            ' Errors here are shown to the user, while KeyPress and PreviewKeyDown rethrow them.
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdConsulta_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdConsulta.KeyDown
        Try


        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

End Class
