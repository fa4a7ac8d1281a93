' Sustituto (stand-in) de los proveedores por socket de servicios electrónicos que llama
' ModuloVentas.ServiciosElectronicos (011): LDI (recargas, pago de servicios y cobro con tarjeta de la venta,
' en tramas de 4 bytes de longitud, 2 de versión y el texto {código:valor;...}) y PagaTodo (venta y reverso en
' el renglón campo=valor|... de stubs/PagaTodo). Escucha en 127.0.0.1 en los puertos de App.config; cada
' proveedor trabaja sobre su almacén (Almacen.xml) y registra en memoria lo que autoriza.
Imports System.Threading

Public Module Programa

    Private proveedorLDI As LDI
    Private proveedorPagaTodo As PagaTodo

    Public Sub Main(ByVal argumentos As String())
        Dim archivo As String = If(Configuration.ConfigurationManager.AppSettings("Almacen"), "Almacen.xml")
        Dim almacen As XElement = XDocument.Load(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, archivo)).Root
        proveedorLDI = New LDI(almacen.Element("ldi"))
        proveedorPagaTodo = New PagaTodo(almacen.Element("pagatodo"))

        For Each puerto As String In If(Configuration.ConfigurationManager.AppSettings("PuertosLDI"), "3700").Split(","c)
            Escucha(CInt(puerto), AddressOf AtiendeLDI)
            Console.WriteLine("LDI (sustituto) en 127.0.0.1:{0}", puerto.Trim)
        Next
        Dim puertoPagaTodo As String = If(Configuration.ConfigurationManager.AppSettings("PuertoPagaTodo"), "9096")
        Escucha(CInt(puertoPagaTodo), AddressOf AtiendePagaTodo)
        Console.WriteLine("PagaTodo (sustituto) en 127.0.0.1:{0}", puertoPagaTodo)
        Thread.Sleep(Timeout.Infinite)
    End Sub

    Private Sub Escucha(ByVal puerto As Integer, ByVal atiende As Action(Of NetworkStream))
        Dim escucha As New TcpListener(IPAddress.Loopback, puerto)
        escucha.Start()
        Dim hilo As New Thread(Sub()
                                   Do
                                       Dim cliente As TcpClient = escucha.AcceptTcpClient()
                                       ThreadPool.QueueUserWorkItem(Sub()
                                                                        Try
                                                                            Using cliente
                                                                                cliente.ReceiveTimeout = 30000
                                                                                atiende(cliente.GetStream)
                                                                            End Using
                                                                        Catch ex As Exception
                                                                            Console.WriteLine("{0} petición rechazada: {1}", Now.ToString("s"), ex.Message)
                                                                        End Try
                                                                    End Sub)
                                   Loop
                               End Sub)
        hilo.IsBackground = True
        hilo.Start()
    End Sub

    ''' <summary>
    ''' Una trama de LDI: 4 bytes con la longitud del texto, 2 con la versión y el texto en ASCII; la respuesta
    ''' va en la misma forma.
    ''' </summary>
    Private Sub AtiendeLDI(ByVal flujo As NetworkStream)
        Dim encabezado As Byte() = Lee(flujo, 6)
        Dim longitud As Integer = (CInt(encabezado(0)) << 24) Or (CInt(encabezado(1)) << 16) Or (CInt(encabezado(2)) << 8) Or encabezado(3)
        Dim respuesta As Byte() = Encoding.ASCII.GetBytes(proveedorLDI.Procesa(Encoding.ASCII.GetString(Lee(flujo, longitud))))
        Dim trama(respuesta.Length + 5) As Byte
        trama(0) = CByte((respuesta.Length >> 24) And 255)
        trama(1) = CByte((respuesta.Length >> 16) And 255)
        trama(2) = CByte((respuesta.Length >> 8) And 255)
        trama(3) = CByte(respuesta.Length And 255)
        trama(5) = 1
        respuesta.CopyTo(trama, 6)
        flujo.Write(trama, 0, trama.Length)
    End Sub

    Private Function Lee(ByVal flujo As NetworkStream, ByVal cuantos As Integer) As Byte()
        Dim datos(cuantos - 1) As Byte
        Dim leidos As Integer = 0
        While leidos < cuantos
            Dim n As Integer = flujo.Read(datos, leidos, cuantos - leidos)
            If n = 0 Then Throw New IO.EndOfStreamException("La trama llegó incompleta")
            leidos += n
        End While
        Return datos
    End Function

    Private Sub AtiendePagaTodo(ByVal flujo As NetworkStream)
        Dim renglon As String = New IO.StreamReader(flujo).ReadLine
        If renglon Is Nothing Then Return
        Dim escritor As New IO.StreamWriter(flujo) With {.AutoFlush = True}
        escritor.WriteLine(proveedorPagaTodo.Procesa(renglon))
    End Sub

    ''' <summary>Importe escrito con o sin separador de miles ("1,234.50", ".50", "100"); Nothing si no es número.</summary>
    Public Function Importe(ByVal texto As String) As Decimal?
        Dim valor As Decimal
        If Decimal.TryParse(If(texto, "").Replace(",", ""), NumberStyles.Number, CultureInfo.InvariantCulture, valor) Then Return valor
        Return Nothing
    End Function

    Public Function EsTelefono(ByVal numero As String) As Boolean
        Return numero IsNot Nothing AndAlso numero.Length = 10 AndAlso numero.All(AddressOf Char.IsDigit)
    End Function

End Module
