' Suplente (stand-in) de SQL Server: programa que escucha en 127.0.0.1 el protocolo TDS de
' SQL Server y ejecuta cada peticion en MariaDB. Ajustes en SqlServerSuplente.exe.config.
Imports System.Configuration
Imports System.Threading

Module Programa
    Public CadenaMariaDB As String
    Public NombreServidor As String = "SUPLENTE"
    Public Traza As Boolean
    Private ReadOnly bases As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly candado As New Object

    Sub Main()
        Dim ajustes = ConfigurationManager.AppSettings
        CadenaMariaDB = ajustes("MariaDB")
        Traza = ajustes("Traza") = "true"
        'BasesDeDatos: nombre de SQL Server=nombre en MariaDB;...
        For Each par In ajustes("BasesDeDatos").Split({";"c}, StringSplitOptions.RemoveEmptyEntries)
            Dim partes As String() = par.Split("="c)
            bases(partes(0).Trim()) = partes(1).Trim()
        Next
        'Instancia: la instancia con nombre por la que contesta el navegador (UDP 1434)
        If ajustes("Instancia") <> "" Then Navegador.Iniciar(IPAddress.Parse(ajustes("Direccion")), ajustes("Instancia"), CInt(ajustes("Puerto")))
        Dim escucha As New TcpListener(IPAddress.Parse(ajustes("Direccion")), CInt(ajustes("Puerto")))
        escucha.Start()
        Bitacora("Escuchando en " & escucha.LocalEndpoint.ToString())
        Do
            Dim cliente As TcpClient = escucha.AcceptTcpClient()
            cliente.NoDelay = True
            Dim hilo As New Thread(AddressOf New Sesion(cliente).Atender)
            hilo.IsBackground = True
            hilo.Start()
        Loop
    End Sub

    ''' <summary>
    ''' Base de datos de MariaDB que corresponde a la del login
    ''' </summary>
    Public Function BaseMariaDB(ByVal nombre As String) As String
        Dim valor As String = Nothing
        If bases.TryGetValue(nombre, valor) Then Return valor
        Return nombre
    End Function

    Public Sub Bitacora(ByVal texto As String)
        SyncLock candado
            Console.WriteLine(Date.Now.ToString("HH:mm:ss.fff") & " " & texto)
        End SyncLock
    End Sub
End Module
