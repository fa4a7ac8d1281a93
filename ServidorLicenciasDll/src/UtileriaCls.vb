' Gathers helpers for a licensing server. They add and remove Windows Firewall port rules through
' netsh, name the running Windows version, check whether a named firewall rule exists, list
' network hosts through NetServerEnum, and probe those hosts for an open TCP port. The firewall
' methods choose the netsh syntax from GetVersionOs's result and launch it through the Windows
' Script Host shell. buscarServidorLicenciasEnRed builds on GetNetworkComputers, pinging each
' listed name and trying a TCP connect, and writes progress to an optional late-bound object.
Imports System.Runtime.InteropServices
Imports System.Net.NetworkInformation
Imports System.Threading
Imports IWshRuntimeLibrary

Public Class UtileriaCls
    ''' <summary>
    ''' Level 100 enumeration of visible machines; bufptr receives a system-allocated buffer that
    ''' must be released with NetApiBufferFree, as GetNetworkComputers does in its Finally.
    ''' </summary>
    Private Declare Unicode Function NetServerEnum Lib "netapi32" (ByVal Servername As IntPtr, _
      ByVal Level As Integer, _
      ByRef bufptr As IntPtr, _
      ByVal PrefMaxLen As Integer, _
      ByRef entriesread As Integer, _
      ByRef TotalEntries As Integer, _
      ByVal serverType As Integer, _
      ByVal Domain As IntPtr, _
      ByVal ResumeHandle As IntPtr) As Integer
    Declare Unicode Function NetApiBufferFree Lib "netapi32.dll" ( _
      ByVal buffer As IntPtr) As Long
    ''' <summary>
    ''' Layout of SERVER_INFO_100: a platform id followed by a pointer to a Unicode name, marshaled
    ''' into a String.
    ''' </summary>
    Public Structure _SERVER_INFO_100
        Friend sv100_platform_id As Integer
        <MarshalAs(UnmanagedType.LPWStr)> Friend sv100_name As String
    End Structure
    ''' <summary>
    ''' esta funcion abre el puerto de firewall correspondiente a la aplicacion soportando windows XP , vista , 7
    ''' </summary>
    ''' <param name="puerto">puerto</param>
    ''' <param name="protocolo">UDP/TCP</param>
    ''' <param name="Descripcion">Descripcion del puerto abierto en el firewall</param>
    Public Shared Sub AbrirPuertoFirewall(ByVal puerto As Short, ByVal protocolo As String, ByVal Descripcion As String)
        Try
            Dim command As String = ""
            ' The description is wrapped in quotes after its own quotes are removed, so it stays
            ' one netsh argument; an OS name outside these cases leaves command empty.
            Select Case GetVersionOs.ToUpper
                Case "WINDOWS XP"
                    command = String.Format("netsh firewall add portopening {0} {1} Open Port {2}", protocolo, puerto.ToString, """" + Replace(Descripcion, """", "") + """")
                Case "WINDOWS VISTA", "WINDOWS 7"
                    ' With UDP, port 5000 and description Licencias this gives an inbound allow
                    ' rule name="Licencias" protocol=UDP localport=5000.
                    command = String.Format("netsh advfirewall firewall add rule name={2} dir=in action=allow protocol={0} localport={1}", protocolo, puerto.ToString, """" + Replace(Descripcion, """", "") + """")
            End Select
            Dim sysShell As New WshShell
            ' Exec launches netsh and returns without waiting for it; only exceptions raised while
            ' building or starting the command reach the caller, wrapped in a new Exception.
            Dim exec As WshExec = CType(sysShell, IWshRuntimeLibrary.IWshShell3).Exec(command)
        Catch ex As Exception
            Throw New Exception("error al abrir el puerto en el firewall", ex)
        End Try

    End Sub
    ''' <summary>
    ''' Cierra el puerto firewall de windows soporta XP , VISTA , 7
    ''' </summary>
    ''' <param name="puerto">puerto a cerrar</param>
    ''' <param name="protocolo">UDP TCP</param>
    Public Shared Sub CerrarPuertoFirewall(ByVal protocolo As String, ByVal puerto As Short)
        Try
            Dim command As String = ""
            Select Case GetVersionOs.ToUpper
                Case "WINDOWS XP"
                    command = String.Format("netsh firewall delete portopening protocol={0} port={1} ", protocolo, puerto.ToString, """"c)
                Case "WINDOWS VISTA", "WINDOWS 7"
                    ' name=all deletes every rule matching the protocol and local port whatever
                    ' its name; the third format argument is not used by either template.
                    command = String.Format("netsh advfirewall firewall delete rule name=all  protocol={0} localport={1}", protocolo, puerto.ToString, """"c)
            End Select
            Dim sysShell As New WshShell
            Dim exec As WshExec = CType(sysShell, IWshRuntimeLibrary.IWshShell3).Exec(command)
        Catch ex As Exception
            Throw New Exception("error al abrir el puerto en el firewall", ex)
        End Try
    End Sub
    ''' <summary>
    ''' funcion que retorna la version del sistema operativo 
    ''' </summary>
    Shared Function GetVersionOs() As String
        ' The firewall methods compare this method's upper-cased result with WINDOWS XP, WINDOWS
        ' VISTA and WINDOWS 7.
        Dim osInfo As System.OperatingSystem = _
            System.Environment.OSVersion
        Select Case osInfo.Platform
            Case System.PlatformID.Win32Windows
                Select Case osInfo.Version.Minor
                    Case 0
                        Return ("Windows 95")
                    Case 10
                        Select Case osInfo.Version.Revision.ToString
                            Case "2222A"
                                Return ("Windows 98 Second Edition")
                            Case Else
                                Return ("Windows 98")
                        End Select
                    Case 90
                        Return ("Windows Me")
                End Select
            Case System.PlatformID.Win32NT
                ' Major versions not listed, like unlisted Win32Windows minors, reach no Return,
                ' so the function ends with Nothing.
                Select Case osInfo.Version.Major
                    Case 3
                        Return ("Windows NT 3.51")
                    Case 4
                        Return ("Windows NT 4.0")
                    Case 5
                        If osInfo.Version.Minor = 0 Then
                            Return ("Windows 2000")
                        Else
                            Return ("Windows XP")
                        End If
                    Case 6
                        ' Every NT 6.x version is reported as Windows 7, which selects the
                        ' advfirewall commands.
                        Return ("Windows 7")
                End Select
            Case Else
                Return ("S.O no conocido")
        End Select
    End Function
    ''' <summary>
    ''' funcion que verifica si existe la excepcion en firewall
    ''' </summary>
    Public Shared Function ExisteExcepcionFirewall(ByVal nombreExcepcion As String) As Boolean
        Dim procesoNetsh As New Process
        procesoNetsh.StartInfo.FileName = "cmd.exe"
        procesoNetsh.StartInfo.UseShellExecute = False
        procesoNetsh.StartInfo.RedirectStandardOutput = True
        ' The single quotes in the template become double quotes and quotes are stripped from the
        ' name, so the name reaches netsh as one quoted argument.
        procesoNetsh.StartInfo.Arguments = String.Format("/c NETSH ADVFIREWALL FIREWALL SHOW RULE NAME='{0}'".Replace("'", """"), Replace(nombreExcepcion, """", ""))
        procesoNetsh.Start()
        procesoNetsh.WaitForExit()
        Dim salidaProceso As System.IO.StreamReader = procesoNetsh.StandardOutput
        Dim salida As String = salidaProceso.ReadToEnd()
        procesoNetsh.Close()
        ' Existence is inferred only from the text: any occurrence of YES or SI in the upper-cased
        ' output counts as found.
        If salida.ToUpper.Contains("YES") Or salida.ToUpper.Contains("SI") Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' obtiene la lista de equipos en la red
    ''' </summary>
    Public Shared Function GetNetworkComputers() As ArrayList
        Dim NetworkComputers As New ArrayList
        Dim bufptr As IntPtr = IntPtr.Zero
        With NetworkComputers
            Dim servertype As Integer = 1   'workstation
            ' 1 OR 2 gives 3, asking for both workstations and servers.
            servertype = servertype Or 2    'server
            Dim st As Integer = 0
            Dim tse As Integer = 0
            Dim dwrec As Integer = 0
            Dim uLevel As Integer = 100
            Dim ResumeHandle As Integer = 0
            Dim strSize As Integer = Runtime.InteropServices.Marshal.SizeOf(GetType(_SERVER_INFO_100))
            Dim tLDI As _SERVER_INFO_100
            Dim SI As IntPtr = IntPtr.Zero
            Try
                Dim nStructSize As Integer = strSize
                ' PrefMaxLen -1 lets the API allocate as much as needed, so every entry comes in
                ' one call and st receives the count; a non-zero result leaves the list empty.
                Dim lRet As Integer = NetServerEnum(Nothing, uLevel, bufptr, -1, st, tse, servertype, Nothing, dwrec)
                Dim i As Integer
                If lRet = 0 Then
                    For i = 0 To st - 1
                        ' Entries lie back to back, so entry i starts i times the structure size
                        ' into the buffer; with a 16-byte structure, entry 3 starts 48 bytes in.
                        SI = New IntPtr(bufptr.ToInt64 + (i * strSize))
                        tLDI = CType(Marshal.PtrToStructure(SI, GetType(_SERVER_INFO_100)), _SERVER_INFO_100)
                        ' Entries with an empty name are skipped.
                        If Not tLDI.sv100_name = "" Then
                            .Add(tLDI.sv100_name)
                        End If
                    Next
                End If
            Catch ex2 As Exception
                Console.WriteLine("Error getting network computers.")
            Finally
                ' Freed in Finally whether or not reading succeeded; after an error the list
                ' returned holds the names added so far.
                NetApiBufferFree(bufptr)
            End Try
        End With
        Return NetworkComputers
    End Function
    ''' <summary>
    ''' busca servidores de licenciamiento en puerto especificado
    ''' </summary>
    Public Shared Function buscarServidorLicenciasEnRed(ByVal puerto As Integer, ByRef mostrarAvanceEnLabel As Object) As List(Of String)
        Dim listaDeServidores As New List(Of String)
        Dim nAvance As Decimal = 0
        Dim nAvanceTotal As Decimal = 0
        Dim _bandPing As New ManualResetEvent(False)
        Dim listaDispositivosEnRed As ArrayList
        Try
            listaDispositivosEnRed = UtileriaCls.GetNetworkComputers
            ' Each host is worth an equal share, e.g. 8 hosts gives 12.5 each; with no hosts the
            ' infinite quotient cannot become a Decimal, the outer Catch handles it and the
            ' function returns Nothing.
            nAvanceTotal = 100 / listaDispositivosEnRed.Count
            For Each _ip As String In listaDispositivosEnRed
                Dim socketTCP As System.Net.Sockets.TcpClient = Nothing
                Dim pingCls As Ping = Nothing
                Try
                    socketTCP = New System.Net.Sockets.TcpClient
                    pingCls = New Ping
                    Dim reply As PingReply
                    Dim reply2 As PingReply
                    Dim reply3 As PingReply
                    reply = pingCls.Send(_ip)
                    reply2 = pingCls.Send(_ip)
                    reply3 = pingCls.Send(_ip)
                    ' Three pings are sent and one success is enough to try the port.
                    If reply.Status = IPStatus.Success Or reply2.Status = IPStatus.Success Or reply3.Status = IPStatus.Success Then
                        ' A host is listed only if the TCP connect succeeds; a refused or failed
                        ' connect throws before the Add.
                        socketTCP.Connect(_ip, puerto)
                        listaDeServidores.Add(_ip)
                        socketTCP.Close()
                        Thread.Sleep(20)
                    End If
                Catch ex As Exception
                    ' Failed hosts still advance the progress; Continue For skips the increment
                    ' after the Try, so each host counts once.
                    nAvance += nAvanceTotal
                    If mostrarAvanceEnLabel IsNot Nothing Then mostrarAvanceEnLabel.text = nAvance.ToString("F") & "%"
                    Continue For
                Finally
                    If socketTCP IsNot Nothing Then socketTCP.Close()
                    If pingCls IsNot Nothing Then pingCls.Dispose()
                End Try
                nAvance += nAvanceTotal
                If mostrarAvanceEnLabel IsNot Nothing Then mostrarAvanceEnLabel.text = nAvance.ToString("F") & "%"
            Next
            'mostrar completado
            If mostrarAvanceEnLabel IsNot Nothing Then mostrarAvanceEnLabel.text = 100 & "%"
            'retornar lista de servidores
            buscarServidorLicenciasEnRed = listaDeServidores
        Catch ex As Exception
            ' Only this exception type is rethrown, wrapped; any other error is swallowed and the
            ' function returns Nothing instead of a list.
            If TypeOf ex Is ExecutionEngineException Then
                Throw New Exception("error en la red , vuelva a ejecutar la busqueda", ex)
            End If
        End Try

    End Function

End Class
