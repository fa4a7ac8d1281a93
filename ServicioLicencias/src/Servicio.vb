Imports System.Net.Sockets
Imports System.Text
Imports System.Net
Imports System.ServiceProcess
Imports Microsoft.Win32
Imports ServidorLicenciasDll


Public Class Servicio
    Inherits System.ServiceProcess.ServiceBase


#Region " Component Designer generated code "
    Private WithEvents servidor As ServidorLicenciasDll.SocketServidorCls

    Private socketudp As Socket = New Socket(AddressFamily.InterNetwork, SocketType.Dgram, ProtocolType.Udp)
    Private lThread As Threading.Thread
    Private Saliendo As Boolean = False

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <MTAThread()> _
    <System.Diagnostics.DebuggerNonUserCode()> _
    Shared Sub Main()
        Dim ServicesToRun() As System.ServiceProcess.ServiceBase

        ' More than one NT Service may run within the same process. To add
        ' another service to this process, change the following line to
        ' create a second service object. For example,
        '
        '   ServicesToRun = New System.ServiceProcess.ServiceBase () {New Service1, New MySecondUserService}
        '
        ServicesToRun = New System.ServiceProcess.ServiceBase() {New Servicio}

        System.ServiceProcess.ServiceBase.Run(ServicesToRun)
    End Sub

#End Region
    ''' <summary>
    ''' Constructor de la clase
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        MyBase.New()

        'Inicializa el servicio
        Dim oldCI As System.Globalization.CultureInfo = System.Threading.Thread.CurrentThread.CurrentCulture
        System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.CreateSpecificCulture("es-MX")
        ' This call is required by the Component Designer.
        InitializeComponent()

        Me.CanStop = True
        Me.CanPauseAndContinue = True

    End Sub


    ''' <summary>
    ''' Inicia el servicio
    ''' </summary>
    ''' <param name="args"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub OnStart(ByVal args() As String)
        Try
            Saliendo = False
            Dim regRemoteBase As RegistryKey = Registry.LocalMachine
            Dim registryKeyAplicacionServidor As String
            If IntPtr.Size = 8 Then
                'Esta en una maquina de 64 bits
                registryKeyAplicacionServidor = "Software\Wow6432Node\Torvavan\BelvoVio"

            Else
                'Esta en una maquina de 32 bits
                registryKeyAplicacionServidor = "Software\Torvavan\BelvoVio"

            End If

            Dim regBelvoVio As RegistryKey = Registry.LocalMachine.OpenSubKey( _
registryKeyAplicacionServidor, False)
            Dim nombreArchivoConfiguracion As String = regBelvoVio.GetValue("NombreArchivoConfiguracionServidor")
            Dim regConexionSQL As RegistryKey = regBelvoVio.OpenSubKey("ConexionSQL", False)
            Dim autenticacionIntegrada As Boolean = regConexionSQL.GetValue("AutenticacionWindows")
            Dim servidorSQL As String = regConexionSQL.GetValue("ServidorSQL")
            Dim usuarioSQL As String = regConexionSQL.GetValue("usuarioSQL")
            Dim contraeña As String = regConexionSQL.GetValue("contraseñaSQL")
            Dim baseDeDatos As String = regConexionSQL.GetValue("baseDatos")
            regConexionSQL.Close()
            regBelvoVio.Close()
            Dim conexionsql As String = ""
            Dim esLicenciaVirtual As Boolean
            If autenticacionIntegrada = True Then
                conexionsql = String.Format("Server={0}; initial catalog={1};integrated security=true", servidorSQL, _
                                            baseDeDatos)
            Else
                conexionsql = String.Format("Server={0}; initial catalog={1};user id={2}; pwd={3}" _
                                    , servidorSQL _
                                    , baseDeDatos _
                                    , usuarioSQL _
                                    , contraeña)
            End If

            Dim configuracionLicenciamiento As LicenseServiceConfig = New LicenseServiceConfig
            configuracionLicenciamiento.cargarDesdeTexto(configuracionLicenciamiento, nombreArchivoConfiguracion)
            Dim configuracionLicenciamientoVirtual As New LicenseServiceConfig
            Dim RutaLic As String = Environment.GetEnvironmentVariable("Serial" _
                                                                       , EnvironmentVariableTarget.Machine)
            Dim fechaLicenciaVirtual As DateTime
            esLicenciaVirtual = False
            Dim vigencia As Integer = 0
            If configuracionLicenciamiento.Puerto <= 0 Or configuracionLicenciamiento.ConexionesPermitidas <= 0 _
           Or configuracionLicenciamiento.MaximoConexiones <= 0 Then


                If IntPtr.Size = 8 Then
                    'Esta en una maquina de 64 bits
                    regRemoteBase = Registry.LocalMachine.OpenSubKey(String.Concat("SOFTWARE\Wow6432Node\Microsoft\.NetFramework\v2.0.50727\Extensions\", RutaLic), RegistryKeyPermissionCheck.ReadSubTree)

                Else
                    'Esta en una maquina de 32 bits
                    regRemoteBase = Registry.LocalMachine.OpenSubKey(String.Concat("SOFTWARE\Microsoft\.NetFramework\v2.0.50727\Extensions\", RutaLic), RegistryKeyPermissionCheck.ReadSubTree)

                End If

                If regRemoteBase.GetValue("tipoLicencia") = 3 Then
                    esLicenciaVirtual = True
                    vigencia = regRemoteBase.GetValue("vigenciaDias")
                    fechaLicenciaVirtual = regRemoteBase.GetValue("Date")
                    If Today.Date > (DateAdd(DateInterval.Day, vigencia, fechaLicenciaVirtual)) Then
                        IO.File.WriteAllText(String.Concat(Environment.GetEnvironmentVariable("windir"), "\System32\bitacoraServicio.txt"), String.Format("Licencia vencida, no se puede iniciar el servicio"))
                        Me.Stop()
                        Exit Sub
                    End If
                End If
                configuracionLicenciamientoVirtual.NombreAplicacion = "BelvoVio"
                configuracionLicenciamientoVirtual.Puerto = 8086
                configuracionLicenciamientoVirtual.ConexionesPermitidas = regRemoteBase.GetValue("UsuariosActuales")
                configuracionLicenciamientoVirtual.MaximoConexiones = regRemoteBase.GetValue("MaximoUsuarios")
                configuracionLicenciamientoVirtual.UsuariosIlimitados = regRemoteBase.GetValue("UsuariosIlimitados")
                servidor = New SocketServidorCls _
                        (8086, configuracionLicenciamientoVirtual.ConexionesPermitidas, _
                         configuracionLicenciamientoVirtual.MaximoConexiones, conexionsql, configuracionLicenciamientoVirtual.UsuariosIlimitados)
                socketudp.Bind(New Net.IPEndPoint(IPAddress.Any, 8086))
                socketudp.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.Broadcast, True)
                lThread = New Threading.Thread(AddressOf RecibirDatos)
                lThread.Start()
            Else
                servidor = New SocketServidorCls _
                        (8086, configuracionLicenciamiento.ConexionesPermitidas, _
                         configuracionLicenciamiento.MaximoConexiones, conexionsql, configuracionLicenciamiento.UsuariosIlimitados)
                socketudp.Bind(New Net.IPEndPoint(IPAddress.Any, 8086))
                socketudp.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.Broadcast, True)
                lThread = New Threading.Thread(AddressOf RecibirDatos)
                lThread.Start()
            End If

            UtileriaCls.CerrarPuertoFirewall("TCP", configuracionLicenciamiento.Puerto)
            UtileriaCls.CerrarPuertoFirewall("UDP", configuracionLicenciamiento.Puerto)

            UtileriaCls.AbrirPuertoFirewall(configuracionLicenciamiento.Puerto, "TCP", "Servicio BelvoVio")
            UtileriaCls.AbrirPuertoFirewall(configuracionLicenciamiento.Puerto, "UDP", "Servicio Licencias PHE")

            servidor.Escuchar()

        Catch ex As Exception
            IO.File.WriteAllText(String.Concat(Environment.GetEnvironmentVariable("windir"), "\System32\bitacoraservicio.txt"), ex.Message)
            Throw New Exception("Error al tratar de inicializar el servicio" + ex.ToString, ex)
        End Try


    End Sub

    ''' <summary>
    ''' Detener servicio
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub OnStop()
        Try
            servidor.Cerrar()
            Saliendo = True
            socketudp.Close()
            lThread.Abort()
        Catch ex As Exception
            IO.File.WriteAllText(String.Concat(Environment.GetEnvironmentVariable("windir"), "\System32\bitacoraservicio.txt"), ex.Message)
            Throw New Exception("Error al tratar de detener el servicio" + ex.ToString, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Pausar servicio
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub OnPause()
        Try
            servidor.Cerrar()
        Catch ex As Exception
            IO.File.WriteAllText(String.Concat(Environment.GetEnvironmentVariable("windir"), "\System32\bitacoraservicio.txt"), ex.Message)
            Throw New Exception("Error al tratar de pausar el servicio" + ex.ToString, ex)
        End Try


    End Sub


    ''' <summary>
    ''' Continuar servicio
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub OnContinue()

    End Sub

    Private Sub conexionDegegada(ByVal IdTerminal As System.Net.IPEndPoint, ByVal motivo As String) Handles servidor.conexionDenegada

    End Sub

    Private Sub ServidorDatosRecibidos(ByVal IDTerminal As System.Net.IPEndPoint, ByVal tipoMensaje As MensajesClienteServidor.utiposMensajeCliente, ByVal contenido As String) Handles servidor.DatosRecibidos

        Select Case tipoMensaje
            Case MensajesClienteServidor.utiposMensajeCliente.SolicitudCadenaSql
                servidor.EnviarCadenaConexion(IDTerminal)
            Case MensajesClienteServidor.utiposMensajeCliente.EnviarIDAplicacion
                servidor.AsignarIdAplicacion(IDTerminal, CInt(contenido))
        End Select

    End Sub
    ''' <summary>
    ''' Evento que se dispará cuando a conectado un usuario al servidor, registra un mensaje en la bitacora
    ''' </summary>
    ''' <param name="endpoint"></param>
    ''' <remarks></remarks>
    Private Sub nuevaConexion(ByVal endpoint As System.Net.IPEndPoint) Handles servidor.NuevaConexion
        Try
            anotarBitacora(String.Format("Usuario Conectado con la ip: {0}", endpoint.ToString))

        Catch ex As Exception
            anotarBitacora(String.Format("Error:{0} ;Mensaje: {1}", ex.Message, ex.GetType.ToString))
        End Try

    End Sub
    ''' <summary>
    ''' Agrega un renglón a la bitácora del servicio
    ''' </summary>
    Private Sub anotarBitacora(ByVal texto As String)
        IO.File.AppendAllText(String.Concat(Environment.GetEnvironmentVariable("windir"), "\System32\bitacoraServicio.txt"), texto & Environment.NewLine)
    End Sub
    Private Sub RecibirDatos()
        Try
            While Not Saliendo
                Dim remoto As EndPoint
                Dim Puntoremoto As IPEndPoint = New IPEndPoint(IPAddress.Any, 0)
                remoto = CType(Puntoremoto, EndPoint)
                Dim bytesRecibidos(255) As Byte
                Dim strmensaje As String = ""

                Try
                    ' Recibir datagrama
                    socketudp.ReceiveFrom(bytesRecibidos, bytesRecibidos.Length, 0, _
                        remoto)

                    ' Codificar el datagrama a String
                    strmensaje = Encoding.Default.GetString(bytesRecibidos).Replace(vbNullChar, "")

                Catch ex As SocketException
                    ' 10040 conseguido en recepción UDP asíncrona

                    If ex.ErrorCode = 10040 Then
                        strmensaje += "[truncado]"
                    ElseIf Not Saliendo Then
                        anotarBitacora("Error '" & ex.ErrorCode.ToString & "' " & ex.Message)
                    End If
                End Try

                ' Convertir al tipo de la variable que se va a pasar al evento
                Puntoremoto = CType(remoto, IPEndPoint)

                ' Preguntar si el datagrama recibido es para éste programa
                If strmensaje.Trim = "Eres Servidor?" Then
                    ' Si lo es, enviar la respuesta
                    socketudp.SendTo(Encoding.ASCII.GetBytes(Environment.MachineName), Puntoremoto)
                End If
            End While
        Catch ex As Exception
            If Not Saliendo Then
                anotarBitacora(String.Format("Error:{0} ;Mensaje: {1}", ex.Message, ex.GetType.ToString))
                lThread = New Threading.Thread(AddressOf RecibirDatos)
                lThread.Start()
            End If

        End Try

    End Sub

End Class
