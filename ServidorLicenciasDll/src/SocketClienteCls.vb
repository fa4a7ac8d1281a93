Imports System.Net.Sockets
Imports System.Text
Imports System.IO
Imports System.Threading
Imports System.Net.Sockets.TcpClient
Imports Torvavan.TI.CalleRo.Servicios

''' <summary>
''' A TCP client that connects to a host and sends fixed protocol messages. A separate thread reads
''' replies, raising DatosRecibidos for each well-formed message and ConexionTerminada when the link
''' ends.
''' </summary>
Public Class SocketClienteCls
    ''' <summary>
    ''' Remains Nothing until Conectar runs, so EnviarDatos writes nothing before a connection
    ''' exists.
    ''' </summary>
    Private lStm As Stream
    Private lIPDelHost As String
    Private lPuertoDelHost As String
    ''' <summary>
    ''' Each Conectar call adds one socket here, and Cerrar closes every socket that is still
    ''' connected.
    ''' </summary>
    Private lEndpointsCliente As New List(Of Socket)
    Public Event ConexionTerminada()
    ''' <summary>
    ''' Both events are raised on the reader thread, not the caller's thread. UI handlers must
    ''' marshal back themselves.
    ''' </summary>
    Public Event DatosRecibidos(ByVal datos As String, ByVal tipoMensaje As MensajesClienteServidor.utiposMensajeServidor)

#Region "    P R O P I E D A D E S "
    Public Property IPDelHost() As String
        Get
            Dim ret As String = lIPDelHost
            Return ret
        End Get
        Set(ByVal value As String)
            lIPDelHost = value
        End Set
    End Property

    Public Property PuertoDelHost() As String
        Get
            Dim ret As String = lPuertoDelHost
            Return ret
        End Get
        Set(ByVal value As String)
            lPuertoDelHost = value
        End Set
    End Property
#End Region

#Region "    M E T O D O S   P U B L I C O S "
    ''' <summary>
    ''' Steps run in order: connect (blocking, and throwing before anything is recorded), record the
    ''' socket, take the stream, start the reader. The port string is converted to an Integer for
    ''' Connect.
    ''' </summary>
    Public Sub Conectar()
        Dim cliente As New TcpClient
        cliente.Connect(IPDelHost, PuertoDelHost)
        lEndpointsCliente.Add(cliente.Client)
        lStm = cliente.GetStream()
        ' The thread is not marked as background, so it keeps the process alive until the read
        ' loop exits.
        Dim Lector As New System.Threading.Thread(AddressOf Me.LeerSocket)
        Lector.Start()
    End Sub

    Private Sub EnviarDatos(Datos As String)
        Dim ba As Byte() = ASCIIEncoding.ASCII.GetBytes(Datos)

        If lStm IsNot Nothing Then
            lStm.Write(ba, 0, ba.Length)
        End If

    End Sub

    Public Sub SolicitarCadenaConexion()
        Try
            EnviarDatos(MensajesClienteServidor.CLIENTE_SOLICITAR_CADENA_CONEXION)
        Catch ex As Exception

        End Try

    End Sub

    Public Sub EnviarIDAplicacion(ByVal idAplicacion As Integer)
        Try
            ' Sends, for example, "4|EnviarIDAplicacion|17", which is a three-field message.
            EnviarDatos(MensajesClienteServidor.CLIENTE_ENVIAR_ID_APLICACION & "|" & idAplicacion.ToString)
        Catch ex As Exception

        End Try
    End Sub


    Public Sub EnviarSaludoServidor()
        Try
            EnviarDatos(MensajesClienteServidor.CLIENTE_SALUDAR_SERVIDOR)
        Catch ex As Exception

        End Try
    End Sub

    Public Sub Cerrar()
        Try
            Dim lc As Socket
            For Each lc In lEndpointsCliente
                If lc.Connected Then
                    lc.Close()
                End If
            Next
        Catch ex As Exception
            Throw New Exception("error al cerrar el cliente", ex)
        End Try

    End Sub
#End Region

#Region "    M E T O D O S   P R I V A D O S "
    Private Sub LeerSocket()
        Dim buffer() As Byte
        Dim Datos As Integer = 0
        While (True)
            Try
                ' Each pass allocates 2049 zeroed bytes, so data from a previous read cannot leak
                ' into this one.
                ReDim buffer(2048)
                Datos = lStm.Read(buffer, 0, buffer.Length)
                If Datos > 0 Then
                    Dim tipoDato As String = "|"
                    ' The whole buffer is decoded, and the unused zero tail is stripped. For
                    ' example, "2|SALUDAME" splits into "2" and "SALUDAME".
                    Dim res() As String = Replace(Encoding.ASCII.GetString(buffer), vbNullChar, "").Split(tipoDato)
                    Dim codigo As Integer
                    ' Only messages with exactly two fields and a numeric code are raised;
                    ' anything else is dropped. For example, "3|CONEXION_DENEGADA" raises
                    ' ConexionDenegada with the text "CONEXION_DENEGADA".
                    If res.Length = 2 And Integer.TryParse(res(0), codigo) Then
                        RaiseEvent DatosRecibidos(res(1), DirectCast(codigo, MensajesClienteServidor.utiposMensajeServidor))
                    End If

                Else
                    ' A Read result of zero means the remote side closed the connection.
                    Cerrar()
                    RaiseEvent ConexionTerminada()
                    Exit While
                End If

            Catch ex As Exception
                Cerrar()
                RaiseEvent ConexionTerminada()
                Exit While
            End Try
        End While
    End Sub
#End Region

End Class
