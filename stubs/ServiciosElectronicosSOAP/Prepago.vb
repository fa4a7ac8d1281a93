' Sustituto de wsTransactions de Prepago (remesas): wsTransaction recibe como texto el XML de la compra
' (SOLICITAPONIPIN) o de la consulta (CONSULTARPONIPIN) de un envío de dinero y contesta como texto el XML
' de RESPUESTA (Confirmacion, Descripcion, Folio) que lee 011; "00" confirma. La compra se cobra del saldo
' del punto de venta y queda registrada; la consulta responde el último envío del remitente en ese producto.
Public Class Prepago
    Public Const Ns As String = "http://tempuri.org/"

    Private Class PuntoVenta
        Public Contrasena As String
        Public Saldo As Decimal
    End Class

    Private Class Envio
        Public PuntoVenta, Producto, Remitente, Beneficiario, FolioCaja, Folio, Pin As String
        Public Monto As Decimal
        Public Fecha As Date
    End Class

    Private ReadOnly puntos As New Dictionary(Of String, PuntoVenta)
    Private ReadOnly productos As New Dictionary(Of String, Decimal)
    Private ReadOnly envios As New List(Of Envio)
    Private ReadOnly azar As New Random

    Public Sub New(ByVal almacen As XElement)
        For Each p As XElement In almacen.Elements("puntoVenta")
            puntos(p.@usuario) = New PuntoVenta With {.Contrasena = p.@contrasena, .Saldo = Decimal.Parse(p.@saldo, Soap.Invariante)}
        Next
        For Each p As XElement In almacen.Elements("producto")
            productos(p.@sku) = Decimal.Parse(p.@monto, Soap.Invariante)
        Next
    End Sub

    Public Function Atiende(ByVal operacion As XElement) As XElement
        If operacion.Name.LocalName <> "wsTransaction" Then Throw New ArgumentException("Operación desconocida: " & operacion.Name.LocalName)
        Dim confirmacion As String, descripcion As String, folio As String = ""
        Dim solicitud As XElement = XDocument.Parse(Soap.Parametro(operacion, "xmlVenta").TrimStart(ChrW(&HFEFF))).Root
        SyncLock Me
            Dim punto As PuntoVenta = Nothing
            Dim monto As Decimal
            If Not puntos.TryGetValue(Dato(solicitud, "PuntoVenta"), punto) OrElse punto.Contrasena <> Dato(solicitud, "Password") Then
                confirmacion = "05" : descripcion = "PUNTO DE VENTA O CONTRASEÑA INCORRECTOS"
            ElseIf Not productos.TryGetValue(Dato(solicitud, "Producto"), monto) Then
                confirmacion = "12" : descripcion = "PRODUCTO NO VALIDO"
            ElseIf Not Soap.EsTelefono(Dato(solicitud, "SenderMobile")) Then
                confirmacion = "14" : descripcion = "TELEFONO DEL REMITENTE INVALIDO"
            ElseIf solicitud.Name.LocalName = "CONSULTARPONIPIN" Then
                Dim envio As Envio = envios.LastOrDefault(Function(e) e.PuntoVenta = Dato(solicitud, "PuntoVenta") AndAlso
                                                              e.Remitente = Dato(solicitud, "SenderMobile") AndAlso e.Producto = Dato(solicitud, "Producto"))
                If envio Is Nothing Then
                    confirmacion = "25" : descripcion = "NO HAY ENVIOS DE ESE TELEFONO"
                Else
                    confirmacion = "00" : folio = envio.Folio
                    descripcion = String.Format(Soap.Invariante, "ENVIO {0} DEL {1:yyyy-MM-dd HH.mm} POR ${2:0.00} A {3}, PIN DE COBRO {4}: REGISTRADO",
                                                envio.Folio, envio.Fecha, envio.Monto, envio.Beneficiario, envio.Pin)
                End If
            ElseIf solicitud.Name.LocalName <> "SOLICITAPONIPIN" Then
                confirmacion = "30" : descripcion = "SOLICITUD NO RECONOCIDA"
            ElseIf Dato(solicitud, "RequestMobile") <> "0" AndAlso Not Soap.EsTelefono(Dato(solicitud, "RequestMobile")) Then
                confirmacion = "14" : descripcion = "TELEFONO DEL BENEFICIARIO INVALIDO"
            ElseIf punto.Saldo < monto Then
                confirmacion = "51" : descripcion = "SALDO INSUFICIENTE"
            Else
                punto.Saldo -= monto
                Dim envio As New Envio With {.PuntoVenta = Dato(solicitud, "PuntoVenta"), .Producto = Dato(solicitud, "Producto"), .Monto = monto,
                    .Remitente = Dato(solicitud, "SenderMobile"), .Beneficiario = Dato(solicitud, "RequestMobile"), .FolioCaja = Dato(solicitud, "FolioCaja"),
                    .Folio = "PP" & (envios.Count + 1).ToString("00000000"), .Pin = azar.Next(10000000, 99999999).ToString, .Fecha = Now}
                envios.Add(envio)
                confirmacion = "00" : folio = envio.Folio
                descripcion = String.Format(Soap.Invariante, "ENVIO REGISTRADO POR ${0:0.00}, PIN DE COBRO {1}", monto, envio.Pin)
            End If
        End SyncLock
        Console.WriteLine("{0} Prepago {1}: {2} {3}", Now.ToString("s"), solicitud.Name.LocalName, confirmacion, descripcion)
        Dim respuesta As New XElement("RESPUESTA", New XElement("Confirmacion", confirmacion), New XElement("Descripcion", descripcion), New XElement("Folio", folio))
        Return New XElement(CType(Ns, XNamespace) + "wsTransactionResponse",
                            New XElement(CType(Ns, XNamespace) + "wsTransactionResult", respuesta.ToString(SaveOptions.DisableFormatting)))
    End Function

    ''' <summary>Texto del elemento hijo con ese nombre, sin importar mayúsculas (la compra y la consulta los escriben distinto).</summary>
    Private Function Dato(ByVal solicitud As XElement, ByVal nombre As String) As String
        Dim elemento As XElement = solicitud.Elements.FirstOrDefault(Function(e) String.Equals(e.Name.LocalName, nombre, StringComparison.OrdinalIgnoreCase))
        Return If(elemento Is Nothing, "", elemento.Value.Trim)
    End Function
End Class
