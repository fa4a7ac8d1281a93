' Sustituto (stand-in) del servicio de ticket digital No Más Tickets (BelvoVio.NoMasTickets.POService, SOAP):
' InsertTicketOnline (una venta) y ReturnTicketOnline (una devolución). Identifica la tienda por CIF, usuario y
' contraseña y al cliente por su correo (Datos/NoMasTickets.xml), y anota cada ticket una sola vez en
' NoMasTickets.registro.txt. ResultCode con los códigos que leen la venta, la devolución y el menú:
' 0 enviado, -1 error, 3 correo no registrado, 4 ticket ya enviado, 5 inicio de sesión incorrecto.
Imports System.Globalization
Imports System.Xml.Linq

Module NoMasTickets

    Private Const CodigoOK As Integer = 0
    Private Const CodigoError As Integer = -1
    Private Const CodigoCorreoNoRegistrado As Integer = 3
    Private Const CodigoTicketExistente As Integer = 4
    Private Const CodigoSesionIncorrecta As Integer = 5

    Private ReadOnly ldatos As XElement = XElement.Load(Path.Combine(CarpetaDatos, "NoMasTickets.xml"))
    Private ReadOnly lregistro As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "NoMasTickets.registro.txt")
    'Tickets ya recibidos: "CIF|V|folio" (venta) o "CIF|D|folio" (devolución)
    Private lenviados As HashSet(Of String)

    Public Sub Atender(ByVal contexto As HttpListenerContext)
        If Not contexto.Request.Url.AbsolutePath.Equals("/v2/POService.svc", StringComparison.OrdinalIgnoreCase) Then
            Responder(contexto, 404, "text/plain; charset=utf-8", "Servicio no encontrado")
            Exit Sub
        End If
        Dim peticion As XElement = OperacionSoap(contexto)
        Dim operacion As String = peticion.Name.LocalName
        Dim codigo As Integer
        Dim descripcion As String

        Select Case operacion
            Case "InsertTicketOnline"
                descripcion = Registrar(peticion, "V", codigo)
            Case "ReturnTicketOnline"
                descripcion = Registrar(peticion, "D", codigo)
            Case Else
                codigo = CodigoError
                descripcion = "Operación desconocida: " & operacion
        End Select
        Console.WriteLine("{0} No Más Tickets {1}: {2} {3}", Now.ToString("s"), operacion, codigo, descripcion)

        Dim ns As XNamespace = "http://tempuri.org/"
        Dim a As XNamespace = "http://schemas.datacontract.org/2004/07/NoMasTickets.Ws"
        ResponderSoap(contexto, New XElement(ns + (operacion & "Response"), _
            New XElement(ns + (operacion & "Result"), New XAttribute(XNamespace.Xmlns + "a", a), _
                New XElement(a + "Description", descripcion), _
                New XElement(a + "Result", If(codigo = CodigoOK, "true", "false")), _
                New XElement(a + "ResultCode", codigo))))
    End Sub

    Private Function Registrar(ByVal peticion As XElement, ByVal tipo As String, ByRef codigo As Integer) As String
        Dim cif As String = Valor(peticion, "CIF")
        Dim folio As String = Valor(peticion, "ticketCode").Trim()
        Dim correo As String = Valor(peticion, "email").Trim()

        If Not ldatos.Elements("tienda").Any(Function(t) t.@cif = cif AndAlso t.@usuario = Valor(peticion, "user") AndAlso t.@contrasena = Valor(peticion, "password")) Then
            codigo = CodigoSesionIncorrecta
            Return "CIF, usuario o contraseña de la tienda incorrectos"
        End If
        If Not ldatos.Elements("cliente").Any(Function(c) String.Equals(c.@correo, correo, StringComparison.OrdinalIgnoreCase)) Then
            codigo = CodigoCorreoNoRegistrado
            Return "El correo " & correo & " no está registrado"
        End If
        If folio = "" Then
            codigo = CodigoError
            Return "Falta el folio del ticket"
        End If

        'Importe de las partidas: cantidad por precio sin IVA, más su tasa de IVA (en por ciento)
        Dim total As Decimal = 0
        Dim partidas As Integer = 0
        Dim productos As XElement = peticion.Elements().FirstOrDefault(Function(e) e.Name.LocalName = "products")
        If productos IsNot Nothing Then
            For Each producto As XElement In productos.Elements()
                total += Numero(Valor(producto, "Amount")) * Numero(Valor(producto, "UnitPrice")) * (1 + Numero(Valor(producto, "Tax")) / 100)
                partidas += 1
            Next
        End If

        Dim clave As String = cif & "|" & tipo & "|" & folio
        SyncLock ldatos
            If lenviados Is Nothing Then
                lenviados = New HashSet(Of String)
                If File.Exists(lregistro) Then
                    For Each renglon As String In File.ReadAllLines(lregistro)
                        Dim campos() As String = renglon.Split(ControlChars.Tab)
                        lenviados.Add(campos(1) & "|" & campos(2) & "|" & campos(3))
                    Next
                End If
            End If
            If lenviados.Contains(clave) Then
                codigo = CodigoTicketExistente
                Return "El ticket " & folio & " ya fue enviado"
            End If
            File.AppendAllText(lregistro, String.Join(ControlChars.Tab, Now.ToString("s"), cif, tipo, folio, correo, _
                Valor(peticion, "oldTicket"), partidas, total.ToString("0.00", CultureInfo.InvariantCulture)) & Environment.NewLine)
            lenviados.Add(clave)
        End SyncLock

        codigo = CodigoOK
        Return String.Format(CultureInfo.InvariantCulture, "{0} {1} {2} a {3}: {4} partidas, total {5:0.00}", _
            If(tipo = "V", "Ticket", "Devolución"), folio, If(tipo = "V", "enviado", "enviada"), correo, partidas, total)
    End Function

    Private Function Numero(ByVal texto As String) As Decimal
        Return If(texto = "", 0D, Decimal.Parse(texto, NumberStyles.Float, CultureInfo.InvariantCulture))
    End Function

End Module
