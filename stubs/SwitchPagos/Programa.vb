' Stand-in del switch de pagos (host de los reversos de DllBatchDeReversos).
' Uso: SwitchPagos.exe puerto llaveHex vectorHex idCadena
Public Module Programa
    Public Sub Main(argumentos As String())
        If argumentos.Length < 4 Then
            Console.WriteLine("Uso: SwitchPagos.exe puerto llaveHex vectorHex idCadena")
            Environment.Exit(1)
        End If
        Dim servidor As New ServidorSwitch(CInt(argumentos(0)), argumentos(1), argumentos(2), CInt(argumentos(3)))
        servidor.Iniciar()
        Console.WriteLine("Switch de pagos (stand-in) escuchando en 127.0.0.1:" & servidor.Puerto)
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Module
