' Sustituto (stand-in) del servicio web de actualizaciones wsActualizacion.asmx (SOAP 1.1, documento/literal,
' espacio de nombres http://belvovio.torvavan.com.mx/): recibe cada petición por HTTP en la dirección del
' ajuste Direccion, la lee con los tipos del propio cliente (ActualizacionWS de 013) y la contesta con el
' método del mismo nombre de wsActualizacion, serializado igual que lo lee el cliente. La cabecera
' LoginInfo (número de licencia) se devuelve como llegó. Un error del método va como SOAP Fault.
Imports System.IO
Imports System.Net
Imports System.Reflection
Imports System.Text
Imports System.Threading
Imports System.Xml
Imports System.Xml.Serialization

Public Class Servidor

    Private Const NS_SERVICIO As String = "http://belvovio.torvavan.com.mx/"
    Private Const NS_SOAP As String = "http://schemas.xmlsoap.org/soap/envelope/"

    ' Una operación: el método y los serializadores de su petición y de su respuesta
    Private Class Operacion
        Public Metodo As MethodInfo
        Public Peticion As XmlSerializer
        Public Respuesta As XmlSerializer
    End Class

    Private ReadOnly lEscucha As New HttpListener
    Private ReadOnly lServicio As wsActualizacion
    Private ReadOnly lOperaciones As New Dictionary(Of String, Operacion)
    Private ReadOnly lCabecera As New XmlSerializer(GetType(ActualizacionWS.LoginInfo))

    Public Sub New(ByVal direccion As String, ByVal carpeta As String)
        lServicio = New wsActualizacion(carpeta)
        Dim importador As New XmlReflectionImporter()
        For Each metodo As MethodInfo In GetType(wsActualizacion).GetMethods(BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly)
            Dim entrada As New List(Of XmlReflectionMember)
            Dim salida As New List(Of XmlReflectionMember)
            salida.Add(Miembro(metodo.Name & "Result", metodo.ReturnType, metodo.ReturnTypeCustomAttributes))
            For Each parametro As ParameterInfo In metodo.GetParameters()
                Dim tipo As Type = If(parametro.ParameterType.IsByRef, parametro.ParameterType.GetElementType(), parametro.ParameterType)
                entrada.Add(Miembro(parametro.Name, tipo, parametro))
                If parametro.ParameterType.IsByRef Then salida.Add(Miembro(parametro.Name, tipo, parametro))
            Next
            Dim mapas() As XmlMapping = {importador.ImportMembersMapping(metodo.Name, NS_SERVICIO, entrada.ToArray(), True), _
                                          importador.ImportMembersMapping(metodo.Name & "Response", NS_SERVICIO, salida.ToArray(), True)}
            Dim serializadores() As XmlSerializer = XmlSerializer.FromMappings(mapas)
            lOperaciones(metodo.Name) = New Operacion With {.Metodo = metodo, .Peticion = serializadores(0), .Respuesta = serializadores(1)}
        Next
        lEscucha.Prefixes.Add(direccion)
    End Sub

    Private Shared Function Miembro(ByVal nombre As String, ByVal tipo As Type, ByVal atributos As ICustomAttributeProvider) As XmlReflectionMember
        Return New XmlReflectionMember With {.MemberName = nombre, .MemberType = tipo, .XmlAttributes = New XmlAttributes(atributos)}
    End Function

    Public Sub Iniciar()
        lEscucha.Start()
        Dim hilo As New Thread(AddressOf Escuchar)
        hilo.IsBackground = True
        hilo.Start()
    End Sub

    Public Sub Detener()
        lActivo = False
        lEscucha.Close()
    End Sub

    Private lActivo As Boolean = True

    Private Sub Escuchar()
        While lActivo
            Try
                Dim contexto As HttpListenerContext = lEscucha.GetContext()
                ThreadPool.QueueUserWorkItem(Sub() Atender(contexto))
            Catch ex As Exception
                If lActivo Then Console.WriteLine("error al recibir: {0}", ex.Message)
            End Try
        End While
    End Sub

    Private Sub Atender(ByVal contexto As HttpListenerContext)
        Dim nombre As String = ""
        Dim cabecera As ActualizacionWS.LoginInfo = Nothing
        Dim respuesta As New MemoryStream
        Dim escritor As XmlWriter = XmlWriter.Create(respuesta, New XmlWriterSettings With {.Encoding = New UTF8Encoding(False)})
        escritor.WriteStartDocument()
        escritor.WriteStartElement("soap", "Envelope", NS_SOAP)
        escritor.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
        escritor.WriteAttributeString("xmlns", "xsd", Nothing, "http://www.w3.org/2001/XMLSchema")
        Try
            Dim documento As New XmlDocument
            documento.Load(contexto.Request.InputStream)
            Dim nodoCabecera As XmlElement = documento.DocumentElement("Header", NS_SOAP)
            If nodoCabecera IsNot Nothing AndAlso nodoCabecera("LoginInfo", "http://belvovio.example/") IsNot Nothing Then
                cabecera = CType(lCabecera.Deserialize(New XmlNodeReader(nodoCabecera("LoginInfo", "http://belvovio.example/"))), ActualizacionWS.LoginInfo)
            End If
            Dim cuerpo As XmlElement = documento.DocumentElement("Body", NS_SOAP)
            Dim envoltura As XmlElement = cuerpo.ChildNodes.OfType(Of XmlElement)().First()
            nombre = envoltura.LocalName
            Dim operacion As Operacion = Nothing
            If Not lOperaciones.TryGetValue(nombre, operacion) Then Throw New InvalidOperationException("Operación desconocida: " & nombre)

            Dim argumentos() As Object = CType(operacion.Peticion.Deserialize(New XmlNodeReader(envoltura)), Object())
            Dim resultado As Object = operacion.Metodo.Invoke(lServicio, argumentos)
            Dim valores As New List(Of Object) From {resultado}
            Dim parametros() As ParameterInfo = operacion.Metodo.GetParameters()
            For i As Integer = 0 To parametros.Length - 1
                If parametros(i).ParameterType.IsByRef Then valores.Add(argumentos(i))
            Next

            If cabecera IsNot Nothing Then
                escritor.WriteStartElement("Header", NS_SOAP)
                lCabecera.Serialize(escritor, cabecera)
                escritor.WriteEndElement()
            End If
            escritor.WriteStartElement("Body", NS_SOAP)
            operacion.Respuesta.Serialize(escritor, valores.ToArray())
            escritor.WriteEndElement()
            Console.WriteLine("{0} {1}: atendida", Now.ToString("s"), nombre)
        Catch ex As Exception
            Dim causa As Exception = If(TypeOf ex Is TargetInvocationException AndAlso ex.InnerException IsNot Nothing, ex.InnerException, ex)
            Console.WriteLine("{0} {1}: error {2}", Now.ToString("s"), nombre, causa.Message)
            respuesta.SetLength(0)
            escritor = XmlWriter.Create(respuesta, New XmlWriterSettings With {.Encoding = New UTF8Encoding(False)})
            escritor.WriteStartElement("soap", "Envelope", NS_SOAP)
            escritor.WriteStartElement("Body", NS_SOAP)
            escritor.WriteStartElement("Fault", NS_SOAP)
            escritor.WriteElementString("faultcode", "soap:Server")
            escritor.WriteElementString("faultstring", causa.Message)
            escritor.WriteEndElement()
            escritor.WriteEndElement()
            contexto.Response.StatusCode = 500
        End Try
        escritor.WriteEndElement()
        escritor.Flush()
        Try
            contexto.Response.ContentType = "text/xml; charset=utf-8"
            contexto.Response.ContentLength64 = respuesta.Length
            respuesta.WriteTo(contexto.Response.OutputStream)
            contexto.Response.Close()
        Catch ex As Exception
            Console.WriteLine("error al responder: {0}", ex.Message)
        End Try
    End Sub

End Class
