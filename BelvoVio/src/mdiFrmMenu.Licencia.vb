Imports ServidorLicenciasDll
Imports ProyectoBase
Imports System.IO
Imports System.Data.SqlClient
Imports Ionic.Zip
Imports solmeLia

Partial Public Class mdiFrmMenu
    Inherits System.Windows.Forms.Form

#Region "Declaraciones Licenciamiento"
    Public gPuedeRealizarRespaldo As Boolean = False
    ''' <summary>
    ''' Set in the constructor to the parent of the all-users application data folder.
    ''' </summary>
    Dim lsPathArchivosConexion As String = ""
    Dim lActualizarSistema As Boolean = True
#End Region

#Region "Loads"

    ''' <summary>
    ''' Licensing runs before anything else, and its failures call End, which terminates the process
    ''' at once without form closing events. The code after the licensing block therefore runs only
    ''' when a license path finished, or after Application.Exit on the first-registration path. The
    ''' outer Try only reports errors from the later setup and leaves the form partly initialized.
    ''' </summary>
    Public Sub New()
        'Fuera del Try: si la forma no se puede armar, no se llega a la ventana sin pasar por la licencia
        InitializeComponent()
        Try
            ' All user messages in this constructor are Spanish, so the UI culture is fixed to
            ' Mexican Spanish before any dialog is shown.
            My.Application.ChangeUICulture("es-MX")
            Dim datefecha As Date
            Dim fechaServidor As Date
            datefecha = Today
            Dim lol As String = ""
            ' These helpers are created before branching because every path below uses
            ' ServidorLicencia or lServicio.
            lLicencia = New UtilCls
            lServicio = New LicenseServiceConfig
            ServidorLicencia = New SocketClienteCls
            ' The value is read from the machine scope, not the user scope. It is Nothing when
            ' undefined, which selects the branch starting at 161.
            Serial = Environment.GetEnvironmentVariable("Serial", EnvironmentVariableTarget.Machine)
            Try
                If Not Serial Is Nothing Then
                    ' A serial with zero local records has not been registered on this machine
                    ' yet, so it goes through online registration.
                    If (UtilCls.obtenerRegistrosSerial(Serial).Count = 0) Then
                        Try
                            ' No se ha registrado esta llave de licenciamiento.
                            If Not HayConexion() Then
                                cnfFrmBase.mostrarMensaje("No hay conexión a internet o no se puede conectar al servidor de licencias, por favor intente más tarde.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                                End
                            End If
                            ' The registration dialog receives the service URL from settings, the
                            ' key, the encryption string and the solution name. Any result other
                            ' than OK ends the application.
                            Dim fregistro As cnfFrmRegistroLicencia = New cnfFrmRegistroLicencia(My.MySettings.Default.BelvoVio_ServicioLicencias_Service1, "<clave-licenciamiento>", Encripta, Solucion)
                            ' MensajeLicencia receives the messages the registration dialog raises
                            ' while it runs.
                            AddHandler fregistro.mensaje, AddressOf MensajeLicencia
                            Dim res As DialogResult = fregistro.ShowDialog()
                            If Not res = Windows.Forms.DialogResult.OK Then
                                End
                            End If
                        Catch ex As Exception
                            ' Any exception from the connectivity check or the dialog lands here.
                            ' The message is shown without buttons, and the 1500 ms pause delays
                            ' End so it can be read.
                            cnfFrmBase.mostrarMensaje("no se pudo conectar al servidor de licencias, verifique su conexión a internet", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoError)
                            Threading.Thread.Sleep(1500)
                            End
                        End Try
                    Else
                        ' When validation fails, the branch at 155 treats it as a modified license
                        ' and ends.
                        If (UtilCls.validarActivacion(Serial, Encripta, "<clave-licenciamiento>")) Then
                            Dim loskey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine
                            ' IntPtr.Size is 8 only in a 64-bit process. That process opens the
                            ' Wow6432Node path explicitly, so both bitnesses read the same 32-bit
                            ' registry view.
                            If IntPtr.Size = 8 Then
                                loskey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\Torvavan\BelvoVio", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
                            Else
                                loskey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Torvavan\BelvoVio", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
                            End If
                            ' Without the application's key this machine has no server install and
                            ' acts as a client. The Servidor key remembers the server address
                            ' chosen earlier.
                            If loskey Is Nothing Then
                                Dim loskey2 As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine
                                loskey2 = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Servidor", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
                                If loskey2 Is Nothing Then
                                    ' The selection form is given port 8086. Only a Yes result
                                    ' continues, with the chosen machine in prEquipoSeleccionado,
                                    ' and anything else ends the application.
                                    Dim frmS As New ServidorLicenciasDll.FrmSeleccionarServidorLicenciamiento(8086)
                                    ' esCliente later stops this machine from writing the product
                                    ' registration to the database, at 332 and 338.
                                    esCliente = True
                                    If frmS.ShowDialog() = DialogResult.Yes Then
                                        Dim ip As String = frmS.prEquipoSeleccionado
                                        ServidorLicencia.IPDelHost = ip
                                        ServidorLicencia.PuertoDelHost = CType(8086, String)
                                        ServidorLicencia.Conectar()
                                        ' After connecting, the current process id is sent over
                                        ' the socket.
                                        ServidorLicencia.EnviarIDAplicacion(Process.GetCurrentProcess.Id)
                                        Dim loskeyEscritura As String = ""
                                        Dim loskey3 As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software", True)
                                        ' The key is created under HKLM if it is missing, then
                                        ' reopened writable to store Ruta_Servidor. The next start
                                        ' then reads the address at 84 and skips the dialog.
                                        ' Writing to HKLM needs sufficient rights, and a failure
                                        ' here reaches the catch at 300 and ends the application.
                                        loskey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("Software\Servidor", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
                                        Dim regObj As Microsoft.Win32.RegistryKey
                                        regObj = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\Servidor\", True) 'El true es para da permiso de escritura
                                        regObj.SetValue("Ruta_Servidor", ip)
                                        ' On a validated serial the client path also passes the
                                        ' pause at 153, so it waits 4 s plus 4 s, 8 s in total.
                                        Threading.Thread.Sleep(4000)
                                    Else
                                        End
                                    End If
                                Else
                                    ' Unlike the no-serial path at 192, this connection has no
                                    ' fallback dialog. A stale or unreachable address reaches the
                                    ' catch at 300 and ends the application.
                                    ServidorLicencia.IPDelHost = loskey2.GetValue("Ruta_Servidor")
                                    ServidorLicencia.PuertoDelHost = CType(8086, String)
                                    ServidorLicencia.Conectar()
                                    ServidorLicencia.EnviarIDAplicacion(Process.GetCurrentProcess.Id)
                                    Threading.Thread.Sleep(4000)
                                End If
                            Else
                                Dim loskeys As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine
                                If IntPtr.Size = 8 Then
                                    ' The Extensions subkey named after the serial holds the local
                                    ' license data read here and at 268: tipoLicencia,
                                    ' vigenciaDias, Date, UsuariosActuales, MaximoUsuarios and
                                    ' UsuariosIlimitados. If the key is absent, loskeys is
                                    ' Nothing, and the next line throws into the catch at 300.
                                    loskeys = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\Microsoft\.NetFramework\v2.0.50727\Extensions\" & Serial, Microsoft.Win32.RegistryKeyPermissionCheck.ReadSubTree)
                                Else
                                    loskeys = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\.NetFramework\v2.0.50727\Extensions\" & Serial, Microsoft.Win32.RegistryKeyPermissionCheck.ReadSubTree)
                                End If
                                ' Type 3 is time-limited. It expires when today is later than Date
                                ' plus vigenciaDias: with a start day D and 30 days, the license
                                ' is still valid on D+30 and expired from D+31. Renewing through
                                ' the dialog lets startup continue into the server setup.
                                If loskeys.GetValue("tipoLicencia") = 3 Then
                                    Dim dias As Double
                                    Dim datefechaRestriccion As Date
                                    dias = loskeys.GetValue("vigenciaDias")
                                    datefechaRestriccion = loskeys.GetValue("Date")
                                    fechaServidor = Today
                                    If fechaServidor.Date > DateAdd(DateInterval.Day, dias, datefechaRestriccion) Then
                                        ' WriteAllText overwrites bitacoraServicio.txt in System32
                                        ' on each expiry. If the write is not permitted, the
                                        ' exception skips the message and dialog and ends at 300.
                                        System.IO.File.WriteAllText(Environment.GetEnvironmentVariable("windir") & "\System32\bitacoraServicio.txt", String.Format("Licencia vencida, no se puede iniciar el servicio"))
                                        cnfFrmBase.mostrarMensaje("Licencia vencida. Contacte a su distribuidor para adquirir una licencia permanente.", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                                        Dim fregistro As cnfFrmRegistroLicencia = New cnfFrmRegistroLicencia(My.MySettings.Default.BelvoVio_ServicioLicencias_Service1, "<clave-licenciamiento>", Encripta, Solucion)
                                        AddHandler fregistro.mensaje, AddressOf MensajeLicencia
                                        Dim res As DialogResult = fregistro.ShowDialog()
                                        If Not res = Windows.Forms.DialogResult.OK Then
                                            End
                                        End If
                                    End If
                                End If

                                ' The database connection is loaded from the registry here, before
                                ' the service is configured, and again at 315 for every path that
                                ' gets there.
                                ObtenerConexionBDRegistroWindows()
                                Dim loskey_Rutas As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine
                                If IntPtr.Size = 8 Then
                                    loskey_Rutas = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\Torvavan\BelvoVio", Microsoft.Win32.RegistryKeyPermissionCheck.ReadSubTree)
                                Else
                                    loskey_Rutas = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Torvavan\BelvoVio", Microsoft.Win32.RegistryKeyPermissionCheck.ReadSubTree)
                                End If
                                Dim config As New LicenseServiceConfig()
                                ' The stored configuration text is loaded into config, and only
                                ' its three connection limits are copied. lServicio always carries
                                ' the fixed solution name and port 8086.
                                config.cargarDesdeTexto(config, CType(loskey_Rutas.GetValue("NombreArchivoConfiguracionServidor"), String))

                                lServicio.NombreAplicacion = Solucion
                                lServicio.Puerto = 8086
                                lServicio.ConexionesPermitidas = config.ConexionesPermitidas
                                lServicio.MaximoConexiones = config.MaximoConexiones
                                lServicio.UsuariosIlimitados = config.UsuariosIlimitados

                                If IntPtr.Size = 8 Then
                                    loskey_Rutas = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\Torvavan\BelvoVio", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
                                    ' The stored value is rewritten on every server-machine start
                                    ' from lServicio, so it always holds the fixed name and port,
                                    ' whatever was saved before.
                                    loskey_Rutas.SetValue("NombreArchivoConfiguracionServidor", lServicio.configuracionATextoEncriptado)
                                Else
                                    loskey_Rutas = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Torvavan\BelvoVio", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
                                    loskey_Rutas.SetValue("NombreArchivoConfiguracionServidor", lServicio.configuracionATextoEncriptado)
                                End If

                                ' The install path is joined directly to the executable name, so
                                ' Ruta_Instalacion must end with a path separator.
                                Dim pathServicio As String = loskey_Rutas.GetValue("Ruta_Instalacion") & "ServicioLicencias.exe"

                                ' If the service cannot be installed or located, startup stops
                                ' here, because the localhost connection below would have nothing
                                ' to reach.
                                If Not instalarServicioWindows("ServicioLicencias", pathServicio) Then
                                    cnfFrmBase.mostrarMensaje("No se localizó el servidor de licencias, o está dañado, favor de reinstalar el sistema", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                    End
                                End If

                                iniciarDetenerServicioWindows("ServicioLicencias", uTipoAccionServicio.Iniciar)

                                ' The server machine connects to its own license service like any
                                ' client, using the same port 8086.
                                ServidorLicencia.IPDelHost = "localhost"
                                ServidorLicencia.PuertoDelHost = CType(8086, String)
                                ServidorLicencia.Conectar()
                                ServidorLicencia.EnviarIDAplicacion(Process.GetCurrentProcess.Id)
                            End If
                            Threading.Thread.Sleep(4000)
                        Else
                            cnfFrmBase.mostrarMensaje("Se ha intentado modificar la licencia. Su software quedará inhabilitado", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                            End
                        End If
                    End If

                Else
                    ' With no serial, an existing application key means an unregistered server
                    ' install, handled at 219. A missing key means a client, which needs only a
                    ' server address.
                    Dim loskey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine
                    If IntPtr.Size = 8 Then
                        loskey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\Torvavan\BelvoVio", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
                    Else
                        loskey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Torvavan\BelvoVio", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
                    End If
                    If loskey Is Nothing Then
                        ' No hay servidor definido.
                        Dim loskey2 As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine
                        loskey2 = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Servidor", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
                        ' Here esCliente is set before the Servidor key is checked, so it holds
                        ' for both the stored-address path and the selection path.
                        esCliente = True
                        If loskey2 Is Nothing Then
                            Dim frmS As New ServidorLicenciasDll.FrmSeleccionarServidorLicenciamiento(8086)
                            If frmS.ShowDialog() = DialogResult.Yes Then
                                Dim ip As String = frmS.prEquipoSeleccionado
                                ServidorLicencia.IPDelHost = ip
                                ServidorLicencia.PuertoDelHost = CType(8086, String)
                                ServidorLicencia.Conectar()
                                ServidorLicencia.EnviarIDAplicacion(Process.GetCurrentProcess.Id)
                                Dim loskeyEscritura As String = ""
                                Dim loskey3 As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software", True)
                                loskey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("Software\Servidor", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
                                Dim regObj As Microsoft.Win32.RegistryKey
                                regObj = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\Servidor\", True) 'El true es para da permiso de escritura
                                regObj.SetValue("Ruta_Servidor", ip)
                                Threading.Thread.Sleep(4000)
                            Else
                                End
                            End If

                        Else
                            ' If the remembered address fails, the user picks a server again, and
                            ' Ruta_Servidor is overwritten with the new choice.
                            Try
                                ServidorLicencia.IPDelHost = loskey2.GetValue("Ruta_Servidor")
                                ServidorLicencia.PuertoDelHost = CType(8086, String)
                                ServidorLicencia.Conectar()
                                ServidorLicencia.EnviarIDAplicacion(Process.GetCurrentProcess.Id)
                                Threading.Thread.Sleep(4000)
                            Catch ex As Exception
                                Dim frmS As New ServidorLicenciasDll.FrmSeleccionarServidorLicenciamiento(8086)
                                If frmS.ShowDialog() = DialogResult.Yes Then
                                    Dim ip As String = frmS.prEquipoSeleccionado
                                    ServidorLicencia.IPDelHost = ip
                                    ServidorLicencia.PuertoDelHost = CType(8086, String)
                                    ServidorLicencia.Conectar()
                                    ServidorLicencia.EnviarIDAplicacion(Process.GetCurrentProcess.Id)
                                    Dim loskeyEscritura As String = ""
                                    Dim loskey3 As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software", True)
                                    loskey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("Software\Servidor", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
                                    Dim regObj As Microsoft.Win32.RegistryKey
                                    regObj = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\Servidor\", True) 'El true es para da permiso de escritura
                                    regObj.SetValue("Ruta_Servidor", ip)
                                    Threading.Thread.Sleep(4000)
                                Else
                                    End
                                End If
                            End Try
                        End If
                    Else
                        ' No se ha registrado esta llave de licenciamiento.
                        If Not HayConexion() Then
                            cnfFrmBase.mostrarMensaje("No hay conexión a internet o no se puede conectar al servidor de licencias, por favor intente más tarde.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                            End
                        End If
                        ' result is assigned only by the dialog. Every exception in this Try ends
                        ' the application, so the check at 234 never sees an unassigned dialog.
                        Dim result As Windows.Forms.DialogResult
                        Try
                            Dim fregistro As cnfFrmRegistroLicencia = New cnfFrmRegistroLicencia(My.MySettings.Default.BelvoVio_ServicioLicencias_Service1, "<clave-licenciamiento>", Encripta, Solucion)
                            AddHandler fregistro.mensaje, AddressOf MensajeLicencia
                            result = fregistro.ShowDialog()
                        Catch ex As Exception
                            cnfFrmBase.mostrarMensaje("no se pudo conectar al servidor de licencias, verifique su conexión a internet", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoError)
                            Threading.Thread.Sleep(1500)
                            End
                        End Try
                        If result = System.Windows.Forms.DialogResult.OK Then

                            Dim loskey2 As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine
                            ' Serial is read again from the machine environment after
                            ' registration. On this branch it was Nothing before the dialog.
                            Serial = Environment.GetEnvironmentVariable("Serial", EnvironmentVariableTarget.Machine)
                            Try

                                ' The online license data maps UsuariosActuales to
                                ' ConexionesPermitidas and MaximoUsuarios to MaximoConexiones,
                                ' along with the unlimited-users flag. The result is saved
                                ' encrypted into the application key.
                                Dim licencia As solmeLia.ServicioActivacion.ObtenerDatosServidorLicenciasResponse = UtilCls.obtenerLicenciaServidor(My.MySettings.Default.BelvoVio_ServicioLicencias_Service1, Serial)

                                Dim config As New LicenseServiceConfig()
                                config.cargarDesdeTexto(config, CType(loskey2.GetValue("NombreArchivoConfiguracionServidor"), String))

                                config.MaximoConexiones = licencia.LicenciasCliente.MaximoUsuarios
                                config.ConexionesPermitidas = licencia.LicenciasCliente.UsuariosActuales
                                config.UsuariosIlimitados = licencia.LicenciasCliente.UsuariosIlimitados

                                If IntPtr.Size = 8 Then
                                    loskey2 = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\Torvavan\BelvoVio", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
                                    loskey2.SetValue("NombreArchivoConfiguracionServidor", config.configuracionATextoEncriptado)
                                Else
                                    loskey2 = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Torvavan\BelvoVio", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
                                    loskey2.SetValue("NombreArchivoConfiguracionServidor", config.configuracionATextoEncriptado)
                                End If


                            Catch ex As Exception
                                ' If the online lookup or the save fails, the same three limits
                                ' come from the local Extensions key for the serial instead, and
                                ' lServicio, with its fixed name and port, is saved.
                                Dim loskeys As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine
                                If IntPtr.Size = 8 Then
                                    loskeys = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\Microsoft\.NetFramework\v2.0.50727\Extensions\" & Serial, Microsoft.Win32.RegistryKeyPermissionCheck.ReadSubTree)
                                Else
                                    loskeys = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\.NetFramework\v2.0.50727\Extensions\" & Serial, Microsoft.Win32.RegistryKeyPermissionCheck.ReadSubTree)
                                End If

                                lServicio.NombreAplicacion = Solucion
                                lServicio.Puerto = 8086
                                lServicio.ConexionesPermitidas = loskeys.GetValue("UsuariosActuales")
                                lServicio.MaximoConexiones = loskeys.GetValue("MaximoUsuarios")
                                lServicio.UsuariosIlimitados = loskeys.GetValue("UsuariosIlimitados")

                                If IntPtr.Size = 8 Then
                                    loskeys = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\Torvavan\BelvoVio", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
                                    loskeys.SetValue("NombreArchivoConfiguracionServidor", lServicio.configuracionATextoEncriptado)
                                Else
                                    loskeys = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Torvavan\BelvoVio", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
                                    loskeys.SetValue("NombreArchivoConfiguracionServidor", lServicio.configuracionATextoEncriptado)
                                End If

                            End Try

                            ' A connection must be chosen here; cancelling ends the application.
                            ' On OK, lcnConexion holds the connection that the code after the
                            ' licensing block uses.
                            Dim fconfBD As New cnfFrmConexionBD
                            Dim result2 As Windows.Forms.DialogResult = fconfBD.ShowDialog()
                            If result2 = System.Windows.Forms.DialogResult.OK Then
                                lcnConexion = fconfBD.prConexion
                            Else
                                cnfFrmBase.mostrarMensaje("No se pudo establecer la conexión al servidor y base de datos.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                End
                            End If
                            ' The service is stopped and then started after the new configuration
                            ' is written. Application.Exit, unlike End, returns, so the rest of
                            ' the constructor still runs on this path.
                            iniciarDetenerServicioWindows("ServicioLicencias", uTipoAccionServicio.Detener)
                            iniciarDetenerServicioWindows("ServicioLicencias", uTipoAccionServicio.Iniciar)
                            Windows.Forms.Application.Exit()
                        Else
                            End
                        End If

                    End If

                End If
            Catch ex As Exception
                Try
                    ' The full exception text, including its stack trace, is shown before the
                    ' Finally ends the process.
                    cnfFrmBase.mostrarMensaje(ex.ToString, cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    Threading.Thread.Sleep(1500)
                Finally
                    'Aunque el mensaje no se pueda mostrar, la licencia no se da por buena
                    End
                End Try
            End Try

            ' The instanciator creates forms from their type names at 371, 374, 390 and 393.
            lCreaInstancia = New Instanciador

            ' The ribbon menu stays disabled for the rest of this constructor.
            rbtMenu.Enabled = False

            ' AllUsersApplicationData ends in company, product and version folders, so taking its
            ' parent drops the version folder.
            lsPathArchivosConexion = Directory.GetParent(My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData).FullName
            ObtenerConexionBDRegistroWindows()


            lClsConfiguracionGeneral = New ModuloCatalogos.ConfiguracionGeneral(lcnConexion)
            ' The general configuration is loaded for key 1.
            lClsConfiguracionGeneral.FillData(1)

            Dim dtDatosRegistroProducto As New DataTable
            Dim lsSerialRegistro As String = ""
            Dim idActl As Integer = 1
            ' Only row 0 is read. IDActualizacion becomes the third number of the title version,
            ' and it stays 1 when the stored value is 0 or less. For example, version 2.3 with
            ' IDActualizacion 7 shows "2.3.7".
            If lClsConfiguracionGeneral.FillDataRegistroProducto(dtDatosRegistroProducto) Then

                If dtDatosRegistroProducto.Rows(0)("IDActualizacion") > 0 Then
                    idActl = dtDatosRegistroProducto.Rows(0)("IDActualizacion")
                End If

                ' Only a non-client machine saves the serial, both when the stored license number
                ' differs and when no registration row exists. A client never overwrites the
                ' server's registration.
                If dtDatosRegistroProducto.Rows(0)("numeroLicencia").ToString <> Serial Then

                    If Not esCliente Then
                        lClsConfiguracionGeneral.GuardarRegistroProducto(Serial, True, idActl)
                    End If
                End If
            Else

                If Not esCliente Then
                    lClsConfiguracionGeneral.GuardarRegistroProducto(Serial, True, idActl)
                End If

            End If

            lfrmBase = New cnfFrmBase(lcnConexion)

            Dim tNombreAplicacion As String
            tNombreAplicacion = "BelvoVio"

            ' With no general configuration, the title omits the branch and only the options and
            ' advertising forms open. Exit Sub then skips the module classes and the download
            ' timer, so none of them exist on this path.
            If lClsConfiguracionGeneral.HayDatos Then
                lClsSucursales = New ModuloCatalogos.Sucursales(lcnConexion)
                ' The branch is looked up by the configured branch code, and its name is copied
                ' back into the configuration object.
                lClsSucursales.FillData(lClsConfiguracionGeneral.prCodigoSucursal)
                If lClsSucursales.HayDatos Then
                    Me.Text = lClsSucursales.prNombreSucursal.Trim & " - " & tNombreAplicacion & " " &
                        My.Application.Info.Version.Major.ToString & "." &
                        My.Application.Info.Version.Minor.ToString & "." &
                        idActl.ToString
                    lClsConfiguracionGeneral.prNombreSucursal = lClsSucursales.prNombreSucursal
                Else
                    Me.Text = tNombreAplicacion & " " &
                        My.Application.Info.Version.Major.ToString & "." &
                        My.Application.Info.Version.Minor.ToString & "." &
                        idActl.ToString
                End If
            Else
                Me.Text = tNombreAplicacion & " " &
                    My.Application.Info.Version.Major.ToString & "." &
                    My.Application.Info.Version.Minor.ToString & "." &
                    idActl.ToString

                lformaGeneral = Nothing
                ' Each form is requested by type name with its constructor arguments and this
                ' window as parent. lformaGeneral is reset to Nothing before each call.
                lCreaInstancia.Instanciar(lformaGeneral, "cnfFrmOpcionesGenerales", New Object() {lcnConexion, lClsConfiguracionGeneral}, Me)

                lformaGeneral = Nothing
                lCreaInstancia.Instanciar(lformaGeneral, "cnfFrmPublicidad", New Object() {lcnConexion}, Me)

                Exit Sub
            End If

            lClsVentas = New ModuloVentas.Ventas(lcnConexion)
            lClsPedidos = New ModuloCompras.Pedidos(lcnConexion)
            lClsDevoluciones = New ModuloVentas.Devoluciones(lcnConexion)
            lclsInvSelectivo = New ModuloInventarios.InventarioSelectivo(lcnConexion)
            lClsInventarios = New ModuloInventarios.Inventarios(lcnConexion)
            lClsProcesosEspeciales = New ModuloCatalogos.ConfiguracionesEspeciales(lcnConexion)


            ' The inventory period is updated once per start, after every module class has its
            ' connection.
            lClsInventarios.ActualizarPeriodo()

            lformaGeneral = Nothing
            lCreaInstancia.Instanciar(lformaGeneral, "cnfFrmOpcionesGenerales", New Object() {lcnConexion, lClsConfiguracionGeneral}, Me)

            lformaGeneral = Nothing
            lCreaInstancia.Instanciar(lformaGeneral, "cnfFrmPublicidad", New Object() {lcnConexion}, Me)

            ' The System.Timers.Timer fires Elapsed every 60000 ms, that is once a minute,
            ' starting a minute after Start. It fires on a thread-pool thread, not the UI thread.
            temporizadorDescargas = New Timers.Timer(60000)
            temporizadorDescargas.Start()
        Catch ex As Exception
            ' Failures after licensing only show a message box. Unlike licensing failures, they do
            ' not end the process.
            MessageBox.Show(ex.ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region

#Region "Declaraciones de Licenciamiento"
    ''' <summary>
    ''' These ribbon commands are created together with the form instance.
    ''' </summary>
    Dim btnNuevo As New Janus.Windows.Ribbon.ButtonCommand
    Dim btnGuardar As New Janus.Windows.Ribbon.ButtonCommand
    Dim btnBuscar As New Janus.Windows.Ribbon.ButtonCommand
    Dim btnEliminar As New Janus.Windows.Ribbon.ButtonCommand
    Dim btnCancelar As New Janus.Windows.Ribbon.ButtonCommand
    Dim btnImprimir As New Janus.Windows.Ribbon.ButtonCommand
    Dim btnCerrar As New Janus.Windows.Ribbon.ButtonCommand
    Dim btnSalir As New Janus.Windows.Ribbon.ButtonCommand
    ''' <summary>
    ''' Passed as the application name to the registration dialogs and to lServicio.
    ''' </summary>
    Dim Solucion As String = "BelvoVio"
    ''' <summary>
    ''' Passed to the registration dialogs and to validarActivacion.
    ''' </summary>
    Dim Encripta As String = "<clave-encriptacion>"
    Dim Entorno As Boolean = False
    ''' <summary>
    ''' Replaced at 32 by the machine environment variable, which leaves it Nothing when the
    ''' variable is undefined.
    ''' </summary>
    Dim Serial As String = ""
    Dim ExisteLicenciaDefinitiva As Boolean = False
    ''' <summary>
    ''' Set when this machine connects to a remote license server. It blocks product-registration
    ''' writes to the database.
    ''' </summary>
    Dim esCliente As Boolean = False
    Dim cerradoActualizacion As Boolean = True
    Dim ActualizarSistema As Boolean = False
    Dim Contador As Integer = 0
#End Region

End Class
