' Sustituto (stand-in) de los proveedores SOAP de servicios electrónicos que llama
' ModuloVentas.ServiciosElectronicos (011): 3V Digital (ServiceVYB), ServyTAE (ServicePEP), Datalogic
' (PxUniversal, con credenciales HTTP y campos cifrados con PXSecurity) y Prepago (wsTransactions).
' Escucha en 127.0.0.1 en los puertos del ajuste Puertos y atiende cada petición según el espacio de
' nombres de su operación; cada proveedor trabaja sobre su almacén (Almacen.xml) y registra en memoria
' lo que autoriza.
Imports System.Threading

Public Module Programa

    Private digital3V As Recargas
    Private servyTAE As Recargas
    Private pxUniversal As Datalogic
    Private wsPrepago As Prepago

    Public Sub Main(ByVal argumentos As String())
        Dim carpeta As String = AppDomain.CurrentDomain.BaseDirectory
        Dim archivo As String = If(Configuration.ConfigurationManager.AppSettings("Almacen"), "Almacen.xml")
        Dim almacen As XElement = XDocument.Load(IO.Path.Combine(carpeta, archivo)).Root
        digital3V = New Recargas(Recargas.NsDigital3V, almacen.Element("digital3v"))
        servyTAE = New Recargas(Recargas.NsServyTAE, almacen.Element("servytae"))
        pxUniversal = New Datalogic(almacen.Element("datalogic"))
        wsPrepago = New Prepago(almacen.Element("prepago"))

        Dim escucha As New HttpListener
        For Each puerto As String In If(Configuration.ConfigurationManager.AppSettings("Puertos"), "8101,8102,8103,8104").Split(","c)
            escucha.Prefixes.Add(String.Format("http://127.0.0.1:{0}/", puerto.Trim))
        Next
        escucha.Start()
        Console.WriteLine("Proveedores SOAP de servicios electrónicos (sustituto) en {0}", String.Join(" ", escucha.Prefixes))
        Do
            Dim contexto As HttpListenerContext = escucha.GetContext()
            ThreadPool.QueueUserWorkItem(Sub() Atiende(contexto))
        Loop
    End Sub

    Private Sub Atiende(ByVal contexto As HttpListenerContext)
        Try
            Dim cuerpo As String
            Using lector As New IO.StreamReader(contexto.Request.InputStream, Encoding.UTF8)
                cuerpo = lector.ReadToEnd()
            End Using
            Dim operacion As XElement = XDocument.Parse(cuerpo).Root.Element(Soap.NsSobre + "Body").Elements.First
            Dim respuesta As XElement
            Select Case operacion.Name.NamespaceName
                Case Recargas.NsDigital3V
                    respuesta = digital3V.Atiende(operacion)
                Case Recargas.NsServyTAE
                    respuesta = servyTAE.Atiende(operacion)
                Case Datalogic.Ns
                    Dim usuario As String = pxUniversal.Autentica(contexto.Request.Headers("Authorization"))
                    If usuario Is Nothing Then
                        Console.WriteLine("{0} Datalogic {1}: sin credenciales o no válidas (401)", Now.ToString("s"), operacion.Name.LocalName)
                        contexto.Response.AddHeader("WWW-Authenticate", "Basic realm=""pxUniversal""")
                        Escribe(contexto, 401, Encoding.UTF8.GetBytes("Acceso denegado"))
                        Return
                    End If
                    respuesta = pxUniversal.Atiende(operacion, usuario)
                Case Prepago.Ns
                    respuesta = wsPrepago.Atiende(operacion)
                Case Else
                    Throw New ArgumentException("Operación desconocida: " & operacion.Name.ToString)
            End Select
            Escribe(contexto, 200, Soap.Sobre(respuesta))
        Catch ex As Exception
            Console.WriteLine("{0} falla: {1}", Now.ToString("s"), ex.Message)
            Try
                Escribe(contexto, 500, Soap.Falla(ex.Message))
            Catch
            End Try
        End Try
    End Sub

    Private Sub Escribe(ByVal contexto As HttpListenerContext, ByVal estado As Integer, ByVal datos As Byte())
        contexto.Response.StatusCode = estado
        contexto.Response.ContentType = "text/xml; charset=utf-8"
        contexto.Response.ContentLength64 = datos.Length
        contexto.Response.OutputStream.Write(datos, 0, datos.Length)
        contexto.Response.Close()
    End Sub

End Module

''' <summary>
''' Sobre SOAP 1.1 de las respuestas y de las fallas.
''' </summary>
Public Module Soap
    Public ReadOnly NsSobre As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    Public ReadOnly NsXsi As XNamespace = "http://www.w3.org/2001/XMLSchema-instance"
    Public ReadOnly NsXsd As XNamespace = "http://www.w3.org/2001/XMLSchema"
    Public ReadOnly Invariante As CultureInfo = CultureInfo.InvariantCulture

    Public Function Sobre(ByVal contenido As XElement) As Byte()
        Dim sobreSoap As New XElement(NsSobre + "Envelope",
                                      New XAttribute(XNamespace.Xmlns + "soap", NsSobre.NamespaceName),
                                      New XAttribute(XNamespace.Xmlns + "xsi", NsXsi.NamespaceName),
                                      New XAttribute(XNamespace.Xmlns + "xsd", NsXsd.NamespaceName),
                                      New XElement(NsSobre + "Body", contenido))
        Return Encoding.UTF8.GetBytes("<?xml version=""1.0"" encoding=""utf-8""?>" & sobreSoap.ToString(SaveOptions.DisableFormatting))
    End Function

    Public Function Falla(ByVal mensaje As String) As Byte()
        Return Sobre(New XElement(NsSobre + "Fault", New XElement("faultcode", "soap:Server"), New XElement("faultstring", mensaje)))
    End Function

    ''' <summary>Texto del parámetro de la operación ("" si no viene).</summary>
    Public Function Parametro(ByVal operacion As XElement, ByVal nombre As String) As String
        Dim elemento As XElement = operacion.Element(operacion.Name.Namespace + nombre)
        Return If(elemento Is Nothing, "", elemento.Value.Trim)
    End Function

    ''' <summary>Importe escrito con separador de miles o sin él ("1,234.50", "100"); Nothing si no es número.</summary>
    Public Function Importe(ByVal texto As String) As Decimal?
        Dim valor As Decimal
        If Decimal.TryParse(texto.Replace(",", ""), NumberStyles.Number, Invariante, valor) Then Return valor
        Return Nothing
    End Function

    Public Function EsTelefono(ByVal numero As String) As Boolean
        Return numero.Length = 10 AndAlso numero.All(AddressOf Char.IsDigit)
    End Function
End Module
