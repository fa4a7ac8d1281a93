' Sustituto de los servicios de recargas de 3V Digital (ServiceVYB) y de ServyTAE (ServicePEP): RecargarwRef,
' ValidaEstatus y Saldo, con la Respuesta (mensaje, foliocarrier, fecha, folioventa, error) que lee 011. Cada
' recarga se cobra del saldo del vendedor y queda registrada por su referencia; mientras la compañía no
' contesta, ValidaEstatus responde "Procesando".
Public Class Recargas
    Public Const NsDigital3V As String = "http://vybxsystems.ws/"
    Public Const NsServyTAE As String = "http://pepxsystems.ws/"

    Private Class Vendedor
        Public Contrasena As String
        Public Saldo As Decimal
    End Class

    Private Class Compania
        Public Nombre As String
        Public Montos As Decimal()
        Public TiempoRespuesta As Integer
    End Class

    Private Class Recarga
        Public Compania As Integer
        Public Numero As String
        Public Importe As Decimal
        Public Estado As String
        Public FolioVenta As String
        Public FolioCarrier As String
        Public Fecha As Date
    End Class

    Private ReadOnly ns As XNamespace
    Private ReadOnly proveedor As String
    Private ReadOnly vendedores As New Dictionary(Of String, Vendedor)
    Private ReadOnly companias As New Dictionary(Of Integer, Compania)
    Private ReadOnly recargas As New Dictionary(Of String, Recarga)
    Private ReadOnly azar As New Random
    Private folio As Integer

    Public Sub New(ByVal espacio As String, ByVal almacen As XElement)
        ns = espacio
        proveedor = almacen.Name.LocalName
        For Each v As XElement In almacen.Elements("vendedor")
            vendedores(v.@usuario) = New Vendedor With {.Contrasena = v.@contrasena, .Saldo = Decimal.Parse(v.@saldo, Soap.Invariante)}
        Next
        For Each c As XElement In almacen.Elements("compania")
            companias(CInt(c.@codigo)) = New Compania With {.Nombre = c.@nombre, .TiempoRespuesta = CInt(c.@tiempoRespuesta),
                .Montos = c.@montos.Split(","c).Select(Function(m) Decimal.Parse(m, Soap.Invariante)).ToArray}
        Next
    End Sub

    Public Function Atiende(ByVal operacion As XElement) As XElement
        Dim usuario As String = Soap.Parametro(operacion, "Usuario")
        Dim vendedor As Vendedor = Nothing
        Dim contestacion As XElement
        SyncLock Me
            If Not vendedores.TryGetValue(usuario, vendedor) OrElse vendedor.Contrasena <> Soap.Parametro(operacion, "Pass") Then vendedor = Nothing
        End SyncLock
        If vendedor Is Nothing Then
            contestacion = Respuesta(operacion, "Usuario o contraseña incorrectos", True)
        Else
            Select Case operacion.Name.LocalName
                Case "RecargarwRef"
                    contestacion = Recargar(operacion, usuario, vendedor)
                Case "ValidaEstatus"
                    SyncLock Me
                        Dim recarga As Recarga = Nothing
                        If recargas.TryGetValue(usuario & "|" & Soap.Parametro(operacion, "Referencia"), recarga) AndAlso
                           recarga.Compania = CInt(Val(Soap.Parametro(operacion, "Compania"))) AndAlso recarga.Numero = Soap.Parametro(operacion, "Numero") Then
                            contestacion = Respuesta(operacion, recarga)
                        Else
                            contestacion = Respuesta(operacion, "Transacción no encontrada", True)
                        End If
                    End SyncLock
                Case "Saldo"
                    SyncLock Me
                        contestacion = Respuesta(operacion, vendedor.Saldo.ToString("0.00", Soap.Invariante), False, "0", "0", Now)
                    End SyncLock
                Case Else
                    Throw New ArgumentException("Operación desconocida: " & operacion.Name.LocalName)
            End Select
        End If
        Console.WriteLine("{0} {1} {2} {3}: {4}", Now.ToString("s"), proveedor, operacion.Name.LocalName, usuario, contestacion.Descendants(ns + "mensaje").First.Value)
        Return contestacion
    End Function

    Private Function Recargar(ByVal operacion As XElement, ByVal usuario As String, ByVal vendedor As Vendedor) As XElement
        Dim codigo As Integer = CInt(Val(Soap.Parametro(operacion, "Compania")))
        Dim importe As Decimal? = Soap.Importe(Soap.Parametro(operacion, "Importe"))
        Dim numero As String = Soap.Parametro(operacion, "Numero")
        Dim referencia As String = Soap.Parametro(operacion, "Referencia")
        Dim compania As Compania = Nothing
        Dim recarga As Recarga
        SyncLock Me
            If Not companias.TryGetValue(codigo, compania) Then Return Respuesta(operacion, "Compañía no válida", True)
            If importe Is Nothing OrElse Not compania.Montos.Contains(importe.Value) Then Return Respuesta(operacion, "Monto no válido para " & compania.Nombre, True)
            If Not Soap.EsTelefono(numero) Then Return Respuesta(operacion, "Número telefónico no válido", True)
            If referencia = "" Then Return Respuesta(operacion, "Falta la referencia", True)
            If recargas.ContainsKey(usuario & "|" & referencia) Then Return Respuesta(operacion, "Referencia duplicada", True)
            If vendedor.Saldo < importe.Value Then Return Respuesta(operacion, "Saldo insuficiente", True)
            vendedor.Saldo -= importe.Value
            folio += 1
            recarga = New Recarga With {.Compania = codigo, .Numero = numero, .Importe = importe.Value, .Estado = "Procesando",
                                        .FolioVenta = folio.ToString("00000000"), .FolioCarrier = "0", .Fecha = Now}
            recargas.Add(usuario & "|" & referencia, recarga)
        End SyncLock
        ' La compañía contesta después de su tiempo de respuesta; mientras, la recarga está en proceso.
        Threading.Thread.Sleep(compania.TiempoRespuesta)
        SyncLock Me
            recarga.Estado = "Exitosa"
            recarga.FolioCarrier = azar.Next(100000, 999999).ToString
            recarga.Fecha = Now
            Return Respuesta(operacion, recarga)
        End SyncLock
    End Function

    Private Function Respuesta(ByVal operacion As XElement, ByVal recarga As Recarga) As XElement
        If recarga.Estado = "Procesando" Then Return Respuesta(operacion, "Procesando", False, recarga.FolioVenta, "0", recarga.Fecha)
        Return Respuesta(operacion, String.Format(Soap.Invariante, "Recarga exitosa de {0} por {1:0.00}", companias(recarga.Compania).Nombre, recarga.Importe),
                         False, recarga.FolioVenta, recarga.FolioCarrier, recarga.Fecha)
    End Function

    Private Function Respuesta(ByVal operacion As XElement, ByVal mensaje As String, ByVal conError As Boolean,
                               Optional ByVal folioVenta As String = "0", Optional ByVal folioCarrier As String = "0", Optional ByVal fecha As Date? = Nothing) As XElement
        Return New XElement(ns + (operacion.Name.LocalName & "Response"),
                            New XElement(ns + (operacion.Name.LocalName & "Result"),
                                         New XElement(ns + "mensaje", mensaje),
                                         New XElement(ns + "foliocarrier", folioCarrier),
                                         New XElement(ns + "fecha", If(fecha.HasValue, fecha.Value.ToString("yyyy-MM-dd HH:mm:ss"), "")),
                                         New XElement(ns + "folioventa", folioVenta),
                                         New XElement(ns + "error", If(conError, "true", "false"))))
    End Function
End Class
