' Sustituto (stand-in) de cuatro servicios externos que alcanzan la venta y el catálogo de 012, que aquí no
' existen: No Más Tickets (ticket digital, SOAP), Recetas Medired (SOAP), Recetas SALUTIS (página por GET) y la
' consulta de medicamentos de 008 (Vademecum, HTTP con XML). Cada uno escucha en su puerto de 127.0.0.1 (App.config)
' y trabaja sobre sus propios datos (Datos/*.xml). Esta parte arranca los cuatro y reparte las peticiones.
Imports System.Configuration
Imports System.Threading
Imports System.Xml.Linq

Module Principal

    Public ReadOnly CarpetaDatos As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Datos")

    Sub Main()
        Escuchar("PuertoNoMasTickets", "No Más Tickets", AddressOf NoMasTickets.Atender)
        Escuchar("PuertoRecetasMedired", "Recetas Medired", AddressOf Recetas.AtenderMedired)
        Escuchar("PuertoRecetasSALUTIS", "Recetas SALUTIS", AddressOf Recetas.AtenderSalutis)
        Escuchar("PuertoVademecum", "Vademecum", AddressOf Vademecum.Atender)
    End Sub

    'Un hilo por servicio; cada petición se atiende completa antes de la siguiente
    Private Sub Escuchar(ByVal ajuste As String, ByVal nombre As String, ByVal atender As Action(Of HttpListenerContext))
        Dim puerto As Integer = CInt(ConfigurationManager.AppSettings(ajuste))
        Dim escucha As New HttpListener
        escucha.Prefixes.Add(String.Format("http://127.0.0.1:{0}/", puerto))
        escucha.Start()
        Console.WriteLine("{0} (sustituto) en http://127.0.0.1:{1}/", nombre, puerto)

        Dim hilo As New Thread(Sub()
                                   While True
                                       Dim contexto As HttpListenerContext = escucha.GetContext()
                                       Try
                                           atender(contexto)
                                       Catch ex As Exception
                                           Console.WriteLine("{0} {1}: error: {2}", Now.ToString("s"), nombre, ex.Message)
                                           Try
                                               Responder(contexto, 500, "text/plain; charset=utf-8", ex.Message)
                                           Catch
                                           End Try
                                       End Try
                                   End While
                               End Sub)
        hilo.Start()
    End Sub

    Public Sub Responder(ByVal contexto As HttpListenerContext, ByVal estado As Integer, ByVal tipo As String, ByVal texto As String)
        Dim datos As Byte() = Encoding.UTF8.GetBytes(texto)
        contexto.Response.StatusCode = estado
        contexto.Response.ContentType = tipo
        contexto.Response.ContentLength64 = datos.Length
        contexto.Response.OutputStream.Write(datos, 0, datos.Length)
        contexto.Response.Close()
    End Sub

    'Cuerpo SOAP 1.1 de una petición: el elemento de la operación (primer hijo de Body)
    Public Function OperacionSoap(ByVal contexto As HttpListenerContext) As XElement
        Using lector As New StreamReader(contexto.Request.InputStream, Encoding.UTF8)
            Dim sobre As XDocument = XDocument.Parse(lector.ReadToEnd())
            Return sobre.Root.Elements().First(Function(e) e.Name.LocalName = "Body").Elements().First()
        End Using
    End Function

    'Valor de un hijo por su nombre local ("" si no viene o viene nulo)
    Public Function Valor(ByVal elemento As XElement, ByVal nombre As String) As String
        Dim hijo As XElement = elemento.Elements().FirstOrDefault(Function(e) e.Name.LocalName = nombre)
        Return If(hijo Is Nothing, "", hijo.Value)
    End Function

    Public Sub ResponderSoap(ByVal contexto As HttpListenerContext, ByVal respuesta As XElement)
        Dim soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
        Dim sobre As New XElement(soap + "Envelope", New XAttribute(XNamespace.Xmlns + "s", soap), New XElement(soap + "Body", respuesta))
        Responder(contexto, 200, "text/xml; charset=utf-8", sobre.ToString(SaveOptions.DisableFormatting))
    End Sub

    Public Function Html(ByVal titulo As String, ByVal cuerpo As String) As String
        Return "<!DOCTYPE html><html><head><meta charset=""utf-8""><title>" & WebUtility.HtmlEncode(titulo) & "</title></head><body>" & _
            "<h1>" & WebUtility.HtmlEncode(titulo) & "</h1>" & cuerpo & "</body></html>"
    End Function

End Module
