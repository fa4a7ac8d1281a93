Imports ModuloCatalogos
Imports System.Threading
Partial Public Class cnfFrmConfiguracionGeneral
    Inherits cnfFrmBase

    Private Sub txtNombreProveedorPedidos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNombreProveedorPedidos.KeyPress
        Try
            Dim lClase As New Proveedores(Me.lcnConexion, ProyectoBase.ClaseBase.uTipoConsulta.Listado)
            Dim ldtListado As New ProveedoresDS.ProveedoresListadoDTDataTable
            Dim li As Integer
            txtConsulta_KeyPress(sender, e)
            If e.KeyChar = "?" Then
                Me.GridConsultaRapidaColumnaBusqueda = "codigoProveedor"
                Me.GridConsultaRapidaColumnaFiltro = "nombreProveedor"
                Me.EntradaDatosConsultaRapida = sender.Name
                If lClase.FillDataListado() Then
                    Me.ldtProveedoresListado.Clear()
                    For li = 0 To lClase.prListadoDT.Rows.Count - 1
                        Me.ldtProveedoresListado.ImportRow(lClase.prListadoDT(li))
                    Next
                End If
                Me.GridConsultaRapidaDT = ldtProveedoresListado
                grdConsultaRapida.DataSource = Nothing
                Me.configuraGridProveedores()
                grdConsultaRapida.Visible = True
                grdConsultaRapida.Focus()
                grdConsultaRapida.Row = 0
                sender.Focus()
                sender.SelectionStart = sender.Text.Trim.Length
            End If
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try

    End Sub

    Private Sub txtNombreProveedorPedidos_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles txtNombreProveedorPedidos.PreviewKeyDown
        Dim liCodigo As String
        Dim i As Integer
        Try
            liCodigo = ""
            Dim lText As C1.Win.C1Input.C1TextBox
            lText = sender
            If e.KeyCode = System.Windows.Forms.Keys.Enter Then
                If lText.Text = "" Then
                    Exit Sub
                End If
                If grdConsultaRapida.Visible Then
                    liCodigo = ""
                    'Si entro con el este caracter es por que ya esta buscando
                    If lText.Text.Substring(0, 1) = "?" Then
                        grdConsultaRapida.Focus()
                        liCodigo = grdConsultaRapida.Item(grdConsultaRapida.Row, Me.GridConsultaRapidaColumnaBusqueda)
                    Else
                        'Aqui viene enmedio del codigo
                        For i = 0 To lText.Text.Trim.Length - 1
                            If Not IsNumeric(lText.Text.Substring(i, 1)) AndAlso lText.Text.Substring(i, 1) <> "?" Then
                                liCodigo = ""
                                Exit Sub
                            ElseIf lText.Text.Substring(i, 1) = "?" Then
                                Exit For
                            End If
                        Next
                        liCodigo = grdConsultaRapida.Item(grdConsultaRapida.Row, Me.GridConsultaRapidaColumnaBusqueda)
                    End If
                    Me.AvanzarControlEnter = False
                    If liCodigo <> "" Then
                        If Me.lclsProveedores.FillData(CInt(liCodigo)) Then
                            lCodigoProveedorPedidos = CInt(liCodigo)
                            lAbortaChange = True
                            txtNombreProveedorPedidos.Value = Me.lclsProveedores.prUnRegistro(Proveedores.campo.descripcion)
                            lAbortaChange = False
                            txtConsulta.Focus()
                            grdConsultaRapida.Visible = False
                        Else

                            lCodigoProveedorPedidos = 0
                            lAbortaChange = True
                            txtNombreProveedorPedidos.Value = ""
                            lAbortaChange = False
                            txtNombreProveedorPedidos.Enabled = True
                            txtNombreProveedorPedidos.Focus()
                        End If
                    Else
                        lText.SelectAll()
                    End If

                    lText.Focus()
                End If
            End If
            lText = Nothing
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtNombreProveedorPedidos_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombreProveedorPedidos.TextChanged
        Try
            If lAbortaChange Then
                Exit Sub
            End If

            txtConsulta_TextChanged(sender, e)
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnQuitarCBB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuitarCBB.Click
        Try
            cambiarImagen(Me.picCodigoBarrasBidimensional, Nothing)
            Me.btnQuitarCBB.Enabled = False
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtNumeroAprobacionCFCBB_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumeroAprobacionCFCBB.KeyPress
        Try
            If Not IsNumeric(e.KeyChar) And e.KeyChar <> Chr(Keys.Back) Then
                e.Handled = True
            End If
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try

    End Sub

    Private Sub txtNombreProveedorPedidos_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtNombreProveedorPedidos.Validating
        Try
            If Me.txtNombreProveedorPedidos.Text = "" Then
                lCodigoProveedorPedidos = 0
            End If
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtContraseñaSALUTIS_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtContraseñaSALUTIS.KeyPress, txtUsuarioSALUTIS.KeyPress
        Try
            If Asc(e.KeyChar) = 32 Then
                e.Handled = True
            End If
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnActualizarLicencia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActualizarLicencia.Click
        Try
            Dim LicenciaServidor As New ServidorLicenciasDll.LicenseServiceConfig
            Dim lResult As DialogResult
            Dim RegistryKey As Microsoft.Win32.RegistryKey
            Dim lPath As String
            Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine
            RegistryKey = Microsoft.Win32.Registry.LocalMachine
            If IntPtr.Size = 8 Then
                key = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\Torvavan\BelvoVio", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
            Else
                key = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Torvavan\BelvoVio", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
            End If
            If key Is Nothing Then
                mostrarMensaje("Opcion valida solo en el servidor", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                Exit Sub
            End If
            If IntPtr.Size = 8 Then
                RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\Torvavan\BelvoVio", Microsoft.Win32.RegistryKeyPermissionCheck.ReadSubTree)
                If Not RegistryKey Is Nothing Then
                    lPath = Environment.GetEnvironmentVariable("Serial", EnvironmentVariableTarget.Machine)
                    RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\Microsoft\.NetFramework\v2.0.50727\Extensions\" & lPath, Microsoft.Win32.RegistryKeyPermissionCheck.ReadSubTree)
                End If
            Else
                RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Torvavan\BelvoVio", Microsoft.Win32.RegistryKeyPermissionCheck.ReadSubTree)
                If Not RegistryKey Is Nothing Then
                    lPath = Environment.GetEnvironmentVariable("Serial", EnvironmentVariableTarget.Machine)
                    RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\.NetFramework\v2.0.50727\Extensions\" & lPath, Microsoft.Win32.RegistryKeyPermissionCheck.ReadSubTree)
                End If
            End If
            If RegistryKey.GetValue("TipoLicencia") = 3 Or RegistryKey.GetValue("TipoLicencia") = 1 Then
                Me.mostrarMensaje("Esta licencia no se puede actualizar al ser temporal", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                Exit Sub
            Else
                If Not HayConexion() Then
                    Me.mostrarMensaje("No hay conexión a internet o no se puede conectar al servidor de licencias, por favor intente más tarde.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                    Exit Sub
                End If
                lResult = mostrarMensaje("Si actualiza las licencias se reiniciará el sistema" & vbNewLine & "y se cerrará en todas las terminales, perdiendo la información no guardada." & vbNewLine & "¿Desea continuar?", cnfFrmMensajes.tipoBotones.OKCancel, cnfFrmMensajes.tipoIcono.tipoPregunta)
                If lResult = Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If

                lPath = Environment.GetEnvironmentVariable("Serial", EnvironmentVariableTarget.Machine)
                Try
                    Dim respuestaServicio As solmeLia.ServicioActivacion.ObtenerDatosServidorLicenciasResponse = solmeLia.UtilCls.obtenerLicenciaServidor(My.MySettings.Default.BelvoVio_ServicioLicencias_Service1, lPath)
                    Dim LicenseServiceConfigServer As New ServidorLicenciasDll.LicenseServiceConfig()

                    LicenseServiceConfigServer.cargarDesdeTexto(LicenseServiceConfigServer _
                                                                , key.GetValue("NombreArchivoConfiguracionServidor"))

                    LicenseServiceConfigServer.MaximoConexiones = respuestaServicio.LicenciasCliente.MaximoUsuarios
                    LicenseServiceConfigServer.ConexionesPermitidas = respuestaServicio.LicenciasCliente.UsuariosActuales
                    LicenseServiceConfigServer.UsuariosIlimitados = respuestaServicio.LicenciasCliente.UsuariosIlimitados

                    LicenciaServidor.NombreAplicacion = "BelvoVio"
                    LicenciaServidor.Puerto = 8086
                    LicenciaServidor.ConexionesPermitidas = respuestaServicio.LicenciasCliente.UsuariosActuales
                    LicenciaServidor.MaximoConexiones = respuestaServicio.LicenciasCliente.MaximoUsuarios
                    LicenciaServidor.UsuariosIlimitados = respuestaServicio.LicenciasCliente.UsuariosIlimitados

                    If IntPtr.Size = 8 Then
                        key = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\Torvavan\BelvoVio", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
                        'obtener archivo de configuracion como texto
                        key.SetValue("NombreArchivoConfiguracionServidor", LicenseServiceConfigServer.configuracionATextoEncriptado())

                    Else
                        key = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Torvavan\BelvoVio", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
                        key.SetValue("NombreArchivoConfiguracionServidor", LicenseServiceConfigServer.configuracionATextoEncriptado())

                    End If

                    If IntPtr.Size = 8 Then
                        key = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\Microsoft\.NetFramework\v2.0.50727\Extensions\" & lPath, Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
                        key.SetValue("UsuariosActuales", respuestaServicio.LicenciasCliente.UsuariosActuales)
                        key.SetValue("MaximoUsuarios", respuestaServicio.LicenciasCliente.MaximoUsuarios)
                        key.SetValue("UsuariosIlimitados", respuestaServicio.LicenciasCliente.UsuariosIlimitados)
                        'REPLICA
                        key.SetValue("NombreArchivoConfiguracionServidor", LicenciaServidor.configuracionATextoEncriptado())


                    Else
                        key = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\.NetFramework\v2.0.50727\Extensions\" & lPath, Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
                        key.SetValue("UsuariosActuales", respuestaServicio.LicenciasCliente.UsuariosActuales)
                        key.SetValue("MaximoUsuarios", respuestaServicio.LicenciasCliente.MaximoUsuarios)
                        key.SetValue("UsuariosIlimitados", respuestaServicio.LicenciasCliente.UsuariosIlimitados)
                        'REPLICA
                        key.SetValue("NombreArchivoConfiguracionServidor", LicenciaServidor.configuracionATextoEncriptado())
                    End If


                    Dim ListadoServicionLicencias As ServiceProcess.ServiceController() = ServiceProcess.ServiceController.GetServices()
                    Dim i As Integer
                    For i = 0 To ListadoServicionLicencias.Length - 1
                        If ListadoServicionLicencias(i).ServiceName = "ServicioLicencias" Then
                            If ListadoServicionLicencias(i).Status <> ServiceProcess.ServiceControllerStatus.Stopped Then
                                ListadoServicionLicencias(i).Stop()
                                System.Threading.Thread.Sleep(20000)
                                ListadoServicionLicencias(i).Start()
                                Exit For
                            End If
                        End If
                    Next
                    Me.mostrarMensaje("Licencia actualizada. Se cerrará el sistema.", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                    Threading.Thread.Sleep(2000)
                    Application.Restart()
                Catch ex As Exception
                    Me.mostrarMensaje("No se puede conectar con el servidor de licencias, verifique su conexión", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)
                    Exit Sub
                End Try

            End If

        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnRevocarLicencia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRevocarLicencia.Click
        Try

            Dim lPath As String
            Try
                lFormaRevocacion = New cnfFrmRevocarLicencia(My.MySettings.Default.BelvoVio_ServicioLicencias_Service1)
            Catch ex As Exception
                Me.mostrarMensaje("No se pudo conectar con el servidor web. Verifique su conexión a internet.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                Exit Sub
            End Try
            Dim equipoServidor As Boolean = False
            Dim lResult As System.Windows.Forms.DialogResult
            lPath = My.Application.Info.DirectoryPath
            Dim key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine
            Dim RegistryKey As Microsoft.Win32.RegistryKey
            RegistryKey = Microsoft.Win32.Registry.LocalMachine
            If IntPtr.Size = 8 Then
                RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\Torvavan\BelvoVio", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
            Else
                RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Torvavan\BelvoVio", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
            End If
            If RegistryKey Is Nothing Then
                mostrarMensaje("Opcion valida solo en el servidor", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                Exit Sub
            End If
            If IntPtr.Size = 8 Then
                RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\Torvavan\BelvoVio", Microsoft.Win32.RegistryKeyPermissionCheck.ReadSubTree)
                If Not RegistryKey Is Nothing Then
                    Dim lPath2 As String
                    lPath2 = Environment.GetEnvironmentVariable("Serial", EnvironmentVariableTarget.Machine)
                    RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\Microsoft\.NetFramework\v2.0.50727\Extensions\" & lPath2, Microsoft.Win32.RegistryKeyPermissionCheck.ReadSubTree)
                End If
            Else
                RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Torvavan\BelvoVio", Microsoft.Win32.RegistryKeyPermissionCheck.ReadSubTree)
                If Not RegistryKey Is Nothing Then
                    Dim lPath2 As String
                    lPath2 = Environment.GetEnvironmentVariable("Serial", EnvironmentVariableTarget.Machine)
                    RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\.NetFramework\v2.0.50727\Extensions\" & lPath2, Microsoft.Win32.RegistryKeyPermissionCheck.ReadSubTree)

                End If
            End If

            If Not HayConexion() Then
                Me.mostrarMensaje("No hay conexión a internet o no se puede conectar al servidor de licencias, por favor intente más tarde.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                Exit Sub
            End If
            lResult = Me.mostrarMensaje("Si revoca su licencia, se cerrará el sistema. ¿Desea continuar?", cnfFrmMensajes.tipoBotones.YesNo, cnfFrmMensajes.tipoIcono.tipoPregunta)
            If lResult = Windows.Forms.DialogResult.Yes Then
                lResult = lFormaRevocacion.ShowDialog()
            Else
                Exit Sub
            End If
            If lResult = System.Windows.Forms.DialogResult.OK Then
                equipoServidor = True
                ' Determina la llave del registro
                If IntPtr.Size = 8 Then
                    RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\Torvavan\BelvoVio", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
                Else
                    RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Torvavan\BelvoVio", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
                End If
                'Borra el archivo de configuración del servidor
                If Not RegistryKey Is Nothing Then
                    RegistryKey.DeleteValue("NombreArchivoConfiguracionServidor", False)
                End If
                key = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
                key = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\RutaImpresora")
                If Not key Is Nothing Then
                    key = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
                    key.DeleteSubKey("RutaImpresora")
                End If
                key = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
                key = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Servidor")
                If Not key Is Nothing Then
                    key = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
                    key.DeleteSubKey("Servidor")
                End If


                Dim command As Object = New System.Diagnostics.Process
                With command
                    .startinfo.FileName = lPath & "\eliminarDirectorio.cmd"
                    .Start()
                End With

                Dim ListadoServicionLicencias As ServiceProcess.ServiceController() = ServiceProcess.ServiceController.GetServices()
                Dim i As Integer
                For i = 0 To ListadoServicionLicencias.Length - 1
                    If ListadoServicionLicencias(i).ServiceName = "ServicioLicencias" Then
                        If ListadoServicionLicencias(i).Status <> ServiceProcess.ServiceControllerStatus.Stopped Then
                            ListadoServicionLicencias(i).Stop()
                            Exit For
                        End If
                    End If
                Next

                End
            End If


        Catch ex As Exception
            Me.mostrarMensaje(ex.ToString, cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoError)
        End Try
    End Sub

    Private Sub MensajeLicencia(ByVal mensaje As String, ByVal esError As Boolean) Handles lFormaRevocacion.Mensaje
        Try
            If esError Then
                Me.mostrarMensaje(mensaje.ToUpper, cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)
            Else
                Me.mostrarMensaje("Licencia revocada. Gracias por utilizar BelvoVio.", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                lFormaRevocacion.Close()
            End If

        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub cboProgramaBeneficios_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProgramaBeneficios.SelectedValueChanged
        Try
            With Me.cboProgramaBeneficios
                If .SelectedIndex >= 0 Then
                    If Me.ldtProgramasBeneficios.Rows.Count > 0 Then
                        Me.lClsConfiguracionGeneral.fillDataProgramasBeneficios(.SelectedValue, Me.ldtProgramasBeneficios)
                        If Me.ldtProgramasBeneficios.Rows.Count > 0 Then
                            Me.TraeDatosProgramasBeneficios()
                        End If
                    Else
                        Me.lClsConfiguracionGeneral.fillDataProgramasBeneficios(.SelectedValue, Me.ldtProgramasBeneficios)
                        If Me.ldtProgramasBeneficios.Rows.Count > 0 Then
                            Me.TraeDatosProgramasBeneficios()
                        End If
                    End If
                End If
            End With
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub


    Private Sub TraeDatosProgramasBeneficios()
        Try
            With Me.ldtProgramasBeneficios
                chkEstatusProgramaBeneficios.Checked = .Rows(0)(2)
                chkEstatusProgramaBeneficios.Tag = chkEstatusProgramaBeneficios.Checked
                txtUsuarioProgramaBeneficos.Text = .Rows(0)(3)
                txtUsuarioProgramaBeneficos.Tag = txtUsuarioProgramaBeneficos.Text
                txtContraseñaProgramaBeneficos.Text = .Rows(0)(4)
                txtContraseñaProgramaBeneficos.Tag = txtContraseñaProgramaBeneficos.Text
                txtCodigoCadenaProgramaBeneficos.Text = .Rows(0)(5)
                txtCodigoCadenaProgramaBeneficos.Tag = txtCodigoCadenaProgramaBeneficos.Text
                txtCodigoSucursalProgramaBeneficos.Text = .Rows(0)(6)
                txtCodigoSucursalProgramaBeneficos.Tag = txtCodigoSucursalProgramaBeneficos.Text
                txtWebServiceProgramaBeneficos.Text = .Rows(0)(7)
                txtWebServiceProgramaBeneficos.Tag = txtWebServiceProgramaBeneficos.Text

            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar la información del programa de beneficios", ex)
        End Try
    End Sub

End Class
