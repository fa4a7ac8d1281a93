Imports System.Net.Sockets
Imports System.Reflection
Imports ServidorLicenciasDll
Imports solmeLia
Imports System.Windows.Forms

''' <summary>
''' Servidor de licencias (016 y el servicio 015) y las reglas de licencia que el arranque del
''' programa (mdiFrmMenu.New) toma de UtilCls y LicenseServiceConfig, sin servidor de activación.
''' </summary>
Public Class ServidorLicenciasTests

    ''' <summary>
    ''' Un cliente se conecta por loopback, manda el id de su aplicación y pide la cadena de conexión;
    ''' el servicio (sus propios manejadores) le contesta. Un segundo cliente del mismo equipo es denegado.
    ''' </summary>
    <Fact>
    Public Sub ClienteSeConectaYRecibeCadena_OtroDelMismoEquipoEsDenegado()
        ' la bitácora del servicio se escribe en %windir%\System32
        Dim lsWindir As String = Path.Combine(Path.GetTempPath(), "lic" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(lsWindir, "System32"))
        Environment.SetEnvironmentVariable("windir", lsWindir)
        ' lo que la bitácora ya tenía antes de esta conexión se conserva
        File.WriteAllText(Path.Combine(lsWindir, "System32", "bitacoraServicio.txt"), "Entrada anterior" & Environment.NewLine)

        Dim lEscucha As New TcpListener(IPAddress.Loopback, 0)
        lEscucha.Start()
        Dim liPuerto As Integer = CType(lEscucha.LocalEndpoint, IPEndPoint).Port
        lEscucha.Stop()

        Dim lServidor As New SocketServidorCls(liPuerto, 1, 1, "Server=127.0.0.1;initial catalog=pruebas", False)
        ' el servicio se engancha a los eventos del servidor como en OnStart
        Dim lServicio As New ServicioLicencias.Servicio
        GetType(ServicioLicencias.Servicio).GetProperty("servidor", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(lServicio, lServidor)

        Dim lConectado As New ManualResetEvent(False), lIdRecibido As New ManualResetEvent(False)
        Dim lDenegado As New ManualResetEvent(False), lRespuesta As New ManualResetEvent(False), lRechazo As New ManualResetEvent(False)
        Dim lsIdAplicacion As String = "", lsMotivo As String = "", lsCadena As String = ""
        AddHandler lServidor.NuevaConexion, Sub(ip) lConectado.Set()
        AddHandler lServidor.DatosRecibidos, Sub(ip, tipo, contenido)
                                                 If tipo = MensajesClienteServidor.utiposMensajeCliente.EnviarIDAplicacion Then lsIdAplicacion = contenido : lIdRecibido.Set()
                                             End Sub
        AddHandler lServidor.conexionDenegada, Sub(ip, motivo)
                                                   lsMotivo = motivo : lDenegado.Set()
                                               End Sub
        lServidor.Escuchar()

        Dim lCliente As New SocketClienteCls With {.IPDelHost = "127.0.0.1", .PuertoDelHost = liPuerto.ToString}
        AddHandler lCliente.DatosRecibidos, Sub(datos, tipo)
                                                If tipo = MensajesClienteServidor.utiposMensajeServidor.EnviarCadenaSql Then lsCadena = datos : lRespuesta.Set()
                                            End Sub
        Dim lOtro As New SocketClienteCls With {.IPDelHost = "127.0.0.1", .PuertoDelHost = liPuerto.ToString}
        AddHandler lOtro.DatosRecibidos, Sub(datos, tipo)
                                             If tipo = MensajesClienteServidor.utiposMensajeServidor.ConexionDenegada Then lRechazo.Set()
                                         End Sub
        Try
            lCliente.Conectar()
            Assert.True(lConectado.WaitOne(5000))
            lCliente.EnviarIDAplicacion(4321)
            Assert.True(lIdRecibido.WaitOne(5000))
            Assert.Equal("4321", lsIdAplicacion)
            lCliente.SolicitarCadenaConexion()
            Assert.True(lRespuesta.WaitOne(5000))
            Assert.Equal("Server=127.0.0.1;initial catalog=pruebas", lsCadena)
            Assert.Contains("Usuario Conectado con la ip: 127.0.0.1", File.ReadAllText(Path.Combine(lsWindir, "System32", "bitacoraServicio.txt")))
            Assert.StartsWith("Entrada anterior", File.ReadAllText(Path.Combine(lsWindir, "System32", "bitacoraServicio.txt")))

            lOtro.Conectar()
            Assert.True(lDenegado.WaitOne(5000))
            Assert.Equal("ya hay una licencia activa para este equipo", lsMotivo)
            Assert.True(lRechazo.WaitOne(5000))
        Finally
            lOtro.Cerrar()
            lCliente.Cerrar()
            Directory.Delete(lsWindir, True)
        End Try
    End Sub

    ''' <summary>
    ''' El diálogo de servidores de licenciamiento (016) pregunta en la subred de la ip elegida y lista el
    ''' equipo que contesta la búsqueda del servicio (015); la respuesta llega por el hilo que escucha.
    ''' </summary>
    <Fact>
    Public Sub BuscarServidoresListaElEquipoQueContesta()
        Dim lServicio As New ServicioLicencias.Servicio
        Dim lSocket As Socket = CType(GetType(ServicioLicencias.Servicio).GetField("socketudp", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(lServicio), Socket)
        lSocket.Bind(New IPEndPoint(IPAddress.Any, 0))
        lSocket.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.Broadcast, True)
        Dim lRecibir As MethodInfo = GetType(ServicioLicencias.Servicio).GetMethod("RecibirDatos", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim lHilo As New Thread(Sub() lRecibir.Invoke(lServicio, Nothing)) With {.IsBackground = True}
        lHilo.Start()

        Dim lDialogo As New FrmSeleccionarServidorLicenciamiento(CType(lSocket.LocalEndPoint, IPEndPoint).Port)
        Try
            lDialogo.Show()
            Application.DoEvents()
            Dim lServidores As ComboBox = CType(lDialogo.Controls("cboServidores"), ComboBox)
            CType(lDialogo.Controls("cboIps"), ComboBox).SelectedIndex = 0
            CType(lDialogo.Controls("Button1"), Button).PerformClick()
            Dim lLimite As Date = Now.AddSeconds(5)
            While lServidores.Items.Count = 0 AndAlso Now < lLimite
                Application.DoEvents()
                Thread.Sleep(50)
            End While
            Assert.Equal(1, lServidores.Items.Count)
            Assert.Equal(Environment.MachineName, lServidores.Items(0))
            Assert.True(lServidores.Enabled)
        Finally
            lDialogo.Close()
            GetType(ServicioLicencias.Servicio).GetField("Saliendo", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(lServicio, True)
            lSocket.Close()
        End Try
    End Sub

    Private Shared Sub FijarClave(ByVal config As LicenseServiceConfig, ByVal clave As String)
        ' la clave del archivo de configuración la pone la prueba
        GetType(LicenseServiceConfig).GetField("lContraseñaArchivo", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(config, clave)
    End Sub

    ''' <summary>
    ''' La configuración del servidor pasa a texto cifrado y vuelve igual; un texto que no se
    ''' descifra con su clave deja la configuración sin conexiones (el servicio no arranca con ella).
    ''' </summary>
    <Fact>
    Public Sub ConfiguracionATextoYDeRegreso_TextoAjenoNoDaConexiones()
        Dim lConfig As New LicenseServiceConfig With {.Puerto = 8086, .MaximoConexiones = 5, .ConexionesPermitidas = 3, .NombreAplicacion = "BelvoVio", .UsuariosIlimitados = True}
        FijarClave(lConfig, "prueba01")
        Dim lsTexto As String = lConfig.configuracionATextoEncriptado()
        Assert.DoesNotContain("BelvoVio", lsTexto)

        Dim lLeida As New LicenseServiceConfig
        FijarClave(lLeida, "prueba01")
        lLeida.cargarDesdeTexto(lLeida, lsTexto)
        Assert.Equal(8086, lLeida.Puerto)
        Assert.Equal(5, lLeida.MaximoConexiones)
        Assert.Equal(3, lLeida.ConexionesPermitidas)
        Assert.Equal("BelvoVio", lLeida.NombreAplicacion)
        Assert.True(lLeida.UsuariosIlimitados)

        Dim lAjena As New LicenseServiceConfig
        FijarClave(lAjena, "otraclav")
        lAjena.cargarDesdeTexto(lAjena, lsTexto)
        Assert.Equal(0, lAjena.Puerto)
        Assert.Equal(0, lAjena.ConexionesPermitidas)
        Assert.Equal(0, lAjena.MaximoConexiones)
    End Sub

    ''' <summary>
    ''' Lo que decide el arranque con un serial que este equipo no tiene registrado: sin registros
    ''' (abre el registro) y sin activación válida; el cifrado de los archivos de licencia regresa el texto.
    ''' </summary>
    <Fact>
    Public Sub SerialSinRegistrarNoTieneActivacion()
        Dim lsSerial As String = "PRUEBA" & Guid.NewGuid().ToString("N").Substring(0, 10).ToUpper
        Assert.Equal(0, UtilCls.obtenerRegistrosSerial(lsSerial).Count)
        Assert.False(UtilCls.validarActivacion(lsSerial, "clave123", "clave123"))

        Dim lsCifrado As String = EncriptadorDeArchivos.Cifrado(1, 1, "<Licencia><Serial>X</Serial></Licencia>", "clave123", "clave123")
        Assert.Equal("<Licencia><Serial>X</Serial></Licencia>", EncriptadorDeArchivos.Cifrado(2, 1, lsCifrado, "clave123", "clave123"))
    End Sub

End Class
