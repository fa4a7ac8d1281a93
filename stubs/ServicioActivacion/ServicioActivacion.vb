' Sustituto (stand-in) del servicio web de activación de licencias (SOAP, contrato IContrato) que usa
' solmeLia.ServicioActivacion.Service1. Escucha en esta máquina (http://127.0.0.1:8096/ por omisión,
' la dirección del ajuste solmeLia_ServicioActivacion_Service1) y RECHAZA SIEMPRE: toda operación
' (activar, registrar, revocar, actualizar, datos del servidor, verificar) recibe un SOAP Fault.
' No activa, no registra y no entrega licencias. Un GET sencillo (la prueba de conexión HayConexion del
' programa, ajuste BelvoVio_PruebaConexion) recibe una página breve: el servicio está en línea.
Imports System.IO
Imports System.Net
Imports System.Text

Module ServicioActivacion

    Sub Main(ByVal args() As String)
        Dim puerto As Integer = 8096
        If args.Length > 0 Then puerto = CInt(args(0))

        Dim escucha As New HttpListener
        escucha.Prefixes.Add(String.Format("http://127.0.0.1:{0}/", puerto))
        escucha.Start()
        Console.WriteLine("Servicio de activación sustituto en http://127.0.0.1:{0}/ (rechaza toda solicitud)", puerto)

        While True
            Dim contexto As HttpListenerContext = escucha.GetContext()
            Try
                If contexto.Request.HttpMethod = "GET" Then
                    Console.WriteLine("{0} GET {1}: en línea", Now.ToString("s"), contexto.Request.Url.AbsolutePath)
                    Dim pagina As Byte() = Encoding.UTF8.GetBytes("Servicio de activación sustituto: en línea; rechaza toda solicitud.")
                    contexto.Response.ContentType = "text/plain; charset=utf-8"
                    contexto.Response.OutputStream.Write(pagina, 0, pagina.Length)
                    contexto.Response.Close()
                    Continue While
                End If
                Dim accion As String = If(contexto.Request.Headers("SOAPAction"), "").Trim(""""c)
                Dim operacion As String = accion.Substring(accion.LastIndexOf("/"c) + 1)
                Console.WriteLine("{0} {1}: rechazada", Now.ToString("s"), operacion)

                Dim respuesta As String = _
                    "<?xml version=""1.0"" encoding=""utf-8""?>" & _
                    "<s:Envelope xmlns:s=""http://schemas.xmlsoap.org/soap/envelope/""><s:Body><s:Fault>" & _
                    "<faultcode>s:Client</faultcode>" & _
                    "<faultstring>" & Global.System.Security.SecurityElement.Escape(String.Format("{0}: solicitud rechazada por el servicio de activación (sustituto)", operacion)) & "</faultstring>" & _
                    "</s:Fault></s:Body></s:Envelope>"
                Dim datos As Byte() = Encoding.UTF8.GetBytes(respuesta)
                contexto.Response.StatusCode = 500
                contexto.Response.ContentType = "text/xml; charset=utf-8"
                contexto.Response.ContentLength64 = datos.Length
                contexto.Response.OutputStream.Write(datos, 0, datos.Length)
                contexto.Response.Close()
            Catch ex As Exception
                Console.WriteLine("error al responder: {0}", ex.Message)
            End Try
        End While
    End Sub

End Module
