' Suplente (stand-in) de SQL Server: las sentencias del servidor que mandan el asistente de
' configuracion (001) y la conexion a la base de datos (012): USE, IF [NOT] EXISTS (...),
' sysdatabases, CREATE/DROP DATABASE, RESTORE DATABASE ... FROM DISK, ALTER LOGIN y
' xp_instance_regwrite. Un lote que trae alguna se corre sentencia por sentencia; estas no
' informan renglones, como en SQL Server.
'
' Copia de seguridad (.bak) del suplente: un zip con los scripts de MariaDB de la base (los de
' db/ los empaqueta la compilacion de 001). RESTORE los corre en orden de nombre en la base que
' nombra, con el cliente de MariaDB, como los carga build-and-test.sh.
Imports System.IO.Compression
Imports System.Text.RegularExpressions
Imports Microsoft.Win32

Partial Friend Class Sesion
    Private Const Opciones As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Singleline
    Private Shared ReadOnly rxDeServidor As New Regex("(^|;)\s*USE\b|\b(RESTORE\s+DATABASE|ALTER\s+LOGIN|xp_instance_regwrite|sysdatabases|(CREATE|DROP)\s+DATABASE)\b", Opciones)
    Private Shared ReadOnly rxUsar As New Regex("^\s*USE\s*\[?(\w+)\]?\s*$", Opciones)
    Private Shared ReadOnly rxSi As New Regex("^\s*IF\s+(NOT\s+)?EXISTS\s*\(", Opciones)
    Private Shared ReadOnly rxBaseDatos As New Regex("^\s*(CREATE|DROP)\s+DATABASE\s+\[?(\w+)\]?\s*$", Opciones)
    Private Shared ReadOnly rxRestaurar As New Regex("^\s*RESTORE\s+DATABASE\s+\[?(\w+)\]?\s+FROM\s+DISK\s*=\s*N?'((?:[^']|'')*)'(\s+WITH\s+.*)?$", Opciones)
    Private Shared ReadOnly rxLogin As New Regex("^\s*ALTER\s+LOGIN\s+\[?(\w+)\]?\s+(ENABLE|DISABLE|WITH\s+.*)$", Opciones)
    Private Shared ReadOnly rxClave As New Regex("\bPASSWORD\s*=\s*N?'((?:[^']|'')*)'", Opciones)
    Private Shared ReadOnly rxRegistro As New Regex("^\s*(EXEC(UTE)?\s+)?(master\s*\.\s*(dbo)?\s*\.\s*)?xp_instance_regwrite\s+(.*)$", Opciones)
    Private Shared ReadOnly rxArgumento As New Regex("N?'((?:[^']|'')*)'|([^,\s]+)", Opciones)
    Private Shared ReadOnly rxSysDatabases As New Regex("\b(master\s*\.\s*(dbo)?\s*\.\s*)?sysdatabases\b", RegexOptions.IgnoreCase)
    Private Shared ReadOnly rxUsarEnScript As New Regex("^[ \t]*USE[ \t]+[^;\r\n]+;[ \t]*\r?$", RegexOptions.IgnoreCase Or RegexOptions.Multiline)

    Private Shared Function EsDeServidor(ByVal lote As String) As Boolean
        Return rxDeServidor.IsMatch(lote)
    End Function

    ''' <summary>
    ''' Corre el lote sentencia por sentencia; devuelve los renglones afectados (-1 si ninguna
    ''' los informa)
    ''' </summary>
    Private Function EjecutarDeServidor(ByVal lote As String, ByVal parametros As List(Of MySqlParameter), ByVal w As BinaryWriter, ByVal tokenDone As Byte) As Long
        Dim total As Long = -1
        For Each s In Sentencias(lote)
            Dim cuenta As Long = EjecutarUnaDeServidor(s, parametros, w, tokenDone)
            If cuenta >= 0 Then total = Math.Max(total, 0) + cuenta
        Next
        Return total
    End Function

    Private Function EjecutarUnaDeServidor(ByVal s As String, ByVal parametros As List(Of MySqlParameter), ByVal w As BinaryWriter, ByVal tokenDone As Byte) As Long
        If s.Trim() = "" Then Return -1
        Dim m As Match = rxUsar.Match(s)
        If m.Success Then
            'master no tiene base en MariaDB (ajuste BasesDeDatos): la conexion queda como esta
            Dim bd As String = Programa.BaseMariaDB(m.Groups(1).Value)
            If bd <> "" Then cn.ChangeDatabase(bd)
            Return -1
        End If
        m = rxSi.Match(s)
        If m.Success Then
            Dim inicio As Integer = m.Index + m.Length
            Dim fin As Integer = Cierre(s, inicio)
            Dim existe As Boolean = Convert.ToInt64(Ejecutar("SELECT EXISTS(" & Traductor.Traducir(ConSysDatabases(s.Substring(inicio, fin - inicio))) & ")")) = 1
            If existe <> m.Groups(1).Success Then Return EjecutarUnaDeServidor(s.Substring(fin + 1), parametros, w, tokenDone)
            Return -1
        End If
        m = rxBaseDatos.Match(s)
        If m.Success Then
            Ejecutar(m.Groups(1).Value.ToUpperInvariant() & " DATABASE `" & BaseDeServidor(m.Groups(2).Value) & "`")
            Return -1
        End If
        m = rxRestaurar.Match(s)
        If m.Success Then
            Restaurar(BaseDeServidor(m.Groups(1).Value), m.Groups(2).Value.Replace("''", "'"))
            Return -1
        End If
        m = rxLogin.Match(s)
        If m.Success Then
            CambiarLogin(m.Groups(1).Value, m.Groups(2).Value)
            Return -1
        End If
        m = rxRegistro.Match(s)
        If m.Success Then
            Dim argumentos As New List(Of String)
            For Each a As Match In rxArgumento.Matches(m.Groups(5).Value)
                argumentos.Add(If(a.Groups(1).Success, a.Groups(1).Value.Replace("''", "'"), a.Groups(2).Value))
            Next
            EscribirRegistro(argumentos)
            Return -1
        End If
        Using cmd As New MySqlCommand(Traductor.Traducir(ConSysDatabases(s)), cn)
            If parametros IsNot Nothing Then cmd.Parameters.AddRange(parametros.ToArray())
            Return EjecutarComando(cmd, w, tokenDone)
        End Using
    End Function

    ''' <summary>
    ''' Las sentencias de un lote de T-SQL separadas por ';' (fuera de cadenas, corchetes,
    ''' parentesis y comentarios)
    ''' </summary>
    Private Shared Function Sentencias(ByVal lote As String) As List(Of String)
        Dim lista As New List(Of String)
        Dim inicio As Integer = 0
        Dim nivel As Integer = 0
        Dim i As Integer = 0
        While i < lote.Length
            Dim c As Char = lote(i)
            If c = "'"c OrElse c = "["c OrElse c = """"c Then
                Dim cierra As Char = If(c = "["c, "]"c, c)
                i = lote.IndexOf(cierra, i + 1)
                While i >= 0 AndAlso c = "'"c AndAlso i + 1 < lote.Length AndAlso lote(i + 1) = "'"c
                    i = lote.IndexOf("'"c, i + 2)
                End While
                If i < 0 Then Exit While
            ElseIf c = "-"c AndAlso i + 1 < lote.Length AndAlso lote(i + 1) = "-"c Then
                i = lote.IndexOf(ChrW(10), i)
                If i < 0 Then Exit While
            ElseIf c = "/"c AndAlso i + 1 < lote.Length AndAlso lote(i + 1) = "*"c Then
                i = lote.IndexOf("*/", i + 2)
                If i < 0 Then Exit While
                i += 1
            ElseIf c = "("c Then
                nivel += 1
            ElseIf c = ")"c Then
                nivel -= 1
            ElseIf c = ";"c AndAlso nivel = 0 Then
                lista.Add(lote.Substring(inicio, i - inicio))
                inicio = i + 1
            End If
            i += 1
        End While
        If inicio < lote.Length Then lista.Add(lote.Substring(inicio))
        Return lista
    End Function

    ''' <summary>
    ''' Posicion del parentesis que cierra el que se abrio antes de inicio
    ''' </summary>
    Private Shared Function Cierre(ByVal s As String, ByVal inicio As Integer) As Integer
        Dim nivel As Integer = 1
        Dim enCadena As Boolean = False
        For i As Integer = inicio To s.Length - 1
            If s(i) = "'"c Then enCadena = Not enCadena
            If enCadena Then Continue For
            If s(i) = "("c Then nivel += 1
            If s(i) = ")"c Then nivel -= 1
            If nivel = 0 Then Return i
        Next
        Throw New ErrorTds(102, 15, "Incorrect syntax near '('.")
    End Function

    ''' <summary>
    ''' sysdatabases (una fila por base, columna name) sobre las bases de MariaDB
    ''' </summary>
    Private Shared Function ConSysDatabases(ByVal s As String) As String
        Return rxSysDatabases.Replace(s, "(SELECT SCHEMA_NAME AS name FROM information_schema.SCHEMATA) AS sysdatabases")
    End Function

    Private Shared Function BaseDeServidor(ByVal nombre As String) As String
        Dim bd As String = Programa.BaseMariaDB(nombre)
        If bd = "" Then Throw New ErrorTds(3702, 16, "Cannot drop, create or restore the database '" & nombre & "' because it is a system database.")
        Return bd
    End Function

    ''' <summary>
    ''' RESTORE DATABASE: la base queda con lo que trae la copia (WITH REPLACE o sin el)
    ''' </summary>
    Private Sub Restaurar(ByVal bd As String, ByVal ruta As String)
        'la ruta viene como la escribe Windows
        ruta = ruta.Replace("\"c, "/"c)
        If Not File.Exists(ruta) Then Throw New ErrorTds(3201, 16, "Cannot open backup device '" & ruta & "'. Operating system error 2(The system cannot find the file specified.).")
        Dim script As New StringBuilder
        Try
            Using zip As ZipArchive = ZipFile.OpenRead(ruta)
                For Each e In zip.Entries.Where(Function(x) x.Name.EndsWith(".sql", StringComparison.OrdinalIgnoreCase)).OrderBy(Function(x) x.FullName, StringComparer.Ordinal)
                    Using lector As New StreamReader(e.Open(), Encoding.UTF8)
                        'la base es la que nombra RESTORE: fuera los USE de los scripts
                        script.AppendLine(rxUsarEnScript.Replace(lector.ReadToEnd(), ""))
                    End Using
                Next
            End Using
        Catch ex As InvalidDataException
            Throw New ErrorTds(3241, 16, "The media family on device '" & ruta & "' is incorrectly formed. SQL Server cannot process this media family. " & ex.Message)
        End Try
        Ejecutar("DROP DATABASE IF EXISTS `" & bd & "`")
        Ejecutar("CREATE DATABASE `" & bd & "`")
        Dim csb As New MySqlConnectionStringBuilder(Programa.CadenaMariaDB)
        Dim psi As New ProcessStartInfo("mariadb", String.Format("--default-character-set=utf8mb4 --host={0} --port={1} --user={2} {3}", csb.Server, csb.Port, csb.UserID, bd))
        psi.UseShellExecute = False
        psi.RedirectStandardInput = True : psi.RedirectStandardOutput = True : psi.RedirectStandardError = True
        psi.EnvironmentVariables("MYSQL_PWD") = csb.Password
        Using p As Process = Process.Start(psi)
            Dim errores = p.StandardError.ReadToEndAsync()
            Dim salida = p.StandardOutput.ReadToEndAsync()
            Dim datos As Byte() = New UTF8Encoding(False).GetBytes(script.ToString())
            p.StandardInput.BaseStream.Write(datos, 0, datos.Length)
            p.StandardInput.Close()
            p.WaitForExit()
            Programa.Bitacora("RESTORE DATABASE " & bd & " FROM " & ruta & ": " & If(p.ExitCode = 0, "listo", errores.Result))
            If p.ExitCode <> 0 Then Throw New ErrorTds(3013, 16, "RESTORE DATABASE is terminating abnormally. " & errores.Result.Trim())
        End Using
    End Sub

    ''' <summary>
    ''' ALTER LOGIN sobre la cuenta de MariaDB del mismo nombre (en '%' y en 'localhost', donde la
    ''' cuenta anonima taparia a '%'): PASSWORD, ENABLE y DISABLE; las demas opciones no tienen
    ''' equivalente. sa existe en SQL Server desde su instalacion, deshabilitado: en MariaDB se crea
    ''' asi la primera vez.
    ''' </summary>
    Private Sub CambiarLogin(ByVal nombre As String, ByVal accion As String)
        Dim clave As Match = rxClave.Match(accion)
        For Each cuenta In {"'" & nombre & "'@'%'", "'" & nombre & "'@'localhost'"}
            Ejecutar("CREATE USER IF NOT EXISTS " & cuenta & " ACCOUNT LOCK")
            If accion.Equals("ENABLE", StringComparison.OrdinalIgnoreCase) Then
                Ejecutar("ALTER USER " & cuenta & " ACCOUNT UNLOCK")
            ElseIf accion.Equals("DISABLE", StringComparison.OrdinalIgnoreCase) Then
                Ejecutar("ALTER USER " & cuenta & " ACCOUNT LOCK")
            ElseIf clave.Success Then
                Using cmd As New MySqlCommand("ALTER USER " & cuenta & " IDENTIFIED BY @clave", cn)
                    cmd.Parameters.AddWithValue("@clave", clave.Groups(1).Value.Replace("''", "'"))
                    cmd.ExecuteNonQuery()
                End Using
            End If
        Next
    End Sub

    ''' <summary>
    ''' xp_instance_regwrite raiz, clave, valor, tipo, dato: escribe en el registro (el de Mono en
    ''' esta maquina); las claves de SQL Server van a las de la instancia
    ''' </summary>
    Private Shared Sub EscribirRegistro(ByVal a As List(Of String))
        If a.Count < 5 Then Throw New ErrorTds(22001, 16, "xp_instance_regwrite: faltan argumentos (raiz, clave, valor, tipo, dato).")
        Dim clave As String = Regex.Replace(a(1), "^Software\\Microsoft\\MSSQLServer(?=\\|$)", "SOFTWARE\Microsoft\Microsoft SQL Server\" & Navegador.Instancia, RegexOptions.IgnoreCase)
        Dim raiz As RegistryKey = If(a(0).Equals("HKEY_CURRENT_USER", StringComparison.OrdinalIgnoreCase), Registry.CurrentUser, Registry.LocalMachine)
        Using k As RegistryKey = raiz.CreateSubKey(clave)
            If a(3).Equals("REG_DWORD", StringComparison.OrdinalIgnoreCase) Then
                k.SetValue(a(2), CInt(a(4)), RegistryValueKind.DWord)
            Else
                k.SetValue(a(2), a(4), RegistryValueKind.String)
            End If
        End Using
        Programa.Bitacora("xp_instance_regwrite " & raiz.Name & "\" & clave & "\" & a(2) & " = " & a(4))
    End Sub
End Class
