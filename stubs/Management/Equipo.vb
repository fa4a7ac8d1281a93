' Sustituto (stand-in) de WMI (System.Management): las instancias de las clases de WMI que consulta el programa,
' leídas de esta máquina Linux: las interfaces de red, /sys/block y /sys/class/dmi/id. Lo que la máquina no dice
' queda en Nothing, como una propiedad sin valor de WMI.
Imports System.IO
Imports System.Net.NetworkInformation
Imports System.Runtime.InteropServices
Imports System.Text

Namespace System.Management

    Friend Module Equipo
        Private Const RutaBloques As String = "/sys/block"
        Private Const RutaDmi As String = "/sys/class/dmi/id"

        <DllImport("libc")>
        Private Function realpath(ByVal ruta As String, ByVal resuelta As StringBuilder) As IntPtr
        End Function

        Friend Function Instancias(ByVal clase As String) As List(Of ManagementObject)
            Select Case clase.ToUpperInvariant
                Case "WIN32_NETWORKADAPTERCONFIGURATION" : Return Adaptadores()
                Case "WIN32_DISKDRIVE" : Return UnidadesDisco()
                Case "WIN32_PHYSICALMEDIA" : Return MediosFisicos()
                Case "WIN32_BIOS" : Return Bios()
                Case Else
                    Throw New NotSupportedException("Clase de WMI no disponible: " & clase)
            End Select
        End Function

        ' Una configuración por interfaz de red, en el orden de su índice. La de bucle local (lo) no es un adaptador
        ' y WMI no la lista. IPEnabled: la interfaz tiene alguna dirección IP; MacAddress como la escribe WMI.
        Private Function Adaptadores() As List(Of ManagementObject)
            Dim lista As New List(Of ManagementObject)
            Dim interfaces = NetworkInterface.GetAllNetworkInterfaces().OrderBy(Function(i) Val(Leer(Path.Combine("/sys/class/net", i.Name), "ifindex")))
            For Each interfaz As NetworkInterface In interfaces
                If interfaz.NetworkInterfaceType = NetworkInterfaceType.Loopback Then Continue For
                Dim mac As Byte() = interfaz.GetPhysicalAddress.GetAddressBytes
                Dim configuracion As New ManagementObject
                configuracion("IPEnabled") = interfaz.GetIPProperties.UnicastAddresses.Count > 0
                configuracion("MacAddress") = If(mac.Length = 0 OrElse mac.All(Function(b) b = 0), Nothing,
                                                 String.Join(":", mac.Select(Function(b) b.ToString("X2"))))
                lista.Add(configuracion)
            Next
            Return lista
        End Function

        ' Los discos con hardware detrás (loop, ram, zram, dm y md no tienen "device"), en orden de nombre, con el
        ' nombre que les da Windows: las unidades ópticas (sr) son CDROMn y los demás PHYSICALDRIVEn.
        Private Function Dispositivos() As List(Of KeyValuePair(Of String, String))
            Dim lista As New List(Of KeyValuePair(Of String, String))
            If Not Directory.Exists(RutaBloques) Then Return lista
            Dim discos As Integer = 0
            Dim opticas As Integer = 0
            For Each ruta As String In Directory.GetFileSystemEntries(RutaBloques).OrderBy(Function(r) r, StringComparer.Ordinal)
                Dim nombre As String = Path.GetFileName(ruta)
                If Not Directory.Exists(Path.Combine(ruta, "device")) OrElse nombre.StartsWith("fd") Then Continue For
                If nombre.StartsWith("sr") Then
                    lista.Add(New KeyValuePair(Of String, String)(ruta, "\\.\CDROM" & opticas))
                    opticas += 1
                Else
                    lista.Add(New KeyValuePair(Of String, String)(ruta, "\\.\PHYSICALDRIVE" & discos))
                    discos += 1
                End If
            Next
            Return lista
        End Function

        Private Function UnidadesDisco() As List(Of ManagementObject)
            Dim lista As New List(Of ManagementObject)
            For Each dispositivo In Dispositivos()
                If dispositivo.Value.Contains("CDROM") Then Continue For
                Dim ruta As String = dispositivo.Key
                Dim bus As String = RutaReal(ruta)
                Dim usb As Boolean = bus.Contains("/usb")
                Dim unidad As New ManagementObject
                unidad("DeviceID") = dispositivo.Value
                unidad("Model") = Leer(ruta, "device/model")
                unidad("InterfaceType") = If(usb, "USB", If(bus.Contains("/ata"), "IDE", "SCSI"))
                unidad("MediaType") = If(Leer(ruta, "removable") = "1", "Removable Media",
                                         If(usb, "External hard disk media", "Fixed hard disk media"))
                lista.Add(unidad)
            Next
            Return lista
        End Function

        Private Function MediosFisicos() As List(Of ManagementObject)
            Dim lista As New List(Of ManagementObject)
            For Each dispositivo In Dispositivos()
                Dim medio As New ManagementObject
                medio("Tag") = dispositivo.Value
                medio("SerialNumber") = NumeroSerie(dispositivo.Key)
                lista.Add(medio)
            Next
            Return lista
        End Function

        ' El número de serie del sistema (SMBIOS), que Windows da como el del BIOS; solo root puede leerlo.
        Private Function Bios() As List(Of ManagementObject)
            Dim bios1 As New ManagementObject
            bios1("SerialNumber") = Leer(RutaDmi, "product_serial")
            Return New List(Of ManagementObject) From {bios1}
        End Function

        ' virtio y NVMe lo dan como archivo; los discos SCSI, SATA y USB en la página 0x80 de sus datos vitales
        ' (cuatro bytes de encabezado, el cuarto la longitud, y el texto).
        Private Function NumeroSerie(ByVal ruta As String) As String
            Dim serie As String = If(Leer(ruta, "serial"), Leer(ruta, "device/serial"))
            If serie IsNot Nothing Then Return serie
            Try
                Dim pagina As New MemoryStream
                Using archivo As New FileStream(Path.Combine(ruta, "device/vpd_pg80"), FileMode.Open, FileAccess.Read)
                    archivo.CopyTo(pagina)
                End Using
                Dim datos As Byte() = pagina.ToArray
                If datos.Length < 4 Then Return Nothing
                serie = Encoding.ASCII.GetString(datos, 4, Math.Min(datos(3), datos.Length - 4)).Trim(ChrW(0), " "c)
                Return If(serie = "", Nothing, serie)
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        ' El texto de un archivo de /sys sin espacios en los extremos; Nothing si no existe, no se puede leer o está vacío.
        Private Function Leer(ByVal carpeta As String, ByVal archivo As String) As String
            Try
                Dim texto As String = File.ReadAllText(Path.Combine(carpeta, archivo)).Trim
                Return If(texto = "", Nothing, texto)
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        ' La ruta de /sys/devices a la que lleva el enlace de /sys/block: dice por qué bus cuelga el disco.
        Private Function RutaReal(ByVal ruta As String) As String
            Dim resuelta As New StringBuilder(4096)
            If realpath(ruta, resuelta) = IntPtr.Zero Then Return ruta
            Return resuelta.ToString
        End Function
    End Module

End Namespace
