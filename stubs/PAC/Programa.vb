' Sustituto (stand-in) de los proveedores de timbrado (PAC) que llama 005 (SyteTia): Buzón Fiscal
' (timbradoCFD y la cancelación cancelaCFDi del servicio corporativo), PAX (fnEnviarXML, fnCancelarXML y
' fnValidaXML, de producción y de pruebas), Edicom (getCfdi, getCfdiTest, cancelaCFDi) y Axosnet
' (ConsigueTokenServicio, ValidaTokenTransaccional, TimbradoNoSap, ObtenerComprobante, CancelacionTimbrado).
' Un solo programa escucha en las direcciones del ajuste Prefijos y atiende cada operación por el elemento
' del cuerpo SOAP que le llega. El timbrado de verdad lo hace Timbrador.
Imports System.Configuration
Imports System.Net

Module Programa

    Public Const NS_SOAP As String = "http://schemas.xmlsoap.org/soap/envelope/"

    Sub Main()
        Dim ajustes As Specialized.NameValueCollection = ConfigurationManager.AppSettings
        Dim carpeta As String = ajustes("Carpeta")
        If String.IsNullOrEmpty(carpeta) Then carpeta = AppDomain.CurrentDomain.BaseDirectory
        Dim timbrador As New Timbrador(carpeta, ajustes("RutaOpenSSL"))
        Dim atencion As New Proveedores(timbrador, ajustes("Usuario"), ajustes("Contrasena"), ajustes("ClaveAxosnet"))

        Dim escucha As New HttpListener()
        For Each prefijo As String In ajustes("Prefijos").Split(New Char() {";"c}, StringSplitOptions.RemoveEmptyEntries)
            escucha.Prefixes.Add(prefijo.Trim())
        Next
        escucha.Start()
        Console.WriteLine("PAC sustituto en {0}; certificado {1}; timbres en {2}", ajustes("Prefijos"), timbrador.NoCertificado, carpeta)

        While True
            Atender(escucha.GetContext(), atencion)
        End While
    End Sub

    ''' <summary>
    ''' Lee el sobre SOAP, pasa el elemento del cuerpo a Proveedores y escribe su respuesta; lo que
    ''' Proveedores lanza sale como SOAP Fault (HTTP 500).
    ''' </summary>
    Private Sub Atender(ByVal contexto As HttpListenerContext, ByVal atencion As Proveedores)
        Dim cuerpo As String
        Dim estado As Integer = 200
        Dim operacion As String = "?"
        Try
            Dim sobre As New XmlDocument()
            sobre.Load(contexto.Request.InputStream)
            Dim nombres As New XmlNamespaceManager(sobre.NameTable)
            nombres.AddNamespace("soap", NS_SOAP)
            Dim elemento As XmlElement = CType(sobre.SelectSingleNode("/soap:Envelope/soap:Body/*", nombres), XmlElement)
            If elemento Is Nothing Then Throw New ArgumentException("La solicitud no trae cuerpo SOAP")
            operacion = elemento.LocalName
            cuerpo = atencion.Atender(elemento)
        Catch ex As Exception
            estado = 500
            cuerpo = "<soap:Fault><faultcode>soap:" & If(TypeOf ex Is ErrorPAC, "Client", "Server") & "</faultcode>" &
                     "<faultstring>" & Global.System.Security.SecurityElement.Escape(ex.Message) & "</faultstring><detail /></soap:Fault>"
        End Try
        Console.WriteLine("{0} {1} {2}: {3}", Now.ToString("s"), contexto.Request.Url.Port, operacion, If(estado = 200, "atendida", "falla"))
        Try
            Dim datos As Byte() = Encoding.UTF8.GetBytes("<?xml version=""1.0"" encoding=""utf-8""?>" &
                "<soap:Envelope xmlns:soap=""" & NS_SOAP & """><soap:Body>" & cuerpo & "</soap:Body></soap:Envelope>")
            contexto.Response.StatusCode = estado
            contexto.Response.ContentType = "text/xml; charset=utf-8"
            contexto.Response.ContentLength64 = datos.Length
            contexto.Response.OutputStream.Write(datos, 0, datos.Length)
            contexto.Response.Close()
        Catch ex As Exception
            Console.WriteLine("error al responder: {0}", ex.Message)
        End Try
    End Sub

End Module
