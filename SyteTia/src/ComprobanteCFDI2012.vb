' Models a version 3.2 electronic invoice as an XmlSerializer-bound object and moves it between
' object form, XML text, files, and remote stamping and cancellation services. Each value setter
' sets its XmlIgnore'd *Specified flag from the value, and that flag decides whether XmlSerializer
' writes the optional attribute. fnComprobanteATextoXml produces the XML text of a whole invoice:
' it serializes, gives the cfd/3 elements the cfdi prefix and adds the schema location. The
' original-string transform, schema validation, saving and each method that sends the invoice all
' start from that output. Stamps returned by a service are appended to Me.Complemento, and
' getTimbreFiscal and fnObtenerComplementoNomina read Complemento back by serializing it again and
' querying the result. validarComprobante and validacionEsquemaEventHandler share the cvalido and
' lerroresValidacion fields.
Imports System.Xml
Imports System.IO
Imports System.Xml.XPath
Imports System.Xml.Xsl
Imports System.Xml.Serialization
Imports System.Text
Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Cryptography
Imports System.Net
Imports System.Web.Services.Protocols
Imports Ionic.Zip

''' <summary>
''' XmlRoot makes XmlSerializer read and write the root as Comprobante in the cfd/3 namespace. The
''' serializer writes that namespace as a default xmlns, which fnComprobanteATextoXml later swaps
''' for the cfdi prefix.
''' </summary>
<XmlRoot(Namespace:="http://www.sat.gob.mx/cfd/3", ElementName:="Comprobante")> _
Public Class ComprobanteCFDI2012
    Implements IComprobanteCFDI2012

    Private lversion As String
    Private lserie As String
    Private lfolio As String
    ''' <summary>
    ''' Kept as a Date, while the fecha property exchanges text. Each read and write goes through
    ''' fnRegresaFechaFormateada, so whatever is stored has no fraction of a second.
    ''' </summary>
    Private lfecha As Date
    Private lSello As String
    ''' <summary>
    ''' Holds the enum's default value until tipoDeComprobante is set. The getter maps only Ingreso,
    ''' Egreso and Traslado to text and turns any other value into an empty string.
    ''' </summary>
    Private ltipoComprobante As TipoComprobantes.ETiposComprobante
    Private lFormaPago As String
    Private lNoCertificado As String
    Private lMotivoDescuento As String
    ''' <summary>
    ''' Each lespecifica* flag backs one XmlIgnore'd *Specified property, and XmlSerializer writes
    ''' the matching optional attribute only while its flag is True. The value setters recompute
    ''' their flag on every assignment, so a flag set by hand before the value is overwritten; set
    ''' the flag after the value to force it.
    ''' </summary>
    Private lespecificaMotivoDescuento As Boolean
    Private lTipoCambio As String
    Private lespecificaTipoCambio As Boolean
    Private lMoneda As String
    Private lespecificaMoneda As Boolean
    Private lCertificado As String
    Private lCondicionesDePago As String
    Private lsubtotal As Decimal
    Private ldescuento As Decimal
    Private ltotal As Decimal
    Private lLugarExpedicion As String
    Private lmetodoDePAgo As String
    Private lNumCtaPago As String
    Private lespecificaNumCtaPago As Boolean
    Private lFolioFiscalOrig As String
    Private lespecificaFolioFiscalOrig As Boolean
    Private lSerieFolioFiscalOrig As String
    Private lespecificaSerieFolioFiscalOrig As Boolean
    ''' <summary>
    ''' Stored as already formatted text rather than a Date. An unparseable input leaves an empty
    ''' string here.
    ''' </summary>
    Private lFechaFolioFiscalOrig As String
    Private lespecificaFechaFolioFiscalOrig As Boolean
    Private lMontoFolioFiscalOrig As Decimal
    Private lespecificaMontoFolioFiscalOrig As Boolean
    Private lAddenda As Addenda
    Private lComplemento As Complemento
    Private lDocumentoValido As Boolean
    Private lEmisor As Emisor2012
    Private lReceptor As Receptor
    ''' <summary>
    ''' The concepts live in this list. The Conceptos property hands out and takes in arrays, so
    ''' AgregarConcepto is the way to add one without replacing the others.
    ''' </summary>
    Private lconceptos As List(Of Concepto)
    Private linfoAduana As InfoAduanera
    Private limpuestos As Impuestos
    Private lespecificaDescuento As Boolean
    ''' <summary>
    ''' Filled by validacionEsquemaEventHandler while validarComprobante runs, and cleared at the
    ''' start of each run. cvalido below is reset to True at the same point and turned False by the
    ''' first schema error.
    ''' </summary>
    Private lerroresValidacion As String
    Dim cvalido As Boolean

    <XmlAttribute()> _
    Public Property version() As String Implements IComprobanteCFDI2012.version
        Get
            Return lversion
        End Get
        Set(ByVal value As String)
            lversion = value
        End Set
    End Property
    <XmlAttribute()> _
    Public Property serie() As String Implements IComprobanteCFDI2012.serie
        Get
            Return lserie
        End Get
        Set(ByVal value As String)
            lserie = value
        End Set
    End Property
    <XmlAttribute()> _
    Public Property folio() As String Implements IComprobanteCFDI2012.folio
        Get
            Return lfolio
        End Get
        Set(ByVal value As String)
            lfolio = value
        End Set
    End Property
    ''' <summary>
    ''' Both directions go through fnRegresaFechaFormateada, so the text read back has the form
    ''' yyyy-MM-ddTHH:mm:ss with fractions of a second dropped. Setting "2013-05-10 14:03:22.750"
    ''' stores 14:03:22 and reads back as "2013-05-10T14:03:22". The getter turns the Date into text
    ''' under the current culture before reparsing it, so both conversions use the same culture
    ''' settings.
    ''' </summary>
    <XmlAttribute()> _
    Public Property fecha() As String Implements IComprobanteCFDI2012.fecha
        Get
            Return fnRegresaFechaFormateada(lfecha)
        End Get
        Set(ByVal value As String)
            lfecha = fnRegresaFechaFormateada(value)
        End Set
    End Property
    <XmlAttribute()> _
    Public Property sello() As String Implements IComprobanteCFDI2012.sello
        Get
            Return lSello
        End Get
        Set(ByVal value As String)
            lSello = value
        End Set
    End Property
    <XmlAttribute()> Public Property formaDePago() As String Implements IComprobanteCFDI2012.formaDePago
        Get
            Return lFormaPago
        End Get
        Set(ByVal value As String)
            lFormaPago = value
        End Set
    End Property
    <XmlAttribute()> _
    Public Property noCertificado() As String Implements IComprobanteCFDI2012.noCertificado
        Get
            Return lNoCertificado
        End Get
        Set(ByVal value As String)
            lNoCertificado = value
        End Set
    End Property
    <XmlAttribute()> Public Property certificado() As String Implements IComprobanteCFDI2012.certificado
        Get
            Return lCertificado
        End Get
        Set(ByVal value As String)
            lCertificado = value
        End Set
    End Property
    <XmlAttribute()> Public Property condicionesDePago() As String Implements IComprobanteCFDI2012.condicionesDePago
        Get
            Return lCondicionesDePago
        End Get
        Set(ByVal value As String)
            lCondicionesDePago = value
        End Set
    End Property
    ''' <summary>
    ''' Both accessors pass the amount through Format with four decimals and let it convert back to
    ''' Decimal. The value is therefore rounded to four places on the way in and again on the way
    ''' out: 10.123456 becomes 10.1235. The conversion back parses the formatted text under the
    ''' current culture.
    ''' </summary>
    <XmlAttribute()> _
    Public Property subTotal() As Decimal Implements IComprobanteCFDI2012.subTotal
        Get
            Return Format(lsubtotal, "##############0.0000")
        End Get
        Set(ByVal value As Decimal)
            lsubtotal = Format(value, "#############0.0000")
        End Set
    End Property
    <XmlIgnore()> _
    Public Property descuentoSpecified() As Boolean Implements IComprobanteCFDI2012.descuentoSpecified
        Get
            Return lespecificaDescuento
        End Get
        Set(ByVal value As Boolean)
            lespecificaDescuento = value
        End Set
    End Property
    ''' <summary>
    ''' The discount is stored as given and rounded to four decimals only when read.
    ''' </summary>
    <XmlAttribute()> _
    Public Property descuento() As Decimal Implements IComprobanteCFDI2012.descuento
        Get
            Return Format(ldescuento, "##############0.0000")
        End Get
        Set(ByVal value As Decimal)
            ' Only amounts above zero turn descuentoSpecified on. Zero or a negative amount leaves
            ' the attribute out of the XML while the value stays in the object.
            If value > 0D Then
                lespecificaDescuento = True
            Else
                lespecificaDescuento = False
            End If
            ldescuento = value
        End Set
    End Property
    <XmlIgnore()> _
    Public Property motivoDescuentoSpecified() As Boolean Implements IComprobanteCFDI2012.motivoDescuentoSpecified
        Get
            Return lespecificaMotivoDescuento
        End Get
        Set(ByVal value As Boolean)
            lespecificaMotivoDescuento = value
        End Set
    End Property
    ''' <summary>
    ''' Nothing or an empty string clears motivoDescuentoSpecified and leaves the attribute out. Any
    ''' other text turns it on, even text made only of spaces.
    ''' </summary>
    <XmlAttribute()> Public Property motivoDescuento() As String Implements IComprobanteCFDI2012.motivoDescuento
        Get
            Return lMotivoDescuento
        End Get
        Set(ByVal value As String)
            If Not String.IsNullOrEmpty(value) Then
                lespecificaMotivoDescuento = True
            Else
                lespecificaMotivoDescuento = False
            End If
            lMotivoDescuento = value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property TipoCambioSpecified() As Boolean Implements IComprobanteCFDI2012.TipoCambioSpecified
        Get
            Return lespecificaTipoCambio
        End Get
        Set(ByVal value As Boolean)
            lespecificaTipoCambio = value
        End Set
    End Property
    ''' <summary>
    ''' Kept as text rather than a number, so it is written exactly as set. Empty or Nothing clears
    ''' the flag and leaves the attribute out.
    ''' </summary>
    <XmlAttribute()> Public Property TipoCambio() As String Implements IComprobanteCFDI2012.TipoCambio
        Get
            Return lTipoCambio
        End Get
        Set(ByVal value As String)
            If String.IsNullOrEmpty(value) Then
                lespecificaTipoCambio = False
            Else
                lespecificaTipoCambio = True
            End If

            lTipoCambio = value
        End Set
    End Property
    <XmlIgnore()> _
    Public Property MonedaSpecified() As Boolean Implements IComprobanteCFDI2012.MonedaSpecified
        Get
            Return lespecificaMoneda
        End Get
        Set(ByVal value As Boolean)
            lespecificaMoneda = value
        End Set
    End Property
    ''' <summary>
    ''' Follows the same rule as TipoCambio: empty or Nothing leaves the attribute out, and any
    ''' other text is written as given.
    ''' </summary>
    <XmlAttribute()> Public Property Moneda() As String Implements IComprobanteCFDI2012.Moneda
        Get
            Return lMoneda
        End Get
        Set(ByVal value As String)
            If String.IsNullOrEmpty(value) Then
                lespecificaMoneda = False
            Else
                lespecificaMoneda = True
            End If

            lMoneda = value
        End Set
    End Property
    ''' <summary>
    ''' Stored as given, and the getter rounds to four decimals, so 99.12346 reads back as 99.1235.
    ''' Nothing here checks the total against subTotal and descuento.
    ''' </summary>
    <XmlAttribute()> Public Property total() As Decimal Implements IComprobanteCFDI2012.total
        Get
            Return Format(ltotal, "##############0.0000")
        End Get
        Set(ByVal value As Decimal)
            ltotal = value
        End Set
    End Property
    <XmlAttribute()> Public Property tipoDeComprobante() As String Implements IComprobanteCFDI2012.tipoDeComprobante
        Get
            ' The text is always lowercase. An unset or unknown value gives an empty string, not
            ' Nothing, and this attribute has no Specified flag, so it is then written empty
            ' rather than left out.
            Select Case ltipoComprobante
                Case TipoComprobantes.ETiposComprobante.Egreso
                    Return "egreso"
                Case TipoComprobantes.ETiposComprobante.Ingreso
                    Return "ingreso"
                Case TipoComprobantes.ETiposComprobante.Traslado
                    Return "traslado"
                Case Else
                    Return ""
            End Select
        End Get
        Set(ByVal value As String)
            ' Only ingreso, egreso and traslado are recognised, in any case. Any other text leaves
            ' the type as it was, and Nothing throws on ToLower.
            Select Case value.ToLower()
                Case "ingreso"
                    ltipoComprobante = TipoComprobantes.ETiposComprobante.Ingreso
                Case "egreso"
                    ltipoComprobante = TipoComprobantes.ETiposComprobante.Egreso
                Case "traslado"
                    ltipoComprobante = TipoComprobantes.ETiposComprobante.Traslado
            End Select
        End Set
    End Property
    <XmlAttribute()> Public Property metodoDePago() As String Implements IComprobanteCFDI2012.metodoDePago
        Get
            Return lmetodoDePAgo
        End Get
        Set(ByVal value As String)
            lmetodoDePAgo = value
        End Set
    End Property
    <XmlAttribute()> Public Property LugarExpedicion() As String Implements IComprobanteCFDI2012.LugarExpedicion
        Get
            Return lLugarExpedicion
        End Get
        Set(ByVal value As String)
            lLugarExpedicion = value
        End Set
    End Property
    <XmlIgnore()> _
    Public Property NumCtaPagoSpecified() As Boolean Implements IComprobanteCFDI2012.NumCtaPagoSpecified
        Get
            Return lespecificaNumCtaPago
        End Get
        Set(ByVal value As Boolean)
            lespecificaNumCtaPago = value
        End Set
    End Property
    ''' <summary>
    ''' Nothing is stored as an empty string. Any value shorter than four characters clears
    ''' NumCtaPagoSpecified: "12" stays in the object but is left out of the XML, while "1234" is
    ''' written.
    ''' </summary>
    <XmlAttribute()> Public Property NumCtaPago() As String Implements IComprobanteCFDI2012.NumCtaPago
        Get
            Return lNumCtaPago
        End Get
        Set(ByVal value As String)
            If value Is Nothing Then
                value = ""
            End If
            ' Len counts characters of the text as given, spaces included, so "  12" has four and
            ' is written.
            If Len(value) < 4 Then
                lespecificaNumCtaPago = False
            Else
                lespecificaNumCtaPago = True
            End If

            lNumCtaPago = value
        End Set
    End Property
    <XmlIgnore()> _
    Public Property FolioFiscalOrigSpecified() As Boolean Implements IComprobanteCFDI2012.FolioFiscalOrigSpecified
        Get
            Return lespecificaFolioFiscalOrig
        End Get
        Set(ByVal value As Boolean)
            lespecificaFolioFiscalOrig = value
        End Set
    End Property
    ''' <summary>
    ''' Empty or Nothing leaves the attribute out; SerieFolioFiscalOrig below follows the same rule.
    ''' </summary>
    <XmlAttribute()> Public Property FolioFiscalOrig() As String Implements IComprobanteCFDI2012.FolioFiscalOrig
        Get
            Return lFolioFiscalOrig
        End Get
        Set(ByVal value As String)
            If String.IsNullOrEmpty(value) Then
                lespecificaFolioFiscalOrig = False
            Else
                lespecificaFolioFiscalOrig = True
            End If

            lFolioFiscalOrig = value
        End Set
    End Property
    <XmlIgnore()> _
    Public Property SerieFolioFiscalOrigSpecified() As Boolean Implements IComprobanteCFDI2012.SerieFolioFiscalOrigSpecified
        Get
            Return lespecificaSerieFolioFiscalOrig
        End Get
        Set(ByVal value As Boolean)
            lespecificaSerieFolioFiscalOrig = value
        End Set
    End Property
    <XmlAttribute()> Public Property SerieFolioFiscalOrig() As String Implements IComprobanteCFDI2012.SerieFolioFiscalOrig
        Get
            Return lSerieFolioFiscalOrig
        End Get
        Set(ByVal value As String)

            If String.IsNullOrEmpty(value) Then
                lespecificaSerieFolioFiscalOrig = False
            Else
                lespecificaSerieFolioFiscalOrig = True
            End If

            lSerieFolioFiscalOrig = value
        End Set
    End Property
    <XmlIgnore()> _
    Public Property FechaFolioFiscalOrigSpecified() As Boolean Implements IComprobanteCFDI2012.FechaFolioFiscalOrigSpecified
        Get
            Return lespecificaFechaFolioFiscalOrig
        End Get
        Set(ByVal value As Boolean)
            lespecificaFechaFolioFiscalOrig = value
        End Set
    End Property
    ''' <summary>
    ''' Stored as formatted text and formatted again when read; text that does not parse as a date
    ''' becomes an empty string. Unlike the attributes above, this setter does not touch
    ''' FechaFolioFiscalOrigSpecified, so the caller must set that flag for the date to be written.
    ''' </summary>
    <XmlAttribute()> Public Property FechaFolioFiscalOrig() As String Implements IComprobanteCFDI2012.FechaFolioFiscalOrig
        Get
            Return fnRegresaFechaFormateada(lFechaFolioFiscalOrig)
        End Get
        Set(ByVal value As String)
            lFechaFolioFiscalOrig = fnRegresaFechaFormateada(value)
        End Set
    End Property
    <XmlIgnore()> _
    Public Property MontoFolioFiscalOrigSpecified() As Boolean Implements IComprobanteCFDI2012.MontoFolioFiscalOrigSpecified
        Get
            Return lespecificaMontoFolioFiscalOrig
        End Get
        Set(ByVal value As Boolean)
            lespecificaMontoFolioFiscalOrig = value
        End Set
    End Property
    ''' <summary>
    ''' Rounded to two decimals when set and again when read, so 1500.456 is kept as 1500.46. As
    ''' with the date, this setter does not set MontoFolioFiscalOrigSpecified; the caller must set
    ''' it.
    ''' </summary>
    <XmlAttribute()> Public Property MontoFolioFiscalOrig() As Decimal Implements IComprobanteCFDI2012.MontoFolioFiscalOrig
        Get
            Return Format(lMontoFolioFiscalOrig, "#############0.00")
        End Get
        Set(ByVal value As Decimal)
            lMontoFolioFiscalOrig = Format(value, "#############0.00")
        End Set
    End Property
    ''' <summary>
    ''' Given to each cfd/3 element that fnComprobanteATextoXml rewrites, and bound to that
    ''' namespace in the XPath queries there and in the zip-reply stamping method. The query strings
    ''' spell the prefix as cfdi literally, so this value and those strings must stay the same.
    ''' </summary>
    Private PREFIX As String = "cfdi"

    ''' <summary>
    ''' This and the following object properties carry no XmlAttribute, so XmlSerializer writes them
    ''' as child elements. fnComprobanteATextoXml then gives them and the children it knows the cfdi
    ''' prefix.
    ''' </summary>
    Public Property Emisor() As Emisor2012 Implements IComprobanteCFDI2012.Emisor
        Get
            Return lEmisor
        End Get
        Set(ByVal value As Emisor2012)
            lEmisor = value
        End Set
    End Property
    Public Property Receptor() As Receptor Implements IComprobanteCFDI2012.Receptor
        Get
            Return lReceptor
        End Get
        Set(ByVal value As Receptor)
            lReceptor = value
        End Set
    End Property
    ''' <summary>
    ''' The getter returns a new array on each call, so changing that array does not change the
    ''' invoice. The setter copies the array into a new list; passing Nothing makes the list
    ''' constructor throw.
    ''' </summary>
    Public Property Conceptos() As Concepto() Implements IComprobanteCFDI2012.Conceptos
        Get
            Return lconceptos.ToArray()
        End Get
        Set(ByVal value As Concepto())
            lconceptos = New List(Of Concepto)(value)
        End Set
    End Property
    Public Property Impuestos() As Impuestos Implements IComprobanteCFDI2012.Impuestos
        Get
            Return limpuestos
        End Get
        Set(ByVal value As Impuestos)
            limpuestos = value
        End Set
    End Property
    Public Property Complemento() As Complemento Implements IComprobanteCFDI2012.Complemento
        Get
            Return lComplemento
        End Get
        Set(ByVal value As Complemento)
            lComplemento = value
        End Set
    End Property
    Public Property Addenda() As Addenda Implements IComprobanteCFDI2012.Addenda
        Get
            Return lAddenda
        End Get
        Set(ByVal value As Addenda)
            lAddenda = value
        End Set
    End Property
    ''' <summary>
    ''' XmlSerializer runs this constructor when it loads an invoice, so these defaults stay for any
    ''' attribute the loaded XML does not have. Complemento and Addenda start as Nothing, which
    ''' keeps their elements out of the output until something is attached.
    ''' </summary>
    Public Sub New()
        version = "3.2"
        lconceptos = New List(Of Concepto)()
        lReceptor = New Receptor()
        lEmisor = New Emisor2012()
        limpuestos = New Impuestos()
        ' fecha starts as the current local time, already cut to whole seconds by the formatter.
        lfecha = fnRegresaFechaFormateada(Date.Now)
    End Sub


    ''' <summary>
    ''' Parses the text as a standalone XML document and keeps only its root element. A new Addenda
    ''' replaces any earlier one, so calling this twice keeps only the second.
    ''' </summary>
    Public Sub adjuntarAddenda(ByVal XmlAddenda As String) Implements IComprobanteCFDI2012.adjuntarAddenda
        Try
            Dim dc As New XmlDocument
            dc.LoadXml(XmlAddenda)
            Me.Addenda = New Addenda()
            Me.Addenda.Any = dc.DocumentElement
        Catch ex As Exception
            ' Text that is not well-formed XML ends here, with the parser error kept as the inner
            ' exception.
            Throw New Exception("Error al tratar de asignar la addenda al comprobante", ex)
        End Try

    End Sub
    Public Sub adjuntarComplemento(ByVal xmlcomplemento As String) Implements IComprobanteCFDI2012.adjuntarComplemento

    End Sub

    ''' <summary>
    ''' Appends at the end, so concepts are written in the order they were added; the argument is
    ''' not checked.
    ''' </summary>
    Public Sub AgregarConcepto(ByVal concepto As Concepto) Implements IComprobanteCFDI2012.AgregarConcepto
        Try
            lconceptos.Add(concepto)
        Catch ex As Exception
            Throw New Exception("error al agregar el concepto", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Returns a separate object read from the file at ruta and leaves Me untouched, so callers
    ''' must use the return value. The StreamReader picks the encoding from a byte-order mark and
    ''' otherwise reads UTF-8. Any failure, such as a missing file or XML that does not match the
    ''' class, is wrapped in a new exception with the cause as inner exception.
    ''' </summary>
    Public Function fnCargarComprobante(ByVal ruta As String) As ComprobanteCFDI2012 Implements IComprobanteCFDI2012.fnCargarComprobante

        Try
            Dim oComprobante As New ComprobanteCFDI2012()
            Dim lectorxml As StreamReader
            Dim selxml As XmlSerializer
            selxml = New XmlSerializer(GetType(ComprobanteCFDI2012))
            lectorxml = New StreamReader(ruta)
            oComprobante = selxml.Deserialize(lectorxml)
            lectorxml.Close()
            Return oComprobante

        Catch ex As Exception
            Throw New Exception("error al cargar el comprobante", ex)
        End Try
    End Function
    ''' <summary>
    ''' Like the file version, this returns a new object and leaves Me unchanged. The stamping
    ''' methods use it to turn the XML text returned by a service back into an invoice.
    ''' </summary>
    Public Function fnCargarComprobanteXml(ByVal xml As String) As ComprobanteCFDI2012 Implements IComprobanteCFDI2012.fnCargarComprobanteXml
        Try
            Dim oComprobante As New ComprobanteCFDI2012()


            Dim bytesXml() As Byte
            ' The text is turned into UTF-8 bytes before deserializing, so any encoding named in
            ' its XML declaration should be UTF-8 to match those bytes.
            bytesXml = System.Text.Encoding.UTF8.GetBytes(xml)
            Dim stream As New MemoryStream(bytesXml)
            Dim selxml As XmlSerializer
            selxml = New XmlSerializer(GetType(ComprobanteCFDI2012))
            oComprobante = selxml.Deserialize(stream)
            Return oComprobante
        Catch ex As Exception
            Throw New Exception("error al cargar el comprobante", ex)
        End Try
    End Function
    ''' <summary>
    ''' Builds the XML text of the invoice in three stages: plain XmlSerializer output, a reload
    ''' into an XmlDocument, and DOM edits to the declaration, prefixes and schema location. The
    ''' comprobante argument is what gets serialized; Me only supplies PREFIX. The result is
    ''' InnerXml, a single unindented string that starts with the declaration.
    ''' </summary>
    Public Function fnComprobanteATextoXml(ByVal comprobante As ComprobanteCFDI2012) As String Implements IComprobanteCFDI2012.fnComprobanteATextoXml
        Try

            Dim ms As New MemoryStream()
            Dim xmlserializado As Xml.Serialization.XmlSerializer
            xmlserializado = New Xml.Serialization.XmlSerializer(GetType(ComprobanteCFDI2012))
            xmlserializado.Serialize(ms, comprobante)
            ' ToArray takes only the bytes written; the internal buffer can be longer.
            Dim xmlResultadoString As String = System.Text.Encoding.UTF8.GetString(ms.ToArray())
            Dim xmlDocument As New System.Xml.XmlDocument()
            xmlDocument.LoadXml(xmlResultadoString)
            ' Replaces the first child, the declaration written by the serializer, with one that
            ' states UTF-8. Two of the sending methods strip exactly this declaration text by
            ' string replacement, so its form matters.
            xmlDocument.ReplaceChild(xmlDocument.CreateXmlDeclaration("1.0", "UTF-8", Nothing), xmlDocument.ChildNodes(0))
            ' The default xmlns attribute is removed, but each element keeps its namespace URI in
            ' the DOM. Once the cfdi prefix is set, the writer declares xmlns:cfdi instead. A
            ' cfd/3 element that is not given the prefix below gets its own xmlns declaration in
            ' the output.
            xmlDocument.DocumentElement.Attributes.Remove(xmlDocument.DocumentElement.Attributes("xmlns"))

            Dim nsmg As New XmlNamespaceManager(xmlDocument.NameTable)
            nsmg.AddNamespace(PREFIX, "http://www.sat.gob.mx/cfd/3")
            Dim tmpNodoPadre As XmlNode

            'se hace la correspondencia entre prefijos y elementos
            'Emisor
            tmpNodoPadre = xmlDocument.DocumentElement.SelectSingleNode("cfdi:Emisor", nsmg)
            ' Emisor, its DomicilioFiscal and ExpedidoEn children, and every RegimenFiscal child
            ' get the prefix. Any other child of Emisor keeps none.
            If Not tmpNodoPadre Is Nothing Then
                tmpNodoPadre.Prefix = PREFIX
                Dim tmpDomicilioEmisor As XmlNode = tmpNodoPadre.SelectSingleNode("cfdi:DomicilioFiscal", nsmg)
                If Not tmpDomicilioEmisor Is Nothing Then tmpDomicilioEmisor.Prefix = PREFIX
                Dim tmpExpedidoEn As XmlNode = tmpNodoPadre.SelectSingleNode("cfdi:ExpedidoEn", nsmg)
                If Not tmpExpedidoEn Is Nothing Then tmpExpedidoEn.Prefix = PREFIX
                Dim tmpListaRegimenes As XmlNodeList = tmpNodoPadre.SelectNodes("cfdi:RegimenFiscal", nsmg)
                If Not tmpListaRegimenes Is Nothing Then
                    For Each regimenfiscal As XmlNode In tmpListaRegimenes
                        regimenfiscal.Prefix = PREFIX
                    Next
                End If
            End If
            'Receptor
            tmpNodoPadre = xmlDocument.DocumentElement.SelectSingleNode("cfdi:Receptor", nsmg)
            ' Only the Domicilio child of Receptor is handled besides Receptor itself.
            If Not tmpNodoPadre Is Nothing Then
                tmpNodoPadre.Prefix = PREFIX
                Dim tmpDomicilioReceptor As XmlNode = tmpNodoPadre.SelectSingleNode("cfdi:Domicilio", nsmg)
                If Not tmpDomicilioReceptor Is Nothing Then tmpDomicilioReceptor.Prefix = PREFIX
            End If
            'Conceptos
            tmpNodoPadre = xmlDocument.DocumentElement.SelectSingleNode("cfdi:Conceptos", nsmg)
            ' Goes exactly two levels down: each child of Conceptos and each direct child of
            ' those. Anything nested deeper inside a concept keeps no prefix and therefore gets
            ' its own default namespace declaration.
            If Not tmpNodoPadre Is Nothing Then
                tmpNodoPadre.Prefix = PREFIX
                For Each concepto As XmlNode In tmpNodoPadre.ChildNodes
                    concepto.Prefix = PREFIX
                    If concepto.HasChildNodes Then
                        For Each xmlnodohijo As XmlNode In concepto.ChildNodes
                            xmlnodohijo.Prefix = PREFIX
                        Next
                    End If
                Next
            End If
            'impuestos
            tmpNodoPadre = xmlDocument.DocumentElement.SelectSingleNode("cfdi:Impuestos", nsmg)
            ' Retenciones and Traslados and their direct children get the prefix; any other child
            ' of Impuestos keeps none.
            If Not tmpNodoPadre Is Nothing Then
                tmpNodoPadre.Prefix = PREFIX
                Dim tmpNodoRetenciones As XmlNode = tmpNodoPadre.SelectSingleNode("cfdi:Retenciones", nsmg)
                If Not tmpNodoRetenciones Is Nothing Then
                    tmpNodoRetenciones.Prefix = PREFIX
                    If tmpNodoRetenciones.HasChildNodes Then
                        For Each xmlnodohijo As XmlNode In tmpNodoRetenciones.ChildNodes
                            xmlnodohijo.Prefix = PREFIX
                        Next
                    End If
                End If
                Dim tmpNodoTraslados As XmlNode = tmpNodoPadre.SelectSingleNode("cfdi:Traslados", nsmg)
                If Not tmpNodoTraslados Is Nothing Then
                    tmpNodoTraslados.Prefix = PREFIX
                    If tmpNodoTraslados.HasChildNodes Then
                        For Each xmlnodohijo As XmlNode In tmpNodoTraslados.ChildNodes
                            xmlnodohijo.Prefix = PREFIX
                        Next
                    End If
                End If

            End If
            'complemento
            Dim tmpNodoComplemento As XmlNode = xmlDocument.DocumentElement.SelectSingleNode("cfdi:Complemento", nsmg)
            ' Only the Complemento and Addenda wrappers are renamed. The elements inside them keep
            ' their own namespaces and prefixes, such as the tfd stamp.
            If Not tmpNodoComplemento Is Nothing Then tmpNodoComplemento.Prefix = PREFIX
            'addenda
            Dim tmpNodoAddenda As XmlNode = xmlDocument.DocumentElement.SelectSingleNode("cfdi:Addenda", nsmg)
            If Not tmpNodoAddenda Is Nothing Then tmpNodoAddenda.Prefix = PREFIX


            xmlDocument.DocumentElement.Prefix = PREFIX
            ' The schema location pairs the cfd/3 namespace with its XSD; creating the attribute
            ' with the XMLSchema-instance namespace binds the xsi prefix it uses.
            xmlDocument.DocumentElement.Attributes.Append(xmlDocument.CreateAttribute("xsi", "schemaLocation", "http://www.w3.org/2001/XMLSchema-instance"))
            xmlDocument.DocumentElement.Attributes("xsi:schemaLocation").Value = "http://www.sat.gob.mx/cfd/3 http://www.sat.gob.mx/sitio_internet/cfd/3/cfdv32.xsd"

            Return xmlDocument.InnerXml

        Catch ex As Exception
            Throw ex
        End Try


    End Function
    ''' <summary>
    ''' Builds the original string by running the embedded version 3.2 XSLT over this invoice's own
    ''' XML from fnComprobanteATextoXml(Me), after calling Util.verificarArchivosCadenaOriginal for
    ''' version 3.2. The output goes through an XmlTextWriter into memory, is decoded as UTF-8, and
    ''' is then cleaned of a leading format character, NUL characters and escaped ampersands. Any
    ''' error is rethrown as a new exception that keeps only the message.
    ''' </summary>
    Public Function fnObtenerCadenaOriginal() As String Implements IComprobanteCFDI2012.fnObtenerCadenaOriginal
        Dim cadenaoriginal As String = ""
        Try

            Dim xsltTransformador As New XslCompiledTransform()

            Dim xsltmemorystream As MemoryStream
            xsltmemorystream = New MemoryStream(My.Resources.cadenaoriginal_3_2)

            Dim TmpUtilidades As New Util
            TmpUtilidades.verificarArchivosCadenaOriginal("3.2")

            Dim xmlXSLT As XmlReader = XmlReader.Create(xsltmemorystream)
            xsltTransformador.Load(xmlXSLT)


            Dim xmldocumento As New XmlDocument()
            xmldocumento.LoadXml(fnComprobanteATextoXml(Me))
            Dim writerstreamtemp As New System.IO.MemoryStream()
            ' Output is collected in memory rather than returned as a string, so the raw bytes,
            ' including any preamble, are what get decoded below.
            Dim writerTemp As New XmlTextWriter(writerstreamtemp, System.Text.Encoding.UTF8)
            xsltTransformador.Transform(xmldocumento, Nothing, writerTemp)

            ' A VB array declared with upper bound Length holds Length + 1 bytes, so the last
            ' element stays zero after Read. It decodes to Chr(0) and is removed by the Replace
            ' below.
            Dim streamtest(writerTemp.BaseStream.Length) As Byte
            writerTemp.BaseStream.Position = 0
            writerTemp.BaseStream.Read(streamtest, 0, streamtest.Length)
            cadenaoriginal = System.Text.Encoding.UTF8.GetString(streamtest)
            writerTemp.Close()
            ' A writer built with Encoding.UTF8 can emit the byte-order mark, which decodes to
            ' U+FEFF, a Format-category character. It is dropped so the string starts with the
            ' transform's first character. Only one such character at position 0 is removed.
            If Char.GetUnicodeCategory(cadenaoriginal(0)) = Globalization.UnicodeCategory.Format Then
                cadenaoriginal = cadenaoriginal.Remove(0, 1)
            End If
            ' The text writer escapes its output, so an ampersand in the data comes back as &amp;
            ' and is turned back here. Only that entity is undone; &lt; or &gt; stay as written.
            cadenaoriginal = cadenaoriginal.Replace(Chr(0), "").Replace("&amp;", "&")
            Return cadenaoriginal
        Catch ex As Exception
            'atrapa las exepciones y vuelve a lanzar para dentro solo manejo la clase
            Throw New Exception(ex.Message)
        End Try


    End Function
    ''' <summary>
    ''' Follows the same steps as the overload above, but reads the XSLT from a file named
    ''' cadenaoriginal_3_2.xslt in the given folder and does not call
    ''' Util.verificarArchivosCadenaOriginal. The folder text is joined to the file name as is, so
    ''' it must end with a path separator: C:\xslt gives C:\xsltcadenaoriginal_3_2.xslt. Errors are
    ''' wrapped, with the cause as inner exception.
    ''' </summary>
    Public Function fnObtenerCadenaOriginal(ByVal rutaArchivoCadenaOriginal As String) As String
        Dim cadenaoriginal As String = ""
        Try

            Dim xsltTransformador As New XslCompiledTransform()

            Dim xsltmemorystream As MemoryStream
            Dim bytecadenaoriginalxslt As Byte()
            bytecadenaoriginalxslt = File.ReadAllBytes(rutaArchivoCadenaOriginal & "cadenaoriginal_3_2.xslt")
            xsltmemorystream = New MemoryStream(bytecadenaoriginalxslt)

            Dim xmlXSLT As XmlReader = XmlReader.Create(xsltmemorystream)
            xsltTransformador.Load(xmlXSLT)


            Dim xmldocumento As New XmlDocument()
            xmldocumento.LoadXml(fnComprobanteATextoXml(Me))
            Dim writerstreamtemp As New System.IO.MemoryStream()
            Dim writerTemp As New XmlTextWriter(writerstreamtemp, System.Text.Encoding.UTF8)
            xsltTransformador.Transform(xmldocumento, Nothing, writerTemp)

            Dim streamtest(writerTemp.BaseStream.Length) As Byte
            writerTemp.BaseStream.Position = 0
            writerTemp.BaseStream.Read(streamtest, 0, streamtest.Length)
            cadenaoriginal = System.Text.Encoding.UTF8.GetString(streamtest)
            writerTemp.Close()
            If Char.GetUnicodeCategory(cadenaoriginal(0)) = Globalization.UnicodeCategory.Format Then
                cadenaoriginal = cadenaoriginal.Remove(0, 1)
            End If
            cadenaoriginal = cadenaoriginal.Replace(Chr(0), "").Replace("&amp;", "&")
            Return cadenaoriginal
        Catch ex As Exception
            Throw New Exception("error al crear la cadena original", ex)
        End Try


    End Function

    ''' <summary>
    ''' Checks the invoice's own XML against the embedded cfd/3 schema. Because a
    ''' ValidationEventHandler is attached, schema errors do not throw; they go to
    ''' validacionEsquemaEventHandler, which clears cvalido and appends each message. The return
    ''' value is cvalido, and errores receives the collected text. Failures while serializing or
    ''' reading are wrapped and rethrown instead.
    ''' </summary>
    Public Function validarComprobante(ByRef errores As String) As Boolean Implements IComprobanteCFDI2012.validarComprobante
        Try
            cvalido = True
            lerroresValidacion = ""
            Dim settings As XmlReaderSettings = New XmlReaderSettings()
            Dim msxsd As New MemoryStream(My.Resources.cfdv32)
            Dim schemaCFDI As XmlReader = XmlReader.Create(msxsd)
            ' Only the cfd/3 schema is added to the settings; elements from other namespaces
            ' inside Complemento or Addenda have no schema loaded here.
            settings.Schemas.Add("http://www.sat.gob.mx/cfd/3", schemaCFDI)
            settings.ValidationType = ValidationType.Schema
            Dim xmldocument As New XmlDocument
            Dim cadenaxmlTexto As String = Replace(Replace(Replace(fnComprobanteATextoXml(Me), vbCrLf, ""), Chr(0), ""), vbCr, "")
            xmldocument.LoadXml(cadenaxmlTexto)
            ' Validation runs over the DOM through an XmlNodeReader wrapped by a validating
            ' reader, so the XML is not written out again.
            Dim textreadernodemanager As New XmlNodeReader(xmldocument.DocumentElement)
            AddHandler settings.ValidationEventHandler, AddressOf validacionEsquemaEventHandler
            Dim tmpReader As XmlReader = XmlReader.Create(textreadernodemanager, settings)
            ' Reads node by node until the end tag of the root. The test compares the qualified
            ' name, so it depends on the root carrying the cfdi prefix set by
            ' fnComprobanteATextoXml.
            Do While Not (tmpReader.Name = "cfdi:Comprobante" And tmpReader.NodeType = XmlNodeType.EndElement)
                tmpReader.Read()
            Loop
            textreadernodemanager.Close()
            If lerroresValidacion = String.Empty Then
                errores = ""
            ElseIf lerroresValidacion.Contains("|") Then
                errores = lerroresValidacion.Remove(lerroresValidacion.LastIndexOf("|"), 1)
            Else
                errores = lerroresValidacion
            End If
            Return cvalido
        Catch ex As Exception
            cvalido = False
            Throw New Exception("error al validar el comprobante", ex)
        End Try
    End Function
    ''' <summary>
    ''' Saves the XML of the comprobante argument, not of Me, after reparsing it. XmlDocument.Save
    ''' writes it with its UTF-8 declaration and replaces any file already at ruta.
    ''' </summary>
    Public Sub GuardaComprobanteXml(ByVal ruta As String, ByVal comprobante As ComprobanteCFDI2012) Implements IComprobanteCFDI2012.GuardaComprobanteXml
        Try
            Dim textoXml As String = comprobante.fnComprobanteATextoXml(comprobante)
            Dim xmlDocument As New XmlDocument()
            xmlDocument.LoadXml(textoXml)
            xmlDocument.Save(ruta)
        Catch ex As Exception
            Throw New Exception("error al guardar el comprobante", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Sends the argument's XML to a stamping web service that authenticates with a client
    ''' certificate read, without a password, from the file at certificadopfx, and returns the
    ''' stamp. The XML comes from comprobante, but the stamp is attached to Me.Complemento, so
    ''' callers normally pass Me or take the stamp from the return value. timeout is in
    ''' milliseconds.
    ''' </summary>
    Public Function TimbrarCDFI(ByVal urlServicio As String, ByVal certificadopfx As String, ByVal comprobante As ComprobanteCFDI2012, Optional ByVal timeout As Integer = 20000) As ITimbreFiscalDigital Implements IComprobanteCFDI2012.TimbrarCDFI
        Dim documentoserializado As New ServicioTimbrado.DocumentoType()

        Try
            Dim byteComprobante() As Byte
            Dim comprobanteString As String = comprobante.fnComprobanteATextoXml(comprobante)
            comprobanteString = comprobanteString.Replace("<?xml version=""1.0""?>", "")
            byteComprobante = System.Text.Encoding.UTF8.GetBytes(comprobanteString)
            documentoserializado.Tipo = ServicioTimbrado.DocumentoTypeTipo.XML
            documentoserializado.Version = "3.2"
            documentoserializado.Archivo = byteComprobante
            ' The file name and RefID put folio first and serie after. Folio 125 with serie A
            ' gives 125A.xml and RefID 125A; an empty serie gives 125.xml.
            documentoserializado.NombreArchivo = comprobante.folio & IIf(String.IsNullOrEmpty(comprobante.serie), "", comprobante.serie) & ".xml"
        Catch ex As Exception
            Throw New Exception("error al serializar comprobanteCFDI", ex)
        End Try
        ' Proxy setup runs outside the Try, so a missing certificate file or a bad URL throws the
        ' framework's own exception unwrapped.
        Dim servicio As New ServicioTimbrado.TimbradoCFDI()
        servicio.Url = urlServicio
        Dim certificadb As X509Certificate = New X509Certificate(File.ReadAllBytes(certificadopfx))
        servicio.ClientCertificates.Add(certificadb)
        servicio.Timeout = timeout
        Dim requesTimbrado As New ServicioTimbrado.RequestTimbradoCFDType()
        requesTimbrado.RefID = comprobante.folio & IIf(String.IsNullOrEmpty(comprobante.serie), "", comprobante.serie)
        requesTimbrado.Documento = documentoserializado
        requesTimbrado.InfoBasica = New ServicioTimbrado.InfoBasicaType()
        requesTimbrado.InfoBasica.Serie = comprobante.serie
        ' The constructor creates Emisor and Receptor, but if a caller has set either to Nothing
        ' these reads throw.
        requesTimbrado.InfoBasica.RfcEmisor = comprobante.Emisor.rfc
        requesTimbrado.InfoBasica.RfcReceptor = comprobante.Receptor.rfc
        Try
            Dim timbre As ServicioTimbrado.TimbreFiscalDigital = servicio.timbradoCFD(requesTimbrado)
            ' The stamp is added to Complemento after any element it already holds, and returned.
            AdjuntarComplementoTimbreFiscal(timbre)
            Return timbre
        Catch ex As SoapException
            Throw ex
        Catch ex2 As Exception
            Throw ex2
        End Try
    End Function
    ''' <summary>
    ''' Builds the same request as the overload above, but opens the certificate file as an
    ''' X509Certificate2 with passwordCertificadopfx, so a password-protected PFX can be used. A
    ''' SoapException from the service is wrapped in a new exception; any other failure propagates
    ''' as it is.
    ''' </summary>
    Public Function TimbrarCDFI(ByVal urlServicio As String, ByVal certificadopfx As String, ByVal passwordCertificadopfx As String, ByVal comprobante As ComprobanteCFDI2012, Optional ByVal timeout As Integer = 20000) As ITimbreFiscalDigital
        Dim documentoserializado As New ServicioTimbrado.DocumentoType()
        Try
            Dim byteComprobante() As Byte
            Dim comprobanteString As String = comprobante.fnComprobanteATextoXml(comprobante)
            comprobanteString = comprobanteString.Replace("<?xml version=""1.0""?>", "")
            byteComprobante = System.Text.Encoding.UTF8.GetBytes(comprobanteString)
            documentoserializado.Tipo = ServicioTimbrado.DocumentoTypeTipo.XML
            documentoserializado.Version = "3.2"
            documentoserializado.Archivo = byteComprobante
            documentoserializado.NombreArchivo = comprobante.folio & IIf(String.IsNullOrEmpty(comprobante.serie), "", comprobante.serie) & ".xml"
        Catch ex As Exception
            Throw New Exception("error al serializar comprobanteCFDI", ex)
        End Try
        Dim servicio As New ServicioTimbrado.TimbradoCFDI()
        servicio.Url = urlServicio
        Dim certificadb As X509Certificate = New X509Certificate2(File.ReadAllBytes(certificadopfx), passwordCertificadopfx)
        servicio.ClientCertificates.Add(certificadb)
        servicio.Timeout = timeout
        Dim requesTimbrado As New ServicioTimbrado.RequestTimbradoCFDType()
        requesTimbrado.RefID = comprobante.folio & IIf(String.IsNullOrEmpty(comprobante.serie), "", comprobante.serie)
        requesTimbrado.Documento = documentoserializado
        requesTimbrado.InfoBasica = New ServicioTimbrado.InfoBasicaType()
        requesTimbrado.InfoBasica.Serie = comprobante.serie
        requesTimbrado.InfoBasica.RfcEmisor = comprobante.Emisor.rfc
        requesTimbrado.InfoBasica.RfcReceptor = comprobante.Receptor.rfc
        Try
            Dim timbre As ServicioTimbrado.TimbreFiscalDigital = servicio.timbradoCFD(requesTimbrado)
            AdjuntarComplementoTimbreFiscal(timbre)
            Return timbre
        Catch ex As SoapException
            Throw New Exception("Error al enviar el comprobante", ex)
        End Try
    End Function
    ''' <summary>
    ''' Cancels one stamped invoice by UUID through a web service that authenticates with a client
    ''' certificate. Every string argument must contain something other than spaces. A Nothing
    ''' argument throws NullReferenceException at Replace rather than ArgumentException, and only
    ''' space characters are removed, so a tab-only value passes.
    ''' </summary>
    Public Function CancelarCFDI_Diverza(ByVal urlServicio As String, ByVal rutaCertificadoDiverza As String, ByVal UUID As String, ByVal RefId As String, ByVal RFCEmisor As String, ByVal RFCReceptor As String) As Boolean Implements IComprobanteCFDI2012.CancelarCFDI_Diverza
        Try

            If String.IsNullOrEmpty(urlServicio.Replace(" ", "")) Then
                Throw New ArgumentException("el parametro urlServicio no puede ser nulo ni vacio, ni contener solo espacios en blanco")
            End If

            If String.IsNullOrEmpty(rutaCertificadoDiverza.Replace(" ", "")) Then
                Throw New ArgumentException("el parametro rutaCertificadoDiverza no puede ser nulo ni vacio, ni contener solo espacios en blanco")
            End If

            If String.IsNullOrEmpty(UUID.Replace(" ", "")) Then
                Throw New ArgumentException("el parametro UUID no puede ser nulo ni vacio, ni contener solo espacios en blanco")
            End If

            If String.IsNullOrEmpty(RefId.Replace(" ", "")) Then
                Throw New ArgumentException("el parametro refId no puede ser nulo ni vacio, ni contener solo espacios en blanco")
            End If
            If String.IsNullOrEmpty(RFCEmisor.Replace(" ", "")) Then
                Throw New ArgumentException("el parametro RFCEmisor no puede ser nulo ni vacio, ni contener solo espacios en blanco")
            End If
            If String.IsNullOrEmpty(RFCReceptor.Replace(" ", "")) Then
                Throw New ArgumentException("el parametro RFCReceptor no puede ser nulo ni vacio, ni contener solo espacios en blanco")
            End If
            ' The extension check ignores case, so .cer and .CER both pass; the file must also
            ' exist before any request is built.
            If Not System.IO.Path.GetExtension(rutaCertificadoDiverza).ToUpper() = ".CER" Then
                Throw New ArgumentException("El archivo tiene que tener la extension .cer")
            End If
            If Not System.IO.File.Exists(rutaCertificadoDiverza) Then
                Throw New FileNotFoundException("La ruta del archivo del certificado de diverza no existe")
            End If

            Dim requestcancelacion As New CancelacionDiverza.RequestCancelaCFDiType()

            With requestcancelacion
                .refID = RefId
                .rfcEmisor = RFCEmisor
                .rfcReceptor = RFCReceptor
                .uuid = UUID
            End With
            Dim serviciocancelacion As New CancelacionDiverza.BuzonFiscalCorporativoWS()
            serviciocancelacion.Url = urlServicio

            Dim CertificadoDiverza As X509Certificate = New X509Certificate(File.ReadAllBytes(rutaCertificadoDiverza))
            serviciocancelacion.ClientCertificates.Add(CertificadoDiverza)

            ' The method returns True only when the response says canceled. Otherwise it throws
            ' with the first message of the result, so it never returns False.
            Dim resultCancelacion As CancelacionDiverza.ResponseCancelaCFDiType = serviciocancelacion.cancelaCFDi(requestcancelacion)
            If resultCancelacion.canceled Then
                Return True
            Else
                Throw New Exception("Error al tratar de cancelar el comprobante :" + vbNewLine + resultCancelacion.Result.Message(0).message)
            End If
        Catch ex As Exception
            Throw ex
        End Try


    End Function
    ''' <summary>
    ''' Sends the argument's XML, with user and password, to a service that replies with a zip
    ''' archive; Test picks the test call instead of the production one on the same proxy. The six
    ''' stamp attributes are copied from the reply into a new stamp object, which is attached to
    ''' Me.Complemento and returned. The rest of the returned XML is not loaded back into any
    ''' invoice.
    ''' </summary>
    Public Function TimbrarCDFI_EDICOM(ByVal urlServicio As String, ByVal user As String, ByVal password As String, ByVal comprobante As ComprobanteCFDI2012, ByVal Test As Boolean) As ITimbreFiscalDigital Implements IComprobanteCFDI2012.TimbrarCDFI_EDICOM
        ' Trim on a Nothing argument throws NullReferenceException before any of these
        ' ArgumentExceptions can be raised.
        If String.IsNullOrEmpty(urlServicio.Trim()) Then
            Throw New ArgumentException("El parametro url no puede ser vacio ni nulo")
        End If
        If String.IsNullOrEmpty(user.Trim()) Then
            Throw New ArgumentException("El parametro user no puede ser vacio ni nulo")
        End If
        If String.IsNullOrEmpty(password.Trim()) Then
            Throw New ArgumentException("El parametro password no puede ser vacio ni nulo")
        End If
        If comprobante Is Nothing Then
            Throw New ArgumentNullException("El parametro comprobante no puede ser nulo")
        End If
        Dim cadenacomprobante As String
        Try
            cadenacomprobante = comprobante.fnComprobanteATextoXml(comprobante)
        Catch ex As Exception
            Throw ex
        End Try


        Dim byteComprobante() As Byte
        byteComprobante = System.Text.Encoding.UTF8.GetBytes(cadenacomprobante)


        ' The Using block disposes the proxy when the stamp is returned or an exception leaves the
        ' block.
        Using servicioedicom As New EdicomCFDIWS.CFDiService()
            servicioedicom.Url = urlServicio
            Dim respw As Byte()
            If Test Then
                Try
                    respw = servicioedicom.getCfdiTest(user, password, byteComprobante)
                Catch ex2 As Exception
                    Throw ex2
                End Try

            Else
                Try
                    respw = servicioedicom.getCfdi(user, password, byteComprobante)

                Catch ex As Exception
                    Throw ex
                End Try
            End If
            Dim stream As New MemoryStream(respw)
            Dim streamdestino As New MemoryStream()
            Dim readerzip As ReadOptions
            readerzip = New ReadOptions()
            readerzip.Encoding = Encoding.UTF8
            Dim winzip As ZipFile = ZipFile.Read(stream)

            ' The first entry of the archive is taken as the stamped invoice and decoded below as
            ' UTF-8.
            winzip.Item(0).Extract(streamdestino)
            winzip.Dispose()
            Dim contenidostring As String = System.Text.Encoding.UTF8.GetString(streamdestino.ToArray())
            Dim xmldocument As New System.Xml.XmlDocument()
            ' With no resolver, the parser does not fetch external DTDs or entities named in the
            ' returned text.
            xmldocument.XmlResolver = Nothing
            xmldocument.LoadXml(contenidostring)

            Dim docComprobante As System.Xml.XmlNode
            docComprobante = xmldocument.DocumentElement


            Dim nsmgr As New XmlNamespaceManager(xmldocument.NameTable)
            nsmgr.AddNamespace(PREFIX, "http://www.sat.gob.mx/cfd/3")
            nsmgr.AddNamespace("tfd", "http://www.sat.gob.mx/TimbreFiscalDigital")

            ' If the reply has no stamp node under cfdi:Complemento, nodoComplemento is Nothing
            ' and the attribute reads below throw NullReferenceException. A missing attribute
            ' throws the same way.
            Dim nodoComplemento As XmlNode = docComprobante.SelectSingleNode("cfdi:Complemento/tfd:TimbreFiscalDigital", nsmgr)
            Dim timbrefiscaldigital As New ServicioTimbrado.TimbreFiscalDigital()
            timbrefiscaldigital.version = nodoComplemento.Attributes("version").Value
            timbrefiscaldigital.FechaTimbrado = nodoComplemento.Attributes("FechaTimbrado").Value
            timbrefiscaldigital.noCertificadoSAT = nodoComplemento.Attributes("noCertificadoSAT").Value
            timbrefiscaldigital.selloCFD = nodoComplemento.Attributes("selloCFD").Value
            timbrefiscaldigital.selloSAT = nodoComplemento.Attributes("selloSAT").Value
            timbrefiscaldigital.UUID = nodoComplemento.Attributes("UUID").Value
            AdjuntarComplementoTimbreFiscal(timbrefiscaldigital)


            Return timbrefiscaldigital

        End Using
    End Function

    ''' <summary>
    ''' Cancels a single UUID. The certificate and key paths and the password are passed to
    ''' Util.generarPFX, and the returned bytes go to the service together with that same password.
    ''' The argument checks use Trim, so Nothing throws NullReferenceException, and
    ''' PasswordcertificadoSAT is not checked. The response is returned as received, so the caller
    ''' must inspect it to know whether the cancellation went through.
    ''' </summary>
    Public Function CancelarCDFI_EDICOM(ByVal urlServicio As String, _
                                          ByVal user As String, _
                                          ByVal password As String, _
                                          ByVal rfcEmisor As String, _
                                          ByVal UUID As String, _
                                          ByVal RutacertificadoSAT As String, _
                                          ByVal RutakeySAT As String, _
                                          ByVal PasswordcertificadoSAT As String) As EdicomCFDIWS.CancelaResponse Implements IComprobanteCFDI2012.CancelarCDFI_EDICOM

        If String.IsNullOrEmpty(urlServicio.Trim()) Then
            Throw New ArgumentException("El parametro url no puede ser vacio ni nulo")
        End If
        If String.IsNullOrEmpty(user.Trim()) Then
            Throw New ArgumentException("El parametro user no puede ser vacio ni nulo")
        End If
        If String.IsNullOrEmpty(password.Trim()) Then
            Throw New ArgumentException("El parametro password no puede ser vacio ni nulo")
        End If
        If String.IsNullOrEmpty(user.Trim()) Then
            Throw New ArgumentException("El parametro user no puede ser vacio ni nulo")
        End If
        If String.IsNullOrEmpty(UUID.Trim()) Then
            Throw New ArgumentException("El parametro UUID no puede ser vacio ni nulo")
        End If
        If String.IsNullOrEmpty(rfcEmisor.Trim()) Then
            Throw New ArgumentException("El parametro rfcEmisor no puede ser vacio ni nulo")
        End If
        If String.IsNullOrEmpty(RutacertificadoSAT.Trim()) Then
            Throw New ArgumentException("El parametro RutacertificadoSAT no puede ser vacio ni nulo")
        End If
        If String.IsNullOrEmpty(RutakeySAT.Trim()) Then
            Throw New ArgumentException("El parametro RutakeySAT no puede ser vacio ni nulo")
        End If
        Dim tmputilidades As New Util()
        Dim pfxbyetes() As Byte
        pfxbyetes = tmputilidades.generarPFX(RutacertificadoSAT, RutakeySAT, PasswordcertificadoSAT)
        Using servicioedicom As New EdicomCFDIWS.CFDiService()
            servicioedicom.Url = urlServicio
            Dim respserviciocancelacion As EdicomCFDIWS.CancelaResponse
            Try
                ' The UUID is wrapped in a one-element array, so each call cancels exactly one
                ' invoice.
                respserviciocancelacion = servicioedicom.cancelaCFDi(user, password, rfcEmisor, New String() {UUID}, pfxbyetes, PasswordcertificadoSAT)

            Catch ex As Exception
                Throw ex
            End Try

            Return respserviciocancelacion
        End Using
    End Function


    ''' <summary>
    ''' Reads the stamp back by serializing Complemento with its own serializer, reloading the text
    ''' and querying Complemento/tfd:TimbreFiscalDigital. The unprefixed Complemento step in the
    ''' XPath matches only an element with no namespace, and the stamp must be its direct child. No
    ''' Complemento or no stamp node gives Nothing; a stamp node missing any of the six attributes
    ''' throws.
    ''' </summary>
    Public Function getTimbreFiscal() As ITimbreFiscalDigital Implements IComprobanteCFDI2012.getTimbreFiscal
        If Me.Complemento Is Nothing Then
            Console.WriteLine("el complemento no esta instanciado")
            Return Nothing
        Else
            Dim selxml As XmlSerializer
            selxml = New XmlSerializer(GetType(Complemento))
            Dim memorystream As New MemoryStream

            selxml.Serialize(memorystream, Me.Complemento)
            selxml = Nothing
            memorystream.Position = 0
            ' ToArray returns all written bytes whatever the position, so the reset above does not
            ' affect this read.
            Dim complementoCadena As String = System.Text.Encoding.UTF8.GetString(memorystream.ToArray())

            memorystream.Close()
            memorystream.Dispose()
            Dim documentoComplemento As New XmlDocument()
            documentoComplemento.LoadXml(complementoCadena)
            Dim nsmgr As New XmlNamespaceManager(documentoComplemento.NameTable)

            nsmgr.AddNamespace("tfd", "http://www.sat.gob.mx/TimbreFiscalDigital")

            Dim timbrefiscal As ITimbreFiscalDigital
            Try
                Dim nodoComplemento As XmlNode = documentoComplemento.SelectSingleNode("Complemento/tfd:TimbreFiscalDigital", nsmgr)
                If Not nodoComplemento Is Nothing Then
                    timbrefiscal = New ServicioTimbrado.TimbreFiscalDigital()
                    With timbrefiscal
                        .version = nodoComplemento.Attributes("version").Value
                        .UUID = nodoComplemento.Attributes("UUID").Value
                        .selloSAT = nodoComplemento.Attributes("selloSAT").Value
                        .selloCFD = nodoComplemento.Attributes("selloCFD").Value
                        .noCertificadoSAT = nodoComplemento.Attributes("noCertificadoSAT").Value
                        .FechaTimbrado = nodoComplemento.Attributes("FechaTimbrado").Value
                    End With
                Else
                    Return Nothing
                End If
            Catch ex As Exception
                Throw ex
            End Try
            Return timbrefiscal
        End If

    End Function
    ''' <summary>
    ''' Stamps through a token exchange. The service issues a token for rfc, sucursal and
    ''' idTransaccion. A hash of claveprivada, "|" and that token is sent back to validate it, and
    ''' the same hash then authorizes the stamping call. On success comprobante, passed ByRef, is
    ''' replaced by a new object loaded from the stamped XML; Me is not changed. An invalid token
    ''' throws before the invoice is sent. timeout is in milliseconds and applies to every call on
    ''' this proxy.
    ''' </summary>
    Public Sub TimbrarCFDI_AXOSNET(ByVal urlServicio As String, ByVal sucursal As Integer, ByVal rfc As String, ByVal claveprivada As String, ByVal idTransaccion As Integer, ByRef comprobante As ComprobanteCFDI2012, Optional ByVal timeout As Integer = 120000) Implements IComprobanteCFDI2012.TimbrarCFDI_AXOSNET
        Dim token As TimbradoAxosnet.consigueTokenResponse
        Dim servicio As New TimbradoAxosnet.WSTimbrado()
        Dim tmptoken As String
        Dim tokenbytes() As Byte
        Dim sucursalaxos As Integer = sucursal
        servicio.Url = urlServicio
        servicio.Timeout = timeout
        Try
            token = servicio.ConsigueTokenServicio(rfc, sucursalaxos, idTransaccion)
        Catch ex As SoapException
            Throw ex
        End Try
        tmptoken = token.tokenServ
        ' For claveprivada "k" and token "t", the hashed text is "k|t"; the same bytes are reused
        ' for validation and for stamping.
        tokenbytes = Util.getSha1(claveprivada & "|" & tmptoken)
        Dim validatoken As Boolean
        Try
            validatoken = servicio.ValidaTokenTransaccional(rfc, sucursalaxos, tokenbytes)
        Catch ex As Exception
            Throw ex
        End Try


        If validatoken Then
            Dim strcadenaxml As String
            Try
                strcadenaxml = comprobante.fnComprobanteATextoXml(comprobante)
                Dim timbreres As TimbradoAxosnet.TimbradoResult = servicio.TimbradoNoSap(rfc, sucursalaxos, tokenbytes, strcadenaxml)

                ' Throws only when there is error text and Timbrado is False, so a result with
                ' Timbrado True is accepted even with error text. VB's = treats Nothing as equal
                ' to String.Empty, so a Nothing error counts as none.
                If Not (timbreres.Error = String.Empty OrElse timbreres.Timbrado) Then
                    Throw New Exception(timbreres.Error)
                Else
                    comprobante = comprobante.fnCargarComprobanteXml(System.Text.Encoding.UTF8.GetString(timbreres.XmlTimbrado))
                End If
            Catch exweb As WebException
                ' On a timeout the stamp may already have been applied. The same XML is sent to
                ' ObtenerComprobante, and if a UUID came back, the stamped copy replaces
                ' comprobante. Any other network error is thrown.
                If exweb.Status = WebExceptionStatus.Timeout Then
                    ' The XML sent here is rebuilt from comprobante, which is still the unstamped
                    ' object at this point.
                    Try
                        Dim tmpresobtecomp As TimbradoAxosnet.ComprobanteResult = servicio.ObtenerComprobante(rfc, sucursalaxos, comprobante.fnComprobanteATextoXml(comprobante))

                        ' A Nothing error also passes this test. A reply without a UUID throws
                        ' with whatever error text came back.
                        If tmpresobtecomp.Error = "" AndAlso tmpresobtecomp.Uuid.HasValue Then
                            comprobante = comprobante.fnCargarComprobanteXml(tmpresobtecomp.XmlCfdi)
                        Else
                            Throw New Exception(tmpresobtecomp.Error)
                        End If

                    Catch exinside As Exception
                        Throw exinside
                    End Try
                Else
                    Throw exweb
                End If
            Catch ex As Exception
                Throw ex
            End Try
        Else
            Throw New Exception("El token de la transacción es invalido" & vbNewLine & "verique su id y su clave secreta")
        End If
    End Sub
    ''' <summary>
    ''' Uses the same token exchange as the stamping method above, with a fixed two-minute timeout,
    ''' then cancels the UUID. result is set True only when the service returns no error text. On
    ''' any failure an exception is thrown and result keeps the value the caller passed in.
    ''' </summary>
    Public Sub CancelarCFDI_AXOSNET(ByVal urlServicio As String, ByVal sucursal As Integer, ByVal rfc As String, ByVal claveprivada As String, ByVal idTransaccion As Integer, ByVal UUID As String, ByRef result As Boolean) Implements IComprobanteCFDI2012.CancelarCFDI_AXOSNET
        Dim token As TimbradoAxosnet.consigueTokenResponse
        Dim servicio As New TimbradoAxosnet.WSTimbrado()
        Dim tmptoken As String
        Dim tokenbytes() As Byte
        Dim sucursalaxos As Integer = sucursal
        servicio.Url = urlServicio
        servicio.Timeout = 120000
        Try
            token = servicio.ConsigueTokenServicio(rfc, sucursalaxos, idTransaccion)
        Catch ex As SoapException
            Throw ex
        End Try
        tmptoken = token.tokenServ
        tokenbytes = Util.getSha1(claveprivada & "|" & tmptoken)
        Dim validartoken As Boolean
        Try
            validartoken = servicio.ValidaTokenTransaccional(rfc, sucursalaxos, tokenbytes)
        Catch ex As SoapException
            Throw ex
        End Try



        If validartoken Then
            Try
                Dim comp As TimbradoAxosnet.CancelacionResult
                ' This call takes rfc, the token hash and the UUID; the branch number is used only
                ' for the token calls above.
                comp = servicio.CancelacionTimbrado(rfc, tokenbytes, UUID)
                If Not comp.Error = String.Empty Then
                    Throw New Exception(comp.Error)
                Else
                    result = True
                    Return
                End If
            Catch ex As SoapException
                Throw ex
            End Try
        Else
            Throw New Exception("El token de la transacción es invalido" & vbNewLine & "verique su sucursal Y Su clave secreta")
        End If
    End Sub
    ''' <summary>
    ''' Sends comprobante's XML to a stamping service, choosing the test or production proxy by
    ''' prueba. The proxy variable is declared As Object, so Url, Timeout and fnEnviarXML are bound
    ''' at run time, and both proxy classes must expose these members. The reply text is checked for
    ''' an error message first; otherwise it is parsed as a stamped invoice.
    ''' </summary>
    Public Function TimbrarCFDI_PAX(ByVal urlServicio As String, ByVal usuario As String, ByVal password As String, ByVal comprobante As IComprobanteCFDI2012, ByVal prueba As Boolean, Optional ByVal timeout As Integer = 20000) As ITimbreFiscalDigital Implements IComprobanteCFDI2012.TimbrarCFDI_PAX

        Dim objetoPAX As Object
        Dim respuestaPAX As String
        If prueba Then
            objetoPAX = New TimbradoPAX.wcfRecepcionASMX
        Else
            objetoPAX = New TimbradoPAXProduccion.wcfRecepcionASMX
        End If
        objetoPAX.Url = urlServicio
        objetoPAX.Timeout = timeout
        objetoPAX.RequestEncoding = System.Text.Encoding.UTF8
        respuestaPAX = ""
        Dim documentoPAX As String

        Try
            ' Removes the UTF-8 declaration that fnComprobanteATextoXml writes, by exact text,
            ' along with CR, LF and NUL characters, and trims the rest, so the service gets a
            ' single line starting at the root element.
            documentoPAX = comprobante.fnComprobanteATextoXml(comprobante).Replace("<?xml version=""1.0"" encoding=""UTF-8""?>", "").Replace(vbCr, "").Replace(Chr(0), "").Replace(Chr(10), "").Replace(vbCrLf, "").Trim()
        Catch ex As Exception
            Throw New Exception(String.Format("Error al convertir el comprobante a xml:{0}", ex.Message))
        End Try

        Try

            respuestaPAX = objetoPAX.fnEnviarXML(documentoPAX, "factura", 0, usuario, password, "3.2")
            ' An error reply comes back as ordinary text, so it is recognised and turned into an
            ' exception before any attempt to parse it as XML.
            If PAXException.IsExceptionMessage(respuestaPAX) Then
                Throw PAXException.CreateException(respuestaPAX)
            End If
        Catch ex As Exception
            Throw ex
        End Try
        Dim comprobanteRegresado As ComprobanteCFDI2012
        comprobanteRegresado = fnCargarComprobanteXml(respuestaPAX)
        ' The returned Complemento replaces Me.Complemento entirely, so an element Me held before,
        ' such as a payroll node, is kept only if the returned invoice carries it as well.
        Me.Complemento = comprobanteRegresado.Complemento
        ' The stamp is then read back out of the new Complemento rather than taken from the reply
        ' directly.
        Return getTimbreFiscal()
    End Function
    ''' <summary>
    ''' Sends the XML, with its declaration, NULs and CRs removed, for remote validation. Returns
    ''' True when the reply is not an error message and throws otherwise, so it never returns False.
    ''' </summary>
    Public Function ValidaComprobante_PAX(ByVal urlServicio As String, ByVal usuario As String, ByVal password As String, ByVal comprobante As IComprobanteCFDI2012) As Boolean Implements IComprobanteCFDI2012.ValidaComprobante_PAX
        Dim servicioValidacionPAX As New ValidacionPAX.wcfValidaASMX()
        servicioValidacionPAX.Url = urlServicio
        Dim resultado As String = ""
        Dim comprobanteConvertido As String
        Try
            comprobanteConvertido = comprobante.fnComprobanteATextoXml(comprobante).Replace("<?xml version=""1.0"" encoding=""UTF-8""?>", "").Replace(Chr(0), "").Replace(vbCr, "")
        Catch ex As Exception
            Throw New Exception(String.Format("Error al convertir el comprobante a xml:{0}", ex.Message))
        End Try
        Try
            resultado = servicioValidacionPAX.fnValidaXML(comprobanteConvertido, usuario, password, "3.2")
            If PAXException.IsExceptionMessage(resultado) Then
                Throw PAXException.CreateException(resultado)
            End If
        Catch ex As Exception
            Throw ex
        End Try

        Return True
    End Function
    ''' <summary>
    ''' Cancels the UUIDs in ListaUUIDS, separated by "|": "u1|u2" sends two, and "u1||u2" sends
    ''' three, one of them empty. Every argument is checked for Nothing or empty before any call,
    ''' and the proxy is again chosen by prueba and bound at run time. Returns True when the reply
    ''' is not an error message; otherwise it throws.
    ''' </summary>
    Public Function CancelarCFDI_PAX(ByVal urlservicio As String, ByVal RFC As String, ByVal ListaUUIDS As String, ByVal usuario As String, ByVal password As String, ByVal prueba As Boolean, Optional ByVal timeout As Integer = 20000) As Boolean Implements IComprobanteCFDI2012.CancelarCFDI_PAX
        If String.IsNullOrEmpty(urlservicio) Then
            Throw New ArgumentNullException("urlservicio", "el parametro urlservicio no puede ser vacio o nulo")
        End If
        Dim uriservicio As Uri = Nothing
        ' RelativeOrAbsolute accepts relative strings as well, so this check passes most non-empty
        ' text.
        If Not Uri.TryCreate(urlservicio, UriKind.RelativeOrAbsolute, uriservicio) Then
            Throw New ArgumentException("el parametro urlservicio no es una uri", "urlservicio")
        End If

        If String.IsNullOrEmpty(RFC) Then
            Throw New ArgumentNullException("RFC", "el parametro RFC no puede ser vacio o nulo")
        End If
        If String.IsNullOrEmpty(ListaUUIDS) Then
            Throw New ArgumentNullException("ListaUUIDS", "el parametro ListaUUIDS no puede ser vacio o nulo")
        End If
        Dim uuids() As String = ListaUUIDS.Split(New Char() {"|"c})
        If uuids.Length <= 0 Then
            Throw New ArgumentException("el parametro ListaUUIDS no es valido", "ListaUUIDS")
        End If
        If String.IsNullOrEmpty(usuario) Then
            Throw New ArgumentNullException("usuario", "el parametro usuario no puede ser nulo o vacio")
        End If
        If String.IsNullOrEmpty(password) Then
            Throw New ArgumentNullException("password", "el parametro password no puede ser nulo o vacio")
        End If

        Dim resultado As String = ""

        Dim objetoPAX As Object
        If prueba Then
            objetoPAX = New CancelacionPAX.wcfCancelaASMX
        Else
            objetoPAX = New CancelacionPAXProduccion.wcfCancelaASMX()
        End If

        objetoPAX.Url = urlservicio
        objetoPAX.Timeout = timeout
        objetoPAX.RequestEncoding = System.Text.Encoding.UTF8

        Try
            resultado = objetoPAX.fnCancelarXML(uuids, RFC, 0, usuario, password)
            If PAXException.IsExceptionMessage(resultado) Then
                Throw PAXException.CreateException(resultado)
            End If

            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Reads Complemento back the same way as getTimbreFiscal, but looks for a nomina:Nomina child
    ''' and deserializes its outer XML into a Nomina object. No Complemento or no payroll node gives
    ''' Nothing.
    ''' </summary>
    Public Function fnObtenerComplementoNomina() As Nomina Implements IComprobanteCFDI2012.fnObtenerComplementoNomina
        If Me.Complemento Is Nothing Then
            Console.WriteLine("el complemento no esta instanciado")
            Return Nothing
        Else
            Dim selxml As XmlSerializer
            selxml = New XmlSerializer(GetType(Complemento))
            Dim memorystream As New MemoryStream

            selxml.Serialize(memorystream, Me.Complemento)
            selxml = Nothing
            memorystream.Position = 0
            Dim complementoCadena As String = System.Text.Encoding.UTF8.GetString(memorystream.ToArray())

            memorystream.Close()
            memorystream.Dispose()
            Dim documentoComplemento As New XmlDocument()
            documentoComplemento.LoadXml(complementoCadena)
            Dim nsmgr As New XmlNamespaceManager(documentoComplemento.NameTable)

            nsmgr.AddNamespace("nomina", "http://www.sat.gob.mx/nomina")

            Try
                Dim nodoComplemento As XmlNode = documentoComplemento.SelectSingleNode("Complemento/nomina:Nomina", nsmgr)
                If Not nodoComplemento Is Nothing Then
                    Dim complementonomina As Nomina
                    Dim serializadornomina As New XmlSerializer(GetType(Nomina))
                    Dim memory As New MemoryStream(System.Text.Encoding.UTF8.GetBytes(nodoComplemento.OuterXml))
                    memory.Position = 0
                    complementonomina = serializadornomina.Deserialize(memory)
                    Return complementonomina

                Else
                    Console.Write("no hay timbrefiscal")
                    Return Nothing
                End If
            Catch ex As Exception
                Throw ex
            End Try

        End If
    End Function

    ''' <summary>
    ''' Parses nomina.ToXml() and makes its root the only element of Complemento.Any, but only while
    ''' Any is still Nothing. AdjuntarComplementoTimbreFiscal fills Any, so the payroll node must be
    ''' attached before any stamping method runs; that way it is placed here and comes first in
    ''' Complemento. A Nothing argument throws ArgumentNullException.
    ''' </summary>
    Public Sub adjuntarComplementoNomina(ByVal nomina As Nomina)
        If nomina Is Nothing Then
            Throw New ArgumentNullException("El objeto nómina no puede ser nulo")
        End If
        If Me.Complemento Is Nothing Then Me.Complemento = New Complemento()
        Dim serializacioncomplemento As String = nomina.ToXml()
        Dim xmldocumento As New XmlDocument()
        xmldocumento.LoadXml(serializacioncomplemento)

        If Me.Complemento Is Nothing Then Me.Complemento = New Complemento()
        If Me.Complemento.Any Is Nothing Then
            Me.Complemento.Any = New Xml.XmlElement() {xmldocumento.DocumentElement}
        Else

        End If
    End Sub

    ''' <summary>
    ''' The stamp is serialized with its namespace as default, then moved to the tfd prefix with its
    ''' own schema location, the same way fnComprobanteATextoXml handles the cfdi elements. It is
    ''' added after any element Complemento.Any already holds, such as the payroll node.
    ''' </summary>
    Private Sub AdjuntarComplementoTimbreFiscal(ByVal timbre As ServicioTimbrado.TimbreFiscalDigital)
        Try
            Dim serializationXml As String
            Dim ms As New System.IO.MemoryStream()
            ' The second argument makes the tfd namespace the default for the serialized stamp, so
            ' its root comes out with a plain xmlns that the lines below turn into the tfd prefix.
            Dim xmlser As New XmlSerializer(GetType(ServicioTimbrado.TimbreFiscalDigital), "http://www.sat.gob.mx/TimbreFiscalDigital")
            xmlser.Serialize(ms, timbre)
            ' ToArray leaves out the unused bytes past the written data.
            serializationXml = System.Text.Encoding.UTF8.GetString(ms.ToArray())
            ms.Close()
            Dim xmlDocComplemento As New XmlDocument()
            xmlDocComplemento.LoadXml(serializationXml)
            Dim unodoComplemento As System.Xml.XmlElement = xmlDocComplemento.DocumentElement
            unodoComplemento.Prefix = "tfd"
            ' The schema location pairs the tfd namespace with its XSD, just as the invoice root
            ' gets its own in fnComprobanteATextoXml.
            xmlDocComplemento.DocumentElement.Attributes.Append(xmlDocComplemento.CreateAttribute("xsi", "schemaLocation", "http://www.w3.org/2001/XMLSchema-instance"))
            xmlDocComplemento.DocumentElement.Attributes("xsi:schemaLocation").Value = "http://www.sat.gob.mx/TimbreFiscalDigital http://www.sat.gob.mx/sitio_internet/cfd/TimbreFiscalDigital/TimbreFiscalDigital.xsd"
            ' Removing the default declaration after setting the prefix leaves the element in the
            ' tfd namespace, so the writer declares xmlns:tfd on it when the invoice is written.
            xmlDocComplemento.DocumentElement.Attributes.Remove(xmlDocComplemento.DocumentElement.Attributes("xmlns"))

            ' An invoice without Complemento gets a new one here, so a stamp can be attached at
            ' any time.
            If Me.Complemento Is Nothing Then Me.Complemento = New Complemento()
            If Me.Complemento.Any Is Nothing Then
                Me.Complemento.Any = New Xml.XmlElement() {xmlDocComplemento.DocumentElement}
            Else
                ' The payroll node attached before stamping stays, and the stamp goes after it.
                Dim elementos As New List(Of Xml.XmlElement)(Me.Complemento.Any)
                elementos.Add(xmlDocComplemento.DocumentElement)
                Me.Complemento.Any = elementos.ToArray()
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de asignar el timbre al comprobante", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Parses with Date.TryParse under the current culture and writes the result as
    ''' yyyy-MM-ddTHH:mm:ss, in 24-hour time and without fractions; text that does not parse gives
    ''' an empty string. Where the culture accepts it, "2013-05-10 2:03:22 PM" becomes
    ''' "2013-05-10T14:03:22". The Date.Now initial value is replaced by TryParse and never reaches
    ''' the result.
    ''' </summary>
    Private Function fnRegresaFechaFormateada(ByVal fecha As String) As String
        Dim fechaformateada As Date = Date.Now
        Dim strFecha As String = ""
        If Date.TryParse(fecha, fechaformateada) Then
            strFecha = Format(fechaformateada, "yyyy-MM-ddTHH:mm:ss")
        End If
        Return strFecha
    End Function
    ''' <summary>
    ''' Collects only messages of error severity, joined by "|": two errors A and B give "A|B". Any
    ''' error also sets cvalido to False, which validarComprobante returns.
    ''' </summary>
    Private Sub validacionEsquemaEventHandler(ByVal sender As Object, ByVal e As System.Xml.Schema.ValidationEventArgs)
        If e.Severity = Schema.XmlSeverityType.Error Then
            cvalido = False
            lerroresValidacion += If(String.IsNullOrEmpty(lerroresValidacion.Trim()), String.Empty, "|") & e.Message
        End If
    End Sub
End Class
