' Stand-in del switch de pagos: lectura y armado de mensajes ISO 8583 (1987, ASCII, mapa de bits en hexadecimal).
Public Module Iso8583
    ' Longitud de cada campo: un número es fijo; "LL"/"LLL" es variable con prefijo de 2/3 dígitos
    Private Function FormatoDe(campo As Integer) As String
        Select Case campo
            Case 2, 32 To 35, 44, 45, 99 To 103 : Return "LL"
            Case 3, 11, 12, 38 : Return "6"
            Case 4 To 6, 37 : Return "12"
            Case 7 : Return "10"
            Case 8 To 10, 41 : Return "8"
            Case 13 To 18 : Return "4"
            Case 19 To 24, 40, 49 To 51 : Return "3"
            Case 25, 26, 39 : Return "2"
            Case 27 : Return "1"
            Case 28 To 31 : Return "9"
            Case 42 : Return "15"
            Case 43 : Return "40"
            Case 52, 53, 64, 128 : Return "16"
            Case 90, 95 : Return "42"
            Case Else : Return "LLL"
        End Select
    End Function

    ' Devuelve los campos del mensaje, o Nothing si el mensaje no se puede leer completo
    Public Function Lee(mensaje As String, ByRef mti As String) As SortedDictionary(Of Integer, String)
        Dim campos As New SortedDictionary(Of Integer, String)
        Try
            mti = mensaje.Substring(0, 4)
            Dim mapa = Convert.ToUInt64(mensaje.Substring(4, 16), 16)
            Dim posicion = 20
            Dim ultimo = 64
            Dim secundario As ULong = 0
            If (mapa >> 63) = 1UL Then
                secundario = Convert.ToUInt64(mensaje.Substring(20, 16), 16)
                posicion = 36
                ultimo = 128
            End If
            For campo = 2 To ultimo
                Dim bit = If(campo <= 64, (mapa >> (64 - campo)) And 1UL, (secundario >> (128 - campo)) And 1UL)
                If bit = 0UL Then Continue For
                Dim formato = FormatoDe(campo)
                Dim longitud As Integer
                If formato.StartsWith("L") Then
                    longitud = CInt(mensaje.Substring(posicion, formato.Length))
                    posicion += formato.Length
                Else
                    longitud = CInt(formato)
                End If
                campos(campo) = mensaje.Substring(posicion, longitud)
                posicion += longitud
            Next
            If posicion <> mensaje.Length Then Return Nothing
        Catch
            Return Nothing
        End Try
        Return campos
    End Function

    Public Function Arma(mti As String, campos As SortedDictionary(Of Integer, String)) As String
        Dim mapa As ULong = 0, secundario As ULong = 0
        Dim datos As New StringBuilder
        For Each campo In campos
            If campo.Key <= 64 Then mapa = mapa Or (1UL << (64 - campo.Key)) Else secundario = secundario Or (1UL << (128 - campo.Key))
            Dim formato = FormatoDe(campo.Key)
            If formato.StartsWith("L") Then datos.Append(campo.Value.Length.ToString().PadLeft(formato.Length, "0"c))
            datos.Append(campo.Value)
        Next
        If secundario <> 0UL Then mapa = mapa Or (1UL << 63)
        Return mti & mapa.ToString("X16") & If(secundario <> 0UL, secundario.ToString("X16"), "") & datos.ToString()
    End Function

    ' Respuesta del switch: 00 reverso aceptado, 12 no es un reverso, 30 error de formato
    ' (sin procesamiento, importe, número de auditoría o terminal)
    Public Function Responde(peticion As String) As String
        Dim mti As String = ""
        Dim campos = Lee(peticion, mti)
        Dim codigo As String
        If campos Is Nothing OrElse Not {3, 4, 11, 41}.All(Function(c) campos.ContainsKey(c)) Then
            codigo = "30"
            If campos Is Nothing Then campos = New SortedDictionary(Of Integer, String)
        ElseIf Not mti.StartsWith("04") Then
            codigo = "12"
        Else
            codigo = "00"
        End If
        campos(39) = codigo

        Dim mtiRespuesta = "0410"
        If mti.Length = 4 AndAlso mti.All(AddressOf Char.IsDigit) AndAlso CInt(mti.Substring(2, 1)) Mod 2 = 0 Then
            mtiRespuesta = mti.Substring(0, 2) & (CInt(mti.Substring(2, 1)) + 1) & mti.Substring(3)
        End If
        Return Arma(mtiRespuesta, campos)
    End Function
End Module
