' Sells prepaid airtime (tiempo aire) at the cash register and records the sale inside one
' database transaction. After checking that the cash covers the total, it picks the first enabled
' top-up provider (PagaTodo, LDI, Datalogic, 3VDigital or ServyTAE) and asks it to authorize the
' recharge. Only after approval does it fill the VentasDS tables, save the detail and cash-income
' rows, and update the daily summary. It then commits and prints a ticket built from
' provider-specific fields. Form state it relies on includes lcnConexion, ldtDetalleTelefonica,
' lNumeroTelefono, btnContinuar and the provider fields that the Datalogic and ServyTAE paths set.
Imports ModuloVentas
Imports ModuloVentas.Ventas
Imports System.Xml
Imports ModuloCatalogos.ConfiguracionesEspeciales
Imports ModuloCatalogos
Imports ModuloVentas.WSMobilway
Imports PXSecurity.SecurityService

Imports PXSecurity.Datalogic.Classes
Imports PXSecurity.Classes

Partial Public Class cajFrmVentasTiempoAire
    Inherits BelvoVio.cnfFrmBase

#Region "Métodos"

    ''' <summary>
    ''' Checks the cash paid, opens a transaction on lcnConexion, requests the top-up from the
    ''' configured provider, then writes the detail rows, the cash income and the daily summary,
    ''' commits, and prints the ticket. Returns False if the payment is short, no provider is
    ''' enabled, or the provider rejects the sale. Every False return after BeginTran rolls back
    ''' first. Unexpected errors before the commit roll back and are rethrown wrapped.
    ''' </summary>
    Private Function ProcesarPago() As Boolean

        ' Set to True only right after CommitTran. The Catch block reads it to decide between
        ' rolling back and rethrowing, or only showing the error because the sale is already
        ' saved.
        Dim lVentaConfirmada As Boolean = False

        ' Every exit from this Try, including the early Return False for a short payment, goes
        ' through the Finally block, which turns btnContinuar back on.
        Try

            Dim lReferencia As String = ""
            Dim lReferenciaTC As String = ""
            Dim lRepeticiones As Integer = 0
            Dim lSKUTiempo As String = ""
            Dim lFecha As String = ""
            Dim lCadenaBase As String = ""
            Dim lNumeroTransaccionPT As String = ""
            Dim lCodigoTransaccionLDI As String = ""
            Dim lImporteVenta As Double = 0
            Dim lImportePago As Double = 0
            Dim lTarjeta As String = ""
            Dim lTransaccionPT As String = ""
            Dim lClaveTransaccionPT As String = ""
            Dim lReferenciaPT As String = ""
            Dim lRespuestaLDI As String = ""
            Dim lMensajeLegalClient As String = ""
            Dim lNoAutorizacionPS As String = ""
            Dim lComision As Double = 0
            Dim lImporteTAE As Double = 0
            Dim lAplica As Boolean = False
            Dim lEsUnDespacho As Boolean = False
            Dim lGenero As Boolean = False
            Dim lMarcaTAEDatalogic As String = ""
            Dim lIPLDI As String = ""
            Dim ldtLDI_Telefonicas As New ConfiguracionGeneralDS.telefonicasLDI_DTDataTable
            Dim lImportePS As Double = 0
            Dim lNoAutorizacion As String = 0
            Dim lCodigoAutorizacion As String = 0
            Dim lCodigoErrorTAE As String = ""
            Dim mTrxSubTypeTAE As Short = 0
            Dim lIdUsuario As String = ""
            Dim lReferenciaDP As String = ""
            Dim lValue As String = ""
            Dim lComisionCobrada As Boolean = False
            Dim lMensaje As String = ""
            Dim lReferenciaMW As String = ""
            Dim lPorcentajeComision As Double = 0
            Dim lReferenciaOperacion As String = ""
            Dim lReferencia2 As String = ""
            Dim lMensajeLegal As String = ""
            Dim lCampos(10) As WSDatalogic.cCampo
            Dim lServicioDatalogic As New WSDatalogic.PxUniversal
            Dim lCriptografia As New PXSecurity.Datalogic.Classes.PXCryptography
            Dim ldtAuxiliar As New DataTable
            Dim lReferenciaDatalogic As String = ""
            Dim lFechaServidor As Date
            Dim lImporteComisionSinIVA As Double
            Dim lImporteComisionIVA As Double
            Dim lCambio As Double
            Dim lPuertoLDI As Integer
            Dim lCodigoError As Integer
            Dim lDescripcionError As String
            Dim cCamposDatalogic() As ModuloVentas.WSDatalogic.cCampo

            ' Text that is not numeric counts as 0 on either side. For example, a payment of "50"
            ' against a total of "60" is short and returns False, and a payment of "abc" becomes
            ' 0, which is also short unless the total is 0 or blank. The check runs before
            ' BeginTran, so this early return needs no rollback.
            If CDbl(IIf(IsNumeric(txtImportePago.Value), txtImportePago.Value, "0")) < CDbl(IIf(IsNumeric(lblImporteTotalVenta.Text), lblImporteTotalVenta.Text, "0")) Then
                mostrarMensaje(cnfFrmMensajes.tiposMensaje.ImportePagoEsMenorImporteVenta)
                txtImportePago.Focus()
                Return False
            End If

            ' Everything from here to CommitTran runs in one transaction, so folio generation,
            ' detail rows, cash income and the daily summary are kept or discarded together. The
            ' button is turned off so the cashier cannot start a second sale while the provider is
            ' being called.
            lcnConexion.BeginTran()
            btnContinuar.Enabled = False

            ' Two folios are drawn inside the transaction. lReferencia identifies the sale in
            ' every table written below. lReferenciaTC is only used by the Datalogic path, where
            ' its number becomes the transaction id.
            lReferencia = lClsFolios.GeneraFolio(Foliadores.Recargas)
            lReferenciaTC = lClsFolios.GeneraFolio(Foliadores.foliosTelefonoFacturar)

            lRepeticiones = 0
            ' SKU, amount and carrier come from the first detail row only, so ldtDetalleTelefonica
            ' must have at least one row; if it is empty, this line throws and the Catch rolls
            ' back.
            lSKUTiempo = ldtDetalleTelefonica(0).SKU
            lImporteVenta = ldtDetalleTelefonica(0).importe
            lImportePago = CDbl(txtImportePago.Text)

            Dim lTelefonica As ModuloVentas.ServiciosElectronicos.Telefonica = CType(ldtDetalleTelefonica(0).telefonica, ModuloVentas.ServiciosElectronicos.Telefonica)
            ' The database server's date and time is used for the detail rows. The cash-income and
            ' daily-summary rows further down use the local clock instead.
            lFechaServidor = lClsServiciosElectronicos.FechaActual(lcnConexion, ProyectoBase.ClaseBase.uTipoFecha.FechaHora)
            'Imoporte de la comision sin IVA y el IVA de la comision
            If ldtDetalleTelefonica(0).cobrarComision = 1 Then
                ' The commission is split out of a VAT-inclusive amount. For example, with a 16%
                ' branch rate, a commission of 11.60 gives 11.60 / 1.16 = 10.00 without VAT and
                ' 11.60 − 10.00 = 1.60 of VAT. When cobrarComision is not 1, both parts are 0.
                lImporteComisionSinIVA = ldtDetalleTelefonica(0).importeComision / (1 + (lClsConfiguracionGeneral.prTasaIVASucursal / 100))
                lImporteComisionIVA = ldtDetalleTelefonica(0).importeComision - (ldtDetalleTelefonica(0).importeComision / (1 + (lClsConfiguracionGeneral.prTasaIVASucursal / 100)))
            Else
                lImporteComisionSinIVA = 0
                lImporteComisionIVA = 0
            End If
            ' Parsed with CDbl and no IsNumeric guard, so a non-numeric change label throws here
            ' and the Catch rolls the transaction back.
            lCambio = CDbl(lblCambio.Text)

            'VALIDA CUAL PROVEEDOR DE VNTA TAZ ES EL QUE ESTA SELECCIONADO
            lComisionCobrada = True

            ' The flags are tested in a fixed order, and the first True one wins, even if several
            ' are enabled. With none enabled, the transaction opened above is rolled back and the
            ' sale fails without a message.
            If lClsConfiguracionGeneral.prVentaTAEPagatodo Then
                ProveedorVentaTAE = ModuloVentas.ServiciosElectronicos.ProveeedorTAE.PagaTodo
            ElseIf lClsConfiguracionGeneral.prVentaTAELDI Then
                ProveedorVentaTAE = ModuloVentas.ServiciosElectronicos.ProveeedorTAE.LDI
            ElseIf lClsConfiguracionGeneral.prVentaTAEDatalogic Then
                ProveedorVentaTAE = ModuloVentas.ServiciosElectronicos.ProveeedorTAE.Datalogic
            ElseIf lClsConfiguracionGeneral.prVentaTAE3VDigital Then
                ProveedorVentaTAE = ModuloVentas.ServiciosElectronicos.ProveeedorTAE.V3Digital
            ElseIf lClsConfiguracionGeneral.prVentaTAEServyTAE Then
                ProveedorVentaTAE = ModuloVentas.ServiciosElectronicos.ProveeedorTAE.ServyTAE
            Else
                lcnConexion.RollbackTran()
                Return False

            End If

            If ProveedorVentaTAE = ModuloVentas.ServiciosElectronicos.ProveeedorTAE.PagaTodo Then

                Dim lXMLDoc As New XmlDocument
                Dim lXMLNode As XmlNode
                ' Turning off the resolver stops the XML loader from fetching external DTDs or
                ' entities referenced by the configuration file.
                lXMLDoc.XmlResolver = Nothing

                ' cargamos el archivo
                lXMLDoc.Load(My.Application.Info.DirectoryPath & "\ConfigAPIPagaTodoV3.xml")
                ' The PagaTodo user is read by position: the fifth child of the first child of the
                ' root element. Reordering nodes in ConfigAPIPagaTodoV3.xml changes which value is
                ' sent.
                lXMLNode = lXMLDoc.DocumentElement

                'Array pagatodo (leer de archivo de configuracion)
                Dim lUsuario = lXMLNode.ChildNodes(0).ChildNodes(4).InnerText
                Dim lSeguro = "0001"
                Dim lNumeroSucursal As String
                ' When the logged-in user's id has more than three characters, the first three
                ' characters of the login name are used. Otherwise the id is left-padded with
                ' zeros, so id 7 becomes "007".
                If lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuario.ToString.Length > 3 Then
                    lNumeroSucursal = lClsConfiguracionGeneral.prUsuarioLogueado.LogIn.Substring(0, 3)
                Else
                    lNumeroSucursal = lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuario.ToString.PadLeft(3, "0")
                End If

                ' The Boolean result reuses lComisionCobrada and decides approval.
                ' lNumeroTransaccionPT becomes the operation reference. lTransaccionPT,
                ' lClaveTransaccionPT, lReferenciaPT and lRespuestaLDI are later stored in the
                ' detail rows. lMensajeLegalClient is printed on the PagaTodo ticket.
                lComisionCobrada = lClsServiciosElectronicos.SolicitudPagatodo(ModuloVentas.ServiciosElectronicos.UTipoServicio_PT.TiempoAireElectronico,
                                                                               ModuloVentas.ServiciosElectronicos.UTipoTransaccionPagaTodo.VentaServicio,
                lClsConfiguracionGeneral.prCodigoSucursal, lClsConfiguracionGeneral.prCodigoCaja,
                  lSKUTiempo, lNumeroTelefono, lImporteVenta, lReferencia, lLlavero.Trim, lFechaServidor,
                lImporteComisionSinIVA, lImporteComisionIVA,
                lUsuario, lSeguro, lNumeroSucursal, lNumeroTransaccionPT, lTransaccionPT, lClaveTransaccionPT, lReferenciaPT, lRespuestaLDI,
                lMensajeLegalClient, lNoAutorizacionPS, lImportePS, lGenero, lCodigoTransaccionLDI, lMensaje)
                btnContinuar.Enabled = True

                ' On rejection, the provider's own text in lMensaje is shown, and the transaction
                ' is undone so the folios drawn above are not kept.
                If lComisionCobrada = False Then
                    mostrarMensaje(lMensaje, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)
                    lcnConexion.RollbackTran()
                    Return False
                Else
                    lReferenciaOperacion = lNumeroTransaccionPT
                End If
            ElseIf ProveedorVentaTAE = ModuloVentas.ServiciosElectronicos.ProveeedorTAE.LDI Then

                ' The LDI host and port come from the first configured row whose carrier code
                ' matches the sale's carrier. If nothing matches or nothing is loaded, lIPLDI
                ' stays empty and lPuertoLDI stays 0 when the request is sent.
                If lClsConfiguracionGeneral.FillDataTelefonicasLDI(ldtLDI_Telefonicas) Then
                    For I As Integer = 0 To ldtLDI_Telefonicas.Rows.Count - 1
                        If lTelefonica = ldtLDI_Telefonicas.Item(I).codigoTelefonica Then
                            lIPLDI = ldtLDI_Telefonicas.Item(I).direccionIP
                            lPuertoLDI = ldtLDI_Telefonicas.Item(I).numeroPuerto
                            Exit For

                        End If
                    Next
                End If
                Dim mTrxTypeTAE As ModuloVentas.ServiciosElectronicos.LDI_trxType

                ' Each carrier maps to an LDI transaction type plus a subtype. Unefon shares the
                ' Iusacell type and differs only by subtype 1, and Nextel uses subtype 3. A
                ' carrier not listed leaves mTrxTypeTAE at its default value and the subtype at 0.
                Select Case lTelefonica
                    Case Is = ModuloVentas.ServiciosElectronicos.Telefonica.Telcel
                        mTrxTypeTAE = ModuloVentas.ServiciosElectronicos.LDI_trxType.TiempoAiren_Tae_TelcelExpress
                        mTrxSubTypeTAE = 0
                    Case Is = ModuloVentas.ServiciosElectronicos.Telefonica.Movistar
                        mTrxTypeTAE = ModuloVentas.ServiciosElectronicos.LDI_trxType.TiempoAiren_Tae_Movistar
                        mTrxSubTypeTAE = 0
                    Case Is = ModuloVentas.ServiciosElectronicos.Telefonica.Iusacell
                        mTrxTypeTAE = ModuloVentas.ServiciosElectronicos.LDI_trxType.TiempoAiren_Tae_Iusacell
                        mTrxSubTypeTAE = 0
                    Case Is = ModuloVentas.ServiciosElectronicos.Telefonica.Unefon
                        mTrxTypeTAE = ModuloVentas.ServiciosElectronicos.LDI_trxType.TiempoAiren_Tae_Iusacell
                        mTrxSubTypeTAE = 1
                    Case Is = ModuloVentas.ServiciosElectronicos.Telefonica.Nextel
                        mTrxTypeTAE = ModuloVentas.ServiciosElectronicos.LDI_trxType.TiempoAiren_Tae_Nextel
                        mTrxSubTypeTAE = 3
                End Select
                If mTrxTypeTAE = ModuloVentas.ServiciosElectronicos.LDI_trxType.TiempoAiren_Tae_NextelDirecto Then
                    lPuertoLDI = 3700
                End If

                ' The sale folio lReferencia goes to LDI as the transaction reference. The
                ' response comes back through lCodigoAutorizacion, which every later
                ' LDI_ObtieneRespuesta call parses field by field, including the legend printed on
                ' the ticket after the commit.
                lClsServiciosElectronicos.LDI_SolicitarAutorizacion(lIPLDI, lPuertoLDI,
                lClsConfiguracionGeneral.prEmpresaLDI, lClsConfiguracionGeneral.prCodigoSucursal.ToString,
                 lClsConfiguracionGeneral.prCodigoCaja.ToString, mTrxTypeTAE, mTrxSubTypeTAE,
                     lImporteVenta, lReferencia, "10002", lNoAutorizacion, lCodigoAutorizacion,
                 lNumeroTelefono, "", "", "", "", "", lClsConfiguracionGeneral.prColumnasTicket, False)
                btnContinuar.Enabled = True

                ' The response-message field is read first. Only the value "0" continues the sale;
                ' any other value leads to reading the error-message field for display.
                lCodigoErrorTAE = lClsServiciosElectronicos.LDI_ObtieneRespuesta(lCodigoAutorizacion, ModuloVentas.ServiciosElectronicos.LDI_FieldsID.ModuloVentas_Ventas_LDI_CampoMsgRespuesta)

                If lCodigoErrorTAE = "0" Then 'Autorizado
                    lRespuestaLDI = lCodigoErrorTAE
                    ' On approval, the LDI transaction reference goes to lReferencia2 and the
                    ' authorization goes to lReferenciaOperacion. Both are stored in every detail
                    ' row.
                    lReferencia2 = lClsServiciosElectronicos.LDI_ObtieneRespuesta(lCodigoAutorizacion, ModuloVentas.ServiciosElectronicos.LDI_FieldsID.ModuloVentas_Ventas_LDI_CampoTxnref)
                    lReferenciaOperacion = lClsServiciosElectronicos.LDI_ObtieneRespuesta(lCodigoAutorizacion, ModuloVentas.ServiciosElectronicos.LDI_FieldsID.ModuloVentas_Ventas_LDI_CampoAuth)
                Else

                    ' The error text replaces the response code in lCodigoErrorTAE so the cashier
                    ' sees the reason. The transaction is then rolled back, which also undoes the
                    ' folios drawn above.
                    lCodigoErrorTAE = lClsServiciosElectronicos.LDI_ObtieneRespuesta(lCodigoAutorizacion, ModuloVentas.ServiciosElectronicos.LDI_FieldsID.ModuloVentas_Ventas_LDI_CampoMsgError)
                    mostrarMensaje("La transacción no fue aprobada, Motivo: " & lCodigoErrorTAE, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)
                    lcnConexion.RollbackTran()
                    Return False
                End If

            ElseIf ProveedorVentaTAE = ModuloVentas.ServiciosElectronicos.ProveeedorTAE.Datalogic Then
                ' These are class fields, not locals, so the Datalogic credentials, store data and
                ' URL set here stay on the form after this call returns.
                sUsuario = lClsConfiguracionGeneral.prUsuarioDatalogic
                sContraseña = lClsConfiguracionGeneral.prContrasenaDatalogic
                iTimeOut = lClsConfiguracionGeneral.prTimeOutDatalogic
                iGrupo = CInt(lClsConfiguracionGeneral.prGrupoDatalogic)
                iCadena = CInt(lClsConfiguracionGeneral.prCadenaDatalogic)
                iTienda = CInt(lClsConfiguracionGeneral.prTiendaDatalogic)
                iPos = lClsConfiguracionGeneral.prCodigoCaja
                iCajero = CInt(lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuario) 'Código de Usuario
                sURL = lClsConfiguracionGeneral.prUrlDatalogic

                ' The first character of the telephone folio is dropped and the rest is converted
                ' to an integer. For example, a folio "S000123" gives transaction number 123.
                iTransaccion = CInt(CInt(lReferenciaTC.Substring(1, lReferenciaTC.Length - 1)))

                '//realizar recarga a la tableta electronica
                If Not lClsServiciosElectronicos.fnDataLogic_ObtieneRespuesta(iCajero, lSKUTiempo, lNumeroTelefono, lImporteVenta, CDate(Format(Now, "dd/MM/yyyy")), iTransaccion, ModuloVentas.ServiciosElectronicos.TipoServicio.TiempoAire, ModuloVentas.ServiciosElectronicos.OperacionDatalogic.VentaTAE, lReferenciaOperacion, lReferenciaDatalogic, lCodigoError, lDescripcionError, cCamposDatalogic, False) Then
                    lReferenciaTC = "S" & CInt(lReferenciaTC.Substring(1, lReferenciaTC.Length - 1)) + 1
                    mostrarMensaje("No se pudo realizar la recarga. Intente mas tarde. Código de error: " & lCodigoError & " " & lDescripcionError, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)
                    lcnConexion.RollbackTran()
                    ' Runs after RollbackTran, so whatever it writes for the telephone folio
                    ' cannot be undone by that rollback. The error description is also written to
                    ' the Datalogic event log before returning False.
                    lClsFolios.ActualizaConsecutivo(Foliadores.foliosTelefonoFacturar, CInt(iTransaccion), 2)
                    PHEDatalogic.WriteEntry(lDescripcionError)
                    Return False
                End If

                ' For Datalogic, the number sent as the transaction id is stored as the second
                ' reference, converted to text.
                lReferencia2 = iTransaccion

            ElseIf ProveedorVentaTAE = ModuloVentas.ServiciosElectronicos.ProveeedorTAE.V3Digital Or ProveedorVentaTAE = ModuloVentas.ServiciosElectronicos.ProveeedorTAE.ServyTAE Then

                Dim esDigital3V As Boolean = False
                Dim lURL_WS As String

                ' Whichever of the two providers was configured, Telcel sales always go to
                ' 3VDigital and every other carrier goes to ServyTAE. ProveedorVentaTAE is
                ' overwritten here, and the ticket branch after the commit uses this corrected
                ' value.
                If lTelefonica = ModuloVentas.ServiciosElectronicos.Telefonica.Telcel Then
                    ProveedorVentaTAE = ModuloVentas.ServiciosElectronicos.ProveeedorTAE.V3Digital
                    esDigital3V = True
                    iUsuario = lClsConfiguracionGeneral.prUsuario3VDigital
                    iPass = lClsConfiguracionGeneral.prPassword3VDigital
                    lURL_WS = lClsConfiguracionGeneral.prURL3VDigital
                    iCompania = Companias3VDigital.Telcel
                Else
                    ProveedorVentaTAE = ModuloVentas.ServiciosElectronicos.ProveeedorTAE.ServyTAE 'se cambia porque todas las demás telefonías se usaŕán con el proveedor ServyTAE
                    esDigital3V = False

                    'Proveedor servy tae
                    iUsuario = lClsConfiguracionGeneral.prUsuarioServyTAE
                    iPass = lClsConfiguracionGeneral.prPasswordServyTAE
                    lURL_WS = lClsConfiguracionGeneral.prURLServyTAE

                    ' Carriers without a case here leave iCompania with whatever value it already
                    ' held.
                    Select Case lTelefonica
                        Case Is = ModuloVentas.ServiciosElectronicos.Telefonica.Movistar
                            iCompania = CompaniasServyTAE.Movistar
                        Case Is = ModuloVentas.ServiciosElectronicos.Telefonica.Iusacell
                            iCompania = CompaniasServyTAE.Iusacell
                        Case Is = ModuloVentas.ServiciosElectronicos.Telefonica.Unefon
                            iCompania = CompaniasServyTAE.Unefon
                        Case Is = ModuloVentas.ServiciosElectronicos.Telefonica.Nextel
                            iCompania = CompaniasServyTAE.Nextel
                        Case Is = ModuloVentas.ServiciosElectronicos.Telefonica.Virgin
                            iCompania = CompaniasServyTAE.Virgin
                        Case Is = ModuloVentas.ServiciosElectronicos.Telefonica.Maztiempo
                            iCompania = CompaniasServyTAE.MazTiempo
                        Case Is = ModuloVentas.ServiciosElectronicos.Telefonica.Tuenti
                            iCompania = CompaniasServyTAE.Tuenti
                        Case Is = ModuloVentas.ServiciosElectronicos.Telefonica.Cierto
                            iCompania = CompaniasServyTAE.Cierto
                    End Select
                End If
                ' The request values are copied into class fields before the call. The sale folio
                ' lReferencia serves as the unique reference sent to the provider.
                iImporte = lImporteVenta
                iNumeroTelefono = lNumeroTelefono
                iReferenciaUnica = lReferencia
                Dim iAutorizacion As String = ""
                Dim iEsrespuestaError As Boolean = False
                Dim iNumeroTransaccion As String = ""
                Dim iReferencia As String = ""
                Dim iFechaEmision As Date = Date.Now
                ' esDigital3V tells the shared request routine which of the two services the
                ' credentials and URL belong to. Approval is decided by iEsrespuestaError, and
                ' iAutorizacion holds the text shown to the cashier when the sale is rejected.
                lClsServiciosElectronicos.SolicitudServyTAE(esDigital3V, iUsuario, iPass, iCompania, iImporte, iNumeroTelefono, iReferenciaUnica, lURL_WS, iAutorizacion, iEsrespuestaError, iNumeroTransaccion, iReferencia, iFechaEmision)

                If iEsrespuestaError = False Then
                    lReferencia2 = iNumeroTransaccion
                    lReferenciaOperacion = iReferencia
                Else
                    mostrarMensaje("La transacción no fue aprobada, Motivo: " & iAutorizacion, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)
                    lcnConexion.RollbackTran()
                    Return False
                End If

            End If

            'llenar el DT para afectar la BD
            VentasDS.PagosServiciosDetDT.Clear()

            Dim PagosServicios As ModuloVentas.ServiciosDS.detalleTelefonicaDTRow
            For Each PagosServicios In ldtDetalleTelefonica 'Cada item detallado

                ' One row is added for each detail item, and every row carries the sale folio and
                ' the first item's SKU and amount. Only codigoServicioElectronico changes from row
                ' to row. Provider fields that the chosen path never set are saved with their
                ' empty initial values.
                VentasDS.PagosServiciosDetDT.AddPagosServiciosDetDTRow(
                                                lReferencia, PagosServicios.codigoServicioElectronico, lClsConfiguracionGeneral.prCodigoSucursal,
                                                lClsConfiguracionGeneral.prCodigoCaja, 1, lFechaServidor, lSKUTiempo, lNumeroTelefono,
                                                lReferencia2, lReferenciaOperacion, lImporteVenta, 0, lTransaccionPT, lClaveTransaccionPT,
                                                lReferenciaPT, lRespuestaLDI, lImporteComisionSinIVA, lImporteComisionIVA, lAplica, 0,
                                                lCambio, lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado)
            Next

            ' A single cash-income row records lImportePago, the cash received, not the sale
            ' amount. Its date is today at midnight and its time comes from the local clock.
            VentasDS.IngresosCajaDT.Clear()
            VentasDS.IngresosCajaDT.AddIngresosCajaDTRow(
                                    lReferencia, 1, lClsConfiguracionGeneral.prCodigoSucursal, lClsConfiguracionGeneral.prCodigoCaja,
                                    lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado, New Date(Date.Now.Year, Date.Now.Month, Date.Now.Day),
                                    New Date(Date.Now.Year, Date.Now.Month, Date.Now.Day, TimeOfDay.Hour, TimeOfDay.Minute, TimeOfDay.Second),
                                    "", "", lImportePago, 1)

            'Llena el ingresos de caja con los datos de las recargas, para despues afectar la BD
            lClsVentas.prIngresosCaja = VentasDS.IngresosCajaDT
            ' The cash-income table is assigned to prIngresosCaja first, and the detail rows are
            ' then passed in. Both writes run inside the open transaction.
            lClsVentas.GuardarPagoServicios(True, True, False, VentasDS.PagosServiciosDetDT)

            ' Adds one unit and lImporteVenta to today's summary. PagosServicios still holds the
            ' last row visited by the loop above, because the variable was declared outside the
            ' For Each, so the service code used here is the last detail row's.
            lClsVentas.afectarBD("conResumenDiarioServiciosElectronicos", "upConcentradoInformacionServiciosElectronicos", "",
                                 1,
                                 "numeroLicencia", "", "fecha", New Date(Date.Now.Year, Date.Now.Month, Date.Now.Day),
                                 "codigoServicioElectronico", PagosServicios.codigoServicioElectronico, "cantidadVendida", 1, "montoPagoServicios", lImporteVenta)

            ' After this point the sale is permanent. Printing problems below are shown to the
            ' cashier but never undo it.
            lcnConexion.CommitTran()
            lVentaConfirmada = True

            If lClsConfiguracionGeneral.HayDatos Then

                'se imprime el ticket 
                If lClsConfiguracionGeneral.prImprimirTicketVenta And (lClsConfiguracionGeneral.prRutaImpresora.Trim <> "") Then

                    ' The LDI ticket uses the client legend from the stored LDI response. Its "^"
                    ' characters become ":" and its "}" characters become spaces before the legend
                    ' is printed.
                    If ProveedorVentaTAE = ModuloVentas.ServiciosElectronicos.ProveeedorTAE.LDI Then

                        lMensajeLegal = lClsServiciosElectronicos.LDI_ObtieneRespuesta(lCodigoAutorizacion, ModuloVentas.ServiciosElectronicos.LDI_FieldsID.ModuloVentas_Ventas_LDI_XT_MsgLegendForClient)
                        lMensajeLegal = lMensajeLegal.Replace("^", ":")
                        lMensajeLegal = lMensajeLegal.Replace("}", " ")

                        If lClsConfiguracionGeneral.existeImpresora Then
                            ' A printing exception whose base message is exactly "239" shows the
                            ' standard no-printer message; any other exception shows its own text.
                            ' In both cases, the sale still completes.
                            Try
                                If Not lClsVentas.imprimirTicketRecargaLDI(lMensajeLegal, lClsConfiguracionGeneral, lReferencia) Then
                                    mostrarMensaje("No se pudo imprimir el ticket de Recarga, favor de verificar la impresora", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)
                                End If
                            Catch ex As Exception
                                If ex.GetBaseException.Message = "239" Then
                                    mostrarMensaje(cnfFrmMensajes.tiposMensaje.SinImpresora)
                                Else
                                    mostrarMensaje(ex.GetBaseException.Message, cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                End If
                            End Try

                            'Fin de impresión LDI
                        Else
                            mostrarMensaje(cnfFrmMensajes.tiposMensaje.SinImpresora)
                        End If
                    Else
                        'impresion datalogic y MW
                        If lClsConfiguracionGeneral.existeImpresora Then
                            Try

                                ' The table passed to the ticket routine has a different shape for
                                ' each provider. Datalogic uses Nombre/Dato pairs, and the other
                                ' providers use a single Leyenda column of lines.
                                Dim ldtCamposDatalogic = New DataTable 'tabla auxiliar
                                If ProveedorVentaTAE = ModuloVentas.ServiciosElectronicos.ProveeedorTAE.Datalogic Then
                                    sKey = lClsConfiguracionGeneral.prKeyDatalogic.ToString

                                    ldtCamposDatalogic.Columns.Add("Nombre", Type.GetType("System.String"))
                                    ldtCamposDatalogic.Columns.Add("Dato", Type.GetType("System.String"))

                                    ' Fields whose iClase is 6 are printed as "name: value". The
                                    ' REFERENCIA field is decrypted with sKey first. All other
                                    ' fields keep their raw value in the Dato column.
                                    For J As Integer = 0 To cCamposDatalogic.Length - 1
                                        'se leen los campos y se llena la tabla auxiliar

                                        If cCamposDatalogic(J).iClase = 6 Then
                                            If cCamposDatalogic(J).sCampo = "REFERENCIA" Then
                                                ldtCamposDatalogic.Rows.Add(cCamposDatalogic(J).sCampo.ToString, cCamposDatalogic(J).sCampo.ToString + ": " + PXCryptography.PXDecryptFX(CStr(cCamposDatalogic(J).sValor), sKey))
                                            Else
                                                ldtCamposDatalogic.Rows.Add(cCamposDatalogic(J).sCampo.ToString, cCamposDatalogic(J).sCampo.ToString + ": " & cCamposDatalogic(J).sValor)
                                            End If
                                        Else
                                            ldtCamposDatalogic.Rows.Add(cCamposDatalogic(J).sCampo.ToString, cCamposDatalogic(J).sValor)
                                        End If
                                    Next

                                    ' The transaction number is added as a final row. Only one
                                    ' value is given, so it goes into the Nombre column.
                                    ldtCamposDatalogic.Rows.Add(iTransaccion)
                                    ldtCamposDatalogic.AcceptChanges()

                                ElseIf ProveedorVentaTAE = ModuloVentas.ServiciosElectronicos.ProveeedorTAE.PagaTodo Then
                                    ' The PagaTodo ticket carries only the client legend returned
                                    ' by the PagaTodo request.
                                    ldtCamposDatalogic.Columns.Add("Leyenda", Type.GetType("System.String"))
                                    ldtCamposDatalogic.Rows.Add(lMensajeLegalClient)
                                    ldtCamposDatalogic.AcceptChanges()

                                ElseIf ProveedorVentaTAE = ModuloVentas.ServiciosElectronicos.ProveeedorTAE.V3Digital Then
                                    ' The 3VDigital legend rows are the provider name, the carrier
                                    ' name, and two fixed customer-service lines.
                                    ldtCamposDatalogic.Columns.Add("Leyenda", Type.GetType("System.String"))
                                    ldtCamposDatalogic.Rows.Add("3VDigital")
                                    ldtCamposDatalogic.Rows.Add("TELCEL")
                                    lMensajeLegalClient = "ESTIMADO CLIENTE EN CASO DE PRESENTARSE ALGÚN PROBLEMA CON SU TIEMPO AIRE FAVOR DE COMUNICARSE A ATENCION A CLIENTES TELCEL *264 DESDE SU TELCEL O DESDE EL INTERIOR DE LA REPUBLICA AL" & " 01800-710-5687"
                                    ldtCamposDatalogic.Rows.Add(lMensajeLegalClient)
                                    lMensajeLegalClient = "TELCEL CUALQUIER DUDA MARCA SIN COSTO: *264 O AL 01800-710-5687"
                                    ldtCamposDatalogic.Rows.Add(lMensajeLegalClient)
                                    ldtCamposDatalogic.AcceptChanges()

                                ElseIf ProveedorVentaTAE = ModuloVentas.ServiciosElectronicos.ProveeedorTAE.ServyTAE Then
                                    ' The ServyTAE table starts with the provider name and adds
                                    ' the carrier name plus two customer-service lines. A carrier
                                    ' not listed gets only the provider row.
                                    ldtCamposDatalogic.Columns.Add("Leyenda", Type.GetType("System.String"))
                                    ldtCamposDatalogic.Rows.Add("SERVYTAE")
                                    Select Case lTelefonica
                                        Case Is = ModuloVentas.ServiciosElectronicos.Telefonica.Movistar
                                            ldtCamposDatalogic.Rows.Add("MOVISTAR")
                                            lMensajeLegalClient = "ESTIMADO CLIENTE EN CASO DE PRESENTARSE ALGÚN PROBLEMA CON SU TIEMPO AIRE FAVOR DE COMUNICARSE A ATENCION A CLIENTES MOVISTAR *611 DESDE SU MOVIL O DESDE EL INTERIOR DE LA REPUBLICA AL" & " 01800-888-8366"
                                            ldtCamposDatalogic.Rows.Add(lMensajeLegalClient)
                                            lMensajeLegalClient = "MOVISTAR CUALQUIER DUDA MARCA SIN COSTO: *611 O AL 01800-888-8366"
                                            ldtCamposDatalogic.Rows.Add(lMensajeLegalClient)
                                        Case Is = ModuloVentas.ServiciosElectronicos.Telefonica.Iusacell
                                            ldtCamposDatalogic.Rows.Add("IUSACELL")
                                            lMensajeLegalClient = "ESTIMADO CLIENTE EN CASO DE PRESENTARSE ALGÚN PROBLEMA CON SU TIEMPO AIRE FAVOR DE COMUNICARSE A ATENCION A CLIENTES IUSACELL *611 DESDE SU MOVIL O DESDE EL INTERIOR DE LA REPUBLICA AL" & " 01800-333-0611"
                                            ldtCamposDatalogic.Rows.Add(lMensajeLegalClient)
                                            lMensajeLegalClient = "IUSACELL CUALQUIER DUDA MARCA SIN COSTO: *611 O AL 01800-333-0611"
                                            ldtCamposDatalogic.Rows.Add(lMensajeLegalClient)
                                        Case Is = ModuloVentas.ServiciosElectronicos.Telefonica.Unefon
                                            ldtCamposDatalogic.Rows.Add("UNEFON")
                                            lMensajeLegalClient = "ESTIMADO CLIENTE EN CASO DE PRESENTARSE ALGÚN PROBLEMA CON SU TIEMPO AIRE FAVOR DE COMUNICARSE A ATENCION A CLIENTES UNEFON 050 DESDE SU MOVIL O DESDE EL INTERIOR DE LA REPUBLICA AL" & " 01800-333-0050"
                                            ldtCamposDatalogic.Rows.Add(lMensajeLegalClient)
                                            lMensajeLegalClient = "UNEFON CUALQUIER DUDA MARCA SIN COSTO: 050 O AL 01800-333-0050"
                                            ldtCamposDatalogic.Rows.Add(lMensajeLegalClient)
                                        Case Is = ModuloVentas.ServiciosElectronicos.Telefonica.Nextel
                                            ldtCamposDatalogic.Rows.Add("NEXTEL")
                                            lMensajeLegalClient = "ESTIMADO CLIENTE EN CASO DE PRESENTARSE ALGÚN PROBLEMA CON SU TIEMPO AIRE FAVOR DE COMUNICARSE A ATENCION A CLIENTES NEXTEL *611 DESDE SU MOVIL O DESDE EL INTERIOR DE LA REPUBLICA AL 01800-200-9333"
                                            ldtCamposDatalogic.Rows.Add(lMensajeLegalClient)
                                            lMensajeLegalClient = "NEXTEL CUALQUIER DUDA MARCA SIN COSTO: *611 O AL 01800-200-9333"
                                            ldtCamposDatalogic.Rows.Add(lMensajeLegalClient)
                                        Case Is = ModuloVentas.ServiciosElectronicos.Telefonica.Virgin
                                            ldtCamposDatalogic.Rows.Add("VIRGIN")
                                            lMensajeLegalClient = "ESTIMADO CLIENTE EN CASO DE PRESENTARSE ALGÚN PROBLEMA CON SU TIEMPO AIRE FAVOR DE COMUNICARSE A ATENCION A CLIENTES VIRGIN *7625 (*ROCK) DESDE SU MOVIL O DESDE EL INTERIOR DE LA REPUBLICA AL 01800 211 7625"
                                            ldtCamposDatalogic.Rows.Add(lMensajeLegalClient)
                                            lMensajeLegalClient = "VIRGIN CUALQUIER DUDA MARCA SIN COSTO: *7625 (*ROCK) O AL 01800 211 7625"
                                            ldtCamposDatalogic.Rows.Add(lMensajeLegalClient)
                                        Case Is = ModuloVentas.ServiciosElectronicos.Telefonica.Maztiempo
                                            ldtCamposDatalogic.Rows.Add("MAZ TIEMPO")
                                            lMensajeLegalClient = "ESTIMADO CLIENTE EN CASO DE PRESENTARSE ALGÚN PROBLEMA CON SU TIEMPO AIRE FAVOR DE COMUNICARSE A ATENCION A CLIENTES MAZ TIEMPO *611 DESDE SU MOVIL O DESDE EL INTERIOR DE LA REPUBLICA AL 01800-077-7700"
                                            ldtCamposDatalogic.Rows.Add(lMensajeLegalClient)
                                            lMensajeLegalClient = "MAZ TIEMPO CUALQUIER DUDA MARCA SIN COSTO: *611 O AL 01800-077-7700"
                                            ldtCamposDatalogic.Rows.Add(lMensajeLegalClient)
                                        Case Is = ModuloVentas.ServiciosElectronicos.Telefonica.Tuenti
                                            ldtCamposDatalogic.Rows.Add("TUENTI")
                                            lMensajeLegalClient = "ESTIMADO CLIENTE EM CASO DE PRESENTARSE ALGUN PROBLEMA CON SU TIEMPO AIRE FAVOR DE COMUNICARSE A ATENCION A CLIENTES TUENTI *611 DESDE SU MOVIL O DESDE EL INTERIOR DE LA REPUBLICA AL 01800-077-7700"
                                            ldtCamposDatalogic.Rows.Add(lMensajeLegalClient)
                                            lMensajeLegalClient = "TUENTI CUALQUIER DUDA MARCA SIN COSTO: *611 O AL 01800-077-7700"
                                            ldtCamposDatalogic.Rows.Add(lMensajeLegalClient)
                                        Case Is = ModuloVentas.ServiciosElectronicos.Telefonica.Cierto
                                            ldtCamposDatalogic.Rows.Add("CIERTO")
                                            lMensajeLegalClient = "ESTIMADO CLIENTE EM CASO DE PRESENTARSE ALGUN PROBLEMA CON SU TIEMPO AIRE FAVOR DE COMUNICARSE A ATENCION A CLIENTES CIERTO *767(*SOS) DESDE SU MOVIL O DESDE EL INTERIOR DE LA REPUBLICA AL 01 800 044 55 65"
                                            ldtCamposDatalogic.Rows.Add(lMensajeLegalClient)
                                            lMensajeLegalClient = "CIERTO CUALQUIER DUDA MARCA SIN COSTO: *767(*SOS) O AL 01 800 044 55 65"
                                            ldtCamposDatalogic.Rows.Add(lMensajeLegalClient)

                                    End Select
                                    ldtCamposDatalogic.AcceptChanges()
                                End If
                                ' The same call prints the ticket for every provider except LDI.
                                ' The sale folio lets the ticket routine find the saved sale, and
                                ' the table built above supplies the provider-specific lines.
                                lClsVentas.TicketServiciosElectronicos(lReferencia, False, True, lClsConfiguracionGeneral, ProveedorVentaTAE, ldtCamposDatalogic, False)

                            Catch ex As Exception
                                If ex.GetBaseException.Message = "239" Then
                                    mostrarMensaje(cnfFrmMensajes.tiposMensaje.SinImpresora)
                                Else
                                    mostrarMensaje(ex.GetBaseException.Message, cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                End If
                            End Try
                        Else
                            mostrarMensaje(cnfFrmMensajes.tiposMensaje.SinImpresora)
                        End If
                    End If

                End If
            End If
            ' The success message, form reset and close run whether or not a ticket was printed.
            mostrarMensaje(cnfFrmMensajes.tiposMensaje.OperacionSerealizo)

            'LimpiarVentana
            Nuevo()
            Me.Close()
            Return True

        Catch ex As Exception
            ' Any unexpected error before the commit rolls back and re-enables the button. It is
            ' then rethrown with the original as InnerException. After the commit the sale stands,
            ' so the error is only shown.
            If lVentaConfirmada Then
                ' The commit already happened, so the error is only shown, and the method still
                ' reports success.
                mostrarMensaje(ex.GetBaseException.Message, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                Return True
            End If
            lcnConexion.RollbackTran()
            btnContinuar.Enabled = True

            ' Only for Datalogic, the reversal thread is started and the full exception is written
            ' to the Datalogic event log. The recharge may already have reached Datalogic even
            ' though the local sale was rolled back.
            If ProveedorVentaTAE = ModuloVentas.ServiciosElectronicos.ProveeedorTAE.Datalogic Then                '//SE REGISTRA LA OPERACION PARA UNA REVERSA
                lClsServiciosElectronicos.HiloReversoDatalogic.Start()
                PHEDatalogic.WriteEntry(ex.ToString)
            End If

            ' The caller receives a generic message, with the original error kept as the inner
            ' exception.
            Throw New Exception("Error al tratar de procesar el pago", ex)

        Finally

            ' Runs on every path, so the button is always usable again after this method returns
            ' or throws.
            btnContinuar.Enabled = True

        End Try

    End Function

#End Region

End Class
