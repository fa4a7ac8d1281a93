' Sustituto (stand-in) de la consulta de medicamentos que usa ModuloCatalogos.Vademecum (008) desde
' catFrmConsultaVademecum: HTTP GET con XML en .../wsMobile.svc/OPERACION/{usuario sistema}/{contraseña}/{usuario}/
' {contraseña}[/{texto}/{2}]. validacredencialesX revisa la cuenta (Codigo 1 aceptada, 0 rechazada, con su Mensaje);
' las búsquedas por marca, principio activo, indicación, contraindicación e interacción filtran los medicamentos de
' Datos/Vademecum.xml y los devuelven con los elementos "a:" que lee el cliente. Una cuenta incorrecta en una
' búsqueda recibe 401.
Imports System.Globalization
Imports System.Xml.Linq

Module Vademecum

    Private ReadOnly ldatos As XElement = XElement.Load(Path.Combine(CarpetaDatos, "Vademecum.xml"))
    Private ReadOnly a As XNamespace = "http://schemas.datacontract.org/2004/07/wsMobile"

    Public Sub Atender(ByVal contexto As HttpListenerContext)
        'Los segmentos de la dirección, sin escapes ni las llaves con que el cliente los envuelve
        Dim segmentos As List(Of String) = contexto.Request.RawUrl.Split("?"c)(0).Split("/"c).Select(Function(s) Uri.UnescapeDataString(s).Trim("{"c, "}"c)).ToList()
        Dim inicio As Integer = segmentos.FindIndex(Function(s) s.Equals("wsMobile.svc", StringComparison.OrdinalIgnoreCase)) + 1
        If inicio = 0 OrElse segmentos.Count < inicio + 5 Then
            Responder(contexto, 404, "text/plain; charset=utf-8", "Operación no encontrada")
            Exit Sub
        End If
        Dim operacion As String = segmentos(inicio)
        Dim cuenta As XElement = ldatos.Element("cuenta")
        Dim aceptada As Boolean = cuenta.@usuarioSistema = segmentos(inicio + 1) AndAlso cuenta.@contrasenaSistema = segmentos(inicio + 2) _
            AndAlso cuenta.@usuario = segmentos(inicio + 3) AndAlso cuenta.@contrasena = segmentos(inicio + 4)
        Dim texto As String = If(segmentos.Count > inicio + 5, segmentos(inicio + 5), "")
        Console.WriteLine("{0} Vademecum {1} '{2}': cuenta {3}", Now.ToString("s"), operacion, texto, If(aceptada, "aceptada", "rechazada"))

        Dim resultado As New List(Of XElement)
        If operacion.Equals("validacredencialesX", StringComparison.OrdinalIgnoreCase) Then
            operacion = "ValidaCredencialesX"
            resultado.Add(New XElement(a + "Codigo", If(aceptada, 1, 0)))
            resultado.Add(New XElement(a + "Mensaje", If(aceptada, "Credenciales válidas", "Usuario o contraseña incorrectos")))
        ElseIf Not aceptada Then
            Responder(contexto, 401, "text/plain; charset=utf-8", "Usuario o contraseña incorrectos")
            Exit Sub
        Else
            Select Case operacion
                Case "GetMarcaListX"
                    resultado.AddRange(Buscar(texto, "Product", Function(m) m.@marca))
                Case "GetPrincipioXmarcaListX"
                    resultado.AddRange(Buscar(texto, "PrincipioActivo", Function(m) m.Element("ingredientes").Value))
                Case "GetIndicacionXmarcaListX"
                    resultado.AddRange(Buscar(texto, "Indicacion", Function(m) m.Element("indicaciones").Value))
                Case "GetContraIndicacionXmarcaListX"
                    resultado.AddRange(Buscar(texto, "ContraIndicacion", Function(m) m.Element("contraindicaciones").Value))
                Case "GetInteraccionXmarcaListX"
                    'Las interacciones de los medicamentos cuya marca o principio activo tiene el texto
                    For Each medicamento As XElement In ldatos.Elements("medicamento").Where(Function(m) Contiene(m.@marca, texto) OrElse Contiene(m.Element("ingredientes").Value, texto))
                        For Each interaccion As XElement In medicamento.Elements("interaccion")
                            resultado.Add(New XElement(a + "Interaccion", New XElement(a + "NOMBRECOMERCIAL", medicamento.@marca), New XElement(a + "LSINTERACCION", interaccion.Value)))
                        Next
                    Next
                Case Else
                    Responder(contexto, 404, "text/plain; charset=utf-8", "Operación no encontrada: " & operacion)
                    Exit Sub
            End Select
        End If

        Dim ns As XNamespace = "http://tempuri.org/"
        Dim respuesta As New XElement(ns + (operacion & "Response"), _
            New XElement(ns + (operacion & "Result"), New XAttribute(XNamespace.Xmlns + "a", a), resultado))
        Responder(contexto, 200, "application/xml; charset=utf-8", respuesta.ToString(SaveOptions.DisableFormatting))
    End Sub

    'Los medicamentos cuyo campo tiene el texto, cada uno con todos sus datos bajo el elemento de la búsqueda
    Private Function Buscar(ByVal texto As String, ByVal elemento As String, ByVal campo As Func(Of XElement, String)) As IEnumerable(Of XElement)
        Return ldatos.Elements("medicamento").Where(Function(m) Contiene(campo(m), texto)).Select(Function(m) _
            New XElement(a + elemento, _
                New XElement(a + "CLASIFICACIONSSA", m.@clasificacion), _
                New XElement(a + "Division", m.@division), _
                New XElement(a + "FECHAACTUALIZACION", m.@actualizacion), _
                New XElement(a + "FORMAFARMACEUTICAFORMULACION", m.Element("formaFarmaceutica").Value), _
                New XElement(a + "FORMULACION", If(m.Element("ingredientes").Value.Contains(";"), "COMBINADO", "SOLO")), _
                New XElement(a + "LSCONTRAINDICACION", m.Element("contraindicaciones").Value), _
                New XElement(a + "LSINDICACION", m.Element("indicaciones").Value), _
                New XElement(a + "LSINGREDIENTE", m.Element("ingredientes").Value), _
                New XElement(a + "NOMBRECOMERCIAL", m.@marca), _
                New XElement(a + "PRESENTACION", m.@presentacion), _
                New XElement(a + "PROPAGANDA", m.@propaganda), _
                New XElement(a + "RAZONSOCIAL", m.@laboratorio), _
                New XElement(a + "REGISTRO", m.@registro)))
    End Function

    Private Function Contiene(ByVal campo As String, ByVal texto As String) As Boolean
        Return texto <> "" AndAlso CultureInfo.InvariantCulture.CompareInfo.IndexOf(campo, texto, CompareOptions.IgnoreCase) >= 0
    End Function

End Module
