' Lets the user pick a licensing server that answered a UDP broadcast sent from a chosen local
' IPv4 address. On load the form binds one UDP socket to a free port and enables broadcast on it.
' It then starts a background thread that loops on ReceiveFrom and hands each reply's text to the
' servers combo through BeginInvoke. Button1 sends the query to the directed broadcast address of
' the selected address's subnet, on the port given to the constructor. Button2 stores the chosen
' reply and closes with Yes or No, and closing clears the listening flag before the socket is
' closed.
Imports System.Net.Sockets
Imports System.Net
Public Class FrmSeleccionarServidorLicenciamiento
    ''' <summary>
    ''' One socket both sends the query and receives the replies, so servers answer to the same
    ''' local port it was bound to in Load.
    ''' </summary>
    Dim socketudp As New Socket(AddressFamily.InterNetwork, SocketType.Dgram, ProtocolType.Udp)
    Dim lthread As Threading.Thread
    ''' <summary>
    ''' Loop flag for the listening thread; FormClosing clears it before closing the socket so the
    ''' resulting receive exception is not reported.
    ''' </summary>
    Dim lHiloEnEscucha As Boolean
    ''' <summary>
    ''' Text of the reply the user confirmed; stays Nothing unless Button2 runs with a server
    ''' selected.
    ''' </summary>
    Dim lServidor As String
    ''' <summary>
    ''' Destination port of the broadcast query, set by the constructor.
    ''' </summary>
    Dim lpuerto As Integer
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CheckForIllegalCrossThreadCalls = False

        ' Port 0 lets the system pick a free local port, and binding here comes before the
        ' listener thread first calls ReceiveFrom.
        socketudp.Bind(New IPEndPoint(IPAddress.Any, 0))
        socketudp.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.Broadcast, True)
        lthread = New Threading.Thread(AddressOf escucharServidores)
        ' The flag is set before Start so the loop's first check passes.
        lHiloEnEscucha = True
        lthread.Start()

        ' Only IPv4 addresses are offered, since the broadcast calculation below splits the
        ' address into exactly four octets.
        Dim ips() As System.Net.IPAddress = System.Net.Dns.GetHostAddresses(System.Environment.MachineName)
        For Each _ip As System.Net.IPAddress In ips
            If _ip.AddressFamily = Net.Sockets.AddressFamily.InterNetwork Then
                cboIps.Items.Add(_ip.ToString())
            End If
        Next
    End Sub
    ''' <summary>
    ''' constructor de la clase
    ''' </summary>
    ''' <param name="puerto">puerto en el que se buscaran los servidores de licenciamiento</param>
    Public Sub New(ByVal puerto As Integer)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        lpuerto = puerto
    End Sub

    Private Sub enviarMensajeServidores()

        Dim limags As Byte()

        ' With no address selected nothing is sent and the user is prompted instead.
        If cboIps.SelectedItem IsNot Nothing Then
            Dim lServidores As String = cboIps.SelectedItem.ToString
            'dividir cadena
            Dim diviso As String() = lServidores.Split(New Char() {"."c})
            Dim ipb(3) As Byte
            ipb(0) = CByte(diviso(0))
            ipb(1) = CByte(diviso(1))
            ipb(2) = CByte(diviso(2))
            ipb(3) = CByte(diviso(3))
            Dim limag As Byte() = ipb
            'obtener mascara 
            Dim adapters As System.Net.NetworkInformation.NetworkInterface() = System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces
            Dim bBuscarMascara As Boolean = False
            For Each adapter As System.Net.NetworkInformation.NetworkInterface In adapters
                For Each uniCasrIPAddressInformation As System.Net.NetworkInformation.UnicastIPAddressInformation In adapter.GetIPProperties().UnicastAddresses
                    If uniCasrIPAddressInformation.Address.ToString = cboIps.SelectedItem.ToString Then

                        Dim dividido As String() = uniCasrIPAddressInformation.IPv4Mask.ToString.Split(New Char() {"."c})
                        ipb = New Byte(3) {}
                        ipb(0) = CByte(dividido(0))
                        ipb(1) = CByte(dividido(1))
                        ipb(2) = CByte(dividido(2))
                        ipb(3) = CByte(dividido(3))
                        limags = ipb
                        bBuscarMascara = True
                        Exit For
                    End If
                Next
                ' The inner Exit For only leaves the address loop, so the flag is needed to leave
                ' the adapter loop as well.
                If bBuscarMascara Then Exit For
            Next
            Dim bArreglo As Byte() = New Byte(3) {}
            bArreglo(0) = limag(0) And limags(0)
            bArreglo(1) = limag(1) And limags(1)
            bArreglo(2) = limag(2) And limags(2)
            bArreglo(3) = limag(3) And limags(3)
            'CALCULAR MSE
            Dim bitsMse As Byte() = bArreglo

            Dim msre As String = ""
            For i As Int16 = 0 To bitsMse.Length - 1
                bitsMse(i) = limag(i) Or (Not limags(i))
                msre += (bitsMse(i).ToString + IIf(i = bitsMse.Length - 1, "", "."))
            Next

            'mandar broadcast
            Dim ipendpoint As New IPEndPoint(IPAddress.Parse(msre), lpuerto)
            ' The query is ASCII text; whatever any host sends back is listed without checking its
            ' content.
            Dim msg As Byte() = System.Text.Encoding.ASCII.GetBytes("Eres Servidor?")
            socketudp.SendTo(msg, ipendpoint)
        Else
            MessageBox.Show("Favor de seleccionar una ip del combo de ip's")
        End If

    End Sub
    ''' <summary>
    ''' Runs on the thread started in Load; each datagram of up to 256 bytes is decoded as ASCII and
    ''' passed to agregarServidor on the UI thread.
    ''' </summary>
    Public Sub escucharServidores()

        'limpiar combo servidores
        cboServidores.Items.Clear()
        Try
            Do While lHiloEnEscucha = True
                Dim recepcion As IPEndPoint = New IPEndPoint(IPAddress.Any, 0)
                Dim remotip As EndPoint = recepcion
                Dim strrecibe As String = ""
                Dim numbytes As Integer
                Dim bytes(255) As Byte
                strrecibe = ""
                ' Blocks until a datagram arrives; closing the socket in FormClosing makes this
                ' throw, which ends the loop.
                numbytes = socketudp.ReceiveFrom(bytes, 0, bytes.Length, 0, remotip)
                If (numbytes > 0) Then
                    strrecibe = System.Text.Encoding.ASCII.GetString(bytes, 0, numbytes)
                    cboServidores.BeginInvoke(New Action(Of String)(AddressOf agregarServidor), strrecibe)
                End If
            Loop
        Catch ex As Exception
            'only raise error when is receiving
            If lHiloEnEscucha Then
                ' Reported only while listening is still wanted, so the exception caused by
                ' closing the form stays silent.
                Me.BeginInvoke(New Action(Of String)(AddressOf mostrarErrorSocket), ex.Message)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread through BeginInvoke; repeated replies are added again, and the combo
    ''' is enabled once the first one arrives.
    ''' </summary>
    Private Sub agregarServidor(ByVal servidor As String)
        cboServidores.Items.Add(servidor)
        cboServidores.Enabled = True
    End Sub

    Private Sub mostrarErrorSocket(ByVal mensaje As String)
        MessageBox.Show("Error en el socket " & mensaje)
    End Sub

    ''' <summary>
    ''' Clearing before sending keeps only answers to this query, apart from late replies to an
    ''' earlier one.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        cboServidores.Items.Clear()
        enviarMensajeServidores()
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Cleared before the socket is closed so the listener's Catch sees false and shows no
        ' error.
        lHiloEnEscucha = False
        If lthread.IsAlive Then
            If socketudp.Blocking Then socketudp.Close()
            lthread.Abort()
        End If
    End Sub

    Public ReadOnly Property prEquipoSeleccionado() As String
        Get
            Return lServidor
        End Get
    End Property

    ''' <summary>
    ''' Yes with lServidor set when a server is selected, otherwise No with lServidor left
    ''' unchanged.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            If cboServidores.SelectedIndex > -1 Then
                lServidor = cboServidores.SelectedItem.ToString
                Me.DialogResult = Windows.Forms.DialogResult.Yes
                Me.Close()
            Else
                Me.DialogResult = Windows.Forms.DialogResult.No
                Me.Close()
            End If
        Catch ex As Exception

        End Try
      
    End Sub
End Class
