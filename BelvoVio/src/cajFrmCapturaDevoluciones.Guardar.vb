' Saves a sales return captured on this form as one database transaction, then may report it to
' the ticket web service and print a paper ticket. Guardar writes the return header first, because
' its folio keys everything else. It then writes each returned line with its inventory movement
' and daily summary row, one cash-out record per refund payment, and the lot movements. It commits
' only after all of these succeed. The refund payments and returned lines gathered before the
' commit are reused afterwards for the web service call, and its outcome decides whether a ticket
' is printed before the form goes back to the listing view.
Imports ModuloCatalogos
Imports ModuloInventarios
Imports BelvoVio.NoMasTickets

Partial Public Class cajFrmCapturaDevoluciones
    Inherits BelvoVio.cnfFrmBase

    ''' <summary>
    ''' The result is True once the commit is done. A failed header, inventory or payment write
    ''' shows the save-error message, rolls back and leaves through Exit Function, so the result is
    ''' then the Boolean default, False.
    ''' </summary>
    Public Function Guardar() As Boolean
        Dim ldr As ModuloVentas.DevolucionesDS.venDevolucionesCabRow
        Dim ldrd As ModuloVentas.DevolucionesDS.venDevolucionesDetRow
        Dim ldrVCS As ModuloVentas.VentasDS.VentasCabDTRow
        Dim lFechaActual As Date
        Dim lFechaSistema As Date
        Dim lFolioEncabezadoSalida As String
        Dim lFolioMovimientoInventario As String
        Dim lEsEfectivo As Boolean
        Dim lEsCheque As Boolean
        Dim lEsTCredito As Boolean
        Dim lCambio As Double
        Dim lImporteCambioNMT As Double
        Dim lAbuelosPago As Double
        Dim lEsVale As Boolean
        Dim lExistenciaVentaDev As Double
        Dim lExisteciaVentaExistente As Double
        Dim lVentaExtistencia As Double
        Dim lImporteRedondeo As Double
        Dim lFolioVenta As String
        Dim lFolioVentaAux As String
        Dim TDeb As String
        Dim TCred As String

        Dim lFolioDev As String = ""
        Dim lRegistroDev As Integer

        Dim lCopago As Double
        Dim lTotalPago As Double

        Dim lCodigoTicket As String
        Dim lCodigoVenta As String

        Dim lResultadoRegistro As String
        Dim lExtrasNMT As String
        Dim correoCliente As String
        Dim lStoreCodeNMT As String
        Dim lUserNMT As String
        Dim lContraseniaNMT As String
        Dim lStoreSerialNumberNMT As String
        Dim lFormaPagoNMT As String
        Dim lPaymentId As String

        Dim lMethodIdNMT As Integer
        Dim llCodigoUsuarioCifrado As String
        Dim lNombUsuario As String
        Dim lPaymentAP As Double
        Dim lCodigoTicketDefinitivo As String
        Dim lCodigoVentaDefinitivo As String
        Dim lIDVenta As Integer
        Dim lImprimirTicket As Boolean
        Dim lFacturaNMT As NoMasTickets.Invoice
        Dim lMensajesNMT() As String
        Dim lCuponesNMT() As NoMasTickets.Coupon
        lFolioDev = String.Empty
        ' This second folio generator is built on the same connection as the other writers and is
        ' used only for the inventory exit folio.
        Dim lCLFoliosInventario As New Folios(lcnConexion)
        lRegistroDev = 1
        Dim lSucursal As Integer = Year(lblFecha.Text)
        Dim lTipo As Integer = 1
        lFolioEncabezadoSalida = ""
        lFolioMovimientoInventario = ""
        lImporteRedondeo = 0
        lExistenciaVentaDev = 0
        lExisteciaVentaExistente = 0
        lVentaExtistencia = 0
        lFolioVenta = ""
        lFolioVentaAux = ""
        lAbuelosPago = 0

        lCambio = 0
        lImporteCambioNMT = 0

        lEsEfectivo = False
        lEsCheque = False
        lESTCredito = False
        lEsVale = False
        lCopago = 0
        TDeb = ""
        TCred = ""
        Dim Bono As String = ""
        lTotalPago = 0
        lImprimirTicket = False
        ' The configured system date and time is the date given to the inventory movements.
        ' lFechaActual, the machine clock, dates the refund cash-out records and the service call.
        lFechaSistema = lClsConfiguracionGeneral.FechaActual(ProyectoBase.ClaseBase.uTipoFecha.FechaHora)
        lFechaActual = Date.Now
        ' Turns True right after CommitTran. The Catch block reads it to choose between rolling
        ' back and only showing the error.
        Dim lConfirmado As Boolean = False
        Try

            ' Every write from here up to CommitTran shares this transaction, so a rollback undoes
            ' the header, the lines, the inventory and the payments together.
            lcnConexion.BeginTran()

            ' The folio generated here is only a proposal. GrabaDevolucionCab returns the folio it
            ' actually stored, which replaces this value, and an empty return means the header
            ' failed.
            lFolioDev = lCLFolios.GeneraFolio(ConfiguracionesEspeciales.Foliadores.cjDevoluciones)
            For Each ldr In Me.DevolucionesDS1.Tables("venDevolucionesCab").Rows


                ' A header of cash-sale type is saved as type 1, and every other type as 2.
                If ldr.tipoDevolucion = lcVentaContado Then
                    lTipo = 1
                Else
                    lTipo = 2
                End If

                ' The sale header is always read from row 0 of the loaded sale. It supplies the
                ' copay, the sale folio and the rounding amount.
                ldrVCS = lDSVentas.Tables("VentasCabDT").Rows(0)
                lCopago = ldrVCS.importeCopago
                lFolioVenta = ldrVCS.folioVenta.Trim

                ' The header totals are reset to zero here because the loop below only adds to
                ' them.
                ldr.subTotal = 0
                ldr.importeDescuento = 0
                ldr.importeIVA = 0
                For Each ldrd In DevolucionesDS1.Tables("venDevolucionesDet").Rows
                    With ldrd
                        ' Each line's stored price includes tax and is net of discount, so the
                        ' subtotal removes tax and adds the discount back. Example: price 116,
                        ' discount 10, tax 16, 2 returned gives subtotal 220, discount 20 and tax
                        ' 32.
                        ldr.subTotal += (ldrd.precioUnitario + ldrd.importeDescuento - ldrd.importeTasaIVA) * ldrd.cantidadDevuelta
                        ldr.importeDescuento += ldrd.importeDescuento * ldrd.cantidadDevuelta
                        ldr.importeIVA += ldrd.importeTasaIVA * ldrd.cantidadDevuelta

                        ' lTotalPago sums the tax-included price of every line with a positive
                        ' returned quantity, 232 in the example above. It becomes the single
                        ' refund amount when no payment rows are entered.
                        If ldrd.cantidadDevuelta > 0 Then
                            lTotalPago += ldrd.precioUnitario * ldrd.cantidadDevuelta
                        End If
                    End With
                Next
                ' DataTable.Compute yields DBNull when no row matches the filter, so each of the
                ' three sums is tested before it is assigned and defaults to zero.
                If IsDBNull(lDSDevolucionesAux.Tables("venDevolucionesDet").Compute("SUM(cantidad)", "codigoRelacionado > 0")) Then
                    lExistenciaVentaDev = 0
                Else
                    lExistenciaVentaDev = lDSDevolucionesAux.Tables("venDevolucionesDet").Compute("SUM(cantidad)", "codigoRelacionado > 0")
                End If

                If IsDBNull(DevolucionesDS1.Tables("DevolucionDT").Compute("SUM(cantidad)", "Codigo > 0")) Then
                    lExisteciaVentaExistente = 0
                Else
                    lExisteciaVentaExistente = DevolucionesDS1.Tables("DevolucionDT").Compute("SUM(cantidad)", "Codigo > 0")
                End If

                If IsDBNull(lDSVentas.Tables("VentasDetDT").Compute("SUM(cantidad)", "codigoProducto > 0")) Then
                    lVentaExtistencia = 0
                Else
                    lVentaExtistencia = lDSVentas.Tables("VentasDetDT").Compute("SUM(cantidad)", "codigoProducto > 0")
                End If
                ' The sale's rounding amount travels with this return only when the two return
                ' sums together equal the sale's total quantity. Example: 3 plus 2 against 5 sold
                ' carries the rounding, while 3 plus 1 sends 0.
                If lExistenciaVentaDev + lExisteciaVentaExistente = lVentaExtistencia Then
                    lImporteRedondeo = ldrVCS.importeRedondeo
                Else
                    lImporteRedondeo = 0
                End If
                ' Writes the header with the rebuilt totals, the computed rounding and the sale's
                ' copay. The returned folio is reused for every later write.
                lFolioDev = lCLDevoluciones.GrabaDevolucionCab(lFolioDev,
                                               ldr.codigoSucursal,
                                               lTipo,
                                               ldr.folioVenta,
                                               ldr.codigoCliente,
                                               lClsConfiguracionGeneral.prCodigoCaja,
                                               ldr.codigoUsuarioCajero,
                                               lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado,
                                               CType(ldr.subTotal, Double),
                                               CType(ldr.importeDescuento, Double),
                                               CType(ldr.importeIVA, Double), lImporteRedondeo, lCopago)
                ' An empty folio means the header was not stored, so the transaction is rolled
                ' back before any line is written.
                If lFolioDev = "" Then
                    mostrarMensaje(mensajes.cjMensajeErrorGuardar)
                    lcnConexion.RollbackTran()
                    Exit Function
                End If
            Next
            ' A new inventory exit folio is generated only when lTiempoAire is False. The same
            ' folio groups both the per-line movements and the lot movements.
            If lTiempoAire = False Then
                lFolioEncabezadoSalida = lCLFoliosInventario.GeneraFolio(ConfiguracionesEspeciales.Foliadores.Inventarios)
            End If


            ' Only lines with a positive returned quantity are written. lRegistroDev numbers them
            ' consecutively from 1, and each number is shared by the detail row and its inventory
            ' movement so the two stay matched.
            For Each ldrd In DevolucionesDS1.Tables("venDevolucionesDet").Rows
                With ldrd
                    Dim lMultiplicador As Short = 0
                    If ldrd.cantidadDevuelta > 0.0 Then
                        ' The multiplier is the product's unit count when fillData finds the
                        ' related code, and 1 otherwise. Quantities are multiplied by it and unit
                        ' amounts divided by it. Example: unit 12 with 2 returned stores 24
                        ' pieces, with a net unit price of 110/12.
                        If lCLProductos.fillData(.codigoRelacionado) Then
                            lMultiplicador = lCLProductos.prProductosCodigosDT.Item(0).unidad
                        Else
                            lMultiplicador = 1
                        End If
                        lCLDevoluciones.GrabaDevolucionDet(lFolioDev,
                                   .codigoSucursal,
                                   .codigoProducto,
                                   lRegistroDev,
                                   .codigoRelacionado,
                                   CType(.cantidadDevuelta * lMultiplicador, Double),
                                   CType(.costoUnitario, Double),
                                   CType((.precioUnitario + .importeDescuento - .importeTasaIVA) / lMultiplicador, Double),
                                   CType(.porcentajeDescuento, Double),
                                   CType(.importeDescuento / lMultiplicador, Double),
                                   .codigoTasaIVA, CType(.porcentajeTasaIVA, Double), CType(.importeTasaIVA / lMultiplicador, Double))

                        ' A failed inventory movement rolls back the whole return, including the
                        ' header and the earlier lines.
                        If Not lCLInventarios.AfectarInventario(lFolioEncabezadoSalida,
                                                    ldrd.codigoProducto,
                                                    lClsConfiguracionGeneral.prCodigoSucursal,
                                                    lFechaSistema,
                                                    Inventarios.TipoMovimiento.CJ_Dev_Ventas,
                                                    lFolioDev,
                                                    ldrd.codigoRelacionado,
                                                    lRegistroDev,
                                                    CType(ldrd.cantidadDevuelta * lMultiplicador, Double),
                                                    CType(ldrd.costoUnitario, Double),
                                                    lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado) Then
                            mostrarMensaje(mensajes.cjMensajeErrorGuardar)
                            lcnConexion.RollbackTran()
                            Me.UseWaitCursor = False
                            Exit Function
                        End If
                        ' Adds the returned quantity to today's daily movement summary as name and
                        ' value pairs. The sold, ordered, purchased and purchase-returned counters
                        ' are passed as zero.
                        lCLDevoluciones.afectarBD("conResumenDiarioMovimientos",
                                       "upConcetrardoInformacion", "",
                                       2,
                                       "numeroLicencia", "",
                                       "fecha", Now.Date,
                                       "codigoRelacionado", ldrd.codigoRelacionado,
                                       "descripcionProducto", ldrd.descripcionProducto,
                                       "cantidadVendida", 0,
                                       "cantidadDevueltaVenta", ldrd.cantidadDevuelta,
                                       "cantidadPedida", 0,
                                       "cantidadCompra", 0,
                                       "cantidadDevueltaCompra", 0)
                        ' Advances only after both writes for a returned line, so skipped lines
                        ' leave no gaps in the numbering.
                        lRegistroDev += 1
                    End If
                End With
            Next
            'Datos Forma de Pago

            Dim lRow As Integer = 0
            ' Counts the payment rows with a positive amount, because only those become service
            ' payments.
            For i As Integer = 0 To ldtFormasDePago.Rows.Count - 1
                Dim ldr2 As FormasPagoDS.FormasPagoCapturaDTRow
                ldr2 = ldtFormasDePago.Rows(i)

                If ldr2.importeCantidad > 0 Then
                    lRow = lRow + 1
                End If
            Next

            ' Turns the count into the upper bound that VB array declarations take. Example: 3
            ' positive rows give bound 2, which is three slots. With no positive rows the bound
            ' stays 0, giving the single slot the fallback branch fills.
            If lRow > 0 Then
                lRow = lRow - 1
            End If


            Dim PARM2(lRow) As NoMasTickets.TicketPayment

            ' With no payment rows of positive amount, the whole return total goes to the service
            ' as one payment with MethodId 2.
            If ldtFormasDePago.Select("importeCantidad > 0").Length = 0 Then

                lCambio = lCambio

                ' Setting lEsCheque here makes the overall MethodId chosen after the commit come
                ' out as 2 when no payment rows exist.
                lEsCheque = True

                PARM2(0) = New NoMasTickets.TicketPayment

                PARM2(0).MethodId = 2

                PARM2(0).PaymentId = ""
                PARM2(0).AmountPaid = CDec(lTotalPago)
                PARM2(0).AmountPaidSpecified = True
                PARM2(0).creditCardType = ""
                PARM2(0).creditCardName = ""
                PARM2(0).creditCardLastNumbers = ""
                PARM2(0).MethodIdSpecified = True
            Else
                ' lRowPago advances only for positive rows, so the payments fill PARM2 from slot 0
                ' in order while zero-amount rows are skipped.
                Dim lRowPago As Integer = 0
                For i As Integer = 0 To ldtFormasDePago.Rows.Count - 1
                    Dim ldr2 As FormasPagoDS.FormasPagoCapturaDTRow
                    ldr2 = ldtFormasDePago.Rows(i)
                    With ldr2

                        If ldr2.importeCantidad > 0.0 Then

                            ' Each positive payment row becomes a cash-out record for the return,
                            ' carrying its amount and exchange rate. Any failure undoes the whole
                            ' transaction.
                            If Not lCLDevoluciones.GrabaDevolucionEgreso(lFolioDev,
                                        ldr2.codigoFormaPago,
                                        lClsConfiguracionGeneral.prCodigoSucursal, lClsConfiguracionGeneral.prCodigoCaja,
                                        lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado,
                                        lFechaActual, lFechaActual.Date, "", "", ldr2.importeCantidad, ldr2.tipoCambio) Then
                                mostrarMensaje(mensajes.cjMensajeErrorGuardar)
                                lcnConexion.RollbackTran()
                                Me.UseWaitCursor = False
                                Exit Function
                            Else
                                ' Refund method codes map to the service MethodId as 1 to 0, 2 to
                                ' 1, and 3, 4, 5 and 6 to 2.
                                If ldr2.codigoFormaPago = 1 Then 'Efectivo
                                    ' Cash refunds are also summed into lAbuelosPago, which is
                                    ' copied into lPaymentAP for the service step.
                                    lAbuelosPago += ldr2.importeCantidad
                                    lEsEfectivo = True
                                    PARM2(lRowPago) = New NoMasTickets.TicketPayment
                                    PARM2(lRowPago).MethodId = 0
                                    PARM2(lRowPago).PaymentId = ""
                                    PARM2(lRowPago).AmountPaid = CDec(ldr2.importeCantidad)
                                    PARM2(lRowPago).AmountPaidSpecified = True
                                    PARM2(lRowPago).creditCardType = ""
                                    PARM2(lRowPago).creditCardName = ""
                                    PARM2(lRowPago).creditCardLastNumbers = ""
                                    PARM2(lRowPago).MethodIdSpecified = True
                                ElseIf ldr2.codigoFormaPago = 2 Then

                                    ' Codes 2, 3 and 5 all set lEsTCredito and add their amount to
                                    ' lImporteCambioNMT. Their document number is sent as the
                                    ' card's last numbers.
                                    lEsTCredito = True


                                    lImporteCambioNMT = lImporteCambioNMT + ldr2.importeCantidad

                                    PARM2(lRowPago) = New NoMasTickets.TicketPayment
                                    PARM2(lRowPago).MethodId = 1
                                    PARM2(lRowPago).PaymentId = Bono
                                    PARM2(lRowPago).AmountPaid = CDec(ldr2.importeCantidad)
                                    PARM2(lRowPago).AmountPaidSpecified = True
                                    PARM2(lRowPago).creditCardType = ""
                                    PARM2(lRowPago).creditCardName = ""
                                    PARM2(lRowPago).creditCardLastNumbers = ldr2.numeroDocumento
                                    PARM2(lRowPago).MethodIdSpecified = True
                                ElseIf ldr2.codigoFormaPago = 3 Then
                                    lImporteCambioNMT = lImporteCambioNMT + ldr2.importeCantidad


                                    lEsTCredito = True
                                    PARM2(lRowPago) = New NoMasTickets.TicketPayment
                                    PARM2(lRowPago).MethodId = 2
                                    PARM2(lRowPago).PaymentId = Bono
                                    PARM2(lRowPago).AmountPaid = CDec(ldr2.importeCantidad)
                                    PARM2(lRowPago).AmountPaidSpecified = True
                                    PARM2(lRowPago).creditCardType = ""
                                    PARM2(lRowPago).creditCardName = ""
                                    PARM2(lRowPago).creditCardLastNumbers = ldr2.numeroDocumento
                                    PARM2(lRowPago).MethodIdSpecified = True
                                ElseIf ldr2.codigoFormaPago = 5 Then
                                    lImporteCambioNMT = lImporteCambioNMT + ldr2.importeCantidad

                                    lEsTCredito = True
                                    PARM2(lRowPago) = New NoMasTickets.TicketPayment
                                    PARM2(lRowPago).MethodId = 2
                                    PARM2(lRowPago).PaymentId = Bono
                                    PARM2(lRowPago).AmountPaid = CDec(ldr2.importeCantidad)
                                    PARM2(lRowPago).AmountPaidSpecified = True
                                    PARM2(lRowPago).creditCardType = ""
                                    PARM2(lRowPago).creditCardName = ""
                                    PARM2(lRowPago).creditCardLastNumbers = ldr2.numeroDocumento
                                    PARM2(lRowPago).MethodIdSpecified = True
                                ElseIf ldr2.codigoFormaPago = 6 Then
                                    ' Code 6 only flags lEsVale. Code 4 flags lEsCheque, and both
                                    ' send MethodId 2 with the document number.
                                    lEsVale = True

                                    PARM2(lRowPago) = New NoMasTickets.TicketPayment
                                    PARM2(lRowPago).MethodId = 2
                                    PARM2(lRowPago).PaymentId = Bono
                                    PARM2(lRowPago).AmountPaid = CDec(ldr2.importeCantidad)
                                    PARM2(lRowPago).AmountPaidSpecified = True
                                    PARM2(lRowPago).creditCardType = ""
                                    PARM2(lRowPago).creditCardName = ""
                                    PARM2(lRowPago).creditCardLastNumbers = ldr2.numeroDocumento
                                    PARM2(lRowPago).MethodIdSpecified = True
                                ElseIf ldr2.codigoFormaPago = 4 Then
                                    lEsCheque = True
                                    PARM2(lRowPago) = New NoMasTickets.TicketPayment
                                    PARM2(lRowPago).MethodId = 2
                                    PARM2(lRowPago).PaymentId = Bono
                                    PARM2(lRowPago).AmountPaid = CDec(ldr2.importeCantidad)
                                    PARM2(lRowPago).AmountPaidSpecified = True
                                    PARM2(lRowPago).creditCardType = ""
                                    PARM2(lRowPago).creditCardName = ""
                                    PARM2(lRowPago).creditCardLastNumbers = ldr2.numeroDocumento
                                    PARM2(lRowPago).MethodIdSpecified = True
                                End If
                                lRowPago = lRowPago + 1
                            End If
                        End If
                    End With
                Next
            End If


            ' Lot movements are saved only when a lot table exists and has rows, under the same
            ' inventory exit folio. A failure throws, so the outer Catch rolls everything back.
            If Not ldtExistenciasLote Is Nothing Then
                If ldtExistenciasLote.Rows.Count > 0 Then
                    Dim lbMsg As String = ""
                    Dim lbCL As New InventariosLote(lcnConexion)

                    lbCL.prDTinventariosLotes = ldtExistenciasLote

                    If Not lbCL.Guardar(False, InventariosLote.uTipoMovimiento.SDV, lFolioEncabezadoSalida, lbMsg) Then
                        If lbMsg.Length > 0 Then
                            Throw New Exception(lbMsg)
                        Else
                            Throw New Exception("Error al tratar de guardar los movimientos de inventario lote")
                        End If
                    End If
                End If
            End If

            ' Nothing written above is permanent until this line, and nothing after it is undone
            ' on failure.
            lcnConexion.CommitTran()
            lConfirmado = True

            ' The success message appears before the optional service call and printing, since the
            ' return is already stored.
            mostrarMensaje(mensajes.cjMensajeSuccessGuardar)
            ' The service step runs only when it is enabled in configuration and the customer's
            ' email field is not blank.
            If lClsConfiguracionGeneral.prHabilitarNoMasTickets Then
                If txtNMTCorreoCliente.Text.Trim.Length > 0 Then
                    ' The first header row's sale folio identifies the ticket being returned.
                    ' lFolioDev identifies the return itself.
                    lCodigoVenta = DevolucionesDS1.venDevolucionesCab.Rows(0).Item("folioVenta")

                    lResultadoRegistro = lClsConfiguracionGeneral.prCIFNMT
                    lStoreCodeNMT = lClsConfiguracionGeneral.prStoreCodeNMT
                    lUserNMT = lClsConfiguracionGeneral.prUserNMT
                    lContraseniaNMT = lClsConfiguracionGeneral.prPassWordNMT
                    lExtrasNMT = lClsConfiguracionGeneral.prExtrasNMT
                    lCodigoTicket = ""
                    lStoreSerialNumberNMT = lClsConfiguracionGeneral.prStoreSerialNumberNMT
                    lFormaPagoNMT = "General"

                    ' The single MethodId follows a fixed priority: any cash row gives 0,
                    ' otherwise any code 2, 3 or 5 row gives 1, otherwise cheque or the no-payment
                    ' fallback gives 2, and anything else gives 2 as a voucher. Example: cash plus
                    ' card rows send 0.
                    lMethodIdNMT = 0
                    If lEsEfectivo Then
                        lMethodIdNMT = 0
                    ElseIf lEsTCredito Then
                        lMethodIdNMT = 1
                    ElseIf lEsCheque Then
                        lMethodIdNMT = 2
                    Else
                        lEsVale = True
                        lMethodIdNMT = 2

                    End If
                    lPaymentId = Bono

                    llCodigoUsuarioCifrado = CStr(lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuario)
                    lNombUsuario = lClsConfiguracionGeneral.prUsuarioLogueado.NombUsuario
                    lPaymentAP = lAbuelosPago
                    lCodigoTicketDefinitivo = ""
                    lCodigoVentaDefinitivo = ""
                    lIDVenta = 0

                    correoCliente = txtNMTCorreoCliente.Text
                    lImprimirTicket = chkNMTImprimirTicket.Checked

                    ' A new client is created for each save, with its address read from the
                    ' application settings.
                    lNMT = New POService
                    lNMT.Url = My.MySettings.Default.BelvoVio_NoMasTickets_TicketOnlineService

                    Dim lResultadoNMT As Object = New NoMasTickets.ResultType
                    Dim lConteoDets As Integer = 0

                    ' Counts the returned lines to size the product array. With no returned lines
                    ' the declaration below has bound -1, which is an empty array.
                    For Each ldrd In DevolucionesDS1.Tables("venDevolucionesDet").Rows
                        With ldrd
                            If ldrd.cantidadDevuelta > 0.0 Then
                                lConteoDets = lConteoDets + 1
                            End If
                        End With
                    Next


                    Dim listaPartidasNMT(lConteoDets - 1) As NoMasTickets.Product
                    Dim contPartidasNMT As Integer = 0
                    For Each ldrd In DevolucionesDS1.Tables("venDevolucionesDet").Rows
                        With ldrd
                            If ldrd.cantidadDevuelta > 0.0 Then
                                Dim lMultiplicador As Short = 0
                                If lCLProductos.fillData(.codigoRelacionado) Then
                                    lMultiplicador = lCLProductos.prProductosCodigosDT.Item(0).unidad
                                Else
                                    lMultiplicador = 1
                                End If
                                listaPartidasNMT(contPartidasNMT) = New NoMasTickets.Product
                                ' Unlike the stored detail, Amount is the returned quantity as
                                ' captured, with no multiplier. UnitPrice is the price without tax
                                ' and without adding back the discount: 116 minus 16 gives 100.
                                ' Tax carries the tax percentage.
                                listaPartidasNMT(contPartidasNMT).Amount = ldrd.cantidadDevuelta
                                listaPartidasNMT(contPartidasNMT).Description = ldrd.descripcionProducto
                                listaPartidasNMT(contPartidasNMT).Name = ldrd.descripcionProducto
                                listaPartidasNMT(contPartidasNMT).ProductCode = .codigoRelacionado
                                listaPartidasNMT(contPartidasNMT).Tax = .porcentajeTasaIVA
                                listaPartidasNMT(contPartidasNMT).UnitPrice = (.precioUnitario - .importeTasaIVA)
                                listaPartidasNMT(contPartidasNMT).UnitPriceSpecified = True
                                listaPartidasNMT(contPartidasNMT).TaxSpecified = True
                                listaPartidasNMT(contPartidasNMT).AmountSpecified = True
                                contPartidasNMT = contPartidasNMT + 1
                            End If

                        End With
                    Next


                    Try
                        ' lResultadoNMT is declared As Object, so ResultCode below is resolved
                        ' late-bound on whatever type the call returns.
                        lResultadoNMT = lNMT.ReturnTicketOnline(lCodigoVenta, lFolioDev, lResultadoRegistro, lStoreCodeNMT, CDate(lFechaActual.ToString), True, correoCliente, True, True, listaPartidasNMT, lUserNMT, lContraseniaNMT, lFormaPagoNMT, lExtrasNMT, lCodigoTicket, lStoreSerialNumberNMT, llCodigoUsuarioCifrado, lNombUsuario, lMethodIdNMT, False, PARM2, lFacturaNMT, lMensajesNMT, lCuponesNMT)

                        ' Code 0 needs no action. Every other listed code, and any exception from
                        ' the call, shows a message and sets lImprimirTicket so a paper ticket is
                        ' printed instead. Unlisted codes leave it unchanged.
                        If lResultadoNMT.ResultCode = 0 Then
                        ElseIf lResultadoNMT.ResultCode = -1 Then
                            mostrarMensaje("Sucedió un error con el servicio de No Más Tickets, se intentará imprimir el ticket.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                            lImprimirTicket = True
                        ElseIf lResultadoNMT.ResultCode = 1 Then
                            mostrarMensaje("Error de sesión con No Más Tickets, revise su configuración. Se intentará imprimir el ticket.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                            lImprimirTicket = True
                        ElseIf lResultadoNMT.ResultCode = 2 Then
                            mostrarMensaje("El usuario proporcionado ya existe en el servicio de No Más Tickets. Se intentara imprimir el ticket.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                            lImprimirTicket = True
                        ElseIf lResultadoNMT.ResultCode = 3 Then
                            mostrarMensaje("El usuario no está registrado en No Más Tickets, se debe proporcionar un correo electrónico. Se intentará imprimir el ticket.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                            lImprimirTicket = True
                        ElseIf lResultadoNMT.ResultCode = 4 Then
                            mostrarMensaje("El ticket proporcionado ya existe para el usuario en No Más Tickets. Se intentará imprimir el ticket.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                            lImprimirTicket = True
                        ElseIf lResultadoNMT.ResultCode = 5 Then
                            mostrarMensaje("Inicio de sesión incorrecto en No Más Tickets, revise los datos en su configuración. Se intentará imprimir el ticket.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                            lImprimirTicket = True
                        End If
                    Catch ex As Exception
                        mostrarMensaje("Sucedio un error al intentar enviar el ticket, intente más tarde", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                        lImprimirTicket = True
                    End Try

                End If

            End If

            ' When printing and the service are both enabled, an email was given and no fallback
            ' was requested, printing is skipped and the form resets. lImprimirTicket starts from
            ' the print checkbox, so a checked box still prints after a successful send.
            If lClsConfiguracionGeneral.prImprimirTicketVenta = True Then
                If lClsConfiguracionGeneral.prHabilitarNoMasTickets = True Then
                    If txtNMTCorreoCliente.Text.Trim.Length > 0 Then
                        If Not lImprimirTicket Then
                            limpiar()
                            pnlCapturaDevolucion.Visible = False
                            pnlListadoDevoluciones.Visible = True
                            HabilitarBotones(True)
                            lAbortaChange = True
                            txtFiltro.Enabled = True
                            txtFiltro.Text = String.Empty
                            lAbortaChange = False
                            txtFiltro.Focus()
                            Return True
                        End If
                    End If
                End If
            End If

            ' Printing needs a non-blank printer path in configuration and a printer that the
            ' configuration reports as existing. Otherwise only the printer message is shown.
            If lClsConfiguracionGeneral.prImprimirTicketVenta = True Then
                If lClsConfiguracionGeneral.prRutaImpresora.Trim <> "" Then
                    If Not lClsConfiguracionGeneral.existeImpresora() Then
                        mostrarMensaje(mensajes.cjMEnsajeImpresora)
                    Else
                        Try
                            lCLDevoluciones.TicketDevolucion(lFolioDev, lClsConfiguracionGeneral.prCodigoCaja, False, lClsConfiguracionGeneral, True)

                        Catch ex As Exception
                            ' A base exception whose message equals this code is shown as the
                            ' standard printer message, and any other message is shown as it is.
                            If ex.GetBaseException().Message = "239" Then
                                mostrarMensaje(mensajes.cjMEnsajeImpresora)
                            Else
                                mostrarMensaje(ex.GetBaseException().Message, cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                            End If

                        End Try
                    End If
                End If
            End If
            ' Returns the form to the listing view. lAbortaChange is raised while the filter text
            ' is cleared and lowered afterwards, so code that checks it can ignore the change the
            ' clearing causes.
            limpiar()
            pnlCapturaDevolucion.Visible = False
            pnlListadoDevoluciones.Visible = True
            HabilitarBotones(True)
            lAbortaChange = True
            txtFiltro.Enabled = True
            txtFiltro.Text = String.Empty
            lAbortaChange = False
            txtFiltro.Focus()
            Return True
        Catch ex As Exception
            ' An exception before the commit rolls the transaction back and is rethrown with the
            ' original as the inner exception. After the commit the message is only shown.
            If lConfirmado Then
                mostrarMensaje(ex.GetBaseException().Message, cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                Return True
            End If
            lcnConexion.RollbackTran()
            Throw New Exception("Error al guardar la devolución.", ex)
        End Try
    End Function

    ''' <summary>
    ''' True sets the listing mode: search and return are enabled, while save, F4 and delete are
    ''' disabled. False sets the capture mode, which reverses every button except search.
    ''' </summary>
    Private Sub HabilitarBotones(ByVal mostrarListadoDevoluciones As Boolean)
        Try
            If mostrarListadoDevoluciones Then
                btnBuscar.Enabled = True
                btnDevolver.Enabled = True
                btnGuardar.Enabled = False

                btnF4.Enabled = False
                btnSupr.Enabled = False
            Else
                btnBuscar.Enabled = True
                btnDevolver.Enabled = False
                btnGuardar.Enabled = True

                btnF4.Enabled = True
                btnSupr.Enabled = True
            End If
        Catch ex As Exception
            ' Rewraps any error with the original's full ToString text, stack trace included, as
            ' the new message.
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Column positions are indexes into the grid's bound listing, so the captions, locks and
    ''' widths depend on the column order of that data.
    ''' </summary>
    Private Sub FormatoGridListadoVentas()
        Try
            With grdListadoVentas
                .AllowRowSelect = True
                .AllowColSelect = False
                .AllowUpdate = False

                .AllowSort = True
                .Width = 840

                ' Column 2 gets no caption because it is hidden below.
                .Columns(0).Caption = "Folio Venta"
                .Columns(1).Caption = "Fecha"
                .Columns(3).Caption = "Cliente"
                .Columns(4).Caption = "Tipo Venta"

                ' All five columns are locked, and AllowUpdate is off, so the listing stays
                ' read-only while still allowing row selection and sorting.
                .Splits(0).DisplayColumns(0).Locked = True
                .Splits(0).DisplayColumns(1).Locked = True
                .Splits(0).DisplayColumns(2).Locked = True
                .Splits(0).DisplayColumns(3).Locked = True
                .Splits(0).DisplayColumns(4).Locked = True
                .Splits(0).DisplayColumns(2).Visible = False
                ' The visible widths add up to 815 (90 + 80 + 560 + 85), which fits inside the
                ' grid's 840 width set above.
                .Splits(0).DisplayColumns(0).Width = 90
                .Splits(0).DisplayColumns(1).Width = 80
                .Splits(0).DisplayColumns(3).Width = 560
                .Splits(0).DisplayColumns(4).Width = 85

                .Splits(0).DisplayColumns(0).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(1).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(3).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(4).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center

                ' The date column shows a two-digit day, the abbreviated month name and a
                ' four-digit year.
                .Splits(0).DisplayColumns(1).DataColumn.NumberFormat = "dd/MMM/yyyy"
            End With
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

End Class
