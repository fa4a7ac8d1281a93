' Sustituto del servicio PxUniversal de Datalogic: Info (consulta del recibo de una referencia), Ejecuta
' (recarga de tiempo aire o pago de servicio) y Reversa, con listas de cCampo como las arma 011. El
' establecimiento (IDGRUPO, IDCADENA, IDTIENDA) debe ser el del usuario de las credenciales HTTP; los campos
' cifrados van con PXSecurity bajo la llave del establecimiento. Una respuesta correcta trae el código 0 y
' los campos del ticket (clase 6); un rechazo trae sólo CODIGORESPUESTA y CODIGORESPUESTADESCR. Cuando el
' emisor no contesta dentro del límite de espera, la operación queda pendiente con el código 8 hasta su
' reverso.
Imports PXSecurity.Datalogic.Classes

Public Class Datalogic
    Public Const Ns As String = "http://www.pagoexpress.com.mx/pxUniversal"
    Private ReadOnly nsPx As XNamespace = Ns

    Private Class Establecimiento
        Public Grupo, Cadena, Tienda As Integer
        Public Usuario, Contrasena, Llave As String
        Public Saldo As Decimal
    End Class

    Private Class Producto
        Public Tipo, Emisor As String
        Public Monto, Comision As Decimal
    End Class

    Private Class Recibo
        Public Sku, Referencia As String
        Public Monto As Decimal
        Public Pagado As Boolean
    End Class

    Private Class Operacion
        Public Establecimiento As Establecimiento
        Public Recibo As Recibo
        Public Monto As Decimal
        Public Autorizacion As String = ""
        Public Estado As String
    End Class

    Private Class Campo
        Public Nombre, Valor As String
        Public Encriptado As Boolean
    End Class

    Private ReadOnly limiteEspera As Integer
    Private ReadOnly establecimientos As New List(Of Establecimiento)
    Private ReadOnly emisores As New Dictionary(Of String, Integer)
    Private ReadOnly productos As New Dictionary(Of String, Producto)
    Private ReadOnly recibos As New List(Of Recibo)
    Private ReadOnly operaciones As New Dictionary(Of String, Operacion)
    Private autorizacion As Integer = 100000

    Public Sub New(ByVal almacen As XElement)
        limiteEspera = CInt(almacen.@limiteEspera)
        For Each e As XElement In almacen.Elements("establecimiento")
            establecimientos.Add(New Establecimiento With {.Grupo = CInt(e.@grupo), .Cadena = CInt(e.@cadena), .Tienda = CInt(e.@tienda),
                .Usuario = e.@usuario, .Contrasena = e.@contrasena, .Llave = e.@llave, .Saldo = Decimal.Parse(e.@saldo, Soap.Invariante)})
        Next
        For Each e As XElement In almacen.Elements("emisor")
            emisores(e.@nombre) = CInt(e.@tiempoRespuesta)
        Next
        For Each p As XElement In almacen.Elements("producto")
            productos(p.@sku) = New Producto With {.Tipo = p.@tipo, .Emisor = p.@emisor,
                .Monto = Decimal.Parse(If(p.@monto, "0"), Soap.Invariante), .Comision = Decimal.Parse(If(p.@comision, "0"), Soap.Invariante)}
        Next
        For Each r As XElement In almacen.Elements("recibo")
            recibos.Add(New Recibo With {.Sku = r.@sku, .Referencia = r.@referencia, .Monto = Decimal.Parse(r.@monto, Soap.Invariante)})
        Next
    End Sub

    ''' <summary>
    ''' Usuario de las credenciales HTTP (Basic) si son las de un establecimiento; Nothing si faltan o no son.
    ''' </summary>
    Public Function Autentica(ByVal encabezado As String) As String
        If encabezado Is Nothing OrElse Not encabezado.StartsWith("Basic ", StringComparison.OrdinalIgnoreCase) Then Return Nothing
        Dim par As String = Encoding.UTF8.GetString(Convert.FromBase64String(encabezado.Substring(6).Trim))
        Dim i As Integer = par.IndexOf(":"c)
        If i < 0 Then Return Nothing
        Dim usuario As String = par.Substring(0, i)
        If establecimientos.Any(Function(e) e.Usuario = usuario AndAlso e.Contrasena = par.Substring(i + 1)) Then Return usuario
        Return Nothing
    End Function

    Public Function Atiende(ByVal operacion As XElement, ByVal usuario As String) As XElement
        Dim campos As New List(Of Campo)
        For Each c As XElement In operacion.Descendants(nsPx + "cCampo")
            If c.Attribute(Soap.NsXsi + "nil") IsNot Nothing Then Continue For
            campos.Add(New Campo With {.Nombre = CStr(c.Element(nsPx + "sCampo")), .Valor = If(CStr(c.Element(nsPx + "sValor")), ""),
                                       .Encriptado = CStr(c.Element(nsPx + "bEncriptado")) = "true"})
        Next
        Dim respuesta As List(Of XElement)
        Select Case operacion.Name.LocalName
            Case "Info", "Ejecuta", "Reversa"
                respuesta = Procesa(operacion.Name.LocalName, campos, usuario)
            Case Else
                Throw New ArgumentException("Operación desconocida: " & operacion.Name.LocalName)
        End Select
        Console.WriteLine("{0} Datalogic {1} {2} transacción {3}: {4} {5}", Now.ToString("s"), operacion.Name.LocalName, Valor(campos, "SKU"),
                          Valor(campos, "TRANSACCION"), respuesta(0).Element(nsPx + "sValor").Value, respuesta(1).Element(nsPx + "sValor").Value)
        Return New XElement(nsPx + (operacion.Name.LocalName & "Response"), New XElement(nsPx + (operacion.Name.LocalName & "Result"), respuesta))
    End Function

    Private Function Procesa(ByVal tipo As String, ByVal campos As List(Of Campo), ByVal usuario As String) As List(Of XElement)
        Dim establecimiento As Establecimiento
        Dim operacion As Operacion
        Dim producto As Producto = Nothing
        Dim referencia As String
        Dim monto As Decimal
        SyncLock Me
            establecimiento = establecimientos.FirstOrDefault(Function(e) e.Usuario = usuario AndAlso e.Grupo = Val(Valor(campos, "IDGRUPO")) AndAlso
                                                                  e.Cadena = Val(Valor(campos, "IDCADENA")) AndAlso e.Tienda = Val(Valor(campos, "IDTIENDA")))
            If establecimiento Is Nothing Then Return Rechazo(58, "ESTABLECIMIENTO NO REGISTRADO")
            Try
                referencia = Valor(campos, "REFERENCIA", establecimiento.Llave)
            Catch ex As Exception
                Return Rechazo(30, "ERROR DE FORMATO: LA REFERENCIA NO SE PUDO DESCIFRAR")
            End Try
            Dim clave As String = String.Join("|", establecimiento.Grupo, establecimiento.Cadena, establecimiento.Tienda, Valor(campos, "IDPOS"), Valor(campos, "TRANSACCION"))
            If tipo = "Reversa" Then Return Reversa(clave, Valor(campos, "AUTORIZACION"))

            If Not productos.TryGetValue(Valor(campos, "SKU"), producto) Then Return Rechazo(56, "PRODUCTO NO REGISTRADO")
            Dim recibo As Recibo = Nothing
            If producto.Tipo = "TAE" Then
                If tipo = "Info" Then Return Rechazo(12, "EL PRODUCTO NO ADMITE CONSULTA")
                If Not Soap.EsTelefono(referencia) Then Return Rechazo(14, "NUMERO TELEFONICO INVALIDO")
            Else
                recibo = recibos.FirstOrDefault(Function(r) r.Sku = Valor(campos, "SKU") AndAlso r.Referencia = referencia)
                If recibo Is Nothing Then Return Rechazo(25, "REFERENCIA NO ENCONTRADA")
                If recibo.Pagado Then Return Rechazo(88, "EL RECIBO YA FUE PAGADO")
                If tipo = "Info" Then
                    Return New List(Of XElement) From {
                        Elemento("CODIGORESPUESTA", "0", "NE"), Elemento("CODIGORESPUESTADESCR", "CONSULTA EXITOSA", "AN"),
                        Elemento("REFERENCIA", PXCryptography.PXEncryptFX(referencia, establecimiento.Llave), "AN", 1, True),
                        Elemento("MONTO", recibo.Monto.ToString("0.00", Soap.Invariante), "ND", 1),
                        Elemento("COMISION", producto.Comision.ToString("0.00", Soap.Invariante), "ND")}
                End If
            End If

            Dim importe As Decimal? = Soap.Importe(Valor(campos, "MONTO"))
            Dim esperado As Decimal = If(recibo Is Nothing, producto.Monto, recibo.Monto)
            monto = If(importe, 0D)
            If monto <= 0 OrElse (esperado > 0 AndAlso monto <> esperado) Then Return Rechazo(13, "MONTO INVALIDO")
            If operaciones.ContainsKey(clave) AndAlso operaciones(clave).Estado <> "Reversada" Then Return Rechazo(94, "TRANSACCION DUPLICADA")
            If establecimiento.Saldo < monto Then Return Rechazo(51, "SALDO INSUFICIENTE")
            ' El monto queda apartado (y el recibo pagado) desde que la operación se envía al emisor.
            establecimiento.Saldo -= monto
            If recibo IsNot Nothing Then recibo.Pagado = True
            operacion = New Operacion With {.Establecimiento = establecimiento, .Recibo = recibo, .Monto = monto, .Estado = "Pendiente"}
            operaciones(clave) = operacion
        End SyncLock

        Dim tiempoEmisor As Integer = emisores(producto.Emisor)
        Threading.Thread.Sleep(Math.Min(tiempoEmisor, limiteEspera))
        SyncLock Me
            If tiempoEmisor > limiteEspera OrElse operacion.Estado <> "Pendiente" Then
                Return Rechazo(8, "SIN RESPUESTA DEL EMISOR: LA TRANSACCION DEBE REVERSARSE")
            End If
            operacion.Estado = "Aplicada"
            autorizacion += 1
            operacion.Autorizacion = autorizacion.ToString
            Return New List(Of XElement) From {
                Elemento("CODIGORESPUESTA", "0", "NE"), Elemento("CODIGORESPUESTADESCR", "TRANSACCION EXITOSA", "AN"),
                Elemento("AUTORIZACION", operacion.Autorizacion, "NE", 6),
                Elemento("REFERENCIA", PXCryptography.PXEncryptFX(referencia, establecimiento.Llave), "AN", 6, True),
                Elemento("MONTO", monto.ToString("0.00", Soap.Invariante), "ND", 6),
                Elemento("LEYENDA", If(producto.Tipo = "TAE", "RECARGA " & producto.Emisor & " APLICADA", "PAGO " & producto.Emisor & " RECIBIDO, CONSERVE SU COMPROBANTE"), "AN")}
        End SyncLock
    End Function

    ''' <summary>
    ''' Deshace la operación registrada con esa transacción del punto de venta: devuelve el monto al saldo y
    ''' el recibo queda sin pagar. Si trae autorización, debe ser la de la operación.
    ''' </summary>
    Private Function Reversa(ByVal clave As String, ByVal autorizacionReverso As String) As List(Of XElement)
        Dim operacion As Operacion = Nothing
        If Not operaciones.TryGetValue(clave, operacion) OrElse (autorizacionReverso <> "" AndAlso autorizacionReverso <> operacion.Autorizacion) Then
            Return Rechazo(76, "TRANSACCION A REVERSAR NO ENCONTRADA")
        End If
        If operacion.Estado = "Reversada" Then Return Rechazo(0, "LA TRANSACCION YA ESTABA REVERSADA")
        operacion.Establecimiento.Saldo += operacion.Monto
        If operacion.Recibo IsNot Nothing Then operacion.Recibo.Pagado = False
        operacion.Estado = "Reversada"
        Return Rechazo(0, "REVERSA APLICADA")
    End Function

    Private Function Rechazo(ByVal codigo As Integer, ByVal descripcion As String) As List(Of XElement)
        Return New List(Of XElement) From {Elemento("CODIGORESPUESTA", codigo.ToString, "NE"), Elemento("CODIGORESPUESTADESCR", descripcion, "AN")}
    End Function

    ''' <summary>
    ''' Valor del último campo con ese nombre ("" si no viene); el cifrado se descifra con la llave dada.
    ''' </summary>
    Private Function Valor(ByVal campos As List(Of Campo), ByVal nombre As String, Optional ByVal llave As String = Nothing) As String
        Dim campo As Campo = campos.LastOrDefault(Function(c) c.Nombre = nombre)
        If campo Is Nothing Then Return ""
        If campo.Encriptado AndAlso llave IsNot Nothing Then Return PXCryptography.PXDecryptFX(campo.Valor, llave).Trim
        Return campo.Valor.Trim
    End Function

    Private Function Elemento(ByVal nombre As String, ByVal valor As String, ByVal tipo As String, Optional ByVal clase As Integer = 0,
                              Optional ByVal encriptado As Boolean = False) As XElement
        Return New XElement(nsPx + "cCampo",
                            New XElement(nsPx + "sCampo", nombre),
                            New XElement(nsPx + "iTipo", tipo),
                            New XElement(nsPx + "iLongitud", valor.Length),
                            New XElement(nsPx + "iClase", clase),
                            New XElement(nsPx + "sValor", New XAttribute(Soap.NsXsi + "type", "xsd:string"), valor),
                            New XElement(nsPx + "bEncriptado", If(encriptado, "true", "false")))
    End Function
End Class
