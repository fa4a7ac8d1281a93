' Stand-in del switch de pagos (host de los reversos de DllBatchDeReversos).
' Escucha en 127.0.0.1; cada trama llega como [longitud 2 bytes][id de cadena][mensaje ISO cifrado con 3DES]
' y se contesta como [longitud 2 bytes][respuesta ISO cifrada]. Una cadena desconocida o una trama que
' no se puede descifrar se cierra sin respuesta.
Public Class ServidorSwitch
    Private escucha As TcpListener
    Private ReadOnly llave As Byte(), vector As Byte(), idCadena As Integer
    Public Property Puerto As Integer

    Public Sub New(unPuerto As Integer, llaveHex As String, vectorHex As String, unIdCadena As Integer)
        Puerto = unPuerto
        llave = HexABytes(llaveHex)
        vector = HexABytes(vectorHex)
        idCadena = unIdCadena
    End Sub

    Public Sub Iniciar()
        escucha = New TcpListener(IPAddress.Loopback, Puerto)
        escucha.Start()
        Puerto = CType(escucha.LocalEndpoint, IPEndPoint).Port
        Dim hilo As New Threading.Thread(AddressOf Atiende)
        hilo.IsBackground = True
        hilo.Start()
    End Sub

    Public Sub Detener()
        escucha.Stop()
    End Sub

    Private Sub Atiende()
        Do
            Dim cliente As TcpClient
            Try
                cliente = escucha.AcceptTcpClient()
            Catch
                Exit Do
            End Try
            Try
                cliente.ReceiveTimeout = 5000
                AtiendeTrama(cliente.GetStream())
            Catch ex As Exception
                Console.WriteLine("Trama rechazada: " & ex.Message)
            Finally
                cliente.Close()
            End Try
        Loop
    End Sub

    Private Sub AtiendeTrama(flujo As NetworkStream)
        Dim cabecera = LeeBytes(flujo, 2)
        Dim cuerpo = LeeBytes(flujo, cabecera(0) * 256 + cabecera(1))
        If cuerpo(0) <> idCadena Then Throw New Exception("cadena desconocida: " & cuerpo(0))

        Dim peticion = Encoding.ASCII.GetString(Transforma(cuerpo.Skip(1).ToArray(), False))
        Dim respuesta = Iso8583.Responde(peticion)
        Console.WriteLine(peticion & " -> " & respuesta)

        Dim cifrada = Transforma(Encoding.ASCII.GetBytes(respuesta), True)
        Dim trama(cifrada.Length + 1) As Byte
        trama(0) = CByte(cifrada.Length \ 256)
        trama(1) = CByte(cifrada.Length Mod 256)
        Buffer.BlockCopy(cifrada, 0, trama, 2, cifrada.Length)
        flujo.Write(trama, 0, trama.Length)
    End Sub

    Private Shared Function LeeBytes(flujo As NetworkStream, cuantos As Integer) As Byte()
        If cuantos < 1 Then Throw New Exception("trama vacía")
        Dim datos(cuantos - 1) As Byte
        Dim leidos = 0
        While leidos < cuantos
            Dim n = flujo.Read(datos, leidos, cuantos - leidos)
            If n = 0 Then Throw New Exception("trama incompleta")
            leidos += n
        End While
        Return datos
    End Function

    Private Function Transforma(datos As Byte(), cifrar As Boolean) As Byte()
        Using tdes As New TripleDESCryptoServiceProvider()
            tdes.Mode = CipherMode.CBC
            tdes.Padding = PaddingMode.PKCS7
            Using t = If(cifrar, tdes.CreateEncryptor(llave, vector), tdes.CreateDecryptor(llave, vector))
                Return t.TransformFinalBlock(datos, 0, datos.Length)
            End Using
        End Using
    End Function

    Private Shared Function HexABytes(hex As String) As Byte()
        Return Enumerable.Range(0, hex.Length \ 2).Select(Function(i) Convert.ToByte(hex.Substring(i * 2, 2), 16)).ToArray()
    End Function
End Class
