Imports System.Security.Cryptography

Public Class ReversosTests
    Implements IDisposable

    Private Const ID_CADENA As Integer = 7
    Private ReadOnly llave As String = HexAleatorio(24)
    Private ReadOnly vector As String = HexAleatorio(8)
    Private ReadOnly host As ServidorSwitch
    Private ReadOnly carpeta As String = Path.Combine(Path.GetTempPath(), "reversos-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(carpeta)
        host = New ServidorSwitch(0, llave, vector, ID_CADENA)
        host.Iniciar()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        host.Detener()
        Directory.Delete(carpeta, True)
    End Sub

    Private Shared Function HexAleatorio(bytes As Integer) As String
        Dim datos(bytes - 1) As Byte
        RandomNumberGenerator.Create().GetBytes(datos)
        Return BitConverter.ToString(datos).Replace("-", "")
    End Function

    ' Reverso (0400) de una compra: procesamiento, importe, fecha, auditoría, terminal y datos originales
    Private Shared Function Reverso() As String
        Dim campos As New SortedDictionary(Of Integer, String) From {
            {3, "000000"}, {4, "000000015000"}, {7, "1214215600"}, {11, "123456"}, {41, "TERM0001"},
            {90, "02001234561214215600" & New String("0"c, 22)}}
        Return Iso8583.Arma("0400", campos)
    End Function

    Private Function Envia(unaLlave As String, idCadena As Integer, ByRef respuesta As String, Optional puerto As Integer = -1) As Boolean
        Dim conexion As New ConexionSocket("127.0.0.1", If(puerto < 0, host.Puerto, puerto), 2000, vector, unaLlave, idCadena)
        Return conexion.EnviaYRecibeMensaje(Reverso(), respuesta)
    End Function

    Private Function EscribeConfiguracion(ParamArray omitir As String()) As String
        Dim configuracion As New Configuracion()
        Dim valores = {"dir_ip", "127.0.0.1", "puerto", host.Puerto.ToString(), "timeout", "2000",
                       "limite_intentos_reverso", "3", "ruta_archivo_batch", "reversos.txt", "ruta_archivo_log", carpeta,
                       "vector_encripcion", vector, "llave_encripcion", llave, "id_cadena", ID_CADENA.ToString()}
        For i = 0 To valores.Length - 1 Step 2
            If Not omitir.Contains(valores(i)) Then configuracion.agregaAtributo(valores(i), valores(i + 1))
        Next
        Dim ruta = Path.Combine(carpeta, "config" & omitir.Length & ".xml")
        Assert.True(configuracion.colocaConfiguracionEnArchivo(ruta))
        Return ruta
    End Function

    <Fact>
    Public Sub ReversoEnviadoConLaConfiguracionRecibeLaRespuestaDelHost()
        Dim configuracion As New Configuracion()
        Assert.True(configuracion.recuperaConfiguracionEnArchivo(EscribeConfiguracion()))
        Dim ip = "", puerto = "", timeout = "", vectorLeido = "", llaveLeida = "", idCadena = ""
        configuracion.recuperaAtributo("dir_ip", ip)
        configuracion.recuperaAtributo("puerto", puerto)
        configuracion.recuperaAtributo("timeout", timeout)
        configuracion.recuperaAtributo("vector_encripcion", vectorLeido)
        configuracion.recuperaAtributo("llave_encripcion", llaveLeida)
        configuracion.recuperaAtributo("id_cadena", idCadena)

        Dim conexion As New ConexionSocket(ip, CInt(puerto), CInt(timeout), vectorLeido, llaveLeida, CInt(idCadena))
        Dim respuesta As String = Nothing
        Assert.True(conexion.EnviaYRecibeMensaje(Reverso(), respuesta))

        Dim mti As String = Nothing
        Dim campos = Iso8583.Lee(respuesta, mti)
        Assert.Equal("0410", mti)
        Assert.Equal("00", campos(39))
        Assert.Equal("123456", campos(11))
    End Sub

    <Fact>
    Public Sub ConfiguracionSeValidaSoloCompleta()
        Dim wrapper As New ConfigWrapper()
        Assert.True(wrapper.validaConfiguracionInicial(EscribeConfiguracion()))
        Assert.False(New ConfigWrapper().validaConfiguracionInicial(EscribeConfiguracion("id_cadena")))
        Assert.False(New ConfigWrapper().validaConfiguracionInicial(Path.Combine(carpeta, "no-existe.xml")))
        File.WriteAllText(Path.Combine(carpeta, "roto.xml"), "<configuracion><atributo")
        Assert.False(New ConfigWrapper().validaConfiguracionInicial(Path.Combine(carpeta, "roto.xml")))
    End Sub

    <Fact>
    Public Sub ConfiguracionNuevaSeLeeDeLaAplicacion()
        Dim wrapper As New ConfigWrapper()
        Assert.True(wrapper.validaConfiguracionInicialNueva())
        Dim valor As String = Nothing
        Assert.True(wrapper.recuperaParametroDeNuevaConfiguracion("id_cadena", valor))
        Assert.Equal("7", valor)
        Assert.False(wrapper.recuperaParametroDeNuevaConfiguracion("no_existe", valor))
    End Sub

    <Fact>
    Public Sub TramaConOtraLlaveOCadenaNoObtieneRespuesta()
        Dim respuesta As String = Nothing
        Assert.False(Envia(HexAleatorio(24), ID_CADENA, respuesta))
        Assert.Equal("", respuesta)
        Assert.False(Envia(llave, ID_CADENA + 1, respuesta))
        Assert.False(Envia("ABC", ID_CADENA, respuesta))
    End Sub

    <Fact>
    Public Sub SinHostOHostMudoElEnvioFallaYQuedaEnElLog()
        Log.asignaRutaDelLog(carpeta)
        Dim libre As New TcpListener(IPAddress.Loopback, 0)
        libre.Start()
        Dim puertoMudo = CType(libre.LocalEndpoint, IPEndPoint).Port
        Dim respuesta As String = Nothing
        Assert.False(Envia(llave, ID_CADENA, respuesta, puertoMudo))
        libre.Stop()
        Assert.False(Envia(llave, ID_CADENA, respuesta, puertoMudo))
        Log.asignaRutaDelLog("")

        Dim archivo = Directory.GetFiles(carpeta, "*operacion.log", SearchOption.AllDirectories).Single()
        Dim lineas = File.ReadAllLines(archivo).Select(Function(l) New CifradoInterno().Descifrar(l)).ToArray()
        Assert.Contains(lineas, Function(l) l.Contains("error al recuperar la respuesta del servidor"))
        Assert.Contains(lineas, Function(l) l.Contains("error al conectar con 127.0.0.1:" & puertoMudo))
    End Sub

    <Fact>
    Public Sub RespuestaQueLlegaEnDosPartesSeLeeCompleta()
        ' entre el cliente y el host, un relevo que entrega la respuesta en dos envíos: la longitud y luego el resto
        Dim relevo As New TcpListener(IPAddress.Loopback, 0)
        relevo.Start()
        Dim hilo As New Threading.Thread(
            Sub()
                Try
                    Using cliente = relevo.AcceptTcpClient(), haciaHost As New TcpClient("127.0.0.1", host.Puerto)
                        Dim peticion(1023) As Byte
                        Dim leidos = 0
                        Do
                            leidos += cliente.GetStream().Read(peticion, leidos, peticion.Length - leidos)
                        Loop While leidos < 2 OrElse leidos < 2 + peticion(0) * 256 + peticion(1)
                        haciaHost.GetStream().Write(peticion, 0, leidos)
                        Dim respuestaHost As New MemoryStream()
                        haciaHost.GetStream().CopyTo(respuestaHost)
                        Dim trama = respuestaHost.ToArray()
                        cliente.GetStream().Write(trama, 0, 2)
                        Threading.Thread.Sleep(300)
                        cliente.GetStream().Write(trama, 2, trama.Length - 2)
                    End Using
                Catch ex As IOException
                    'un cliente que no espera el resto ya cerró antes del segundo envío
                End Try
            End Sub)
        hilo.Start()
        Dim respuesta As String = Nothing
        Assert.True(Envia(llave, ID_CADENA, respuesta, CType(relevo.LocalEndpoint, IPEndPoint).Port))
        hilo.Join()
        relevo.Stop()

        Dim mti As String = Nothing
        Dim campos = Iso8583.Lee(respuesta, mti)
        Assert.Equal("0410", mti)
        Assert.Equal("123456", campos(11))
    End Sub
End Class
