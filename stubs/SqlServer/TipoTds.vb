' Suplente (stand-in) de SQL Server: tipos de datos del protocolo TDS.
' Lee la descripcion de tipo (TYPE_INFO) y los valores que manda System.Data.SqlClient,
' y escribe los de las columnas y parametros de salida que se le devuelven.
Imports System.Numerics

Friend Class TipoTds
    Public Tipo As Byte
    Public Longitud As Integer
    Public Precision As Byte
    Public Escala As Byte
    Public Collation As Byte()

    'collation SQL_Latin1_General_CP1_CI_AS (pagina de codigos 1252)
    Public Shared ReadOnly CollationBase As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Public Shared ReadOnly Ansi As Encoding = ObtenerAnsi()

    Private Shared Function ObtenerAnsi() As Encoding
        Try
            Return Encoding.GetEncoding(1252)
        Catch ex As Exception
            Return Encoding.GetEncoding(28591)
        End Try
    End Function

    Public Sub New(ByVal t As Byte, Optional ByVal lon As Integer = 0, Optional ByVal prec As Byte = 0, Optional ByVal esc As Byte = 0)
        Tipo = t : Longitud = lon : Precision = prec : Escala = esc
        If EsTexto() Then Collation = CollationBase
    End Sub

    ''' <summary>
    ''' Columna sin nulos: el tipo de longitud fija que corresponde al tipo con nulos
    ''' </summary>
    Public Sub QuitarNulos()
        Dim fijos As New Dictionary(Of Integer, Byte) From {{&H2601, &H30}, {&H2602, &H34}, {&H2604, &H38}, {&H2608, &H7F}, {&H6801, &H32},
            {&H6D04, &H3B}, {&H6D08, &H3E}, {&H6E04, &H7A}, {&H6E08, &H3C}, {&H6F04, &H3A}, {&H6F08, &H3D}}
        Dim fijo As Byte
        If fijos.TryGetValue(CInt(Tipo) * 256 + Longitud, fijo) Then Tipo = fijo
    End Sub

#Region "Clasificacion"
    'tipos de longitud fija (sin longitud en el valor)
    Private Function LongitudFija() As Integer
        Select Case Tipo
            Case &H1F : Return 0
            Case &H30, &H32 : Return 1
            Case &H34 : Return 2
            Case &H38, &H3A, &H3B, &H7A : Return 4
            Case &H3C, &H3D, &H3E, &H7F : Return 8
            Case Else : Return -1
        End Select
    End Function

    Private Function EsByteLen() As Boolean
        Select Case Tipo
            Case &H24, &H26, &H37, &H3F, &H68, &H6A, &H6C, &H6D, &H6E, &H6F, &H2F, &H27, &H2D, &H25, &H28, &H29, &H2A, &H2B
                Return True
        End Select
        Return False
    End Function

    Private Function EsUShortLen() As Boolean
        Select Case Tipo
            Case &HA5, &HA7, &HAD, &HAF, &HE7, &HEF : Return True
        End Select
        Return False
    End Function

    Private Function EsLargo() As Boolean
        Return Tipo = &H22 OrElse Tipo = &H23 OrElse Tipo = &H63
    End Function

    Public Function EsTexto() As Boolean
        Select Case Tipo
            Case &HA7, &HAF, &HE7, &HEF, &H23, &H63, &H2F, &H27 : Return True
        End Select
        Return False
    End Function

    Private Function EsUnicode() As Boolean
        Return Tipo = &HE7 OrElse Tipo = &HEF OrElse Tipo = &H63
    End Function

    Public Function EsPlp() As Boolean
        Return EsUShortLen() AndAlso Longitud = &HFFFF
    End Function
#End Region

#Region "Lectura"
    ''' <summary>
    ''' Lee un TYPE_INFO del flujo
    ''' </summary>
    Public Shared Function Leer(ByVal r As BinaryReader) As TipoTds
        Dim t As New TipoTds(r.ReadByte())
        If t.LongitudFija() >= 0 Then
            t.Longitud = t.LongitudFija()
        ElseIf t.Tipo = &H28 Then
            t.Longitud = 3
        ElseIf t.Tipo = &H29 OrElse t.Tipo = &H2A OrElse t.Tipo = &H2B Then
            t.Escala = r.ReadByte()
        ElseIf t.EsByteLen() Then
            t.Longitud = r.ReadByte()
            If t.Tipo = &H6A OrElse t.Tipo = &H6C OrElse t.Tipo = &H37 OrElse t.Tipo = &H3F Then
                t.Precision = r.ReadByte() : t.Escala = r.ReadByte()
            End If
        ElseIf t.EsUShortLen() Then
            t.Longitud = r.ReadUInt16()
        ElseIf t.EsLargo() Then
            t.Longitud = r.ReadInt32()
        Else
            Throw New NotSupportedException("Tipo de dato TDS no soportado: 0x" & Hex(t.Tipo))
        End If
        If t.EsTexto() AndAlso t.Tipo <> &H2F AndAlso t.Tipo <> &H27 Then t.Collation = r.ReadBytes(5)
        Return t
    End Function

    ''' <summary>
    ''' Lee un valor del tipo (parametros de RPC)
    ''' </summary>
    Public Function LeerValor(ByVal r As BinaryReader) As Object
        Dim datos As Byte()
        Dim n As Integer = LongitudFija()
        If n >= 0 Then
            datos = r.ReadBytes(n)
            If Tipo = &H1F Then Return DBNull.Value
        ElseIf EsByteLen() Then
            n = r.ReadByte()
            If n = 0 AndAlso Not EsTexto() Then Return DBNull.Value
            datos = r.ReadBytes(n)
        ElseIf EsPlp() Then
            Dim total As ULong = r.ReadUInt64()
            If total = ULong.MaxValue Then Return DBNull.Value
            Dim ms As New MemoryStream
            Do
                Dim trozo As Integer = r.ReadInt32()
                If trozo = 0 Then Exit Do
                ms.Write(r.ReadBytes(trozo), 0, trozo)
            Loop
            datos = ms.ToArray()
        ElseIf EsUShortLen() Then
            n = r.ReadUInt16()
            If n = &HFFFF Then Return DBNull.Value
            datos = r.ReadBytes(n)
        Else
            n = r.ReadInt32()
            If n = -1 Then Return DBNull.Value
            datos = r.ReadBytes(n)
        End If
        Return Convertir(datos)
    End Function

    Private Function Convertir(ByVal b As Byte()) As Object
        Select Case Tipo
            Case &H30 : Return b(0)
            Case &H32, &H68 : Return b(0) <> 0
            Case &H34 : Return BitConverter.ToInt16(b, 0)
            Case &H38 : Return BitConverter.ToInt32(b, 0)
            Case &H7F : Return BitConverter.ToInt64(b, 0)
            Case &H26
                Select Case b.Length
                    Case 1 : Return b(0)
                    Case 2 : Return BitConverter.ToInt16(b, 0)
                    Case 4 : Return BitConverter.ToInt32(b, 0)
                    Case Else : Return BitConverter.ToInt64(b, 0)
                End Select
            Case &H3B : Return BitConverter.ToSingle(b, 0)
            Case &H3E : Return BitConverter.ToDouble(b, 0)
            Case &H6D : Return If(b.Length = 4, CDbl(BitConverter.ToSingle(b, 0)), BitConverter.ToDouble(b, 0))
            Case &H7A : Return BitConverter.ToInt32(b, 0) / 10000D
            Case &H3C, &H6E
                If b.Length = 4 Then Return BitConverter.ToInt32(b, 0) / 10000D
                Return ((CLng(BitConverter.ToInt32(b, 0)) << 32) Or BitConverter.ToUInt32(b, 4)) / 10000D
            Case &H3A, &H3D, &H6F
                If b.Length = 4 Then Return New Date(1900, 1, 1).AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2))
                Return New Date(1900, 1, 1).AddDays(BitConverter.ToInt32(b, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(b, 4) * 10 / 3.0))
            Case &H28 : Return New Date(1, 1, 1).AddDays(b(0) Or (CInt(b(1)) << 8) Or (CInt(b(2)) << 16))
            Case &H29, &H2A, &H2B
                Dim lh As Integer = If(Escala <= 2, 3, If(Escala <= 4, 4, 5))
                Dim unidades As Long = 0
                For i As Integer = lh - 1 To 0 Step -1
                    unidades = (unidades << 8) Or b(i)
                Next
                Dim hora As TimeSpan = TimeSpan.FromTicks(unidades * CLng(Math.Pow(10, 7 - Escala)))
                If Tipo = &H29 Then Return hora
                Dim f As Date = New Date(1, 1, 1).AddDays(b(lh) Or (CInt(b(lh + 1)) << 8) Or (CInt(b(lh + 2)) << 16)).Add(hora)
                If Tipo = &H2B Then f = f.AddMinutes(BitConverter.ToInt16(b, lh + 3))
                Return f
            Case &H6A, &H6C, &H37, &H3F
                Dim mag(b.Length - 1) As Byte
                Array.Copy(b, 1, mag, 0, b.Length - 1)
                Dim v As Decimal = CDec(New BigInteger(mag)) / CDec(BigInteger.Pow(10, Escala))
                Return If(b(0) = 0, -v, v)
            Case &H24 : Return New Guid(b)
            Case &HA5, &HAD, &H22, &H2D, &H25 : Return b
            Case Else
                If EsUnicode() Then Return Encoding.Unicode.GetString(b)
                Return Ansi.GetString(b)
        End Select
    End Function
#End Region

#Region "Escritura"
    ''' <summary>
    ''' Escribe el TYPE_INFO
    ''' </summary>
    Public Sub Escribir(ByVal w As BinaryWriter)
        w.Write(Tipo)
        If LongitudFija() >= 0 OrElse Tipo = &H28 Then
        ElseIf Tipo = &H29 OrElse Tipo = &H2A OrElse Tipo = &H2B Then
            w.Write(Escala)
        ElseIf EsByteLen() Then
            w.Write(CByte(Longitud))
            If Tipo = &H6A OrElse Tipo = &H6C OrElse Tipo = &H37 OrElse Tipo = &H3F Then w.Write(Precision) : w.Write(Escala)
        ElseIf EsUShortLen() Then
            w.Write(CUShort(Longitud))
        Else
            w.Write(Longitud)
        End If
        If Collation IsNot Nothing AndAlso Tipo <> &H2F AndAlso Tipo <> &H27 Then w.Write(Collation)
    End Sub

    ''' <summary>
    ''' Escribe un valor del tipo (renglones y parametros de salida)
    ''' </summary>
    Public Sub EscribirValor(ByVal w As BinaryWriter, ByVal valor As Object)
        Dim nulo As Boolean = valor Is Nothing OrElse IsDBNull(valor)
        If EsPlp() Then
            If nulo Then w.Write(ULong.MaxValue) : Return
            Dim b As Byte() = Bytes(valor)
            w.Write(CULng(b.Length))
            If b.Length > 0 Then w.Write(b.Length) : w.Write(b)
            w.Write(0)
        ElseIf EsUShortLen() Then
            If nulo Then w.Write(UShort.MaxValue) : Return
            Dim b As Byte() = Bytes(valor)
            w.Write(CUShort(b.Length)) : w.Write(b)
        ElseIf EsLargo() Then
            If nulo Then w.Write(-1) : Return
            Dim b As Byte() = Bytes(valor)
            w.Write(b.Length) : w.Write(b)
        ElseIf LongitudFija() >= 0 Then
            w.Write(Bytes(valor))
        Else
            If nulo Then w.Write(CByte(0)) : Return
            Dim b As Byte() = Bytes(valor)
            w.Write(CByte(b.Length)) : w.Write(b)
        End If
    End Sub

    Private Function Bytes(ByVal v As Object) As Byte()
        Select Case Tipo
            Case &H26, &H30, &H34, &H38, &H7F
                Select Case If(Tipo = &H26, Longitud, LongitudFija())
                    Case 1 : Return {CByte(v)}
                    Case 2 : Return BitConverter.GetBytes(CShort(v))
                    Case 4 : Return BitConverter.GetBytes(CInt(v))
                    Case Else : Return BitConverter.GetBytes(CLng(v))
                End Select
            Case &H68, &H32 : Return {If(CBool(v), CByte(1), CByte(0))}
            Case &H6D, &H3B, &H3E
                If Longitud = 4 Then Return BitConverter.GetBytes(CSng(v))
                Return BitConverter.GetBytes(CDbl(v))
            Case &H6E, &H3C, &H7A
                Dim m As Long = CLng(Decimal.Round(CDec(v) * 10000D))
                If Longitud = 4 Then Return BitConverter.GetBytes(CInt(m))
                Return BitConverter.GetBytes(CInt(m >> 32)).Concat(BitConverter.GetBytes(CUInt(m And &HFFFFFFFFL))).ToArray()
            Case &H6F, &H3D, &H3A
                Dim f As Date = CDate(v)
                Dim dias As Integer = CInt((f.Date - New Date(1900, 1, 1)).TotalDays)
                If Longitud = 4 Then Return BitConverter.GetBytes(CUShort(dias)).Concat(BitConverter.GetBytes(CUShort(f.TimeOfDay.TotalMinutes))).ToArray()
                Return BitConverter.GetBytes(dias).Concat(BitConverter.GetBytes(CUInt(Math.Round(f.TimeOfDay.TotalMilliseconds * 0.3)))).ToArray()
            Case &H28
                Dim d As Integer = CInt((CDate(v).Date - New Date(1, 1, 1)).TotalDays)
                Return {CByte(d And &HFF), CByte((d >> 8) And &HFF), CByte((d >> 16) And &HFF)}
            Case &H6A, &H6C
                Dim d As Decimal = CDec(v)
                Dim partes As Integer() = Decimal.GetBits(Math.Abs(d))
                Dim escalaValor As Integer = (partes(3) >> 16) And &HFF
                Dim mag As BigInteger = (New BigInteger(CUInt(partes(2) And &HFFFFFFFFL)) << 64) Or (New BigInteger(CUInt(partes(1) And &HFFFFFFFFL)) << 32) Or New BigInteger(CUInt(partes(0) And &HFFFFFFFFL))
                If escalaValor < Escala Then mag *= BigInteger.Pow(10, Escala - escalaValor) Else mag /= BigInteger.Pow(10, escalaValor - Escala)
                Dim res(Longitud - 1) As Byte
                res(0) = If(d < 0, CByte(0), CByte(1))
                Dim b As Byte() = mag.ToByteArray()
                Array.Copy(b, 0, res, 1, Math.Min(b.Length, Longitud - 1))
                Return res
            Case &H24
                If TypeOf v Is Guid Then Return CType(v, Guid).ToByteArray()
                Return New Guid(v.ToString()).ToByteArray()
            Case &HA5, &HAD, &H22
                If TypeOf v Is Byte() Then Return v
                Return Encoding.UTF8.GetBytes(v.ToString())
            Case Else
                Dim s As String = If(TypeOf v Is Byte(), Encoding.UTF8.GetString(v), Convert.ToString(v, Globalization.CultureInfo.InvariantCulture))
                If EsUnicode() Then Return Encoding.Unicode.GetBytes(s)
                Return Ansi.GetBytes(s)
        End Select
    End Function
#End Region

    ''' <summary>
    ''' Tipo de SQL Server para una columna que entrega MariaDB
    ''' </summary>
    Public Shared Function DeColumna(ByVal tipo As Type, ByVal tamano As Integer, ByVal precision As Integer, ByVal escala As Integer) As TipoTds
        Select Case Type.GetTypeCode(tipo)
            Case TypeCode.Boolean : Return New TipoTds(&H68, 1)
            Case TypeCode.Byte : Return New TipoTds(&H26, 1)
            Case TypeCode.SByte, TypeCode.Int16 : Return New TipoTds(&H26, 2)
            Case TypeCode.Int32, TypeCode.UInt16 : Return New TipoTds(&H26, 4)
            Case TypeCode.Int64, TypeCode.UInt32, TypeCode.UInt64 : Return New TipoTds(&H26, 8)
            Case TypeCode.Single : Return New TipoTds(&H6D, 4)
            Case TypeCode.Double : Return New TipoTds(&H6D, 8)
            Case TypeCode.DateTime : Return New TipoTds(&H6F, 8)
            Case TypeCode.Decimal
                'money se guarda en MariaDB como DECIMAL(19,4)
                If precision = 19 AndAlso escala = 4 Then Return New TipoTds(&H6E, 8)
                precision = Math.Max(1, Math.Min(38, precision))
                Return New TipoTds(&H6A, 17, CByte(precision), CByte(Math.Min(escala, precision)))
        End Select
        If tipo Is GetType(Guid) Then Return New TipoTds(&H24, 16)
        If tipo Is GetType(Byte()) Then Return New TipoTds(&HA5, If(tamano > 0 AndAlso tamano <= 8000, tamano, &HFFFF))
        Return New TipoTds(&HE7, If(tamano > 0 AndAlso tamano <= 4000, tamano * 2, &HFFFF))
    End Function
End Class
