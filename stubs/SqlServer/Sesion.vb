' Suplente (stand-in) de SQL Server: una conexion de un cliente (System.Data.SqlClient).
' Atiende el protocolo TDS (pre-login sin cifrado, login7, lotes de SQL, llamadas RPC,
' peticiones del administrador de transacciones y atenciones) y ejecuta cada peticion en
' MariaDB con MySqlConnector.
Imports System.Text.RegularExpressions

Friend Class Sesion
    Private ReadOnly cliente As TcpClient
    Private ReadOnly red As NetworkStream
    Private tamPaquete As Integer = 4096
    Private numPaquete As Byte = 1
    Private cn As MySqlConnection
    Private bdInicial As String = ""
    Private fmtOnly As Boolean
    Private conLlaves As Boolean
    Private enTransaccion As Boolean
    Private descriptor As Long
    Private version As Byte() = {&H74, 0, 0, 4}
    'tabla de la carga masiva (insert bulk) cuyos renglones llegan en el mensaje siguiente
    Private tablaCarga As String
    Private Shared ReadOnly rxInsertBulk As New Regex("^\s*insert\s+bulk\s+([^\s(]+)", RegexOptions.IgnoreCase)

    Public Sub New(ByVal c As TcpClient)
        cliente = c
        red = c.GetStream()
    End Sub

    ''' <summary>
    ''' Ciclo de la conexion: lee cada mensaje del cliente y le responde
    ''' </summary>
    Public Sub Atender()
        Try
            Do
                Dim estado As Byte = 0
                Dim tipo As Integer
                Dim mensaje As Byte() = LeerMensaje(tipo, estado)
                If mensaje Is Nothing Then Exit Do
                Dim w As New BinaryWriter(New MemoryStream)
                Try
                    If (estado And &H8) <> 0 Then Reiniciar()
                    Select Case tipo
                        Case &H12 : PreLogin(w)
                        Case &H10 : If Not Login(mensaje, w) Then Enviar(w) : Exit Do
                        Case &H1 : Lote(mensaje, w)
                        Case &H3 : Rpc(mensaje, w)
                        Case &H7 : CargaMasiva(mensaje, w)
                        Case &HE : Transaccion(mensaje, w)
                        Case &H6 : Done(w, &HFD, &H20, 0, 0)
                        Case Else : Throw New NotSupportedException("Mensaje TDS no soportado: " & tipo)
                    End Select
                Catch ex As Exception
                    w = New BinaryWriter(New MemoryStream)
                    ErrorSql(w, ex)
                    Done(w, &HFD, &H2, 0, 0)
                End Try
                Enviar(w)
            Loop
        Catch ex As IOException
            'el cliente cerro la conexion
        Catch ex As Exception
            Programa.Bitacora("Error en la sesion: " & ex.ToString())
        Finally
            If cn IsNot Nothing Then cn.Dispose()
            cliente.Close()
        End Try
    End Sub

#Region "Paquetes"
    Private Function LeerMensaje(ByRef tipo As Integer, ByRef estado As Byte) As Byte()
        Dim ms As New MemoryStream
        Do
            Dim cab As Byte() = LeerExacto(8)
            If cab Is Nothing Then Return Nothing
            tipo = cab(0)
            estado = estado Or cab(1)
            Dim lon As Integer = (CInt(cab(2)) << 8) Or cab(3)
            Dim datos As Byte() = LeerExacto(lon - 8)
            If datos Is Nothing Then Return Nothing
            ms.Write(datos, 0, datos.Length)
            If (cab(1) And 1) <> 0 Then Exit Do
        Loop
        If Programa.Traza Then Programa.Bitacora("<- " & tipo & "/" & estado & ": " & BitConverter.ToString(ms.ToArray()))
        Return ms.ToArray()
    End Function

    Private Function LeerExacto(ByVal n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Dim leidos As Integer = 0
        While leidos < n
            Dim k As Integer = red.Read(b, leidos, n - leidos)
            If k <= 0 Then Return Nothing
            leidos += k
        End While
        Return b
    End Function

    ''' <summary>
    ''' Manda la respuesta en paquetes del tamano acordado
    ''' </summary>
    Private Sub Enviar(ByVal w As BinaryWriter)
        Dim datos As Byte() = CType(w.BaseStream, MemoryStream).ToArray()
        If Programa.Traza Then Programa.Bitacora("-> " & BitConverter.ToString(datos))
        Dim pos As Integer = 0
        Do
            Dim n As Integer = Math.Min(tamPaquete - 8, datos.Length - pos)
            Dim paquete(n + 7) As Byte
            paquete(0) = 4
            paquete(1) = If(pos + n >= datos.Length, CByte(1), CByte(0))
            paquete(2) = CByte((n + 8) >> 8) : paquete(3) = CByte((n + 8) And &HFF)
            paquete(6) = numPaquete : numPaquete = CByte((numPaquete + 1) And &HFF)
            Array.Copy(datos, pos, paquete, 8, n)
            red.Write(paquete, 0, paquete.Length)
            pos += n
        Loop While pos < datos.Length
    End Sub
#End Region

#Region "Tokens"
    Private Shared Sub BVarchar(ByVal w As BinaryWriter, ByVal s As String)
        w.Write(CByte(s.Length)) : w.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    Private Shared Sub Done(ByVal w As BinaryWriter, ByVal token As Byte, ByVal estado As Integer, ByVal comando As Integer, ByVal cuenta As Long)
        w.Write(token) : w.Write(CUShort(estado)) : w.Write(CUShort(comando)) : w.Write(cuenta)
    End Sub

    Private Shared Sub EnvChange(ByVal w As BinaryWriter, ByVal tipo As Byte, ByVal nuevo As Byte(), ByVal anterior As Byte())
        w.Write(CByte(&HE3))
        w.Write(CUShort(3 + nuevo.Length + anterior.Length))
        w.Write(tipo)
        w.Write(CByte(nuevo.Length)) : w.Write(nuevo)
        w.Write(CByte(anterior.Length)) : w.Write(anterior)
    End Sub

    Private Shared Sub EnvChange(ByVal w As BinaryWriter, ByVal tipo As Byte, ByVal nuevo As String, ByVal anterior As String)
        w.Write(CByte(&HE3))
        w.Write(CUShort(3 + 2 * (nuevo.Length + anterior.Length)))
        w.Write(tipo)
        BVarchar(w, nuevo) : BVarchar(w, anterior)
    End Sub

    ''' <summary>
    ''' Token ERROR de SQL Server con el mensaje de la excepcion
    ''' </summary>
    Private Shared Sub ErrorSql(ByVal w As BinaryWriter, ByVal ex As Exception, Optional ByVal clase As Byte = 16)
        Dim numero As Integer = 50000
        Dim mx As MySqlException = TryCast(ex, MySqlException)
        If mx IsNot Nothing AndAlso mx.Number <> 1644 Then numero = mx.Number
        If TypeOf ex Is ErrorTds Then numero = CType(ex, ErrorTds).Numero : clase = CType(ex, ErrorTds).Clase
        Dim texto As String = ex.Message
        Programa.Bitacora("Error " & numero & ": " & texto)
        w.Write(CByte(&HAA))
        w.Write(CUShort(4 + 1 + 1 + 2 + texto.Length * 2 + 1 + 2 * Programa.NombreServidor.Length + 1 + 4))
        w.Write(numero) : w.Write(CByte(1)) : w.Write(clase)
        w.Write(CUShort(texto.Length)) : w.Write(Encoding.Unicode.GetBytes(texto))
        BVarchar(w, Programa.NombreServidor) : BVarchar(w, "")
        w.Write(1)
    End Sub
#End Region

#Region "Login"
    Private Sub PreLogin(ByVal w As BinaryWriter)
        'VERSION, ENCRYPTION (no soportado), INSTOPT, MARS
        Dim opciones As Byte()() = {New Byte() {12, 0, 7, &HD0, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0}}
        Dim fichas As Byte() = {0, 1, 2, 4}
        Dim pos As Integer = opciones.Length * 5 + 1
        For i As Integer = 0 To opciones.Length - 1
            w.Write(fichas(i)) : w.Write(CByte(pos >> 8)) : w.Write(CByte(pos And &HFF)) : w.Write(CByte(0)) : w.Write(CByte(opciones(i).Length))
            pos += opciones(i).Length
        Next
        w.Write(CByte(&HFF))
        For Each o In opciones : w.Write(o) : Next
    End Sub

    Private Shared Function Cadena(ByVal m As Byte(), ByVal pos As Integer) As String
        Dim ib As Integer = BitConverter.ToUInt16(m, pos)
        Dim cch As Integer = BitConverter.ToUInt16(m, pos + 2)
        Return Encoding.Unicode.GetString(m, ib, cch * 2)
    End Function

    Private Function Login(ByVal m As Byte(), ByVal w As BinaryWriter) As Boolean
        version = BitConverter.GetBytes(BitConverter.ToUInt32(m, 4)).Reverse().ToArray()
        Dim tam As Integer = BitConverter.ToInt32(m, 8)
        Dim usuario As String = Cadena(m, 40)
        Dim bd As String = Cadena(m, 68)
        bdInicial = Programa.BaseMariaDB(bd)
        Try
            Dim csb As New MySqlConnectionStringBuilder(Programa.CadenaMariaDB)
            csb.Database = bdInicial
            cn = New MySqlConnection(csb.ConnectionString)
            cn.Open()
        Catch ex As MySqlException
            If ex.Number = 1049 Then
                ErrorSql(w, New ErrorTds(4060, 11, "Cannot open database """ & bd & """ requested by the login. The login failed."))
            Else
                ErrorSql(w, New ErrorTds(18456, 14, "Login failed for user '" & usuario & "'. " & ex.Message))
            End If
            Done(w, &HFD, &H2, 0, 0)
            Return False
        End Try
        If tam >= 512 AndAlso tam <= 32767 Then tamPaquete = tam
        If bd <> "" Then EnvChange(w, 1, bd, "master")
        EnvChange(w, 7, TipoTds.CollationBase, New Byte() {})
        EnvChange(w, 2, "us_english", "")
        'LOGINACK
        Dim nombre As String = "Microsoft SQL Server"
        w.Write(CByte(&HAD)) : w.Write(CUShort(1 + 4 + 1 + nombre.Length * 2 + 4))
        w.Write(CByte(1)) : w.Write(version)
        BVarchar(w, nombre)
        w.Write(New Byte() {12, 0, 7, &HD0})
        EnvChange(w, 4, tamPaquete.ToString(), "4096")
        Done(w, &HFD, 0, 0, 0)
        Return True
    End Function

    ''' <summary>
    ''' Reinicio de una conexion tomada del pool: deshace lo pendiente
    ''' </summary>
    Private Sub Reiniciar()
        If enTransaccion Then Ejecutar("ROLLBACK") : enTransaccion = False
        fmtOnly = False : conLlaves = False
        If bdInicial <> "" AndAlso cn.Database <> bdInicial Then cn.ChangeDatabase(bdInicial)
    End Sub
#End Region

#Region "Peticiones"
    Private Function Ejecutar(ByVal sql As String) As Object
        Using cmd As New MySqlCommand(sql, cn)
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Private Shared Function Lector(ByVal m As Byte()) As BinaryReader
        Dim r As New BinaryReader(New MemoryStream(m), Encoding.Unicode)
        'ALL_HEADERS
        r.BaseStream.Position = BitConverter.ToInt32(m, 0)
        Return r
    End Function

    Private Sub Lote(ByVal m As Byte(), ByVal w As BinaryWriter)
        Dim r As BinaryReader = Lector(m)
        Dim sentencia As String = Encoding.Unicode.GetString(m, CInt(r.BaseStream.Position), CInt(m.Length - r.BaseStream.Position))
        Dim bulk As Match = rxInsertBulk.Match(sentencia)
        If bulk.Success Then
            tablaCarga = bulk.Groups(1).Value.Split("."c).Last().Trim("["c, "]"c, ChrW(34))
            Done(w, &HFD, 0, 0, 0)
            Return
        End If
        Dim cuenta As Long = EjecutarSentencia(sentencia, Nothing, w, &HFD)
        Done(w, &HFD, If(cuenta >= 0, &H10, 0), &HC3, Math.Max(cuenta, 0))
    End Sub

    ''' <summary>
    ''' Ejecuta T-SQL (un lote o el texto de sp_executesql); devuelve los renglones afectados
    ''' </summary>
    Private Function EjecutarSentencia(ByVal sentencia As String, ByVal parametros As List(Of MySqlParameter), ByVal w As BinaryWriter, ByVal tokenDone As Byte) As Long
        For Each o In Traductor.QuitarOpciones(sentencia)
            If o(0) = "FMTONLY" Then fmtOnly = (o(1) = "ON")
            If o(0) = "NO_BROWSETABLE" Then conLlaves = (o(1) = "ON")
        Next
        If sentencia.Trim().Trim(";"c).Trim() = "" Then Return -1
        If EsDeServidor(sentencia) Then Return EjecutarDeServidor(sentencia, parametros, w, tokenDone)
        Using cmd As New MySqlCommand(Traductor.Traducir(sentencia), cn)
            If parametros IsNot Nothing Then cmd.Parameters.AddRange(parametros.ToArray())
            Return EjecutarComando(cmd, w, tokenDone)
        End Using
    End Function

    ''' <summary>
    ''' Ejecuta un comando y manda sus conjuntos de resultados; con FMTONLY solo los metadatos
    ''' y sin dejar cambios
    ''' </summary>
    Private Function EjecutarComando(ByVal cmd As MySqlCommand, ByVal w As BinaryWriter, ByVal tokenDone As Byte) As Long
        If fmtOnly Then Ejecutar(If(enTransaccion, "SAVEPOINT fmtonly", "START TRANSACTION"))
        Try
            Using rd As MySqlDataReader = cmd.ExecuteReader()
                Do
                    If rd.FieldCount > 0 Then EnviarResultados(rd, w, tokenDone)
                Loop While rd.NextResult()
                Return If(rd.RecordsAffected >= 0, CLng(rd.RecordsAffected), -1L)
            End Using
        Finally
            If fmtOnly Then Ejecutar(If(enTransaccion, "ROLLBACK TO SAVEPOINT fmtonly", "ROLLBACK"))
        End Try
    End Function

    Private Sub EnviarResultados(ByVal rd As MySqlDataReader, ByVal w As BinaryWriter, ByVal tokenDone As Byte)
        Dim esquema As DataTable = rd.GetSchemaTable()
        Dim tipos(rd.FieldCount - 1) As TipoTds
        'COLMETADATA
        w.Write(CByte(&H81)) : w.Write(CUShort(rd.FieldCount))
        For i As Integer = 0 To rd.FieldCount - 1
            Dim c As DataRow = esquema.Rows(i)
            tipos(i) = TipoTds.DeColumna(rd.GetFieldType(i), Entero(c("ColumnSize")), Entero(c("NumericPrecision")), Entero(c("NumericScale")))
            Dim banderas As Integer = &H8
            'sin nulos los tipos numericos y de fecha van en su forma de longitud fija
            If CBool(c("AllowDBNull")) Then banderas = banderas Or 1 Else tipos(i).QuitarNulos()
            If Verdadero(c("IsAutoIncrement")) Then banderas = banderas Or &H10
            w.Write(0) : w.Write(CUShort(banderas))
            tipos(i).Escribir(w)
            BVarchar(w, rd.GetName(i))
        Next
        If conLlaves Then InfoLlaves(esquema, w)
        Dim renglones As Long = 0
        If Not fmtOnly Then
            While rd.Read()
                w.Write(CByte(&HD1))
                For i As Integer = 0 To rd.FieldCount - 1
                    tipos(i).EscribirValor(w, rd.GetValue(i))
                Next
                renglones += 1
            End While
        End If
        Done(w, tokenDone, &H11, &HC1, renglones)
    End Sub

    ''' <summary>
    ''' TABNAME y COLINFO: tabla base, columna base y llave de cada columna (NO_BROWSETABLE)
    ''' </summary>
    Private Sub InfoLlaves(ByVal esquema As DataTable, ByVal w As BinaryWriter)
        Dim tablas As New List(Of String)
        For Each c As DataRow In esquema.Rows
            Dim t As String = Convert.ToString(c("BaseTableName"))
            If t <> "" AndAlso Not tablas.Contains(t) Then tablas.Add(t)
        Next
        Dim b As New BinaryWriter(New MemoryStream)
        For Each t In tablas
            b.Write(CByte(1)) : b.Write(CUShort(t.Length)) : b.Write(Encoding.Unicode.GetBytes(t))
        Next
        Dim datos As Byte() = CType(b.BaseStream, MemoryStream).ToArray()
        w.Write(CByte(&HA4)) : w.Write(CUShort(datos.Length)) : w.Write(datos)
        b = New BinaryWriter(New MemoryStream)
        For i As Integer = 0 To esquema.Rows.Count - 1
            Dim c As DataRow = esquema.Rows(i)
            Dim t As String = Convert.ToString(c("BaseTableName"))
            Dim baseCol As String = Convert.ToString(c("BaseColumnName"))
            Dim estado As Byte = If(t = "", CByte(4), CByte(0))
            If Verdadero(c("IsKey")) Then estado = estado Or CByte(8)
            Dim otroNombre As Boolean = baseCol <> "" AndAlso baseCol <> Convert.ToString(c("ColumnName"))
            If otroNombre Then estado = estado Or CByte(&H20)
            b.Write(CByte(i + 1)) : b.Write(CByte(tablas.IndexOf(t) + 1)) : b.Write(estado)
            If otroNombre Then BVarchar(b, baseCol)
        Next
        datos = CType(b.BaseStream, MemoryStream).ToArray()
        w.Write(CByte(&HA5)) : w.Write(CUShort(datos.Length)) : w.Write(datos)
    End Sub

    Private Shared Function Entero(ByVal v As Object) As Integer
        If IsDBNull(v) OrElse v Is Nothing Then Return 0
        Return CInt(Math.Min(CLng(v), Integer.MaxValue))
    End Function

    Private Shared Function Verdadero(ByVal v As Object) As Boolean
        Return Not IsDBNull(v) AndAlso v IsNot Nothing AndAlso CBool(v)
    End Function
#End Region

#Region "Carga masiva"
    ''' <summary>
    ''' Renglones de SqlBulkCopy (mensaje de carga masiva): COLMETADATA, un ROW por renglon y DONE;
    ''' se insertan en la tabla que dio el insert bulk anterior
    ''' </summary>
    Private Sub CargaMasiva(ByVal m As Byte(), ByVal w As BinaryWriter)
        Dim r As New BinaryReader(New MemoryStream(m), Encoding.Unicode)
        Dim columnas As New List(Of String)
        Dim tipos As New List(Of TipoTds)
        Dim cuenta As Long = 0
        If tablaCarga Is Nothing Then Throw New ErrorTds(4804, 16, "No hay una carga masiva pendiente (insert bulk)")
        Do While r.BaseStream.Position < r.BaseStream.Length
            Dim token As Byte = r.ReadByte()
            If token = &H81 Then
                Dim n As Integer = r.ReadUInt16()
                If n = &HFFFF Then n = 0
                For i As Integer = 1 To n
                    r.ReadUInt32() : r.ReadUInt16()
                    Dim t As TipoTds = TipoTds.Leer(r)
                    'texto, ntext e imagen llevan el nombre de su tabla
                    If t.Tipo = &H22 OrElse t.Tipo = &H23 OrElse t.Tipo = &H63 Then
                        For p As Integer = 1 To r.ReadByte() : r.ReadBytes(r.ReadUInt16() * 2) : Next
                    End If
                    tipos.Add(t)
                    columnas.Add(Encoding.Unicode.GetString(r.ReadBytes(r.ReadByte() * 2)))
                Next
            ElseIf token = &HD1 Then
                Using cmd As New MySqlCommand("INSERT INTO `" & tablaCarga & "` (" & String.Join(", ", columnas.Select(Function(c) "`" & c & "`")) &
                                              ") VALUES (" & String.Join(", ", columnas.Select(Function(c, i) "@p" & i)) & ")", cn)
                    For i As Integer = 0 To tipos.Count - 1
                        cmd.Parameters.AddWithValue("@p" & i, tipos(i).LeerValor(r))
                    Next
                    cmd.ExecuteNonQuery()
                End Using
                cuenta += 1
            ElseIf token = &HFD Then
                Exit Do
            Else
                Throw New NotSupportedException("Token de carga masiva no soportado: 0x" & Hex(token))
            End If
        Loop
        Done(w, &HFD, &H10, &HC3, cuenta)
    End Sub
#End Region

#Region "RPC"
    Private Class ParametroRpc
        Public Nombre As String
        Public Salida As Boolean
        Public Tipo As TipoTds
        Public Valor As Object
    End Class

    Private Sub Rpc(ByVal m As Byte(), ByVal w As BinaryWriter)
        Dim r As BinaryReader = Lector(m)
        Dim lon As Integer = r.ReadUInt16()
        Dim nombre As String
        If lon = &HFFFF Then
            Dim id As Integer = r.ReadUInt16()
            If id <> 10 Then Throw New NotSupportedException("Procedimiento de sistema no soportado: " & id)
            nombre = "sp_executesql"
        Else
            nombre = Traductor.NombreProcedimiento(Encoding.Unicode.GetString(r.ReadBytes(lon * 2)))
        End If
        r.ReadUInt16()
        Dim parametros As New List(Of ParametroRpc)
        While r.BaseStream.Position < r.BaseStream.Length
            Dim p As New ParametroRpc
            p.Nombre = Encoding.Unicode.GetString(r.ReadBytes(r.ReadByte() * 2))
            p.Salida = (r.ReadByte() And 1) <> 0
            p.Tipo = TipoTds.Leer(r)
            p.Valor = p.Tipo.LeerValor(r)
            parametros.Add(p)
        End While
        Dim estadoRetorno As Integer = 0
        Try
            If nombre.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
                Dim lista As New List(Of MySqlParameter)
                For Each p In parametros.Skip(2)
                    lista.Add(New MySqlParameter(p.Nombre, p.Valor))
                Next
                Dim cuenta As Long = EjecutarSentencia(CStr(parametros(0).Valor), lista, w, &HFF)
                If cuenta >= 0 Then Done(w, &HFF, &H11, &HC3, cuenta)
            Else
                'la sentencia que recibe UP_Select es T-SQL
                If nombre.Equals("UP_Select", StringComparison.OrdinalIgnoreCase) AndAlso parametros.Count > 0 AndAlso TypeOf parametros(0).Valor Is String Then
                    parametros(0).Valor = Traductor.Traducir(CStr(parametros(0).Valor))
                End If
                estadoRetorno = LlamarProcedimiento(nombre, parametros, w)
            End If
        Catch ex As Exception
            ErrorSql(w, ex)
            Done(w, &HFE, &H2, 0, 0)
            Return
        End Try
        w.Write(CByte(&H79)) : w.Write(estadoRetorno)
        For i As Integer = 0 To parametros.Count - 1
            Dim p As ParametroRpc = parametros(i)
            If Not p.Salida Then Continue For
            'RETURNVALUE con el mismo tipo que declaro el cliente
            w.Write(CByte(&HAC)) : w.Write(CUShort(i))
            BVarchar(w, p.Nombre)
            w.Write(CByte(1)) : w.Write(0) : w.Write(CUShort(1))
            p.Tipo.Escribir(w)
            p.Tipo.EscribirValor(w, p.Valor)
        Next
        Done(w, &HFE, 0, 0, 0)
    End Sub

    ''' <summary>
    ''' CALL del procedimiento de MariaDB del mismo nombre; los parametros se acomodan por nombre
    ''' (en MariaDB se llaman igual, con o sin arroba). Los de salida pasan por variables de
    ''' usuario; el estado de retorno es la variable @RETURN_VALUE.
    ''' </summary>
    Private Function LlamarProcedimiento(ByVal nombre As String, ByVal parametros As List(Of ParametroRpc), ByVal w As BinaryWriter) As Integer
        Dim definicion As New List(Of String())
        Using cmd As New MySqlCommand("SELECT IFNULL(PARAMETER_NAME,''), IFNULL(PARAMETER_MODE,'') FROM information_schema.ROUTINES r LEFT JOIN information_schema.PARAMETERS p ON p.SPECIFIC_SCHEMA = r.ROUTINE_SCHEMA AND p.SPECIFIC_NAME = r.ROUTINE_NAME AND p.ORDINAL_POSITION > 0 WHERE r.ROUTINE_SCHEMA = DATABASE() AND r.ROUTINE_NAME = @nombre AND r.ROUTINE_TYPE = 'PROCEDURE' ORDER BY p.ORDINAL_POSITION", cn)
            cmd.Parameters.AddWithValue("@nombre", nombre)
            Using rd = cmd.ExecuteReader()
                While rd.Read()
                    definicion.Add({rd.GetString(0), rd.GetString(1)})
                End While
            End Using
        End Using
        If definicion.Count = 0 Then Throw New ErrorTds(2812, 16, "Could not find stored procedure '" & nombre & "'.")
        If definicion(0)(0) = "" Then definicion.Clear()
        Dim usados As New HashSet(Of ParametroRpc)
        Dim argumentos As New List(Of String)
        Dim previo As New StringBuilder("SET @RETURN_VALUE = 0")
        Dim salidas As New List(Of KeyValuePair(Of String, ParametroRpc))
        Using cmd As New MySqlCommand("", cn)
            For i As Integer = 0 To definicion.Count - 1
                Dim nom As String = definicion(i)(0).TrimStart("@"c)
                Dim p As ParametroRpc = parametros.FirstOrDefault(Function(x) x.Nombre.TrimStart("@"c).Equals(nom, StringComparison.OrdinalIgnoreCase))
                If p IsNot Nothing Then usados.Add(p)
                If definicion(i)(1) <> "IN" Then
                    previo.Append(", @_s" & i & " = @p" & i)
                    argumentos.Add("@_s" & i)
                    If p IsNot Nothing Then salidas.Add(New KeyValuePair(Of String, ParametroRpc)("@_s" & i, p))
                Else
                    argumentos.Add("@p" & i)
                End If
                cmd.Parameters.AddWithValue("@p" & i, If(p Is Nothing, DBNull.Value, p.Valor))
            Next
            If usados.Count < parametros.Count Then Throw New ErrorTds(8144, 16, "Procedure or function " & nombre & " has too many arguments specified.")
            cmd.CommandText = previo.ToString()
            cmd.ExecuteNonQuery()
            cmd.CommandText = "CALL `" & nombre & "`(" & String.Join(", ", argumentos) & ")"
            Dim cuenta As Long = EjecutarComando(cmd, w, &HFF)
            If cuenta >= 0 Then Done(w, &HFF, &H11, &HC3, cuenta)
        End Using
        Using cmd As New MySqlCommand("SELECT @RETURN_VALUE" & String.Concat(salidas.Select(Function(s) ", " & s.Key)), cn)
            Using rd = cmd.ExecuteReader()
                rd.Read()
                For i As Integer = 0 To salidas.Count - 1
                    salidas(i).Value.Valor = rd.GetValue(i + 1)
                Next
                Return If(IsDBNull(rd.GetValue(0)), 0, Convert.ToInt32(rd.GetValue(0)))
            End Using
        End Using
    End Function
#End Region


#Region "Transacciones"
    Private Sub Transaccion(ByVal m As Byte(), ByVal w As BinaryWriter)
        Dim r As BinaryReader = Lector(m)
        Dim peticion As Integer = r.ReadUInt16()
        Select Case peticion
            Case 5 'TM_BEGIN_XACT
                Dim nivel As Byte = r.ReadByte()
                Dim niveles As String() = {"", "READ UNCOMMITTED", "READ COMMITTED", "REPEATABLE READ", "SERIALIZABLE", "REPEATABLE READ"}
                If nivel > 0 AndAlso nivel < niveles.Length Then Ejecutar("SET TRANSACTION ISOLATION LEVEL " & niveles(nivel))
                Ejecutar("START TRANSACTION")
                enTransaccion = True
                descriptor += 1
                EnvChange(w, 8, BitConverter.GetBytes(descriptor), New Byte() {})
            Case 7, 8 'TM_COMMIT_XACT, TM_ROLLBACK_XACT
                Dim nombre As String = Encoding.Unicode.GetString(r.ReadBytes(r.ReadByte() * 2))
                If peticion = 8 AndAlso nombre <> "" Then
                    Ejecutar("ROLLBACK TO SAVEPOINT `" & nombre & "`")
                Else
                    Ejecutar(If(peticion = 7, "COMMIT", "ROLLBACK"))
                    enTransaccion = False
                    EnvChange(w, CByte(If(peticion = 7, 9, 10)), New Byte() {}, BitConverter.GetBytes(descriptor))
                End If
            Case 9 'TM_SAVE_XACT
                Ejecutar("SAVEPOINT `" & Encoding.Unicode.GetString(r.ReadBytes(r.ReadByte() * 2)) & "`")
            Case Else
                Throw New NotSupportedException("Peticion de transaccion no soportada: " & peticion)
        End Select
        Done(w, &HFD, 0, 0, 0)
    End Sub
#End Region
End Class

''' <summary>
''' Error con numero y severidad de SQL Server
''' </summary>
Friend Class ErrorTds
    Inherits Exception
    Public ReadOnly Numero As Integer
    Public ReadOnly Clase As Byte

    Public Sub New(ByVal num As Integer, ByVal cls As Byte, ByVal texto As String)
        MyBase.New(texto)
        Numero = num : Clase = cls
    End Sub
End Class
