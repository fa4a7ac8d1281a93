' Suplente (stand-in) de SQL Server: el servicio SQL Server Browser (UDP 1434). A la pregunta de
' un cliente por una instancia con nombre (CLNT_UCAST_INST, p. ej. "(LOCAL)\SQLEXPRESS") contesta
' con el puerto TCP en que escucha el suplente, si la instancia es la de su ajuste Instancia.
Imports System.Threading

Friend Module Navegador
    Public Instancia As String = "MSSQLSERVER"

    Public Sub Iniciar(ByVal direccion As IPAddress, ByVal nombreInstancia As String, ByVal puertoTcp As Integer)
        Instancia = nombreInstancia
        Try
            Dim udp As New UdpClient(New IPEndPoint(direccion, 1434))
            Dim hilo As New Thread(Sub() Atender(udp, puertoTcp))
            hilo.IsBackground = True
            hilo.Start()
            Programa.Bitacora("Navegador: instancia " & Instancia & " en UDP " & udp.Client.LocalEndPoint.ToString())
        Catch ex As SocketException
            Programa.Bitacora("Navegador: no se pudo escuchar en UDP 1434: " & ex.Message)
        End Try
    End Sub

    Private Sub Atender(ByVal udp As UdpClient, ByVal puertoTcp As Integer)
        Do
            Try
                Dim origen As New IPEndPoint(IPAddress.Any, 0)
                Dim pedido As Byte() = udp.Receive(origen)
                If pedido.Length < 2 OrElse pedido(0) <> 4 Then Continue Do
                Dim nombre As String = Encoding.ASCII.GetString(pedido, 1, pedido.Length - 1).TrimEnd(ChrW(0))
                Programa.Bitacora("Navegador: " & origen.ToString() & " pregunta por " & nombre)
                If Not nombre.Equals(Instancia, StringComparison.OrdinalIgnoreCase) Then Continue Do
                Dim datos As Byte() = Encoding.ASCII.GetBytes("ServerName;" & Programa.NombreServidor & ";InstanceName;" & Instancia & _
                                                              ";IsClustered;No;Version;12.0.2000.8;tcp;" & puertoTcp & ";;")
                'SVR_RESP, longitud y el texto
                Dim respuesta(datos.Length + 2) As Byte
                respuesta(0) = 5
                respuesta(1) = CByte(datos.Length And &HFF) : respuesta(2) = CByte(datos.Length >> 8)
                Array.Copy(datos, 0, respuesta, 3, datos.Length)
                udp.Send(respuesta, respuesta.Length, origen)
            Catch ex As SocketException
                Programa.Bitacora("Navegador: " & ex.Message)
            End Try
        Loop
    End Sub
End Module
