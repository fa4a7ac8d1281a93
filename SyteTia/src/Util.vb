' Handles the certificate work around a voucher: it reads certificates from files or a certificate
' store as Base64, signs an original string with RSA and SHA-1, hashes, builds QR images and
' writes embedded support files. Signing and generarPFX run the openssl named by the RutaOpenSSL
' setting three times, in order: DER key to PEM, DER certificate to PEM, then both into a PKCS#12
' file that .NET loads. Those steps and the resource writers use relative names, so they share the
' process's working directory, where the intermediate PEM and PKCS#12 files are created.
Imports System.IO
Imports System.Text
Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Cryptography
Imports System.Net.Mail
Imports System.Web
Public Class Util
    Public Function tomaCerificado(ByVal sRutaCertiicado As String) As String
        Dim lcert As X509Certificate2
        Dim binCert As Byte()
        binCert = My.Computer.FileSystem.ReadAllBytes(sRutaCertiicado)
        ' The constructor parses the bytes, so a file that is not a certificate throws here before
        ' any Base64 is built (Import is not supported on Mono).
        lcert = New X509Certificate2(binCert)
        ' The Base64 is of the file exactly as read, so a PEM file would be encoded as its text
        ' rather than as DER.
        Return Convert.ToBase64String(binCert)
    End Function
    ''' <summary>
    ''' Finds a certificate by thumbprint with validOnly False, so expired or unverified ones match
    ''' too. Returns its public DER export as Base64, or an empty string when nothing matches.
    ''' </summary>
    Public Function tomaCertificado(ByVal location As StoreLocation, ByVal thumbprint As String, Optional ByVal storename As StoreName = StoreName.My) As String
        Dim store As X509Store = Nothing
        Try
            store = New X509Store(storename, location)
            store.Open(OpenFlags.ReadOnly)
            Dim result As X509Certificate2Collection = store.Certificates.Find(X509FindType.FindByThumbprint, thumbprint, False)
            ' The early return still passes through Finally, which closes the store.
            If (result Is Nothing) OrElse result.Count = 0 Then Return ""
            store.Close()
            Return Convert.ToBase64String(result(0).Export(X509ContentType.Cert))
        Catch ex As System.Exception
            ' Store and export failures come out as this wrapped exception; a thumbprint with no
            ' match does not.
            Throw New System.Exception("ERROR AL LEER EL CERTIFICADO", ex)
        Finally
            If store IsNot Nothing Then store.Close()
        End Try
    End Function
    ''' <summary>
    ''' Converts the key and certificate with openssl, loads the resulting final.p12 with sPass,
    ''' signs the UTF-8 bytes of cadenaOriginal with RSA over SHA-1 and returns the signature as
    ''' Base64.
    ''' </summary>
    Public Function selloDigital(ByVal key As String, ByVal cer As String, ByVal sPass As String, ByVal cadenaOriginal As String) As String
        Dim rsaProvider As RSACryptoServiceProvider
        Dim sha1Provider As SHA1CryptoServiceProvider
        Dim signatureBytes As Byte()
        Dim objprocess As New System.Diagnostics.Process()
        Dim cert As X509Certificate2
        ' Quoting keeps a path with spaces as one argument; openssl reads "C:\s\a.key".pem as
        ' C:\s\a.key.pem, which is the name deleted after the export.
        key = ControlChars.Quote + key + ControlChars.Quote
        cer = ControlChars.Quote + cer + ControlChars.Quote
        objprocess.StartInfo.UseShellExecute = False
        objprocess.StartInfo.CreateNoWindow = True
        ' The password travels in the child's environment and is read with env:OPENSSL_PASS, so it
        ' never appears in the argument string.
        objprocess.StartInfo.EnvironmentVariables("OPENSSL_PASS") = sPass
        ' FileName es el openssl de la configuracion (RutaOpenSSL).
        verificarArchivosDeSellado()
        objprocess.StartInfo.FileName = My.Settings.RutaOpenSSL
        objprocess.StartInfo.Arguments = "pkcs8 -inform DER -in " & key & " -passin env:OPENSSL_PASS -out " & key & ".pem"
        objprocess.Start()
        ' Each WaitForExit is needed because the next step reads the file the previous one wrote.
        ' Exit codes are not read, so a wrong password or a bad file shows up only when final.p12
        ' is loaded.
        objprocess.WaitForExit()
        objprocess.StartInfo.FileName = My.Settings.RutaOpenSSL
        objprocess.StartInfo.Arguments = "x509 -inform DER -in " & cer & " -out " & cer & ".pem"
        objprocess.Start()
        objprocess.WaitForExit()
        objprocess.StartInfo.FileName = My.Settings.RutaOpenSSL
        ' The export uses the same password, which lets sPass open final.p12 below.
        ' El .p12 va cifrado con 3DES y SHA-1, que X509Certificate2 lee tambien en Mono (el AES que
        ' openssl 3 usa por omision no lo lee).
        objprocess.StartInfo.Arguments = "pkcs12 -export -keypbe PBE-SHA1-3DES -certpbe PBE-SHA1-3DES -macalg sha1 -inkey " & key & ".pem -in " & cer & ".pem -out final.p12 -passout env:OPENSSL_PASS"
        objprocess.Start()
        objprocess.WaitForExit()
        objprocess.Dispose()
        ' Only the decrypted key PEM is removed; the certificate PEM and final.p12 remain.
        File.Delete(key.Trim(ControlChars.Quote) & ".pem")
        ' final.p12 is a relative name, so it is read from the working directory, where openssl
        ' also wrote it because no WorkingDirectory is set.
        cert = New X509Certificate2("final.p12", sPass)
        ' The cast needs the key to surface as an RSACryptoServiceProvider; any other key type
        ' makes CType throw.
        rsaProvider = CType(cert.PrivateKey, RSACryptoServiceProvider)

        sha1Provider = New SHA1CryptoServiceProvider()
        ' SignData hashes with SHA-1 and signs with PKCS#1 v1.5 padding. The signature is as long
        ' as the key, so a 2048-bit key gives 256 bytes and 344 Base64 characters.
        signatureBytes = rsaProvider.SignData(Encoding.UTF8.GetBytes(cadenaOriginal), sha1Provider)
        Return Convert.ToBase64String(signatureBytes)
    End Function
    ''' <summary>
    ''' Follows the same steps and gives the same output as selloDigital; for one key, certificate,
    ''' password and string, both return the same signature.
    ''' </summary>
    Public Function sellodigitalSha1(ByVal key As String, ByVal cer As String, ByVal sPass As String, ByVal cadenaOriginal As String) As String
        Dim rsaProvider As RSACryptoServiceProvider
        Dim sha1Provider As SHA1CryptoServiceProvider
        Dim signatureBytes As Byte()
        Dim objprocess As New System.Diagnostics.Process()
        Dim cert As X509Certificate2
        key = ControlChars.Quote + key + ControlChars.Quote
        cer = ControlChars.Quote + cer + ControlChars.Quote
        verificarArchivosDeSellado()
        objprocess.StartInfo.UseShellExecute = False
        objprocess.StartInfo.CreateNoWindow = True
        objprocess.StartInfo.EnvironmentVariables("OPENSSL_PASS") = sPass
        objprocess.StartInfo.FileName = My.Settings.RutaOpenSSL
        objprocess.StartInfo.Arguments = "pkcs8 -inform DER -in " & key & " -passin env:OPENSSL_PASS -out " & key & ".pem"
        objprocess.Start()
        objprocess.WaitForExit()
        objprocess.StartInfo.FileName = My.Settings.RutaOpenSSL
        objprocess.StartInfo.Arguments = "x509 -inform DER -in " & cer & " -out " & cer & ".pem"
        objprocess.Start()
        objprocess.WaitForExit()
        objprocess.StartInfo.FileName = My.Settings.RutaOpenSSL
        objprocess.StartInfo.Arguments = "pkcs12 -export -keypbe PBE-SHA1-3DES -certpbe PBE-SHA1-3DES -macalg sha1 -inkey " & key & ".pem -in " & cer & ".pem -out final.p12 -passout env:OPENSSL_PASS"
        objprocess.Start()
        objprocess.WaitForExit()
        objprocess.Dispose()
        File.Delete(key.Trim(ControlChars.Quote) & ".pem")
        cert = New X509Certificate2("final.p12", sPass)
        rsaProvider = CType(cert.PrivateKey, RSACryptoServiceProvider)
        sha1Provider = New SHA1CryptoServiceProvider()
        signatureBytes = rsaProvider.SignData(Encoding.UTF8.GetBytes(cadenaOriginal), sha1Provider)
        Return Convert.ToBase64String(signatureBytes)
    End Function
    ''' <summary>
    ''' carpetaArchivos is prefixed as is, so it must end in a separator; "C:\sello\" gives
    ''' C:\sello\final.p12. openssl is the one named by RutaOpenSSL.
    ''' </summary>
    Public Function sellodigitalSha1(ByVal key As String, ByVal cer As String, ByVal sPass As String, ByVal cadenaOriginal As String, ByVal carpetaArchivos As String) As String
        ' Unlike the two methods above, this overload never calls verificarArchivosDeSellado, so
        ' RutaOpenSSL must already point at a working openssl; final.p12 goes into
        ' carpetaArchivos.
        Dim rsaProvider As RSACryptoServiceProvider
        Dim sha1Provider As SHA1CryptoServiceProvider
        Dim signatureBytes As Byte()
        Dim objprocess As New System.Diagnostics.Process()
        Dim cert As X509Certificate2
        key = ControlChars.Quote + key + ControlChars.Quote
        cer = ControlChars.Quote + cer + ControlChars.Quote
        objprocess.StartInfo.UseShellExecute = False
        objprocess.StartInfo.CreateNoWindow = True
        objprocess.StartInfo.EnvironmentVariables("OPENSSL_PASS") = sPass
        objprocess.StartInfo.FileName = My.Settings.RutaOpenSSL
        objprocess.StartInfo.Arguments = "pkcs8 -inform DER -in " & key & " -passin env:OPENSSL_PASS -out " & key & ".pem"
        objprocess.Start()
        objprocess.WaitForExit()
        objprocess.StartInfo.FileName = My.Settings.RutaOpenSSL
        objprocess.StartInfo.Arguments = "x509 -inform DER -in " & cer & " -out " & cer & ".pem"
        objprocess.Start()
        objprocess.WaitForExit()
        objprocess.StartInfo.FileName = My.Settings.RutaOpenSSL
        ' Only the cer path is joined into the format string, so it must not contain braces.
        ' carpetaArchivos is inserted unquoted and must contain no spaces to stay a single
        ' argument.
        objprocess.StartInfo.Arguments = "pkcs12 -export -keypbe PBE-SHA1-3DES -certpbe PBE-SHA1-3DES -macalg sha1 -inkey " + key + ".pem -in " + String.Format(cer + ".pem -out {0}final.p12 -passout env:OPENSSL_PASS", carpetaArchivos)
        objprocess.Start()
        objprocess.WaitForExit()
        objprocess.Dispose()
        File.Delete(key.Trim(ControlChars.Quote) & ".pem")
        Try
            ' Load failures here include those left by a failed openssl step, such as a wrong
            ' password that produced no final.p12.
            cert = New X509Certificate2(carpetaArchivos + "final.p12", sPass)
        Catch ex As System.Exception
            Throw New System.Exception("Error al cargar el certificado", ex)

        End Try
        rsaProvider = CType(cert.PrivateKey, RSACryptoServiceProvider)
        sha1Provider = New SHA1CryptoServiceProvider()
        Try
            ' This is the same SHA-1 RSA signing step as above, but its errors are wrapped with
            ' their own message.
            signatureBytes = rsaProvider.SignData(Encoding.UTF8.GetBytes(cadenaOriginal), sha1Provider)
            Return Convert.ToBase64String(signatureBytes)
        Catch ex As System.Exception
            Throw New System.Exception("Error firmar el comprobante", ex)
        End Try


    End Function

    ''' <summary>
    ''' GetSerialNumber returns the serial in little-endian order, so the loop walks it from the
    ''' last byte to the first and turns each byte into a character with Chr; bytes {&amp;H31,
    ''' &amp;H30} give "01". A missing file returns an empty string, and read errors are wrapped.
    ''' </summary>
    Public Function ObtenerNoCertificado(ByVal ruta As String) As String
        Try
            If File.Exists(ruta) Then
                Dim cert As X509Certificate = X509Certificate.CreateFromCertFile(ruta)
                Dim noCertificado As String = ""
                Dim iLongitud As Integer = cert.GetSerialNumber.Length
                If cert IsNot Nothing Then
                    While iLongitud <> 0
                        noCertificado += Chr(cert.GetSerialNumber()(iLongitud - 1))
                        iLongitud = iLongitud - 1
                    End While
                    Return noCertificado
                End If
            End If
        Catch ex As System.Exception
            Throw New System.Exception("error al leer el archivo .cer", ex)
        End Try
        Return ""
    End Function


    ''' <summary>
    ''' Builds the query ?re=...&amp;rr=...&amp;tt=...&amp;id=..., with the total at six decimals
    ''' (1160.5 gives 1160.500000, using the current culture's separator). Encodes it as a byte-mode
    ''' QR with medium error correction and four pixels per module, then saves it as JPEG.
    ''' </summary>
    Public Function GenerarCodigoBidimensional(ByVal rfcEmisor As String, ByVal rfcReceptor As String, ByVal total As Decimal, ByVal uuid As String, ByVal filename As String) As Boolean
        Try
            Dim cadena As String = ""
            cadena = "?re=" + rfcEmisor + "&rr=" + rfcReceptor + "&tt=" + String.Format("{0:0.000000}", total) + "&id=" + uuid
            Dim codificadorQR As New ThoughtWorks.QRCode.Codec.QRCodeEncoder
            codificadorQR.QRCodeEncodeMode = ThoughtWorks.QRCode.Codec.QRCodeEncoder.ENCODE_MODE.BYTE
            codificadorQR.QRCodeScale = 4
            codificadorQR.QRCodeErrorCorrect = ThoughtWorks.QRCode.Codec.QRCodeEncoder.ERROR_CORRECTION.M
            codificadorQR.QRCodeVersion = 0
            codificadorQR.QRCodeBackgroundColor = System.Drawing.Color.White
            codificadorQR.QRCodeForegroundColor = System.Drawing.Color.Black
            Using bmp As System.Drawing.Bitmap = codificadorQR.Encode(cadena, System.Text.Encoding.UTF8)
                bmp.Save(filename, System.Drawing.Imaging.ImageFormat.Jpeg)
            End Using
            ' Success returns True; every failure throws, so False is never returned.
            Return True
        Catch ex As System.Exception
            Throw New System.Exception("Error al generar el codigo bidimensional", ex)
        End Try
    End Function
    ''' <summary>
    ''' Uses the same text and encoder settings as the file overload. The JPEG is written at the
    ''' stream's current position and the stream is left open, so the caller must rewind it before
    ''' reading.
    ''' </summary>
    Public Function GenerarCodigoBidimensional(ByVal rfcEmisor As String, ByVal rfcReceptor As String, ByVal total As Decimal, ByVal uuid As String, ByRef stream As IO.Stream) As Boolean
        Try
            Dim cadena As String = ""
            cadena = "?re=" + rfcEmisor + "&rr=" + rfcReceptor + "&tt=" + String.Format("{0:0.000000}", total) + "&id=" + uuid
            Dim codificadorQR As New ThoughtWorks.QRCode.Codec.QRCodeEncoder
            codificadorQR.QRCodeEncodeMode = ThoughtWorks.QRCode.Codec.QRCodeEncoder.ENCODE_MODE.BYTE
            codificadorQR.QRCodeScale = 4
            codificadorQR.QRCodeErrorCorrect = ThoughtWorks.QRCode.Codec.QRCodeEncoder.ERROR_CORRECTION.M
            codificadorQR.QRCodeVersion = 0
            codificadorQR.QRCodeBackgroundColor = System.Drawing.Color.White
            codificadorQR.QRCodeForegroundColor = System.Drawing.Color.Black
            Using bmp As System.Drawing.Bitmap = codificadorQR.Encode(cadena, System.Text.Encoding.UTF8)
                bmp.Save(stream, System.Drawing.Imaging.ImageFormat.Jpeg)
            End Using
            Return True
        Catch ex As System.Exception
            Throw New System.Exception("Error al generar el codigo bidimensional", ex)
        End Try

    End Function
    Public Function formatoCodigoBidimensional(ByVal size As Integer, ByVal formato As BarCodeImport.FormatoImagen) As String
        ' Passes size and formato through to BarCodeImport.SetConfiguration and returns its string
        ' unchanged.
        Return BarCodeImport.SetConfiguration(size, formato)
    End Function
    ''' <summary>
    ''' Writes the bundled openssl.exe and its two DLLs only where they are missing and the
    ''' resources carry them. A file already present is never replaced. Without them, sealing
    ''' runs the system openssl named by RutaOpenSSL.
    ''' </summary>
    Private Sub verificarArchivosDeSellado()
        ' The names are relative, so the files land in the working directory, which openssl also
        ' uses when launched without a WorkingDirectory; any write error is wrapped.
        Try
            If Not File.Exists("ssleay32.dll") AndAlso My.Resources.ssleay32 IsNot Nothing Then
                File.WriteAllBytes("ssleay32.dll", My.Resources.ssleay32)
            End If
            If Not File.Exists("libeay32.dll") AndAlso My.Resources.libeay32 IsNot Nothing Then
                File.WriteAllBytes("libeay32.dll", My.Resources.libeay32)
            End If
            If Not File.Exists("openssl.exe") AndAlso My.Resources.openssl IsNot Nothing Then
                File.WriteAllBytes("openssl.exe", My.Resources.openssl)
            End If
        Catch ex As System.Exception
            Throw New System.Exception("error al verificar los archivos para sellar las facturas", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Returns an empty string for a missing file; otherwise returns the expiration date as local
    ''' time in the current culture's format, and read errors are not wrapped.
    ''' </summary>
    Public Function obtenerFechaExpiracionCertificado(ByVal rutaCertificadoSellado As String) As String
        If Not File.Exists(rutaCertificadoSellado) Then
            Return ""
        End If
        Dim cert As X509Certificate = X509Certificate.CreateFromCertFile(rutaCertificadoSellado)
        Return cert.GetExpirationDateString()
    End Function
    ''' <summary>
    ''' Only "2.2" and "3.2" add a version stylesheet; any other value still writes the shared
    ''' complement stylesheets. Each file is written only when missing, so a copy already on disk is
    ''' kept.
    ''' </summary>
    Friend Sub verificarArchivosCadenaOriginal(ByVal versionComprobante As String)
        Try
            Select Case versionComprobante
                Case "2.2"
                    If Not File.Exists("cadenaoriginal_2_2.xslt") Then
                        File.WriteAllBytes("cadenaoriginal_2_2.xslt", My.Resources.cadenaoriginal_2_2)
                    End If
                Case "3.2"
                    If Not File.Exists("cadenaoriginal_3_2.xslt") Then
                        File.WriteAllBytes("cadenaoriginal_3_2.xslt", My.Resources.cadenaoriginal_3_2)
                    End If
            End Select
            If Not File.Exists("utilerias.xslt") Then
                File.WriteAllBytes("utilerias.xslt", My.Resources.utilerias)
            End If
            If Not File.Exists("ecc.xslt") Then
                File.WriteAllBytes("ecc.xslt", My.Resources.ecc)
            End If
            If Not File.Exists("psgecfd.xslt") Then
                File.WriteAllBytes("psgecfd.xslt", My.Resources.psgecfd)
            End If
            If Not File.Exists("donat11.xslt") Then
                File.WriteAllBytes("donat11.xslt", My.Resources.donat11)
            End If
            If Not File.Exists("divisas.xslt") Then
                File.WriteAllBytes("divisas.xslt", My.Resources.divisas)
            End If
            If Not File.Exists("ecb.xslt") Then
                File.WriteAllBytes("ecb.xslt", My.Resources.ecb)
            End If
            If Not File.Exists("detallista.xslt") Then
                File.WriteAllBytes("detallista.xslt", My.Resources.detallista)
            End If
            If Not File.Exists("implocal.xslt") Then
                File.WriteAllBytes("implocal.xslt", My.Resources.implocal)
            End If
            If Not File.Exists("terceros11.xslt") Then
                File.WriteAllBytes("terceros11.xslt", My.Resources.terceros11)
            End If
            If Not File.Exists("iedu.xslt") Then
                File.WriteAllBytes("iedu.xslt", My.Resources.iedu)
            End If
            If Not File.Exists("ventavehiculos.xslt") Then
                File.WriteAllBytes("ventavehiculos.xslt", My.Resources.ventavehiculos)
            End If
            If Not File.Exists("pfic.xslt") Then
                File.WriteAllBytes("pfic.xslt", My.Resources.pfic)
            End If
            If Not File.Exists("TuristaPasajeroExtranjero.xslt") Then
                File.WriteAllBytes("TuristaPasajeroExtranjero.xslt", My.Resources.TuristaPasajeroExtranjero)
            End If
            If Not File.Exists("leyendasFisc.xslt") Then
                File.WriteAllBytes("leyendasFisc.xslt", My.Resources.leyendasFisc)
            End If
            If Not File.Exists("psgcfdsp.xslt") Then
                File.WriteAllBytes("psgcfdsp.xslt", My.Resources.psgcfdsp)
            End If

            ' The file nomina11.xslt is filled from the resource nomina111.
            If Not File.Exists("nomina11.xslt") Then
                File.WriteAllBytes("nomina11.xslt", My.Resources.nomina111)
            End If

        Catch ex As System.Exception
            ' An UnauthorizedAccessException is swallowed, so in a read-only directory the method
            ' returns at the first denied write and later missing files stay unwritten; other
            ' errors are wrapped.
            If Not TypeOf (ex) Is UnauthorizedAccessException Then
                Throw New System.Exception("error al verificar los archivos de la cadena Original", ex)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Runs the same three openssl steps as the signing methods, but writes cer_key.pfx in the
    ''' working directory, protected by Password, and returns its bytes; the file stays on disk
    ''' afterwards.
    ''' </summary>
    Protected Friend Function generarPFX(ByVal rutaCertificado As String, ByVal rutaKey As String, ByVal Password As String) As Byte()
        Dim objprocess As New System.Diagnostics.Process()
        rutaKey = ControlChars.Quote + rutaKey + ControlChars.Quote
        rutaCertificado = ControlChars.Quote + rutaCertificado + ControlChars.Quote
        verificarArchivosDeSellado()
        objprocess.StartInfo.UseShellExecute = False
        objprocess.StartInfo.CreateNoWindow = True
        objprocess.StartInfo.EnvironmentVariables("OPENSSL_PASS") = Password
        objprocess.StartInfo.FileName = My.Settings.RutaOpenSSL
        objprocess.StartInfo.Arguments = "pkcs8 -inform DER -in " & rutaKey & " -passin env:OPENSSL_PASS -out " & rutaKey & ".pem"
        objprocess.Start()
        objprocess.WaitForExit()
        objprocess.StartInfo.FileName = My.Settings.RutaOpenSSL
        objprocess.StartInfo.Arguments = "x509 -inform DER -in " & rutaCertificado & " -out " & rutaCertificado & ".pem"
        objprocess.Start()
        objprocess.WaitForExit()
        objprocess.StartInfo.FileName = My.Settings.RutaOpenSSL
        objprocess.StartInfo.Arguments = "pkcs12 -export -keypbe PBE-SHA1-3DES -certpbe PBE-SHA1-3DES -macalg sha1 -inkey " & rutaKey & ".pem -in " & rutaCertificado & ".pem -out cer_key.pfx -passout env:OPENSSL_PASS"
        objprocess.Start()
        objprocess.WaitForExit()
        objprocess.Dispose()
        File.Delete(rutaKey.Trim(ControlChars.Quote) & ".pem")
        Dim bits As Byte()
        Try
            ' A missing or unreadable cer_key.pfx, such as after a failed openssl step, surfaces
            ' here as the wrapped error.
            bits = File.ReadAllBytes("cer_key.pfx")
        Catch ex As System.Exception
            Throw New System.Exception("Error al cargar el certificado", ex)
        End Try

        Return bits
    End Function
    ''' <summary>
    ''' Returns the 20-byte SHA-1 digest of the UTF-8 bytes of cadena; Using disposes the hasher.
    ''' </summary>
    Protected Friend Shared Function getSha1(ByVal cadena As String) As Byte()
        Using sha1 As SHA1Managed = New SHA1Managed()
            Return sha1.ComputeHash(Encoding.UTF8.GetBytes(cadena))
        End Using
    End Function
End Class
