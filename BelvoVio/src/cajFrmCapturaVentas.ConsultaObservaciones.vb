' Part of the sales capture form: it handles keys pressed in the lookup grid grdConsulta and saves
' the current sale as a pending sale with observations. Typing and deleting in the grid is
' forwarded to txtEntradaDatos. Enter builds a product code from that text and the selected grid
' row, parses it with lClsBase.ObtieneValores and passes it to ValidaProducto. The observations
' accept button copies VentasDS1.VentasDetDT into ldtVentasPendientesDet inside a transaction on
' lcnConexion. When HayVenta is set, it also reloads the selected pending ticket into the capture
' screen, deletes that ticket and rebuilds the ticket tabs.
Partial Public Class cajFrmCapturaVentas
    Inherits cnfFrmBase

#Region "Declaraciones"

    ''Declaracion de Objetos

    'Observaciones

    'Agregado para validar el evento del dropdown

    'Se usa para revisar si el producto está dentro de la promoción de programa de lealtad

#End Region

    ''' <summary>
    ''' Lets the user keep typing a search while the grid has focus: letters are moved into
    ''' txtEntradaDatos, so the grid never holds its own search text.
    ''' </summary>
    Private Sub grdConsulta_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles grdConsulta.KeyPress
        Try
            If Char.IsLetter(e.KeyChar) = True Then
                ' The caret is set to the end both before and after focusing, and again after
                ' appending, so the focus change never leaves the insertion point mid-text.
                txtEntradaDatos.SelectionStart = txtEntradaDatos.Text.Trim.Length
                txtEntradaDatos.Focus()
                txtEntradaDatos.SelectionStart = txtEntradaDatos.Text.Trim.Length
                ' The key character is appended by hand rather than passed on, so the grid does
                ' not also process it.
                txtEntradaDatos.Text = txtEntradaDatos.Text & e.KeyChar
                txtEntradaDatos.SelectionStart = txtEntradaDatos.Text.Trim.Length
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Backspace, Enter and Escape in the grid all act on txtEntradaDatos, which holds the lookup
    ''' text; a leading "?" in it marks a grid search.
    ''' </summary>
    Private Sub grdConsulta_PreviewKeyDown(sender As Object, e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles grdConsulta.PreviewKeyDown
        Dim lCodigoRelacionado As String
        Dim lIndice As Integer
        Try
            'Si se presiona la tecla borrar caracter, significa que se está haciendo una búsqueda en el grid
            If e.KeyCode = Keys.Back Then
                txtEntradaDatos.Focus()
                txtEntradaDatos.SelectionStart = txtEntradaDatos.Text.Trim.Length
                ' Removes the last non-trailing-space character, mirroring the letter appending
                ' done in grdConsulta_KeyPress.
                txtEntradaDatos.Text = txtEntradaDatos.Text.Remove(txtEntradaDatos.Text.Trim.Length - 1)
                txtEntradaDatos.SelectionStart = txtEntradaDatos.Text.Trim.Length
            End If

            'Si se presiona la tecla enter significa que ya lanzó un producto o es una selección del grid
            If e.KeyCode = Keys.Return Then
                ' The code is assembled in this variable, so it starts empty for each Enter.
                lCodigoRelacionado = ""

                ' lClsBase holds parsed quantity, price and discount values, so it is cleared
                ' before ObtieneValores fills it again.
                lClsBase.LimpiarValores()

                'Valida el primer caracter..
                If txtEntradaDatos.Text.Substring(0, 1) <> "?" Then
                    ' Copies the characters typed before the first "?", such as a quantity prefix;
                    ' for "3*?asp" this keeps "3*".
                    For lIndice = 0 To txtEntradaDatos.Text.Trim.Length - 1
                        If txtEntradaDatos.Text.Substring(lIndice, 1) = "?" Then
                            Exit For
                        End If
                        lCodigoRelacionado = lCodigoRelacionado + txtEntradaDatos.Text.Substring(lIndice, 1)
                    Next
                    ' The selected row's related code is appended to the prefix, so "3*" and row
                    ' code 7501 become "3*7501".
                    lCodigoRelacionado = lCodigoRelacionado + grdConsulta.Item(grdConsulta.Row, "codigoRelacionado")
                Else
                    ' With a leading "?" the whole text was a search, so only the selected row's
                    ' code is used.
                    lCodigoRelacionado = CType(grdConsulta.Item(grdConsulta.Row, "codigoRelacionado"), Object)
                End If
                ' Parses the composed text into lClsBase's properties, using lDecimales for
                ' precision.
                lClsBase.ObtieneValores(lCodigoRelacionado, lDecimales)

                With lClsBase
                    ' Results that only clear the entry box mean the product was handled; the
                    ' empty cases leave the typed text so the user can correct it.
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
                    ' After any result the parsed values and form objects are reset, ready for the
                    ' next capture.
                    lClsBase.LimpiarValores()
                    Me.InicializaObjetos()
                    With Me.VentasDS1
                        ' Moves the product grid to the row count, which is only done when the
                        ' sale has at least one detail row.
                        If .VentasDetDT.Rows.Count > 0 Then
                            grdProductos.Row = .VentasDetDT.Rows.Count
                        End If
                    End With
                End With
                txtEntradaDatos.Focus()
            End If

            If e.KeyCode = Keys.Escape Then
                ' Escape only clears the entry box when it holds a "?" search, so an ordinary
                ' typed code is kept.
                If txtEntradaDatos.Text.Substring(0, 1) = "?" Then
                    txtEntradaDatos.Text = ""
                    txtEntradaDatos.Focus()
                End If
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the current sale as a pending sale, with quantities, a subtotal and the observations,
    ''' all within one transaction.
    ''' </summary>
    Private Sub btnObservacionesAceptar_Click(sender As Object, e As System.EventArgs) Handles btnObservacionesAceptar.Click
        Try

            ' Text that is blank after trimming is stored as an empty string.
            If txtObservaciones.Text.Trim.Length > 0 Then
                textoObservaciones = txtObservaciones.Text
            Else
                textoObservaciones = ""
            End If

            pnlObservaciones.Visible = False
            ' The transaction opened here is committed after AfectarVentasPendientes, or rolled
            ' back in the Catch.
            lcnConexion.BeginTran()


            Dim ldr As ModuloVentas.VentasDS.VentasDetDTRow
            ' The sequence number given to each pending detail row starts at 1 and goes up by one
            ' per copied row.
            Dim lContador As Integer = 1
            Dim lSubtotal As Double = 0.0

            ' For example, one normal row with precioPublicoVenta 10 and cantidad 3 adds 30 to
            ' lSubtotal, and one loyalty row with price 5 and piezasPorComprar 2 adds 10, giving
            ' 40.
            For Each ldr In VentasDS1.VentasDetDT
                With ldr


                    ''Si existen productos que fueron agregados por el programa de lealtad (gratis), no se agregan al cliente como productos de la venta
                    Dim dr() As DataRow
                    ' A product found in the loyalty program table is saved with the quantity from
                    ' its piezasPorComprar, not the quantity shown in the sale.
                    If ldtProductosProgramaLealtad.Rows.Count > 0 Then
                        ' Single quotes in the code are doubled so the value stays one literal in
                        ' the DataTable.Select filter.
                        dr = ldtProductosProgramaLealtad.Select("codigoRelacionado = '" & .codigoRelacionado.Replace("'", "''") & "'")
                        If dr.Length > 0 Then
                            'En el caso de venta de granel, el dato precioPublicoVenta representado en el DR es
                            'el precio unitario real del producto (a granel).
                            ldtVentasPendientesDet.AddventasPendientesDetRow(0,
                                                                        .codigoProducto,
                                                                        lContador,
                                                                        .codigoRelacionado,
                                                                        .descripcion,
                                                                        CType(dr(0)("piezasPorComprar"), Integer),
                                                                        .precioUnitario,
                                                                        .porcentajeDescuento,
                                                                        .importeDescuento,
                                                                        .importeCopago,
                                                                        .codigoTasaIVA,
                                                                        .porcentajeTasaIVA,
                                                                        .importeTasaIVA,
                                                                        .costoUnitario,
                                                                        .importeComision)
                            ' The subtotal uses the same quantity that was saved for the row, here
                            ' piezasPorComprar.
                            lSubtotal += .precioPublicoVenta * dr(0)("piezasPorComprar")
                            lContador = lContador + 1
                        Else
                            ldtVentasPendientesDet.AddventasPendientesDetRow(0,
                                                                          .codigoProducto,
                                                                                      lContador,
                                                                          .codigoRelacionado,
                                                                          .descripcion,
                                                                          .cantidad,
                                                                          .precioUnitario,
                                                                          .porcentajeDescuento,
                                                                          .importeDescuento,
                                                                          .importeCopago,
                                                                          .codigoTasaIVA,
                                                                          .porcentajeTasaIVA,
                                                                          .importeTasaIVA,
                                                                          .costoUnitario,
                                                                          .importeComision)
                            lContador = lContador + 1
                            lSubtotal += .precioPublicoVenta * .cantidad
                        End If
                    Else
                        ldtVentasPendientesDet.AddventasPendientesDetRow(0,
                                                                         .codigoProducto,
                                                                         lContador,
                                                                         .codigoRelacionado,
                                                                         .descripcion,
                                                                         .cantidad,
                                                                         .precioUnitario,
                                                                         .porcentajeDescuento,
                                                                         .importeDescuento,
                                                                         .importeCopago,
                                                                         .codigoTasaIVA,
                                                                         .porcentajeTasaIVA,
                                                                         .importeTasaIVA,
                                                                         .costoUnitario,
                                                                         .importeComision)
                        lContador = lContador + 1
                        lSubtotal += .precioPublicoVenta * .cantidad

                    End If
                End With
            Next

            ' Stores the header as type "C" for lCodigoCliente at the configured branch and
            ' opening date, with the detail rows built above.
            Dim lResultado As Boolean = lclsVentas.AfectarVentasPendientes(0, lClsConfiguracionGeneral.prCodigoSucursal, lFechaApertura, "C", lCodigoCliente, lSubtotal, textoObservaciones, ldtVentasPendientesDet)
            ' The commit happens whatever lResultado returns; the result only decides the screen
            ' updates below.
            lcnConexion.CommitTran()
            If lResultado = True Then
                ' With HayVenta set, the selected pending ticket is loaded into the capture screen
                ' after the current sale has been saved.
                If HayVenta = True Then
                    mostrarMensaje(41)
                    Me.Limpiar()
                    'Traer los productos y ligarlos al grid  
                    'NOTA: Recordemos que al cargar la forma, se trajeron solo los productos del último
                    '      ticket generado.  Para obtener los productos de la nueva venta se necesita traer de la BD
                    '      los productos y reconstruir la estructura de la tabla de ventasPendientesDet
                    lclsVentas.FillDataVentasPendientesDet(grdVentasPendientes.Item(grdVentasPendientes.Row, "noTicket"), lClsConfiguracionGeneral.prCodigoSucursal, ldtVentasPendientesDet, 1)
                    If ldtVentasPendientesDet.Rows.Count > 0 Then
                        Dim ldrVentasPendientesDet As ModuloVentas.VentasDS.ventasPendientesDetRow
                        For Each ldrVentasPendientesDet In ldtVentasPendientesDet
                            With ldrVentasPendientesDet
                                lClsBase.LimpiarValores()
                                ' A positive quantity is sent as "quantity*code", the same form
                                ' the entry box accepts, so ObtieneValores reads the quantity;
                                ' otherwise only the code is sent.
                                If .cantidad > 0 Then
                                    lClsBase.ObtieneValores(CType(.cantidad, String) & "*" & .codigoRelacionado, lDecimales)
                                Else
                                    lClsBase.ObtieneValores(.codigoRelacionado, lDecimales)
                                End If
                                ' Each pending row goes through ValidaProducto, the same path used
                                ' for keyboard capture, with its saved price and discount.
                                Select Case ValidaProducto(.codigoRelacionado, .cantidad, .precioUnitario, .porcentajeDescuento)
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

                                    Case RespuestaValidaproducto.ProductoNoAgregadoEsGratisCS
                                        mostrarMensaje("El producto ya se encuentra en la pantalla de ventas como un producto sin costo por el programa de beneficios", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                                        txtEntradaDatos.Value = ""

                                End Select
                            End With
                        Next
                    End If

                    'Al finalizar se eliminan los registros guardados como ventas pendientes
                    lclsVentas.EliminaVentas(grdVentasPendientes.Item(grdVentasPendientes.Row, "noTicket"), lClsConfiguracionGeneral.prCodigoSucursal, CType(lFechaApertura.ToString("dd/MMM/yyyy").Trim, Date), 2)

                    'Y actualizamos los ticket en grid y tabcontrol
                    ldtVentasPendientesDet.Rows.Clear()
                    ' The header table and the tabs are cleared first so that the reload below
                    ' does not duplicate tickets.
                    ldtVentasPendientesCab.Clear()
                    Me.tabVentasPendientes.Tabs.Clear()
                    ' The tabs are rebuilt from the pending headers read back after the ticket was
                    ' deleted.
                    lclsVentas.FillDataVentasPendientesCab(0, lClsConfiguracionGeneral.prCodigoSucursal, ldtVentasPendientesCab, 1)
                    If ldtVentasPendientesCab.Rows.Count > 0 Then
                        Dim ldrVentasPendientesCab As ModuloVentas.VentasDS.ventasPendientesCabRow
                        For Each ldrVentasPendientesCab In ldtVentasPendientesCab
                            With ldrVentasPendientesCab
                                ' Each tab's key is "Ticket" followed by the ticket number, and
                                ' its caption has a space between the two.
                                Me.tabVentasPendientes.Tabs.Add("Ticket" & .noTicket, "Ticket " & .noTicket)
                            End With
                        Next
                    End If
                Else
                    ' Without HayVenta the current sale is only saved and the screen cleared; no
                    ' pending ticket is loaded.
                    mostrarMensaje(41)
                    Me.Limpiar()
                End If

            End If
            ' HayVenta is reset after a run that ends without an exception, so the next save does
            ' not reload a ticket unless the flag is set again.
            HayVenta = False

        Catch ex As Exception
            ' Undoes the pending-sale writes made since BeginTran.
            lcnConexion.RollbackTran()
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps focus in the observations box while the panel is used, so the accept button is the
    ''' only way to leave it.
    ''' </summary>
    Private Sub txtObservaciones_LostFocus(sender As Object, e As System.EventArgs) Handles txtObservaciones.LostFocus
        Try
            ' Focus is allowed to move only when it is going to btnObservacionesAceptar; any other
            ' target sends it back.
            If Me.ActiveControl.Name <> btnObservacionesAceptar.Name Then
                txtObservaciones.Focus()
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

End Class
