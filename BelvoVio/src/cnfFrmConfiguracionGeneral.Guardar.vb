' Saves the general configuration form, choosing what to write by which sub-panel is visible. When
' the electronic-services, expense-catalog or expense-configuration panel is shown, only that
' panel's table is written, in its own transaction on lcnConexion, and the method returns.
' Otherwise it checks for changes, validates, prepares the layouts and asks for confirmation
' unless Existe is True. It then writes branch, client, configuration, electronic invoicing,
' benefits program, sales-rhythm and layout data in one transaction, using lExisteConfiguracion to
' choose between update and insert. After a successful save a first-time configuration restarts
' the application, any other save reloads and clears the form, and an unexpected exception is
' rolled back and rethrown wrapped.
Partial Public Class cnfFrmConfiguracionGeneral
    Inherits BelvoVio.cnfFrmBase
    ''' <summary>
    ''' Returns True only when some save committed. Passing Existe as True skips the confirmation
    ''' prompt and treats the answer as Yes, so callers that have already asked the user can save
    ''' directly.
    ''' </summary>
    Public Function Guardar(Optional ByVal Existe As Boolean = False, Optional ByRef respuesta As System.Windows.Forms.DialogResult = System.Windows.Forms.DialogResult.None) As Boolean
        Try
            ' The three sub-panels are checked before the general save. Each of them returns from
            ' inside its branch unless its validation fails, so at most one panel table is written
            ' per call.
            If pnlServiciosElectronicos.Visible = True Then
                Try
                    ' With no pending changes in the services table nothing is opened or written
                    ' and the call reports False.
                    If cambiosServicios() = True Then
                        ' The transaction wraps only the services table write. Here the
                        ' confirmation message is shown before the commit, so the user sees it
                        ' while the transaction is still open.
                        lcnConexion.BeginTran()
                        lClsConfiguracionGeneral.AfectaBD(ConfiguracionGeneralDS.serviciosDT)
                        mostrarMensaje(mensajes.msgInserccion)
                        lcnConexion.CommitTran()
                        ' After a successful save the selected provider is reset to 0, the panel
                        ' is hidden and the table is emptied, so the next call falls through to
                        ' the other branches.
                        Proveedor = 0
                        pnlServiciosElectronicos.Visible = False
                        ConfiguracionGeneralDS.serviciosDT.Clear()
                        Return True
                    Else
                        Return False
                    End If
                Catch ex As Exception
                    ' Any exception in this branch, including one raised before BeginTran, leads
                    ' to a rollback and a False result instead of reaching the outer handler.
                    lcnConexion.RollbackTran()
                    Return False
                End Try
            ElseIf pnlCatalagoGastos.Visible = True Then
                Try
                    ' Changes are detected first and validated second. A failed validation leaves
                    ' the Try block without opening a transaction, and control continues after End
                    ' Try.
                    If cambiosCatalagoGastos() Then
                        If ValidaCatalagoGastos() = False Then
                            Exit Try
                        End If
                        ' The catalog table is written and committed before the message is shown,
                        ' so the message only appears after the data is stored.
                        lcnConexion.BeginTran()
                        lClsConfiguracionGeneral.AfectaBDCatalagoGastos(ldtCatalagoGastos)
                        lcnConexion.CommitTran()
                        mostrarMensaje(mensajes.msgInserccion)
                        pnlCatalagoGastos.Visible = False
                        ' Clearing ldtCatalagoGastos after the commit empties it, so
                        ' cambiosCatalagoGastos should see no pending changes on the next call.
                        ldtCatalagoGastos.Clear()
                        Return True
                    Else
                        Return False
                    End If

                Catch ex As Exception
                    ' Rolls back the catalog transaction on any failure and reports False to the
                    ' caller.
                    lcnConexion.RollbackTran()
                    Return False
                End Try
            End If
            ' This is a separate If, not an ElseIf, so it is also reached when the catalog panel's
            ' validation exits its Try block.
            If pnlConfiguracionGastos.Visible = True Then
                Try
                    If cambiosConfiguracionGastos() Then
                        ' Same pattern as the catalog panel: a failed validation skips the
                        ' transaction and execution continues after End Try into the general save
                        ' path below.
                        If ValidaConfiguracionGastos() = False Then
                            Exit Try
                        End If
                        lcnConexion.BeginTran()
                        ' configuracionGastosDT from the form's typed dataset is handed whole to
                        ' the data class, which decides what to write from it.
                        lClsConfiguracionGeneral.AfectaBDConfiguracionGastos(ConfiguracionGeneralDS.configuracionGastosDT)
                        lcnConexion.CommitTran()
                        mostrarMensaje(mensajes.msgInserccion)
                        pnlConfiguracionGastos.Visible = False
                        ' The table is cleared only after the commit, so a failed write leaves the
                        ' user's rows in place for another attempt.
                        ConfiguracionGeneralDS.configuracionGastosDT.Clear()
                        Return True
                    Else
                        Return False
                    End If

                Catch ex As Exception
                    ' Any error while writing the expense configuration is rolled back and
                    ' reported as False.
                    lcnConexion.RollbackTran()
                    Return False
                End Try
            End If

            ' resBol2 starts False and becomes the overall success flag of the general save.
            ' resBol3 holds only the result of the sales-rhythm save.
            Dim resBol, resBol1, resBol2, resBol3 As Boolean
            ' The general save goes on if either the main fields changed or the grids changed for
            ' the current provider.
            resBol = Cambios()
            ' IIf maps a DBNull provider code to 0 before the grid check. Both IIf arguments are
            ' evaluated, which is harmless here because they are plain reads.
            resBol1 = fnValidaGrids(IIf(IsDBNull(lCodigoProveedor), 0, lCodigoProveedor))
            If resBol = True Or resBol1 = True Then
                ' If ValidaDatosGuardar fails, nothing is written and the call returns False.
                If ValidaDatosGuardar() = True Then
                    ' The layout check result is kept in the form field lResultadoLayoutboleano so
                    ' later code can read it.
                    lResultadoLayoutboleano = fnValidaAntesGuardarLayouts(lCodigoProveedor)
                    ' When both flags are False, Exit Function leaves with the Boolean default
                    ' False, before any prompt or transaction.
                    If resultadoBoleano1 = False And lResultadoLayoutboleano = False Then
                        Exit Function
                    Else
                        ' Layout data is prepared before the confirmation prompt, so it is ready
                        ' when InsertaLayOut runs inside the transaction.
                        MandarDatosLayout()
                    End If
                    Dim resp As Windows.Forms.DialogResult
                    ' Only an interactive call shows the insert or update confirmation. With
                    ' Existe True the answer is taken as Yes.
                    If Existe = False Then
                        resp = mostrarMensaje(mensajes.msgGuardarInsert)
                    Else
                        resp = Windows.Forms.DialogResult.Yes
                    End If
                    ' Only Yes saves. No and Cancel return False, and the other dialog results
                    ' leave the Select with nothing done, so the function ends with the default
                    ' False.
                    Select Case resp
                        Case Windows.Forms.DialogResult.Yes
                            With lClsConfiguracionGeneral
                                ' Everything from here to CommitTran runs in one transaction:
                                ' branch, client, configuration, invoicing, benefits, sales rhythm
                                ' and layouts are committed or rolled back together.
                                lcnConexion.BeginTran()
                                ' When no configuration row exists yet, AddItem first adds one row
                                ' filled with blank, zero and False defaults. The property
                                ' assignments below then start from those defaults.
                                If lClsConfiguracionGeneral.HayDatos() = False Then
                                    lClsConfiguracionGeneral.AddItem(0, 0, False, False, False, False, 0.0, 0.0, False, 0.0, False, False, False, 0, "", False, "", "", "", "", "", "", False, False, "", "", "", False, False, False, 0, "", False, 0, False, "", False, "", "", "", "", 0, 0, 0, 0, "", "", False, 0, False, "", "", "", 0, Nothing, False, 0, 0, 0.0, "", "", Nothing, "", "", "", "", "", False, False, "", "", "", "", "", "", 0, "", "", False, "", False, False, False, "", "", "", "", "", False, "", 0, "", "", "", "", "", "", False, False, False, "", "", "")
                                End If

                                'Si el numero de Cliente No Cambia y El el Tag <> a el Text Entramos a no Modificarlo
                                If txtEmpresa.Tag = txtEmpresa.Value Then
                                    'sacamos Boleanos
                                    Dim lPais, lEstado, lMunicipio, lCiudad, lCP, lColonia, lRFC, lDireccion, lTelefono As Boolean
                                    ' Each flag starts False and turns True only when the
                                    ' control's Tag, holding the value as loaded, equals its
                                    ' current value.
                                    lPais = False
                                    lEstado = False
                                    lMunicipio = False
                                    lCiudad = False
                                    lCP = False
                                    lColonia = False
                                    lRFC = False
                                    lDireccion = False
                                    lTelefono = False
                                    ' The country compares SelectedValue, while state,
                                    ' municipality and colony compare the visible Text, so for
                                    ' those three a change of text alone counts as a change.
                                    If cboPais.Tag = cboPais.SelectedValue Then lPais = True
                                    If cboEstado.Tag = cboEstado.Text Then lEstado = True
                                    If cboMunicipio.Tag = cboMunicipio.Text Then lMunicipio = True
                                    If txtCiudad.Tag = txtCiudad.Value Then lCiudad = True
                                    If txtCodigoPostal.Tag = txtCodigoPostal.Value Then lCP = True
                                    If cboColonia.Tag = cboColonia.Text Then lColonia = True
                                    If txtRFC.Tag = txtRFC.Value Then lRFC = True
                                    If txtDireccion.Tag = txtDireccion.Value Then lDireccion = True
                                    If txtTelefono.Tag = txtTelefono.Value Then lTelefono = True
                                    ' Any single False flag is enough to refresh the client data.
                                    ' For example, editing only the phone leaves lTelefono False,
                                    ' and ActualizarDatosCliente(True) is called.
                                    If lPais = False Or lEstado = False Or lMunicipio = False Or lCiudad = False Or lCP = False Or lColonia = False Or lRFC = False Or lDireccion = False Or lTelefono = False Then
                                        lClsConfiguracionGeneral.ActualizarDatosCliente(True)
                                    End If
                                Else
                                    ' A different company value always refreshes the client data,
                                    ' without comparing the address fields.
                                    lClsConfiguracionGeneral.ActualizarDatosCliente(True)
                                End If

                                ' Seeds a default branch row when none is loaded, so the property
                                ' assignments below start from defaults.
                                If lSucursales.HayDatos = False Then
                                    lSucursales.AddItem(1, "", "A", 1, "", "", "", "", "", "", "", 0, 0, 0, "", "", "", "", 0, "", "", "", "", "", "", "", "", "", 0, "", 0, "", 0, "", 0, "", False)
                                End If
                                ' Most text fields are trimmed before storing. The colony's Text
                                ' is stored as it is.
                                lSucursales.prNombreSucursal = txtEmpresa.Text.Trim
                                lSucursales.prNombreComercial = txtNombreComercial.Text.Trim
                                ' CType of a missing SelectedValue gives 0 for an Integer, which
                                ' is the same fallback that the state and municipality lines give
                                ' explicitly.
                                lSucursales.prCodigoPais = CType(cboPais.SelectedValue, Integer)
                                lSucursales.prNombrepais = cboPais.Text.Trim
                                ' IIf turns an empty state selection into 0 before the Integer
                                ' conversion.
                                lSucursales.prCodigoEstado = CType(IIf(cboEstado.SelectedValue = Nothing, 0, cboEstado.SelectedValue), Integer)
                                lSucursales.prEstado = cboEstado.Text.Trim
                                ' The municipality code is kept as a String, so an empty selection
                                ' falls back to the text "0" and not the number 0.
                                lSucursales.prCodigoMunicipio = CType(IIf(cboMunicipio.SelectedValue = Nothing, "0", cboMunicipio.SelectedValue), String)
                                lSucursales.prMunicipioDelegacion = cboMunicipio.Text.Trim
                                lSucursales.prCiudad = txtCiudad.Text.Trim
                                lSucursales.prCodigoPostal = txtCodigoPostal.Text.Trim
                                lSucursales.prColonia = cboColonia.Text
                                lSucursales.prDireccion = txtDireccion.Text.Trim
                                lSucursales.prTelefono = txtTelefono.Text.Trim
                                lSucursales.prRFC = txtRFC.Text.Trim
                                ' The issue-location fields mirror the company address fields and
                                ' are filled from their own set of controls.
                                lSucursales.prExpedidoCodigoPais = CType(cboExpedidoPais.SelectedValue, Integer)
                                lSucursales.prExpedidoNombrepais = cboExpedidoPais.Text.Trim
                                lSucursales.prExpedidoCodigoEstado = CType(IIf(cboExpedidoEstado.SelectedValue = Nothing, 0, cboExpedidoEstado.SelectedValue), Integer)
                                lSucursales.prExpedidoEstado = cboExpedidoEstado.Text.Trim
                                lSucursales.prExpedidoCodigoMunicipio = CType(IIf(cboExpedidoMunicipio.SelectedValue = Nothing, "0", cboExpedidoMunicipio.SelectedValue), String)
                                lSucursales.prExpedidoMunicipioDelegacion = cboExpedidoMunicipio.Text.Trim
                                lSucursales.prExpedidoCiudad = txtExpedidoCiudad.Text.Trim
                                lSucursales.prExpedidoCodigoPostal = txtExpedidoCP.Text.Trim
                                lSucursales.prExpedidoColonia = cboExpedidoColonia.Text.Trim
                                lSucursales.prExpedidoDireccion = txtExpedidoDireccion.Text.Trim
                                ' The checkbox state is stored with the branch, beside the
                                ' separately entered issue-location fields.
                                lSucursales.prRepetirDatos = chkDatosEmpresa.Checked

                                ' The branch is saved inside the open transaction. Its return
                                ' value is not checked, so an error reaches the caller only as an
                                ' exception through the outer Catch.
                                lSucursales.Guardar(False)
                                Dim lprecio As Integer
                                ' Maps the chosen price list to 0, 1 or 2. If no option is
                                ' checked, lprecio keeps its Integer default of 0, the same as the
                                ' public price.
                                If rdbPrecioPublico.Checked = True Then
                                    lprecio = 0
                                ElseIf rdbPrecioUno.Checked = True Then
                                    lprecio = 1
                                ElseIf rdbPrecioDos.Checked = True Then
                                    lprecio = 2
                                End If
                                ' The price level is written into the client record's Mop_ID field
                                ' before the client is saved.
                                lclsClientes.prUnRegistro(ModuloCatalogos.Clientes.campo.Mop_ID) = lprecio

                                lclsClientes.Guardar(False)

                                ' Read after lSucursales.Guardar, so the configuration stores the
                                ' branch code as it stands after that save.
                                lClsConfiguracionGeneral.prCodigoSucursal = lSucursales.prCodigoSucursal
                                lClsConfiguracionGeneral.prImprimirLogoEnFactura = chkImprimirLogoEmpresaEnFactura.Checked
                                ' Level, multiple sessions and credit returns are always written
                                ' as these fixed values, whatever the form shows.
                                lClsConfiguracionGeneral.prNivel = 1
                                lClsConfiguracionGeneral.prPermitirMultiplesSesiones = True
                                lClsConfiguracionGeneral.prRestringirMargen = chkRestringirMargen.Checked
                                lClsConfiguracionGeneral.prPermitirDevolucionesCredito = True
                                ' CDbl and CInt on these text boxes raise an exception for empty
                                ' or non-numeric text. The outer Catch then rolls back the
                                ' transaction and throws the wrapped error.
                                lClsConfiguracionGeneral.prPorcentajeUtilidadMinima = CDbl(txtUtilidadMinima.Text)
                                ' The selected rounding item is converted to Double. With nothing
                                ' selected, CDbl of Nothing gives 0.
                                lClsConfiguracionGeneral.prRedondeo = CDbl(cboRedondeos.SelectedItem)
                                ' CInt rounds halves to even, so a text of "2.5" is stored as 2
                                ' and "3.5" as 4.
                                lClsConfiguracionGeneral.prHrsVigenciaCotizaciones = CInt(txtTiempoVigenciaCotizacion.Text)
                                lClsConfiguracionGeneral.prApartarInventarioCotizaciones = chkApartarInventario.Checked
                                lClsConfiguracionGeneral.prImprimirTicketVenta = chkImprimirTickets.Checked
                                lClsConfiguracionGeneral.prExistenciaNegativo = chkPermitirSalidas.Checked
                                ' Converting the VAT value to Integer drops any fraction by
                                ' banker's rounding. For example, 16.5 becomes 16 and 17.5 becomes
                                ' 18.
                                lClsConfiguracionGeneral.prTasaIVASucursal = CType(txtTasaIVA.Value, Integer)

                                ' prRestringirMargen is assigned a second time with the same
                                ' checkbox value, so the result matches the earlier assignment.
                                lClsConfiguracionGeneral.prRestringirMargen = chkRestringirMargen.Checked
                                lClsConfiguracionGeneral.prPagoConTarjetaCDP = chkCPPagoTarjeta.Checked
                                ' The connection values for this card-payment provider are copied
                                ' as entered, with no trimming.
                                lClsConfiguracionGeneral.prURLCDP = txtURLCDP.Text
                                lClsConfiguracionGeneral.prCompaniaCDP = txtCompañia.Text
                                lClsConfiguracionGeneral.prBranchCDP = txtBranch.Text
                                lClsConfiguracionGeneral.prUsuarioCDP = txtUsuario.Text
                                lClsConfiguracionGeneral.prContrasenaCDP = txtContraseña.Text
                                lClsConfiguracionGeneral.prMerchantCDP = txtMerchant.Text

                                ' These settings cover the second card-payment and prepaid airtime
                                ' provider: card payment, airtime sale, server, port and company.
                                lClsConfiguracionGeneral.prPagoConTarjetaLDI = chkLDIPagoTarjeta.Checked
                                lClsConfiguracionGeneral.prVentaTAELDI = chkLDITAE.Checked
                                lClsConfiguracionGeneral.prServidorLDI = txtServidor.Text
                                ' The port is taken as text. Any conversion is left to the
                                ' property.
                                lClsConfiguracionGeneral.prPuertoLDI = txtPuerto.Text
                                lClsConfiguracionGeneral.prEmpresaLDI = txtEmpresaLDI.Text

                                ' Only the two enable flags are stored for this provider, and no
                                ' connection data.
                                lClsConfiguracionGeneral.prPagoEmpresasPagatodo = chkPTPagoElectronico.Checked
                                lClsConfiguracionGeneral.prVentaTAEPagatodo = chkPTTAE.Checked

                                lClsConfiguracionGeneral.prpedidosReposicionVenta = chkPedidosReposicion.Checked
                                ' The backup path and the automatic-backup flag are stored
                                ' together.
                                lClsConfiguracionGeneral.prRutaRespaldo = txtRutaRespaldo.Text
                                lClsConfiguracionGeneral.prRespaldarAutomaticamente = chkRespaldoAutomatico.Checked

                                lClsConfiguracionGeneral.prRutaImpresora = txtRutaImpresora.Text
                                ' An empty printer selection converts to 0 through CType.
                                lClsConfiguracionGeneral.prCodigoImpresora = CType(cboImpresora.SelectedValue, Integer)
                                lClsConfiguracionGeneral.prUtilizarCajonDinero = chkUtilizarCajonDinero.Checked

                                ' The numeric control's Value is assigned directly, without a
                                ' check here.
                                lClsConfiguracionGeneral.prDiasVenta = txtDiasVenta.Value

                                ' Bill payment and affiliation number for the second card-payment
                                ' provider.
                                lClsConfiguracionGeneral.prPagoEmpresasLDI = chkPagoEmpresasLDI.Checked
                                lClsConfiguracionGeneral.prNumeroAfiliacionLDI = txtNumeroAfiliacionLDI.Text
                                ' The voucher location is stored as 1 when the PIN pad option is
                                ' checked and 0 otherwise.
                                lClsConfiguracionGeneral.prImprimirVoucherEnPinPadLDI = IIf(rdbPinPad.Checked = True, 1, 0)
                                ' The leading dot refers to lClsConfiguracionGeneral through the
                                ' enclosing With block, the same object that the fully qualified
                                ' lines assign.
                                .prColumnasTicket = txtColumnasTicket.Text

                                ' The picture box image object is handed over as it is, and may be
                                ' Nothing if no logo is loaded.
                                .prLogoEmpresa = picLogoEmpresa.Image
                                lClsConfiguracionGeneral.prPedirLoteCaducidad = chkPedirLoteCaducidad.Checked
                                ' The minimum expiry months go through CInt, so empty text fails
                                ' in the same way as the other numeric boxes.
                                lClsConfiguracionGeneral.prMesesCaducidad = CInt(txtMesesCaducidadMinimo.Text)

                                lClsConfiguracionGeneral.prProveedorPedidos = lCodigoProveedorPedidos
                                ' With no order provider, code 0, the advantage percentage is
                                ' forced to 0. Otherwise Val reads the leading number, so "12.5%"
                                ' gives 12.5 and "abc" gives 0.
                                lClsConfiguracionGeneral.prPorcentajeVentajaProveedor = IIf(lCodigoProveedorPedidos = 0, 0, Val(txtPorcentajeVentajaProveedor.Text))

                                lClsConfiguracionGeneral.prUsuarioRecetaSALUTIS = txtUsuarioSALUTIS.Text
                                lClsConfiguracionGeneral.prContraseñaRecetaSALUTIS = txtContraseñaSALUTIS.Text
                                ' Only the tax regime of these text fields is trimmed before
                                ' storing.
                                lClsConfiguracionGeneral.prRegimenFiscal = txtRegimenFiscal.Text.Trim


                                ' The checkbox decides whether a password is required to change
                                ' the seller.
                                lClsConfiguracionGeneral.prContraseñaVendedor = chkCambiarVendedor.Checked

                                '###########################################################################################
                                ' ASIGNACION DE VALORES DE CONFIGURACION DE DATALOGIC
                                '###########################################################################################
                                lClsConfiguracionGeneral.prVentaTAEDatalogic = chkDataLogicTAE.Checked
                                ' These prepaid airtime provider credentials are copied untrimmed.
                                lClsConfiguracionGeneral.prUsuarioDatalogic = txtDatalogicUsuario.Text
                                lClsConfiguracionGeneral.prContrasenaDatalogic = txtDatalogicContraseña.Text
                                lClsConfiguracionGeneral.prGrupoDatalogic = txtDatalogicGrupo.Text
                                lClsConfiguracionGeneral.prCadenaDatalogic = txtDatalogicCadena.Text
                                lClsConfiguracionGeneral.prTiendaDatalogic = txtDatalogicTienda.Text
                                lClsConfiguracionGeneral.prKeyDatalogic = txtDatalogicKey.Text
                                ' An empty or blank time-out is stored as 0. Any other text goes
                                ' through CInt and must be numeric.
                                If txtDatalogicTimeOut.Text.ToString.Trim.Length = 0 Then
                                    lClsConfiguracionGeneral.prTimeOutDatalogic = 0
                                Else
                                    lClsConfiguracionGeneral.prTimeOutDatalogic = CInt(txtDatalogicTimeOut.Text)
                                End If
                                lClsConfiguracionGeneral.prUrlDatalogic = txtDatalogicUrl.Text

                                '###########################################################################################
                                ' ASIGNACION DE VALORES DE CONFIGURACION DE INFOTICKET
                                '###########################################################################################
                                lClsConfiguracionGeneral.prInfoTicket = txtInfoTicket.Text
                                ' The info-ticket text and the print-VAT flag are stored side by
                                ' side for ticket printing.
                                lClsConfiguracionGeneral.prImprimirIVA = chkImprimirIVA.Checked
                                '###########################################################################################
                                ' ASIGNACION DE VALORES DE CONFIGURACION DE OPERATIVO
                                '###########################################################################################
                                lClsConfiguracionGeneral.prUsuarioOperativoRecibirAbonos = chkRecibirAbonoOperativo.Checked
                                '###########################################################################################
                                ' ASIGNACION DE VALORES DE CONFIGURACION DE NO MAS TICKETS
                                '###########################################################################################

                                lClsConfiguracionGeneral.prResumenDiarioTicket = chkResumenDiarioTicket.Checked

                                ' The enable flag, credentials, extras and print flag of the
                                ' digital-ticket service are copied from their controls.
                                lClsConfiguracionGeneral.prHabilitarNoMasTickets = chkNMTHabilitar.Checked
                                lClsConfiguracionGeneral.prCIFNMT = txtNMTCIF.Text   'CIF
                                lClsConfiguracionGeneral.prStoreCodeNMT = txtNMTStoreCode.Text
                                lClsConfiguracionGeneral.prUserNMT = txtNMTUsuario.Text
                                lClsConfiguracionGeneral.prPassWordNMT = txtNMTPassword.Text
                                lClsConfiguracionGeneral.prExtrasNMT = txtNMTExtras.Text
                                lClsConfiguracionGeneral.prImprimirTicketNMT = chkImprimirTicketNMT.Checked
                                lClsConfiguracionGeneral.prStoreSerialNumberNMT = txtNMTStoreSerialNumber.Text

                                ' The stamping provider is 0 or 1 according to the checked option.
                                ' If neither is checked, the property keeps whatever value it
                                ' already had.
                                If rbDiverza.Checked = True Then
                                    lClsConfiguracionGeneral.prProveedorTimbrado = 0
                                ElseIf rbPAX.Checked = True Then
                                    lClsConfiguracionGeneral.prProveedorTimbrado = 1
                                End If
                                '######################################################################################################################################
                                'DATOS DE COFIGURACION OPERATIVO
                                '######################################################################################################################################
                                lClsConfiguracionGeneral.prUsuarioOperativoResumenDiario = chkResumenDiarioIngresoOperativo.Checked

                                '######################################################################################################################################
                                'DATOS DE COFIGURACION DATALOGIC PAGO DE SERVICIOS
                                '######################################################################################################################################
                                lClsConfiguracionGeneral.prPagoServiciosDatalogic = chkDatalogicPS.Checked

                                '#### REMESAS PREPAGO INGTEGRAL
                                lClsConfiguracionGeneral.prRemesasPrepagoIntegral = chkPIHabilitarRemesas.Checked
                                ' The remittance service credentials and point-of-sale ID are
                                ' stored as entered.
                                lClsConfiguracionGeneral.prUsuarioRemesasPrepagoIntegral = txtPIUsuarioPONI.Text
                                lClsConfiguracionGeneral.prContrasenaRemesasPrepagoIntegral = txtPIPasswordPONI.Text
                                lClsConfiguracionGeneral.prIDPuntoVentaRemesasPrepagoIntegral = txtPIIDPVPONI.Text

                                ' 3V DIGITAL
                                lClsConfiguracionGeneral.prVentaTAE3VDigital = chk3VDigital.Checked
                                ' The time-out boxes of these two airtime providers are assigned
                                ' as raw text, without the empty-text check used for the other
                                ' time-out.
                                lClsConfiguracionGeneral.prURL3VDigital = txt3VURL.Text
                                lClsConfiguracionGeneral.prUsuario3VDigital = txt3VUsuario.Text
                                lClsConfiguracionGeneral.prPassword3VDigital = txt3VPassword.Text
                                lClsConfiguracionGeneral.prTimeOut3VDigital = txt3VTimeOut.Text

                                'SERVY TAE
                                lClsConfiguracionGeneral.prVentaTAEServyTAE = chkServyTAE.Checked
                                ' Connection data for one more airtime provider, copied untrimmed.
                                lClsConfiguracionGeneral.prURLServyTAE = txtServyTAEURL.Text
                                lClsConfiguracionGeneral.prUsuarioServyTAE = txtServyTAEUsuario.Text
                                lClsConfiguracionGeneral.prPasswordServyTAE = txtServyTAEPassword.Text
                                ' The Text value is assigned directly, so any conversion to a
                                ' number happens in the property.
                                lClsConfiguracionGeneral.prTimeOutServyTAE = txtServyTAETimeOut.Text

                                ' Adds a default electronic invoicing row, with a date of
                                ' #1/1/1900# and an empty image, when none exists, so the FE
                                ' properties below have defaults to start from.
                                If lClsConfiguracionGeneral.HayDatosConfiguracionFacturaElectronica() = False Then
                                    lClsConfiguracionGeneral.addItemFacturaElectronica("", "", "", "", 0, 0, 0, 0, "", "", False, "", "", "", "", #1/1/1900#, Nothing, "", "", "", "", "", "", "", "", "")
                                End If

                                ' Certificate path, password and key path are stored as typed.
                                lClsConfiguracionGeneral.prFErutaCertificado = txtRutaCertificado.Text
                                lClsConfiguracionGeneral.prFEcontraseñaCertificado = txtContraseñaCertificado.Text
                                lClsConfiguracionGeneral.prFErutaLlave = txtRutaLlave.Text
                                ' Val turns empty or non-numeric folio text into 0, so a blank
                                ' initial folio is stored as 0 and no exception is raised.
                                lClsConfiguracionGeneral.prFEfolioInicial = Val(txtFolioInicial.Text)
                                lClsConfiguracionGeneral.prFEfolioFinal = Val(txtFolioFinal.Text)
                                lClsConfiguracionGeneral.prFEconsecutivo = Val(txtConsecutivo.Text)

                                lClsConfiguracionGeneral.prFEserie = txtSerie.Text
                                lClsConfiguracionGeneral.prFErutaArchivosXMLyPDF = txtUbicacionArchivos.Text

                                ' True means invoices print on the ticket. Any other choice stores
                                ' False.
                                lClsConfiguracionGeneral.prFEimpresionEnTicket = rdbTicket.Checked
                                ' The global invoice period is "D" for daily and "M" in every
                                ' other case.
                                If rdbFacturaGlobalDiaria.Checked = True Then
                                    lClsConfiguracionGeneral.prFEfacturaGlobal = "D"
                                Else
                                    lClsConfiguracionGeneral.prFEfacturaGlobal = "M"
                                End If




                                ' The invoicing type is "P", "T", "C" or "N", chosen by the first
                                ' checked option in this order, so if several are checked only the
                                ' first one counts.
                                If chkFacturaMediosPropios.Checked = True Then
                                    lClsConfiguracionGeneral.prFETipoFacturacion = "P"
                                    ' The "P" and "T" branches store the same approval and
                                    ' provider fields. Only the type letter differs.
                                    lClsConfiguracionGeneral.prFEnumeroAprobacion = Val(txtNumeroAprobacion.Text)
                                    lClsConfiguracionGeneral.prFEañoAprobacion = Val(txtAñoAprobacion.Text)
                                    lClsConfiguracionGeneral.prFEWebServiceProveedor = txtWebServiceDiverza.Text
                                    lClsConfiguracionGeneral.prFERutaCertificadoProveedor = txtCertificadoDiverza.Text
                                    lClsConfiguracionGeneral.prFEWebServiceCancelacionProveedor = txtWebServiceCancelacionDiverza.Text
                                    '******************************************************************************
                                    lClsConfiguracionGeneral.prFEURLTimbradoPAX = txtPAXRutaTimbre.Text
                                    lClsConfiguracionGeneral.prFEUsuarioTimbradoPAX = txtPAXUsuarioTimbrado.Text
                                    lClsConfiguracionGeneral.prFEContrasenaTimbradoPAX = txtPAXContrasenaTimbrado.Text
                                    lClsConfiguracionGeneral.prFEURLCancelacionPAX = txtPAXURLCancelacion.Text
                                    lClsConfiguracionGeneral.prFEUsuarioCancelacionPAX = txtPAXUsuarioCancelacion.Text
                                    lClsConfiguracionGeneral.prFEContrasenaCancelacionPAX = txtPAXContrasenaCancelacion.Text
                                    '******************************************************************************
                                ElseIf chkFacturacionProveedor.Checked = True Then
                                    ' Val on the approval number and year gives 0 when those boxes
                                    ' are blank.
                                    lClsConfiguracionGeneral.prFETipoFacturacion = "T"
                                    lClsConfiguracionGeneral.prFEnumeroAprobacion = Val(txtNumeroAprobacion.Text)
                                    lClsConfiguracionGeneral.prFEañoAprobacion = Val(txtAñoAprobacion.Text)
                                    lClsConfiguracionGeneral.prFEWebServiceProveedor = txtWebServiceDiverza.Text
                                    lClsConfiguracionGeneral.prFERutaCertificadoProveedor = txtCertificadoDiverza.Text
                                    lClsConfiguracionGeneral.prFEWebServiceCancelacionProveedor = txtWebServiceCancelacionDiverza.Text
                                    '******************************************************************************
                                    lClsConfiguracionGeneral.prFEURLTimbradoPAX = txtPAXRutaTimbre.Text
                                    lClsConfiguracionGeneral.prFEUsuarioTimbradoPAX = txtPAXUsuarioTimbrado.Text
                                    lClsConfiguracionGeneral.prFEContrasenaTimbradoPAX = txtPAXContrasenaTimbrado.Text
                                    lClsConfiguracionGeneral.prFEURLCancelacionPAX = txtPAXURLCancelacion.Text
                                    lClsConfiguracionGeneral.prFEUsuarioCancelacionPAX = txtPAXUsuarioCancelacion.Text
                                    lClsConfiguracionGeneral.prFEContrasenaCancelacionPAX = txtPAXContrasenaCancelacion.Text
                                    '******************************************************************************
                                ElseIf chkFacturaCodigoBarrasBidimensional.Checked = True Then
                                    ' The "C" type stores the barcode approval number and date in
                                    ' place of the numeric approval fields used by "P" and "T".
                                    lClsConfiguracionGeneral.prFETipoFacturacion = "C"
                                    lClsConfiguracionGeneral.prFEnumeroAprobacionCBB = txtNumeroAprobacionCFCBB.Text
                                    lClsConfiguracionGeneral.prFEfechaAprobacionCBB = dtpFechaAprobacionCFCBB.Value
                                    ' Person type is "F" when the physical-person option is
                                    ' checked and "M" otherwise.
                                    If rdbFisica.Checked = True Then
                                        lClsConfiguracionGeneral.prFEtipoPersona = "F"
                                    Else
                                        lClsConfiguracionGeneral.prFEtipoPersona = "M"
                                    End If
                                    '******************************************************************************
                                    lClsConfiguracionGeneral.prFEWebServiceProveedor = txtWebServiceDiverza.Text
                                    lClsConfiguracionGeneral.prFERutaCertificadoProveedor = txtCertificadoDiverza.Text
                                    lClsConfiguracionGeneral.prFEWebServiceCancelacionProveedor = txtWebServiceCancelacionDiverza.Text
                                    '******************************************************************************
                                    lClsConfiguracionGeneral.prFEURLTimbradoPAX = txtPAXRutaTimbre.Text
                                    lClsConfiguracionGeneral.prFEUsuarioTimbradoPAX = txtPAXUsuarioTimbrado.Text
                                    lClsConfiguracionGeneral.prFEContrasenaTimbradoPAX = txtPAXContrasenaTimbrado.Text
                                    lClsConfiguracionGeneral.prFEURLCancelacionPAX = txtPAXURLCancelacion.Text
                                    lClsConfiguracionGeneral.prFEUsuarioCancelacionPAX = txtPAXUsuarioCancelacion.Text
                                    lClsConfiguracionGeneral.prFEContrasenaCancelacionPAX = txtPAXContrasenaCancelacion.Text

                                Else
                                    ' With no invoicing type, the approval and provider fields are
                                    ' taken from each control's Tag and not its Text, so anything
                                    ' typed in those boxes is not stored.
                                    lClsConfiguracionGeneral.prFETipoFacturacion = "N"
                                    lClsConfiguracionGeneral.prFEnumeroAprobacion = Val(txtNumeroAprobacion.Tag)
                                    lClsConfiguracionGeneral.prFEañoAprobacion = Val(txtAñoAprobacion.Tag)
                                    lClsConfiguracionGeneral.prFEWebServiceProveedor = txtWebServiceDiverza.Tag
                                    lClsConfiguracionGeneral.prFERutaCertificadoProveedor = txtCertificadoDiverza.Tag
                                    lClsConfiguracionGeneral.prFEWebServiceCancelacionProveedor = txtWebServiceCancelacionDiverza.Tag
                                    '******************************************************************************
                                    lClsConfiguracionGeneral.prFEURLTimbradoPAX = txtPAXRutaTimbre.Text
                                    lClsConfiguracionGeneral.prFEUsuarioTimbradoPAX = txtPAXUsuarioTimbrado.Text
                                    lClsConfiguracionGeneral.prFEContrasenaTimbradoPAX = txtPAXContrasenaTimbrado.Text
                                    lClsConfiguracionGeneral.prFEURLCancelacionPAX = txtPAXURLCancelacion.Text
                                    lClsConfiguracionGeneral.prFEUsuarioCancelacionPAX = txtPAXUsuarioCancelacion.Text
                                    lClsConfiguracionGeneral.prFEContrasenaCancelacionPAX = txtPAXContrasenaCancelacion.Text
                                    '******************************************************************************
                                End If
                                ' The barcode image is stored after the branches for every type,
                                ' and may be Nothing.
                                lClsConfiguracionGeneral.prFEimagenCBB = picCodigoBarrasBidimensional.Image
                                '############################################################################
                                ' PROGRAMA DE BENEFICIOS SICOS
                                '############################################################################
                                If lClsConfiguracionGeneral.HayDatosProgramasBeneficios() = False Then
                                    ' Seeds a default benefits-program row when none exists,
                                    ' before the With-block properties are assigned.
                                    lClsConfiguracionGeneral.addItemProgramasBeneficios(0, "", False, "", "", "", "", "")
                                End If
                                ' CInt of an empty selection gives 0, while a non-numeric value
                                ' raises an exception that the outer Catch handles.
                                .prPBCodigoProgramaBeneficio = CInt(cboProgramaBeneficios.SelectedValue)
                                .prPBEstatus = chkEstatusProgramaBeneficios.Checked
                                .prPBUsuario = txtUsuarioProgramaBeneficos.Text
                                .prPBPassword = txtContraseñaProgramaBeneficos.Text
                                .prPBCodigoCadena = txtCodigoCadenaProgramaBeneficos.Text
                                .prPBCodigoSucursal = txtCodigoSucursalProgramaBeneficos.Text
                                .prPBWebService = txtWebServiceProgramaBeneficos.Text


                                ' The sales-rhythm row is written only when it has changed.
                                ' Failing validation or a failed save rolls back the whole
                                ' transaction, so nothing from this call is kept.
                                If cambiosRitmoDeVentas() = True Then
                                    If validaDatosRitmoDeVentas() = True Then
                                        ' The table is emptied and refilled with one row keyed by
                                        ' the branch code, holding the year and the twelve monthly
                                        ' values as text.
                                        ldtRitmoDeVentas.Clear()
                                        ldtRitmoDeVentas.AddRitmoDeVentasDTRow(lSucursales.prCodigoSucursal, txtRVAño.Text, txtRVEnero.Text, txtRVFebrero.Text, txtRVMarzo.Text, txtRVAbril.Text, txtRVMayo.Text, txtRVJunio.Text, txtRVJulio.Text, txtRVAgosto.Text, txtRVSeptiembre.Text, txtRVOctubre.Text, txtRVNoviembre.Text, txtRVDiciembre.Text)
                                        ' AcceptChanges marks the new row as Unchanged before the
                                        ' table is passed to GuardarRitmoDeVentas.
                                        ldtRitmoDeVentas.AcceptChanges()

                                        resBol3 = lClsConfiguracionGeneral.GuardarRitmoDeVentas(ldtRitmoDeVentas, 1)
                                        If resBol3 = True Then
                                            ' This True is overwritten by the Guardar or Insertar
                                            ' result below, so it does not decide the commit on
                                            ' its own.
                                            resBol2 = True
                                        Else
                                            ' Rolls back everything written so far in this
                                            ' transaction, including the branch and client saves.
                                            lcnConexion.RollbackTran()
                                            Return False
                                        End If

                                    Else
                                        ' Failed validation also discards the branch and client
                                        ' changes made earlier in this transaction.
                                        lcnConexion.RollbackTran()
                                        Return False
                                    End If
                                End If

                                ' lExisteConfiguracion chooses an update of the existing
                                ' configuration or an insert of a new one. Layouts are written
                                ' only when that save reports success.
                                If lExisteConfiguracion = True Then
                                    resBol2 = lClsConfiguracionGeneral.Guardar(False)
                                    If resBol2 = True Then
                                        ' The InsertaLayOut result is not used, so only the
                                        ' configuration save decides the commit.
                                        lClsConfiguracionGeneral.InsertaLayOut(lDSConfiguracion, False)
                                    End If
                                Else
                                    resBol2 = lClsConfiguracionGeneral.Insertar(False)
                                    If resBol2 = True Then
                                        lClsConfiguracionGeneral.InsertaLayOut(lDSConfiguracion, False)
                                    End If

                                End If
                            End With
                            ' The transaction is committed only when the configuration save
                            ' succeeded. Otherwise it is rolled back and the function ends with
                            ' False.
                            If resBol2 = True Then
                                lcnConexion.CommitTran()
                                ' Message 114 is shown only after the commit has succeeded.
                                mostrarMensaje(114)
                                ' The first successful insert marks the configuration as existing
                                ' and calls Application.Restart, so the application starts again
                                ' with the new configuration.
                                If lExisteConfiguracion = False Then
                                    lExisteConfiguracion = True
                                    Application.Restart()
                                    mdiFrmMenu.gPuedeRealizarRespaldo = True
                                End If
                                ' After an update the flag is set, the configuration is reloaded
                                ' and the form and provider fields are cleared for the next edit.
                                lExisteConfiguracion = True
                                CargaConfiguracion()
                                Limpiar()
                                txtNombreProveedor.Value = ""
                                txtNombreProveedor.Tag = ""
                                lCodigoProveedor = 0
                                If pnlInterfacesMayoristas.Visible = True Then
                                    ' Returns the layouts tab to its first page when that panel is
                                    ' showing.
                                    TabLayouts.SelectedIndex = 0
                                End If
                                Return resBol2
                            Else
                                ' After a rollback, control leaves the Select, and the function
                                ' returns the default False.
                                lcnConexion.RollbackTran()
                            End If

                        Case Windows.Forms.DialogResult.No
                            ' A No answer writes nothing and returns False.
                            Return False
                        Case Windows.Forms.DialogResult.Cancel
                            ' Cancel behaves like No.
                            Return False
                        Case Windows.Forms.DialogResult.Abort
                        ' Abort, Retry and Ignore have no branch body, so the function ends with
                        ' the default False.
                        Case Windows.Forms.DialogResult.Retry
                        Case Windows.Forms.DialogResult.Ignore
                    End Select
                Else
                    Return False
                End If
            Else
                Return False
            End If

        Catch ex As Exception
            ' Any unexpected error rolls back the transaction and is rethrown wrapped, with the
            ' original exception as its inner exception, so callers see a single message.
            lcnConexion.RollbackTran()
            ' The new exception carries the original as InnerException for the caller to inspect.
            Throw New Exception("Error al tratar de guardar la información", ex)
        End Try
    End Function
End Class
