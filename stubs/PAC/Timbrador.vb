' Sustituto de los PAC (stand-in): el trabajo común a todos los proveedores. Revisa el CFDI 3.2 (bien
' formado, según el esquema cfdv32.xsd de 005, sin timbre, con el sello que verifica el certificado que
' trae y sin haberlo timbrado antes), lo timbra (TimbreFiscalDigital 1.0 con un UUID nuevo, la hora, el
' sello del comprobante, el número de certificado propio y el sello propio sobre la cadena original del
' timbre), guarda lo timbrado en su archivo (timbrados.xml) y cancela lo que timbró. La llave y el
' certificado propios los hace con openssl la primera vez (pac.key.pem, pac.cer, pac.pfx en su carpeta).
Imports System.Reflection
Imports System.Xml.Schema
Imports System.Xml.Xsl
Imports SyteTia.ServicioTimbrado

''' <summary>
''' Error de un PAC: un código (los del SAT: 301 estructura, 302 sello, 304 certificado, 307 timbre previo;
''' 203 y 205 en la cancelación) y su texto. El mensaje es "NNN - texto".
''' </summary>
Public Class ErrorPAC
    Inherits Exception
    Public ReadOnly Codigo As Integer
    Public Sub New(ByVal codigo As Integer, ByVal texto As String)
        MyBase.New(codigo & " - " & texto)
        Me.Codigo = codigo
    End Sub
End Class

Public Class Timbrador

    Public Const NS_CFDI As String = "http://www.sat.gob.mx/cfd/3"
    Public Const NS_TFD As String = "http://www.sat.gob.mx/TimbreFiscalDigital"

    Private ReadOnly lCarpeta As String
    Private ReadOnly lLlave As RSACryptoServiceProvider
    Private ReadOnly lNoCertificado As String
    Private ReadOnly lTimbrados As New DataTable("Timbrado")
    Private ReadOnly lCadenaOriginal As New XslCompiledTransform()
    Private ReadOnly lEsquema As New XmlSchemaSet()

    Public Sub New(ByVal carpeta As String, ByVal openssl As String)
        lCarpeta = carpeta
        If Not File.Exists(Path.Combine(carpeta, "pac.pfx")) Then HacerCertificado(openssl)
        Dim certificado As New X509Certificate2(Path.Combine(carpeta, "pac.pfx"), "", X509KeyStorageFlags.Exportable)
        lLlave = CType(certificado.PrivateKey, RSACryptoServiceProvider)
        lNoCertificado = NumeroDeCertificado(certificado)

        Dim ensamblado As Assembly = Assembly.GetExecutingAssembly()
        lCadenaOriginal.Load(XmlReader.Create(ensamblado.GetManifestResourceStream("cadenaoriginal_3_2.xslt"), Nothing, "file:///recursos/cadenaoriginal_3_2.xslt"),
                             XsltSettings.Default, New ResolutorRecursos())
        lEsquema.Add(NS_CFDI, XmlReader.Create(ensamblado.GetManifestResourceStream("cfdv32.xsd")))

        For Each columna As String In New String() {"UUID", "Proveedor", "RfcEmisor", "RfcReceptor", "Total", "FechaTimbrado", "SelloCFD", "Estado", "FechaCancelacion", "Xml"}
            lTimbrados.Columns.Add(columna, GetType(String))
        Next
        lTimbrados.PrimaryKey = New DataColumn() {lTimbrados.Columns("UUID")}
        If File.Exists(RutaTimbrados) Then lTimbrados.ReadXml(RutaTimbrados)
    End Sub

    Public ReadOnly Property NoCertificado() As String
        Get
            Return lNoCertificado
        End Get
    End Property

    Private ReadOnly Property RutaTimbrados() As String
        Get
            Return Path.Combine(lCarpeta, "timbrados.xml")
        End Get
    End Property

    ''' <summary>
    ''' Llave RSA y certificado propios; el número de serie lleva en ASCII el número de certificado de
    ''' 20 dígitos, como los del SAT. El .pfx (3DES, que Mono lee) va sin contraseña.
    ''' </summary>
    Private Sub HacerCertificado(ByVal openssl As String)
        Dim numero As String = "20001000000" & New Random().Next(100000000, 999999999).ToString()
        Dim serie As String = BitConverter.ToString(Encoding.ASCII.GetBytes(numero)).Replace("-", "")
        Directory.CreateDirectory(lCarpeta)
        CorrerOpenSsl(openssl, "req -x509 -newkey rsa:2048 -nodes -keyout pac.key.pem -out pac.cer.pem -days 3650 -subj ""/CN=PAC sustituto"" -set_serial 0x" & serie)
        CorrerOpenSsl(openssl, "x509 -in pac.cer.pem -outform DER -out pac.cer")
        CorrerOpenSsl(openssl, "pkcs12 -export -keypbe PBE-SHA1-3DES -certpbe PBE-SHA1-3DES -macalg sha1 -inkey pac.key.pem -in pac.cer.pem -out pac.pfx -passout pass:")
    End Sub

    Private Sub CorrerOpenSsl(ByVal openssl As String, ByVal argumentos As String)
        Dim inicio As New ProcessStartInfo(openssl, argumentos) With {.UseShellExecute = False, .RedirectStandardError = True, .WorkingDirectory = lCarpeta}
        Using proceso As Process = Process.Start(inicio)
            Dim errores As String = proceso.StandardError.ReadToEnd()
            proceso.WaitForExit()
            If proceso.ExitCode <> 0 Then Throw New Exception("openssl " & argumentos & ": " & errores)
        End Using
    End Sub

    ''' <summary>
    ''' El número de certificado está en ASCII en el número de serie (que .NET da al revés).
    ''' </summary>
    Public Shared Function NumeroDeCertificado(ByVal certificado As X509Certificate2) As String
        Dim serie As Byte() = certificado.GetSerialNumber()
        Array.Reverse(serie)
        Return Encoding.ASCII.GetString(serie)
    End Function

    ''' <summary>
    ''' Revisa el comprobante como lo haría el PAC antes de timbrar; lanza ErrorPAC con lo que falle.
    ''' </summary>
    Public Function Revisar(ByVal xml As String) As XmlDocument
        Dim documento As New XmlDocument()
        Try
            documento.LoadXml(xml)
        Catch ex As XmlException
            Throw New ErrorPAC(301, "XML mal formado: " & ex.Message)
        End Try
        Dim raiz As XmlElement = documento.DocumentElement
        If raiz.LocalName <> "Comprobante" OrElse raiz.NamespaceURI <> NS_CFDI OrElse raiz.GetAttribute("version") <> "3.2" Then
            Throw New ErrorPAC(301, "El documento no es un CFDI versión 3.2")
        End If
        Dim errores As New List(Of String)
        documento.Schemas = lEsquema
        documento.Validate(Sub(s, e) If e.Severity = XmlSeverityType.Error Then errores.Add(e.Message))
        If errores.Count > 0 Then Throw New ErrorPAC(301, "El comprobante no cumple con el esquema: " & String.Join(" | ", errores))
        If Timbre(documento) IsNot Nothing Then Throw New ErrorPAC(307, "El CFDI contiene un timbre previo")

        Dim certificado As X509Certificate2
        Try
            certificado = New X509Certificate2(Convert.FromBase64String(raiz.GetAttribute("certificado")))
        Catch ex As Exception
            Throw New ErrorPAC(304, "El certificado del comprobante no se puede leer")
        End Try
        If NumeroDeCertificado(certificado) <> raiz.GetAttribute("noCertificado") Then
            Throw New ErrorPAC(304, "El noCertificado no corresponde al certificado del comprobante")
        End If
        Dim fecha As Date = XmlConvert.ToDateTime(raiz.GetAttribute("fecha"), XmlDateTimeSerializationMode.Unspecified)
        If fecha < certificado.NotBefore OrElse fecha > certificado.NotAfter Then
            Throw New ErrorPAC(304, "El certificado no estaba vigente en la fecha del comprobante")
        End If

        Dim valido As Boolean
        Try
            Dim publica As RSACryptoServiceProvider = CType(certificado.PublicKey.Key, RSACryptoServiceProvider)
            valido = publica.VerifyData(Encoding.UTF8.GetBytes(CadenaOriginal(documento)), "SHA1", Convert.FromBase64String(raiz.GetAttribute("sello")))
        Catch ex As FormatException
            valido = False
        End Try
        If Not valido Then Throw New ErrorPAC(302, "Sello mal formado o inválido")
        Return documento
    End Function

    ''' <summary>
    ''' Cadena original del comprobante con la hoja del CFDI 3.2.
    ''' </summary>
    Public Function CadenaOriginal(ByVal documento As XmlDocument) As String
        Dim salida As New StringWriter()
        lCadenaOriginal.Transform(documento, Nothing, salida)
        Return salida.ToString()
    End Function

    Private Shared Function Timbre(ByVal documento As XmlDocument) As XmlElement
        Dim nombres As New XmlNamespaceManager(documento.NameTable)
        nombres.AddNamespace("cfdi", NS_CFDI)
        nombres.AddNamespace("tfd", NS_TFD)
        Return CType(documento.SelectSingleNode("/cfdi:Comprobante/cfdi:Complemento/tfd:TimbreFiscalDigital", nombres), XmlElement)
    End Function

    ''' <summary>
    ''' Revisa y timbra: agrega el TimbreFiscalDigital al Complemento del documento, guarda el timbre y
    ''' deja en xmlTimbrado el comprobante timbrado.
    ''' </summary>
    Public Function Timbrar(ByVal xml As String, ByVal proveedor As String, ByRef xmlTimbrado As String) As TimbreFiscalDigital
        Dim documento As XmlDocument = Revisar(xml)
        Dim raiz As XmlElement = documento.DocumentElement
        Dim previo As DataRow = BuscarTimbrado(xml)
        If previo IsNot Nothing Then Throw New ErrorPAC(307, "El CFDI ya se timbró con el UUID " & CStr(previo("UUID")))
        Dim ahora As Date = Date.ParseExact(Now.ToString("yyyy-MM-ddTHH:mm:ss"), "yyyy-MM-ddTHH:mm:ss", Globalization.CultureInfo.InvariantCulture)
        Dim tfd As New TimbreFiscalDigital()
        With tfd
            .version = "1.0"
            .UUID = Guid.NewGuid().ToString().ToUpper()
            .FechaTimbrado = ahora
            .selloCFD = raiz.GetAttribute("sello")
            .noCertificadoSAT = lNoCertificado
            Dim cadena As String = "||" & .version & "|" & .UUID & "|" & ahora.ToString("yyyy-MM-ddTHH:mm:ss") & "|" & .selloCFD & "|" & .noCertificadoSAT & "||"
            .selloSAT = Convert.ToBase64String(lLlave.SignData(Encoding.UTF8.GetBytes(cadena), "SHA1"))
        End With

        Dim nodo As XmlElement = documento.CreateElement("tfd", "TimbreFiscalDigital", NS_TFD)
        nodo.SetAttribute("schemaLocation", "http://www.w3.org/2001/XMLSchema-instance", NS_TFD & " http://www.sat.gob.mx/sitio_internet/cfd/TimbreFiscalDigital/TimbreFiscalDigital.xsd")
        nodo.SetAttribute("version", tfd.version)
        nodo.SetAttribute("UUID", tfd.UUID)
        nodo.SetAttribute("FechaTimbrado", ahora.ToString("yyyy-MM-ddTHH:mm:ss"))
        nodo.SetAttribute("selloCFD", tfd.selloCFD)
        nodo.SetAttribute("noCertificadoSAT", tfd.noCertificadoSAT)
        nodo.SetAttribute("selloSAT", tfd.selloSAT)
        Dim complemento As XmlElement = Nothing
        For Each hijo As XmlNode In raiz.ChildNodes
            If hijo.LocalName = "Complemento" AndAlso hijo.NamespaceURI = NS_CFDI Then complemento = CType(hijo, XmlElement)
        Next
        If complemento Is Nothing Then
            complemento = documento.CreateElement("cfdi", "Complemento", NS_CFDI)
            Dim addenda As XmlNode = raiz.ChildNodes.Cast(Of XmlNode).FirstOrDefault(Function(n) n.LocalName = "Addenda")
            If addenda Is Nothing Then raiz.AppendChild(complemento) Else raiz.InsertBefore(complemento, addenda)
        End If
        complemento.AppendChild(nodo)
        xmlTimbrado = documento.OuterXml

        Dim emisor As XmlElement = CType(raiz.GetElementsByTagName("Emisor", NS_CFDI)(0), XmlElement)
        Dim receptor As XmlElement = CType(raiz.GetElementsByTagName("Receptor", NS_CFDI)(0), XmlElement)
        SyncLock lTimbrados
            lTimbrados.Rows.Add(tfd.UUID, proveedor, emisor.GetAttribute("rfc"), receptor.GetAttribute("rfc"), raiz.GetAttribute("total"),
                                ahora.ToString("yyyy-MM-ddTHH:mm:ss"), tfd.selloCFD, "Vigente", "", xmlTimbrado)
            lTimbrados.WriteXml(RutaTimbrados)
        End SyncLock
        Return tfd
    End Function

    ''' <summary>
    ''' El comprobante ya timbrado que tiene el sello de este (Nothing si no se timbró aquí).
    ''' </summary>
    Public Function BuscarTimbrado(ByVal xml As String) As DataRow
        Dim documento As New XmlDocument()
        documento.LoadXml(xml)
        Dim sello As String = documento.DocumentElement.GetAttribute("sello")
        Return lTimbrados.Rows.Cast(Of DataRow).FirstOrDefault(Function(r) CStr(r("SelloCFD")) = sello)
    End Function

    ''' <summary>
    ''' Lanza ErrorPAC cuando el UUID no se timbró aquí (205) o es de otro emisor (203).
    ''' </summary>
    Public Function Revisar(ByVal uuid As String, ByVal rfcEmisor As String) As DataRow
        Dim renglon As DataRow = lTimbrados.Rows.Find(If(uuid, "").Trim().ToUpper())
        If renglon Is Nothing Then Throw New ErrorPAC(205, "El UUID " & uuid & " no existe")
        If Not String.Equals(CStr(renglon("RfcEmisor")), rfcEmisor, StringComparison.OrdinalIgnoreCase) Then
            Throw New ErrorPAC(203, "El UUID " & uuid & " no corresponde al emisor " & rfcEmisor)
        End If
        Return renglon
    End Function

    ''' <summary>
    ''' Cancela un UUID timbrado aquí: 201 cancelado, 202 ya estaba cancelado; lanza ErrorPAC si no se puede.
    ''' </summary>
    Public Function Cancelar(ByVal uuid As String, ByVal rfcEmisor As String) As Integer
        SyncLock lTimbrados
            Dim renglon As DataRow = Revisar(uuid, rfcEmisor)
            If CStr(renglon("Estado")) = "Cancelado" Then Return 202
            renglon("Estado") = "Cancelado"
            renglon("FechaCancelacion") = Now.ToString("yyyy-MM-ddTHH:mm:ss")
            lTimbrados.WriteXml(RutaTimbrados)
            Return 201
        End SyncLock
    End Function

    ''' <summary>
    ''' Las hojas que incluye la de la cadena original vienen de los recursos del programa.
    ''' </summary>
    Private Class ResolutorRecursos
        Inherits XmlUrlResolver
        Public Overrides Function GetEntity(ByVal absoluteUri As Uri, ByVal role As String, ByVal ofObjectToReturn As Type) As Object
            Return Assembly.GetExecutingAssembly().GetManifestResourceStream(Path.GetFileName(absoluteUri.LocalPath))
        End Function
    End Class

End Class
