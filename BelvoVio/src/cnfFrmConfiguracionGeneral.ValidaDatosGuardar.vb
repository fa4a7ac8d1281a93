' Checks the general configuration form before it is saved. Checks run in a fixed order: company
' and fiscal address fields, the comma-separated regime list, numeric defaults, ticket columns,
' card-payment and TAE/payment-service options with their credentials, backup and printer paths,
' the electronic invoice check, and finally the chkNMTHabilitar fields. At the first failed rule
' it shows a message and calls MuestraBotonSeleccionado for the owning section. It also adjusts
' panel visibility and the TabControl1 page where the branch does so, focuses the offending
' control, and returns False. Blank numeric fields are filled with zero as a side effect. Any
' exception is rewrapped with its original kept as the inner exception.
Imports Ionic.Zip
Imports System.Management
Imports System.Data.OleDb

Partial Public Class cnfFrmConfiguracionGeneral
    Inherits cnfFrmBase


#Region "VALIDACION"

    ''' <summary>
    ''' Returns True only when every enabled rule passes and stops at the first failure, so the user
    ''' sees one message at a time and the caller should skip the save on False. The defaults
    ''' written to txtTasaIVA, txtUtilidadMinima, txtTiempoVigenciaCotizacion, txtDiasVenta and
    ''' txtMesesCaducidadMinimo stay in the controls even when a later rule returns False. The order
    ''' of the blocks below decides which message wins when several fields are wrong at once.
    ''' </summary>
    Private Function ValidaDatosGuardar() As Boolean

        ' Every check and helper call runs inside this Try, so an exception from mostrarMensaje,
        ' validaRFC or validaDatosFacturaElectronica ends up wrapped by the Catch at the end
        ' rather than escaping raw.
        Try


            ' Trim before Length means whitespace-only input counts as empty: "   " fails just
            ' like "". The same empty test is used for every required field in this method.
            If txtEmpresa.Text.Trim.Length = 0 Then
                ' Uses the integer overload of mostrarMensaje, which takes a message number; most
                ' later checks pass literal text with SinBotones and tipoExclamacion instead.
                mostrarMensaje(101)
                ' After the section is selected, the branch sets all eight panels itself, leaving
                ' only pnlInformacionEmpresa visible. This puts the textbox that will take focus
                ' on a panel that is shown.
                MuestraBotonSeleccionado(SeccionConfig.ConfigEmpresa)
                pnlInformacionEmpresa.Visible = True
                pnlCompras.Visible = False
                pnlDispositivos.Visible = False
                pnlInventarios.Visible = False
                pnlOpcionesGenerales.Visible = False
                pnlRespaldos.Visible = False
                pnlTickets.Visible = False
                pnlVentas.Visible = False

                ' Focus comes after the panel is made visible because a WinForms control on a
                ' hidden container cannot take focus; reversing the order would leave the cursor
                ' elsewhere.
                txtEmpresa.Focus()
                Return False
            End If

            ' Same pattern as the company-name check, but the message is given as text rather than
            ' by number.
            If Me.txtNombreComercial.Text.Trim.Length = 0 Then
                mostrarMensaje("Proporcione el nombre comercial de la empresa", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                MuestraBotonSeleccionado(SeccionConfig.ConfigEmpresa)
                pnlInformacionEmpresa.Visible = True
                pnlCompras.Visible = False
                pnlDispositivos.Visible = False
                pnlInventarios.Visible = False
                pnlOpcionesGenerales.Visible = False
                pnlRespaldos.Visible = False
                pnlTickets.Visible = False
                pnlVentas.Visible = False

                txtNombreComercial.Focus()
                Return False
            End If

            ' The first three checks show the message before switching the section; from the
            ' country check on, the section is switched first.
            If txtDireccion.Text.Trim.Length = 0 Then
                mostrarMensaje(102)
                MuestraBotonSeleccionado(SeccionConfig.ConfigEmpresa)
                pnlInformacionEmpresa.Visible = True
                pnlCompras.Visible = False
                pnlDispositivos.Visible = False
                pnlInventarios.Visible = False
                pnlOpcionesGenerales.Visible = False
                pnlRespaldos.Visible = False
                pnlTickets.Visible = False
                pnlVentas.Visible = False

                txtDireccion.Focus()
                Return False
            End If

            ' From here the address checks call MuestraBotonSeleccionado but do not set panel
            ' visibility themselves, so whichever panel state that call leaves is what the user
            ' sees when focus moves to the combo.
            If cboPais.Text.Trim.Length = 0 Then
                MuestraBotonSeleccionado(SeccionConfig.ConfigEmpresa)
                mostrarMensaje("Seleccione un país en los datos de Expedir", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                cboPais.Focus()
                Return False
            End If

            ' Combo boxes are read through Text, so a value typed by hand counts as filled even if
            ' it is not one of the list items.
            If cboEstado.Text.Trim.Length = 0 Then
                MuestraBotonSeleccionado(SeccionConfig.ConfigEmpresa)
                mostrarMensaje("Seleccione o escriba un estado", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                cboEstado.Focus()
                Return False
            End If

            ' The municipality is required independently of the state; nothing here checks that it
            ' belongs to the selected state.
            If cboMunicipio.Text.Trim.Length = 0 Then
                MuestraBotonSeleccionado(SeccionConfig.ConfigEmpresa)
                mostrarMensaje("Seleccione o escriba un municipio", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                cboMunicipio.Focus()
                Return False
            End If

            ' The city is a free-text field and only has to be non-empty.
            If txtCiudad.Text.Trim.Length = 0 Then
                MuestraBotonSeleccionado(SeccionConfig.ConfigEmpresa)
                mostrarMensaje("Escriba una ciudad", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                txtCiudad.Focus()
                Return False
            End If


            ' The empty check runs before the length check, so a blank field gets the "write the
            ' postal code" message rather than the five-position message.
            If txtCodigoPostal.Text.Trim.Length = 0 Then
                MuestraBotonSeleccionado(SeccionConfig.ConfigEmpresa)
                mostrarMensaje("Escriba el código postal", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                txtCodigoPostal.Focus()
                Return False
            End If

            ' The length is counted after Trim, and only the count is checked. " 12345 " trims to
            ' five characters and passes; "1234" and "123456" fail. No digit check is made here.
            If txtCodigoPostal.Text.Trim.Length <> 5 Then
                MuestraBotonSeleccionado(SeccionConfig.ConfigEmpresa)
                mostrarMensaje("El código Postal debe ser de 5 posiciones", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                txtCodigoPostal.Focus()
                Return False
            End If


            ' The neighbourhood is checked after the postal code, so a bad postal code is reported
            ' first even when the neighbourhood is also blank.
            If cboColonia.Text.Trim.Length = 0 Then
                MuestraBotonSeleccionado(SeccionConfig.ConfigEmpresa)
                mostrarMensaje("Seleccione o escriba una colonia", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                cboColonia.Focus()
                Return False
            End If

            ' Emptiness is tested separately so the user gets "write an RFC" rather than the
            ' "valid RFC" message when nothing was typed.
            If txtRFC.Text.Trim.Length = 0 Then
                MuestraBotonSeleccionado(SeccionConfig.ConfigEmpresa)
                Me.mostrarMensaje("Escriba un RFC", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                txtRFC.Focus()
                Return False
            End If

            ' validaRFC receives the untrimmed Text, while the emptiness test above used the
            ' trimmed text; its Boolean result alone decides this branch.
            If validaRFC(Me.txtRFC.Text) = False Then
                MuestraBotonSeleccionado(SeccionConfig.ConfigEmpresa)
                mostrarMensaje("Escriba un RFC válido", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                txtRFC.Focus()
                Return False
            End If

            If cboExpedidoPais.Text.Trim.Length = 0 Then
                MuestraBotonSeleccionado(SeccionConfig.ConfigEmpresa)
                mostrarMensaje("Seleccione un país en los datos de Expedir", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                cboExpedidoPais.Focus()
                Return False
            End If
            ' Same rule as the first block: the state combo's Text must be non-empty after
            ' trimming.
            If cboExpedidoEstado.Text.Trim.Length = 0 Then
                MuestraBotonSeleccionado(SeccionConfig.ConfigEmpresa)
                mostrarMensaje("Seleccione o escriba un Estado en los datos de Expedir", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                cboExpedidoEstado.Focus()
                Return False
            End If

            ' Only presence is checked; no consistency with the chosen state.
            If cboExpedidoMunicipio.Text.Trim.Length = 0 Then
                MuestraBotonSeleccionado(SeccionConfig.ConfigEmpresa)
                mostrarMensaje("Seleccione o escriba un Municipio en los datos de Expedir", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                cboExpedidoMunicipio.Focus()
                Return False
            End If
            ' Free-text city, required.
            If txtExpedidoCiudad.Text.Trim.Length = 0 Then
                MuestraBotonSeleccionado(SeccionConfig.ConfigEmpresa)
                mostrarMensaje("Escriba una Ciudad en los datos de Expedir", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                txtExpedidoCiudad.Focus()
                Return False
            End If

            ' Empty and length checks are kept separate for the same reason as in the first block,
            ' so each gives its own message.
            If txtExpedidoCP.Text.Trim.Length = 0 Then
                MuestraBotonSeleccionado(SeccionConfig.ConfigEmpresa)
                mostrarMensaje("Escriba el código postal en los datos de Expedir", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                txtExpedidoCP.Focus()
                Return False
            End If

            ' Same five-character rule as txtCodigoPostal: "1234" fails, "12345" passes.
            If txtExpedidoCP.Text.Trim.Length <> 5 Then
                MuestraBotonSeleccionado(SeccionConfig.ConfigEmpresa)
                mostrarMensaje("El código Postal en los datos de Expedir debe ser de 5 posiciones", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                txtExpedidoCP.Focus()
                Return False
            End If
            ' The neighbourhood combo for this block must have text.
            If cboExpedidoColonia.Text.Trim.Length = 0 Then
                MuestraBotonSeleccionado(SeccionConfig.ConfigEmpresa)
                mostrarMensaje("Seleccione o escriba una colonia en los datos de Expedir", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                cboExpedidoColonia.Focus()
                Return False
            End If
            ' The street address for this block is validated last, after the neighbourhood.
            If txtExpedidoDireccion.Text.Trim.Length = 0 Then
                MuestraBotonSeleccionado(SeccionConfig.ConfigEmpresa)
                mostrarMensaje("Escriba una direccion en los datos de Expedir", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                txtExpedidoDireccion.Focus()
                Return False
            End If

            ' A blank regime uses message number 260; a filled one falls through to the per-item
            ' check in the Else branch.
            If Me.txtRegimenFiscal.Text.Trim.Length = 0 Then
                MuestraBotonSeleccionado(SeccionConfig.ConfigEmpresa)
                mostrarMensaje(260)
                txtRegimenFiscal.Focus()
                Return False
            Else

                'Validamos los multiples regimenes
                Dim arregloRegimen() As String
                ' Splitting on commas lets several regimes be entered in one field. For example,
                ' "X, Y" splits into "X" and " Y", which both trim to non-empty and pass. "X,,Y"
                ' yields an empty middle piece and "X," yields an empty last piece, and both fail.
                arregloRegimen = Me.txtRegimenFiscal.Text.Trim.Split(","c)
                ' The loop returns at the first empty piece, so only one message is shown even if
                ' several pieces are blank.
                For indice As Integer = 0 To arregloRegimen.Length - 1
                    ' Each piece is trimmed before comparison, so a piece that holds only spaces
                    ' between two commas counts as empty.
                    If arregloRegimen(indice).Trim = "" Then

                        MuestraBotonSeleccionado(SeccionConfig.ConfigEmpresa)
                        mostrarMensaje("Escriba un régimen por cada coma (,)", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        txtRegimenFiscal.Focus()

                        Return False
                    End If


                Next
            End If

            'Validacion de tasa de iva
            If txtTasaIVA.Text.Trim.Length = 0 Then
                ' A blank VAT rate is not an error: it is replaced with "0.00" through Value so
                ' the saved configuration holds zero. This write happens even if a later check
                ' fails.
                txtTasaIVA.Value = "0.00"
            End If

            'Validacion de la Utilidad Minima
            If txtUtilidadMinima.Text.Trim.Length = 0 Then
                ' Same defaulting rule: an empty minimum margin becomes "0.00" instead of blocking
                ' the save.
                txtUtilidadMinima.Value = "0.00"
            End If

            'Validacion de tiempo de vigencia de una cotizacion
            If txtTiempoVigenciaCotizacion.Text.Trim.Length = 0 Then
                ' The quotation validity time defaults to "0", written without decimals, unlike
                ' the two rate fields above.
                txtTiempoVigenciaCotizacion.Value = "0"
            End If

            'Validacion de dias posteriores para modificar una venta
            If txtDiasVenta.Text.Trim.Length = 0 Then
                ' An empty number of days allowed for changing a sale becomes "0".
                txtDiasVenta.Value = "0"
            End If

            'Validacion de los meses minimos a caducar de un producto
            If txtMesesCaducidadMinimo.Text.Trim.Length = 0 Then
                ' An empty minimum months-to-expiry becomes "0"; these five defaults are the only
                ' places where the method changes values rather than rejecting them.
                txtMesesCaducidadMinimo.Value = "0"
            End If

            'Validacion de las columnas que se usaràn en la impresion del ticket
            If txtColumnasTicket.Text.Trim.Length = 0 Then
                ' Unlike the defaults above, the ticket column count is mandatory; this branch
                ' switches to ConfigTickets and does not set panel visibility itself.
                MuestraBotonSeleccionado(SeccionConfig.ConfigTickets)
                mostrarMensaje("Escriba el numero de columnas para la impresion del ticket", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                txtColumnasTicket.Focus()
                Return False
            End If

            ' Val reads the leading numeric part of the text, and both bounds are inclusive. "40",
            ' "47" and "60" pass, "39" and "61" fail, "4x" reads as 4 and fails, and "50abc" reads
            ' as 50 and passes. Because Or does not short-circuit, both comparisons are always
            ' evaluated.
            If Val(txtColumnasTicket.Text.Trim) < 40 Or Val(txtColumnasTicket.Text.Trim) > 60 Then
                MuestraBotonSeleccionado(SeccionConfig.ConfigTickets)
                mostrarMensaje("Escriba un rango válido de columnas 40 - 60, recomendado 47", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                txtColumnasTicket.Focus()
                Return False
            End If


            ' These six fields are required only when chkCPPagoTarjeta is checked. Each failure
            ' shows pnlVentas and selects TabControl1 page 1 before focusing the control, so the
            ' focused textbox is on the visible tab.
            If Me.chkCPPagoTarjeta.Checked = True Then
                ' The first chkCPPagoTarjeta requirement is txtURLCDP; an empty value stops here
                ' with message 118.
                If Me.txtURLCDP.Text.Trim.Length = 0 Then
                    mostrarMensaje(118)
                    MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                    pnlInformacionEmpresa.Visible = False
                    pnlCompras.Visible = False
                    pnlDispositivos.Visible = False
                    pnlInventarios.Visible = False
                    pnlOpcionesGenerales.Visible = False
                    pnlRespaldos.Visible = False
                    pnlTickets.Visible = False
                    pnlVentas.Visible = True
                    ' The tab page is selected before Focus, for the same reason panels are made
                    ' visible first: focus cannot land on a control on a tab page that is not
                    ' shown.
                    TabControl1.SelectedIndex = 1
                    txtURLCDP.Focus()
                    Return False
                End If

                ' Message 104; the same panel and tab handling as the txtURLCDP check.
                If Me.txtCompañia.Text.Trim.Length = 0 Then
                    mostrarMensaje(104)
                    MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                    pnlInformacionEmpresa.Visible = False
                    pnlCompras.Visible = False
                    pnlDispositivos.Visible = False
                    pnlInventarios.Visible = False
                    pnlOpcionesGenerales.Visible = False
                    pnlRespaldos.Visible = False
                    pnlTickets.Visible = False
                    pnlVentas.Visible = True
                    TabControl1.SelectedIndex = 1
                    txtCompañia.Focus()
                    Return False
                End If

                ' Message 105; checked only after txtCompañia passes.
                If Me.txtBranch.Text.Trim.Length = 0 Then
                    mostrarMensaje(105)
                    MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                    pnlInformacionEmpresa.Visible = False
                    pnlCompras.Visible = False
                    pnlDispositivos.Visible = False
                    pnlInventarios.Visible = False
                    pnlOpcionesGenerales.Visible = False
                    pnlRespaldos.Visible = False
                    pnlTickets.Visible = False
                    pnlVentas.Visible = True
                    TabControl1.SelectedIndex = 1
                    txtBranch.Focus()
                    Return False
                End If

                ' Message 106; the user field is trimmed, so spaces alone count as missing.
                If Me.txtUsuario.Text.Trim.Length = 0 Then
                    mostrarMensaje(106)
                    MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                    pnlInformacionEmpresa.Visible = False
                    pnlCompras.Visible = False
                    pnlDispositivos.Visible = False
                    pnlInventarios.Visible = False
                    pnlOpcionesGenerales.Visible = False
                    pnlRespaldos.Visible = False
                    pnlTickets.Visible = False
                    pnlVentas.Visible = True
                    TabControl1.SelectedIndex = 1
                    txtUsuario.Focus()
                    Return False
                End If

                ' Message 107; whitespace-only input counts as empty here too, although the saved
                ' text itself is not trimmed by this method.
                If Me.txtContraseña.Text.Trim.Length = 0 Then
                    mostrarMensaje(107)
                    MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                    pnlInformacionEmpresa.Visible = False
                    pnlCompras.Visible = False
                    pnlDispositivos.Visible = False
                    pnlInventarios.Visible = False
                    pnlOpcionesGenerales.Visible = False
                    pnlRespaldos.Visible = False
                    pnlTickets.Visible = False
                    pnlVentas.Visible = True
                    TabControl1.SelectedIndex = 1
                    txtContraseña.Focus()
                    Return False
                End If

                ' Message 108; the last field required when chkCPPagoTarjeta is on.
                If Me.txtMerchant.Text.Trim.Length = 0 Then
                    mostrarMensaje(108)
                    MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                    pnlInformacionEmpresa.Visible = False
                    pnlCompras.Visible = False
                    pnlDispositivos.Visible = False
                    pnlInventarios.Visible = False
                    pnlOpcionesGenerales.Visible = False
                    pnlRespaldos.Visible = False
                    pnlTickets.Visible = False
                    pnlVentas.Visible = True
                    TabControl1.SelectedIndex = 1
                    txtMerchant.Focus()
                    Return False
                End If


            End If

            ' Both card-payment options checked together is rejected even when all their fields
            ' are complete. This check runs after the chkCPPagoTarjeta field checks, so a missing
            ' field there is reported first. No control is focused; page 2 is selected.
            If Me.chkCPPagoTarjeta.Checked = True And Me.chkLDIPagoTarjeta.Checked = True Then
                mostrarMensaje(111)
                MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                pnlInformacionEmpresa.Visible = False
                pnlCompras.Visible = False
                pnlDispositivos.Visible = False
                pnlInventarios.Visible = False
                pnlOpcionesGenerales.Visible = False
                pnlRespaldos.Visible = False
                pnlTickets.Visible = False
                pnlVentas.Visible = True
                TabControl1.SelectedIndex = 2
                Return False
            End If



            ' chkLDIPagoTarjeta requires txtNumeroAfiliacionLDI and then txtEmpresaLDI, both on
            ' TabControl1 page 2.
            If (chkLDIPagoTarjeta.Checked = True) Then
                If Me.txtNumeroAfiliacionLDI.Text.Trim.Length = 0 Then
                    mostrarMensaje(170)
                    MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                    pnlInformacionEmpresa.Visible = False
                    pnlCompras.Visible = False
                    pnlDispositivos.Visible = False
                    pnlInventarios.Visible = False
                    pnlOpcionesGenerales.Visible = False
                    pnlRespaldos.Visible = False
                    pnlTickets.Visible = False
                    pnlVentas.Visible = True
                    TabControl1.SelectedIndex = 2
                    txtNumeroAfiliacionLDI.Focus()
                    Return False
                End If
                ' txtEmpresaLDI is required by chkLDIPagoTarjeta, chkLDITAE and chkPagoEmpresasLDI
                ' alike, always with message 171. Whichever of those blocks runs first reports it.
                If Me.txtEmpresaLDI.Text.Trim.Length = 0 Then
                    mostrarMensaje(171)
                    MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                    pnlInformacionEmpresa.Visible = False
                    pnlCompras.Visible = False
                    pnlDispositivos.Visible = False
                    pnlInventarios.Visible = False
                    pnlOpcionesGenerales.Visible = False
                    pnlRespaldos.Visible = False
                    pnlTickets.Visible = False
                    pnlVentas.Visible = True
                    TabControl1.SelectedIndex = 2
                    txtEmpresaLDI.Focus()
                    Return False
                End If
            End If
            ' chkLDITAE needs only txtEmpresaLDI; if chkLDIPagoTarjeta already passed, this
            ' repeats a check that has already succeeded.
            If (chkLDITAE.Checked = True) Then
                If Me.txtEmpresaLDI.Text.Trim.Length = 0 Then
                    mostrarMensaje(171)
                    MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                    pnlInformacionEmpresa.Visible = False
                    pnlCompras.Visible = False
                    pnlDispositivos.Visible = False
                    pnlInventarios.Visible = False
                    pnlOpcionesGenerales.Visible = False
                    pnlRespaldos.Visible = False
                    pnlTickets.Visible = False
                    pnlVentas.Visible = True
                    TabControl1.SelectedIndex = 2
                    txtEmpresaLDI.Focus()
                    Return False
                End If
            End If

            ' chkPagoEmpresasLDI requires server, port and txtEmpresaLDI, in that order, all on
            ' page 2.
            If chkPagoEmpresasLDI.Checked = True Then

                If txtServidor.Text.Trim.Length = 0 Then
                    mostrarMensaje(109)
                    MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                    pnlInformacionEmpresa.Visible = False
                    pnlCompras.Visible = False
                    pnlDispositivos.Visible = False
                    pnlInventarios.Visible = False
                    pnlOpcionesGenerales.Visible = False
                    pnlRespaldos.Visible = False
                    pnlTickets.Visible = False
                    pnlVentas.Visible = True
                    TabControl1.SelectedIndex = 2
                    txtServidor.Focus()
                    Return False
                End If

                ' The port is only tested for presence; its text is not parsed as a number here.
                If txtPuerto.Text.Trim.Length = 0 Then
                    mostrarMensaje(110)
                    MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                    pnlInformacionEmpresa.Visible = False
                    pnlCompras.Visible = False
                    pnlDispositivos.Visible = False
                    pnlInventarios.Visible = False
                    pnlOpcionesGenerales.Visible = False
                    pnlRespaldos.Visible = False
                    pnlTickets.Visible = False
                    pnlVentas.Visible = True
                    TabControl1.SelectedIndex = 2
                    txtPuerto.Focus()
                    Return False
                End If
                ' Third place where txtEmpresaLDI is required; the message and page match the
                ' other two.
                If Me.txtEmpresaLDI.Text.Trim.Length = 0 Then
                    mostrarMensaje(171)
                    MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                    pnlInformacionEmpresa.Visible = False
                    pnlCompras.Visible = False
                    pnlDispositivos.Visible = False
                    pnlInventarios.Visible = False
                    pnlOpcionesGenerales.Visible = False
                    pnlRespaldos.Visible = False
                    pnlTickets.Visible = False
                    pnlVentas.Visible = True
                    TabControl1.SelectedIndex = 2
                    txtEmpresaLDI.Focus()
                    Return False
                End If
            End If

            ' Solo puede haber un proveedor de TAE activo
            If chkLDITAE.Checked = True And (chkPTTAE.Checked = True Or chkDataLogicTAE.Checked = True Or chk3VDigital.Checked = True Or chkServyTAE.Checked) Then
                ' The five TAE checkboxes are tested by four overlapping conditions, and the first
                ' one that matches decides the tab page shown with message 112. For example,
                ' chkLDITAE with chkPTTAE is caught here and opens page 2. chkPTTAE with
                ' chkServyTAE skips this check and is caught by the next one, opening page 3. Any
                ' pair that includes chkLDITAE, chkPTTAE or chkDataLogicTAE is rejected.
                mostrarMensaje(112)
                MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                pnlInformacionEmpresa.Visible = False
                pnlCompras.Visible = False
                pnlDispositivos.Visible = False
                pnlInventarios.Visible = False
                pnlOpcionesGenerales.Visible = False
                pnlRespaldos.Visible = False
                pnlTickets.Visible = False
                pnlVentas.Visible = True
                TabControl1.SelectedIndex = 2
                Return False
            End If

            ' Reached only when chkLDITAE is clear, so this fires for chkPTTAE with
            ' chkDataLogicTAE, chk3VDigital or chkServyTAE, and opens page 3.
            If chkPTTAE.Checked = True And (chkLDITAE.Checked = True Or chkDataLogicTAE.Checked = True Or chk3VDigital.Checked = True Or chkServyTAE.Checked) Then
                mostrarMensaje(112)
                MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                pnlInformacionEmpresa.Visible = False
                pnlCompras.Visible = False
                pnlDispositivos.Visible = False
                pnlInventarios.Visible = False
                pnlOpcionesGenerales.Visible = False
                pnlRespaldos.Visible = False
                pnlTickets.Visible = False
                pnlVentas.Visible = True
                TabControl1.SelectedIndex = 3
                Return False
            End If

            ' Reached with chkLDITAE and chkPTTAE both clear, so this catches chkDataLogicTAE with
            ' chk3VDigital or chkServyTAE and opens page 5.
            If chkDataLogicTAE.Checked = True And (chkLDITAE.Checked = True Or chkPTTAE.Checked = True Or chk3VDigital.Checked = True Or chkServyTAE.Checked) Then
                mostrarMensaje(112)
                MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                pnlInformacionEmpresa.Visible = False
                pnlCompras.Visible = False
                pnlDispositivos.Visible = False
                pnlInventarios.Visible = False
                pnlOpcionesGenerales.Visible = False
                pnlRespaldos.Visible = False
                pnlTickets.Visible = False
                pnlVentas.Visible = True
                TabControl1.SelectedIndex = 5
                Return False
            End If

            ' Catches chk3VDigital or chkServyTAE combined with one of the other three. Given the
            ' checks above, it can only fire through an order of evaluation that they have not
            ' already covered. Page 20 is selected.
            If (chk3VDigital.Checked = True Or chkServyTAE.Checked) And (chkLDITAE.Checked = True Or chkPTTAE.Checked = True Or chkDataLogicTAE.Checked = True) Then
                mostrarMensaje(112)
                MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                pnlInformacionEmpresa.Visible = False
                pnlCompras.Visible = False
                pnlDispositivos.Visible = False
                pnlInventarios.Visible = False
                pnlOpcionesGenerales.Visible = False
                pnlRespaldos.Visible = False
                pnlTickets.Visible = False
                pnlVentas.Visible = True
                TabControl1.SelectedIndex = 20
                Return False
            End If

            ' The three payment-service options are mutually exclusive, and any two checked
            ' together fail with message 147: chkPagoEmpresasLDI with either other option stops
            ' here on page 2. This runs after the chkPagoEmpresasLDI field checks, so missing
            ' server or port data is reported first.
            If chkPagoEmpresasLDI.Checked = True And (chkPTPagoElectronico.Checked = True Or chkDatalogicPS.Checked = True) Then
                mostrarMensaje(147)
                MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                pnlInformacionEmpresa.Visible = False
                pnlCompras.Visible = False
                pnlDispositivos.Visible = False
                pnlInventarios.Visible = False
                pnlOpcionesGenerales.Visible = False
                pnlRespaldos.Visible = False
                pnlTickets.Visible = False
                pnlVentas.Visible = True
                TabControl1.SelectedIndex = 2
                Return False
            End If
            ' Reached only with chkPagoEmpresasLDI clear, so this covers chkPTPagoElectronico
            ' together with chkDatalogicPS and opens page 3.
            If chkPTPagoElectronico.Checked = True And (chkPagoEmpresasLDI.Checked = True Or chkDatalogicPS.Checked = True) Then
                mostrarMensaje(147)
                MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                pnlInformacionEmpresa.Visible = False
                pnlCompras.Visible = False
                pnlDispositivos.Visible = False
                pnlInventarios.Visible = False
                pnlOpcionesGenerales.Visible = False
                pnlRespaldos.Visible = False
                pnlTickets.Visible = False
                pnlVentas.Visible = True
                TabControl1.SelectedIndex = 3
                Return False
            End If
            ' By this point every pair has already been caught, so this condition cannot be true
            ' after the two checks above; it mirrors them for the page 5 case.
            If chkDatalogicPS.Checked = True And (chkPagoEmpresasLDI.Checked = True Or chkPTPagoElectronico.Checked = True) Then
                mostrarMensaje(147)
                MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                pnlInformacionEmpresa.Visible = False
                pnlCompras.Visible = False
                pnlDispositivos.Visible = False
                pnlInventarios.Visible = False
                pnlOpcionesGenerales.Visible = False
                pnlRespaldos.Visible = False
                pnlTickets.Visible = False
                pnlVentas.Visible = True
                TabControl1.SelectedIndex = 5
                Return False
            End If

            ' Either chkDataLogicTAE or chkDatalogicPS requires the same seven txtDatalogic*
            ' fields. They are checked in order user, password, group, chain, store, key, timeout,
            ' url, and every failure opens page 4, not the page 5 used by the exclusivity check.
            If chkDataLogicTAE.Checked Or chkDatalogicPS.Checked Then

                ' Message text is literal here; the section, panels and tab are set the same way
                ' as in the card-payment checks.
                If txtDatalogicUsuario.Text.Trim.Length = 0 Then
                    mostrarMensaje("Información incompleta. Proporcione Usuario", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                    pnlInformacionEmpresa.Visible = False
                    pnlCompras.Visible = False
                    pnlDispositivos.Visible = False
                    pnlInventarios.Visible = False
                    pnlOpcionesGenerales.Visible = False
                    pnlRespaldos.Visible = False
                    pnlTickets.Visible = False
                    pnlVentas.Visible = True
                    TabControl1.SelectedIndex = 4
                    txtDatalogicUsuario.Focus()
                    Return False
                End If

                ' Password presence is checked after the user, so with both blank only the user
                ' message appears.
                If txtDatalogicContraseña.Text.Trim.Length = 0 Then
                    mostrarMensaje("Información incompleta. Proporcione Contraseña", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                    pnlInformacionEmpresa.Visible = False
                    pnlCompras.Visible = False
                    pnlDispositivos.Visible = False
                    pnlInventarios.Visible = False
                    pnlOpcionesGenerales.Visible = False
                    pnlRespaldos.Visible = False
                    pnlTickets.Visible = False
                    pnlVentas.Visible = True
                    TabControl1.SelectedIndex = 4
                    txtDatalogicContraseña.Focus()
                    Return False
                End If

                ' Group is the third required chkDataLogicTAE/chkDatalogicPS field.
                If txtDatalogicGrupo.Text.Trim.Length = 0 Then
                    mostrarMensaje("Información incompleta. Proporcione Grupo", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                    pnlInformacionEmpresa.Visible = False
                    pnlCompras.Visible = False
                    pnlDispositivos.Visible = False
                    pnlInventarios.Visible = False
                    pnlOpcionesGenerales.Visible = False
                    pnlRespaldos.Visible = False
                    pnlTickets.Visible = False
                    pnlVentas.Visible = True
                    TabControl1.SelectedIndex = 4
                    txtDatalogicGrupo.Focus()
                    Return False
                End If

                ' Chain is required next; only emptiness is tested.
                If txtDatalogicCadena.Text.Trim.Length = 0 Then
                    mostrarMensaje("Información incompleta. Proporcione Cadena", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                    pnlInformacionEmpresa.Visible = False
                    pnlCompras.Visible = False
                    pnlDispositivos.Visible = False
                    pnlInventarios.Visible = False
                    pnlOpcionesGenerales.Visible = False
                    pnlRespaldos.Visible = False
                    pnlTickets.Visible = False
                    pnlVentas.Visible = True
                    TabControl1.SelectedIndex = 4
                    txtDatalogicCadena.Focus()
                    Return False
                End If

                ' Store must be non-empty after trimming.
                If txtDatalogicTienda.Text.Trim.Length = 0 Then
                    mostrarMensaje("Información incompleta. Proporcione Tienda", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                    pnlInformacionEmpresa.Visible = False
                    pnlCompras.Visible = False
                    pnlDispositivos.Visible = False
                    pnlInventarios.Visible = False
                    pnlOpcionesGenerales.Visible = False
                    pnlRespaldos.Visible = False
                    pnlTickets.Visible = False
                    pnlVentas.Visible = True
                    TabControl1.SelectedIndex = 4
                    txtDatalogicTienda.Focus()
                    Return False
                End If

                ' Key is tested for presence only; its content is not inspected here.
                If txtDatalogicKey.Text.Trim.Length = 0 Then
                    mostrarMensaje("Información incompleta. Proporcione Key", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                    pnlInformacionEmpresa.Visible = False
                    pnlCompras.Visible = False
                    pnlDispositivos.Visible = False
                    pnlInventarios.Visible = False
                    pnlOpcionesGenerales.Visible = False
                    pnlRespaldos.Visible = False
                    pnlTickets.Visible = False
                    pnlVentas.Visible = True
                    TabControl1.SelectedIndex = 4
                    txtDatalogicKey.Focus()
                    Return False
                End If

                ' Time Out only has to be non-empty; unlike txtColumnasTicket, no Val or range
                ' check is applied, so any text passes.
                If txtDatalogicTimeOut.Text.Trim.Length = 0 Then
                    mostrarMensaje("Información incompleta. Proporcione Time Out", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                    pnlInformacionEmpresa.Visible = False
                    pnlCompras.Visible = False
                    pnlDispositivos.Visible = False
                    pnlInventarios.Visible = False
                    pnlOpcionesGenerales.Visible = False
                    pnlRespaldos.Visible = False
                    pnlTickets.Visible = False
                    pnlVentas.Visible = True
                    TabControl1.SelectedIndex = 4
                    txtDatalogicTimeOut.Focus()
                    Return False
                End If

                ' The URL is the last field in this group, and its format is not checked.
                If txtDatalogicUrl.Text.Trim.Length = 0 Then
                    mostrarMensaje("Información incompleta. Proporcione Url", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                    pnlInformacionEmpresa.Visible = False
                    pnlCompras.Visible = False
                    pnlDispositivos.Visible = False
                    pnlInventarios.Visible = False
                    pnlOpcionesGenerales.Visible = False
                    pnlRespaldos.Visible = False
                    pnlTickets.Visible = False
                    pnlVentas.Visible = True
                    TabControl1.SelectedIndex = 4
                    txtDatalogicUrl.Focus()
                    Return False
                End If
            End If


            ' When chkServyTAE is checked, URL, user, password and timeout are required in that
            ' order. Each failure opens page 20, the same page used by the exclusivity check for
            ' this option.
            If chkServyTAE.Checked Then
                If Me.txtServyTAEURL.Text.Trim.Length = 0 Then
                    mostrarMensaje("Información incompleta. Proporcione URL de ServyTAE", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                    pnlInformacionEmpresa.Visible = False
                    pnlCompras.Visible = False
                    pnlDispositivos.Visible = False
                    pnlInventarios.Visible = False
                    pnlOpcionesGenerales.Visible = False
                    pnlRespaldos.Visible = False
                    pnlTickets.Visible = False
                    pnlVentas.Visible = True
                    TabControl1.SelectedIndex = 20
                    txtServyTAEURL.Focus()
                    Return False
                End If

                ' The user must be present; the message names the option to tell it apart from the
                ' other provider groups.
                If Me.txtServyTAEUsuario.Text.Trim.Length = 0 Then
                    mostrarMensaje("Información incompleta. Proporcione Usuario de ServyTAE", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                    pnlInformacionEmpresa.Visible = False
                    pnlCompras.Visible = False
                    pnlDispositivos.Visible = False
                    pnlInventarios.Visible = False
                    pnlOpcionesGenerales.Visible = False
                    pnlRespaldos.Visible = False
                    pnlTickets.Visible = False
                    pnlVentas.Visible = True
                    TabControl1.SelectedIndex = 20
                    txtServyTAEUsuario.Focus()
                    Return False
                End If

                ' Password presence only, with trimmed spaces counting as empty.
                If Me.txtServyTAEPassword.Text.Trim.Length = 0 Then
                    mostrarMensaje("Información incompleta. Proporcione Password de ServyTAE", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                    pnlInformacionEmpresa.Visible = False
                    pnlCompras.Visible = False
                    pnlDispositivos.Visible = False
                    pnlInventarios.Visible = False
                    pnlOpcionesGenerales.Visible = False
                    pnlRespaldos.Visible = False
                    pnlTickets.Visible = False
                    pnlVentas.Visible = True
                    TabControl1.SelectedIndex = 20
                    txtServyTAEPassword.Focus()
                    Return False
                End If

                ' Timeout presence only; the text is not converted to a number here.
                If Me.txtServyTAETimeOut.Text.Trim.Length = 0 Then
                    mostrarMensaje("Información incompleta. Proporcione Time Out de ServyTAE", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                    pnlInformacionEmpresa.Visible = False
                    pnlCompras.Visible = False
                    pnlDispositivos.Visible = False
                    pnlInventarios.Visible = False
                    pnlOpcionesGenerales.Visible = False
                    pnlRespaldos.Visible = False
                    pnlTickets.Visible = False
                    pnlVentas.Visible = True
                    TabControl1.SelectedIndex = 20
                    txtServyTAETimeOut.Focus()
                    Return False
                End If
            End If


            ' chk3VDigital requires the same four kinds of fields as chkServyTAE, also on page 20,
            ' so both groups share that tab page.
            If chk3VDigital.Checked Then
                If Me.txt3VURL.Text.Trim.Length = 0 Then
                    mostrarMensaje("Información incompleta. Proporcione URL de 3V Digital", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                    pnlInformacionEmpresa.Visible = False
                    pnlCompras.Visible = False
                    pnlDispositivos.Visible = False
                    pnlInventarios.Visible = False
                    pnlOpcionesGenerales.Visible = False
                    pnlRespaldos.Visible = False
                    pnlTickets.Visible = False
                    pnlVentas.Visible = True
                    TabControl1.SelectedIndex = 20
                    txt3VURL.Focus()
                    Return False
                End If

                ' The user is required after the URL passes.
                If Me.txt3VUsuario.Text.Trim.Length = 0 Then
                    mostrarMensaje("Información incompleta. Proporcione Usuario de 3V Digital", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                    pnlInformacionEmpresa.Visible = False
                    pnlCompras.Visible = False
                    pnlDispositivos.Visible = False
                    pnlInventarios.Visible = False
                    pnlOpcionesGenerales.Visible = False
                    pnlRespaldos.Visible = False
                    pnlTickets.Visible = False
                    pnlVentas.Visible = True
                    TabControl1.SelectedIndex = 20
                    txt3VUsuario.Focus()
                    Return False
                End If

                ' Unlike the neighbouring checks, this reads txt3VPassword without the Me prefix,
                ' which makes no difference inside the class.
                If txt3VPassword.Text.Trim.Length = 0 Then
                    mostrarMensaje("Información incompleta. Proporcione Password de 3V Digital", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                    pnlInformacionEmpresa.Visible = False
                    pnlCompras.Visible = False
                    pnlDispositivos.Visible = False
                    pnlInventarios.Visible = False
                    pnlOpcionesGenerales.Visible = False
                    pnlRespaldos.Visible = False
                    pnlTickets.Visible = False
                    pnlVentas.Visible = True
                    TabControl1.SelectedIndex = 20
                    txt3VPassword.Focus()
                    Return False
                End If

                ' Timeout presence only, with no range check.
                If Me.txt3VTimeOut.Text.Trim.Length = 0 Then
                    mostrarMensaje("Información incompleta. Proporcione Time Out de 3V Digital", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                    pnlInformacionEmpresa.Visible = False
                    pnlCompras.Visible = False
                    pnlDispositivos.Visible = False
                    pnlInventarios.Visible = False
                    pnlOpcionesGenerales.Visible = False
                    pnlRespaldos.Visible = False
                    pnlTickets.Visible = False
                    pnlVentas.Visible = True
                    TabControl1.SelectedIndex = 20
                    txt3VTimeOut.Focus()
                    Return False
                End If
            End If


            'Validacion de la ruta del respaldo automatico
            If chkRespaldoAutomatico.Checked = True Then
                ' Automatic backup requires a path, but only that the text is non-empty; whether
                ' the folder exists is not tested here. The branch shows pnlRespaldos and hides
                ' the other panels.
                If txtRutaRespaldo.Text.Trim.Length = 0 Then
                    mostrarMensaje(168)
                    MuestraBotonSeleccionado(SeccionConfig.ConfigRespaldos)
                    pnlInformacionEmpresa.Visible = False
                    pnlCompras.Visible = False
                    pnlDispositivos.Visible = False
                    pnlInventarios.Visible = False
                    pnlOpcionesGenerales.Visible = False
                    pnlRespaldos.Visible = True
                    pnlTickets.Visible = False
                    pnlVentas.Visible = False
                    Return False
                End If
            End If

            ' Ticket printing requires a printer path, and the failure shows pnlDispositivos
            ' before focusing txtRutaImpresora.
            If chkImprimirTickets.Checked = True Then

                ' Presence of the printer path is the only rule; the path is not resolved or
                ' contacted here.
                If txtRutaImpresora.Text.Trim.Length = 0 Then
                    mostrarMensaje(169)
                    MuestraBotonSeleccionado(SeccionConfig.ConfigDispositivos)
                    pnlInformacionEmpresa.Visible = False
                    pnlCompras.Visible = False
                    pnlDispositivos.Visible = True
                    pnlInventarios.Visible = False
                    pnlOpcionesGenerales.Visible = False
                    pnlRespaldos.Visible = False
                    pnlTickets.Visible = False
                    pnlVentas.Visible = False
                    txtRutaImpresora.Focus()
                    Return False
                End If
            End If

            ' Electronic invoice data is checked by validaDatosFacturaElectronica. When it returns
            ' False this method returns False with no message or navigation of its own. Because it
            ' runs after every rule above, earlier failures hide its result.
            If validaDatosFacturaElectronica() = False Then
                Return False
            End If


            ' When chkNMTHabilitar is on, five fields are required on page 18. These branches
            ' select the section and the tab but leave panel visibility as it is.
            If Me.chkNMTHabilitar.Checked = True Then

                ' CIF is the first required field in the chkNMTHabilitar group.
                If txtNMTCIF.Text.Trim.Length = 0 Then
                    mostrarMensaje("Proporcione el CIF en la configuración de NoMasTickets", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                    TabControl1.SelectedIndex = 18
                    txtNMTCIF.Focus()
                    Return False
                End If

                ' The store code is checked only after CIF passes.
                If txtNMTStoreCode.Text.Trim.Length = 0 Then
                    mostrarMensaje("Proporcione el Código de Tienda en la configuración de NoMasTickets", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                    TabControl1.SelectedIndex = 18
                    txtNMTStoreCode.Focus()
                    Return False
                End If

                ' The user must be non-empty after trimming.
                If txtNMTUsuario.Text.Trim.Length = 0 Then
                    mostrarMensaje("Proporcione el usuario en la configuración de NoMasTickets", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                    TabControl1.SelectedIndex = 18
                    txtNMTUsuario.Focus()
                    Return False
                End If

                ' The password is tested for presence only.
                If txtNMTPassword.Text.Trim.Length = 0 Then
                    mostrarMensaje("Proporcione la contraseña en la configuración de NoMasTickets", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                    TabControl1.SelectedIndex = 18
                    txtNMTPassword.Focus()
                    Return False
                End If

                ' The serial number is the last required field in the group; with all five blank,
                ' only the CIF message appears.
                If txtNMTStoreSerialNumber.Text.Trim.Length = 0 Then
                    mostrarMensaje("Proporcione el Número de Farmacia en la configuración de NoMasTickets", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    MuestraBotonSeleccionado(SeccionConfig.ConfigVentas)
                    TabControl1.SelectedIndex = 18
                    txtNMTStoreSerialNumber.Focus()
                    Return False
                End If
            End If

            ' Reaching here means every enabled rule passed. Any blank numeric fields above have
            ' already been filled with their zero defaults.
            Return True
        Catch ex As Exception
            ' The original exception is kept as InnerException, so callers see one Spanish message
            ' while the cause stays inspectable. Validation failures never pass through here; they
            ' return False instead.
            Throw New Exception("Error al tratar de validar la información de la pantalla de captura para guardar", ex)
        End Try

    End Function

#End Region



End Class
