' Sustituto del servidor de PagaTodo: recibe el renglón campo=valor|... de las propiedades de la petición
' (stubs/PagaTodo) y contesta el de la respuesta. pTipoMensaje 1 registra una venta de tiempo aire (pSKU de
' monto fijo, pReferencia el teléfono) o un pago de servicio (pSKU y pReferencia del recibo) cobrándola del
' saldo del agente; 2 (reverso) y 6 (devolución) la deshacen por sucursal, terminal, ticket y SKU. Un
' rCodigoRespuesta distinto de 00 es el rechazo, con su motivo en rDescRespuesta.
Public Class PagaTodo

    Private Class Producto
        Public Tipo, Compania As String
        Public Monto As Decimal
    End Class

    Private Class Recibo
        Public Sku, Referencia As String
        Public Monto As Decimal
        Public Pagado As Boolean
    End Class

    Private Class Venta
        Public Agente, Sku As String
        Public Recibo As Recibo
        Public Monto As Decimal
        Public Reversada As Boolean
    End Class

    Private ReadOnly agentePorOmision As String
    Private ReadOnly saldos As New Dictionary(Of String, Decimal)
    Private ReadOnly productos As New Dictionary(Of String, Producto)
    Private ReadOnly recibos As New List(Of Recibo)
    Private ReadOnly ventas As New Dictionary(Of String, Venta)
    Private secuencia As Integer = 400000

    Public Sub New(ByVal almacen As XElement)
        agentePorOmision = almacen.@agente
        For Each e As XElement In almacen.Elements("agente")
            saldos(e.@id) = Decimal.Parse(e.@saldo, CultureInfo.InvariantCulture)
        Next
        For Each e As XElement In almacen.Elements("producto")
            productos(e.@sku) = New Producto With {.Tipo = e.@tipo, .Compania = e.@compania, .Monto = Decimal.Parse(If(e.@monto, "0"), CultureInfo.InvariantCulture)}
        Next
        For Each e As XElement In almacen.Elements("recibo")
            recibos.Add(New Recibo With {.Sku = e.@sku, .Referencia = e.@referencia, .Monto = Decimal.Parse(e.@monto, CultureInfo.InvariantCulture)})
        Next
    End Sub

    Public Function Procesa(ByVal renglon As String) As String
        Dim peticion As New Dictionary(Of String, String)
        For Each par As String In renglon.Split("|"c)
            Dim i As Integer = par.IndexOf("="c)
            If i > 0 Then peticion(par.Substring(0, i)) = par.Substring(i + 1).Trim
        Next
        Dim respuesta As Dictionary(Of String, String)
        SyncLock Me
            respuesta = Atiende(peticion)
        End SyncLock
        Console.WriteLine("{0} PagaTodo tipo {1} SKU {2} ticket {3}: {4} {5}", Now.ToString("s"), Dato(peticion, "pTipoMensaje"), Dato(peticion, "pSKU"),
                          Dato(peticion, "pNoTicket"), respuesta("rCodigoRespuesta"), respuesta("rDescRespuesta"))
        Return String.Join("|", respuesta.Select(Function(r) r.Key & "=" & r.Value.Replace("|", " ")))
    End Function

    Private Function Atiende(ByVal peticion As Dictionary(Of String, String)) As Dictionary(Of String, String)
        Dim agente As String = Dato(peticion, "pIdAgente")
        If agente = "" Then agente = agentePorOmision
        If Not saldos.ContainsKey(agente) Then Return Respuesta("05", "AGENTE NO REGISTRADO")
        Dim clave As String = String.Join("|", Dato(peticion, "pIdSucursal"), Dato(peticion, "pIdTerminal"), Dato(peticion, "pNoTicket"))
        Dim monto As Decimal? = Programa.Importe(Dato(peticion, "pMonto"))
        Dim producto As Producto = Nothing
        Select Case Dato(peticion, "pTipoMensaje")
            Case "1"
                If Not productos.TryGetValue(Dato(peticion, "pSKU"), producto) Then Return Respuesta("56", "SKU NO REGISTRADO")
                Dim referencia As String = Dato(peticion, "pReferencia")
                Dim recibo As Recibo = Nothing
                Dim leyenda As String
                If producto.Tipo = "TAE" Then
                    If Not Programa.EsTelefono(referencia) Then Return Respuesta("14", "NUMERO TELEFONICO INVALIDO")
                    If monto Is Nothing OrElse monto.Value <> producto.Monto Then Return Respuesta("13", "MONTO INVALIDO")
                    leyenda = String.Format(CultureInfo.InvariantCulture, "RECARGA {0} ${1:0.00} AL {2}", producto.Compania, monto.Value, referencia)
                Else
                    recibo = recibos.FirstOrDefault(Function(r) r.Sku = Dato(peticion, "pSKU") AndAlso r.Referencia = referencia)
                    If recibo Is Nothing Then Return Respuesta("25", "REFERENCIA NO ENCONTRADA")
                    If recibo.Pagado Then Return Respuesta("88", "EL RECIBO YA FUE PAGADO")
                    If monto Is Nothing OrElse monto.Value <> recibo.Monto Then Return Respuesta("13", String.Format(CultureInfo.InvariantCulture, "MONTO INVALIDO, EL RECIBO ES POR {0:0.00}", recibo.Monto))
                    leyenda = "PAGO " & producto.Compania & " RECIBIDO"
                End If
                If ventas.ContainsKey(clave) AndAlso Not ventas(clave).Reversada Then Return Respuesta("94", "TICKET DUPLICADO")
                If saldos(agente) < monto.Value Then Return Respuesta("51", "SALDO INSUFICIENTE")
                saldos(agente) -= monto.Value
                If recibo IsNot Nothing Then recibo.Pagado = True
                ventas(clave) = New Venta With {.Agente = agente, .Sku = Dato(peticion, "pSKU"), .Recibo = recibo, .Monto = monto.Value}
                secuencia += 1
                Dim aprobada As Dictionary(Of String, String) = Respuesta("00", "APROBADA")
                aprobada("rNoConfirmacion") = secuencia.ToString
                aprobada("rNoSecUnico") = Dato(peticion, "pNoTicket")
                aprobada("rNoSecUnicoPT") = "PT" & secuencia.ToString
                aprobada("rDescMsgObligatorio") = leyenda
                aprobada("rSaldoDisponibleAgente") = saldos(agente).ToString("0.00", CultureInfo.InvariantCulture)
                aprobada("rSaldoDisponible") = aprobada("rSaldoDisponibleAgente")
                Return aprobada
            Case "2", "6"
                Dim venta As Venta = Nothing
                If Not ventas.TryGetValue(clave, venta) OrElse venta.Sku <> Dato(peticion, "pSKU") Then Return Respuesta("76", "TRANSACCION A REVERSAR NO ENCONTRADA")
                If venta.Reversada Then Return Respuesta("00", "LA TRANSACCION YA ESTABA REVERSADA")
                saldos(venta.Agente) += venta.Monto
                If venta.Recibo IsNot Nothing Then venta.Recibo.Pagado = False
                venta.Reversada = True
                Return Respuesta("00", "REVERSO APLICADO")
            Case Else
                Return Respuesta("12", "TIPO DE MENSAJE NO SOPORTADO")
        End Select
    End Function

    Private Function Respuesta(ByVal codigo As String, ByVal descripcion As String) As Dictionary(Of String, String)
        Return New Dictionary(Of String, String) From {{"rCodigoRespuesta", codigo}, {"rDescRespuesta", descripcion}, {"rNoError", "0"}, {"rDescError", ""},
            {"rNoConfirmacion", ""}, {"rNoSecUnico", ""}, {"rNoSecUnicoPT", ""}, {"rNoFactura", ""}, {"rDescMsgObligatorio", ""}, {"rDescMsgPromocion", ""}}
    End Function

    Private Function Dato(ByVal peticion As Dictionary(Of String, String), ByVal campo As String) As String
        Dim valor As String = Nothing
        Return If(peticion.TryGetValue(campo, valor), valor, "")
    End Function
End Class
