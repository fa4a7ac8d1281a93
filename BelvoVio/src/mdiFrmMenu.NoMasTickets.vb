' Sends a finished sale or return to the No Más Tickets web service as an electronic ticket, and
' prints the paper ticket instead when no customer email was typed or the service does not answer
' OK. The one function reads the sale or return header, its payment rows and its detail lines
' through the sales and returns classes. It turns them into the service's TicketPayment and
' Product arrays, then calls InsertTicketOnline for a sale or ReturnTicketOnline for a return. It
' depends on state it shares with the rest of the menu form: the email and print controls of the
' NMT panel, the store's NMT settings in lClsConfiguracionGeneral, the connection lcnConexion and
' the lNMT proxy field. Each handled outcome ends with cerrarNMT.
Imports ModuloVentas
Imports ModuloCatalogos

Partial Public Class mdiFrmMenu
    Inherits System.Windows.Forms.Form

#Region "NO MÁS TICKETS"
#Region "NO MAS TICKETS"
    ''' <summary>
    ''' Takes the folio of a sale (tipoTicket "V") or of a return ("D"); any other type falls
    ''' through both branches and does nothing. Errors outside the guarded service call, such as a
    ''' missing header row, reach the outer Catch and are rethrown with the original exception as
    ''' the inner exception.
    ''' </summary>
    Private Function enviarNMT(ByVal folioTicket As String, ByVal tipoTicket As String) As Boolean
        Try
            ' Running totals for each kind of payment. Credit rows go to sInTicketClosed; credit
            ' card, debit card and generic card rows go to sInTicketCard; cash goes to
            ' sInTicketBill; cheque goes to sInTicketCheck. The flags below record which kinds
            ' appeared.
            Dim sInTicketClosed As Double = 0
            Dim sInTicketCard As Double = 0
            Dim sInTicketBill As Double = 0
            Dim sInTicketCheck As Double = 0
            Dim cheque As Boolean = False
            Dim tarjeta As Boolean = False
            Dim efectivo As Boolean = False
            ' numeroRef, idTransaccion and trackId are never given any other value below. Every
            ' PaymentId and totalAmount is therefore an empty string, and automaticLogout works
            ' out to 0.
            Dim numeroRef As String = ""
            Dim idTransaccion As String = ""
            Dim trackId As String = ""
            Dim credito As Boolean = False

            Dim codigoCajero As String

            Dim session As String
            Dim CIF As String
            Dim storeCodeVersion As String
            Dim userName As String
            Dim ticketDate As Date
            ' Nullable, so a postal code that cannot be used can be held as Nothing.
            Dim postcode As Integer?
            Dim TicketPayment() As NoMasTickets.TicketPayment
            Dim key As String
            Dim formatTicketVersion As String
            Dim additionalText As String
            Dim tsSerieVersion As String
            Dim cajeraName As String
            Dim CashGiven As Double

            Dim totalAmount As String
            Dim automaticLogout As Integer
            Dim Products() As NoMasTickets.Product

            Dim paymentId As String
            Dim paymentMethod As Integer

            Dim CorreoCliente As String
            Dim IdCajero As String

            ' Sale path. When the customer typed an email, the ticket goes to the service. When
            ' the box is empty or only spaces, the paper ticket prints and the panel closes
            ' without any call.
            If tipoTicket = "V" Then
                If txtNMTCorreoCliente.Text.Trim.Length > 0 Then
                    Dim dtTiket As New VentasDS
                    ' Loads the sale header (VentasCabDT) and detail lines (VentasDetDT) for this
                    ' folio in the current branch. Both tables are later read by index, starting
                    ' at row 0.
                    lClsVentas.FillData(folioTicket, lClsConfiguracionGeneral.prCodigoSucursal, False, dtTiket)

                    ' Credentials and store identity come from the general configuration. session
                    ' is sent empty, and the ticket format is always "General".
                    CIF = lClsConfiguracionGeneral.prCIFNMT
                    storeCodeVersion = lClsConfiguracionGeneral.prStoreCodeNMT
                    userName = lClsConfiguracionGeneral.prUserNMT
                    key = lClsConfiguracionGeneral.prPassWordNMT
                    additionalText = lClsConfiguracionGeneral.prExtrasNMT
                    session = ""
                    tsSerieVersion = lClsConfiguracionGeneral.prStoreSerialNumberNMT
                    formatTicketVersion = "General"

                    'ticket con pagos

                    Dim dtTipoPago As New VentasDS.IngresosFormaPagoDTDataTable
                    ' Loads the payment rows of the sale. There is one row per payment, so a sale
                    ' split between cash and card gives two rows.
                    lClsVentas.TraeIngresosFormasDePago(folioTicket, dtTipoPago)

                    ' Allocates one slot per payment row. With no rows, the bound of -1 gives an
                    ' empty array. Slot i belongs to row i, so a credit row, or a description not
                    ' listed below, leaves its slot as Nothing.
                    ReDim TicketPayment(dtTipoPago.Rows.Count - 1)



                    For i As Integer = 0 To dtTipoPago.Rows.Count - 1

                        With dtTipoPago.Rows(i)

                            ' Payments are classified by exact description text, with accents and
                            ' upper case as written. The comparison is late bound on the row
                            ' value.
                            If .Item("descripcionFormaPago") = "EFECTIVO/PESOS" Then
                                sInTicketBill = sInTicketBill + .Item("importePago")
                                efectivo = True

                                TicketPayment(i) = New NoMasTickets.TicketPayment
                                ' Cash is MethodId 0 with an empty PaymentId. Each Specified flag
                                ' set to True makes the XML-serialized proxy include the matching
                                ' value in the request.
                                TicketPayment(i).MethodId = 0
                                TicketPayment(i).PaymentId = ""
                                TicketPayment(i).AmountPaid = .Item("importePago")
                                TicketPayment(i).AmountPaidSpecified = True
                                TicketPayment(i).creditCardType = ""
                                TicketPayment(i).creditCardName = ""
                                TicketPayment(i).creditCardLastNumbers = ""
                                TicketPayment(i).MethodIdSpecified = True


                            ElseIf .Item("descripcionFormaPago") = "TARJETA DE CRÉDITO" Then
                                tarjeta = True
                                sInTicketCard = sInTicketCard + .Item("importePago")

                                TicketPayment(i) = New NoMasTickets.TicketPayment
                                ' Credit card is MethodId 1. Debit card, generic card and cheque
                                ' all map to MethodId 2 below. PaymentId receives trackId, which
                                ' is still empty.
                                TicketPayment(i).MethodId = 1
                                TicketPayment(i).PaymentId = trackId
                                TicketPayment(i).AmountPaid = .Item("importePago")
                                TicketPayment(i).AmountPaidSpecified = True
                                TicketPayment(i).creditCardType = ""
                                TicketPayment(i).creditCardName = ""
                                TicketPayment(i).creditCardLastNumbers = ""
                                TicketPayment(i).MethodIdSpecified = True

                            ElseIf .Item("descripcionFormaPago") = "TARJETA DE DÉBITO" Then
                                tarjeta = True
                                sInTicketCard = sInTicketCard + .Item("importePago")

                                TicketPayment(i) = New NoMasTickets.TicketPayment
                                TicketPayment(i).MethodId = 2
                                TicketPayment(i).PaymentId = trackId
                                TicketPayment(i).AmountPaid = .Item("importePago")
                                TicketPayment(i).AmountPaidSpecified = True
                                TicketPayment(i).creditCardType = ""
                                TicketPayment(i).creditCardName = ""
                                TicketPayment(i).creditCardLastNumbers = ""
                                TicketPayment(i).MethodIdSpecified = True

                            ' Credit only adds to its total and sets credito. No TicketPayment is
                            ' built for it, so its slot stays Nothing.
                            ElseIf .Item("descripcionFormaPago") = "CRÉDITO" Then
                                credito = True
                                sInTicketClosed = sInTicketClosed + .Item("importePago")

                            ElseIf .Item("descripcionFormaPago") = "TARJETA" Then
                                tarjeta = True
                                sInTicketCard = sInTicketCard + .Item("importePago")

                                TicketPayment(i) = New NoMasTickets.TicketPayment
                                TicketPayment(i).MethodId = 2
                                TicketPayment(i).PaymentId = trackId
                                TicketPayment(i).AmountPaid = .Item("importePago")
                                TicketPayment(i).AmountPaidSpecified = True
                                TicketPayment(i).creditCardType = ""
                                TicketPayment(i).creditCardName = ""
                                TicketPayment(i).creditCardLastNumbers = ""
                                TicketPayment(i).MethodIdSpecified = True

                            ElseIf .Item("descripcionFormaPago") = "CHEQUE" Then
                                cheque = True
                                sInTicketCheck = sInTicketCheck + .Item("importePago")

                                TicketPayment(i) = New NoMasTickets.TicketPayment
                                TicketPayment(i).MethodId = 2
                                TicketPayment(i).PaymentId = trackId
                                TicketPayment(i).AmountPaid = .Item("importePago")
                                TicketPayment(i).AmountPaidSpecified = True
                                TicketPayment(i).creditCardType = ""
                                TicketPayment(i).creditCardName = ""
                                TicketPayment(i).creditCardLastNumbers = ""
                                TicketPayment(i).MethodIdSpecified = True
                            End If
                            ' Reset for every row, so numeroRef is empty after the loop.
                            numeroRef = ""

                        End With
                    Next

                    ' Header row 0 must exist; with no header row this line throws, and the outer
                    ' Catch wraps the exception. The date is turned into text and then back into a
                    ' Date by VB's implicit conversion.
                    ticketDate = dtTiket.VentasCabDT(0)("fechaVenta").ToString()

                    ' Chooses one payment method by precedence: any cash wins, then any card, then
                    ' credit. With none of these (only cheque rows, or no rows at all), the value
                    ' is 2 and cheque is set. Example: 100 in cash plus 50 by debit card gives 0.
                    ' The return call passes this value; the sale call does not.
                    If efectivo = True Then
                        paymentMethod = 0
                    Else : If tarjeta = True Then
                            paymentMethod = 1
                        Else : If credito = True Then
                                paymentMethod = 2
                            Else
                                cheque = True
                                paymentMethod = 2
                            End If
                        End If
                    End If

                    paymentId = trackId
                    IdCajero = ""

                    ' nombreCajeroNMT is the fallback cashier name. If the sale's cashier id logs
                    ' in through UsuarioLogueado, which answers with the string "True", that
                    ' user's name and id replace it. Otherwise IdCajero stays empty.
                    codigoCajero = nombreCajeroNMT
                    Dim usrNMT As New Torvavan.TI.CalleRo.UsuarioLogueado(lcnConexion, "torvavan")
                    If usrNMT.LoguearByID(dtTiket.VentasCabDT(0).codigoUsuarioCajero, 1) = "True" Then
                        codigoCajero = usrNMT.NombUsuario
                        IdCajero = usrNMT.IDUsuario
                    End If
                    CashGiven = sInTicketBill
                    cajeraName = ""
                    totalAmount = idTransaccion

                    ' numeroRef is empty here, so IIf gives 0. A non-empty, non-numeric numeroRef
                    ' would make CInt throw into the outer Catch.
                    automaticLogout = CInt(IIf(numeroRef.Trim.Length = 0, 0, numeroRef))
                    ' The check above trims the text, but the address is sent exactly as typed,
                    ' surrounding spaces included.
                    CorreoCliente = txtNMTCorreoCliente.Text

                    ' A postal code of "0", empty or non-numeric leaves postcode as Nothing.
                    Dim cpNumero As Integer
                    postcode = If(txtNMTCodigoPostal.Text <> "0" AndAlso Integer.TryParse(txtNMTCodigoPostal.Text, cpNumero), cpNumero, CType(Nothing, Integer?))

                    ' A new proxy is created for each send and kept in the form's lNMT field. Its
                    ' URL comes from the application settings.
                    lNMT = New NoMasTickets.POService
                    lNMT.Url = My.MySettings.Default.BelvoVio_NoMasTickets_TicketOnlineService

                    ' Declared As Object, so ResultCode is read through late binding after the
                    ' call.
                    Dim lResultadoWsNMT As Object = New NoMasTickets.ResultType()

                    ' One Product per detail line. A sale with no detail lines sends an empty
                    ' array.
                    ReDim Products(dtTiket.VentasDetDT.Rows.Count - 1)

                    Dim imprimir As Boolean = False
                    ' The print choice is read before the call. It only matters when the service
                    ' answers OK; every other outcome prints anyway.
                    imprimir = chkNMTImprimirTicket.Checked
                    For i As Integer = 0 To dtTiket.VentasDetDT.Rows.Count - 1
                        With dtTiket.VentasDetDT(i)
                            Products(i) = New NoMasTickets.Product
                            ' Amount divides by unidad and UnitPrice multiplies by it, so Amount ×
                            ' UnitPrice stays cantidad × (precioUnitario − importeDescuento).
                            ' Example: cantidad 6, unidad 3, precioUnitario 10 and
                            ' importeDescuento 1 give Amount 2 and UnitPrice 27, which is 54, the
                            ' same as 6 × 9. A unidad of 0 makes this line throw.
                            Products(i).Amount = CDec(.cantidad / .unidad)
                            Products(i).Description = .descripcion
                            Products(i).Name = .descripcion
                            Products(i).ProductCode = .codigoRelacionado
                            ' The tax is the IVA percentage stored on the detail line itself,
                            ' converted to Decimal.
                            Products(i).Tax = CDec(.porcentajeTasaIVA)
                            Products(i).UnitPrice = ((.precioUnitario - .importeDescuento) * .unidad)
                            Products(i).UnitPriceSpecified = True
                            Products(i).TaxSpecified = True
                            Products(i).AmountSpecified = True
                        End With
                    Next

                    ' Only the service call and the handling of its result are guarded here. Any
                    ' exception inside falls back to printing the paper ticket.
                    Try
                        ' The payment methods go in TicketPayment (MethodId of each payment); the 0
                        ' after codigoCajero is the discount, not sent because discountSpecified is False.
                        lResultadoWsNMT = lNMT.InsertTicketOnline(folioTicket, CIF, storeCodeVersion, ticketDate, True, CorreoCliente, True, True, Products, userName, key, formatTicketVersion, additionalText, session, tsSerieVersion, IdCajero, codigoCajero, 0, False, TicketPayment, Nothing, Nothing, Nothing)

                        ' On OK, the paper ticket prints only when the print check box was ticked.
                        ' Each other listed code shows its own message and then prints regardless.
                        ' A code not listed here neither prints nor calls cerrarNMT.
                        If lResultadoWsNMT.ResultCode = NoMasTickets.ResultCode.OK Then
                            If imprimir Then
                                lClsVentas.TicketVenta(folioTicket, lClsConfiguracionGeneral.prCodigoCaja, True, lClsConfiguracionGeneral, False, False)
                                cerrarNMT()
                            Else
                                cerrarNMT()
                            End If
                        ElseIf lResultadoWsNMT.ResultCode = NoMasTickets.ResultCode.Error Then
                            cnfFrmBase.mostrarMensaje("Sucedió un error con el servicio de No Más Tickets, se intentará imprimir el ticket.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                            lClsVentas.TicketVenta(folioTicket, lClsConfiguracionGeneral.prCodigoCaja, True, lClsConfiguracionGeneral, False, False)
                            cerrarNMT()
                        ElseIf lResultadoWsNMT.ResultCode = NoMasTickets.ResultCode.SessionError Then
                            cnfFrmBase.mostrarMensaje("Error de sesión con No Más Tickets, revise su configuración. Se intentará imprimir el ticket.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                            lClsVentas.TicketVenta(folioTicket, lClsConfiguracionGeneral.prCodigoCaja, True, lClsConfiguracionGeneral, False, False)
                            cerrarNMT()
                        ElseIf lResultadoWsNMT.ResultCode = NoMasTickets.ResultCode.UserExist Then
                            cnfFrmBase.mostrarMensaje("El usuario proporcionado ya existe en el servicio de No Más Tickets. Se intentara imprimir el ticket.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                            lClsVentas.TicketVenta(folioTicket, lClsConfiguracionGeneral.prCodigoCaja, True, lClsConfiguracionGeneral, False, False)
                            cerrarNMT()
                        ElseIf lResultadoWsNMT.ResultCode = NoMasTickets.ResultCode.UserEmailNotFound Then
                            cnfFrmBase.mostrarMensaje("El usuario no está registrado en No Más Tickets, se debe proporcionar un correo electrónico. Se intentará imprimir el ticket.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                            lClsVentas.TicketVenta(folioTicket, lClsConfiguracionGeneral.prCodigoCaja, True, lClsConfiguracionGeneral, False, False)
                            cerrarNMT()
                        ElseIf lResultadoWsNMT.ResultCode = NoMasTickets.ResultCode.TicketExistsForUser Then
                            cnfFrmBase.mostrarMensaje("El ticket proporcionado ya existe para el usuario en No Más Tickets. Se intentará imprimir el ticket.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                            lClsVentas.TicketVenta(folioTicket, lClsConfiguracionGeneral.prCodigoCaja, True, lClsConfiguracionGeneral, False, False)
                            cerrarNMT()
                        ElseIf lResultadoWsNMT.ResultCode = NoMasTickets.ResultCode.KeyError Then
                            cnfFrmBase.mostrarMensaje("Inicio de sesión incorrecto en No Más Tickets, revise los datos en su configuración. Se intentará imprimir el ticket.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                            lClsVentas.TicketVenta(folioTicket, lClsConfiguracionGeneral.prCodigoCaja, True, lClsConfiguracionGeneral, False, False)
                            cerrarNMT()
                        End If
                    Catch ex As Exception
                        ' Any exception from the call or from the result handling lands here, for
                        ' example an unreachable URL; the paper ticket still prints. An exception
                        ' thrown by the printing inside this Catch goes on to the outer Catch.
                        cnfFrmBase.mostrarMensaje("Sucedio un error al intentar enviar la información a No Más Tickets, intente más tarde.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                        lClsVentas.TicketVenta(folioTicket, lClsConfiguracionGeneral.prCodigoCaja, True, lClsConfiguracionGeneral, False, False)
                        cerrarNMT()
                    End Try
                Else
                    ' No email was given, so the service is not called and only the paper ticket
                    ' prints.
                    lClsVentas.TicketVenta(folioTicket, lClsConfiguracionGeneral.prCodigoCaja, True, lClsConfiguracionGeneral, False, False)
                    cerrarNMT()
                End If
            ElseIf tipoTicket = "D" Then
                If txtNMTCorreoClienteDevoluciones.Text.Trim.Length > 0 Then

                    Dim dtTiket As New DevolucionesDS
                    Dim dtEgresos As New DevolucionesDS.DevolucionesEgresosDTDataTable

                    ' The return header supplies the original sale folio, from row 0. The sale
                    ' folio is sent to ReturnTicketOnline and is also the key that loads the
                    ' payment rows. A return without a header row throws at this point.
                    lClsDevoluciones.FillData(folioTicket, lClsConfiguracionGeneral.prCodigoSucursal, False, dtTiket)
                    Dim folioVenta As String = dtTiket.venDevolucionesCab.Rows(0).Item("folioVenta").ToString

                    lClsDevoluciones.fillDataDevolucionesEgresosDeVenta(folioVenta, dtEgresos)


                    CIF = lClsConfiguracionGeneral.prCIFNMT
                    storeCodeVersion = lClsConfiguracionGeneral.prStoreCodeNMT
                    userName = lClsConfiguracionGeneral.prUserNMT
                    key = lClsConfiguracionGeneral.prPassWordNMT
                    additionalText = lClsConfiguracionGeneral.prExtrasNMT
                    session = ""
                    tsSerieVersion = lClsConfiguracionGeneral.prStoreSerialNumberNMT
                    formatTicketVersion = "General"

                    'ticket con pagos

                    ReDim TicketPayment(dtEgresos.Rows.Count - 1)


                    For i As Integer = 0 To dtEgresos.Rows.Count - 1
                        With dtEgresos.Rows(i)
                            ' Payment rows are classified by codigoFormaPago, in the same order
                            ' and with the same MethodIds as the sale descriptions: 1 is cash (0),
                            ' 2 gives 1, 3, 5 and 6 give 2, and 4 is credit, with no TicketPayment
                            ' built. Any other code leaves its slot as Nothing.
                            If .Item("codigoFormaPago") = 1 Then
                                sInTicketBill = sInTicketBill + .Item("importePago")
                                efectivo = True

                                TicketPayment(i) = New NoMasTickets.TicketPayment
                                TicketPayment(i).MethodId = 0
                                TicketPayment(i).PaymentId = ""
                                TicketPayment(i).AmountPaid = .Item("importePago")
                                TicketPayment(i).AmountPaidSpecified = True
                                TicketPayment(i).creditCardType = ""
                                TicketPayment(i).creditCardName = ""
                                TicketPayment(i).creditCardLastNumbers = ""
                                TicketPayment(i).MethodIdSpecified = True

                            ElseIf .Item("codigoFormaPago") = 2 Then
                                tarjeta = True
                                sInTicketCard = sInTicketCard + .Item("importePago")

                                TicketPayment(i) = New NoMasTickets.TicketPayment
                                TicketPayment(i).MethodId = 1
                                TicketPayment(i).PaymentId = trackId
                                TicketPayment(i).AmountPaid = .Item("importePago")
                                TicketPayment(i).AmountPaidSpecified = True
                                TicketPayment(i).creditCardType = ""
                                TicketPayment(i).creditCardName = ""
                                TicketPayment(i).creditCardLastNumbers = ""
                                TicketPayment(i).MethodIdSpecified = True

                            ElseIf .Item("codigoFormaPago") = 3 Then
                                tarjeta = True
                                sInTicketCard = sInTicketCard + .Item("importePago")

                                TicketPayment(i) = New NoMasTickets.TicketPayment
                                TicketPayment(i).MethodId = 2
                                TicketPayment(i).PaymentId = trackId
                                TicketPayment(i).AmountPaid = .Item("importePago")
                                TicketPayment(i).AmountPaidSpecified = True
                                TicketPayment(i).creditCardType = ""
                                TicketPayment(i).creditCardName = ""
                                TicketPayment(i).creditCardLastNumbers = ""
                                TicketPayment(i).MethodIdSpecified = True

                            ElseIf .Item("codigoFormaPago") = 4 Then
                                credito = True
                                sInTicketClosed = sInTicketClosed + .Item("importePago")

                            ElseIf .Item("codigoFormaPago") = 5 Then
                                tarjeta = True
                                sInTicketCard = sInTicketCard + .Item("importePago")

                                TicketPayment(i) = New NoMasTickets.TicketPayment
                                TicketPayment(i).MethodId = 2
                                TicketPayment(i).PaymentId = trackId
                                TicketPayment(i).AmountPaid = .Item("importePago")
                                TicketPayment(i).AmountPaidSpecified = True
                                TicketPayment(i).creditCardType = ""
                                TicketPayment(i).creditCardName = ""
                                TicketPayment(i).creditCardLastNumbers = ""
                                TicketPayment(i).MethodIdSpecified = True

                            ElseIf .Item("codigoFormaPago") = 6 Then
                                cheque = True
                                sInTicketCheck = sInTicketCheck + .Item("importePago")

                                TicketPayment(i) = New NoMasTickets.TicketPayment
                                TicketPayment(i).MethodId = 2
                                TicketPayment(i).PaymentId = trackId
                                TicketPayment(i).AmountPaid = .Item("importePago")
                                TicketPayment(i).AmountPaidSpecified = True
                                TicketPayment(i).creditCardType = ""
                                TicketPayment(i).creditCardName = ""
                                TicketPayment(i).creditCardLastNumbers = ""
                                TicketPayment(i).MethodIdSpecified = True
                            End If

                            numeroRef = ""

                        End With
                    Next

                    ' Reads the return date from header row 0 and converts it through its text
                    ' form, as on the sale path.
                    ticketDate = dtTiket.venDevolucionesCab(0)("fechaDevolucion").ToString()

                    ' Same precedence as on the sale path: cash, then card, then credit, otherwise
                    ' 2. On this path the result is passed to ReturnTicketOnline.
                    If efectivo = True Then
                        paymentMethod = 0
                    Else : If tarjeta = True Then
                            paymentMethod = 1
                        Else : If credito = True Then
                                paymentMethod = 2
                            Else
                                cheque = True
                                paymentMethod = 2
                            End If
                        End If
                    End If

                    paymentId = trackId
                    IdCajero = ""

                    ' The cashier comes from the return header, not from the sale. The same login
                    ' fallback keeps nombreCajeroNMT and an empty IdCajero when the login does not
                    ' answer "True".
                    codigoCajero = nombreCajeroNMT

                    Dim usrNMT As New Torvavan.TI.CalleRo.UsuarioLogueado(lcnConexion, "torvavan")
                    If usrNMT.LoguearByID(dtTiket.venDevolucionesCab(0).codigoUsuarioCajero, 1) = "True" Then
                        codigoCajero = usrNMT.NombUsuario
                        IdCajero = usrNMT.IDUsuario
                    End If

                    CashGiven = sInTicketBill
                    cajeraName = ""
                    totalAmount = idTransaccion

                    automaticLogout = CInt(IIf(numeroRef.Trim.Length = 0, 0, numeroRef))
                    ' Taken untrimmed from the returns email box, as on the sale path.
                    CorreoCliente = txtNMTCorreoClienteDevoluciones.Text


                    lNMT = New NoMasTickets.POService
                    lNMT.Url = My.MySettings.Default.BelvoVio_NoMasTickets_TicketOnlineService

                    Dim lResultadoWsNMT As Object = New NoMasTickets.ResultType()

                    ReDim Products(dtTiket.DevolucionDT.Rows.Count - 1)

                    Dim imprimir As Boolean = False
                    imprimir = chkNMTImprimirTicketDevoluciones.Checked

                    ' A single Productos instance on the shared connection serves every detail
                    ' line.
                    Dim lprod As New Productos(lcnConexion)
                    Dim porcentajeIva As Double = 0

                    For i As Integer = 0 To dtTiket.DevolucionDT.Rows.Count - 1
                        With dtTiket.DevolucionDT(i)
                            ' lprod is reused, so each line overwrites the previous product's
                            ' record before gravaIVA is read.
                            lprod.fillData(.Codigo)
                            ' Tax comes from the product catalogue, not from the return line. The
                            ' product's gravaIVA flag chooses between the branch IVA rate and 0.
                            If lprod.prUnRegistro(ModuloCatalogos.Productos.campo.gravaIVA) = True Then
                                porcentajeIva = lClsConfiguracionGeneral.prTasaIVASucursal
                            Else
                                porcentajeIva = 0
                            End If

                            Products(i) = New NoMasTickets.Product
                            ' Return lines are sent without unidad scaling: Amount is Cantidad,
                            ' and UnitPrice is Precio minus Descuento. Example: Cantidad 2, Precio
                            ' 15 and Descuento 3 give UnitPrice 12, which is 24 for the line.
                            Products(i).Amount = .Cantidad
                            Products(i).Description = .Descripcion
                            Products(i).Name = .Descripcion
                            Products(i).ProductCode = .CodRelacionado
                            Products(i).Tax = porcentajeIva
                            Products(i).UnitPrice = .Precio - .Descuento
                            Products(i).UnitPriceSpecified = True
                            Products(i).TaxSpecified = True
                            Products(i).AmountSpecified = True
                        End With
                    Next

                    Try
                        ' Sends both the original sale folio and the return folio. The date makes
                        ' another round trip through text with CDate, and paymentMethod goes where
                        ' the sale call passes 0.
                        lResultadoWsNMT = lNMT.ReturnTicketOnline(folioVenta, folioTicket, CIF, storeCodeVersion, CDate(ticketDate.ToString), True, CorreoCliente, True, True, Products, userName, key, formatTicketVersion, additionalText, session, tsSerieVersion, IdCajero, codigoCajero, paymentMethod, False, TicketPayment, Nothing, Nothing, Nothing)

                        ' Same outcome handling as the sale, except that printing goes through
                        ' TicketDevolucion. Again, a result code not listed neither prints nor
                        ' closes the panel.
                        If lResultadoWsNMT.ResultCode = NoMasTickets.ResultCode.OK Then
                            If imprimir Then
                                lClsDevoluciones.TicketDevolucion(folioTicket, lClsConfiguracionGeneral.prCodigoCaja, True, lClsConfiguracionGeneral, False)
                                cerrarNMT()
                            Else
                                cerrarNMT()
                            End If
                        ElseIf lResultadoWsNMT.ResultCode = NoMasTickets.ResultCode.Error Then
                            cnfFrmBase.mostrarMensaje("Sucedió un error con el servicio de No Más Tickets, se intentará imprimir el ticket.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                            lClsDevoluciones.TicketDevolucion(folioTicket, lClsConfiguracionGeneral.prCodigoCaja, True, lClsConfiguracionGeneral, False)
                            cerrarNMT()
                        ElseIf lResultadoWsNMT.ResultCode = NoMasTickets.ResultCode.SessionError Then
                            cnfFrmBase.mostrarMensaje("Error de sesión con No Más Tickets, revise su configuración. Se intentará imprimir el ticket.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                            lClsDevoluciones.TicketDevolucion(folioTicket, lClsConfiguracionGeneral.prCodigoCaja, True, lClsConfiguracionGeneral, False)
                            cerrarNMT()
                        ElseIf lResultadoWsNMT.ResultCode = NoMasTickets.ResultCode.UserExist Then
                            cnfFrmBase.mostrarMensaje("El usuario proporcionado ya existe en el servicio de No Más Tickets. Se intentara imprimir el ticket.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                            lClsDevoluciones.TicketDevolucion(folioTicket, lClsConfiguracionGeneral.prCodigoCaja, True, lClsConfiguracionGeneral, False)
                            cerrarNMT()
                        ElseIf lResultadoWsNMT.ResultCode = NoMasTickets.ResultCode.UserEmailNotFound Then
                            cnfFrmBase.mostrarMensaje("El usuario no está registrado en No Más Tickets, se debe proporcionar un correo electrónico. Se intentará imprimir el ticket.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                            lClsDevoluciones.TicketDevolucion(folioTicket, lClsConfiguracionGeneral.prCodigoCaja, True, lClsConfiguracionGeneral, False)
                            cerrarNMT()
                        ElseIf lResultadoWsNMT.ResultCode = NoMasTickets.ResultCode.TicketExistsForUser Then
                            cnfFrmBase.mostrarMensaje("El ticket proporcionado ya existe para el usuario en No Más Tickets. Se intentará imprimir el ticket.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                            lClsDevoluciones.TicketDevolucion(folioTicket, lClsConfiguracionGeneral.prCodigoCaja, True, lClsConfiguracionGeneral, False)
                            cerrarNMT()
                        ElseIf lResultadoWsNMT.ResultCode = NoMasTickets.ResultCode.KeyError Then
                            cnfFrmBase.mostrarMensaje("Inicio de sesión incorrecto en No Más Tickets, revise los datos en su configuración. Se intentará imprimir el ticket.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                            lClsDevoluciones.TicketDevolucion(folioTicket, lClsConfiguracionGeneral.prCodigoCaja, True, lClsConfiguracionGeneral, False)
                            cerrarNMT()
                        End If
                    Catch ex As Exception
                        ' A failed call or failed result handling still prints the return ticket.
                        ' An exception thrown by that printing reaches the outer Catch.
                        cnfFrmBase.mostrarMensaje("Sucedio un error al intentar enviar la información a No Más Tickets, intente más tarde.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                        lClsDevoluciones.TicketDevolucion(folioTicket, lClsConfiguracionGeneral.prCodigoCaja, True, lClsConfiguracionGeneral, False)
                        cerrarNMT()
                    End Try
                Else
                    ' No email was given for the return, so only the paper return ticket prints.
                    lClsDevoluciones.TicketDevolucion(folioTicket, lClsConfiguracionGeneral.prCodigoCaja, True, lClsConfiguracionGeneral, False)
                    cerrarNMT()
                End If

            End If
        Catch ex As Exception
            ' Wraps any error not handled above in an exception with the connection message,
            ' keeping the original as the inner exception for the caller.
            Throw New Exception("Error al tratar de conectar con No Más Tickets", ex)
        End Try

    End Function
#End Region
#End Region
End Class
