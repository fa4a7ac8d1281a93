' Sustituto del servidor de LDI: atiende las peticiones {código:valor;...} que arma
' ServiciosElectronicos.LDI_SolicitarAutorizacion según su tipo de transacción (campo 7): recargas (96 Telcel,
' 71 Movistar, 51 Iusacell/Unefon por subtipo, 461 Nextel; importe en centavos), pago de servicios (241 y 611;
' el servicio en el subtipo 56, la referencia en 57 o el código de barras en 27) y cobro con tarjeta (411, con
' la afiliación bancaria en 172). Contesta el código en 14 ("0" aprobada), la leyenda o el motivo en 15, el
' motivo del rechazo en 16, la autorización en 50, la referencia en 51, el número de operación en 29, la
' cuenta en 42 y el comprobante de la tarjeta en 163 (renglones separados por @, los dos puntos como @dd); la
' respuesta cierra con el folio del ticket de la petición (19). Las recargas y los pagos se cobran del saldo de
' la empresa (161).
Public Class LDI

    Private Class Empresa
        Public Saldo As Decimal
    End Class

    Private Class Recibo
        Public Servicio As Integer
        Public Referencia As String
        Public Monto As Decimal
        Public Pagado As Boolean
    End Class

    Private ReadOnly empresas As New Dictionary(Of String, Empresa)
    Private ReadOnly afiliaciones As New HashSet(Of String)
    Private ReadOnly companias As New Dictionary(Of String, String)
    Private ReadOnly montos As New Dictionary(Of String, Decimal())
    Private ReadOnly servicios As New Dictionary(Of Integer, String)
    Private ReadOnly recibos As New List(Of Recibo)
    Private autorizacion As Integer = 300000
    Private operacion As Integer

    Public Sub New(ByVal almacen As XElement)
        For Each e As XElement In almacen.Elements("empresa")
            empresas(e.@codigo) = New Empresa With {.Saldo = Decimal.Parse(e.@saldo, CultureInfo.InvariantCulture)}
        Next
        For Each e As XElement In almacen.Elements("afiliacion")
            afiliaciones.Add(e.@numero)
        Next
        For Each e As XElement In almacen.Elements("recarga")
            companias(e.@tipo & "|" & e.@subtipo) = e.@compania
            montos(e.@tipo & "|" & e.@subtipo) = e.@montos.Split(","c).Select(Function(m) Decimal.Parse(m, CultureInfo.InvariantCulture)).ToArray
        Next
        For Each e As XElement In almacen.Elements("servicio")
            servicios(CInt(e.@codigo)) = e.@nombre
        Next
        For Each e As XElement In almacen.Elements("recibo")
            recibos.Add(New Recibo With {.Servicio = CInt(e.@servicio), .Referencia = e.@referencia, .Monto = Decimal.Parse(e.@monto, CultureInfo.InvariantCulture)})
        Next
    End Sub

    Public Function Procesa(ByVal mensaje As String) As String
        Dim campos As New List(Of KeyValuePair(Of Integer, String))
        For Each par As String In mensaje.Trim.TrimStart("{"c).TrimEnd("}"c).Split(";"c)
            Dim i As Integer = par.IndexOf(":"c)
            If i > 0 AndAlso IsNumeric(par.Substring(0, i)) Then campos.Add(New KeyValuePair(Of Integer, String)(CInt(par.Substring(0, i)), par.Substring(i + 1)))
        Next
        Dim respuesta As List(Of String)
        SyncLock Me
            respuesta = Atiende(campos)
        End SyncLock
        Console.WriteLine("{0} LDI tipo {1} ticket {2}: {3} {4}", Now.ToString("s"), Campo(campos, 7), Campo(campos, 19), respuesta(0), respuesta(1).Replace(vbLf, " "))
        respuesta.Add("19:" & Campo(campos, 19))
        Return "{" & String.Join(";", respuesta) & "}"
    End Function

    Private Function Atiende(ByVal campos As List(Of KeyValuePair(Of Integer, String))) As List(Of String)
        Dim tipo As String = Campo(campos, 7)
        Dim subtipo As String = CInt(Val(Campo(campos, 56))).ToString
        Dim empresa As Empresa = Nothing
        If Not empresas.TryGetValue(Campo(campos, 161), empresa) Then Return Rechazo(5, "EMPRESA NO REGISTRADA")
        Select Case tipo
            Case "411"
                ' Cobro con tarjeta: aquí no hay lector; lo autoriza la afiliación bancaria registrada.
                Dim cobro As Decimal? = Programa.Importe(Campo(campos, 45))
                If Not afiliaciones.Contains(Campo(campos, 172)) Then Return Rechazo(3, "AFILIACION NO REGISTRADA")
                If cobro Is Nothing OrElse cobro.Value <= 0 Then Return Rechazo(13, "IMPORTE INVALIDO")
                autorizacion += 1
                operacion += 1
                Dim comprobante As String = String.Format(CultureInfo.InvariantCulture,
                    "@logo1@VENTA CON TARJETA@AFILIACION@dd {0}@IMPORTE@dd ${1:0.00}@AUTORIZACION@dd {2}@OPERACION@dd {3:000000}@FECHA@dd {4:dd/MM/yyyy HH}@dd{4:mm}@FIRMA ____________________",
                    Campo(campos, 172), cobro.Value, autorizacion, operacion, Now)
                Return New List(Of String) From {"14:0", "15:APROBADA", "50:" & autorizacion, "29:" & operacion.ToString("000000"), "163:" & comprobante}

            Case "96", "71", "51", "461"
                Dim clave As String = tipo & "|" & subtipo
                Dim centavos As Decimal? = Programa.Importe(Campo(campos, 45))
                If Not companias.ContainsKey(clave) Then Return Rechazo(12, "RECARGA NO SOPORTADA")
                If Not Programa.EsTelefono(Campo(campos, 82)) Then Return Rechazo(14, "NUMERO TELEFONICO INVALIDO")
                If centavos Is Nothing OrElse Not montos(clave).Contains(centavos.Value / 100) Then Return Rechazo(13, "IMPORTE INVALIDO PARA " & companias(clave))
                If empresa.Saldo < centavos.Value / 100 Then Return Rechazo(51, "SALDO INSUFICIENTE")
                empresa.Saldo -= centavos.Value / 100
                autorizacion += 1
                Return New List(Of String) From {"14:0",
                    String.Format(CultureInfo.InvariantCulture, "15:RECARGA EXITOSA{0}{1} ${2:0.00}{0}NUMERO^ {3}{0}AUTORIZACION^ {4}", vbLf, companias(clave), centavos.Value / 100, Campo(campos, 82), autorizacion),
                    "50:" & autorizacion, "51:" & Campo(campos, 19)}

            Case "241", "611"
                Dim servicio As Integer = CInt(subtipo)
                Dim referencia As String = Campo(campos, 57)
                If referencia = "" Then referencia = Campo(campos, 27)
                Dim pago As Decimal? = Programa.Importe(Campo(campos, 45))
                If Not servicios.ContainsKey(servicio) Then Return Rechazo(12, "SERVICIO NO REGISTRADO")
                Dim recibo As Recibo = recibos.FirstOrDefault(Function(r) r.Servicio = servicio AndAlso r.Referencia = referencia)
                If recibo Is Nothing Then Return Rechazo(25, "REFERENCIA NO ENCONTRADA")
                If recibo.Pagado Then Return Rechazo(88, "EL RECIBO YA FUE PAGADO")
                If pago Is Nothing OrElse pago.Value <> recibo.Monto Then Return Rechazo(13, String.Format(CultureInfo.InvariantCulture, "IMPORTE INVALIDO, EL RECIBO ES POR ${0:0.00}", recibo.Monto))
                If empresa.Saldo < pago.Value Then Return Rechazo(51, "SALDO INSUFICIENTE")
                empresa.Saldo -= pago.Value
                recibo.Pagado = True
                autorizacion += 1
                Return New List(Of String) From {"14:0", "15:PAGO " & servicios(servicio) & " APLICADO", "50:" & autorizacion, "42:" & recibo.Referencia}

            Case Else
                Return Rechazo(12, "TRANSACCION NO SOPORTADA")
        End Select
    End Function

    Private Function Rechazo(ByVal codigo As Integer, ByVal motivo As String) As List(Of String)
        Return New List(Of String) From {"14:" & codigo, "15:" & motivo, "16:" & motivo}
    End Function

    ''' <summary>Valor del primer campo con ese código ("" si no viene).</summary>
    Private Function Campo(ByVal campos As List(Of KeyValuePair(Of Integer, String)), ByVal codigo As Integer) As String
        For Each par As KeyValuePair(Of Integer, String) In campos
            If par.Key = codigo Then Return par.Value.Trim
        Next
        Return ""
    End Function
End Class
