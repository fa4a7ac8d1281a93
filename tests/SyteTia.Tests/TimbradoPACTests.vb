Imports System.IO
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports System.Web.Services.Protocols
Imports SyteTia

' Las llamadas de 005 a cada PAC contra el sustituto (stubs/PAC), que build-and-test.sh arranca en las
' direcciones que el app.config de 012 da a 005. Parte de la misma clase que las pruebas de sellado: comparten
' la carpeta de trabajo donde la sellada deja sus archivos.
Partial Public Class ComprobanteCFDI2012Tests
    Private Const USUARIO As String = "belvovio"
    Private Const CONTRASENA As String = "suplente"
    Private Const BUZON_TIMBRADO As String = "http://127.0.0.1:8111/TimbradoCFDI"
    Private Const BUZON_CANCELACION As String = "http://127.0.0.1:8115/bfcorpcfdiws"
    Private Const EDICOM As String = "http://127.0.0.1:8112/EdiwinWS/services/CFDi"
    Private Const AXOSNET As String = "http://127.0.0.1:8113/wstimbrado.asmx"
    Private Const PAX_TIMBRADO As String = "http://127.0.0.1:8114/webservices/wcfRecepcionASMX.asmx"
    Private Const PAX_CANCELACION As String = "http://127.0.0.1:8114/webservices/wcfCancelaasmx.asmx"
    Private Const PAX_VALIDACION As String = "http://127.0.0.1:8114/webservices/wcfValidaasmx.asmx"
    Private Shared emisorHecho As Boolean
    Private Shared sellados As Integer

    Private Shared Function Ruta(ByVal archivo As String) As String
        Return Path.Combine(carpeta, archivo)
    End Function

    ''' <summary>
    ''' Un CFDI de hoy sellado con la llave y el certificado del emisor (hechos con openssl la primera vez).
    ''' </summary>
    Private Shared Function Sellado() As ComprobanteCFDI2012
        If Not emisorHecho Then
            OpenSsl("req -x509 -newkey rsa:2048 -nodes -keyout emisor.pem -out emisor.cer.pem -days 30 -subj /CN=emisor -set_serial 0x3330303031303030303030333030303233373039")
            OpenSsl("pkcs8 -topk8 -in emisor.pem -outform DER -out emisor.key -passout pass:clave123")
            OpenSsl("x509 -in emisor.cer.pem -outform DER -out emisor.cer")
            emisorHecho = True
        End If
        Dim util As New Util()
        Dim c As ComprobanteCFDI2012 = NuevoComprobante()
        c.fecha = Now.ToString("yyyy-MM-ddTHH:mm:ss")
        ' Otras condiciones de pago en cada uno: el PAC no timbra dos veces el mismo comprobante
        sellados += 1
        c.condicionesDePago = "CONTADO " & sellados
        c.noCertificado = util.ObtenerNoCertificado(Ruta("emisor.cer"))
        c.certificado = util.tomaCerificado(Ruta("emisor.cer"))
        c.sello = util.sellodigitalSha1(Ruta("emisor.key"), Ruta("emisor.cer"), "clave123", c.fnObtenerCadenaOriginal())
        Return c
    End Function

    ''' <summary>
    ''' El timbre trae el sello del comprobante y el sello del PAC verifica, con el certificado del
    ''' sustituto, sobre la cadena original del timbre; el comprobante lo lleva en su complemento.
    ''' </summary>
    Private Shared Sub TimbreVerifica(ByVal timbre As ITimbreFiscalDigital, ByVal c As ComprobanteCFDI2012, ByVal sello As String)
        Dim certificadoPac As New X509Certificate2(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "..", "stubs", "PAC", "bin", "Release", "net48", "pac.cer"))
        Dim numero As Byte() = certificadoPac.GetSerialNumber()
        Array.Reverse(numero)
        Assert.Equal(Text.Encoding.ASCII.GetString(numero), timbre.noCertificadoSAT)
        Assert.Equal(sello, timbre.selloCFD)
        Dim cadena As String = String.Format("||1.0|{0}|{1:yyyy-MM-ddTHH:mm:ss}|{2}|{3}||", timbre.UUID, timbre.FechaTimbrado, timbre.selloCFD, timbre.noCertificadoSAT)
        Dim rsa As RSACryptoServiceProvider = CType(certificadoPac.PublicKey.Key, RSACryptoServiceProvider)
        Assert.True(rsa.VerifyData(Text.Encoding.UTF8.GetBytes(cadena), New SHA1CryptoServiceProvider(), Convert.FromBase64String(timbre.selloSAT)))
        Assert.Equal(timbre.UUID, c.getTimbreFiscal().UUID)
    End Sub

    <Fact>
    Public Sub BuzonFiscalTimbraYCancela()
        Dim c As ComprobanteCFDI2012 = Sellado()
        Dim timbre As ITimbreFiscalDigital = c.TimbrarCDFI(BUZON_TIMBRADO, Ruta("emisor.cer"), c)
        TimbreVerifica(timbre, c, c.sello)
        Assert.True(c.CancelarCFDI_Diverza(BUZON_CANCELACION, Ruta("emisor.cer"), timbre.UUID, "15A", "AAA010101AAA", "XAXX010101000"))
    End Sub

    ''' <summary>
    ''' Un recibo de nómina: la nómina se adjunta antes de sellar, como pide adjuntarComplementoNomina, y el
    ''' timbre queda en el complemento junto a ella.
    ''' </summary>
    <Fact>
    Public Sub NominaTimbradaGuardaSuTimbre()
        Dim c As ComprobanteCFDI2012 = Sellado()
        c.adjuntarComplementoNomina(New Nomina With {.NumEmpleado = "15", .CURP = "XEXX010101HNEXXXA4", .TipoRegimen = 2, .FechaPago = "2013-05-15",
                                                     .FechaInicialPago = "2013-05-01", .FechaFinalPago = "2013-05-15", .NumDiasPagados = 15, .PeriodicidadPago = "QUINCENAL"})
        c.sello = New Util().sellodigitalSha1(Ruta("emisor.key"), Ruta("emisor.cer"), "clave123", c.fnObtenerCadenaOriginal())
        Dim timbre As ITimbreFiscalDigital = c.TimbrarCDFI(BUZON_TIMBRADO, Ruta("emisor.cer"), c)
        TimbreVerifica(timbre, c, c.sello)
        Assert.Equal("15", c.fnObtenerComplementoNomina().NumEmpleado)
    End Sub

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub PaxTimbraYCancela(ByVal prueba As Boolean)
        Dim c As ComprobanteCFDI2012 = Sellado()
        Dim timbre As ITimbreFiscalDigital = c.TimbrarCFDI_PAX(PAX_TIMBRADO, USUARIO, CONTRASENA, c, prueba)
        TimbreVerifica(timbre, c, c.sello)
        Assert.True(c.CancelarCFDI_PAX(PAX_CANCELACION, "AAA010101AAA", timbre.UUID, USUARIO, CONTRASENA, prueba))
    End Sub

    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub EdicomTimbraYCancela(ByVal prueba As Boolean)
        Dim c As ComprobanteCFDI2012 = Sellado()
        Dim timbre As ITimbreFiscalDigital = c.TimbrarCDFI_EDICOM(EDICOM, USUARIO, CONTRASENA, c, prueba)
        TimbreVerifica(timbre, c, c.sello)
        Dim respuesta As EdicomCFDIWS.CancelaResponse = c.CancelarCDFI_EDICOM(EDICOM, USUARIO, CONTRASENA, "AAA010101AAA", timbre.UUID, Ruta("emisor.cer"), Ruta("emisor.key"), "clave123")
        Assert.Equal(New String() {timbre.UUID}, respuesta.uuids)
        Assert.Contains("<EstatusUUID>201</EstatusUUID>", respuesta.ack)
    End Sub

    <Fact>
    Public Sub AxosnetTimbraYCancela()
        Dim c As ComprobanteCFDI2012 = Sellado()
        Dim sello As String = c.sello
        c.TimbrarCFDI_AXOSNET(AXOSNET, 1, "AAA010101AAA", CONTRASENA, 7, c)
        Dim timbre As ITimbreFiscalDigital = c.getTimbreFiscal()
        TimbreVerifica(timbre, c, sello)
        Dim cancelado As Boolean
        c.CancelarCFDI_AXOSNET(AXOSNET, 1, "AAA010101AAA", CONTRASENA, 8, timbre.UUID, cancelado)
        Assert.True(cancelado)
        ' Sin la clave secreta de la cuenta el token transaccional no valida
        Dim ex As Exception = Assert.ThrowsAny(Of Exception)(Sub() c.CancelarCFDI_AXOSNET(AXOSNET, 1, "AAA010101AAA", "otra", 9, timbre.UUID, cancelado))
        Assert.StartsWith("El token de la transacción es invalido", ex.Message)
    End Sub

    ''' <summary>
    ''' Un servicio de Axosnet (aquí uno propio en un puerto libre) que entrega y valida el token pero al timbrar
    ''' contesta 503, no disponible: el error llega al llamador y el comprobante queda sin timbre.
    ''' </summary>
    <Fact>
    Public Sub AxosnetNoDisponibleAlTimbrarEsError()
        Dim libre As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        libre.Start()
        Dim url As String = "http://127.0.0.1:" & CType(libre.LocalEndpoint, Net.IPEndPoint).Port & "/wstimbrado.asmx"
        libre.Stop()
        Using servicio As New Net.HttpListener()
            servicio.Prefixes.Add(url.Replace("wstimbrado.asmx", ""))
            servicio.Start()
            Threading.Tasks.Task.Run(
                Sub()
                    Do
                        Dim contexto As Net.HttpListenerContext = servicio.GetContext()
                        Dim operacion As String = contexto.Request.Headers("SOAPAction").Trim(""""c).Replace("http://axosnet.com/", "")
                        If operacion = "TimbradoNoSap" Then
                            contexto.Response.StatusCode = 503
                            contexto.Response.Close()
                        Else
                            Dim respuesta As Byte() = Text.Encoding.UTF8.GetBytes(String.Format(
                                "<soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body><{0}Response xmlns=""http://axosnet.com""><{0}Result>{1}</{0}Result></{0}Response></soap:Body></soap:Envelope>",
                                operacion, If(operacion = "ConsigueTokenServicio", "<tokenServ>token</tokenServ>", "true")))
                            contexto.Response.ContentType = "text/xml; charset=utf-8"
                            contexto.Response.OutputStream.Write(respuesta, 0, respuesta.Length)
                            contexto.Response.Close()
                        End If
                    Loop
                End Sub)
            Dim c As ComprobanteCFDI2012 = NuevoComprobante()
            Assert.IsType(Of Net.WebException)(Record.Exception(Sub() c.TimbrarCFDI_AXOSNET(url, 1, "AAA010101AAA", CONTRASENA, 7, c)))
            Assert.Null(c.Complemento)
        End Using
    End Sub

    <Fact>
    Public Sub ComprobanteAlteradoDespuesDeSellarLoRechazaCadaProveedor()
        Dim c As ComprobanteCFDI2012 = Sellado()
        Dim errores As String = Nothing
        Assert.True(c.ValidaComprobante_PAX(PAX_VALIDACION, USUARIO, CONTRASENA, c))
        c.total = 2320D
        Assert.True(c.validarComprobante(errores), errores)

        Assert.Contains("302 - ", Assert.Throws(Of SoapException)(Function() c.TimbrarCDFI(BUZON_TIMBRADO, Ruta("emisor.cer"), c)).Message)
        Assert.Equal(302, Assert.Throws(Of PAXException)(Function() c.ValidaComprobante_PAX(PAX_VALIDACION, USUARIO, CONTRASENA, c)).ErrorNumber)
        Assert.Equal(302, Assert.Throws(Of PAXException)(Function() c.TimbrarCFDI_PAX(PAX_TIMBRADO, USUARIO, CONTRASENA, c, False)).ErrorNumber)
        Assert.Contains("302 - ", Assert.Throws(Of SoapException)(Function() c.TimbrarCDFI_EDICOM(EDICOM, USUARIO, CONTRASENA, c, False)).Message)
        Assert.StartsWith("302 - ", Assert.ThrowsAny(Of Exception)(Sub() c.TimbrarCFDI_AXOSNET(AXOSNET, 1, "AAA010101AAA", CONTRASENA, 7, c)).Message)
        Assert.Null(c.Complemento)
    End Sub

    <Fact>
    Public Sub UuidQueElPacNoTimbroNoSeCancela()
        Dim c As ComprobanteCFDI2012 = Sellado()
        Dim uuid As String = Guid.NewGuid().ToString().ToUpper()
        Assert.Contains("205 - ", Assert.ThrowsAny(Of Exception)(Function() c.CancelarCFDI_Diverza(BUZON_CANCELACION, Ruta("emisor.cer"), uuid, "15A", "AAA010101AAA", "XAXX010101000")).Message)
        Assert.Equal(205, Assert.Throws(Of PAXException)(Function() c.CancelarCFDI_PAX(PAX_CANCELACION, "AAA010101AAA", uuid, USUARIO, CONTRASENA, False)).ErrorNumber)
        Dim respuesta As EdicomCFDIWS.CancelaResponse = c.CancelarCDFI_EDICOM(EDICOM, USUARIO, CONTRASENA, "AAA010101AAA", uuid, Ruta("emisor.cer"), Ruta("emisor.key"), "clave123")
        Assert.Empty(respuesta.uuids)
        Assert.StartsWith("205 - ", respuesta.text)
        Dim cancelado As Boolean
        Assert.StartsWith("205 - ", Assert.ThrowsAny(Of Exception)(Sub() c.CancelarCFDI_AXOSNET(AXOSNET, 1, "AAA010101AAA", CONTRASENA, 7, uuid, cancelado)).Message)
        Assert.False(cancelado)
    End Sub
End Class
