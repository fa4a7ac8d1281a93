' Loads a parked sales ticket into the current sale and handles editing of the amount column in
' the payment grid. Double-clicking a pending ticket reads its detail rows and checks the ticket's
' customer. If the customer is accepted, it replays each row through ValidaProducto, deletes the
' pending ticket and rebuilds the ticket tabs from the reloaded headers. The two payment-grid
' handlers share the lAbortaAfterColEdit and lPresionaEscape flags with the rest of the form.
' BeforeColEdit turns the amount into plain editable text. AfterColEdit decides the final amount,
' reformats it with thousands separators, reduces the remaining-total label and calls
' CalculaPagos.
Imports ModuloVentas
Imports ModuloCatalogos

Partial Public Class cajFrmCapturaVentas
    Inherits BelvoVio.cnfFrmBase

    'Declaracion del objeto de negocio

    'Bandera para indicar si se activan los eventos BeforeColEdit y AfterColEdit

    'Se usara para indicar si se capturo esape en el TextBox

    'Se usara para guardar el valor anterior de cantidad

    Private Sub grdVentasPendientes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdVentasPendientes.DoubleClick
        ' Any exception ends in the Catch, which only shows the message. Steps already done stay
        ' done, such as cleared sale tables or a changed customer.
        Try
            'Necesitamos verificar si se encuentra vacia la lista de ventas
            'si hay info en el grid de detalle de venta, le preguntanos
            'al cajero (operador) si no dibuja como pendiente
            'si es 1 = Si, recupera los datos de la venta si la cancela sale y no hace nada
            Dim lImporteCopagoVenta As Double = 0

            ' Holds the customer code read from the pending grid as text. CInt converts it later,
            ' and a non-numeric value throws into the Catch.
            Dim lCodigoClienteAux As String ''variable que guardara el codigo del cliente
            ' Saved customer code, used to return to the previous customer when the ticket's
            ' customer is rejected.
            Dim lCodigoClienteAnterior As Integer

            ' Saved copay percentage, restored together with the code, copay amount and price type
            ' when a credit customer is rejected.
            Dim lPorcentajeCopagoAux As Double = 0

            ' Saved price type of the current sale, restored on rejection.
            Dim lTipoPrecioAuxiliar As String = ""

            Dim lbRespuesta As Boolean = False

            ' The snapshot is taken before any branch touches the shared fields, so every restore
            ' below returns to the state the sale had when the row was double-clicked.
            lCodigoClienteAnterior = lCodigoCliente
            lImporteCopagoVenta = lImporteCopago
            lPorcentajeCopagoAux = lPorcentajeCopago
            lTipoPrecioAuxiliar = lTipoPrecio

            ' With no pending headers loaded, a double-click does nothing.
            If ldtVentasPendientesCab.Rows.Count > 0 Then
                ' A sale already in progress means the operator must decide what happens to it
                ' before another ticket can be loaded.
                If VentasDS1.VentasDetDT.Rows.Count > 0 Then
                    HayVenta = True
                    ' Yes hides the grid and sends the operator to the observations panel without
                    ' loading the ticket. No discards the current sale and loads the selected
                    ' ticket. Cancel returns to the grid. Abort, Retry and Ignore do nothing.
                    Select Case mostrarMensaje(mensajes.msgCambioTicketsPartidaEnCurso)
                        Case Windows.Forms.DialogResult.Yes
                            grdVentasPendientes.Visible = False
                            pnlObservaciones.Visible = True
                            txtObservaciones.Focus()
                        Case Windows.Forms.DialogResult.No
                            grdVentasPendientes.Visible = False
                            ' Both sale tables are emptied before the replay, so the loaded
                            ' ticket's rows are not mixed with the discarded sale.
                            VentasDS1.VentasDetDT.Rows.Clear()
                            VentasDS1.VentasCabDT.Rows.Clear()
                            ' Fills ldtVentasPendientesDet with the detail rows of the ticket
                            ' number in the grid's current row for this branch.
                            lclsVentas.FillDataVentasPendientesDet(CInt(grdVentasPendientes(grdVentasPendientes.Row, "noTicket")), lClsConfiguracionGeneral.prCodigoSucursal, ldtVentasPendientesDet, 1)
                            ' An empty detail table skips the customer checks and the replay, but
                            ' the ticket is still deleted and the tabs rebuilt below.
                            If ldtVentasPendientesDet.Rows.Count > 0 Then
                                'Obtenemos info delcliente y la mandamos
                                'con la funcion revisainfocliente
                                lCodigoClienteAux = grdVentasPendientes(grdVentasPendientes.Row, "codigoCliente")
                                ' A fresh Clientes object is created for each lookup, so hayDatos
                                ' and prUnRegistro reflect only this customer.
                                lclsClientes = New ModuloCatalogos.Clientes(lcnConexion)
                                lclsClientes.FillData(CInt(lCodigoClienteAux), lClsConfiguracionGeneral.prCodigoSucursal)
                                ' The ticket's customer no longer exists. Only the customer code
                                ' is put back and reloaded here; copay and price type keep their
                                ' current values, and the replay still continues.
                                If Not lclsClientes.hayDatos Then
                                    mostrarMensaje(msgClienteEliminado)
                                    lCodigoCliente = lCodigoClienteAnterior
                                    lclsClientes = New ModuloCatalogos.Clientes(lcnConexion)
                                    lclsClientes.FillData(lCodigoCliente, lClsConfiguracionGeneral.prCodigoSucursal)
                                Else
                                    ' The code is taken from the loaded record, not from the grid
                                    ' text.
                                    lCodigoCliente = CInt(lclsClientes.prUnRegistro(Clientes.campo.codigoCliente))
                                    ' Permission "R" is handled as a credit customer and "C" as a
                                    ' cash customer.
                                    If lclsClientes.prUnRegistro(Clientes.campo.permisoEspecial) = "R" Then
                                        ''******************************EL CLIENTE SE SUPONE ES DE CREDITO************** 
                                        If CBool(lclsClientes.prInformacionCredito(Clientes.credito.Estado)) Then
                                            'Si el crédito está activo, revisa algunos datos
                                            'Si tiene una venta pendiente
                                            mostrarMensaje(msgClienteNoLegibleTicketVentasPendientes)
                                            ' All four saved values are restored and the previous
                                            ' customer is reloaded. The sub then exits, so the
                                            ' ticket is neither replayed nor deleted, while the
                                            ' current sale's rows have already been cleared above.
                                            lCodigoCliente = lCodigoClienteAnterior
                                            lImporteCopago = lImporteCopagoVenta
                                            lPorcentajeCopago = lPorcentajeCopagoAux
                                            lTipoPrecio = lTipoPrecioAuxiliar
                                            lclsClientes = New ModuloCatalogos.Clientes(lcnConexion)
                                            lclsClientes.FillData(lCodigoCliente, lClsConfiguracionGeneral.prCodigoSucursal)
                                            btnCambiarCliente.Appearance.ForeColor = SystemColors.ControlText
                                            Exit Sub
                                        Else
                                            ' For a credit customer whose credit is not active,
                                            ' the sale takes the customer's own price type.
                                            lTipoPrecio = lclsClientes.prUnRegistro(Clientes.campo.tipoPrecio)
                                            If lbRespuesta Then
                                                lCodigoCliente = lCodigoClienteAnterior
                                                lImporteCopago = lImporteCopagoVenta
                                                lPorcentajeCopago = lPorcentajeCopagoAux
                                                lTipoPrecio = lTipoPrecioAuxiliar
                                                lclsClientes = New ModuloCatalogos.Clientes(lcnConexion)
                                                lclsClientes.FillData(lCodigoCliente, lClsConfiguracionGeneral.prCodigoSucursal)
                                                btnCambiarCliente.Appearance.ForeColor = SystemColors.ControlText
                                                Exit Sub
                                            End If
                                        End If
                                    ElseIf lclsClientes.prUnRegistro(Clientes.campo.permisoEspecial) = "C" Then
                                        ' A cash customer gets a new empty
                                        ' lDTContenidoDatosVentas, zero copay and an empty price
                                        ' type.
                                        lDTContenidoDatosVentas = New DataTable
                                        lImporteCopago = 0
                                        lPorcentajeCopago = 0
                                        lTipoPrecio = ""
                                    End If
                                    'Coloca los datos del cliente
                                    lblNombreCliente.Text = lclsClientes.prUnRegistro(Clientes.campo.nombreRazonSocial)
                                    ' IIf maps only "C" to "Contado". Any other permission value,
                                    ' including "R", shows "Crédito" and sets lTipoVenta to "R".
                                    lblTipoVenta.Text = IIf(lclsClientes.prUnRegistro(Clientes.campo.permisoEspecial) = "C", "Contado", "Crédito")
                                    lTipoVenta = IIf(lclsClientes.prUnRegistro(Clientes.campo.permisoEspecial) = "C", "C", "R")
                                End If
                                ''---LEE EL CONTENIDO DEL RENGLON
                                For Each lrRenglon As VentasDS.ventasPendientesDetRow In ldtVentasPendientesDet.Rows
                                    ' Each parked row is fed back through the same product entry
                                    ' path as typed input, so prices, discounts and benefit rules
                                    ' are checked again.
                                    With lrRenglon
                                        ' Clears the parser state left by the previous row before
                                        ' parsing this one.
                                        lClsBase.LimpiarValores()
                                        If .cantidad > 0 Then
                                            ' A positive quantity is passed as quantity*code. For
                                            ' example, quantity 3 and code 7501 give "3*7501". A
                                            ' zero or negative quantity passes the code alone.
                                            lClsBase.ObtieneValores(.cantidad & "*" & .codigoRelacionado, lDecimales)
                                        Else
                                            lClsBase.ObtieneValores(.codigoRelacionado, lDecimales)
                                        End If

                                        ' ValidaProducto receives the stored code, quantity, unit
                                        ' price and discount. Rows that fail (unknown code, no
                                        ' code, add or delete error) are passed over silently, so
                                        ' they are left out of the rebuilt sale.
                                        Select Case ValidaProducto(.codigoRelacionado, .cantidad, .precioUnitario, .porcentajeDescuento)
                                            Case RespuestaValidaproducto.CodigoProductoNoExiste
                                            Case RespuestaValidaproducto.NoSeCapturoCodigoProducto
                                            Case RespuestaValidaproducto.ProductoAgregadoError
                                            Case RespuestaValidaproducto.ProductoAgregadoOK
                                                ' On success the entry box is emptied, as it is
                                                ' after a typed product.
                                                txtEntradaDatos.Value = ""
                                            Case RespuestaValidaproducto.ProductoEliminadoError
                                            Case RespuestaValidaproducto.ProductoEliminadoOK
                                                txtEntradaDatos.Value = ""
                                            Case RespuestaValidaproducto.CantidadDeProductosMuyGrande
                                                txtEntradaDatos.Value = ""
                                            Case RespuestaValidaproducto.ProductoNoAgregadoEsGratisCS
                                                ' Shown once for each row that is already present as
                                                ' a free benefit item. That row is not added again.
                                                mostrarMensaje("El producto ya se encuentra en la pantalla de ventas como un producto sin costo por el programa de beneficios", _
                                                                cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                                                txtEntradaDatos.Value = ""
                                        End Select
                                    End With
                                Next
                            End If
                            ' Deletes the pending ticket for this branch, passing the opening date
                            ' as "dd/MMM/yyyy". The month abbreviation in that string follows the
                            ' current culture.
                            lclsVentas.EliminaVentas(CInt(grdVentasPendientes(grdVentasPendientes.Row, "noTicket")), lClsConfiguracionGeneral.prCodigoSucursal, lFechaApertura.ToString("dd/MMM/yyyy").Trim, 2)
                            ldtVentasPendientesDet.Rows.Clear()
                            ' Clearing the header table and the tabs together keeps the tabs in
                            ' step with the headers reloaded next.
                            ldtVentasPendientesCab.Clear()
                            tabVentasPendientes.Tabs.Clear()
                            ' Reloads every pending header for the branch (ticket 0) and creates
                            ' one tab per ticket. For example, ticket 15 gives key "Ticket15" and
                            ' caption "Ticket 15".
                            lclsVentas.FillDataVentasPendientesCab(0, lClsConfiguracionGeneral.prCodigoSucursal, ldtVentasPendientesCab, 1)
                            If ldtVentasPendientesCab.Rows.Count > 0 Then
                                For Each lkrow As VentasDS.ventasPendientesCabRow In ldtVentasPendientesCab.Rows
                                    tabVentasPendientes.Tabs.Add("Ticket" & lkrow.noTicket, "Ticket " & lkrow.noTicket)
                                Next
                            End If
                            ' The sale in progress is now the loaded ticket, so the flag set
                            ' before the prompt is cleared.
                            HayVenta = False
                            txtEntradaDatos.Focus()
                        Case Windows.Forms.DialogResult.Cancel
                            ' Cancel leaves the current sale untouched and puts the selection back
                            ' on the first pending ticket.
                            pnlObservaciones.Visible = False
                            grdVentasPendientes.Focus()
                            grdVentasPendientes.Row = 0
                        Case Windows.Forms.DialogResult.Abort
                        Case Windows.Forms.DialogResult.Retry
                        Case Windows.Forms.DialogResult.Ignore
                    End Select
                Else
                    ' No sale in progress: the ticket loads directly, without prompting and
                    ' without clearing the sale tables. The steps match the No branch, except that
                    ' HayVenta is not changed.
                    grdVentasPendientes.Visible = False
                    ' The ticket number again comes from the grid's current row, which is the row
                    ' that was double-clicked.
                    lclsVentas.FillDataVentasPendientesDet(CInt(grdVentasPendientes(grdVentasPendientes.Row, "noTicket")), lClsConfiguracionGeneral.prCodigoSucursal, ldtVentasPendientesDet, 1)
                    If ldtVentasPendientesDet.Rows.Count > 0 Then
                        'Obtenemos info delcliente y la mandamos
                        'con la funcion revisainfocliente
                        lCodigoClienteAux = grdVentasPendientes(grdVentasPendientes.Row, "codigoCliente")
                        lclsClientes = New ModuloCatalogos.Clientes(lcnConexion)
                        lclsClientes.FillData(CInt(lCodigoClienteAux), lClsConfiguracionGeneral.prCodigoSucursal)
                        ' A missing customer keeps the previous customer code and reloads it. The
                        ' replay of the ticket's rows still goes on.
                        If Not lclsClientes.hayDatos Then
                            mostrarMensaje(msgClienteEliminado)
                            lCodigoCliente = lCodigoClienteAnterior
                            lclsClientes = New ModuloCatalogos.Clientes(lcnConexion)
                            lclsClientes.FillData(lCodigoCliente, lClsConfiguracionGeneral.prCodigoSucursal)
                        Else
                            lCodigoCliente = CInt(lclsClientes.prUnRegistro(Clientes.campo.codigoCliente))
                            ' Same "R" credit and "C" cash split as in the branch above.
                            If lclsClientes.prUnRegistro(Clientes.campo.permisoEspecial) = "R" Then
                                ''******************************EL CLIENTE SE SUPONE ES DE CREDITO************** 
                                If CBool(lclsClientes.prInformacionCredito(Clientes.credito.Estado)) Then
                                    'Si el crédito está activo, revisa algunos datos
                                    'Si tiene una venta pendiente
                                    mostrarMensaje(msgClienteNoLegibleTicketVentasPendientes)
                                    ' A rejected credit customer restores all saved values and
                                    ' exits. The pending ticket stays in place.
                                    lCodigoCliente = lCodigoClienteAnterior
                                    lImporteCopago = lImporteCopagoVenta
                                    lPorcentajeCopago = lPorcentajeCopagoAux
                                    lTipoPrecio = lTipoPrecioAuxiliar
                                    lclsClientes = New ModuloCatalogos.Clientes(lcnConexion)
                                    lclsClientes.FillData(lCodigoCliente, lClsConfiguracionGeneral.prCodigoSucursal)
                                    btnCambiarCliente.Appearance.ForeColor = SystemColors.ControlText
                                    Exit Sub
                                Else
                                    ' The inactive-credit customer's price type is applied before
                                    ' the rows are replayed, so replayed products are validated
                                    ' under that type.
                                    lTipoPrecio = lclsClientes.prUnRegistro(Clientes.campo.tipoPrecio)
                                    If lbRespuesta Then
                                        lCodigoCliente = lCodigoClienteAnterior
                                        lImporteCopago = lImporteCopagoVenta
                                        lPorcentajeCopago = lPorcentajeCopagoAux
                                        lTipoPrecio = lTipoPrecioAuxiliar
                                        lclsClientes = New ModuloCatalogos.Clientes(lcnConexion)
                                        lclsClientes.FillData(lCodigoCliente, lClsConfiguracionGeneral.prCodigoSucursal)
                                        btnCambiarCliente.Appearance.ForeColor = SystemColors.ControlText
                                        Exit Sub
                                    End If
                                End If
                            ElseIf lclsClientes.prUnRegistro(Clientes.campo.permisoEspecial) = "C" Then
                                ' Cash customer: the copay and price type are reset, as in the
                                ' branch above.
                                lDTContenidoDatosVentas = New DataTable
                                lImporteCopago = 0
                                lPorcentajeCopago = 0
                                lTipoPrecio = ""
                            End If
                            'Coloca los datos del cliente
                            lblNombreCliente.Text = lclsClientes.prUnRegistro(Clientes.campo.nombreRazonSocial)
                            ' Any value other than "C" is labeled and recorded as credit.
                            lblTipoVenta.Text = IIf(lclsClientes.prUnRegistro(Clientes.campo.permisoEspecial) = "C", "Contado", "Crédito")
                            lTipoVenta = IIf(lclsClientes.prUnRegistro(Clientes.campo.permisoEspecial) = "C", "C", "R")
                            ' Focus moves to the entry box only when the customer was found.
                            txtEntradaDatos.Focus()

                        End If
                        '---LEE EL CONTENIDO DEL RENGLON
                        For Each lrRenglon As VentasDS.ventasPendientesDetRow In ldtVentasPendientesDet.Rows
                            ' Same replay as above: each row is parsed as quantity*code or as the
                            ' code alone, then validated.
                            With lrRenglon
                                lClsBase.LimpiarValores()
                                If .cantidad > 0 Then
                                    ' Example: quantity 2, code 100 give "2*100".
                                    lClsBase.ObtieneValores(.cantidad & "*" & .codigoRelacionado, lDecimales)
                                Else
                                    lClsBase.ObtieneValores(.codigoRelacionado, lDecimales)
                                End If

                                ' Only the outcomes that change the screen have actions. Failed
                                ' rows are left out without a message.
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
                                        ' Raised for a row that is already in the sale as a free
                                        ' benefit product.
                                        mostrarMensaje("El producto ya se encuentra en la pantalla de ventas como un producto sin costo por el programa de beneficios", _
                                                        cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                                        txtEntradaDatos.Value = ""
                                End Select
                            End With
                        Next
                    End If
                    ' The ticket is deleted after the replay whether or not any row was accepted.
                    lclsVentas.EliminaVentas(CInt(grdVentasPendientes(grdVentasPendientes.Row, "noTicket")), lClsConfiguracionGeneral.prCodigoSucursal, lFechaApertura.ToString("dd/MMM/yyyy").Trim, 2)
                    ldtVentasPendientesDet.Rows.Clear()
                    ldtVentasPendientesCab.Clear()
                    tabVentasPendientes.Tabs.Clear()
                    ' The header table and the tabs are rebuilt from the database so the loaded
                    ' ticket's tab disappears.
                    lclsVentas.FillDataVentasPendientesCab(0, lClsConfiguracionGeneral.prCodigoSucursal, ldtVentasPendientesCab, 1)
                    If ldtVentasPendientesCab.Rows.Count > 0 Then
                        For Each lkrow As VentasDS.ventasPendientesCabRow In ldtVentasPendientesCab.Rows
                            ' Tab key and caption are both built from the ticket number.
                            tabVentasPendientes.Tabs.Add("Ticket" & lkrow.noTicket, "Ticket " & lkrow.noTicket)
                        Next
                    End If
                End If
            End If
        Catch ex As Exception
            ' Errors from the data or grid calls are shown to the operator and are not rethrown.
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Finalizes an edit of the amount column: sets the amount, formats it, updates the remaining
    ''' total and recalculates payments.
    ''' </summary>
    Private Sub grdFormasPago_AfterColEdit(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ColEventArgs) Handles grdFormasPago.AfterColEdit
        Try

            ' The clipboard is emptied on every edit, so pasted content is not available while
            ' editing.
            Clipboard.Clear()
            ' While another step is writing cells, the flag is set and this handler returns at
            ' once.
            If lAbortaAfterColEdit Then Exit Sub
            With grdFormasPago
                ' Only the amount column is processed; edits to other columns pass through.
                If .Col = lcolImporte Then 'IMPORTE
                    ' The flag stays set during the cell writes below and is cleared again before
                    ' the totals are updated.
                    lAbortaAfterColEdit = True
                    If lPresionaEscape Then
                        ' After Escape, the previous amount is written back only if it is numeric,
                        ' non-zero and non-blank. For example, "150" is restored, while "0", "" or
                        ' "abc" are not.
                        If Not CDbl(IIf(IsNumeric(lCantidadAnterior), lCantidadAnterior, "0")) = 0 And Not lCantidadAnterior.Trim = "" Then
                            .Item(.Row, lcolImporte) = lCantidadAnterior
                            lCantidadAnterior = ""
                            .Columns(lcolImporte).Text = ""
                        End If
                        ' The Escape flag is consumed here, so it applies to one edit only.
                        lPresionaEscape = False
                    End If

                    ' With credit selected, the amount becomes the full sale total shown in the
                    ' total label. Otherwise it is the captured amount, or blank when none was
                    ' captured.
                    If rbCredito.Checked Then
                        lAbortaAfterColEdit = True
                        .Item(.Row, lcolImporte) = lblImporteTotalVenta.Text
                        lAbortaAfterColEdit = False
                    Else
                        If lImporteCaptura <> "" Then
                            lAbortaAfterColEdit = True
                            .Item(.Row, lcolImporte) = lImporteCaptura
                            lAbortaAfterColEdit = False
                        Else
                            lAbortaAfterColEdit = True
                            .Item(.Row, lcolImporte) = ""
                            lAbortaAfterColEdit = False
                        End If
                    End If
                    ' A non-zero amount is shown with thousands separators and two decimals, for
                    ' example 1234.5 becomes "1,234.50". A zero or non-numeric amount blanks the
                    ' cell and also clears its authorization and document numbers.
                    If CDbl(IIf(IsNumeric(.Item(.Row, lcolImporte)), .Item(.Row, lcolImporte), "0")) <> 0 Then
                        .Item(.Row, lcolImporte) = Format(CDbl(.Item(.Row, lcolImporte)), "###,###,##0.00")
                    Else
                        .Item(.Row, lcolImporte) = ""
                        .Item(.Row, lcolNumeroAutorizacion) = ""
                        .Item(.Row, lcolNumeroDocumento) = ""
                    End If
                    lAbortaAfterColEdit = False
                    ' The remaining total goes down by this row's amount only while it is numeric
                    ' and above zero. For example, 500 and a row of 200 leave 300. Otherwise the
                    ' label is reset to "$ 0.00".
                    If CDbl(IIf(IsNumeric(lblTotalPago.Text), lblTotalPago.Text, "0")) > 0 Then
                        lblTotalPago.Text = CDbl(IIf(IsNumeric(lblTotalPago.Text), lblTotalPago.Text, "0")) - CDbl(IIf(IsNumeric(.Item(.Row, lcolImporte)), .Item(.Row, lcolImporte), "0"))
                    Else
                        lblTotalPago.Text = "$ 0.00"
                    End If
                    ' The numeric copy is written before CalculaPagos runs. For example,
                    ' "1,234.50" becomes 1234.5, and a blank cell becomes 0.
                    .Item(.Row, lcolImporteCantidad) = CDbl(IIf(IsNumeric(.Item(.Row, lcolImporte)), .Item(.Row, lcolImporte), "0"))
                    CalculaPagos()
                    ' The captured amount is reset after each amount edit.
                    lImporteCaptura = 0

                End If
            End With
        Catch ex As Exception
            ' Both flags are cleared on error, so a failure does not block later edits.
            lAbortaAfterColEdit = False
            lPresionaEscape = False
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Prepares the amount cell for editing by turning it into plain numeric text and refreshing
    ''' its numeric copy.
    ''' </summary>
    Private Sub grdFormasPago_BeforeColEdit(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.BeforeColEditEventArgs) Handles grdFormasPago.BeforeColEdit
        Try
            With grdFormasPago
                ' Cleared here too, so nothing can be pasted into the cell being opened.
                Clipboard.Clear()
                If .Col = lcolImporte Then
                    'IMPORTE
                    If .Item(.Row, lcolCodigoFormaPago) = "4" Then
                        .Splits(0).DisplayColumns(lcolImporte).Locked = True
                        e.Cancel = True
                    Else
                        ' Any other payment form unlocks the column, undoing a lock left by an
                        ' earlier code "4" row.
                        .Splits(0).DisplayColumns(lcolImporte).Locked = False
                    End If

                    ' Stops AfterColEdit from acting while this handler writes into the cell.
                    lAbortaAfterColEdit = True
                    If CDbl(IIf(IsNumeric(.Item(.Row, lcolImporte)), .Item(.Row, lcolImporte), "0")) <> 0 Then
                        ' Separators are removed for editing, for example "1,234.50" becomes
                        ' "1234.50". A zero or non-numeric value leaves an empty cell.
                        .Item(.Row, lcolImporte) = Format(CDbl(.Item(.Row, lcolImporte)), "########0.00")
                    Else
                        .Item(.Row, lcolImporte) = ""
                    End If
                    ' Keeps the numeric column equal to the text amount, or 0 when the text is
                    ' blank.
                    .Item(.Row, lcolImporteCantidad) = CDbl(IIf(IsNumeric(.Item(.Row, lcolImporte)), .Item(.Row, lcolImporte), "0"))

                    lAbortaAfterColEdit = False
                End If
            End With
        Catch ex As Exception
            ' Cleared on error so AfterColEdit is not left disabled.
            lAbortaAfterColEdit = False
            mostrarMensaje(ex)
        End Try
    End Sub

End Class
