' Sustituto (stand-in) del servicio web del programa de beneficios Círculo de la Salud, que aquí no existe; lo
' llaman la venta (cajFrmCapturaVentas) y su pantalla de programas de beneficios por el cliente SOAP
' BelvoVio.CirculoDeLaSaludWS.WSCirculodelaSalud de 012. Escucha en http://127.0.0.1:8105/ (otro puerto como
' primer argumento; otro archivo de datos como segundo) y contesta por SOAP 1.1 las operaciones de la clase
' Servicio, y sólo ésas: cada petición se lee y cada respuesta se escribe con los tipos del propio cliente, con
' los nombres y espacios de nombres que dan sus atributos. Una operación que no atiende recibe un SOAP Fault.
Imports System.IO
Imports System.Net
Imports System.Reflection
Imports System.Text
Imports System.Xml
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization
Imports BelvoVio.CirculoDeLaSaludWS

Module Principal

    Private Const EspacioSoap As String = "http://schemas.xmlsoap.org/soap/envelope/"

    'Serializadores de la petición (0) y la respuesta (1) de cada operación
    Private ReadOnly lSerializadores As New Dictionary(Of String, XmlSerializer())

    Sub Main(ByVal args() As String)
        Dim puerto As Integer = If(args.Length > 0, CInt(args(0)), 8105)
        Dim datos As String = If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Datos", "CirculoDeLaSalud.xml"))
        Dim servicio As New Servicio(datos)

        Dim escucha As New HttpListener
        escucha.Prefixes.Add(String.Format("http://127.0.0.1:{0}/", puerto))
        escucha.Start()
        Console.WriteLine("Círculo de la Salud (sustituto) en http://127.0.0.1:{0}/ con {1}", puerto, datos)

        'Una petición a la vez: el almacén del servicio no se comparte entre hilos
        While True
            Atender(escucha.GetContext(), servicio)
        End While
    End Sub

    Private Sub Atender(ByVal contexto As HttpListenerContext, ByVal servicio As Servicio)
        Dim nombre As String = ""
        Dim respuesta As New MemoryStream
        Try
            Dim sobre As New XmlDocument
            sobre.Load(contexto.Request.InputStream)
            Dim peticion As XmlElement = sobre.DocumentElement.Item("Body", EspacioSoap).ChildNodes.OfType(Of XmlElement)().First()
            nombre = peticion.LocalName
            Dim operacion As MethodInfo = GetType(Servicio).GetMethod(nombre, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly)
            If operacion Is Nothing Then Throw New NotSupportedException("Operación no disponible en el sustituto: " & nombre)

            Dim serializadores As XmlSerializer() = SerializadoresDe(nombre)
            Dim argumentos As Object() = CType(serializadores(0).Deserialize(New XmlNodeReader(peticion)), Object())
            Dim resultado As Object = operacion.Invoke(servicio, argumentos)
            Console.WriteLine("{0} {1}", Now.ToString("s"), nombre)

            Using escritor As XmlWriter = XmlWriter.Create(respuesta, New XmlWriterSettings With {.Encoding = New UTF8Encoding(False)})
                escritor.WriteStartElement("soap", "Envelope", EspacioSoap)
                escritor.WriteStartElement("Body", EspacioSoap)
                serializadores(1).Serialize(escritor, New Object() {resultado})
                escritor.WriteEndElement()
                escritor.WriteEndElement()
            End Using
            Enviar(contexto, 200, respuesta.ToArray())
        Catch ex As Exception
            If TypeOf ex Is TargetInvocationException Then ex = ex.InnerException
            Console.WriteLine("{0} {1}: error: {2}", Now.ToString("s"), nombre, ex.Message)
            Dim falla As String = "<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""" & EspacioSoap & """><soap:Body><soap:Fault>" & _
                "<faultcode>soap:Server</faultcode><faultstring>" & Global.System.Security.SecurityElement.Escape(ex.Message) & "</faultstring></soap:Fault></soap:Body></soap:Envelope>"
            Enviar(contexto, 500, Encoding.UTF8.GetBytes(falla))
        End Try
    End Sub

    Private Sub Enviar(ByVal contexto As HttpListenerContext, ByVal estado As Integer, ByVal datos As Byte())
        Try
            contexto.Response.StatusCode = estado
            contexto.Response.ContentType = "text/xml; charset=utf-8"
            contexto.Response.ContentLength64 = datos.Length
            contexto.Response.OutputStream.Write(datos, 0, datos.Length)
            contexto.Response.Close()
        Catch ex As Exception
            Console.WriteLine("{0} no se pudo responder: {1}", Now.ToString("s"), ex.Message)
        End Try
    End Sub

    'Los mensajes de una operación como los arma el cliente (SOAP document/literal, envuelto): el elemento de la
    'operación con un hijo por parámetro, y la respuesta OperacionResponse con su OperacionResult
    Private Function SerializadoresDe(ByVal nombre As String) As XmlSerializer()
        If Not lSerializadores.ContainsKey(nombre) Then
            Dim metodo As MethodInfo = GetType(WSCirculodelaSalud).GetMethod(nombre)
            Dim atributo As SoapDocumentMethodAttribute = metodo.GetCustomAttributes(GetType(SoapDocumentMethodAttribute), False).Cast(Of SoapDocumentMethodAttribute)().First()
            Dim importador As New XmlReflectionImporter()
            Dim entrada As XmlReflectionMember() = metodo.GetParameters().Select(Function(p) New XmlReflectionMember With {.MemberName = p.Name, .MemberType = p.ParameterType}).ToArray()
            Dim salida As XmlReflectionMember() = {New XmlReflectionMember With {.MemberName = nombre & "Result", .MemberType = metodo.ReturnType}}
            lSerializadores(nombre) = XmlSerializer.FromMappings(New XmlMapping() { _
                importador.ImportMembersMapping(nombre, atributo.RequestNamespace, entrada, True), _
                importador.ImportMembersMapping(nombre & "Response", atributo.ResponseNamespace, salida, True)})
        End If
        Return lSerializadores(nombre)
    End Function

End Module
