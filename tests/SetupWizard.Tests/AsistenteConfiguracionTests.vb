' Prueba del asistente de configuracion (001) contra el suplente de SQL Server que levanta
' build-and-test.sh: la instalacion de la base de datos que hace "Aceptar".
Imports SetupWizard

Public Class AsistenteConfiguracionTests

    Private Const CadenaBelvoVio As String = "Data Source=127.0.0.1;Initial Catalog=BDBelvoVioDesarrollo;User ID=sa;Password=suplente"

    Private Shared Function Consulta(ByVal sql As String) As HashSet(Of String)
        Dim nombres As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        Using cn As New SqlConnection(CadenaBelvoVio), cmd As New SqlCommand(sql, cn)
            cn.Open()
            Using rd = cmd.ExecuteReader()
                While rd.Read()
                    nombres.Add(rd.GetString(0))
                End While
            End Using
        End Using
        Return nombres
    End Function

    ''' <summary>
    ''' El script de restauracion de btnAceptar_Click con la carpeta de instalacion (la de
    ''' SetupWizard.dll, donde la compilacion deja BaseDatos\BDBelvoVio.bak) por ejecutaScript, con la
    ''' cadena del asistente y el usuario del suplente en lugar de Integrated Security (Mono no la
    ''' hace): la base queda con las tablas, procedimientos y semilla de db/ y sin lo que tenia antes.
    ''' </summary>
    <Fact>
    Public Sub ScriptDeRestauracionDelAsistenteDejaLaBaseDeDb()
        Dim lRutaGeneral As String = Path.GetDirectoryName(GetType(cnfFrmAsistenteConfiguracion).Assembly.Location)
        Dim Script As String = "USE master;IF EXISTS (SELECT * FROM sysdatabases WHERE NAME = 'BDBelvoVio')" & _
            "DROP DATABASE BDBelvoVio;" & _
            "CREATE DATABASE BDBelvoVio;" & _
            "RESTORE DATABASE BDBelvoVio FROM DISK = '" & Replace(lRutaGeneral, "'", "''") & "\BaseDatos\BDBelvoVio.bak' WITH REPLACE;"
        Dim conectar As String = "Data Source=(LOCAL)\SQLEXPRESS;User ID=sa;Password=suplente;Initial Catalog=master"
        'lo que la restauracion debe quitar
        Using cn As New SqlConnection(CadenaBelvoVio & ";Pooling=false"), cmd As New SqlCommand("CREATE TABLE pruebaRestauracion (n INT)", cn)
            cn.Open()
            cmd.ExecuteNonQuery()
        End Using

        Dim mensaje As String = ""
        Dim restaurada As Boolean
        Using asistente As New cnfFrmAsistenteConfiguracion
            restaurada = asistente.ejecutaScript(Script, conectar, mensaje)
        End Using

        Assert.True(restaurada, mensaje)
        Dim tablas = Consulta("SELECT TABLE_NAME FROM INFORMATION_SCHEMA.TABLES WHERE TABLE_SCHEMA = 'BDBelvoVio'")
        Dim procedimientos = Consulta("SELECT ROUTINE_NAME FROM INFORMATION_SCHEMA.ROUTINES WHERE ROUTINE_SCHEMA = 'BDBelvoVio'")
        Assert.DoesNotContain("pruebaRestauracion", tablas)
        Dim db As String = Path.Combine(lRutaGeneral, "..", "..", "..", "..", "..", "db")
        For Each archivo In Directory.GetFiles(db, "*.sql")
            Dim texto As String = File.ReadAllText(archivo)
            'fuera de los procedimientos (bloques DELIMITER): las tablas y la semilla
            Dim fuera As String = Regex.Replace(texto, "^DELIMITER\s+\S+\s*$.*?^DELIMITER\s+;\s*$", "", RegexOptions.Multiline Or RegexOptions.Singleline)
            For Each m As Match In Regex.Matches(fuera, "CREATE\s+TABLE\s+(?:IF\s+NOT\s+EXISTS\s+)?`?(\w+)", RegexOptions.IgnoreCase)
                Assert.Contains(m.Groups(1).Value, tablas)
            Next
            'los procedimientos que el mismo script borra (los de apoyo de la semilla) no quedan
            For Each m As Match In Regex.Matches(texto, "CREATE\s+(?:OR\s+REPLACE\s+)?PROCEDURE\s+`?(\w+)", RegexOptions.IgnoreCase)
                If Not Regex.IsMatch(texto, "DROP\s+PROCEDURE\s+(?:IF\s+EXISTS\s+)?`?" & m.Groups(1).Value & "\b", RegexOptions.IgnoreCase) Then
                    Assert.Contains(m.Groups(1).Value, procedimientos)
                End If
            Next
            For Each m As Match In Regex.Matches(fuera, "INSERT\s+(?:IGNORE\s+)?INTO\s+`?(\w+)", RegexOptions.IgnoreCase)
                Assert.NotEmpty(Consulta("SELECT 'renglon' FROM " & m.Groups(1).Value))
            Next
        Next
    End Sub
End Class
