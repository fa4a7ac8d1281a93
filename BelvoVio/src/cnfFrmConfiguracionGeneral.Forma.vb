' Loads a branch's saved data into the configuration screen, clears the screen for a new entry,
' switches which settings panel is visible, and controls whether the form may close. On the first
' activation it fills the general configuration and branch objects, copies them into the controls,
' enables dependent fields from their checkboxes, and shows license details read from the machine
' registry; lFormaActivada keeps that work from repeating. Each loaded or cleared control also
' gets a matching value in its Tag. Closing asks whether to save when no configuration exists yet,
' and otherwise refuses to close while both country fields are still unset.
Option Explicit On
Option Strict Off
Imports Microsoft.Win32

Partial Public Class cnfFrmConfiguracionGeneral
    Inherits BelvoVio.cnfFrmBase

    ''' <summary>
    ''' Set to True only when the user chooses to leave the application at the closing prompt. It
    ''' makes FormClosing skip the country checks, so those checks cannot cancel the exit that
    ''' Application.Exit starts.
    ''' </summary>
    Private lSaliendoAplicacion As Boolean = False

#Region "Private Subs Sucursal"

    ''' <summary>
    ''' Copies every field of lSucursales into the company section. Each dependent list is filled
    ''' right after its parent is selected: country, then states, then municipalities, then colonies
    ''' by postal code. The catalogs must exist before the child value is assigned, or the selection
    ''' would not match an item.
    ''' </summary>
    Private Sub CargaSucursal()
        Try
            lcodigoSucursal = lSucursales.prCodigoSucursal
            txtEmpresa.Value = lSucursales.prNombreSucursal
            ' Each control's Tag receives the value just loaded, so the Tag always holds what came
            ' from the branch record.
            txtEmpresa.Tag = txtEmpresa.Value
            txtNombreComercial.Value = lSucursales.prNombreComercial
            txtNombreComercial.Tag = txtNombreComercial.Text
            cboPais.SelectedValue = lSucursales.prCodigoPais
            cboPais.Tag = cboPais.SelectedValue
            ' LlenaEstadosPorPais is called after cboPais is set, so the state list belongs to the
            ' branch's country.
            LlenaEstadosPorPais()
            ' A state code of 0 means the state is not in the catalog, so the free text from
            ' prEstado is shown instead. In that case the municipality list is not loaded.
            If lSucursales.prCodigoEstado = 0 Then
                cboEstado.SelectedValue = lSucursales.prCodigoEstado
                cboEstado.Text = lSucursales.prEstado
                cboEstado.Tag = cboEstado.Text
            Else
                cboEstado.SelectedValue = lSucursales.prCodigoEstado
                cboEstado.Tag = cboEstado.Text
                LlenaMunicipiosPorEstado()
            End If
            ' The municipality code is a string, so the free-text case is the string "0" rather
            ' than the number 0. The free-text case then shows prMunicipioDelegacion.
            If lSucursales.prCodigoMunicipio = "0" Then
                cboMunicipio.SelectedValue = lSucursales.prCodigoMunicipio
                cboMunicipio.Text = lSucursales.prMunicipioDelegacion
                cboMunicipio.Tag = cboMunicipio.Text
            Else
                cboMunicipio.SelectedValue = lSucursales.prCodigoMunicipio
                cboMunicipio.Tag = cboMunicipio.Text
            End If
            txtCiudad.Value = lSucursales.prCiudad
            txtCiudad.Tag = txtCiudad.Text
            txtCodigoPostal.Value = lSucursales.prCodigoPostal
            txtCodigoPostal.Tag = txtCodigoPostal.Text
            ' Colonies are loaded from the postal code just assigned. The colony is then set by
            ' Text, so a name missing from the list still appears.
            LLenaColoniasPorCP()
            cboColonia.Text = lSucursales.prColonia
            cboColonia.Tag = cboColonia.Text
            txtDireccion.Value = lSucursales.prDireccion
            txtDireccion.Tag = txtDireccion.Value
            txtTelefono.Value = lSucursales.prTelefono
            txtTelefono.Tag = txtTelefono.Value
            txtRFC.Value = lSucursales.prRFC
            txtRFC.Tag = txtRFC.Text
            ' The issuing-address fields are loaded only when the branch does not repeat the
            ' company data. They follow the same country, state, municipality and colony order,
            ' with the same free-text rule for code 0.
            If lSucursales.prRepetirDatos = False Then
                cboExpedidoPais.SelectedValue = lSucursales.prExpedidoCodigoPais
                cboExpedidoPais.Tag = cboExpedidoPais.SelectedValue
                LlenaEstadosPorPaisExpedido()
                If lSucursales.prExpedidoCodigoEstado = 0 Then
                    cboExpedidoEstado.SelectedValue = lSucursales.prExpedidoCodigoEstado
                    cboExpedidoEstado.Text = lSucursales.prExpedidoEstado
                    cboExpedidoEstado.Tag = cboExpedidoEstado.Text
                Else
                    cboExpedidoEstado.SelectedValue = lSucursales.prExpedidoCodigoEstado
                    cboExpedidoEstado.Tag = cboExpedidoEstado.Text
                    LlenaMunicipiosPorEstadoExpedido()
                End If
                If lSucursales.prExpedidoCodigoMunicipio = "0" Then
                    cboExpedidoMunicipio.SelectedValue = lSucursales.prExpedidoCodigoMunicipio
                    cboExpedidoMunicipio.Text = lSucursales.prExpedidoMunicipioDelegacion
                    cboExpedidoMunicipio.Tag = cboExpedidoMunicipio.Text
                Else
                    cboExpedidoMunicipio.SelectedValue = lSucursales.prExpedidoCodigoMunicipio
                    cboExpedidoMunicipio.Tag = cboExpedidoMunicipio.Text
                End If
                txtExpedidoCiudad.Value = lSucursales.prExpedidoCiudad
                txtExpedidoCiudad.Tag = txtExpedidoCiudad.Text
                txtExpedidoCP.Value = lSucursales.prExpedidoCodigoPostal
                txtExpedidoCP.Tag = txtExpedidoCP.Text
                LLenaColoniasPorCPExpedido()
                cboExpedidoColonia.Text = lSucursales.prExpedidoColonia
                cboExpedidoColonia.Tag = cboExpedidoColonia.Text
                txtExpedidoDireccion.Value = lSucursales.prExpedidoDireccion
                txtExpedidoDireccion.Tag = txtExpedidoDireccion.Text
            End If
            ' The checkbox is set last, after the issuing fields have been filled or skipped.
            chkDatosEmpresa.Checked = lSucursales.prRepetirDatos
        Catch ex As Exception
            ' Wraps any failure with a branch-loading message and keeps the original exception as
            ' the inner one.
            Throw New Exception("Error al tratar de cargar la informacion de la sucursal", ex)
        End Try
    End Sub
#End Region

#Region "Forma"

    ''' <summary>
    ''' Gives every Panel placed directly on the form the same position and size from the shared
    ''' lPanel fields, so the panels lie on top of each other. MuestraPanelCorrespondiente then
    ''' decides which one is visible. Panels nested inside other containers are not touched, and
    ''' errors are ignored.
    ''' </summary>
    Private Sub ConfiguraPanels()
        Try
            For Each c As Control In Me.Controls
                If TypeOf c Is Panel Then
                    c.Left = lPanelLeft
                    c.Top = lPanelTop
                    c.Width = lPanelWidth
                    c.Height = lPanelHeight
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Public entry point that resets the screen by calling Limpiar.
    ''' </summary>
    Public Sub Nuevo()
        Try
            Limpiar()
        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar la pantalla", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Empties the text fields and their Tags for each FTP and path group, the benefits program,
    ''' and the monthly RV fields. It then resets lHayRitmo and clears both configuration datasets.
    ''' Errors are ignored.
    ''' </summary>
    Private Sub Limpiar()
        Try
            txtZona.Value = ""
            txtZona.Tag = ""
            txtCodAlterno.Value = ""
            txtCodAlterno.Tag = ""
            txtCodPrincipal.Value = ""
            txtCodPrincipal.Tag = ""

            txtGrupo.Value = ""
            txtGrupo.Tag = ""
            txtRutaFTPCambioPrecios.Value = ""
            txtRutaFTPCambioPrecios.Tag = ""
            txtUsuarioFTPCambioPrecios.Value = ""
            txtUsuarioFTPCambioPrecios.Tag = ""
            txtContraseñaFTPCambioPrecios.Value = ""
            txtContraseñaFTPCambioPrecios.Tag = ""
            txtRutaCambiosPrecio.Value = ""
            txtRutaCambiosPrecio.Tag = ""

            txtRutaFTPPreciosPedido.Value = ""
            txtRutaFTPPreciosPedido.Tag = ""
            txtUsuarioFTPPreciosPedido.Value = ""
            txtUsuarioFTPPreciosPedido.Tag = ""
            txtContraseñaFTPPreciosPedido.Value = ""
            txtContraseñaFTPPreciosPedido.Tag = ""
            txtRutaPreciosPedido.Value = ""
            txtRutaPreciosPedido.Tag = ""

            '----Ofertas Pedido
            txtRutaFTPOfertasPedido.Value = ""
            txtRutaFTPOfertasPedido.Tag = ""
            txtUsuarioFTPOfertasPedido.Value = ""
            txtUsuarioFTPOfertasPedido.Tag = ""
            txtCotraseñaFTPOfertasPedido.Value = ""
            txtCotraseñaFTPOfertasPedido.Tag = ""
            txtRutaOfertasPedido.Value = ""
            txtRutaOfertasPedido.Tag = ""
            txtDiasVigenciaOfertas.Value = ""
            txtDiasVigenciaOfertas.Tag = ""

            '-------Facturas Electrónicas

            txtRutaFTPFacturasElectronicas.Value = ""
            txtRutaFTPFacturasElectronicas.Tag = ""
            txtUsuarioFTPFacturasElectronicas.Value = ""
            txtUsuarioFTPFacturasElectronicas.Tag = ""
            txtContraseñaFTPFacturasElectronicas.Value = ""
            txtContraseñaFTPFacturasElectronicas.Tag = ""
            txtRutaFacturasElectronicas.Value = ""
            txtRutaFacturasElectronicas.Tag = ""

            txtRutaFTPCatalogo.Value = ""
            txtRutaFTPCatalogo.Tag = ""
            txtUsuarioFTPCatalogo.Value = ""
            txtUsuarioFTPCatalogo.Tag = ""
            txtContraseñaFTPCatalogo.Value = ""
            txtContraseñaFTPCatalogo.Tag = ""
            txtRutaCatalogo.Value = ""
            txtRutaCatalogo.Tag = ""

            txtRutaFTPBonificacionNC.Value = ""
            txtRutaFTPBonificacionNC.Tag = ""
            txtUsuarioFTPBonificacionNC.Value = ""
            txtUsuarioFTPBonificacionNC.Tag = ""
            txtContraseñaFTPBonificacionNC.Value = ""
            txtContraseñaFTPBonificacionNC.Tag = ""
            txtRutaBonificacionNC.Value = ""
            txtRutaBonificacionNC.Tag = ""

            txtRutaFTPPedidoElectronico.Value = ""
            txtRutaFTPPedidoElectronico.Tag = ""
            txtUsuarioFTPPedidoElectronico.Value = ""
            txtUsuarioFTPPedidoElectronico.Tag = ""
            txtContraseñaFTPPedidoElectronico.Value = ""
            txtContraseñaFTPPedidoElectronico.Tag = ""
            txtRutaPedidoElectronico.Value = ""
            txtRutaPedidoElectronico.Tag = ""

            txtNODO.Value = ""
            txtNODO.Tag = ""
            ' An index of -1 leaves no benefits program selected.
            cboProgramaBeneficios.SelectedIndex = -1
            txtUsuarioProgramaBeneficos.Text = ""
            txtUsuarioProgramaBeneficos.Tag = ""
            txtContraseñaProgramaBeneficos.Text = ""
            txtContraseñaProgramaBeneficos.Tag = ""

            txtCodigoCadenaProgramaBeneficos.Text = ""
            txtCodigoCadenaProgramaBeneficos.Tag = ""
            txtCodigoSucursalProgramaBeneficos.Text = ""
            txtCodigoSucursalProgramaBeneficos.Tag = ""
            txtWebServiceProgramaBeneficos.Text = ""
            txtWebServiceProgramaBeneficos.Tag = ""
            chkEstatusProgramaBeneficios.Checked = False
            ' The Tag is taken from Checked after the reset, so it holds False.
            chkEstatusProgramaBeneficios.Tag = chkEstatusProgramaBeneficios.Checked

            txtRVAño.Text = ""
            txtRVAño.Tag = ""
            txtRVEnero.Text = ""
            txtRVEnero.Tag = ""
            txtRVFebrero.Text = ""
            txtRVFebrero.Tag = ""
            txtRVMarzo.Text = ""
            txtRVMarzo.Tag = ""
            txtRVAbril.Text = ""
            txtRVAbril.Tag = ""
            txtRVMayo.Text = ""
            txtRVMayo.Tag = ""
            txtRVJunio.Text = ""
            txtRVJunio.Tag = ""
            txtRVJulio.Text = ""
            txtRVJulio.Tag = ""
            txtRVAgosto.Text = ""
            txtRVAgosto.Tag = ""
            txtRVSeptiembre.Text = ""
            txtRVSeptiembre.Tag = ""
            txtRVOctubre.Text = ""
            txtRVOctubre.Tag = ""
            txtRVNoviembre.Text = ""
            txtRVNoviembre.Tag = ""
            txtRVDiciembre.Text = ""
            txtRVDiciembre.Tag = ""
            ' lHayRitmo is reset together with the monthly RV fields it goes with.
            lHayRitmo = False

            txtAnoConfiguracionGastos.Text = ""
            txtAnoConfiguracionGastos.Tag = ""

            'limpiando los datasets
            lDSConfiguracion.Clear()
            ldsConfigCopia.Clear()
            ConfiguraGridsLayOuts()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shows the form-level panel whose Name matches the argument and hides every other one; the
    ''' match is by name, not by reference. Whenever the match is found, the button bar and header
    ''' are brought to the front so the stacked panels do not cover them. If no name matches, all
    ''' panels end up hidden.
    ''' </summary>
    Private Sub MuestraPanelCorrespondiente(ByVal pnlPanel As Panel)
        Try
            For Each c As Control In Me.Controls
                If TypeOf c Is Panel Then
                    If c.Name = pnlPanel.Name Then
                        c.Visible = True
                        barraBotones.BringToFront()
                        lblEncabezadoConfiguracion.BringToFront()
                    Else
                        c.Visible = False
                    End If
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Maps the clicked button key to a SeccionConfig value. A key not listed here leaves
    ''' lSeccionSeleccionada unchanged, so MuestraBotonSeleccionado shows the previously selected
    ''' section again.
    ''' </summary>
    Private Sub barraBotones_ItemClick(ByVal sender As System.Object, ByVal e As Janus.Windows.ButtonBar.ItemEventArgs) Handles barraBotones.ItemClick
        Try
            Select Case e.Item.Key
                Case "itemInformacionEmpresa"
                    lSeccionSeleccionada = SeccionConfig.ConfigEmpresa
                Case "itemOpcionesGenerales"
                    lSeccionSeleccionada = SeccionConfig.ConfigGeneral
                Case "itemPersonalizarVentas"
                    lSeccionSeleccionada = SeccionConfig.ConfigVentas
                Case "itemPersonalizarInventarios"
                    lSeccionSeleccionada = SeccionConfig.ConfigInventarios
                Case "itemPersonalizarCompras"
                    lSeccionSeleccionada = SeccionConfig.ConfigCompras
                Case "itemDispositivos"
                    lSeccionSeleccionada = SeccionConfig.ConfigDispositivos
                Case "itemRespaldos"
                    lSeccionSeleccionada = SeccionConfig.ConfigRespaldos
                Case "itemTickets"
                    lSeccionSeleccionada = SeccionConfig.ConfigTickets
                Case "itemInterfacesMayoristas"
                    lSeccionSeleccionada = SeccionConfig.ConfigInterfacesMay
                Case "itemFacturaElectronica"
                    lSeccionSeleccionada = SeccionConfig.ConfigFacturaElectronica
            End Select
            MuestraBotonSeleccionado(lSeccionSeleccionada)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Activated fires every time the form regains focus. lFormaActivada is set only at the very
    ''' end, so a failure part-way leaves it False and the whole load is tried again on the next
    ''' activation.
    ''' </summary>
    Private Sub cnfFrmConfiguracionGeneral_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try

            If lFormaActivada = True Then Exit Sub

            'Leyendo el registro donde se encuentra la licencia
            Dim configLicencia As New ServidorLicenciasDll.LicenseServiceConfig
            Dim alRegKey As Microsoft.Win32.RegistryKey
            alRegKey = Registry.LocalMachine
            Dim licencia As String = ""

            ' FillData receives 2 when no configuration exists yet and 1 otherwise. Both paths
            ' then load the configuration and fetch the branch by the configuration's
            ' prCodigoSucursal.
            If lExisteConfiguracion = False Then
                lClsConfiguracionGeneral.FillData(2)
                CargaConfiguracion()
                lSucursales.FillData(lClsConfiguracionGeneral.prCodigoSucursal)
                ' CargaSucursal runs only when the branch lookup returned data; otherwise the
                ' company fields keep their current contents.
                If lSucursales.HayDatos Then
                    CargaSucursal()
                End If
            Else
                lClsConfiguracionGeneral.FillData(1)
                CargaConfiguracion()
                lSucursales.FillData(lClsConfiguracionGeneral.prCodigoSucursal)
                If lSucursales.HayDatos Then
                    CargaSucursal()
                End If
            End If
            ' Each service's fields start enabled or disabled to match its checkbox as loaded from
            ' the configuration.
            txtURLCDP.Enabled = chkCPPagoTarjeta.Checked
            txtCompañia.Enabled = chkCPPagoTarjeta.Checked
            txtBranch.Enabled = chkCPPagoTarjeta.Checked
            txtUsuario.Enabled = chkCPPagoTarjeta.Checked
            txtContraseña.Enabled = chkCPPagoTarjeta.Checked
            txtMerchant.Enabled = chkCPPagoTarjeta.Checked

            txtNumeroAfiliacionLDI.Enabled = chkLDIPagoTarjeta.Checked

            txtServidor.Enabled = chkPagoEmpresasLDI.Checked
            txtPuerto.Enabled = chkPagoEmpresasLDI.Checked

            ' The Datalogic fields are shared by two services, so they are enabled when either
            ' checkbox is checked.
            If chkDataLogicTAE.Checked = True Or chkDatalogicPS.Checked = True Then
                txtDatalogicCadena.Enabled = True
                txtDatalogicContraseña.Enabled = True
                txtDatalogicGrupo.Enabled = True
                txtDatalogicKey.Enabled = True
                txtDatalogicTienda.Enabled = True
                txtDatalogicTimeOut.Enabled = True
                txtDatalogicUrl.Enabled = True
                txtDatalogicUsuario.Enabled = True
            Else
                txtDatalogicCadena.Enabled = False
                txtDatalogicContraseña.Enabled = False
                txtDatalogicGrupo.Enabled = False
                txtDatalogicKey.Enabled = False
                txtDatalogicTienda.Enabled = False
                txtDatalogicTimeOut.Enabled = False
                txtDatalogicUrl.Enabled = False
                txtDatalogicUsuario.Enabled = False
            End If

            txtNMTCIF.Enabled = chkNMTHabilitar.Checked
            txtNMTUsuario.Enabled = chkNMTHabilitar.Checked
            txtNMTPassword.Enabled = chkNMTHabilitar.Checked
            txtNMTStoreCode.Enabled = chkNMTHabilitar.Checked
            txtNMTStoreSerialNumber.Enabled = chkNMTHabilitar.Checked
            txtNMTExtras.Enabled = chkNMTHabilitar.Checked

            chkImprimirTicketNMT.Enabled = chkNMTHabilitar.Checked

            txtPIUsuarioPONI.Enabled = chkPIHabilitarRemesas.Checked
            txtPIPasswordPONI.Enabled = chkPIHabilitarRemesas.Checked
            txtPIIDPVPONI.Enabled = chkPIHabilitarRemesas.Checked

            txt3VURL.Enabled = chk3VDigital.Checked
            txt3VUsuario.Enabled = chk3VDigital.Checked
            txt3VPassword.Enabled = chk3VDigital.Checked
            txt3VTimeOut.Enabled = chk3VDigital.Checked

            txtServyTAEURL.Enabled = chkServyTAE.Checked
            txtServyTAEUsuario.Enabled = chkServyTAE.Checked
            txtServyTAEPassword.Enabled = chkServyTAE.Checked
            txtServyTAETimeOut.Enabled = chkServyTAE.Checked

            ' An IntPtr.Size of 8 means a 64-bit process, which reads the registry paths under
            ' Wow6432Node.
            If IntPtr.Size = 8 Then
                '64-bit Windows
                alRegKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\Torvavan\BelvoVio", Microsoft.Win32.RegistryKeyPermissionCheck.ReadSubTree)
                If Not alRegKey Is Nothing Then
                    ' The machine-level Serial variable is read only if the application's registry
                    ' key exists. Its value is appended to the extensions path to open the license
                    ' key. If the application key is missing, alRegKey stays Nothing.
                    licencia = System.Environment.GetEnvironmentVariable("Serial", System.EnvironmentVariableTarget.Machine)
                    alRegKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\Microsoft\.NetFramework\v2.0.50727\Extensions\" & licencia, Microsoft.Win32.RegistryKeyPermissionCheck.ReadSubTree)
                End If

            Else
                '32-bit Windows
                alRegKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\Torvavan\BelvoVio", Microsoft.Win32.RegistryKeyPermissionCheck.ReadSubTree)
                If Not alRegKey Is Nothing Then
                    licencia = System.Environment.GetEnvironmentVariable("Serial", System.EnvironmentVariableTarget.Machine)
                    alRegKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\.NetFramework\v2.0.50727\Extensions\" & licencia, Microsoft.Win32.RegistryKeyPermissionCheck.ReadSubTree)
                End If


            End If
            ' With no license key found, the license labels are emptied and hidden.
            If alRegKey Is Nothing Then
                lblTipoLicencia.Text = ""
                lblCantidadLicenciasFechaExpiracion.Text = ""
                lblNumeroLicencia.Text = ""
                lblTipoLicencia.Visible = False
                lblNumeroLicencia.Visible = False
                lblCantidadLicenciasFechaExpiracion.Visible = False
                lblNumeroLicencia.Text = ""
                lblNumeroLicencia.Visible = False
            Else
                ' These conversions run on the registry values. If one fails, the Catch shows the
                ' error, and lFormaActivada stays False.
                Dim VigenciaDias As Integer = CInt(alRegKey.GetValue("vigenciaDias"))
                Dim fechaInicio As Date = CDate(alRegKey.GetValue("Date"))
                ' With Option Strict Off, the registry value is compared with 3 by late binding.
                ' Any other value is shown as a permanent license.
                If alRegKey.GetValue("TipoLicencia") = 3 Then ' 3 : Licencia temporal
                    lblTipoLicencia.Text = "Temporal"
                    lblCantLicFechaExp.Text = "Fecha expiración:"
                    ' The expiry is the start date plus VigenciaDias days; for example, a start on
                    ' day 1 with 30 days gives day 31.
                    Dim DateActive As Date = DateAdd(DateInterval.Day, VigenciaDias, fechaInicio)
                    lblCantidadLicenciasFechaExpiracion.Text = DateActive.Date
                    lblNumeroLicencia.Text = licencia
                Else
                    lblTipoLicencia.Text = "Permanente"
                    lblCantLicFechaExp.Text = "Cantidad licencias: "
                    ' For a permanent license, the label shows the stored UsuariosActuales count
                    ' instead of a date.
                    lblCantidadLicenciasFechaExpiracion.Text = alRegKey.GetValue("UsuariosActuales")
                    lblNumeroLicencia.Text = licencia
                End If
            End If
            lFormaActivada = True
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

#End Region
    ''' <summary>
    ''' When no configuration exists, mostrarMensaje(173) gives a Yes, No or Cancel answer. Yes
    ''' saves through Guardar, No marks the configuration as existing and exits the application, and
    ''' Cancel keeps the form open.
    ''' </summary>
    Private Sub cnfFrmConfiguracionGeneral_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If lExisteConfiguracion = False Then
                Select Case mostrarMensaje(173)
                    Case Windows.Forms.DialogResult.Yes
                        Guardar(True, Windows.Forms.DialogResult.None)
                    Case Windows.Forms.DialogResult.No
                        ' lExisteConfiguracion is set together with lSaliendoAplicacion, so the
                        ' check below is skipped for this exit.
                        lExisteConfiguracion = True
                        lSaliendoAplicacion = True
                        Application.Exit()
                    Case Windows.Forms.DialogResult.Cancel
                        e.Cancel = True
                End Select
            End If

            ' Runs only when a configuration exists and the user is not leaving the application.
            If lExisteConfiguracion = True And Not lSaliendoAplicacion Then
                ' Closing is blocked only when the country combo is empty and the stored code is
                ' 0. The user is then taken to the company section with focus on the missing
                ' field.
                If (cboPais.Text.Trim.Length = 0 And lSucursales.prCodigoPais = 0) Then
                    mostrarMensaje("Por favor configure la información de su farmacia", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    e.Cancel = True
                    MuestraBotonSeleccionado(SeccionConfig.ConfigEmpresa)
                    cboPais.Focus()
                ElseIf (cboExpedidoPais.Text.Trim.Length = 0 And lSucursales.prExpedidoCodigoPais = 0) Then
                    mostrarMensaje("Por favor configure la información de su farmacia", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    e.Cancel = True
                    MuestraBotonSeleccionado(SeccionConfig.ConfigEmpresa)
                    cboExpedidoPais.Focus()
                End If
            End If
        Catch ex As Exception
            ' Errors are shown to the user, and the close goes on unless it was already cancelled.
            mostrarMensaje(ex)
        End Try
    End Sub
End Class
