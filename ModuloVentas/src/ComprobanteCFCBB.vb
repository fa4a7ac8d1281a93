' Models a fiscal voucher (comprobante) so that XmlSerializer can write and read it as XML in the
' schema's namespace. Header values are attributes, while issuer, receiver, concept lines, taxes
' and an optional addenda are child objects. Setters normalise values as they are stored: amounts
' are rounded to two decimals and dates to whole seconds. The same class saves and loads instances
' through a file or a string, checks required fields, and validates its own serialized text
' against a schema file. During validation, reader events clear the shared cValido flag, which
' each validation call resets first. A private helper spells an amount in Spanish words for pesos.
Imports System.Xml
Imports System.Xml.Serialization
Imports System.IO
Imports System.Text
Imports System.Xml.Schema
Imports SyteTia
''' <summary>
''' Without an XmlElement attribute the root element takes the class name, ComprobanteCFCBB, and
''' ComprobanteValido() depends on that name. Properties marked XmlAttribute become attributes of
''' the root, other public properties become child elements, and XmlIgnore properties are left out.
''' </summary>
<XmlRoot([Namespace]:="http://www.sat.gob.mx/cfd/2")> _
Public Class ComprobanteCFCBB
    Private lvalidaComprobante As Boolean
    Private lversion As String
    Private lserie As String
    Private lfolio As String
    Private lfecha As DateTime
    Private lnumeroAprobacionSICOFI As Long
    Private lmetodoDePago As String
    Private ltipoComprobante As TipoComprobantes.ETiposComprobante
    Private lFormaPago As String
    Private lMotivoDescuento As String
    Private lespecificaMotivoDescuento As Boolean
    Private lCondicionesDePago As String
    Private lsubtotal As Decimal
    Private ldescuento As Decimal
    Private ltotal As Decimal
    Private lAddenda As Addenda
    Private lfechaAprobacionFolio As DateTime
    Private lEmisor As Emisor2012
    Private lReceptor As Receptor
    ''' <summary>
    ''' Holds the concept lines in insertion order, which is the order in which they are serialized.
    ''' Only the Conceptos setter replaces it.
    ''' </summary>
    Private lconceptos As List(Of Concepto)
    Private linfoAduana As InfoAduanera
    Private limpuestos As Impuestos
    Private lespecificaDescuento As Boolean
    ''' <summary>
    ''' Both ComprobanteValido overloads set it to True before reading and report it; only
    ''' validacionEsquemaEventHandler sets it to False.
    ''' </summary>
    Private cValido As Boolean = True
    ''' <summary>
    ''' Raw bytes exposed through prImagenCBB; Nothing until a value is assigned.
    ''' </summary>
    Private CBB As Byte()
    Private lNumCtaPago As String
    Private lespecificaNumCtaPago As Boolean

    ''' <summary>
    ''' A new instance starts at version 1.0 with empty issuer, receiver, concept list and taxes.
    ''' Addenda stays Nothing, so XmlSerializer writes no Addenda element until one is attached. The
    ''' current time passes through fnRegresaFechaFormateada, which drops fractions of a second.
    ''' </summary>
    Public Sub New()
        lversion = "1.0"
        lEmisor = New Emisor2012()
        lconceptos = New List(Of Concepto)
        lReceptor = New Receptor()
        limpuestos = New Impuestos()
        lfecha = fnRegresaFechaFormateada(Date.Now)
    End Sub
    <XmlAttribute()> _
    Public Property version() As String
        Get
            Return lversion
        End Get
        Set(ByVal value As String)
            lversion = value
        End Set
    End Property
    <XmlAttribute()> _
    Public Property serie() As String
        Get
            Return lserie
        End Get
        Set(ByVal value As String)
            lserie = value
        End Set
    End Property

    <XmlAttribute()> _
    Public Property folio() As String
        Get
            Return lfolio
        End Get
        Set(ByVal value As String)
            lfolio = value
        End Set
    End Property

    ''' <summary>
    ''' Both directions pass through fnRegresaFechaFormateada. The getter converts the stored
    ''' DateTime to text and returns it as yyyy-MM-ddTHH:mm:ss, where T is a literal. The setter
    ''' parses the text and stores it back at whole-second precision.
    ''' </summary>
    <XmlAttribute()> _
    Public Property fecha() As String
        Get
            Return fnRegresaFechaFormateada(lfecha)
        End Get
        Set(ByVal value As String)
            lfecha = fnRegresaFechaFormateada(value)
        End Set
    End Property
    <XmlAttribute()> _
    Public Property noAprobacionSICOFI() As Long
        Get
            Return lnumeroAprobacionSICOFI
        End Get
        Set(ByVal value As Long)
            lnumeroAprobacionSICOFI = value
        End Set
    End Property
    <XmlAttribute()> _
    Public Property formaDePago() As String
        Get
            Return lFormaPago
        End Get
        Set(ByVal value As String)
            lFormaPago = value
        End Set
    End Property

    <XmlAttribute()> _
    Public Property condicionesDePago() As String
        Get
            Return lCondicionesDePago
        End Get
        Set(ByVal value As String)
            lCondicionesDePago = value
        End Set
    End Property
    ''' <summary>
    ''' Format returns text that is converted back to Decimal on both get and set, so the value is
    ''' rounded to two decimals, for example 12.3456 is stored as 12.35. fnValidarComprobante
    ''' compares this rounded value with zero.
    ''' </summary>
    <XmlAttribute()> _
    Public Property subTotal() As Decimal
        Get
            Return Format(lsubtotal, "#########0.00")
        End Get
        Set(ByVal value As Decimal)
            lsubtotal = Format(value, "#########0.00")
        End Set
    End Property
    ''' <summary>
    ''' XmlSerializer treats a Boolean property named after a member plus Specified as that member's
    ''' switch. The descuento attribute is written only while this is True.
    ''' </summary>
    <XmlIgnore()> _
    Public Property descuentoSpecified() As Boolean
        Get
            Return lespecificaDescuento
        End Get
        Set(ByVal value As Boolean)
            lespecificaDescuento = value
        End Set
    End Property
    ''' <summary>
    ''' Uses the same backing flag as descuentoSpecified, so descuento and motivoDescuento are
    ''' always written or omitted together.
    ''' </summary>
    <XmlIgnore()> _
    Public Property motivoDescuentoSpecified() As Boolean
        Get
            Return lespecificaDescuento
        End Get
        Set(ByVal value As Boolean)
            lespecificaDescuento = value
        End Set
    End Property
    ''' <summary>
    ''' Assigning any value, zero included, turns on the shared flag, so the attribute is then
    ''' emitted even as 0.00. Rounding works as in subTotal.
    ''' </summary>
    <XmlAttribute()> _
    Public Property descuento() As Decimal
        Get
            Return Format(ldescuento, "##########0.00")
        End Get
        Set(ByVal value As Decimal)
            descuentoSpecified = True

            ldescuento = Format(value, "##########0.00")
        End Set
    End Property
    ''' <summary>
    ''' Also turns on the shared discount flag, so setting only a reason makes descuento appear as
    ''' well, with its current value.
    ''' </summary>
    <XmlAttribute()> _
    Public Property motivoDescuento() As String
        Get
            Return lMotivoDescuento
        End Get
        Set(ByVal value As String)
            descuentoSpecified = True
            lMotivoDescuento = value
        End Set
    End Property

    <XmlAttribute()> _
    Public Property total() As Decimal
        Get
            Return Format(ltotal, "##########0.00")
        End Get
        Set(ByVal value As Decimal)
            ltotal = Format(value, "##########0.00")
        End Set
    End Property
    <XmlAttribute()> _
    Public Property metodoDePago() As String
        Get
            Return lmetodoDePago
        End Get
        Set(ByVal value As String)
            lmetodoDePago = value
        End Set
    End Property
    ''' <summary>
    ''' Any stored type other than the three listed serializes as an empty string.
    ''' fnValidarComprobante rejects that empty result.
    ''' </summary>
    <XmlAttribute()> _
    Public Property tipoDeComprobante() As String
        Get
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
            ' "ingreso", "egreso" and "traslado" are recognised, in any letter case. Any other value
            ' leaves the previous type unchanged. A Nothing value throws on ToLower.
            Select Case value.ToLower
                Case "ingreso"
                    ltipoComprobante = TipoComprobantes.ETiposComprobante.Ingreso
                Case "egreso"
                    ltipoComprobante = TipoComprobantes.ETiposComprobante.Egreso
                Case "traslado"
                    ltipoComprobante = TipoComprobantes.ETiposComprobante.Traslado
            End Select
        End Set
    End Property

    Public Property Emisor() As Emisor2012
        Get
            Return lEmisor
        End Get
        Set(ByVal value As Emisor2012)
            lEmisor = value
        End Set
    End Property

    Public Property Receptor() As Receptor
        Get
            Return lReceptor
        End Get
        Set(ByVal value As Receptor)
            lReceptor = value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns a new array on each call, so adding to or removing from that array does
    ''' not change the stored list. The setter copies the incoming elements into a new list; passing
    ''' Nothing makes the List constructor throw.
    ''' </summary>
    Public Property Conceptos() As Concepto()
        Get
            If lconceptos IsNot Nothing Then
                Return lconceptos.ToArray
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal value As Concepto())
            lconceptos = New List(Of Concepto)(value)
        End Set
    End Property

    Public Property Impuestos() As Impuestos
        Get
            Return limpuestos
        End Get
        Set(ByVal value As Impuestos)
            limpuestos = value
        End Set
    End Property

    Public Property Addenda() As Addenda
        Get
            Return lAddenda
        End Get
        Set(ByVal value As Addenda)
            lAddenda = value
        End Set
    End Property
    ''' <summary>
    ''' Written as day/month/year. The "/" in the format is replaced by the current culture's date
    ''' separator, and the setter's DateTime.Parse also follows the current culture, so reading back
    ''' depends on the same culture settings.
    ''' </summary>
    <XmlAttribute()> _
    Public Property fechaAprobacionFolio() As String
        Get
            Return lfechaAprobacionFolio.ToString("dd/MM/yyyy")
        End Get
        Set(ByVal value As String)
            lfechaAprobacionFolio = DateTime.Parse(value)
        End Set
    End Property
    ''' <summary>
    ''' Follows the same Specified pattern as descuentoSpecified. The NumCtaPago setter recalculates
    ''' it on every assignment, which overrides anything set here directly.
    ''' </summary>
    <XmlIgnore()> _
    Public Property NumCtaPagoSpecified() As Boolean
        Get
            Return lespecificaNumCtaPago
        End Get
        Set(ByVal value As Boolean)
            lespecificaNumCtaPago = value
        End Set
    End Property
    <XmlAttribute()> _
    Public Property NumCtaPago() As String
        Get
            Return lNumCtaPago
        End Get
        Set(ByVal value As String)
            If value Is Nothing Then
                value = ""
            End If
            ' The attribute is emitted only for values of four or more characters. For example,
            ' "123" is stored but not written, while "1234" is written. Nothing is stored as an
            ' empty string and is never written.
            If Len(value) < 4 Then
                lespecificaNumCtaPago = False

            Else
                lespecificaNumCtaPago = True
            End If
            lNumCtaPago = value
        End Set
    End Property

    ''' <summary>
    ''' XmlSerializer writes a byte array attribute as base64 text. A Nothing value leaves the
    ''' attribute out.
    ''' </summary>
    <XmlAttribute()> _
    Public Property prImagenCBB() As Byte()
        Get
            Try
                If CBB Is Nothing Then
                    Return Nothing
                Else
                    Return CBB
                End If
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer esta propiedad", ex)
            End Try
        End Get
        Set(value As Byte())
            Try
                CBB = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir en esta propiedad", ex)
            End Try

        End Set
    End Property

    ''' <summary>
    ''' Appends without checks, so duplicates and Nothing are accepted. fnValidarComprobante would
    ''' later throw on a Nothing element and report False.
    ''' </summary>
    Public Sub AgregarConcepto(ByVal concepto As Concepto)
        lconceptos.Add(concepto)
    End Sub

    ''' <summary>
    ''' The Long index is narrowed to Integer, and an index outside the list throws. When the slot
    ''' holds Nothing, a new Concepto is returned but not stored in the list.
    ''' </summary>
    Public Function ObtenerConcepto(ByVal index As Long) As Concepto
        If Not lconceptos(index) Is Nothing Then
            Return lconceptos(index)
        Else
            Return New Concepto()
        End If
    End Function

    ''' <summary>
    ''' Starts from an empty result and formats only when TryParse succeeds under the current
    ''' culture. Text that cannot be parsed therefore comes back as an empty string, and the output
    ''' never carries fractions of a second.
    ''' </summary>
    Private Function fnRegresaFechaFormateada(ByVal fecha As String) As String
        Dim fechaConvertida As DateTime = DateTime.Now
        fnRegresaFechaFormateada = ""
        If DateTime.TryParse(fecha, fechaConvertida) = True Then
            fnRegresaFechaFormateada = Format(fechaConvertida, "yyyy-MM-ddTHH:mm:ss")
        End If
    End Function

    ''' <summary>
    ''' Serializes the instance passed in, not necessarily Me. FileMode.Create overwrites an
    ''' existing file at ruta. Any failure is rethrown wrapped with a fixed message, and the
    ''' original error is kept as its inner exception.
    ''' </summary>
    Public Sub GuardaComprobanteXml(ByVal ruta As String, ByVal comprobante As ComprobanteCFCBB)
        Try
            Dim XmlConstructor As New XmlSerializer(GetType(ComprobanteCFCBB))
            Dim fsXmlnew As New FileStream(ruta, FileMode.Create)
            XmlConstructor.Serialize(fsXmlnew, comprobante)
            fsXmlnew.Close()
        Catch ex As Exception
            Throw New Exception("error al guardar el comprobante", ex)
        End Try
    End Sub

    ''' <summary>
    ''' The serialized text becomes the input of ComprobanteValido().
    ''' </summary>
    Public Function fnComprobanteATextoXml(ByVal comprobante As ComprobanteCFCBB) As String
        Dim mstxml As New MemoryStream()
        Dim XmlConstructor As New XmlSerializer(GetType(ComprobanteCFCBB))
        XmlConstructor.Serialize(mstxml, comprobante)
        ' ToArray returns only the bytes written, without the unused zeros of the internal buffer.
        Return Encoding.UTF8.GetString(mstxml.ToArray())
    End Function

    ''' <summary>
    ''' The instance built first is replaced by the deserialized one. During deserialization the
    ''' default constructor runs, so members absent from the file keep the constructor's values.
    ''' </summary>
    Public Function fnCargarComprobante(ByVal ruta As String) As ComprobanteCFCBB
        Try
            Dim comprobante As New ComprobanteCFCBB()
            Dim XmlSerializanteComprobante As New XmlSerializer(GetType(ComprobanteCFCBB))
            Dim fileStream As New FileStream(ruta, FileMode.Open, FileAccess.Read)
            comprobante = XmlSerializanteComprobante.Deserialize(fileStream)
            fileStream.Close()
            Return comprobante
        Catch ex As Exception
            Throw New Exception("error al cargar el comprobante", ex)
        End Try
    End Function
    ''' <summary>
    ''' Loading into XmlDocument first rejects text that is not well-formed before deserialization
    ''' starts. With XmlResolver set to Nothing, external DTDs and entities are not fetched.
    ''' </summary>
    Public Function fnCargarComprobanteXml(ByVal xml As String) As ComprobanteCFCBB
        Try
            Dim comprobante As New ComprobanteCFCBB()
            Dim xmlDocumento As New XmlDocument()
            xmlDocumento.XmlResolver = Nothing
            xmlDocumento.LoadXml(xml)
            ' The text is saved to prueba1.xml in the current working directory, replacing any
            ' earlier copy. The file is then deserialized from disk and left in place afterwards.
            xmlDocumento.Save("prueba1.xml")
            Dim fileStream As New FileStream("prueba1.xml", FileMode.Open, FileAccess.Read)
            Dim XmlSerializanteComprobante As New XmlSerializer(GetType(ComprobanteCFCBB))
            comprobante = XmlSerializanteComprobante.Deserialize(fileStream)
            fileStream.Close()
            Return comprobante
        Catch ex As Exception
            Throw New Exception("error al cargar el comprobante", ex)
        End Try
    End Function

    ''' <summary>
    ''' Parses the text with external resolution turned off and stores its root element in a new
    ''' Addenda. Any addenda already attached is replaced, and a parse failure is rethrown wrapped.
    ''' </summary>
    Public Sub AdjuntarAddenda(ByVal XmlAddenda As String)
        Try
            Dim documento As New XmlDocument()
            documento.XmlResolver = Nothing
            documento.LoadXml(XmlAddenda)
            Addenda = New Addenda()
            Addenda.Any = documento.DocumentElement
        Catch ex As Exception
            Throw New Exception("Error al tratar de asignar la addenda al comprobante", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Checks required fields one at a time and returns False at the first one that is missing or
    ''' zero. Any exception, for example a Nothing Emisor or DomicilioFiscal, or a cantidad that
    ''' CDbl cannot convert, ends in the empty Catch. The function then returns the default Boolean,
    ''' False.
    ''' </summary>
    Private Function fnValidarComprobante() As Boolean
        Try
            If String.IsNullOrEmpty(folio) Then
                Return False
            End If
            If noAprobacionSICOFI = 0 Then
                Return False
            End If
            If String.IsNullOrEmpty(formaDePago) Then
                Return False
            End If
            If String.IsNullOrEmpty(tipoDeComprobante) Then
                Return False
            End If
            If subTotal = 0 Then
                Return False
            End If
            If total = 0 Then
                Return False
            End If
            If String.IsNullOrEmpty(Emisor.rfc) Then
                Return False
            End If
            If String.IsNullOrEmpty(Emisor.nombre) Then
                Return False
            End If
            If String.IsNullOrEmpty(Emisor.DomicilioFiscal.calle) Then
                Return False
            End If
            If String.IsNullOrEmpty(Emisor.DomicilioFiscal.municipio) Then
                Return False
            End If
            If String.IsNullOrEmpty(Emisor.DomicilioFiscal.estado) Then
                Return False
            End If
            If String.IsNullOrEmpty(Emisor.DomicilioFiscal.pais) Then
                Return False
            End If
            If String.IsNullOrEmpty(Emisor.DomicilioFiscal.codigoPostal) Then
                Return False
            End If
            ' The issuing address is optional, but once present all five of its fields are
            ' required.
            If Not (lEmisor.ExpedidoEn Is Nothing) Then
                If String.IsNullOrEmpty(Emisor.ExpedidoEn.calle) Then
                    Return False
                End If
                If String.IsNullOrEmpty(Emisor.ExpedidoEn.municipio) Then
                    Return False
                End If
                If String.IsNullOrEmpty(Emisor.ExpedidoEn.estado) Then
                    Return False
                End If
                If String.IsNullOrEmpty(Emisor.ExpedidoEn.pais) Then
                    Return False
                End If
                If String.IsNullOrEmpty(Emisor.ExpedidoEn.codigoPostal) Then
                    Return False
                End If
            End If
                ' A voucher with no concept lines fails. Otherwise every line must have a nonzero
                ' quantity, unit price and amount, plus a unit and a description.
                If lconceptos.Count = 0 Then
                    Return False
                End If
                For Each concepto As Concepto In Me.Conceptos

                    If CDbl(concepto.cantidad) = 0 Then
                        Return False
                    End If
                    If String.IsNullOrEmpty(concepto.unidad) Then
                        Return False
                    End If
                    If String.IsNullOrEmpty(concepto.descripcion) Then
                        Return False
                    End If
                    If concepto.valorUnitario = 0 Then
                        Return False
                    End If
                    If concepto.importe = 0 Then
                        Return False
                    End If

                    ' Customs data is optional per line, but when present its number, date and
                    ' customs office must all be filled in.
                    If Not (concepto.InformacionAduanera Is Nothing) Then

                        With concepto.InformacionAduanera
                            If String.IsNullOrEmpty(concepto.InformacionAduanera.numero) Then
                                Return False
                            End If
                            If String.IsNullOrEmpty(concepto.InformacionAduanera.fecha) Then
                                Return False
                            End If
                            If String.IsNullOrEmpty(concepto.InformacionAduanera.aduana) Then
                                Return False
                            End If
                        End With
                    End If
                Next

            Return True
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Reads the whole file at ruta only to raise validation events. Because a handler is attached,
    ''' schema errors are reported to it instead of being thrown. An XML document that is not
    ''' well-formed still throws from Read.
    ''' </summary>
    Public Function ComprobanteValido(ByVal ruta As String) As Boolean
        cValido = True
        Dim setXML As New XmlReaderSettings()
        ' The schema is loaded from cfdV2.xsd relative to the current working directory, and both
        ' overloads rebuild it on every call.
        setXML.Schemas.Add("http://www.sat.gob.mx/cfd/2", "cfdV2.xsd")
        setXML.ValidationType = ValidationType.Schema
        AddHandler setXML.ValidationEventHandler, AddressOf validacionEsquemaEventHandler
        Dim readerXml = XmlReader.Create(ruta, setXML)

        While (readerXml.Read)

        End While
        readerXml.Close()

        Return cValido
    End Function

    ''' <summary>
    ''' Validates the in-memory instance without touching disk. It serializes Me, removes CR, LF and
    ''' NUL characters, writes the UTF-8 bytes to a memory stream, and reads from the start until
    ''' the root end tag.
    ''' </summary>
    Public Function ComprobanteValido() As Boolean
        cValido = True
        Dim setXML As New XmlReaderSettings()
        setXML.Schemas.Add("http://www.sat.gob.mx/cfd/2", "cfdV2.xsd")
        setXML.ValidationType = ValidationType.Schema
        Dim doc As New XmlDocument()
        Dim ms As New MemoryStream()
        ' Any NUL characters are removed, and line breaks along with them.
        Dim textoComprobante As String = Replace(Replace(Replace(fnComprobanteATextoXml(Me), vbCrLf, ""), vbNullChar, ""), vbCr, "")
        Dim datosBytes As Byte() = Encoding.UTF8.GetBytes(textoComprobante)
        ms.Write(datosBytes, 0, datosBytes.Length)
        AddHandler setXML.ValidationEventHandler, AddressOf validacionEsquemaEventHandler
        ms.Seek(0, SeekOrigin.Begin)
        Dim readerXml = XmlReader.Create(ms, setXML)
        ms.Seek(0, SeekOrigin.Begin)
        ' The serialized root is named after the class, and reading stops at its end tag.
        While Not (readerXml.Name = "ComprobanteCFCBB" And readerXml.NodeType = XmlNodeType.EndElement)
            readerXml.Read()

        End While
        ms.Close()
        Return cValido
    End Function

    ''' <summary>
    ''' Splits the integer part into groups of three digits. It walks them from the highest group
    ''' down, building words with a scale suffix taken from Moneda, and then corrects singular
    ''' forms. Centimos become the trailing NN/100 M.N. For example, 1234.56 splits into "1" and
    ''' "234" and becomes " UN MIL DOSCIENTOS TREINTA Y CUATRO PESOS 56/100 M.N.", keeping the
    ''' leading space.
    ''' </summary>
    Private Function fnCantidadALetras(ByVal cantidad As Double)
        Dim NumeroPalabras, Centimos As Integer

        Dim Unidades(29), Decenas(9), Centenas(9) As String
        Dim Posicion(4) As String
        Dim Moneda(4) As String

        Dim Grupo As Integer
        Dim texto As String
        Dim bCantidadNegativa As Boolean

        ' Every number from 1 to 29 has its own entry, so those values are written as one word.
        ' Index 0 is left empty because zero digits are skipped before any lookup.
        Unidades(1) = " UN"
        Unidades(2) = " DOS"
        Unidades(3) = " TRES"
        Unidades(4) = " CUATRO"
        Unidades(5) = " CINCO"
        Unidades(6) = " SEIS"
        Unidades(7) = " SIETE"
        Unidades(8) = " OCHO"
        Unidades(9) = " NUEVE"
        Unidades(10) = " DIEZ"
        Unidades(11) = " ONCE"
        Unidades(12) = " DOCE"
        Unidades(13) = " TRECE"
        Unidades(14) = " CATORCE"
        Unidades(15) = " QUINCE"
        Unidades(16) = " DIECISEIS"
        Unidades(17) = " DIECISIETE"
        Unidades(18) = " DIECIOCHO"
        Unidades(19) = " DIECINUEVE"
        Unidades(20) = " VEINTE"
        Unidades(21) = " VEINTIUN"
        Unidades(22) = " VEINTIDOS"
        Unidades(23) = " VEINTITRES"
        Unidades(24) = " VEINTICUATRO"
        Unidades(25) = " VEINTICINCO"
        Unidades(26) = " VEINTISEIS"
        Unidades(27) = " VEINTISIETE"
        Unidades(28) = " VEINTIOCHO"
        Unidades(29) = " VEINTINUEVE"

        Decenas(1) = " DIEZ"
        Decenas(2) = " VEINTE"
        Decenas(3) = " TREINTA"
        Decenas(4) = " CUARENTA"
        Decenas(5) = " CINCUENTA"
        Decenas(6) = " SESENTA"
        Decenas(7) = " SETENTA"
        Decenas(8) = " OCHENTA"
        Decenas(9) = " NOVENTA"

        ' Index 1 is the form used before tens or units; an exact 100 is caught earlier and
        ' written as CIEN.
        Centenas(1) = " CIENTO"
        Centenas(2) = " DOSCIENTOS"
        Centenas(3) = " TRECIENTOS"
        Centenas(4) = " CUATROCIENTOS"
        Centenas(5) = " QUINIENTOS"
        Centenas(6) = " SEISCIENTOS"
        Centenas(7) = " SETECIENTOS"
        Centenas(8) = " OCHOCIENTOS"
        Centenas(9) = " NOVECIENTOS"

        ' The suffix is chosen by group number. Group 1 is pesos, 2 is thousands, 3 is millions,
        ' and 4 is thousands of millions, which reuses MIL.
        Moneda(1) = " PESOS"
        Moneda(2) = " MIL"
        Moneda(3) = " MILLONES"
        Moneda(4) = " MIL"

        If cantidad = 0 Then
            Return ("CERO" & Moneda(1) & " 00/100 M.N.")
        End If

        ' The fraction times 100 is stored in an Integer, which rounds it. For example, 0.56 gives
        ' 56.
        Centimos = (cantidad - Int(cantidad)) * 100
        cantidad = Int(cantidad)

        ' Only the magnitude is spelled out. The sign survives as the MENOS prefix and as the flag
        ' that picks the negative corrections later.
        If cantidad < 0 Then
            texto = "MENOS"
            cantidad = Math.Abs(cantidad)
            bCantidadNegativa = True
        Else
            texto = ""
            bCantidadNegativa = False
        End If

        ' Str puts a leading space before a positive number, which is why lengths are reduced by
        ' one when the leftmost group is taken. For example, 1500000 gives " 1500000", so
        ' Posicion(1) is "000", Posicion(2) is "500" and Posicion(3) is "1".
        Select Case cantidad
            Case Is < 1000
                Grupo = 1
                Posicion(1) = Right(Str(cantidad), Len(Str(cantidad)) - 1)
            Case Is < 1000000
                Grupo = 2
                If cantidad >= 1000 And cantidad < 10000 Then
                    Posicion(1) = Right(Right(Str(cantidad), Len(Str(cantidad))), 3) 'cantidad de 3 digitos
                    Posicion(2) = Left(Right(Str(cantidad), Len(Str(cantidad)) - 1), 1) 'cantidad de 1 dígito
                ElseIf cantidad >= 10000 And cantidad < 100000 Then
                    Posicion(1) = Right(Right(Str(cantidad), Len(Str(cantidad))), 3) 'cantidad de 3 digitos
                    Posicion(2) = Left(Right(Str(cantidad), Len(Str(cantidad)) - 1), 2) 'cantidad de 2 dígito
                Else
                    Posicion(1) = Right(Right(Str(cantidad), Len(Str(cantidad))), 3) 'cantidad de 3 digitos
                    Posicion(2) = Left(Right(Str(cantidad), Len(Str(cantidad)) - 1), 3) 'cantidad de 3 dígito
                End If
            Case Is < 1000000000
                Grupo = 3
                ' Groups are counted from the right, whatever the number of digits; the millions
                ' group takes the digits left over after the leading space.
                Posicion(1) = Right(Right(Str(cantidad), Len(Str(cantidad))), 3)
                Posicion(2) = Mid(Right(Str(cantidad), Len(Str(cantidad))), Len(Str(cantidad)) - 5, 3)
                Posicion(3) = Left(Right(Str(cantidad), Len(Str(cantidad)) - 1), Len(Str(cantidad)) - 7)
            Case Is < 1000000000000
                Grupo = 4
                Posicion(1) = Right(Right(Str(cantidad), Len(Str(cantidad))), 3)
                Posicion(2) = Mid(Right(Str(cantidad), Len(Str(cantidad))), Len(Str(cantidad)) - 5, 3)
                Posicion(3) = Mid(Right(Str(cantidad), Len(Str(cantidad))), Len(Str(cantidad)) - 8, 3)
                Posicion(4) = Left(Right(Str(cantidad), Len(Str(cantidad)) - 1), Len(Str(cantidad)) - 10)
        End Select

        NumeroPalabras = 1
        ' Groups that are all zeros are skipped, suffix included. For 1500000 the loop builds " UN
        ' MILLONES QUINIENTOS MIL", and group 1 adds nothing.
        Do While Grupo > 0
            cantidad = Val(Posicion(Grupo))

            If cantidad = 0 Then
                Grupo -= 1
            Else
                If cantidad = 100 Then
                    texto = texto & " CIEN" & Moneda(Grupo)
                    Grupo -= 1

                Else
                    If cantidad > 99 Then
                        texto &= Centenas(Val(Left(Posicion(Grupo), 1)))
                    End If
                    ' The last two digits decide the form. "00" adds only the scale, values under
                    ' 30 come from Unidades, and higher values take a tens word plus " Y" and a
                    ' unit when the unit is not 0. For example, 34 becomes " TREINTA Y CUATRO".
                    Dim ObtenerDecena As String = Right(Posicion(Grupo), 2)
                    If ObtenerDecena = "00" Then
                        texto &= Moneda(Grupo)
                        Grupo -= 1
                    ElseIf Val(ObtenerDecena) < 30 Then
                        texto = texto & Unidades(Val(ObtenerDecena)) & Moneda(Grupo)
                        Grupo -= 1
                    Else
                        texto &= Decenas(Val(Left(ObtenerDecena, 1)))
                        ObtenerDecena = Right(ObtenerDecena, 1)
                        If ObtenerDecena = "0" Then
                            texto &= Moneda(Grupo)
                        Else
                            texto = texto & " Y" & Unidades(Val(ObtenerDecena)) & Moneda(Grupo)
                        End If
                        Grupo -= 1
                    End If
                End If
            End If
        Loop

        ' Handles whole-text cases that would otherwise read wrongly. Exactly 1000 becomes "MIL
        ' PESOS", and exactly 1000000 becomes "UN MILLON DE PESOS".
        If Not bCantidadNegativa Then
            If texto = " UN MIL" Then
                texto = "MIL" & Moneda(1)
            ElseIf texto = " UN MILLONES" Then
                texto = "UN MILLON DE" & Moneda(1)
            Else
                If Left(texto, 7) = " UN MIL" And Not Left(texto, 8) = " UN MILL" Then
                End If
            End If
        Else
            If texto = "MENOS UN MIL" Then
                texto = "MENOS MIL" & Moneda(1)
            ElseIf texto = "MENOS UN MILLONES" Then
                texto = "MENOS UN MILLON DE" & Moneda(1)
            ElseIf Left(texto, 12) = "MENOS UN MIL" And Not Left(texto, 13) = "MENOS UN MILL" Then
                ' "MENOS UN MIL ..." loses its " UN" by keeping the first five characters and
                ' continuing from the ninth, which gives "MENOS MIL ...".
                texto = Left(texto, 5) & Mid(texto, 9)
            End If
        End If

        ' Round millions take " DE" before the currency. For example, 2000000 gives " DOS MILLONES
        ' DE PESOS".
        If Right(texto, 8) = "MILLONES" Then
            texto = texto & " DE" & Moneda(1)
        End If

        ' Adds PESOS whenever the text does not already end with it, for example after "
        ' QUINIENTOS MIL".
        If Right(texto, Len(Moneda(1))) <> Moneda(1) Then
            texto &= Moneda(1)
        End If

        ' Changes the plural to the singular after UN by joining the first ten characters, " UN
        ' MILLON", with the text after MILLONES. For 1500000 the result is " UN MILLON QUINIENTOS
        ' MIL PESOS".
        If Left(texto, 12) = " UN MILLONES" Then
            texto = Left(texto, 10) & Mid(texto, 13)
        End If

        ' Adding 1000 before Str keeps two digits for the cents. For example, 7 becomes " 1007"
        ' and then "07".
        Return (texto & " " & Right(Str(Centimos + 1000), 2) & "/100 M.N.")
    End Function

    ''' <summary>
    ''' Only Error severity clears the flag, so warnings never affect what ComprobanteValido
    ''' returns.
    ''' </summary>
    Private Sub validacionEsquemaEventHandler(ByVal sender As Object, ByVal e As ValidationEventArgs)
        If e.Severity = XmlSeverityType.Error Then
            cValido = False
        End If
    End Sub
End Class
