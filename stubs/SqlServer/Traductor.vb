' Suplente (stand-in) de SQL Server: las pocas reescrituras de T-SQL al dialecto de MariaDB
' que necesitan las sentencias del proyecto.
Imports System.Text.RegularExpressions

Friend Module Traductor

    Private ReadOnly rxOpcion As New Regex("\bSET\s+(FMTONLY|NO_BROWSETABLE|NOCOUNT|ANSI_\w+|QUOTED_IDENTIFIER|ARITHABORT|CONCAT_NULL_YIELDS_NULL|NUMERIC_ROUNDABORT|XACT_ABORT|IMPLICIT_TRANSACTIONS|CURSOR_CLOSE_ON_COMMIT|TEXTSIZE|DATEFORMAT|LANGUAGE|DEADLOCK_PRIORITY|LOCK_TIMEOUT|DATEFIRST)\s+([^\s;]+)\s*;?", RegexOptions.IgnoreCase)
    Private ReadOnly rxTop As New Regex("^(\s*SELECT\s+(?:DISTINCT\s+)?)TOP\s*\(?\s*(\d+)\s*\)?\s*(?:PERCENT\s+)?", RegexOptions.IgnoreCase)
    Private ReadOnly rxReemplazos As New Dictionary(Of Regex, String) From {
        {New Regex("\bGETDATE\s*\(\s*\)", RegexOptions.IgnoreCase), "NOW()"},
        {New Regex("\bISNULL\s*\(", RegexOptions.IgnoreCase), "IFNULL("},
        {New Regex("\bSCOPE_IDENTITY\s*\(\s*\)|@@IDENTITY\b", RegexOptions.IgnoreCase), "LAST_INSERT_ID()"},
        {New Regex("\bBEGIN\s+TRAN(SACTION)?\b", RegexOptions.IgnoreCase), "START TRANSACTION"},
        {New Regex("\b(COMMIT|ROLLBACK)\s+TRAN(SACTION)?\b", RegexOptions.IgnoreCase), "$1"},
        {New Regex("(\bdbo|`dbo`)\.", RegexOptions.IgnoreCase), ""},
        {New Regex("@@trancount\b", RegexOptions.IgnoreCase), "@@in_transaction"}}
    'exec BD..sp_tablecollations_100 N'esquema.[tabla]' (consulta inicial de SqlBulkCopy)
    Private ReadOnly rxColaciones As New Regex("\bexec\s+[\w\[\]]*\.\.sp_tablecollations(?:_\d+)?\s+N?'((?:[^']|'')*)'", RegexOptions.IgnoreCase)

    ''' <summary>
    ''' Quita las opciones SET propias de SQL Server; devuelve las que encontro (nombre, valor)
    ''' </summary>
    Public Function QuitarOpciones(ByRef sentencia As String) As List(Of String())
        Dim opciones As New List(Of String())
        sentencia = rxOpcion.Replace(sentencia, Function(m)
                                                    opciones.Add({m.Groups(1).Value.ToUpperInvariant(), m.Groups(2).Value.ToUpperInvariant()})
                                                    Return ""
                                                End Function)
        Return opciones
    End Function

    ''' <summary>
    ''' Traduce una sentencia de T-SQL; las cadenas entre comillas se dejan como vienen
    ''' </summary>
    Public Function Traducir(ByVal sentencia As String) As String
        'en T-SQL el exec empieza otra sentencia; en MariaDB la separa un punto y coma
        Dim original As String = sentencia
        sentencia = rxColaciones.Replace(sentencia, Function(c) If(original.Substring(0, c.Index).Trim() = "", "", "; ") & Colaciones(c))
        Dim sb As New StringBuilder
        Dim i As Integer = 0
        Dim tramo As New StringBuilder
        While i < sentencia.Length
            Dim c As Char = sentencia(i)
            If c = "'"c Then
                sb.Append(TraducirTramo(tramo.ToString())) : tramo.Clear()
                Dim fin As Integer = i + 1
                While fin < sentencia.Length
                    If sentencia(fin) = "'"c Then
                        If fin + 1 < sentencia.Length AndAlso sentencia(fin + 1) = "'"c Then fin += 1 Else Exit While
                    End If
                    fin += 1
                End While
                'en MariaDB la diagonal inversa escapa: se duplica
                sb.Append(sentencia.Substring(i, Math.Min(fin + 1, sentencia.Length) - i).Replace("\", "\\"))
                i = fin + 1
            ElseIf c = "["c Then
                Dim fin As Integer = sentencia.IndexOf("]"c, i)
                If fin < 0 Then fin = sentencia.Length - 1
                tramo.Append("`"c).Append(sentencia.Substring(i + 1, fin - i - 1)).Append("`"c)
                i = fin + 1
            Else
                tramo.Append(c) : i += 1
            End If
        End While
        sb.Append(TraducirTramo(tramo.ToString()))
        Dim res As String = sb.ToString()
        Dim m As Match = rxTop.Match(res)
        If m.Success Then res = res.Substring(0, m.Index) & m.Groups(1).Value & res.Substring(m.Index + m.Length).TrimEnd().TrimEnd(";"c) & " LIMIT " & m.Groups(2).Value
        Return res
    End Function

    ''' <summary>
    ''' Las columnas de una tabla con su colacion, como las da sp_tablecollations: colid, name,
    ''' tds_collation y collation_name
    ''' </summary>
    Private Function Colaciones(ByVal m As Match) As String
        Dim tabla As String = m.Groups(1).Value.Replace("''", "'").Split("."c).Last().Trim("["c, "]"c, ChrW(34))
        Return "SELECT ORDINAL_POSITION AS colid, COLUMN_NAME AS name, CAST(NULL AS BINARY(5)) AS tds_collation_100, " &
               "COLLATION_NAME AS collation_name FROM information_schema.COLUMNS WHERE TABLE_SCHEMA = DATABASE() AND TABLE_NAME = '" &
               tabla.Replace("'", "''") & "' ORDER BY ORDINAL_POSITION"
    End Function

    Private Function TraducirTramo(ByVal s As String) As String
        For Each r In rxReemplazos
            s = r.Key.Replace(s, r.Value)
        Next
        Return s
    End Function

    ''' <summary>
    ''' Nombre de un procedimiento sin esquema ni corchetes: [BD].[dbo].[nombre] -> nombre
    ''' </summary>
    Public Function NombreProcedimiento(ByVal nombre As String) As String
        Dim partes As String() = nombre.Replace("[", "").Replace("]", "").Split("."c)
        Return partes(partes.Length - 1).Trim()
    End Function
End Module
