' Sustituto de los PAC (stand-in): las operaciones de cada proveedor como las llaman los clientes de 005,
' con los tipos de esos clientes para leer y escribir lo que viaja. Cada una contesta a su manera lo que
' Timbrador decide: Buzón Fiscal y Edicom con SOAP Fault, PAX con una respuesta "NNN - texto", Axosnet
' con el campo Error de su resultado; Buzón Fiscal cancela con canceled y su mensaje.
Imports System.Xml.Serialization
Imports Ionic.Zip
Imports SyteTia

Public Class Proveedores

    Private Const NS_BUZON_TIMBRADO As String = "http://www.buzonfiscal.com/ns/xsd/bf/TimbradoCFD"
    Private Const NS_BUZON_CORPORATIVO As String = "http://www.buzonfiscal.com/ns/xsd/bf/bfcorp/3"
    Private Const NS_EDICOM As String = "http://cfdi.service.ediwinws.edicom.com"
    Private Const NS_AXOSNET As String = "http://axosnet.com"

    Private ReadOnly lTimbrador As Timbrador
    Private ReadOnly lUsuario As String
    Private ReadOnly lContrasena As String
    Private ReadOnly lClaveAxosnet As String
    ''' <summary>Axosnet: el token de servicio entregado a cada rfc|sucursal.</summary>
    Private ReadOnly lTokensServicio As New Dictionary(Of String, String)
    ''' <summary>Axosnet: el token transaccional ya validado de cada rfc.</summary>
    Private ReadOnly lTokensValidos As New Dictionary(Of String, String)

    Public Sub New(ByVal timbrador As Timbrador, ByVal usuario As String, ByVal contrasena As String, ByVal claveAxosnet As String)
        lTimbrador = timbrador
        lUsuario = usuario
        lContrasena = contrasena
        lClaveAxosnet = claveAxosnet
    End Sub

    ''' <summary>
    ''' Atiende el elemento del cuerpo SOAP y devuelve el de la respuesta.
    ''' </summary>
    Public Function Atender(ByVal operacion As XmlElement) As String
        Dim ns As String = operacion.NamespaceURI
        If ns = NS_BUZON_TIMBRADO AndAlso operacion.LocalName = "RequestTimbradoCFD" Then Return BuzonTimbrar(operacion)
        If ns = NS_BUZON_CORPORATIVO AndAlso operacion.LocalName = "RequestCancelaCFDi" Then Return BuzonCancelar(operacion)
        If ns.Contains("paxfacturacion.com.mx") Then Return Pax(operacion)
        If ns = NS_EDICOM Then Return Edicom(operacion)
        If ns = NS_AXOSNET Then Return Axosnet(operacion)
        Throw New ArgumentException("Operación desconocida: {" & ns & "}" & operacion.LocalName)
    End Function

#Region "Buzón Fiscal"

    Private Function BuzonTimbrar(ByVal operacion As XmlElement) As String
        Dim solicitud As ServicioTimbrado.RequestTimbradoCFDType = Leer(Of ServicioTimbrado.RequestTimbradoCFDType)(operacion)
        If solicitud.Documento Is Nothing OrElse solicitud.Documento.Archivo Is Nothing Then Throw New ErrorPAC(301, "La solicitud no trae el documento")
        Dim xmlTimbrado As String = Nothing
        Dim timbre As ServicioTimbrado.TimbreFiscalDigital = lTimbrador.Timbrar(Encoding.UTF8.GetString(solicitud.Documento.Archivo), "Buzón Fiscal", xmlTimbrado)
        Return Escribir(timbre, "TimbreFiscalDigital", Timbrador.NS_TFD)
    End Function

    Private Function BuzonCancelar(ByVal operacion As XmlElement) As String
        Dim solicitud As CancelacionDiverza.RequestCancelaCFDiType = Leer(Of CancelacionDiverza.RequestCancelaCFDiType)(operacion)
        Dim respuesta As New CancelacionDiverza.ResponseCancelaCFDiType()
        Dim mensaje As New CancelacionDiverza.messageType()
        Try
            If Not String.Equals(CStr(lTimbrador.Revisar(solicitud.uuid, solicitud.rfcEmisor)("RfcReceptor")), solicitud.rfcReceptor, StringComparison.OrdinalIgnoreCase) Then
                Throw New ErrorPAC(203, "El UUID " & solicitud.uuid & " no corresponde al receptor " & solicitud.rfcReceptor)
            End If
            mensaje.code = lTimbrador.Cancelar(solicitud.uuid, solicitud.rfcEmisor)
            mensaje.message = If(mensaje.code = 201, "UUID cancelado", "UUID previamente cancelado")
            respuesta.canceled = True
        Catch ex As ErrorPAC
            mensaje.code = ex.Codigo
            mensaje.message = ex.Message
            respuesta.canceled = False
        End Try
        respuesta.fecha = Now
        respuesta.fechaSpecified = True
        respuesta.Result = New CancelacionDiverza.Result() With {.Message = New CancelacionDiverza.messageType() {mensaje}}
        Return Escribir(respuesta, "ResponseCancelaCFDi", NS_BUZON_CORPORATIVO)
    End Function

#End Region

#Region "PAX"

    ''' <summary>
    ''' PAX de producción y de pruebas (mismas operaciones en otro espacio de nombres): toda falla se
    ''' contesta como texto "NNN - descripción".
    ''' </summary>
    Private Function Pax(ByVal operacion As XmlElement) As String
        Dim resultado As String
        Try
            If Parametro(operacion, "sNombre") <> lUsuario OrElse Parametro(operacion, "sContraseña") <> lContrasena Then
                Throw New ErrorPAC(101, "Usuario o contraseña incorrectos")
            End If
            Select Case operacion.LocalName
                Case "fnEnviarXML"
                    Dim xmlTimbrado As String = Nothing
                    lTimbrador.Timbrar(Parametro(operacion, "psComprobante"), If(operacion.NamespaceURI.Contains("test."), "PAX pruebas", "PAX"), xmlTimbrado)
                    resultado = xmlTimbrado
                Case "fnValidaXML"
                    lTimbrador.Revisar(Parametro(operacion, "psComprobante"))
                    resultado = "Comprobante válido"
                Case "fnCancelarXML"
                    Dim rfc As String = Parametro(operacion, "psRFC")
                    Dim uuids As List(Of String) = Lista(operacion, "sListaUUID")
                    For Each uuid As String In uuids
                        lTimbrador.Revisar(uuid, rfc)
                    Next
                    resultado = "<Acuse Fecha=""" & Now.ToString("s") & """ RfcEmisor=""" & Security.SecurityElement.Escape(rfc) & """>"
                    For Each uuid As String In uuids
                        resultado &= "<Folios><UUID>" & Security.SecurityElement.Escape(uuid) & "</UUID><EstatusUUID>" & lTimbrador.Cancelar(uuid, rfc) & "</EstatusUUID></Folios>"
                    Next
                    resultado &= "</Acuse>"
                Case Else
                    Throw New ArgumentException("Operación de PAX desconocida: " & operacion.LocalName)
            End Select
        Catch ex As ErrorPAC
            resultado = ex.Message
        End Try
        Return Envuelta(operacion, "Result", Security.SecurityElement.Escape(resultado))
    End Function

#End Region

#Region "Edicom"

    ''' <summary>
    ''' getCfdi y getCfdiTest contestan el comprobante timbrado en un zip; cancelaCFDi abre el pfx del
    ''' emisor con su contraseña y cancela cada UUID que puede.
    ''' </summary>
    Private Function Edicom(ByVal operacion As XmlElement) As String
        If Parametro(operacion, "user") <> lUsuario OrElse Parametro(operacion, "password") <> lContrasena Then
            Throw New ErrorPAC(101, "Usuario o contraseña incorrectos")
        End If
        Select Case operacion.LocalName
            Case "getCfdi", "getCfdiTest"
                Dim xmlTimbrado As String = Nothing
                Dim timbre As ServicioTimbrado.TimbreFiscalDigital = lTimbrador.Timbrar(Encoding.UTF8.GetString(Convert.FromBase64String(Parametro(operacion, "file"))),
                                                                                        If(operacion.LocalName = "getCfdiTest", "Edicom pruebas", "Edicom"), xmlTimbrado)
                Dim zip As New MemoryStream()
                Using archivo As New ZipFile()
                    archivo.AddEntry("SIGN_" & timbre.UUID & ".xml", Encoding.UTF8.GetBytes(xmlTimbrado))
                    archivo.Save(zip)
                End Using
                Return Envuelta(operacion, "Return", Convert.ToBase64String(zip.ToArray()))
            Case "cancelaCFDi"
                Dim pfx As X509Certificate2
                Try
                    pfx = New X509Certificate2(Convert.FromBase64String(Parametro(operacion, "pfx")), Parametro(operacion, "pfxPassword"))
                Catch ex As Exception
                    Throw New ErrorPAC(304, "El pfx del emisor no se puede abrir con su contraseña")
                End Try
                If Not pfx.HasPrivateKey Then Throw New ErrorPAC(304, "El pfx del emisor no trae su llave privada")
                Dim rfc As String = Parametro(operacion, "rfc")
                Dim respuesta As New EdicomCFDIWS.CancelaResponse()
                Dim canceladas As New List(Of String)
                Dim acuse As String = "<Acuse Fecha=""" & Now.ToString("s") & """ RfcEmisor=""" & Security.SecurityElement.Escape(rfc) & """>"
                Dim rechazos As New List(Of String)
                For Each uuid As String In Lista(operacion, "uuid")
                    Dim estatus As Integer
                    Try
                        estatus = lTimbrador.Cancelar(uuid, rfc)
                        canceladas.Add(uuid)
                    Catch ex As ErrorPAC
                        estatus = ex.Codigo
                        rechazos.Add(ex.Message)
                    End Try
                    acuse &= "<Folios><UUID>" & Security.SecurityElement.Escape(uuid) & "</UUID><EstatusUUID>" & estatus & "</EstatusUUID></Folios>"
                Next
                respuesta.ack = acuse & "</Acuse>"
                respuesta.text = String.Join(vbNewLine, rechazos)
                respuesta.uuids = canceladas.ToArray()
                Return Envuelta(operacion, "Return", Escribir(respuesta, "cancelaCFDiReturn", NS_EDICOM), True)
            Case Else
                Throw New ArgumentException("Operación de Edicom desconocida: " & operacion.LocalName)
        End Select
    End Function

#End Region

#Region "Axosnet"

    ''' <summary>
    ''' El token de servicio se entrega por rfc y sucursal; el transaccional es el SHA-1 de
    ''' "clave secreta|token", y con él validado se timbra y cancela.
    ''' </summary>
    Private Function Axosnet(ByVal operacion As XmlElement) As String
        Dim rfc As String = Parametro(operacion, "rfc")
        Dim llave As String = rfc & "|" & Parametro(operacion, "sucursal")
        SyncLock lTokensServicio
            Select Case operacion.LocalName
                Case "ConsigueTokenServicio"
                    Dim token As String = Guid.NewGuid().ToString("N")
                    lTokensServicio(llave) = token
                    Return Envuelta(operacion, "Result", Escribir(New TimbradoAxosnet.consigueTokenResponse() With {.tokenServ = token}, "ConsigueTokenServicioResult", NS_AXOSNET), True)
                Case "ValidaTokenTransaccional"
                    Dim recibido As String = Parametro(operacion, "TokenTransaccional")
                    Dim valido As Boolean = lTokensServicio.ContainsKey(llave) AndAlso recibido = TokenTransaccional(lTokensServicio(llave))
                    If valido Then lTokensValidos(rfc) = recibido
                    Return Envuelta(operacion, "Result", XmlConvert.ToString(valido))
                Case "TimbradoNoSap"
                    Dim resultado As New TimbradoAxosnet.TimbradoResult() With {.Error = ""}
                    Try
                        RevisarToken(operacion, rfc)
                        Dim xml As String = Parametro(operacion, "xml")
                        Dim xmlTimbrado As String = Nothing
                        Dim emisor As XmlElement = CType(lTimbrador.Revisar(xml).GetElementsByTagName("Emisor", Timbrador.NS_CFDI)(0), XmlElement)
                        If Not String.Equals(emisor.GetAttribute("rfc"), rfc, StringComparison.OrdinalIgnoreCase) Then
                            Throw New ErrorPAC(303, "El comprobante no es del rfc " & rfc)
                        End If
                        resultado.UUID = lTimbrador.Timbrar(xml, "Axosnet", xmlTimbrado).UUID
                        resultado.XmlTimbrado = Encoding.UTF8.GetBytes(xmlTimbrado)
                        resultado.Timbrado = True
                    Catch ex As ErrorPAC
                        resultado.Error = ex.Message
                    End Try
                    Return Envuelta(operacion, "Result", Escribir(resultado, "TimbradoNoSapResult", NS_AXOSNET), True)
                Case "ObtenerComprobante"
                    Dim resultado As New TimbradoAxosnet.ComprobanteResult() With {.Error = ""}
                    Dim renglon As DataRow = lTimbrador.BuscarTimbrado(Parametro(operacion, "xml"))
                    If renglon Is Nothing OrElse Not String.Equals(CStr(renglon("RfcEmisor")), rfc, StringComparison.OrdinalIgnoreCase) Then
                        resultado.Error = New ErrorPAC(205, "El comprobante no se ha timbrado").Message
                    Else
                        resultado.Uuid = New Guid(CStr(renglon("UUID")))
                        resultado.XmlCfdi = CStr(renglon("Xml"))
                    End If
                    Return Envuelta(operacion, "Result", Escribir(resultado, "ObtenerComprobanteResult", NS_AXOSNET), True)
                Case "CancelacionTimbrado"
                    Dim resultado As New TimbradoAxosnet.CancelacionResult() With {.Error = ""}
                    Try
                        RevisarToken(operacion, rfc)
                        lTimbrador.Cancelar(Parametro(operacion, "UUID"), rfc)
                    Catch ex As ErrorPAC
                        resultado.Error = ex.Message
                    End Try
                    Return Envuelta(operacion, "Result", Escribir(resultado, "CancelacionTimbradoResult", NS_AXOSNET), True)
                Case Else
                    Throw New ArgumentException("Operación de Axosnet desconocida: " & operacion.LocalName)
            End Select
        End SyncLock
    End Function

    Private Function TokenTransaccional(ByVal tokenServicio As String) As String
        Using sha1 As New SHA1Managed()
            Return Convert.ToBase64String(sha1.ComputeHash(Encoding.UTF8.GetBytes(lClaveAxosnet & "|" & tokenServicio)))
        End Using
    End Function

    Private Sub RevisarToken(ByVal operacion As XmlElement, ByVal rfc As String)
        If Not lTokensValidos.ContainsKey(rfc) OrElse lTokensValidos(rfc) <> Parametro(operacion, "TokenTransaccional") Then
            Throw New ErrorPAC(102, "Token transaccional inválido")
        End If
    End Sub

#End Region

#Region "SOAP"

    ''' <summary>Texto del parámetro de una operación envuelta (Nothing si no viene).</summary>
    Private Shared Function Parametro(ByVal operacion As XmlElement, ByVal nombre As String) As String
        For Each hijo As XmlNode In operacion.ChildNodes
            If hijo.LocalName = nombre Then Return hijo.InnerText
        Next
        Return Nothing
    End Function

    ''' <summary>Los valores de un parámetro arreglo: repetido (uuid) o con un elemento por valor (sListaUUID).</summary>
    Private Shared Function Lista(ByVal operacion As XmlElement, ByVal nombre As String) As List(Of String)
        Dim valores As New List(Of String)
        For Each hijo As XmlNode In operacion.ChildNodes
            If hijo.LocalName <> nombre Then Continue For
            Dim elementos As List(Of XmlElement) = hijo.ChildNodes.OfType(Of XmlElement).ToList()
            If elementos.Count = 0 Then valores.Add(hijo.InnerText) Else valores.AddRange(elementos.Select(Function(e) e.InnerText))
        Next
        Return valores
    End Function

    ''' <summary>Respuesta de una operación envuelta: opResponse con opResult (o opReturn) adentro.</summary>
    Private Shared Function Envuelta(ByVal operacion As XmlElement, ByVal sufijo As String, ByVal contenido As String, Optional ByVal yaEnvuelto As Boolean = False) As String
        Dim nombre As String = operacion.LocalName
        Dim resultado As String = If(yaEnvuelto, contenido, "<" & nombre & sufijo & ">" & contenido & "</" & nombre & sufijo & ">")
        Return "<" & nombre & "Response xmlns=""" & operacion.NamespaceURI & """>" & resultado & "</" & nombre & "Response>"
    End Function

    Private Shared Function Leer(Of T)(ByVal elemento As XmlElement) As T
        Dim serializador As New XmlSerializer(GetType(T), New XmlRootAttribute(elemento.LocalName) With {.Namespace = elemento.NamespaceURI})
        Return CType(serializador.Deserialize(New XmlNodeReader(elemento)), T)
    End Function

    ''' <summary>El objeto con el tipo del cliente, como elemento raiz en el espacio de nombres dado.</summary>
    Private Shared Function Escribir(ByVal objeto As Object, ByVal raiz As String, ByVal ns As String) As String
        Dim serializador As New XmlSerializer(objeto.GetType(), New XmlRootAttribute(raiz) With {.Namespace = ns})
        Dim nombres As New XmlSerializerNamespaces()
        nombres.Add("", ns)
        Dim salida As New StringWriter()
        Using escritor As XmlWriter = XmlWriter.Create(salida, New XmlWriterSettings() With {.OmitXmlDeclaration = True})
            serializador.Serialize(escritor, objeto, nombres)
        End Using
        Return salida.ToString()
    End Function

#End Region

End Class
