' Sustitutos (stand-ins) de los emisores de recetas electrónicas que consulta la venta (cajFrmCapturaVentas):
' - Recetas Medired (BelvoVio.RecetasMediredWS.Pharmacy, SOAP): pharmacy(folio) devuelve un DataSet cuya primera
'   celda es la dirección de la receta, que este mismo servicio sirve como página (GET /receta/FOLIO).
' - Recetas SALUTIS: GET con usuario, password y recetaId, cuya página muestra la receta.
' Las recetas y la cuenta de SALUTIS vienen de Datos/Recetas.xml; un folio que el emisor no tiene da una página
' de receta no encontrada (404) y una cuenta incorrecta una de acceso denegado (401).
Imports System.Data
Imports System.Xml
Imports System.Xml.Linq

Module Recetas

    Private ReadOnly ldatos As XElement = XElement.Load(Path.Combine(CarpetaDatos, "Recetas.xml"))

    Public Sub AtenderMedired(ByVal contexto As HttpListenerContext)
        If contexto.Request.HttpMethod = "POST" AndAlso contexto.Request.Url.AbsolutePath.Equals("/pharmacy.asmx", StringComparison.OrdinalIgnoreCase) Then
            Dim peticion As XElement = OperacionSoap(contexto)
            Dim folio As String = Valor(peticion, "folio").Trim()
            Dim direccion As String = String.Format("http://{0}/receta/{1}", contexto.Request.Url.Authority, Uri.EscapeDataString(folio))
            Console.WriteLine("{0} Recetas Medired pharmacy({1}): {2}", Now.ToString("s"), folio, direccion)

            'El DataSet va como lo escribe un servicio ASMX: su esquema y su diffgram dentro del resultado
            Dim ds As New DataSet("NewDataSet")
            ds.Tables.Add("Receta").Columns.Add("url", GetType(String))
            ds.Tables(0).Rows.Add(direccion)
            Dim resultado As New XDocument
            Using escritor As XmlWriter = resultado.CreateWriter()
                escritor.WriteStartElement("pharmacyResult", "http://tempuri.org/")
                ds.WriteXmlSchema(escritor)
                ds.WriteXml(escritor, XmlWriteMode.DiffGram)
                escritor.WriteEndElement()
            End Using
            Dim ns As XNamespace = "http://tempuri.org/"
            ResponderSoap(contexto, New XElement(ns + "pharmacyResponse", resultado.Root))
        ElseIf contexto.Request.Url.AbsolutePath.StartsWith("/receta/") Then
            ResponderPagina(contexto, "MEDIRED", Uri.UnescapeDataString(contexto.Request.Url.AbsolutePath.Substring("/receta/".Length)))
        Else
            Responder(contexto, 404, "text/html; charset=utf-8", Html("Página no encontrada", ""))
        End If
    End Sub

    Public Sub AtenderSalutis(ByVal contexto As HttpListenerContext)
        If Not contexto.Request.Url.AbsolutePath.Equals("/RecetasServlet/GetRecetasServlet", StringComparison.OrdinalIgnoreCase) Then
            Responder(contexto, 404, "text/html; charset=utf-8", Html("Página no encontrada", ""))
            Exit Sub
        End If
        Dim consulta As Specialized.NameValueCollection = contexto.Request.QueryString
        Dim usuario As String = If(consulta("usuario"), "")
        Dim contrasena As String = If(consulta("password"), "")
        If Not ldatos.Elements("cuenta").Any(Function(c) c.@emisor = "SALUTIS" AndAlso c.@usuario = usuario AndAlso c.@contrasena = contrasena) Then
            Console.WriteLine("{0} Recetas SALUTIS: usuario {1} rechazado", Now.ToString("s"), usuario)
            Responder(contexto, 401, "text/html; charset=utf-8", Html("Acceso denegado", "<p>Usuario o contraseña incorrectos.</p>"))
            Exit Sub
        End If
        ResponderPagina(contexto, "SALUTIS", If(consulta("recetaId"), "").Trim())
    End Sub

    Private Sub ResponderPagina(ByVal contexto As HttpListenerContext, ByVal emisor As String, ByVal folio As String)
        Dim receta As XElement = ldatos.Elements("receta").FirstOrDefault(Function(r) r.@emisor = emisor AndAlso String.Equals(r.@folio, folio, StringComparison.OrdinalIgnoreCase))
        Console.WriteLine("{0} Recetas {1}: receta {2} {3}", Now.ToString("s"), emisor, folio, If(receta Is Nothing, "no encontrada", "servida"))
        If receta Is Nothing Then
            Responder(contexto, 404, "text/html; charset=utf-8", Html("Receta no encontrada", "<p>No existe la receta con folio " & WebUtility.HtmlEncode(folio) & " en " & emisor & ".</p>"))
            Exit Sub
        End If

        Dim cuerpo As New StringBuilder
        For Each dato As String() In New String()() {New String() {"Emisor", emisor}, New String() {"Fecha", receta.@fecha}, New String() {"Médico", receta.@medico}, _
                                                     New String() {"Cédula profesional", receta.@cedula}, New String() {"Paciente", receta.@paciente}}
            cuerpo.AppendFormat("<p><b>{0}:</b> {1}</p>", dato(0), WebUtility.HtmlEncode(dato(1)))
        Next
        cuerpo.Append("<table border=""1""><tr><th>Cantidad</th><th>Medicamento</th><th>Indicación</th></tr>")
        For Each medicamento As XElement In receta.Elements("medicamento")
            cuerpo.AppendFormat("<tr><td>{0}</td><td>{1}</td><td>{2}</td></tr>", medicamento.@cantidad, WebUtility.HtmlEncode(medicamento.Value), WebUtility.HtmlEncode(medicamento.@indicacion))
        Next
        cuerpo.Append("</table>")
        Responder(contexto, 200, "text/html; charset=utf-8", Html("Receta electrónica " & receta.@folio, cuerpo.ToString()))
    End Sub

End Module
