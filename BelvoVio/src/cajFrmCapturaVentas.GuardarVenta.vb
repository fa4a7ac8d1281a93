' Saves the captured point-of-sale sale inside one database transaction, then finishes the work
' that follows outside it. Card rows are charged first, through the CDP EMV component or the LDI
' authorization service depending on configuration. Next the header, payment income rows, captured
' extra data, follow-up data, inventory and lot movements and daily summaries are written, and
' loyalty products are reported to the benefits web service, all before CommitTran. Each return
' before the commit calls RollbackTran, and exceptions before it are rolled back and rethrown by
' the Catch block. After the commit it updates a source quotation, may send an electronic ticket
' and print the sale ticket, and resets the form; the form field lAbortaGuardarVta keeps a second
' save from starting while one runs.
Partial Public Class cajFrmCapturaVentas
    Inherits BelvoVio.cnfFrmBase

#Region " Metodos "

    ''' <summary>
    ''' Takes no arguments and returns nothing: it reads the sale from VentasDS1.VentasDetDT, the
    ''' payments from FormasPagoDS1.FormasPagoCapturaDT and many form fields. It reports failure
    ''' either by returning early after a rollback or by throwing a wrapped exception, which the
    ''' caller must handle.
    ''' </summary>
    Private Sub GuardarVenta()
        ' Declared outside the Try so the Finally block can close the printer writer on every
        ' exit; it stays Nothing unless a code 5 payment reached the printer check, and it is also
        ' handed to pagoConTarjetaCDP in the second payment pass.
        Dim swimpresora As System.IO.StreamWriter = Nothing
        ' Set to True only right after CommitTran; the Catch block reads it to choose between
        ' rolling back and reporting a sale that was saved but failed while finishing.
        Dim lVentaConfirmada As Boolean = False
        Try
            Dim lExitoGuardarUsuarioEnCostumerService As Boolean = False
            Dim lCadenaResultadoCostumerService As String = ""
            Dim lIDClienteCostumerService As String = ""
            Dim lHuboError As Boolean
            Dim lNumeroReceta As String = ""
            Dim lCedulaProfesionalMedico As String = ""
            Dim lTrama As String = ""
            Dim lHandleRespuesta As String = ""
            Dim lRespuestaLDI As String = ""
            Dim lMontoMSI As String = ""
            Dim lNumeroRefLDI As String = ""
            Dim lNombreImpresora As String = ""
            Dim lEfectivoVentaContado As Double = 0
            Dim lTotalVentaConTarjeta As Double = 0
            Dim lImporteVentaContado As Double = 0
            Dim lHuboVentaConEfectivo As Boolean = False
            Dim lHuboVentaConTarjeta As Boolean = False
            Dim lHuboVentaConDolares As Boolean = False
            Dim lNumeroAutorizacion As String = ""
            Dim lNombresTitularTarjeta As String = ""
            Dim lAutorizacion As String = ""
            Dim lHuboVentaConCheque As Boolean = False
            Dim lHuboVentaConBeneficios As Boolean = False
            Dim lNumeroTarjetaBeneficios As String = ""
            Dim lImprimirTicketNMT As Boolean = False
            Dim lFormasPagoAplicadas() As ModuloCatalogos.FormasPagoDS.FormasPagoCapturaDTRow
            Dim dr2 As ModuloVentas.VentasDS.VentasDetDTRow
            Dim lIdVendedor As String = ""
            Dim lFechaTicket As DateTime
            Dim lCont As Integer
            Dim lLaboratorioVenta As String


            ' While a save is running the form flag is True, so a second call returns here at once
            ' without touching the database or the card terminal.
            If lAbortaGuardarVta = True Then
                Exit Sub
            End If
            ' Validation runs before the transaction opens, so a failed check needs no rollback
            ' and leaves the guard flag as it was.
            If ValidaDatosAntesGuardar() = False Then
                Exit Sub
            End If

            ' The flag is raised before the transaction opens; the card-failure exits and the
            ' Catch block set it back to False so the cashier can try the sale again.
            lAbortaGuardarVta = True

            ' esCredito picks the sale type letter stored in the header: "R" for a credit sale and
            ' "C" otherwise.
            If esCredito = True Then
                lTipoVenta = "R"
            Else
                lTipoVenta = "C"
            End If

            ' Opens the transaction that covers the writes below; every return before the commit
            ' calls RollbackTran, and the only CommitTran is near the end of the Try.
            lcnConexion.BeginTran()

            Me.UseWaitCursor = True

            ' Only the header table is cleared, because the detail rows in VentasDetDT are the
            ' captured sale and must survive; AddItemVentasCab fills the header later, and
            ' VentasCabDT(0) is read again when the benefits total is built.
            VentasDS1.VentasCabDT.Clear()

            ' The folio suffix is the last two digits of the opening year: Substring(2, 2) of a
            ' four-digit year always gives two characters, so PadLeft never pads. The year is read
            ' from lFechaApertura before that field is refreshed from lclsVentas.FechaActual
            ' further down.
            lclsVentas.prFolioVenta = lclsFolios.GeneraFolioVenta(ModuloCatalogos.ConfiguracionesEspeciales.Foliadores.Ventas, lFechaApertura.Year.ToString.Substring(2, 2).PadLeft(2, "0"c))

            ' With an assigned vendor the sale is credited to that vendor, and when the assigned
            ' id equals the logged user's id both branches give the same value. Without an
            ' assignment the logged user is the vendor; lIdVendedor is reused for income rows and
            ' the quotation update.
            If lVendedorAsignado Then
                If lIDVendedorAsignado = lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado Then
                    lIdVendedor = lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado
                Else
                    lIdVendedor = lIDVendedorAsignado
                End If
            Else
                lIdVendedor = lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado
            End If

            ' First pass over the payment grid: only rows with codigoFormaPago 5 and a positive
            ' amount trigger a card charge here, through CDP or LDI. Every row the loop reaches
            ' also copies its numeroDocumento into lAutorizacion.
            For Each drPago As ModuloCatalogos.FormasPagoDS.FormasPagoCapturaDTRow In FormasPagoDS1.FormasPagoCapturaDT
                With drPago
                    If .importeCantidad > 0 And .codigoFormaPago = 5 Then
                        lblMensaje.Text = "Verificando estado de la impresora, espere un momento..."

                        ' The amount is shown on the card panel before the printer check,
                        ' formatted with thousands separators and two decimals, e.g. 1234.5 shows
                        ' as "$ 1,234.50".
                        lblMontoAPagar.Text = "$ " & Format(.importeCantidad, "##,###,##0.00")
                        pnlPagoConTarjeta.Visible = True

                        ' The printer check runs before any charge in this pass, so a printer that
                        ' is not ready cancels the whole sale with a rollback and the card
                        ' terminal is never contacted.
                        swimpresora = lclsVentas.configuraImpresora(lNombreImpresora, lClsConfiguracionGeneral)
                        If (swimpresora Is Nothing) Then
                            mostrarMensaje("La impresora no está lista, no se puede imprimir Voucher", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                            lAbortaGuardarVta = False
                            pnlPagoConTarjeta.Visible = False
                            limpiarPnlPagoTarjeta()

                            lcnConexion.RollbackTran()
                            Me.UseWaitCursor = False

                            Exit Sub
                        End If
                        'el escritor sólo prueba que la impresora esté lista; abierto, la siguiente venta ya no la abre
                        swimpresora.Close()

                        ' CDP branch: creates a fresh EMV component, resets it, points it at
                        ' prURLCDP, selects reader "1" and starts the EMV charge for this row's
                        ' importeCantidad; the card number read back decides whether the charge
                        ' went through.
                        If lClsConfiguracionGeneral.prPagoConTarjetaCDP Then
                            'si hay pago con tarjeta, en este punto realizo el cobro
                            'Declaro la instancia del dll
                            lclsPagoTarjeta = New cpIntegracionEMV.clsCpIntegracionEMVClass()
                            Dim lImportePagoConTarjeta As Double = .importeCantidad
                            Dim lCadenaX As String = ""

                            'limpio el panel de pago
                            limpiarPnlPagoTarjeta()

                            'muestro el panel de pago
                            pnlPagoConTarjeta.Visible = True
                            lblMontoAPagar.Text = "$ " & Format(lImportePagoConTarjeta, "##,###,##0.00")


                            'Limpia la version de Ascrip
                            With lclsPagoTarjeta
                                .dbgClearDLL()
                            End With

                            'Setea la propiedad Url, valor fijo
                            lclsPagoTarjeta.dbgSetUrl = lClsConfiguracionGeneral.prURLCDP

                            ' Configura el lector Bluetooth
                            lclsPagoTarjeta.dbgSetReader("1", Nothing)
                            'sentencia para detectar si no se ha terminado el ciclo de lectura de tarjeta...
                            lLecturaTarjetaIniciada = True
                            ' Inicio Procesamiento para cobro en EMV
                            lclsPagoTarjeta.dbgStartTxEMV(lImportePagoConTarjeta)
                            lLecturaTarjetaIniciada = False
                            ' An empty card number after dbgStartTxEMV counts as no card read: the
                            ' component operation is ended, the guard flag is cleared, the panel
                            ' is hidden and the transaction is rolled back, so nothing of the sale
                            ' is stored.
                            If lclsPagoTarjeta.chkCc_Number = "" Then
                                lclsPagoTarjeta.dbgEndOperation()
                                lAbortaGuardarVta = False
                                MessageBox.Show("No se tuvo respuesta de la lectura de tarjeta/chip, intente de nuevo", "No hay respuesta", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                                limpiarPnlPagoTarjeta()
                                pnlPagoConTarjeta.Visible = False

                                lcnConexion.RollbackTran()
                                Me.UseWaitCursor = False

                                Exit Sub

                            End If

                            'habilitamos botones
                            lblMensaje.Text = "Numero: " & lclsPagoTarjeta.chkCc_Number & vbNewLine & "Nombre: " & lclsPagoTarjeta.chkCc_Name & vbNewLine & "Fecha Venc: " & lclsPagoTarjeta.chkCc_ExpMonth & "/" & lclsPagoTarjeta.chkCc_ExpYear

                            ' For CDP the card number and holder name are kept;
                            ' lNumeroAutorizacion is overwritten later by each applied payment
                            ' row's numeroDocumento.
                            lNumeroAutorizacion = lclsPagoTarjeta.chkCc_Number
                            lNombresTitularTarjeta = lclsPagoTarjeta.chkCc_Name
                            lHuboVentaConTarjeta = True
                            ' Exit For ends the first pass at the first code 5 row charged through
                            ' CDP, so later grid rows are not examined here, and the lAutorizacion
                            ' assignment at the end of the loop body does not run for this row.
                            Exit For

                        ElseIf lClsConfiguracionGeneral.prPagoConTarjetaLDI Then
                            ' LDI branch: a dialog collects the card details for the row amount,
                            ' then an authorization request is sent, and the response fields are
                            ' read back through lHandleRespuesta.
                            Dim lFrmDatosTarjeta As New cajFrmCapturaVentasDatosTarjeta

                            'limpio el panel de pago
                            limpiarPnlPagoTarjeta()
                            pnlPagoConTarjeta.Visible = False
                            ' ShowDialog receives the row amount and its result is turned into
                            ' text; any result that is not exactly three characters long cancels
                            ' the sale with a rollback, and otherwise the text is passed on as the
                            ' lMontoMSI argument of the authorization request.
                            lMontoMSI = lFrmDatosTarjeta.ShowDialog(.importeCantidad).ToString
                            If (lMontoMSI.Length <> 3) Then
                                lAbortaGuardarVta = False

                                pnlPagoConTarjeta.Visible = False
                                limpiarPnlPagoTarjeta()

                                lcnConexion.RollbackTran()
                                Me.UseWaitCursor = False

                                Exit Sub
                            End If
                            'muestro el panel de pago
                            pnlPagoConTarjeta.Visible = True
                            limpiarPnlPagoTarjeta()
                            lblMontoAPagar.Text = "$ " & Format(.importeCantidad, "##,###,##0.00")

                            ' Refresh repaints the panel before the authorization call, so the
                            ' amount is visible while the request is processed.
                            Me.Refresh()

                            lclsServiciosElectronicos.LDI_SolicitarAutorizacion("127.0.0.1", 3700, lClsConfiguracionGeneral.prEmpresaLDI, lClsConfiguracionGeneral.prCodigoSucursal.ToString, lClsConfiguracionGeneral.prCodigoCaja.ToString, ModuloVentas.ServiciosElectronicos.LDI_trxType.LDI_SVA_TRX, ModuloVentas.ServiciosElectronicos.LDI_Telefonicas_TrxSubType.LDI_SVA_TRX, .importeCantidad, lclsVentas.prFolioVenta, "10002", lTrama, lHandleRespuesta, "", "Referencia Emisor", "", "", lMontoMSI, lClsConfiguracionGeneral.prNumeroAfiliacionLDI, lClsConfiguracionGeneral.prColumnasTicket, lClsConfiguracionGeneral.prImprimirVoucherEnPinPadLDI)
                            'se manda a solicitar la autorizacion, prNumeroAfiliacionLDI = 1 siempre para pago con credito

                            lRespuestaLDI = lclsServiciosElectronicos.LDI_ObtieneRespuesta(lHandleRespuesta, ModuloVentas.ServiciosElectronicos.LDI_FieldsID.PROD_User5)
                            pnlPagoConTarjeta.Visible = False
                            limpiarPnlPagoTarjeta()

                            ' Only the text "0" in the PROD_User5 field counts as approved; any
                            ' other value makes the code read RespMsg, show it as the decline
                            ' reason and roll the sale back.
                            If lRespuestaLDI = "0" Then
                                lHuboVentaConTarjeta = True
                            Else
                                lRespuestaLDI = lclsServiciosElectronicos.LDI_ObtieneRespuesta(lHandleRespuesta, ModuloVentas.ServiciosElectronicos.LDI_FieldsID.RespMsg)
                                mostrarMensaje("La transacción no fue aprobada, Motivo: " & lRespuestaLDI, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)

                                lAbortaGuardarVta = False

                                pnlPagoConTarjeta.Visible = False
                                limpiarPnlPagoTarjeta()

                                lcnConexion.RollbackTran()
                                Me.UseWaitCursor = False

                                Exit Sub
                            End If

                            'envio de impresion para impresora matricial
                            If lClsConfiguracionGeneral.prImprimirVoucherEnPinPadLDI = False Then
                                ' When the voucher is not printed on the pin pad, the receipt text
                                ' is reshaped for the local printer and split on "@" into the
                                ' pieces imprimirVoucher prints. Line feeds become spaces, "@dd"
                                ' becomes a colon and the logo marker is swapped for a fixed text
                                ' marker; for example "x@ddy" plus a line feed plus "@z" becomes
                                ' "x:y @z" and splits into "x:y " and "z".
                                Dim lDatosTicketLDI As String = lclsServiciosElectronicos.LDI_ObtieneRespuesta(lHandleRespuesta, ModuloVentas.ServiciosElectronicos.LDI_FieldsID.ReceiptData)
                                Dim lDataTicketReplace As String = Replace(lDatosTicketLDI, vbLf, " ")
                                lDataTicketReplace = lDataTicketReplace.Replace("@dd", ":")
                                lDataTicketReplace = lDataTicketReplace.Replace("@logo1", "@cnb HSBC")
                                Dim lDatosImpresionLDI() As String = lDataTicketReplace.Split("@"c)

                                ' STAN and AuthCode are written into the payment row itself, so
                                ' they are what its caja income row stores later as
                                ' numeroDocumento and numeroAutorizacion; with pin-pad printing
                                ' these fields keep their captured values.
                                .numeroDocumento = lclsServiciosElectronicos.LDI_ObtieneRespuesta(lHandleRespuesta, ModuloVentas.ServiciosElectronicos.LDI_FieldsID.STAN)
                                .numeroAutorizacion = lclsServiciosElectronicos.LDI_ObtieneRespuesta(lHandleRespuesta, ModuloVentas.ServiciosElectronicos.LDI_FieldsID.AuthCode)

                                lblMensaje.Text = "Respuesta: " & lclsServiciosElectronicos.LDI_ObtieneRespuesta(lHandleRespuesta, ModuloVentas.ServiciosElectronicos.LDI_FieldsID.RespMsg) & vbNewLine
                                lblMensaje.Text &= "Nro. Operación: " & .numeroDocumento & vbNewLine
                                lblMensaje.Text &= "Autorización: " & .numeroAutorizacion

                                lclsVentas.imprimirVoucher(lDatosImpresionLDI, lClsConfiguracionGeneral)

                            End If
                        End If
                    End If
                    ' Runs for every row the loop reaches, so after the loop lAutorizacion holds
                    ' the numeroDocumento of the last row processed; it later becomes the
                    ' PaymentId of card payments in the electronic ticket.
                    lAutorizacion = .numeroDocumento
                End With

            Next
            ' The header total is the sum of quantity times precioMaximoPublico over all detail
            ' rows, e.g. 3 × 12.50 plus 1 × 40.00 gives 77.50; discount, IVA, copay and rounding
            ' go to AddItemVentasCab as separate arguments.
            Dim lTotalVenta As Double = 0
            For Each dr1 As ModuloVentas.VentasDS.VentasDetDTRow In VentasDS1.VentasDetDT
                lTotalVenta += dr1.cantidad * dr1.precioMaximoPublico
            Next

            ' lFechaApertura is refreshed from lclsVentas.FechaActual here; the header and income
            ' rows combine its calendar date with the machine's TimeOfDay, so the stored time of
            ' day comes from the local clock.
            lFechaApertura = lclsVentas.FechaActual

            ' The first date argument carries the date plus the current time and the second only
            ' the date; the customer, employee, beneficiary, change and price type values come
            ' from form state set while the sale was captured.
            lclsVentas.AddItemVentasCab(VentasDS1, lClsConfiguracionGeneral.prCodigoSucursal, New Date(lFechaApertura.Year, lFechaApertura.Month, lFechaApertura.Day, TimeOfDay.Hour, TimeOfDay.Minute, TimeOfDay.Second), New Date(lFechaApertura.Year, lFechaApertura.Month, lFechaApertura.Day), lTipoVenta, lCodigoCliente, lCodigoEmpleado, lCodigoBeneficiario, lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado, lIdVendedor, CShort(lClsConfiguracionGeneral.prCodigoCaja), lTotalVenta, lDescuento, lIva, lCopago, lRedondeo, lCambioEfectivo, lCambioDolares, lTipoPrecio, False)

            ' The detail table is set on lclsVentas before Guardar is called, because Guardar
            ' receives only the header, captured-data and service tables as arguments.
            lclsVentas.prVentasDet = VentasDS1.VentasDetDT


            ' Cleared first so income rows from a previous call do not remain in the table.
            VentasDS1.IngresosCajaDT.Clear()
            ' Select returns only payment rows with a positive amount, so forms left at zero on
            ' the grid produce no income row and no charge.
            lFormasPagoAplicadas = FormasPagoDS1.FormasPagoCapturaDT.Select("importeCantidad > 0")
            If lFormasPagoAplicadas.Length > 0 Then

                For lCont = 0 To lFormasPagoAplicadas.Length - 1

                    With VentasDS1.IngresosCajaDT
                        ' With CDP enabled, every applied row that is neither broken down by
                        ' currency nor code 4 is charged through pagoConTarjetaCDP. A False result
                        ' rolls the whole sale back; on success the authorization and operation
                        ' number from lclsPagoTarjeta are written into that row before its income
                        ' row is built.
                        If lClsConfiguracionGeneral.prPagoConTarjetaCDP AndAlso (lFormasPagoAplicadas(lCont).desglosarMoneda = False And lFormasPagoAplicadas(lCont).codigoFormaPago <> 4) Then
                            If (pagoConTarjetaCDP(lFormasPagoAplicadas(lCont).importeCantidad, swimpresora, lNombreImpresora, lclsVentas.prFolioVenta)) = False Then

                                limpiarPnlPagoTarjeta()
                                pnlPagoConTarjeta.Visible = False
                                lcnConexion.RollbackTran()
                                Me.UseWaitCursor = False

                                lAbortaGuardarVta = False
                                Exit Sub

                            End If
                            lFormasPagoAplicadas(lCont).numeroAutorizacion = lclsPagoTarjeta.getRspAuth
                            lFormasPagoAplicadas(lCont).numeroDocumento = lclsPagoTarjeta.getRspOperationNumber

                        ElseIf lClsConfiguracionGeneral.prPagoConTarjetaLDI Then

                        End If
                        ' Each applied payment becomes one caja income row under the sale folio,
                        ' dated with the sale date and the current time; a tipoCambio of 0 or less
                        ' is stored as 1.
                        .AddIngresosCajaDTRow(lclsVentas.prFolioVenta, lFormasPagoAplicadas(lCont).codigoFormaPago, lClsConfiguracionGeneral.prCodigoSucursal, 1, lIdVendedor, New Date(lFechaApertura.Year, lFechaApertura.Month, lFechaApertura.Day),
                                              New Date(lFechaApertura.Year, lFechaApertura.Month, lFechaApertura.Day, TimeOfDay.Hour, TimeOfDay.Minute, TimeOfDay.Second), lFormasPagoAplicadas(lCont).numeroDocumento, lFormasPagoAplicadas(lCont).numeroAutorizacion,
                                              lFormasPagoAplicadas(lCont).importeCantidad, IIf(lFormasPagoAplicadas(lCont).tipoCambio > 0, lFormasPagoAplicadas(lCont).tipoCambio, 1))

                        ' The per-code totals follow codigoFormaPago: codes 2, 3 and 5 add to
                        ' lTotalVentaConTarjeta, code 1 adds to lEfectivoVentaContado, and codes 4
                        ' and 6 only set their flags.
                        If lFormasPagoAplicadas(lCont).codigoFormaPago = 1 Then
                            '' efectivo 
                            lEfectivoVentaContado += lFormasPagoAplicadas(lCont).importeCantidad
                            lHuboVentaConEfectivo = True
                        ElseIf lFormasPagoAplicadas(lCont).codigoFormaPago = 2 Then
                            '' tarjeta
                            lHuboVentaConTarjeta = True
                            lTotalVentaConTarjeta += lFormasPagoAplicadas(lCont).importeCantidad

                        ElseIf lFormasPagoAplicadas(lCont).codigoFormaPago = 3 Then
                            '' credito
                            lTotalVentaConTarjeta += lFormasPagoAplicadas(lCont).importeCantidad
                            lHuboVentaConTarjeta = True

                        ElseIf lFormasPagoAplicadas(lCont).codigoFormaPago = 4 Then
                            '' cheque
                            lHuboVentaConCheque = True
                        ElseIf lFormasPagoAplicadas(lCont).codigoFormaPago = 5 Then 'venta con tarjeta
                            lTotalVentaConTarjeta += lFormasPagoAplicadas(lCont).importeCantidad
                            lHuboVentaConTarjeta = True
                        ElseIf lFormasPagoAplicadas(lCont).codigoFormaPago = 6 Then 'venta con dolares
                            lHuboVentaConDolares = True
                        End If
                        ' Overwritten on each row, so after the loop lNumeroAutorizacion is the
                        ' last applied row's numeroDocumento, replacing the card number stored by
                        ' the CDP path.
                        lNumeroAutorizacion = lFormasPagoAplicadas(lCont).numeroDocumento
                    End With
                Next
                ' Only set when at least one payment was applied; with none, prIngresosCaja keeps
                ' whatever value it already had.
                lclsVentas.prIngresosCaja = VentasDS1.IngresosCajaDT
            End If

            VentasDS1.ContenidoDatosVentasDT.Clear()
            ' Only row 0 of lDTContenidoDatosVentas is read; its columns come in groups of three,
            ' and the third column of each group holds a word that sets the "doctor", "empleado"
            ' or "fecha" flag passed to AddItemContenidoDatosVentas.
            If lDTContenidoDatosVentas.Rows.Count > 0 Then

                Dim lRow As DataRow

                ' The index points at the middle column of each group: with six columns lCont
                ' takes 1 and then 4, so it reads columns 0 to 2 and then 3 to 5.
                For lCont = 1 To lDTContenidoDatosVentas.Columns.Count - 1 Step 3
                    lRow = lDTContenidoDatosVentas.Rows(0)

                    lclsVentas.AddItemContenidoDatosVentas(VentasDS1, lCodigoCliente, lRow(lCont - 1), lRow(lCont), IIf(lRow(lCont + 1) = "doctor", True, False), IIf(lRow(lCont + 1) = "empleado", True, False), IIf(lRow(lCont + 1) = "fecha", True, False))
                Next

            End If

            ' The header, captured-data and service tables go in as arguments, and the detail and
            ' income tables through the properties set above; the follow-up data in
            ' ldtVentasSeguimiento is saved right after.
            lHuboError = lclsVentas.Guardar(False, False, False, VentasDS1.VentasCabDT, VentasDS1.ContenidoDatosVentasDT, VentasDS1.ContenidoDatosPagoServiciosDT)
            lclsVentas.GuardarVentasSeguimiento(False, ldtVentasSeguimiento)

            ' The prescription number and the professional id come from the first follow-up row; a
            ' blank receta is stored as "", while cedula is taken as it is. Both later feed the
            ' benefits order.
            If ldtVentasSeguimiento.Rows.Count > 0 Then
                If ldtVentasSeguimiento.Rows(0).Item("receta").ToString.Trim.Length > 0 Then
                    lNumeroReceta = ldtVentasSeguimiento.Rows(0).Item("receta")
                Else
                    lNumeroReceta = ""
                End If
                lCedulaProfesionalMedico = ldtVentasSeguimiento.Rows(0).Item("cedula")
            Else
                lNumeroReceta = ""
                lCedulaProfesionalMedico = ""
            End If

            ' All inventory moves of the sale share one movement folio generated here, and lCont
            ' numbers the lines from 1 in detail order, e.g. a three-line sale sends 1, 2 and 3.
            With lclsInventarios
                lFechaTicket = lClsConfiguracionGeneral.FechaActual
                .prfolioMovimiento = lclsFolios.GeneraFolio(ModuloCatalogos.ConfiguracionesEspeciales.Foliadores.Inventarios)

                lCont = 1
                For Each dr2 In VentasDS1.VentasDetDT

                    ' The moved quantity is cantidad times unidad, e.g. 2 with unidad 10 moves 20;
                    ' a False result rolls the transaction back, shows the sale again with
                    ' MostrarVenta and returns.
                    If .AfectarInventario(lclsInventarios.prfolioMovimiento, dr2.codigoProducto, lClsConfiguracionGeneral.prCodigoSucursal, lFechaTicket, lCcodigoTasaIVA, lclsVentas.prFolioVenta, dr2.codigoRelacionado,
                                    lCont, dr2.cantidad * dr2.unidad, dr2.costoUnitario, lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado) = False Then
                        lcnConexion.RollbackTran()
                        Me.UseWaitCursor = False
                        MostrarVenta()
                        Exit Sub
                    End If
                    lCont += 1
                    ' A new laboratory table is created for each product, so the previous
                    ' product's row cannot be read by mistake; the laboratory name comes from
                    ' column 1 of the first row found, or "" when none is found.
                    ldtLabs = New ModuloCatalogos.LaboratoriosDS.LaboratoriosGridDTDataTable
                    lclsLaboratorios.fillData(dr2.codigoProducto, ldtLabs, ModuloCatalogos.Laboratorios.tipoConsulta.Busqueda_Codigo_Provedor_Tabla_Productos)
                    If ldtLabs.Rows.Count > 0 Then
                        lLaboratorioVenta = ldtLabs.Rows(0).Item(1).ToString
                    Else
                        lLaboratorioVenta = ""
                    End If

                    ' Loads the product so its precio venta con IVA can be sent as precioFarmacia
                    ' in the daily summary below.
                    lclsProductos.fillData(dr2.codigoProducto)

                    ' Sends one daily-summary record per detail line as name/value pairs: the sold
                    ' quantity and unit sale price, zero for returned, ordered, purchased and
                    ' purchase-returned quantities, plus the laboratory, pharmacy price and
                    ' average cost.
                    lclsVentas.afectarBD("conResumenDiarioMovimientos", "upConcetrardoInformacion", "", 1, "numeroLicencia", "", "fecha", lFechaTicket.Date, "codigoRelacionado", dr2.codigoRelacionado, "descripcionProducto", dr2.descripcion, "cantidadVendida", dr2.cantidad, "cantidadDevueltaVenta", 0, "cantidadPedida", 0, "cantidadCompra", 0, "cantidadDevueltaCompra", 0, "precioVenta", dr2.precioUnitario, "laboratorioVenta", lLaboratorioVenta, "precioFarmacia", lclsProductos.prUnRegistro(ModuloCatalogos.Productos.campo.precioVentaConIVA), "costoPromedio", dr2.costoUnitario)

                Next
            End With

            ' Captured lot movements are saved under the same inventory folio; a failure is
            ' thrown, with Guardar's message when it gave one, so the Catch block rolls the whole
            ' sale back.
            If ldtExistenciasLote IsNot Nothing Then
                If ldtExistenciasLote.Rows.Count > 0 Then

                    Dim lMensajeResultadoLotes As String = ""

                    lClsInventariosLote.prDTinventariosLotes = ldtExistenciasLote

                    If lClsInventariosLote.Guardar(False, ModuloInventarios.InventariosLote.uTipoMovimiento.Venta, lclsInventarios.prfolioMovimiento, lMensajeResultadoLotes) = False Then
                        If lMensajeResultadoLotes.Length > 0 Then
                            Throw New Exception(lMensajeResultadoLotes)
                        Else
                            Throw New Exception("Error al tratar de guardar los movimientos de inventario lote")
                        End If
                    End If

                End If
            End If

            ' Only one program has a Case here; any other selection, or lAplicaBeneficios False,
            ' sends nothing to a benefits service.
            Select Case lProgramaBeneficiosSeleccionado

                Case cajFrmCapturaVentasProgramasBeneficios.ProgramaBeneficios.circuloDeLaSalud
                    If lAplicaBeneficios = True Then
                        Dim lDTCirculoDeLaSalud As DataTable
                        lDTCirculoDeLaSalud = New DataTable
                        Dim lWSCirculoDeLaSalud As New CirculoDeLaSaludWS.WSCirculodelaSalud
                        Dim lPedidoCirculoDeLaSalud As New CirculoDeLaSaludWS.Pedido
                        Dim ldtProgramasBeneficios As New ModuloCatalogos.ProgramasBeneficiosDS.programasBeneficiosDTDataTable
                        ' The program configuration for code 1 supplies the service URL from
                        ' column 7; an exception while assigning it is rethrown as a configuration
                        ' message, and with no configuration row the URL is left unchanged.
                        lClsConfiguracionGeneral.fillDataProgramasBeneficios(1, ldtProgramasBeneficios)
                        If ldtProgramasBeneficios.Rows.Count > 0 Then
                            With ldtProgramasBeneficios.Rows(0)
                                Try
                                    lWSCirculoDeLaSalud.Url = .Item(7)
                                Catch ex As Exception
                                    Throw New Exception("Formato de URL incorrecto. Revise su configuración")
                                End Try
                            End With
                        End If

                        ' The local table holds one reconciliation row per matched loyalty
                        ' product; its column order must match the Rows.Add call below, and column
                        ' 6 receives the service's order number after the call.
                        With lDTCirculoDeLaSalud
                            .Columns.Add("codigoProgramaBeneficios", GetType(Integer))
                            .Columns.Add("folioVenta", GetType(String))
                            .Columns.Add("fechaVenta", GetType(Date))
                            .Columns.Add("codigoSucursal", GetType(String))
                            .Columns.Add("numeroTarjetaProgramaBeneficios", GetType(String))
                            .Columns.Add("idSesionProgramaBeneficios", GetType(String))
                            .Columns.Add("numeroAutorizacionProgramaBeneficios", GetType(String))
                            .Columns.Add("codigoCadenaProgramaBeneficios", GetType(String))
                            .Columns.Add("codigoRelacionado", GetType(String))
                            .Columns.Add("piezasPagadas", GetType(Double))
                            .Columns.Add("piezasGratis", GetType(Double))
                            .Columns.Add("precioFijoProgramaBeneficios", GetType(Double))
                            .Columns.Add("porcentajeDescuentoProgramaBeneficios", GetType(Double))
                            .Columns.Add("montoDescuentoProgramaBeneficios", GetType(Double))
                            .Columns.Add("tipoPrecioDescuento", GetType(Short))
                            .Columns.Add("precioMaximoPublico", GetType(Double))
                            .Columns.Add("precioFinalVenta", GetType(Double))
                        End With
                        ' One order line per loyalty product row; with no loyalty products the
                        ' array is empty, the reconciliation table stays empty and the service is
                        ' not called.
                        Dim lArrayProductosPedido(ldtProductosProgramaLealtad.Rows.Count - 1) As CirculoDeLaSaludWS.PedidoArticulos
                        For i = 0 To lArrayProductosPedido.Length - 1
                            lArrayProductosPedido(i) = New CirculoDeLaSaludWS.PedidoArticulos
                            ' Each loyalty product is matched to the sale detail by
                            ' codigoRelacionado, and only the first matching detail row is used.
                            Dim ldrVentasDet() As ModuloVentas.VentasDS.VentasDetDTRow = VentasDS1.VentasDetDT.Select("codigoRelacionado = '" & ldtProductosProgramaLealtad.Rows(i).Item("codigoRelacionado").ToString & "'")
                            If ldrVentasDet.Length > 0 Then
                                With lArrayProductosPedido(i)
                                    ' NIPNatural lines are reported as fully free: a nominal price
                                    ' of 0.01, no discount or tax, and every sold piece counted as
                                    ' free.
                                    If ldrVentasDet(0).NIPNatural Then
                                        .Sku = ldtProductosProgramaLealtad.Rows(i).Item("codigoRelacionado")
                                        .Precio = 0.01D
                                        .PrecioPOS = 0.01D
                                        .PrecioFijo = 0
                                        .PorcentajeDescuento = 0
                                        .MontoDescuento = 0
                                        .PiezasPagadas = 0
                                        .PiezasGratis = ldrVentasDet(0).cantidad - .PiezasPagadas
                                        .IVA = 0
                                        .PorcentajeIVA = 0
                                    Else
                                        .Sku = ldtProductosProgramaLealtad.Rows(i).Item("codigoRelacionado")
                                        ' Precio is the maximum public price with IVA added, e.g.
                                        ' 100 at 16 percent gives 100 × 1.16 = 116; PrecioPOS is
                                        ' the current sale price with IVA returned by
                                        ' obtenerPrecioVentaConIVA.
                                        .Precio = ldrVentasDet(0).precioMaximoPublico * (1 + (ldrVentasDet(0).porcentajeTasaIVA / 100))
                                        .PrecioPOS = obtenerPrecioVentaConIVA(ldrVentasDet(0).codigoProducto)
                                        .PrecioFijo = ldtProductosProgramaLealtad.Rows(i).Item("precioFijo")
                                        .PorcentajeDescuento = ldtProductosProgramaLealtad.Rows(i).Item("porcentajeDescuento")
                                        .MontoDescuento = ldtProductosProgramaLealtad.Rows(i).Item("montoDescuento")
                                        .PiezasPagadas = ldtProductosProgramaLealtad.Rows(i).Item("piezasPorComprar")
                                        ' Free pieces are the sold quantity minus
                                        ' piezasPorComprar, e.g. 3 sold with 2 to buy gives 1
                                        ' free; a sale of fewer pieces than piezasPorComprar gives
                                        ' a negative count, which is sent as it is.
                                        .PiezasGratis = ldrVentasDet(0).cantidad - .PiezasPagadas
                                        .IVA = ldrVentasDet(0).importeTasaIVA
                                        .PorcentajeIVA = ldrVentasDet(0).porcentajeTasaIVA
                                    End If
                                End With

                                With lDTCirculoDeLaSalud
                                    ' The reconciliation row holds program 1, the folio, the sale
                                    ' date with the current time, the program branch, card and
                                    ' session, an empty authorization, the chain code, the
                                    ' product, piece counts, discount terms, the IVA-inclusive
                                    ' maximum price and the final sale price.
                                    .Rows.Add(1, lclsVentas.prFolioVenta, New Date(lFechaApertura.Year, lFechaApertura.Month, lFechaApertura.Day, TimeOfDay.Hour, TimeOfDay.Minute, TimeOfDay.Second),
                                                                   lCodigoSucursalProgramaBeneficios, lNumeroTarjetaCirculoDeLaSalud, lSesionCirculoDeLaSalud, "",
                                                                   lCodigoCadenaProgramaBeneficios,
                                                                   ldtProductosProgramaLealtad.Rows(i).Item("codigoRelacionado"),
                                                                   ldtProductosProgramaLealtad.Rows(i).Item("piezasPorComprar"),
                                                                   ldrVentasDet(0).cantidad - lArrayProductosPedido(i).PiezasPagadas,
                                                                   ldtProductosProgramaLealtad.Rows(i).Item("precioFijo"),
                                                                   ldtProductosProgramaLealtad.Rows(i).Item("porcentajeDescuento"),
                                                                   ldtProductosProgramaLealtad.Rows(i).Item("montoDescuento"),
                                                                   ldtProductosProgramaLealtad.Rows(i).Item("tipoPrecioDescuento"),
                                                                   ldrVentasDet(0).precioMaximoPublico * (1 + (ldrVentasDet(0).porcentajeTasaIVA / 100)),
                                                                   ldrVentasDet(0).precioPublicoVenta)
                                End With
                            Else
                                ' A loyalty product not found in the sale is still sent, at its
                                ' system price with zero pieces, but no reconciliation row is
                                ' added for it.
                                With lArrayProductosPedido(i)
                                    .Sku = ldtProductosProgramaLealtad.Rows(i).Item("codigoRelacionado")
                                    .Precio = ldtProductosProgramaLealtad.Rows(i).Item("precioSistema")
                                    .PrecioPOS = ldtProductosProgramaLealtad.Rows(i).Item("precioSistema")
                                    .PrecioFijo = 0
                                    .PorcentajeDescuento = 0
                                    .MontoDescuento = 0
                                    .PiezasPagadas = 0
                                    .PiezasGratis = 0
                                    .IVA = 0
                                    .PorcentajeIVA = 0
                                End With
                            End If

                        Next
                        ' The order is sent only when at least one loyalty product matched a sale
                        ' line.
                        If lDTCirculoDeLaSalud.Rows.Count > 0 Then
                            With lPedidoCirculoDeLaSalud
                                If ldtVentasSeguimiento.Rows.Count > 0 Then
                                    .CedulaProfesionalMedico = ldtVentasSeguimiento(0).cedula
                                End If
                                .NoTarjeta = lNumeroTarjetaCirculoDeLaSalud
                                .NoTicket = lclsVentas.prFolioVenta
                                ' The order total is subtotal minus discount plus IVA plus
                                ' rounding from the header row, e.g. 200 − 20 + 28.80 + 0.20 =
                                ' 209.00.
                                .Total = VentasDS1.VentasCabDT(0).subTotal - VentasDS1.VentasCabDT(0).importeDescuento + VentasDS1.VentasCabDT(0).importeIVA + VentasDS1.VentasCabDT(0).importeRedondeo
                                .Usuario = lClsConfiguracionGeneral.prUsuarioLogueado.NombUsuario
                            End With
                            ' The call runs before CommitTran, so an error flag in the response
                            ' throws and the Catch block rolls the sale back.
                            Dim lresponseSales As CirculoDeLaSaludWS.ResponseSales = lWSCirculoDeLaSalud.Create_Sales_Folio_Receta(lSesionCirculoDeLaSalud, lPedidoCirculoDeLaSalud, lArrayProductosPedido, lNumeroReceta)
                            If lresponseSales.HuboError Then
                                Throw New Exception("Error con Circulo de la Salud")
                            End If

                            'Guardar en base de datos los datos para el reporte de conciliacion
                            For i = 0 To lDTCirculoDeLaSalud.Rows.Count - 1
                                ' The order number returned by the service replaces the empty
                                ' authorization in every reconciliation row before they are saved.
                                lDTCirculoDeLaSalud.Rows(i).Item(6) = lresponseSales.Pedido.ToString
                            Next
                            If lclsVentas.GuardarVentasProgramaBeneficios(False, lDTCirculoDeLaSalud) = False Then
                                Throw New Exception("Error al tratar de guardar los datos para el reporte de conciliacion de Circulo de la Salud")
                            End If
                            lHuboVentaConBeneficios = True
                            ' The order number is kept so the electronic ticket extras can show it
                            ' as the authorization number.
                            lNumeroTarjetaBeneficios = lresponseSales.Pedido.ToString
                        End If
                    End If
            End Select

            Me.UseWaitCursor = False

            ' Once this commit runs, lVentaConfirmada is set, and any later exception is reported
            ' as a saved sale that failed while finishing instead of being rolled back.
            lcnConexion.CommitTran()
            lVentaConfirmada = True


            If ldtVentasSeguimiento.Rows.Count > 0 Then
                ' When the first follow-up row has a consecutivoReceta greater than 0, that
                ' retained prescription folio is shown to the cashier.
                If ldtVentasSeguimiento.Rows(0).Item("consecutivoReceta") > 0 Then
                    mostrarMensaje("La receta ha sido retenida con el Folio No. " & ldtVentasSeguimiento.Rows(0).Item("consecutivoReceta"), cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                End If
            End If

            If lesCotizacion = True Then
                ' A sale started from a quotation updates that quotation with the new sale folio,
                ' vendor and time; this runs after the commit, so a failure here reaches the Catch
                ' as a sale that was already saved.
                lclsCotizaciones.Modificar(True, lFolioCotizacion, CStr(CInt(lClsConfiguracionGeneral.prCodigoSucursal)), "P", lclsVentas.prFolioVenta, lIdVendedor, New Date(lFechaApertura.Year, lFechaApertura.Month, lFechaApertura.Day, TimeOfDay.Hour, TimeOfDay.Minute, TimeOfDay.Second), 2)
            End If

            ' The electronic ticket is sent only when the feature is enabled and the cashier has
            ' typed an email address.
            If lClsConfiguracionGeneral.prHabilitarNoMasTickets Then
                If txtNMTCorreoCliente.Text.Trim.Length > 0 Then

                    Dim lFolioVenta As String = lclsVentas.prFolioVenta
                    Dim lCifNMT As String = lClsConfiguracionGeneral.prCIFNMT
                    Dim lCodigoTienda As String = lClsConfiguracionGeneral.prStoreCodeNMT
                    Dim lUsuarioNMT As String = lClsConfiguracionGeneral.prUserNMT
                    Dim lPasswordNMT As String = lClsConfiguracionGeneral.prPassWordNMT
                    Dim lExtrasNMT As String = lClsConfiguracionGeneral.prExtrasNMT
                    Dim lCodigoClienteBeneficioNMT As String = ""
                    Dim lNumeroSerieTiendaNMT As String = lClsConfiguracionGeneral.prStoreSerialNumberNMT
                    Dim lTipoNMT As String = "General"
                    Dim lFechaNMT As Date = lFechaTicket.ToString
                    Dim lPagos As Integer
                    Dim lFacturaNMT As NoMasTickets.Invoice
                    Dim lMensajesNMT() As String
                    Dim lCuponesNMT() As NoMasTickets.Coupon

                    If lHuboVentaConEfectivo Then
                        lPagos = 0
                    ElseIf lHuboVentaConTarjeta Then
                        lPagos = 1
                    ElseIf lHuboVentaConCheque Then
                        lPagos = 2
                    Else
                        lHuboVentaConDolares = True
                        lPagos = 2
                    End If

                    If lHuboVentaConBeneficios Then
                        ' With a benefits purchase, the extras text gains the program card number,
                        ' the session and the order number returned by the service.
                        lExtrasNMT &= "| PROGRAMA DE BENEFICIOS: CIRCULO DE LA SALUD ORO | NUM. TARJETA: " & lNumeroTarjetaCirculoDeLaSalud & "|"
                        lExtrasNMT = lExtrasNMT & "SESIÓN: " & lSesionCirculoDeLaSalud & "| NUM. AUTORIZACIÓN: " & lNumeroTarjetaBeneficios
                    End If

                    ' Applied payments are read from the grid again and mapped one to one onto
                    ' lPagosNMT by index: code 1 sends MethodId 0, code 2 MethodId 1 and codes 3
                    ' to 6 MethodId 2; a row with any other code leaves its slot as Nothing.
                    lFormasPagoAplicadas = FormasPagoDS1.FormasPagoCapturaDT.Select("importeCantidad > 0")
                    Dim lPagosNMT(lFormasPagoAplicadas.Length - 1) As NoMasTickets.TicketPayment
                    If lFormasPagoAplicadas.Length > 0 Then
                        For lCont = 0 To lFormasPagoAplicadas.Length - 1
                            With VentasDS1.IngresosCajaDT
                                If lFormasPagoAplicadas(lCont).codigoFormaPago = 1 Then
                                    lEfectivoVentaContado += lFormasPagoAplicadas(lCont).importeCantidad
                                    lHuboVentaConEfectivo = True
                                    lPagosNMT(lCont) = New NoMasTickets.TicketPayment
                                    lPagosNMT(lCont).MethodId = 0
                                    lPagosNMT(lCont).PaymentId = ""
                                    lPagosNMT(lCont).AmountPaid = lFormasPagoAplicadas(lCont).importeCantidad
                                    lPagosNMT(lCont).AmountPaidSpecified = True
                                    lPagosNMT(lCont).creditCardType = ""
                                    lPagosNMT(lCont).creditCardName = ""
                                    lPagosNMT(lCont).creditCardLastNumbers = ""
                                    lPagosNMT(lCont).MethodIdSpecified = True
                                ElseIf lFormasPagoAplicadas(lCont).codigoFormaPago = 2 Then
                                    lHuboVentaConTarjeta = True
                                    lTotalVentaConTarjeta += lFormasPagoAplicadas(lCont).importeCantidad
                                    lPagosNMT(lCont) = New NoMasTickets.TicketPayment
                                    lPagosNMT(lCont).MethodId = 1
                                    lPagosNMT(lCont).PaymentId = lAutorizacion
                                    lPagosNMT(lCont).AmountPaid = lFormasPagoAplicadas(lCont).importeCantidad
                                    lPagosNMT(lCont).AmountPaidSpecified = True
                                    lPagosNMT(lCont).creditCardType = ""
                                    lPagosNMT(lCont).creditCardName = ""
                                    lPagosNMT(lCont).creditCardLastNumbers = lFormasPagoAplicadas(lCont).numeroDocumento
                                    lPagosNMT(lCont).MethodIdSpecified = True
                                ElseIf lFormasPagoAplicadas(lCont).codigoFormaPago = 3 Then
                                    lTotalVentaConTarjeta += lFormasPagoAplicadas(lCont).importeCantidad
                                    lHuboVentaConTarjeta = True
                                    lPagosNMT(lCont) = New NoMasTickets.TicketPayment
                                    lPagosNMT(lCont).MethodId = 2
                                    lPagosNMT(lCont).PaymentId = lAutorizacion
                                    lPagosNMT(lCont).AmountPaid = lFormasPagoAplicadas(lCont).importeCantidad
                                    lPagosNMT(lCont).AmountPaidSpecified = True
                                    lPagosNMT(lCont).creditCardType = ""
                                    lPagosNMT(lCont).creditCardName = ""
                                    lPagosNMT(lCont).creditCardLastNumbers = lFormasPagoAplicadas(lCont).numeroDocumento
                                    lPagosNMT(lCont).MethodIdSpecified = True
                                ElseIf lFormasPagoAplicadas(lCont).codigoFormaPago = 4 Then
                                    lImporteVentaContado += lFormasPagoAplicadas(lCont).importeCantidad
                                    lHuboVentaConCheque = True
                                    lPagosNMT(lCont) = New NoMasTickets.TicketPayment
                                    lPagosNMT(lCont).MethodId = 2
                                    lPagosNMT(lCont).PaymentId = ""
                                    lPagosNMT(lCont).AmountPaid = lFormasPagoAplicadas(lCont).importeCantidad
                                    lPagosNMT(lCont).AmountPaidSpecified = True
                                    lPagosNMT(lCont).creditCardType = ""
                                    lPagosNMT(lCont).creditCardName = ""
                                    lPagosNMT(lCont).creditCardLastNumbers = ""
                                    lPagosNMT(lCont).MethodIdSpecified = True
                                ElseIf lFormasPagoAplicadas(lCont).codigoFormaPago = 5 Then
                                    lTotalVentaConTarjeta += lFormasPagoAplicadas(lCont).importeCantidad
                                    lHuboVentaConTarjeta = True
                                    lPagosNMT(lCont) = New NoMasTickets.TicketPayment
                                    lPagosNMT(lCont).MethodId = 2
                                    lPagosNMT(lCont).PaymentId = lAutorizacion
                                    lPagosNMT(lCont).AmountPaid = lFormasPagoAplicadas(lCont).importeCantidad
                                    lPagosNMT(lCont).AmountPaidSpecified = True
                                    lPagosNMT(lCont).creditCardType = ""
                                    lPagosNMT(lCont).creditCardName = ""
                                    lPagosNMT(lCont).creditCardLastNumbers = lFormasPagoAplicadas(lCont).numeroDocumento
                                    lPagosNMT(lCont).MethodIdSpecified = True
                                ElseIf lFormasPagoAplicadas(lCont).codigoFormaPago = 6 Then
                                    lHuboVentaConDolares = True
                                    lPagosNMT(lCont) = New NoMasTickets.TicketPayment
                                    lPagosNMT(lCont).MethodId = 2
                                    lPagosNMT(lCont).PaymentId = lAutorizacion
                                    lPagosNMT(lCont).AmountPaid = lFormasPagoAplicadas(lCont).importeCantidad
                                    lPagosNMT(lCont).AmountPaidSpecified = True
                                    lPagosNMT(lCont).creditCardType = ""
                                    lPagosNMT(lCont).creditCardName = ""
                                    lPagosNMT(lCont).creditCardLastNumbers = lFormasPagoAplicadas(lCont).numeroDocumento
                                    lPagosNMT(lCont).MethodIdSpecified = True
                                End If
                                lNumeroAutorizacion = lFormasPagoAplicadas(lCont).numeroDocumento
                            End With
                        Next
                    End If

                    Dim lReferenciaVenta As String = lAutorizacion
                    Dim lTelefonoClienteNMT As String = lCodigoVendedor
                    Dim lNombreClienteNMT As String = nombreCajeroNMT
                    Dim lMontoNMT As Double = lEfectivoVentaContado
                    Dim lTipoDevolucionNMT As String = ""
                    Dim lNombreTitularNMT As String = lNombresTitularTarjeta
                    Dim lNumeroReferencia As Integer = 0
                    Integer.TryParse(lNumeroAutorizacion.Trim, lNumeroReferencia)
                    Dim lCorreoElectronicoCliente As String = txtNMTCorreoCliente.Text
                    ' A value of "0", an empty field or a value that is not a whole number leaves
                    ' the postal code as Nothing.
                    Dim lCodigoPostalInteger As Integer? = Nothing
                    Dim lCodigoPostalValor As Integer
                    If txtNMTCodigoPostal.Text <> "0" AndAlso Integer.TryParse(txtNMTCodigoPostal.Text, lCodigoPostalValor) Then
                        lCodigoPostalInteger = lCodigoPostalValor
                    End If

                    lNMT = New NoMasTickets.POService
                    ' A new service proxy is created for each sale, with its URL taken from the
                    ' application settings.
                    lNMT.Url = My.MySettings.Default.BelvoVio_NoMasTickets_TicketOnlineService

                    ' Declared As Object, so ResultCode below is resolved late-bound on whatever
                    ' InsertTicketOnline returns.
                    Dim lResultadoNMT As Object = New NoMasTickets.ResultType

                    ' One ticket product per detail line, with the unit price net of tax, e.g.
                    ' precioUnitario 116 minus importeTasaIVA 16 gives 100, and the IVA percentage
                    ' sent as Tax.
                    Dim lDetalleTicketNMT(VentasDS1.VentasDetDT.Rows.Count - 1) As NoMasTickets.Product
                    ' Printing starts from the cashier's checkbox; an error result or an exception
                    ' from the service forces it to True.
                    lImprimirTicketNMT = chkNMTImprimirTicket.Checked
                    For iTicket = 0 To VentasDS1.VentasDetDT.Rows.Count - 1
                        With VentasDS1.VentasDetDT(iTicket)
                            lDetalleTicketNMT(iTicket) = New NoMasTickets.Product
                            lDetalleTicketNMT(iTicket).Amount = .cantidad
                            lDetalleTicketNMT(iTicket).Description = .descripcion
                            lDetalleTicketNMT(iTicket).Name = ""
                            lDetalleTicketNMT(iTicket).ProductCode = .codigoRelacionado
                            lDetalleTicketNMT(iTicket).Tax = .porcentajeTasaIVA
                            lDetalleTicketNMT(iTicket).UnitPrice = .precioUnitario - .importeTasaIVA
                            lDetalleTicketNMT(iTicket).UnitPriceSpecified = True
                            lDetalleTicketNMT(iTicket).TaxSpecified = True
                            lDetalleTicketNMT(iTicket).AmountSpecified = True
                        End With
                    Next

                    Try
                        lResultadoNMT = lNMT.InsertTicketOnline(lFolioVenta, lCifNMT, lCodigoTienda, lFechaNMT, True, lCorreoElectronicoCliente, True, False, lDetalleTicketNMT, lUsuarioNMT, lPasswordNMT, lTipoNMT, lExtrasNMT, lCodigoClienteBeneficioNMT, lNumeroSerieTiendaNMT, lTelefonoClienteNMT, lNombreClienteNMT, 0, False, lPagosNMT, lFacturaNMT, lMensajesNMT, lCuponesNMT)

                        ' ResultCode 0 is success and keeps the checkbox choice; codes −1 through
                        ' 5 show a message and force printing; any other code changes nothing.
                        If lResultadoNMT.ResultCode = 0 Then
                            '*** EXITO NMT ***
                        ElseIf lResultadoNMT.ResultCode = -1 Then
                            mostrarMensaje("Sucedió un error con el servicio de No Más Tickets, se intentará imprimir el ticket.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                            lImprimirTicketNMT = True
                        ElseIf lResultadoNMT.ResultCode = 1 Then
                            mostrarMensaje("Error de sesión con No Más Tickets, revise su configuración. Se intentará imprimir el ticket.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                            lImprimirTicketNMT = True
                        ElseIf lResultadoNMT.ResultCode = 2 Then
                            mostrarMensaje("El usuario proporcionado ya existe en el servicio de No Más Tickets. Se intentara imprimir el ticket.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                            lImprimirTicketNMT = True
                        ElseIf lResultadoNMT.ResultCode = 3 Then
                            mostrarMensaje("El usuario no está registrado en No Más Tickets, se debe proporcionar un correo electrónico. Se intentará imprimir el ticket.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                            lImprimirTicketNMT = True
                        ElseIf lResultadoNMT.ResultCode = 4 Then
                            mostrarMensaje("El ticket proporcionado ya existe para el usuario en No Más Tickets. Se intentará imprimir el ticket.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                            lImprimirTicketNMT = True
                        ElseIf lResultadoNMT.ResultCode = 5 Then
                            mostrarMensaje("Inicio de sesión incorrecto en No Más Tickets, revise los datos en su configuración. Se intentará imprimir el ticket.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                            lImprimirTicketNMT = True
                        End If

                    Catch ex As Exception
                        ' A failure to reach the service is not rethrown, because the sale is
                        ' already committed; the cashier is told and printing is forced instead.
                        mostrarMensaje("Sucedio un error al intentar enviar la información a No Más Tickets, intente más tarde.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                        lImprimirTicketNMT = True
                    End Try

                End If
            End If

            If lClsConfiguracionGeneral.prImprimirTicketVenta Then
                If lClsConfiguracionGeneral.prHabilitarNoMasTickets Then
                    If txtNMTCorreoCliente.Text.Trim.Length > 0 Then
                        ' With ticket printing enabled, an electronic ticket sent without a print
                        ' request skips printing: the form is reset and the method returns.
                        If lImprimirTicketNMT = False Then

                            Limpiar()
                            MostrarVenta()
                            txtEntradaDatos.Value = ""
                            txtEntradaDatos.Focus()

                            Exit Sub

                        End If
                    End If
                End If

                ' The ticket layout tables are cleared and loaded again for each sale; if HayDatos
                ' finds the header, detail or totals configuration lacking, message 43 is shown
                ' and nothing prints.
                lDSTicketContado.EncabezadoDT.Clear()
                lDSTicketContado.DetalleDT.Clear()
                lDSTicketContado.TotalesDT.Clear()

                lConfTicketContado.TraeDatosEncabezado(ProyectoBase.ClaseBase.uTipoConsulta.Un_Registro, "C", "E", lDSTicketContado.EncabezadoDT)
                lConfTicketContado.TraeDatosDetalle(ProyectoBase.ClaseBase.uTipoConsulta.Un_Registro, "C", "D", lDSTicketContado.DetalleDT)
                lConfTicketContado.TraeDatosTotales(ProyectoBase.ClaseBase.uTipoConsulta.Un_Registro, "C", "T", lDSTicketContado.TotalesDT)

                If lConfTicketContado.HayDatos(lDSTicketContado.EncabezadoDT, lDSTicketContado.DetalleDT, lDSTicketContado.TotalesDT) = False Then
                    mostrarMensaje(43)
                ElseIf lClsConfiguracionGeneral.prRutaImpresora.Trim <> "" Then

                    ' With a printer path configured, the printer is checked before TicketVenta
                    ' runs; an empty path skips printing without any message.
                    If lClsConfiguracionGeneral.existeImpresora = False Then
                        mostrarMensaje(Mensaje.impresoraNoDisponible)
                    Else
                        Try
                            If lclsVentas.TicketVenta(lclsVentas.prFolioVenta, lClsConfiguracionGeneral.prCodigoCaja, False, lClsConfiguracionGeneral, False, False, "", "", "", 0) = 1 Then
                            End If
                        Catch ex As Exception
                            ' Print errors never undo the committed sale: an exception whose base
                            ' message is "239" shows the printer-unavailable message, and any
                            ' other shows its own base message.
                            If ex.GetBaseException.Message = "239" Then
                                mostrarMensaje(Mensaje.impresoraNoDisponible)
                            Else
                                mostrarMensaje(ex.GetBaseException.Message, cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                            End If
                        End Try
                    End If

                End If
            End If

            ' Resets the form for the next sale and returns focus to the data entry box.
            Limpiar()
            MostrarVenta()
            txtEntradaDatos.Value = ""
            txtEntradaDatos.Focus()

        Catch ex As Exception
            ' On any exception the guard flag is cleared and the card panel hidden; if the commit
            ' already ran no rollback is attempted and the error says the sale was saved,
            ' otherwise the transaction is rolled back and the exception is wrapped.
            lAbortaGuardarVta = False
            pnlPagoConTarjeta.Visible = False
            limpiarPnlPagoTarjeta()
            If lVentaConfirmada Then
                Me.UseWaitCursor = False
                Throw New Exception("La venta se guardó, pero ocurrió un error al terminar el proceso.", ex)
            End If
            lcnConexion.RollbackTran()
            Me.UseWaitCursor = False
            Throw New Exception("Error al tratar de guardar la venta.", ex)
        Finally
            ' Closes the printer writer on every way out of the method, including early returns
            ' and exceptions.
            If swimpresora IsNot Nothing Then
                swimpresora.Close()
            End If
        End Try

    End Sub


#End Region

End Class
