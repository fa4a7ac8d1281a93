Imports System.IO
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports SyteTia

Partial Public Class ComprobanteCFDI2012Tests
    Private Shared ReadOnly carpeta As String = Path.Combine(Path.GetTempPath(), "sytetia-pruebas-" & Guid.NewGuid().ToString("N"))

    Shared Sub New()
        ' La sellada deja sus archivos (xslt, pem, final.p12) en la carpeta de trabajo
        Directory.CreateDirectory(carpeta)
        Environment.CurrentDirectory = carpeta
    End Sub

    Private Shared Sub OpenSsl(ByVal argumentos As String)
        Using p As Process = Process.Start(New ProcessStartInfo("openssl", argumentos) With {.UseShellExecute = False, .RedirectStandardError = True})
            Dim errores As String = p.StandardError.ReadToEnd()
            p.WaitForExit()
            If p.ExitCode <> 0 Then Throw New Exception(errores)
        End Using
    End Sub

    Private Shared Function NuevoComprobante() As ComprobanteCFDI2012
        Dim c As New ComprobanteCFDI2012()
        c.serie = "A" : c.folio = "15"
        c.fecha = "2013-05-07T14:03:09"
        c.formaDePago = "PAGO EN UNA SOLA EXHIBICION"
        c.tipoDeComprobante = "ingreso"
        c.metodoDePago = "EFECTIVO"
        c.LugarExpedicion = "MONTERREY, NUEVO LEON"
        c.subTotal = 200D : c.total = 232D
        c.Emisor.rfc = "AAA010101AAA" : c.Emisor.nombre = "FARMACIA  DEL  CENTRO"
        With c.Emisor.DomicilioFiscal
            .calle = "JUAREZ" : .municipio = "MONTERREY" : .estado = "NUEVO LEON" : .pais = "MEXICO" : .codigoPostal = "64000"
        End With
        c.Emisor.ExpedidoEn.pais = "MEXICO"
        c.Emisor.agregarRegimenFiscal(New RegimenFiscal With {.Regimen = "REGIMEN GENERAL"})
        c.Receptor.rfc = "XAXX010101000" : c.Receptor.nombre = "PUBLICO EN GENERAL"
        c.Receptor.Domicilio.pais = "MEXICO"
        c.AgregarConcepto(New Concepto With {.cantidad = 2, .unidad = "PIEZA", .noIdentificacion = "7501", .descripcion = "PARACETAMOL 500MG", .valorUnitario = 100, .importe = 200})
        c.Impuestos.Traslados = New Traslado() {New Traslado With {.impuesto = "IVA", .tasa = 16, .importe = 32}}
        c.Impuestos.totalImpuestosTrasladados = 32
        Return c
    End Function

    <Fact>
    Public Sub CadenaOriginalYSelloDelCFDI32()
        ' Llave (DER PKCS#8 cifrada, como las del SAT) y certificado DER hechos aqui con openssl;
        ' el numero de serie lleva en ASCII el numero de certificado.
        OpenSsl("req -x509 -newkey rsa:2048 -nodes -keyout llave.pem -out cert.pem -days 30 -subj /CN=prueba -set_serial 0x3330303031303030303030333030303233373038")
        OpenSsl("pkcs8 -topk8 -in llave.pem -outform DER -out prueba.key -passout pass:clave123")
        OpenSsl("x509 -in cert.pem -outform DER -out prueba.cer")
        Dim util As New Util()
        Dim c As ComprobanteCFDI2012 = NuevoComprobante()
        c.noCertificado = util.ObtenerNoCertificado(Path.Combine(carpeta, "prueba.cer"))
        c.certificado = util.tomaCerificado(Path.Combine(carpeta, "prueba.cer"))
        Assert.Equal("30001000000300023708", c.noCertificado)

        Dim cadena As String = c.fnObtenerCadenaOriginal()
        Assert.Equal("||3.2|2013-05-07T14:03:09|ingreso|PAGO EN UNA SOLA EXHIBICION|200.0000|232.0000|EFECTIVO|MONTERREY, NUEVO LEON" &
                     "|AAA010101AAA|FARMACIA DEL CENTRO|JUAREZ|MONTERREY|NUEVO LEON|MEXICO|64000|MEXICO|REGIMEN GENERAL" &
                     "|XAXX010101000|PUBLICO EN GENERAL|MEXICO|2|PIEZA|7501|PARACETAMOL 500MG|100.0000|200.0000" &
                     "|IVA|16.0000|32.00|32.00||", cadena)

        c.sello = util.sellodigitalSha1(Path.Combine(carpeta, "prueba.key"), Path.Combine(carpeta, "prueba.cer"), "clave123", cadena)
        Dim cert As New X509Certificate2(Convert.FromBase64String(c.certificado))
        Dim rsa As RSACryptoServiceProvider = CType(cert.PublicKey.Key, RSACryptoServiceProvider)
        Assert.True(rsa.VerifyData(Text.Encoding.UTF8.GetBytes(cadena), New SHA1CryptoServiceProvider(), Convert.FromBase64String(c.sello)))

        Dim errores As String = Nothing
        Assert.True(c.validarComprobante(errores), errores)
    End Sub

    <Fact>
    Public Sub EsquemaRechazaComprobanteSinRfcDelReceptor()
        Dim c As ComprobanteCFDI2012 = NuevoComprobante()
        c.noCertificado = "30001000000300023708" : c.certificado = "MIIC" : c.sello = "c2VsbG8="
        c.Receptor.rfc = Nothing
        Dim errores As String = Nothing
        Assert.False(c.validarComprobante(errores))
        Assert.Contains("rfc", errores)
    End Sub

    <Fact>
    Public Sub SellarNoDejaLaLlavePrivadaDescifrada()
        OpenSsl("req -x509 -newkey rsa:2048 -nodes -keyout sello.pem -out sello-cert.pem -days 30 -subj /CN=prueba")
        OpenSsl("pkcs8 -topk8 -in sello.pem -outform DER -out sello.key -passout pass:clave123")
        OpenSsl("x509 -in sello-cert.pem -outform DER -out sello.cer")
        Dim llave As String = Path.Combine(carpeta, "sello.key")
        Dim cer As String = Path.Combine(carpeta, "sello.cer")
        Dim util As New Util()
        Assert.NotEmpty(util.selloDigital(llave, cer, "clave123", "||3.2|cadena||"))
        Assert.False(File.Exists(llave & ".pem"))
        Assert.NotEmpty(util.sellodigitalSha1(llave, cer, "clave123", "||3.2|cadena||"))
        Assert.False(File.Exists(llave & ".pem"))
    End Sub

    ''' <summary>
    ''' Un CFDI de traslado pasado a texto y vuelto a cargar sigue siendo de traslado.
    ''' </summary>
    <Fact>
    Public Sub ComprobanteDeTrasladoConservaSuTipo()
        Dim c As ComprobanteCFDI2012 = NuevoComprobante()
        c.tipoDeComprobante = "traslado"
        Assert.Equal("traslado", c.fnCargarComprobanteXml(c.fnComprobanteATextoXml(c)).tipoDeComprobante)
    End Sub
End Class
