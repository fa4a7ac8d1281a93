' Sustituto (stand-in) del servicio web de actualizaciones: arranca el servidor en la dirección del ajuste
' Direccion (la que tienen los clientes en su configuración, http://127.0.0.1:8095/) con la carpeta del
' ajuste Carpeta (relativa a la carpeta del programa si no es absoluta).
Imports System.Configuration
Imports System.IO

Module Programa

    Sub Main()
        Dim direccion As String = ConfigurationManager.AppSettings("Direccion")
        Dim carpeta As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, ConfigurationManager.AppSettings("Carpeta"))
        Dim servidor As New Servidor(direccion, carpeta)
        servidor.Iniciar()
        Console.WriteLine("Servicio de actualizaciones sustituto en {0}wsActualizacion.asmx, carpeta {1}", direccion, Path.GetFullPath(carpeta))
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

End Module
