' CargaConfiguracion copies the settings held in the shared object lClsConfiguracionGeneral into
' the form's controls, and after each write it stores the value in that control's Tag as well.
' Most values are copied straight across. A few are translated first: the rounding amount becomes
' a combo index, letter codes become radio buttons or check boxes, and a zero timeout becomes
' blank text. Two values come from other objects: the supplier name from lclsProveedores and the
' price list from the branch's record in lclsClientes. The electronic-invoice block loads only
' when HayDatosConfiguracionFacturaElectronica reports data. Any failure that escapes is rethrown
' as one exception that wraps the original.
Imports ModuloCatalogos

Partial Public Class cnfFrmConfiguracionGeneral
    Inherits cnfFrmBase


#Region "Carga de datos"

    ''' <summary>
    ''' Fills every settings control from lClsConfiguracionGeneral, so that object must already hold
    ''' its data. cboRedondeos must have at least five items, because indexes up to 4 are assigned.
    ''' A control written before an error keeps its new value, since nothing is rolled back.
    ''' </summary>
    Private Sub CargaConfiguracion()
        Try
            Dim dtConfiguracionFacturaElectronica As New ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTDataTable
            With lClsConfiguracionGeneral
                ' The Tag is read back from the control instead of from the property, so it holds
                ' the value as the control stores it after any conversion. The same pattern
                ' repeats for almost every setting below.
                chkImprimirLogoEmpresaEnFactura.Checked = lClsConfiguracionGeneral.prImprimirLogoEnFactura
                chkImprimirLogoEmpresaEnFactura.Tag = chkImprimirLogoEmpresaEnFactura.Checked
                txtTasaIVA.Value = lClsConfiguracionGeneral.prTasaIVASucursal
                txtTasaIVA.Tag = txtTasaIVA.Value
                txtUtilidadMinima.Value = lClsConfiguracionGeneral.prPorcentajeUtilidadMinima
                txtUtilidadMinima.Tag = txtUtilidadMinima.Value
                chkRestringirMargen.Checked = lClsConfiguracionGeneral.prRestringirMargen
                chkRestringirMargen.Tag = chkRestringirMargen.Checked
                chkImprimirTickets.Checked = lClsConfiguracionGeneral.prImprimirTicketVenta
                chkImprimirTickets.Tag = chkImprimirTickets.Checked
                chkImprimirIVA.Checked = lClsConfiguracionGeneral.prImprimirIVA
                chkImprimirIVA.Tag = chkImprimirIVA.Checked

                ' Maps the rounding step to a combo position: 0 goes to index 0, 0.1 to 1, 0.2 to
                ' 2, 0.5 to 3 and 1 to 4. A stored 0.5 therefore selects the fourth item. Any
                ' other value matches no case and leaves the combo's current selection unchanged.
                Select Case lClsConfiguracionGeneral.prRedondeo
                    Case 0
                        cboRedondeos.SelectedIndex = 0
                    Case 0.1
                        cboRedondeos.SelectedIndex = 1
                    Case 0.2
                        cboRedondeos.SelectedIndex = 2
                    Case 0.5
                        cboRedondeos.SelectedIndex = 3
                    Case 1
                        cboRedondeos.SelectedIndex = 4
                End Select

                ' The Tag here holds the selected item object rather than its index.
                cboRedondeos.Tag = cboRedondeos.SelectedItem
                chkCambiarVendedor.Checked = lClsConfiguracionGeneral.prContraseñaVendedor
                chkCambiarVendedor.Tag = chkCambiarVendedor.Checked
                txtTiempoVigenciaCotizacion.Value = lClsConfiguracionGeneral.prHrsVigenciaCotizaciones
                txtTiempoVigenciaCotizacion.Tag = txtTiempoVigenciaCotizacion.Value
                chkApartarInventario.Checked = lClsConfiguracionGeneral.prApartarInventarioCotizaciones
                chkApartarInventario.Tag = chkApartarInventario.Checked
                chkRecibirAbonoOperativo.Checked = lClsConfiguracionGeneral.prUsuarioOperativoRecibirAbonos
                chkRecibirAbonoOperativo.Tag = chkRecibirAbonoOperativo.Checked
                chkResumenDiarioTicket.Checked = lClsConfiguracionGeneral.prResumenDiarioTicket
                chkResumenDiarioTicket.Tag = chkResumenDiarioTicket.Checked

                ''Configuracon CDP
                chkCPPagoTarjeta.Checked = lClsConfiguracionGeneral.prPagoConTarjetaCDP
                chkCPPagoTarjeta.Tag = chkCPPagoTarjeta.Checked
                txtURLCDP.Text = lClsConfiguracionGeneral.prURLCDP
                txtURLCDP.Tag = txtURLCDP.Text
                txtCompañia.Text = lClsConfiguracionGeneral.prCompaniaCDP
                txtCompañia.Tag = txtCompañia.Text
                txtBranch.Text = lClsConfiguracionGeneral.prBranchCDP
                txtBranch.Tag = txtBranch.Text
                txtUsuario.Text = lClsConfiguracionGeneral.prUsuarioCDP
                txtUsuario.Tag = txtUsuario.Text
                txtContraseña.Text = lClsConfiguracionGeneral.prContrasenaCDP
                txtContraseña.Tag = txtContraseña.Text
                txtMerchant.Text = lClsConfiguracionGeneral.prMerchantCDP
                txtMerchant.Tag = txtMerchant.Text

                ''Configuraciones LDI
                chkLDIPagoTarjeta.Checked = lClsConfiguracionGeneral.prPagoConTarjetaLDI
                chkLDIPagoTarjeta.Tag = chkLDIPagoTarjeta.Checked
                chkLDITAE.Checked = lClsConfiguracionGeneral.prVentaTAELDI
                chkLDITAE.Tag = chkLDITAE.Checked
                chkPagoEmpresasLDI.Checked = lClsConfiguracionGeneral.prPagoEmpresasLDI
                chkPagoEmpresasLDI.Tag = chkPagoEmpresasLDI.Checked

                chkDataLogicTAE.Checked = lClsConfiguracionGeneral.prVentaTAEDatalogic
                chkDataLogicTAE.Tag = chkDataLogicTAE.Checked
                chkDatalogicPS.Checked = lClsConfiguracionGeneral.prPagoServiciosDatalogic
                chkDatalogicPS.Tag = chkDatalogicPS.Checked
                txtDatalogicUsuario.Text = lClsConfiguracionGeneral.prUsuarioDatalogic
                txtDatalogicUsuario.Tag = txtDatalogicUsuario.Text
                txtDatalogicContraseña.Text = lClsConfiguracionGeneral.prContrasenaDatalogic
                txtDatalogicContraseña.Tag = txtDatalogicContraseña.Text
                txtDatalogicGrupo.Text = lClsConfiguracionGeneral.prGrupoDatalogic
                txtDatalogicGrupo.Tag = txtDatalogicGrupo.Text
                txtDatalogicCadena.Text = lClsConfiguracionGeneral.prCadenaDatalogic
                txtDatalogicCadena.Tag = txtDatalogicCadena.Text
                txtDatalogicTienda.Text = lClsConfiguracionGeneral.prTiendaDatalogic
                txtDatalogicTienda.Tag = txtDatalogicTienda.Text
                txtDatalogicKey.Text = lClsConfiguracionGeneral.prKeyDatalogic
                txtDatalogicKey.Tag = txtDatalogicKey.Text
                ' A timeout of zero is shown as blank text instead of "0", so the Tag is blank
                ' too. A stored 30 shows as "30" through the implicit number-to-string conversion.
                If lClsConfiguracionGeneral.prTimeOutDatalogic = 0 Then
                    txtDatalogicTimeOut.Text = ""
                Else
                    txtDatalogicTimeOut.Text = lClsConfiguracionGeneral.prTimeOutDatalogic
                End If
                txtDatalogicTimeOut.Tag = txtDatalogicTimeOut.Text
                txtDatalogicUrl.Text = lClsConfiguracionGeneral.prUrlDatalogic
                txtDatalogicUrl.Tag = txtDatalogicUrl.Text

                txtServidor.Text = lClsConfiguracionGeneral.prServidorLDI
                txtServidor.Tag = txtServidor.Text
                txtPuerto.Text = lClsConfiguracionGeneral.prPuertoLDI
                txtPuerto.Tag = txtPuerto.Text
                txtEmpresaLDI.Text = lClsConfiguracionGeneral.prEmpresaLDI
                txtEmpresaLDI.Tag = txtEmpresaLDI.Text
                txtNumeroAfiliacionLDI.Text = lClsConfiguracionGeneral.prNumeroAfiliacionLDI
                txtNumeroAfiliacionLDI.Tag = txtNumeroAfiliacionLDI.Text
                ' Both radio buttons read the same flag, one of them negated, so exactly one
                ' starts checked. A True flag checks rdbPinPad and leaves rdbImpresora unchecked.
                rdbPinPad.Checked = lClsConfiguracionGeneral.prImprimirVoucherEnPinPadLDI
                rdbPinPad.Tag = rdbPinPad.Checked
                rdbImpresora.Checked = Not lClsConfiguracionGeneral.prImprimirVoucherEnPinPadLDI
                rdbImpresora.Tag = rdbImpresora.Checked
                ''''''''' PAGATODO
                chkPTTAE.Checked = lClsConfiguracionGeneral.prVentaTAEPagatodo
                chkPTTAE.Tag = chkPTTAE.Checked
                chkPTPagoElectronico.Checked = lClsConfiguracionGeneral.prPagoEmpresasPagatodo
                chkPTPagoElectronico.Tag = chkPTPagoElectronico.Checked

                ''Resto de configuraciones
                chkPermitirSalidas.Checked = lClsConfiguracionGeneral.prExistenciaNegativo
                chkPermitirSalidas.Tag = chkPermitirSalidas.Checked

                chkPedirLoteCaducidad.Checked = lClsConfiguracionGeneral.prPedirLoteCaducidad
                chkPedirLoteCaducidad.Tag = chkPedirLoteCaducidad.Checked
                txtMesesCaducidadMinimo.Value = lClsConfiguracionGeneral.prMesesCaducidad
                txtMesesCaducidadMinimo.Tag = txtMesesCaducidadMinimo.Value

                ' FillData returns True when a supplier with the stored code is found. Then the
                ' code is kept in lCodigoProveedorPedidos and the supplier's name is shown.
                ' Otherwise the code is reset to 0 and the name is cleared.
                If lclsProveedores.FillData(lClsConfiguracionGeneral.prProveedorPedidos) = True Then
                    lCodigoProveedorPedidos = lClsConfiguracionGeneral.prProveedorPedidos
                    ' lAbortaChange is raised only for the programmatic write to the name field
                    ' and lowered right after it, in both branches.
                    lAbortaChange = True
                    txtNombreProveedorPedidos.Value = lclsProveedores.prUnRegistro(Proveedores.campo.nombre)
                    ' The name is written through Value but its Tag is taken from Text.
                    txtNombreProveedorPedidos.Tag = txtNombreProveedorPedidos.Text
                    lAbortaChange = False
                    ' When a supplier is found, the quick-search grid is hidden and focus moves to
                    ' txtConsulta. When none is found, the name field is enabled and focused
                    ' instead.
                    txtConsulta.Focus()
                    grdConsultaRapida.Visible = False
                Else
                    lCodigoProveedorPedidos = 0
                    lAbortaChange = True
                    txtNombreProveedorPedidos.Value = ""
                    txtNombreProveedorPedidos.Tag = ""
                    lAbortaChange = False
                    txtNombreProveedorPedidos.Enabled = True
                    txtNombreProveedorPedidos.Focus()

                End If
                ' From here the With shorthand is used; it refers to the same
                ' lClsConfiguracionGeneral object as the full name.
                txtPorcentajeVentajaProveedor.Value = .prPorcentajeVentajaProveedor
                txtPorcentajeVentajaProveedor.Tag = txtPorcentajeVentajaProveedor.Text

                txtUsuarioSALUTIS.Value = .prUsuarioRecetaSALUTIS
                txtUsuarioSALUTIS.Tag = txtUsuarioSALUTIS.Text
                txtContraseñaSALUTIS.Value = .prContraseñaRecetaSALUTIS
                txtContraseñaSALUTIS.Tag = txtContraseñaSALUTIS.Text
                txtRegimenFiscal.Value = .prRegimenFiscal
                txtRegimenFiscal.Tag = txtRegimenFiscal.Text
                ' Loads the customer record whose code is the branch code. The return value is not
                ' checked, so the Select below reads whatever record lclsClientes holds
                ' afterwards.
                lclsClientes.FillData(Clientes.uOrdenamiento.Ninguno, lClsConfiguracionGeneral.prCodigoSucursal)

                ' Price list 0 checks the public-price radio, 1 checks the first list and 2 checks
                ' the second. Only the radio that gets checked has its Tag updated. Any other
                ' value checks none and leaves all three Tags untouched.
                Select Case lclsClientes.prUnRegistro(Clientes.campo.listaPrecios)
                    Case 0
                        rdbPrecioPublico.Checked = True
                        rdbPrecioPublico.Tag = rdbPrecioPublico.Checked
                    Case 1
                        rdbPrecioUno.Checked = True
                        rdbPrecioUno.Tag = rdbPrecioUno.Checked
                    Case 2
                        rdbPrecioDos.Checked = True
                        rdbPrecioDos.Tag = rdbPrecioDos.Checked
                End Select

                chkPedidosReposicion.Checked = lClsConfiguracionGeneral.prpedidosReposicionVenta
                chkPedidosReposicion.Tag = chkPedidosReposicion.Checked
                txtRutaRespaldo.Text = lClsConfiguracionGeneral.prRutaRespaldo
                txtRutaRespaldo.Tag = txtRutaRespaldo.Text
                chkRespaldoAutomatico.Checked = lClsConfiguracionGeneral.prRespaldarAutomaticamente
                chkRespaldoAutomatico.Tag = chkRespaldoAutomatico.Checked
                txtRutaImpresora.Text = lClsConfiguracionGeneral.prRutaImpresora
                txtRutaImpresora.Tag = txtRutaImpresora.Text
                ' The printer combo is chosen by value rather than by position. Its Tag is read
                ' back from SelectedValue, so it reflects what the combo actually accepted.
                cboImpresora.SelectedValue = lClsConfiguracionGeneral.prCodigoImpresora
                cboImpresora.Tag = cboImpresora.SelectedValue
                txtDiasVenta.Value = lClsConfiguracionGeneral.prDiasVenta
                txtDiasVenta.Tag = txtDiasVenta.Text
                chkUtilizarCajonDinero.Checked = lClsConfiguracionGeneral.prUtilizarCajonDinero
                chkUtilizarCajonDinero.Tag = chkUtilizarCajonDinero.Checked
                txtColumnasTicket.Text = .prColumnasTicket
                txtColumnasTicket.Tag = txtColumnasTicket.Text
                '''''' MostrarLogoEmpresa si hay una imagen'''''''''''
                picLogoEmpresa.ImageLocation = Nothing
                Try
                    picLogoEmpresa.Image = .prLogoEmpresa

                    If IsNothing(picLogoEmpresa.Image) = False Then
                        ' The Tag keeps the image size as text, for example "{Width=200,
                        ' Height=100}" for a 200 by 100 logo, or Nothing when there is no logo.
                        picLogoEmpresa.Tag = picLogoEmpresa.Image.Size.ToString
                    Else
                        picLogoEmpresa.Tag = Nothing
                    End If

                Catch ex As Exception
                    ' A failure to read the logo only shows a message and clears the logo path.
                    ' Loading then continues with the remaining settings.
                    mostrarMensaje("No se pudo cargar el logo de la empresa", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    txtRutaLogoEmpresa.Text = ""
                End Try

                ' The remove-image button is enabled only when a logo actually ended up in the
                ' picture box, including after the failure path above.
                If picLogoEmpresa.Image Is Nothing Then
                    btnQuitarImagen.Enabled = False
                Else
                    btnQuitarImagen.Enabled = True
                End If
            End With

            ' The invoice controls below change only when invoice data exists. Otherwise they keep
            ' whatever values and Tags they already had.
            If lClsConfiguracionGeneral.HayDatosConfiguracionFacturaElectronica = True Then

                With lClsConfiguracionGeneral
                    txtContraseñaCertificado.Text = .prFEcontraseñaCertificado
                    txtContraseñaCertificado.Tag = txtContraseñaCertificado.Text
                    txtRutaLlave.Text = .prFErutaLlave
                    txtRutaLlave.Tag = txtRutaLlave.Text
                    txtFolioInicial.Text = .prFEfolioInicial
                    txtFolioInicial.Tag = txtFolioInicial.Text
                    txtFolioFinal.Text = .prFEfolioFinal
                    txtFolioFinal.Tag = txtFolioFinal.Text
                    txtSerie.Text = .prFEserie
                    txtSerie.Tag = txtSerie.Text
                    txtConsecutivo.Text = .prFEconsecutivo
                    txtConsecutivo.Tag = txtConsecutivo.Text
                    ' Both radios read the same ticket flag in opposite senses, so True checks
                    ' rdbTicket and False checks rdbCarta.
                    rdbCarta.Checked = IIf(.prFEimpresionEnTicket = True, False, True)
                    rdbCarta.Tag = rdbCarta.Checked
                    rdbTicket.Checked = IIf(.prFEimpresionEnTicket = True, True, False)
                    rdbTicket.Tag = rdbTicket.Checked
                    txtRutaCertificado.Text = .prFErutaCertificado
                    txtRutaCertificado.Tag = txtRutaCertificado.Text
                    txtUbicacionArchivos.Text = .prFErutaArchivosXMLyPDF
                    txtUbicacionArchivos.Tag = txtUbicacionArchivos.Text
                    ' The global-invoice letter "D" checks the daily radio and "M" checks the
                    ' monthly one. Any other letter checks neither and leaves their Tags
                    ' unchanged.
                    If .prFEfacturaGlobal = "D" Then
                        rdbFacturaGlobalDiaria.Checked = True
                        rdbFacturaGlobalDiaria.Tag = rdbFacturaGlobalDiaria.Checked
                    ElseIf .prFEfacturaGlobal = "M" Then
                        rdbFacturaGlobalMensual.Checked = True
                        rdbFacturaGlobalMensual.Tag = rdbFacturaGlobalMensual.Checked
                    End If

                    ' The person-type letter "F" checks rdbFisica and "M" checks rdbMoral. Other
                    ' letters check neither.
                    If .prFEtipoPersona = "F" Then
                        rdbFisica.Checked = True
                        rdbFisica.Tag = rdbFisica.Checked
                    ElseIf .prFEtipoPersona = "M" Then
                        rdbMoral.Checked = True
                        rdbMoral.Tag = rdbMoral.Checked
                    End If
                    txtNumeroAprobacion.Text = .prFEnumeroAprobacion
                    txtNumeroAprobacion.Tag = txtNumeroAprobacion.Text
                    txtAñoAprobacion.Text = .prFEañoAprobacion
                    txtAñoAprobacion.Tag = txtAñoAprobacion.Text
                    txtWebServiceDiverza.Text = .prFEWebServiceProveedor
                    txtWebServiceDiverza.Tag = txtWebServiceDiverza.Text
                    txtCertificadoDiverza.Text = .prFERutaCertificadoProveedor
                    txtCertificadoDiverza.Tag = txtCertificadoDiverza.Text
                    txtWebServiceCancelacionDiverza.Text = .prFEWebServiceCancelacionProveedor
                    txtWebServiceCancelacionDiverza.Tag = txtWebServiceCancelacionDiverza.Text
                    dtpFechaAprobacionCFCBB.Value = .prFEfechaAprobacionCBB
                    dtpFechaAprobacionCFCBB.Tag = dtpFechaAprobacionCFCBB.Value
                    txtNumeroAprobacionCFCBB.Text = .prFEnumeroAprobacionCBB
                    txtNumeroAprobacionCFCBB.Tag = txtNumeroAprobacionCFCBB.Text

                    ' Stamping provider code 0 checks rbDiverza and 1 checks rbPAX. This must run
                    ' before the invoicing-type Select, because the "T" branch reads these radios.
                    If .prProveedorTimbrado = 0 Then
                        rbDiverza.Checked = True
                        rbDiverza.Tag = rbDiverza.Checked
                    ElseIf .prProveedorTimbrado = 1 Then
                        rbPAX.Checked = True
                        rbPAX.Tag = rbPAX.Checked
                    End If
                    txtPAXRutaTimbre.Text = .prFEURLTimbradoPAX
                    txtPAXRutaTimbre.Tag = txtPAXRutaTimbre.Text
                    txtPAXUsuarioTimbrado.Text = .prFEUsuarioTimbradoPAX
                    txtPAXUsuarioTimbrado.Tag = txtPAXUsuarioTimbrado.Text
                    txtPAXContrasenaTimbrado.Text = .prFEContrasenaTimbradoPAX
                    txtPAXContrasenaTimbrado.Tag = txtPAXContrasenaTimbrado.Text

                    txtPAXURLCancelacion.Text = .prFEURLCancelacionPAX
                    txtPAXURLCancelacion.Tag = txtPAXURLCancelacion.Text
                    txtPAXUsuarioCancelacion.Text = .prFEUsuarioCancelacionPAX
                    txtPAXUsuarioCancelacion.Tag = txtPAXUsuarioCancelacion.Text
                    txtPAXContrasenaCancelacion.Text = .prFEContrasenaCancelacionPAX
                    txtPAXContrasenaCancelacion.Tag = txtPAXContrasenaCancelacion.Text

                    ' The invoicing-type letter sets all three invoicing check boxes at once, so
                    ' at most one of them is checked. "P" checks own means, "T" checks third party
                    ' and "C" checks bidimensional code. "N" clears all three and disables the
                    ' four fields, while an unknown letter changes nothing. Only "C" enables the
                    ' approval fields; "P" leaves them in their current state.
                    If .prFETipoFacturacion = "P" Then
                        chkFacturaMediosPropios.Checked = True
                        chkFacturacionProveedor.Checked = False
                        chkFacturaCodigoBarrasBidimensional.Checked = False
                        txtWebServiceDiverza.Enabled = False
                        txtCertificadoDiverza.Enabled = False
                    ElseIf .prFETipoFacturacion = "T" Then
                        chkFacturaMediosPropios.Checked = False
                        chkFacturacionProveedor.Checked = True
                        chkFacturaCodigoBarrasBidimensional.Checked = False
                        txtNumeroAprobacion.Enabled = False
                        txtAñoAprobacion.Enabled = False


                        ' For third-party invoicing the visible panel follows the stamping
                        ' provider loaded above: Diverza shows pnlTerceros, PAX shows
                        ' pnlFacturaPAX. If neither radio is checked, both panels keep their
                        ' current visibility.
                        If rbDiverza.Checked = True Then
                            pnlFacturaPAX.Visible = False
                            pnlTerceros.Visible = True
                        ElseIf rbPAX.Checked = True Then
                            pnlFacturaPAX.Visible = True
                            pnlTerceros.Visible = False
                        End If

                    ElseIf .prFETipoFacturacion = "C" Then
                        chkFacturaMediosPropios.Checked = False
                        chkFacturacionProveedor.Checked = False
                        chkFacturaCodigoBarrasBidimensional.Checked = True
                        txtWebServiceDiverza.Enabled = False
                        txtCertificadoDiverza.Enabled = False
                        txtNumeroAprobacion.Enabled = True
                        txtAñoAprobacion.Enabled = True
                    ElseIf .prFETipoFacturacion = "N" Then
                        chkFacturaMediosPropios.Checked = False
                        chkFacturacionProveedor.Checked = False
                        chkFacturaCodigoBarrasBidimensional.Checked = False
                        txtWebServiceDiverza.Enabled = False
                        txtCertificadoDiverza.Enabled = False
                        txtNumeroAprobacion.Enabled = False
                        txtAñoAprobacion.Enabled = False
                    End If

                    ' These Tags are written after the Select so that they capture the final state
                    ' of the three check boxes, whichever branch set it.
                    chkFacturaMediosPropios.Tag = chkFacturaMediosPropios.Checked
                    chkFacturacionProveedor.Tag = chkFacturacionProveedor.Checked
                    chkFacturaCodigoBarrasBidimensional.Tag = chkFacturaCodigoBarrasBidimensional.Checked


                    '''''' MostrarCBB si hay una imagen'''''''''''
                    picCodigoBarrasBidimensional.ImageLocation = Nothing
                    Try
                        picCodigoBarrasBidimensional.Image = .prFEimagenCBB

                        If IsNothing(picCodigoBarrasBidimensional.Image) = False Then
                            ' As with the logo, the Tag stores the image size as text, or Nothing
                            ' when no image is stored.
                            picCodigoBarrasBidimensional.Tag = picCodigoBarrasBidimensional.Image.Size.ToString
                        Else
                            picCodigoBarrasBidimensional.Tag = Nothing
                        End If

                    Catch ex As Exception
                        ' Unlike the logo failure, this path clears no path field. It only warns
                        ' and continues loading.
                        mostrarMensaje("No se pudo cargar el código bidimensional para la factura", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    End Try

                    If picCodigoBarrasBidimensional.Image Is Nothing Then
                        btnQuitarCBB.Enabled = False
                    Else
                        btnQuitarCBB.Enabled = True
                    End If

                End With

            End If

            ' This runs whether or not invoice data was loaded, and it reads the check boxes in
            ' whatever state they are now. With all three unchecked the invoicing panels are
            ' hidden. This method never makes them visible again.
            If Not chkFacturaMediosPropios.Checked And Not chkFacturacionProveedor.Checked And Not chkFacturaCodigoBarrasBidimensional.Checked Then

                pnlMediosPropiosYTerceros.Visible = False
                pnlCodigoBarrasBidimensional.Visible = False
                pnlFacturaFoliosImpresion.Visible = False

            End If

            ' The ticket text has its own Try, so an error reading it leaves the field and its Tag
            ' empty instead of aborting the whole load.
            Try
                txtInfoTicket.Text = lClsConfiguracionGeneral.prInfoTicket
                txtInfoTicket.Tag = txtInfoTicket.Text
            Catch ex As Exception
                txtInfoTicket.Text = ""
                txtInfoTicket.Tag = txtInfoTicket.Text
            End Try
            ' Fills the programs combo part-way through loading, after the ticket text and before
            ' the NoMasTickets settings.
            llenaComboProgramas()
            chkNMTHabilitar.Checked = lClsConfiguracionGeneral.prHabilitarNoMasTickets
            chkNMTHabilitar.Tag = chkNMTHabilitar.Checked
            ' The NoMasTickets identifiers and credentials are copied straight into text fields,
            ' each with its Tag.
            txtNMTCIF.Text = lClsConfiguracionGeneral.prCIFNMT
            txtNMTCIF.Tag = txtNMTCIF.Text
            txtNMTStoreCode.Text = lClsConfiguracionGeneral.prStoreCodeNMT
            txtNMTStoreCode.Tag = txtNMTStoreCode.Text
            txtNMTUsuario.Text = lClsConfiguracionGeneral.prUserNMT
            txtNMTUsuario.Tag = txtNMTUsuario.Text
            txtNMTPassword.Text = lClsConfiguracionGeneral.prPassWordNMT
            txtNMTPassword.Tag = txtNMTPassword.Text
            txtNMTExtras.Text = lClsConfiguracionGeneral.prExtrasNMT
            txtNMTExtras.Tag = txtNMTExtras.Text
            chkImprimirTicketNMT.Checked = lClsConfiguracionGeneral.prImprimirTicketNMT
            chkImprimirTicketNMT.Tag = chkImprimirTicketNMT.Checked
            txtNMTStoreSerialNumber.Text = lClsConfiguracionGeneral.prStoreSerialNumberNMT
            txtNMTStoreSerialNumber.Tag = txtNMTStoreSerialNumber.Text


            ''''''ingreso operativo
            chkResumenDiarioIngresoOperativo.Checked = lClsConfiguracionGeneral.prUsuarioOperativoResumenDiario
            chkResumenDiarioIngresoOperativo.Tag = chkResumenDiarioIngresoOperativo.Checked

            'REMESAS
            chkPIHabilitarRemesas.Checked = lClsConfiguracionGeneral.prRemesasPrepagoIntegral
            chkPIHabilitarRemesas.Tag = chkPIHabilitarRemesas.Checked
            txtPIUsuarioPONI.Text = lClsConfiguracionGeneral.prUsuarioRemesasPrepagoIntegral
            txtPIUsuarioPONI.Tag = txtPIUsuarioPONI.Text
            txtPIPasswordPONI.Text = lClsConfiguracionGeneral.prContrasenaRemesasPrepagoIntegral
            txtPIPasswordPONI.Tag = txtPIPasswordPONI.Text
            txtPIIDPVPONI.Text = lClsConfiguracionGeneral.prIDPuntoVentaRemesasPrepagoIntegral
            txtPIIDPVPONI.Tag = txtPIIDPVPONI.Text

            With lClsConfiguracionGeneral
                chk3VDigital.Checked = .prVentaTAE3VDigital
                chk3VDigital.Tag = chk3VDigital.Checked
                txt3VURL.Text = .prURL3VDigital
                txt3VURL.Tag = txt3VURL.Text
                txt3VUsuario.Text = .prUsuario3VDigital
                txt3VUsuario.Tag = txt3VUsuario.Text
                txt3VPassword.Text = .prPassword3VDigital
                txt3VPassword.Tag = txt3VPassword.Text
                ' Unlike the Datalogic timeout, this timeout is shown as it is, so zero appears as
                ' "0" rather than blank. The ServyTAE timeout below behaves the same way.
                txt3VTimeOut.Text = .prTimeOut3VDigital
                txt3VTimeOut.Tag = txt3VTimeOut.Text

                chkServyTAE.Checked = .prVentaTAEServyTAE
                chkServyTAE.Tag = chkServyTAE.Checked
                txtServyTAEURL.Text = .prURLServyTAE
                txtServyTAEURL.Tag = txtServyTAEURL.Text
                txtServyTAEUsuario.Text = .prUsuarioServyTAE
                txtServyTAEUsuario.Tag = txtServyTAEUsuario.Text
                txtServyTAEPassword.Text = .prPasswordServyTAE
                txtServyTAEPassword.Tag = txtServyTAEPassword.Text
                txtServyTAETimeOut.Text = .prTimeOutServyTAE
                txtServyTAETimeOut.Tag = txtServyTAETimeOut.Text
            End With

        Catch ex As Exception
            ' Any error not handled above is rethrown with the original as its inner exception, so
            ' the caller gets one message and the cause stays available.
            Throw New Exception("Error al tratar de cargar la configuracion general", ex)
        End Try

    End Sub

#End Region

End Class
