' Models a CFDI version 3 comprobante as a class that XmlSerializer maps to the Comprobante
' element. Callers fill the properties, and fnObtenerCadenaOriginal builds the pipe-delimited
' original string only after fnValidarComprobante accepts the required fields.
' fnComprobanteATextoXml serializes the object and gives every known element the cfdi prefix and
' the root a schemaLocation; GuardaComprobanteXml and the parameterless ComprobanteValido both
' start from that text. Schema validation results travel through the CVALIDO field, which the
' validation handler clears. fnCargarComprobante and fnCargarComprobanteXml rebuild an object from
' a file or from text, and fnCantidadALetras spells an amount in Spanish words.
Imports System.IO
Imports System.Text
Imports System.Xml
Imports System.Xml.Schema
Imports System.Xml.Serialization
Imports System.Runtime.InteropServices
Imports SyteTia.ServicioTimbrado
''' <summary>
''' The XmlRoot attribute fixes the element name and namespace that serialization writes and
''' deserialization expects, so a document whose root differs makes Deserialize throw. ComVisible
''' with a fixed Guid exposes the class to COM callers. Both COM creation and XmlSerializer rely on
''' the implicit public parameterless constructor.
''' </summary>
<XmlRootAttribute("Comprobante", [Namespace]:="http://www.sat.gob.mx/cfd/3")> <Guid("79705E44-3ED7-42eb-83E3-EFF549D73D16")> <ComVisible(True)> Public Class ComproBanteCFDI
    ''' <summary>
    ''' This prefix is given to every element of the comprobante namespace in fnComprobanteATextoXml
    ''' and GuardaComprobanteXml, and it is the alias in their XPath queries. Those query strings
    ''' spell cfdi literally, so this value and the query strings must stay equal.
    ''' </summary>
    Dim prefix As String = "cfdi"
    ''' <summary>
    ''' Each ComprobanteValido call sets it to True before reading, and the validation handler sets
    ''' it to False on a schema error.
    ''' </summary>
    Dim CVALIDO As Boolean = True

    ''' <summary>
    ''' Defaults to 3.0, so a new object already passes the version check in fnValidarComprobante
    ''' and writes that value as the first field of the original string.
    ''' </summary>
    Private lversion As String = "3.0"
    <XmlAttribute()> _
    Public Property version() As String
        Get
            Return lversion
        End Get
        Set(ByVal value As String)
            lversion = value
        End Set
    End Property

    Private lserie As String
    <XmlAttribute()> _
    Public Property serie() As String
        Get
            Return lserie
        End Get
        Set(ByVal value As String)
            lserie = value
        End Set
    End Property

    Private lFolio As String
    <XmlAttribute()> _
    Public Property folio() As String
        Get
            Return lFolio
        End Get
        Set(ByVal value As String)
            lFolio = value
        End Set
    End Property

    ''' <summary>
    ''' Initialised from the current time. VB converts the DateTime to text before
    ''' fnRegresaFechaFormateada parses it back, so a new comprobante carries its creation moment in
    ''' the yyyy-MM-ddTHH:mm:ss form.
    ''' </summary>
    Private lfecha As String = fnRegresaFechaFormateada(DateTime.Now)
    <XmlAttribute()> _
    Public Property fecha() As String
        Get
            ' The value is formatted again on read. Stored text is already in that form and parses
            ' to the same moment, so it comes back unchanged; an empty stored value comes back
            ' empty because TryParse fails on it.
            Return fnRegresaFechaFormateada(lfecha)
        End Get
        Set(ByVal value As String)
            ' Any text DateTime.TryParse accepts is normalised on the way in; for example, a value
            ' with a space between date and time gains the literal T. Text it rejects is stored as
            ' an empty string, and fnValidarComprobante does not check fecha.
            lfecha = fnRegresaFechaFormateada(value)
        End Set
    End Property
    Private lsello As String
    <XmlAttribute()> _
    Public Property sello() As String
        Get
            Return lsello
        End Get
        Set(ByVal value As String)
            lsello = value
        End Set
    End Property

    Private lFormaDePago As String
    <XmlAttribute()> _
    Public Property formaDePago() As String
        Get
            Return lFormaPago
        End Get
        Set(ByVal value As String)
            lFormaPago = value
        End Set
    End Property

    Private lNoCertificado As String
    <XmlAttribute()> _
    Public Property noCertificado() As String
        Get
            Return lNoCertificado
        End Get
        Set(ByVal value As String)
            lNoCertificado = value
        End Set
    End Property

    Private lCertificado As String
    <XmlAttribute()> _
    Public Property certificado() As String
        Get
            Return lCertificado
        End Get
        Set(ByVal value As String)
            lCertificado = value
        End Set
    End Property
    Private lCondicionesDePago As String
    <XmlAttribute()> _
    Public Property condicionesDePago() As String
        Get
            Return lCondicionesDePago
        End Get
        Set(ByVal value As String)
            lCondicionesDePago = value
        End Set
    End Property

    Private lSubtotal As Decimal
    <XmlAttribute()> _
    Public Property subTotal() As Decimal
        Get
            ' Format rounds to four decimals and returns text, which is converted back to Decimal
            ' and keeps the four-digit scale. A subtotal of 5 reads back as 5.0000 and 12.345678
            ' as 12.3457, and ToString in the original string shows those digits.
            Return Format(lSubtotal, "#########0.0000")
        End Get
        Set(ByVal value As Decimal)
            ' Rounding is also applied on write, so the stored value never has more than four
            ' decimals; descuento and total use the same pattern.
            lSubtotal = Format(value, "#########0.0000")
        End Set
    End Property

    Private lespecificaDescuento As Boolean
    ''' <summary>
    ''' XmlSerializer treats a Boolean property named after another property plus Specified as the
    ''' switch for writing that attribute, and XmlIgnore keeps the flag itself out of the XML. The
    ''' flag stays False until descuento is assigned, so by default the attribute is omitted.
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
    Private lespecificaMotivoDescuento As Boolean
    <XmlIgnore()> _
    Public Property motivoDescuentoSpecified() As Boolean
        Get
            Return lespecificaMotivoDescuento
        End Get
        Set(ByVal value As Boolean)
            lespecificaMotivoDescuento = value
        End Set
    End Property
    Private ldescuento As Decimal
    <XmlAttribute()> _
    Public Property descuento() As Decimal
        Get
            Return Format(ldescuento, "##########0.0000")
        End Get
        Set(ByVal value As Decimal)
            ' Assigning any discount, including zero, turns on the descuento attribute in the
            ' serialized XML; the original string still leaves a zero discount out.
            descuentoSpecified = True
            ldescuento = Format(value, "##########0.0000")
        End Set
    End Property

    Private lmotivodescuento As String
    <XmlAttribute()> _
    Public Property motivoDescuento() As String
        Get
            Return lmotivodescuento
        End Get
        Set(ByVal value As String)
            ' The same rule applies to motivoDescuento: the attribute becomes eligible for output
            ' once the property has been assigned.
            motivoDescuentoSpecified = True
            lmotivodescuento = value
        End Set
    End Property

    Private lTipoCambio As String
    <XmlAttribute()> _
    Public Property TipoCambio() As String
        Get
            Return lTipoCambio
        End Get
        Set(ByVal Value As String)
            lTipoCambio = Value
        End Set
    End Property

    Private lmoneda As String
    <XmlAttribute()> _
    Public Property Moneda() As String
        Get
            Return lmoneda
        End Get
        Set(ByVal value As String)
            lmoneda = value
        End Set
    End Property

    Private lFormaPago As String
    Private lTotal As Decimal
    <XmlAttribute()> _
    Public Property total() As Decimal
        Get
            Return Format(ltotal, "##########0.0000")
        End Get
        Set(ByVal value As Decimal)
            ltotal = Format(value, "##########0.0000")
        End Set
    End Property

    ''' <summary>
    ''' The type is stored as an enumeration; the string property below maps it to and from the
    ''' lowercase names the XML uses.
    ''' </summary>
    Private ltipoComprobante As TipoComprobantes.ETiposComprobante
    <XmlAttribute()> _
 Public Property tipoDeComprobante() As String
        Get
            ' Only the three listed members produce text. Any other stored value falls through, so
            ' the getter returns Nothing, which fnValidarComprobante rejects.
            Select Case ltipoComprobante
                Case TipoComprobantes.ETiposComprobante.Egreso
                    Return "egreso"
                Case TipoComprobantes.ETiposComprobante.Ingreso
                    Return "ingreso"
                Case TipoComprobantes.ETiposComprobante.Traslado
                    Return "traslado"
            End Select
        End Get
        Set(ByVal value As String)
            ' Matching ignores case. Values other than ingreso, egreso or traslado leave the
            ' stored type unchanged.
            Dim tipo As String = value.ToLower
            If tipo = "ingreso" Then
                ltipoComprobante = TipoComprobantes.ETiposComprobante.Ingreso
            ElseIf tipo = "egreso" Then
                ltipoComprobante = TipoComprobantes.ETiposComprobante.Egreso
            ElseIf tipo = "traslado" Then
                ltipoComprobante = TipoComprobantes.ETiposComprobante.Traslado
            End If
        End Set
    End Property

    ''aqui poner el nodo emisor contenido en cfdi.xsd

    Dim lEmisor As New Emisor
    <XmlElement(ElementName:="Emisor")> _
    Public Overridable Property Emisor() As Emisor
        Get
            Return lEmisor
        End Get
        Set(ByVal value As Emisor)
            lEmisor = value
        End Set
    End Property
    Dim lreceptor As New Receptor
    <XmlElement(ElementName:="Receptor")> _
    Public Property Receptor() As Receptor
        Get
            Return lreceptor
        End Get
        Set(ByVal value As Receptor)
            lreceptor = value
        End Set
    End Property

    ''' <summary>
    ''' Backing list for the line items. It starts empty, and fnValidarComprobante requires at least
    ''' one entry.
    ''' </summary>
    Dim lconceptos As New List(Of Concepto)
    ''' <summary>
    ''' This property has no XmlElement attribute, so XmlSerializer writes the array as a Conceptos
    ''' wrapper element with one child per item. fnComprobanteATextoXml walks exactly that shape
    ''' when it prefixes each concept and its children.
    ''' </summary>
    Public Property Conceptos() As Concepto()
        Get
            If lconceptos IsNot Nothing Then
                ' Returns a new array on each call, so replacing entries in it does not change the
                ' stored list; to change the items, assign a whole array.
                Return lconceptos.ToArray
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal value As Concepto())
            ' Copies the given array into a fresh list; passing Nothing makes the List constructor
            ' throw ArgumentNullException.
            lconceptos = New List(Of Concepto)(value)
        End Set
    End Property

    Dim limpuestos As New Impuestos
    <XmlElement(ElementName:="Impuestos")> _
    Public Property Impuestos() As Impuestos
        Get
            Return limpuestos
        End Get
        Set(ByVal value As Impuestos)
            limpuestos = value
        End Set
    End Property

    ''' <summary>
    ''' Stays Nothing until AdjuntarComplementoTimbreFiscal or a caller sets it, and XmlSerializer
    ''' writes no element for a Nothing value. Addenda below behaves the same way with
    ''' AdjuntarAddenda.
    ''' </summary>
    Dim lcomplemento As Complemento
    <XmlElement(ElementName:="Complemento")> _
    Public Property Complemento() As Complemento
        Get
            Return lcomplemento
        End Get
        Set(ByVal value As Complemento)
            lcomplemento = value
        End Set
    End Property

    Dim lAddenda As Addenda
    <XmlElement()> _
    Public Property Addenda() As Addenda
        Get
            Return lAddenda
        End Get
        Set(ByVal value As Addenda)
            lAddenda = value
        End Set
    End Property

    ''' <summary>
    ''' When DateTime.TryParse accepts the input under the current culture, returns it as
    ''' yyyy-MM-ddTHH:mm:ss with the T written literally. Otherwise, including for Nothing or empty
    ''' input, returns an empty string.
    ''' </summary>
    Protected Function fnRegresaFechaFormateada(ByVal fecha As String) As String
        Dim Fechaconv As DateTime = DateTime.Now
        Dim fechavalida As String = ""
        If DateTime.TryParse(fecha, Fechaconv) Then
            fechavalida = Format(Fechaconv, "yyyy-MM-ddTHH:mm:ss")
        End If
        Return fechavalida
    End Function


    ''' <summary>
    ''' Builds the original string by writing each field followed by a pipe. The string opens with
    ''' two pipes and gets one more pipe at the end, so it also closes with two. The order is fixed:
    ''' comprobante attributes, issuer, issue place, receiver, line items, retentions, then
    ''' transfers; reordering these appends changes the resulting string.
    ''' </summary>
    Public Function fnObtenerCadenaOriginal() As String
        Try
            ' Nothing is built unless fnValidarComprobante passes, so an incomplete comprobante
            ' yields an empty string rather than an exception.
            If fnValidarComprobante() Then
                Dim Concepto As Concepto
                Dim cadena As New Text.StringBuilder
                cadena.Append("||")
                cadena.Append(version & "|")
                cadena.Append(fecha & "|")
                cadena.Append(Me.tipoDeComprobante & "|")
                cadena.Append(Me.formaDePago & "|")
                ' Optional values are appended only when non-empty, so an absent field leaves no
                ' empty slot. Required values such as formaDePago are appended unconditionally,
                ' because validation has already ensured they are present.
                If Not String.IsNullOrEmpty(Me.condicionesDePago) Then
                    cadena.Append(Me.condicionesDePago & "|")
                End If
                cadena.Append(Me.subTotal.ToString & "|")
                ' Only a non-zero discount enters the string: descuento 0 adds nothing, while 10
                ' adds 10.0000| because of the four-decimal rounding in the property.
                If Not String.IsNullOrEmpty(Me.descuento.ToString) And Me.descuento <> 0 Then
                    cadena.Append(Me.descuento.ToString & "|")
                End If
                If Not String.IsNullOrEmpty(Me.TipoCambio) Then
                    cadena.Append(Me.TipoCambio & "|")
                End If
                If Not String.IsNullOrEmpty(Me.Moneda) Then
                    cadena.Append(Me.Moneda & "|")
                End If
                cadena.Append(Me.total.ToString & "|")
                ' Issuer rfc, nombre and the fiscal address follow. In the address, noExterior,
                ' colonia and localidad are optional, while calle, municipio, estado, pais and
                ' codigoPostal are always written.
                cadena.Append(lEmisor.rfc & "|")
                cadena.Append(lEmisor.nombre & "|")
                cadena.Append(lEmisor.DomicilioFiscal.calle & "|")
                If Not String.IsNullOrEmpty(lEmisor.DomicilioFiscal.noExterior) Then
                    cadena.Append(lEmisor.DomicilioFiscal.noExterior & "|")
                End If
                If Not String.IsNullOrEmpty(lEmisor.DomicilioFiscal.colonia) Then
                    cadena.Append(lEmisor.DomicilioFiscal.colonia & "|")
                End If
                If Not String.IsNullOrEmpty(lEmisor.DomicilioFiscal.localidad) Then
                    cadena.Append(lEmisor.DomicilioFiscal.localidad & "|")
                End If
                cadena.Append(lEmisor.DomicilioFiscal.municipio & "|")
                cadena.Append(lEmisor.DomicilioFiscal.estado & "|")
                cadena.Append(lEmisor.DomicilioFiscal.pais & "|")
                cadena.Append(lEmisor.DomicilioFiscal.codigoPostal & "|")
                ' The issue-place address is written only when ExpedidoEn exists. Here only calle
                ' and pais are unconditional, although validation also requires municipio, estado
                ' and codigoPostal.
                If lEmisor.ExpedidoEn IsNot Nothing Then
                    cadena.Append(lEmisor.ExpedidoEn.calle & "|")
                    If Not String.IsNullOrEmpty(lEmisor.ExpedidoEn.noExterior) Then
                        cadena.Append(lEmisor.ExpedidoEn.noExterior & "|")
                    End If
                    If Not String.IsNullOrEmpty(lEmisor.ExpedidoEn.colonia) Then
                        cadena.Append(lEmisor.ExpedidoEn.colonia & "|")
                    End If
                    If Not String.IsNullOrEmpty(lEmisor.ExpedidoEn.localidad) Then
                        cadena.Append(lEmisor.ExpedidoEn.localidad & "|")
                    End If
                    If Not String.IsNullOrEmpty(lEmisor.ExpedidoEn.municipio) Then
                        cadena.Append(lEmisor.ExpedidoEn.municipio & "|")
                    End If
                    If Not String.IsNullOrEmpty(lEmisor.ExpedidoEn.estado) Then
                        cadena.Append(lEmisor.ExpedidoEn.estado & "|")
                    End If
                    cadena.Append(lEmisor.ExpedidoEn.pais & "|")
                    If Not String.IsNullOrEmpty(lEmisor.ExpedidoEn.codigoPostal) Then
                        cadena.Append(lEmisor.ExpedidoEn.codigoPostal & "|")
                    End If
                End If
                ' Receiver rfc and nombre are always written, and every part of the receiver
                ' address except pais is optional. If Receptor or its Domicilio is Nothing, the
                ' outer Catch rethrows the resulting NullReferenceException wrapped in the
                ' original-string error.
                cadena.Append(Me.Receptor.rfc + "|")
                cadena.Append(Me.Receptor.nombre + "|")
                If Not String.IsNullOrEmpty(Me.Receptor.Domicilio.calle) Then
                    cadena.Append(Me.Receptor.Domicilio.calle + "|")
                End If
                If Not String.IsNullOrEmpty(Me.Receptor.Domicilio.noExterior) Then
                    cadena.Append(Me.Receptor.Domicilio.noExterior + "|")
                End If
                If Not String.IsNullOrEmpty(Me.Receptor.Domicilio.colonia) Then
                    cadena.Append(Me.Receptor.Domicilio.colonia + "|")
                End If
                If Not String.IsNullOrEmpty(Me.Receptor.Domicilio.localidad) Then
                    cadena.Append(Me.Receptor.Domicilio.localidad + "|")
                End If
                If Not String.IsNullOrEmpty(Me.Receptor.Domicilio.municipio) Then
                    cadena.Append(Me.Receptor.Domicilio.municipio + "|")
                End If
                If Not String.IsNullOrEmpty(Me.Receptor.Domicilio.estado) Then
                    cadena.Append(Me.Receptor.Domicilio.estado + "|")
                End If
                cadena.Append(Me.Receptor.Domicilio.pais + "|")
                If Not String.IsNullOrEmpty(Me.Receptor.Domicilio.codigoPostal) Then
                    cadena.Append(Me.Receptor.Domicilio.codigoPostal + "|")
                End If

                ' Each line item adds cantidad, the optional unidad and noIdentificacion, then
                ' descripcion, valorUnitario and importe. fnValidarComprobante requires unidad, so
                ' in practice its branch always appends.
                For Each Concepto In Me.Conceptos
                    cadena.Append(Concepto.cantidad.ToString & "|")
                    If Not String.IsNullOrEmpty(Concepto.unidad) Then
                        cadena.Append(Concepto.unidad & "|")
                    End If
                    If Not String.IsNullOrEmpty(Concepto.noIdentificacion) Then
                        cadena.Append(Concepto.noIdentificacion & "|")
                    End If
                    cadena.Append(Concepto.descripcion & "|")
                    cadena.Append(Concepto.valorUnitario.ToString & "|")
                    cadena.Append(Concepto.importe.ToString & "|")
                    ' Customs data, when present, adds numero, fecha and aduana in that order;
                    ' validation has already checked all three are non-empty.
                    If Concepto.InformacionAduanera IsNot Nothing Then
                        With Concepto.InformacionAduanera
                            cadena.Append(.numero & "|")
                            cadena.Append(.fecha & "|")
                            cadena.Append(.aduana & "|")
                        End With
                    End If
                Next
                ' Each tax section runs inside its own Try with an empty Catch. If Impuestos or
                ' its Retenciones array is Nothing, reading Length throws and the section is
                ' skipped; fields appended before a failure stay in the string.
                Try
                    Dim reten As Retencion
                    Dim EscribirRetencionImpuestos As Boolean = False
                    If Me.Impuestos.Retenciones.Length > 0 Then
                        EscribirRetencionImpuestos = True
                        For Each reten In Me.Impuestos.Retenciones
                            cadena.Append(reten.impuesto & "|")
                            cadena.Append(reten.importe.ToString & "|")
                        Next
                        ' The retained total is appended only when its Specified flag is set and
                        ' at least one retention was written. With no retentions it is left out
                        ' even if the flag is on.
                        If Me.Impuestos.TotalImpuestosRetenidosSpecified Then
                            If EscribirRetencionImpuestos Then
                                cadena.Append(Me.Impuestos.totalImpuestosRetenidos.ToString & "|")
                            End If
                        End If
                    End If
                Catch ex As Exception
                End Try

                ' Transfers follow the same pattern: impuesto, tasa and importe for each entry,
                ' then the transferred total when its Specified flag is set.
                Try
                    If Me.Impuestos.Traslados.Length > 0 Then
                        Dim traslado As Traslado
                        Dim EscribirRetencionImpuestos As Boolean = False
                        EscribirRetencionImpuestos = True
                        For Each traslado In Me.Impuestos.Traslados
                            cadena.Append(traslado.impuesto & "|")
                            cadena.Append(traslado.tasa.ToString & "|")
                            cadena.Append(traslado.importe.ToString & "|")
                        Next
                        If Me.Impuestos.TotalImpuestosTrasladadosSpecified Then
                            cadena.Append(Me.Impuestos.totalImpuestosTrasladados.ToString & "|")
                        End If
                    End If
                Catch ex As Exception
                End Try
                ' This closing pipe makes the string end with a double pipe. For example, a
                ' comprobante with version 3.0 starts ||3.0| and ends with || after the last
                ' written field.
                cadena.Append("|")
                Return cadena.ToString
            Else
                Return ""
            End If
        Catch ex As Exception
            ' Any other failure, such as a Nothing address object, is rethrown with this message
            ' and the original exception as InnerException.
            Throw New Exception("error al generar la cadena original", ex)
        End Try
    End Function

    ''' <summary>
    ''' Checks that the fields the original string treats as required are present, returning False
    ''' at the first missing one. It is Overridable, so a subclass can change the rules that gate
    ''' fnObtenerCadenaOriginal.
    ''' </summary>
    Protected Overridable Function fnValidarComprobante() As Boolean
        Try
            If String.IsNullOrEmpty(Me.version) Then Return False
            If String.IsNullOrEmpty(Me.folio) Then Return False
            If String.IsNullOrEmpty(Me.formaDePago) Then Return False
            If String.IsNullOrEmpty(Me.tipoDeComprobante) Then Return False
            ' Amounts are compared with zero, so a zero subtotal or total counts as missing even
            ' when it was set explicitly.
            If Me.subTotal = 0 Then Return False
            If Me.total = 0 Then Return False
            If String.IsNullOrEmpty(Me.Emisor.rfc) Then Return False
            If String.IsNullOrEmpty(Me.Emisor.nombre) Then Return False
            If String.IsNullOrEmpty(Me.Emisor.DomicilioFiscal.calle) Then Return False
            If String.IsNullOrEmpty(Me.Emisor.DomicilioFiscal.municipio) Then Return False
            If String.IsNullOrEmpty(Me.Emisor.DomicilioFiscal.estado) Then Return False
            If String.IsNullOrEmpty(Me.Emisor.DomicilioFiscal.pais) Then Return False
            If String.IsNullOrEmpty(Me.Emisor.DomicilioFiscal.codigoPostal) Then Return False
            ' The issue-place address is checked only when ExpedidoEn exists; in that case calle,
            ' municipio, estado, pais and codigoPostal are all required.
            If lEmisor.ExpedidoEn IsNot Nothing Then
                If String.IsNullOrEmpty(Me.Emisor.ExpedidoEn.calle) Then Return False
                If String.IsNullOrEmpty(Me.Emisor.ExpedidoEn.municipio) Then Return False
                If String.IsNullOrEmpty(Me.Emisor.ExpedidoEn.estado) Then Return False
                If String.IsNullOrEmpty(Me.Emisor.ExpedidoEn.pais) Then Return False
                If String.IsNullOrEmpty(Me.Emisor.ExpedidoEn.codigoPostal) Then Return False
            End If
            ' At least one line item is needed. Each item must have non-zero cantidad,
            ' valorUnitario and importe, plus non-empty unidad and descripcion.
            If Me.lconceptos.Count = 0 Then Return False
            For Each Concepto In Me.Conceptos
                If Convert.ToDouble(Concepto.cantidad) = 0 Then Return False
                If String.IsNullOrEmpty(Concepto.unidad) Then Return False
                If String.IsNullOrEmpty(Concepto.descripcion) Then Return False
                If Concepto.valorUnitario = 0 Then Return False
                If Concepto.importe = 0 Then Return False
                If Concepto.InformacionAduanera IsNot Nothing Then
                    With Concepto.InformacionAduanera
                        If String.IsNullOrEmpty(Concepto.InformacionAduanera.numero) Then Return False
                        If String.IsNullOrEmpty(Concepto.InformacionAduanera.fecha) Then Return False
                        If String.IsNullOrEmpty(Concepto.InformacionAduanera.aduana) Then Return False
                    End With
                End If
            Next
            ' Reaching this line means every check passed. An exception instead falls into the
            ' empty Catch, and the function ends without a Return, which in VB yields False.
            Return True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Writes the given comprobante, which need not be Me, to the file at ruta. It takes the
    ''' already prefixed text from fnComprobanteATextoXml, loads it again and repeats the prefix
    ''' pass with this instance's prefix before saving. Any failure, from the serializer or the file
    ''' system, is rethrown with a generic message.
    ''' </summary>
    Sub GuardaComprobanteXml(ByVal ruta As String, ByVal comprobante As ComproBanteCFDI)

        Try
            Dim strcomprobante As String = comprobante.fnComprobanteATextoXml(comprobante)
            Dim xcomproba As New XmlDocument
            xcomproba.LoadXml(strcomprobante)
            xcomproba.DocumentElement.Attributes.Remove(xcomproba.DocumentElement.Attributes("xmlns"))
            Dim xmlnsm As New XmlNamespaceManager(xcomproba.NameTable)
            xmlnsm.AddNamespace(prefix, "http://www.sat.gob.mx/cfd/3")
            Dim xemisor As XmlNode
            xemisor = xcomproba.DocumentElement.SelectSingleNode("cfdi:Emisor", xmlnsm)
            If xemisor IsNot Nothing Then
                xemisor.Prefix = Me.prefix
                Dim xdomicilioFisca As XmlNode
                xdomicilioFisca = xemisor.SelectSingleNode("cfdi:DomicilioFiscal", xmlnsm)
                If xdomicilioFisca IsNot Nothing Then
                    xdomicilioFisca.Prefix = Me.prefix
                End If

                Dim xexpedidoEn As XmlNode
                xexpedidoEn = xemisor.SelectSingleNode("cfdi:ExpedidoEn", xmlnsm)

                If xexpedidoEn IsNot Nothing Then
                    xexpedidoEn.Prefix = Me.prefix
                End If
            End If
            Dim xReceptor As XmlNode
            xReceptor = xcomproba.DocumentElement.SelectSingleNode("cfdi:Receptor", xmlnsm)
            If xReceptor IsNot Nothing Then
                xReceptor.Prefix = Me.prefix
                Dim xdomicilio As XmlNode
                xdomicilio = xReceptor.SelectSingleNode("cfdi:Domicilio", xmlnsm)
                If xdomicilio IsNot Nothing Then
                    xdomicilio.Prefix = Me.prefix
                End If
            End If
            Dim xConceptos As XmlNode
            xConceptos = xcomproba.DocumentElement.SelectSingleNode("cfdi:Conceptos", xmlnsm)
            If xConceptos IsNot Nothing Then
                xConceptos.Prefix = Me.prefix
                For Each xconcepto As XmlNode In xConceptos.ChildNodes
                    xconcepto.Prefix = Me.prefix
                    If xconcepto.HasChildNodes Then
                        For Each xciadu As XmlNode In xconcepto.ChildNodes
                            xciadu.Prefix = Me.prefix
                        Next
                    End If
                Next
            End If
            Dim ximpuestos As XmlNode
            ximpuestos = xcomproba.DocumentElement.SelectSingleNode("cfdi:Impuestos", xmlnsm)
            If ximpuestos IsNot Nothing Then
                ximpuestos.Prefix = Me.prefix
                Dim xRetenciones As XmlNode
                xRetenciones = ximpuestos.SelectSingleNode("cfdi:Retenciones", xmlnsm)
                If xRetenciones IsNot Nothing Then
                    xRetenciones.Prefix = Me.prefix
                    If xRetenciones.HasChildNodes Then
                        For Each xretencion As XmlNode In xRetenciones.ChildNodes
                            xretencion.Prefix = Me.prefix
                        Next
                    End If
                End If

                Dim xTraslados As XmlNode
                xTraslados = ximpuestos.SelectSingleNode("cfdi:Traslados", xmlnsm)
                If xTraslados IsNot Nothing Then
                    xTraslados.Prefix = Me.prefix
                    If xTraslados.HasChildNodes Then
                        For Each xtraslado As XmlNode In xTraslados.ChildNodes
                            xtraslado.Prefix = Me.prefix
                        Next
                    End If
                End If
            End If

            Dim xcomplemento As XmlNode
            xcomplemento = xcomproba.DocumentElement.SelectSingleNode("cfdi:Complemento", xmlnsm)
            ' Only the Complemento and Addenda elements themselves get the prefix. Their content
            ' keeps its own names and namespaces, so the tfd-prefixed stamp is left untouched.
            If xcomplemento IsNot Nothing Then
                xcomplemento.Prefix = Me.prefix
            End If
            Dim xaddenda As XmlNode
            xaddenda = xcomproba.DocumentElement.SelectSingleNode("cfdi:Addenda", xmlnsm)
            If xaddenda IsNot Nothing Then
                xaddenda.Prefix = Me.prefix
            End If
            'Agregando schemaLocation
            xcomproba.DocumentElement.Prefix = Me.prefix
            ' Append with an attribute name already present replaces the existing schemaLocation
            ' instead of adding a second one, so repeating this step on text from
            ' fnComprobanteATextoXml leaves a single attribute.
            xcomproba.DocumentElement.Attributes.Append(xcomproba.CreateAttribute("xsi", "schemaLocation", "http://www.w3.org/2001/XMLSchema-instance"))
            xcomproba.DocumentElement.Attributes("xsi:schemaLocation").Value = "http://www.sat.gob.mx/cfd/3 http://www.sat.gob.mx/sitio_internet/cfd/3/cfdv3.xsd"

            ' An existing file at ruta is overwritten.
            xcomproba.Save(ruta)
        Catch ex As Exception
            Throw New Exception("error al guardar el comprobante", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Serializes the given comprobante with XmlSerializer and returns the document as text. Every
    ''' known element of the comprobante namespace gets the cfdi prefix, and the root carries an
    ''' xsi:schemaLocation for the version 3 schema. GuardaComprobanteXml and the parameterless
    ''' ComprobanteValido both consume this text.
    ''' </summary>
    Function fnComprobanteATextoXml(ByVal comprobante As ComproBanteCFDI) As String
        Dim memoryStream As New MemoryStream()
        ' The serializer honours the Specified flags and writes no element for child objects that
        ' are Nothing.
        Dim serializer As New XmlSerializer(GetType(ComproBanteCFDI))
        serializer.Serialize(memoryStream, comprobante)
        ' ToArray takes only the bytes written, not the unused zero bytes of the internal buffer.
        Dim strcomprobante As String = System.Text.UTF8Encoding.UTF8.GetString(memoryStream.ToArray)
        Dim xcomproba As New XmlDocument
        xcomproba.LoadXml(strcomprobante)
        ' XmlSerializer declares the comprobante namespace as the default on the root. Removing
        ' that declaration attribute does not change the namespace of any node, so the queries
        ' below still find elements through the cfdi alias. Each element that later gets the
        ' prefix is written as cfdi:Name with a matching declaration.
        xcomproba.DocumentElement.Attributes.Remove(xcomproba.DocumentElement.Attributes("xmlns"))
        Dim xmlnsm As New XmlNamespaceManager(xcomproba.NameTable)
        xmlnsm.AddNamespace(prefix, "http://www.sat.gob.mx/cfd/3")
        Dim xemisor As XmlNode
        ' Only the known structure is walked: the issuer with its fiscal address, issue place and
        ' regime entries; the receiver with its address; concepts with their direct children; and
        ' taxes with their retention and transfer lists. Any other element left in the namespace
        ' keeps an empty prefix.
        xemisor = xcomproba.DocumentElement.SelectSingleNode("cfdi:Emisor", xmlnsm)

        If xemisor IsNot Nothing Then
            xemisor.Prefix = Me.prefix
            Dim xdomicilioFisca As XmlNode
            xdomicilioFisca = xemisor.SelectSingleNode("cfdi:DomicilioFiscal", xmlnsm)
            If xdomicilioFisca IsNot Nothing Then
                xdomicilioFisca.Prefix = Me.prefix
            End If

            Dim xexpedidoEn As XmlNode
            xexpedidoEn = xemisor.SelectSingleNode("cfdi:ExpedidoEn", xmlnsm)

            If xexpedidoEn IsNot Nothing Then
                xexpedidoEn.Prefix = Me.prefix
            End If

            Dim xregimenEnmisor As XmlNodeList
            ' Every RegimenFiscal child of the issuer is prefixed; when there are none,
            ' SelectNodes returns an empty list and the loop does nothing.
            xregimenEnmisor = xemisor.SelectNodes("cfdi:RegimenFiscal", xmlnsm)

            If xregimenEnmisor IsNot Nothing Then
                For Each xregimen As XmlNode In xregimenEnmisor
                    xregimen.Prefix = Me.prefix
                Next
            End If
        End If

        Dim xReceptor As XmlNode
        xReceptor = xcomproba.DocumentElement.SelectSingleNode("cfdi:Receptor", xmlnsm)
        If xReceptor IsNot Nothing Then
            xReceptor.Prefix = Me.prefix
            Dim xdomicilio As XmlNode
            xdomicilio = xReceptor.SelectSingleNode("cfdi:Domicilio", xmlnsm)
            If xdomicilio IsNot Nothing Then
                xdomicilio.Prefix = Me.prefix
            End If
        End If

        Dim xConceptos As XmlNode
        xConceptos = xcomproba.DocumentElement.SelectSingleNode("cfdi:Conceptos", xmlnsm)
        If xConceptos IsNot Nothing Then
            xConceptos.Prefix = Me.prefix
            ' Each concept and each direct child of it, such as customs data, gets the prefix;
            ' deeper descendants are not visited.
            For Each xconcepto As XmlNode In xConceptos.ChildNodes
                xconcepto.Prefix = Me.prefix
                If xconcepto.HasChildNodes Then
                    For Each xciadu As XmlNode In xconcepto.ChildNodes
                        xciadu.Prefix = Me.prefix
                    Next
                End If
            Next
        End If
        Dim ximpuestos As XmlNode
        ximpuestos = xcomproba.DocumentElement.SelectSingleNode("cfdi:Impuestos", xmlnsm)
        If ximpuestos IsNot Nothing Then
            ximpuestos.Prefix = Me.prefix
            Dim xRetenciones As XmlNode
            xRetenciones = ximpuestos.SelectSingleNode("cfdi:Retenciones", xmlnsm)
            If xRetenciones IsNot Nothing Then
                xRetenciones.Prefix = Me.prefix
                If xRetenciones.HasChildNodes Then
                    For Each xretencion As XmlNode In xRetenciones.ChildNodes
                        xretencion.Prefix = Me.prefix
                    Next
                End If
            End If

            Dim xTraslados As XmlNode
            xTraslados = ximpuestos.SelectSingleNode("cfdi:Traslados", xmlnsm)
            If xTraslados IsNot Nothing Then
                xTraslados.Prefix = Me.prefix
                If xTraslados.HasChildNodes Then
                    For Each xtraslado As XmlNode In xTraslados.ChildNodes
                        xtraslado.Prefix = Me.prefix
                    Next
                End If
            End If
        End If

        Dim xcomplemento As XmlNode
        xcomplemento = xcomproba.DocumentElement.SelectSingleNode("cfdi:Complemento", xmlnsm)

        If xcomplemento IsNot Nothing Then
            xcomplemento.Prefix = Me.prefix
        End If
        Dim xaddenda As XmlNode
        xaddenda = xcomproba.DocumentElement.SelectSingleNode("cfdi:Addenda", xmlnsm)
        If xaddenda IsNot Nothing Then
            xaddenda.Prefix = Me.prefix
        End If

        'Agregando schemaLocation
        xcomproba.DocumentElement.Prefix = Me.prefix
        xcomproba.DocumentElement.Attributes.Append(xcomproba.CreateAttribute("xsi", "schemaLocation", "http://www.w3.org/2001/XMLSchema-instance"))
        xcomproba.DocumentElement.Attributes("xsi:schemaLocation").Value = "http://www.sat.gob.mx/cfd/3 http://www.sat.gob.mx/sitio_internet/cfd/3/cfdv3.xsd"
        ' InnerXml renders the modified document, so the prefixes and schemaLocation set above
        ' appear in the returned text.
        Return xcomproba.InnerXml
    End Function

    ''' <summary>
    ''' Reads a comprobante from the file at ruta. Property setters run during deserialization, so
    ''' fecha is normalised, tipoDeComprobante is mapped back to the enumeration, and a descuento
    ''' present in the file turns its Specified flag on. Errors are rethrown with a generic message.
    ''' </summary>
    Function fnCargarComprobante(ByVal ruta As String) As ComproBanteCFDI
        Try

            Dim comp As New ComproBanteCFDI
            Dim serializer As New XmlSerializer(GetType(ComproBanteCFDI))
            Dim stream As New IO.StreamReader(ruta)
            comp = CType(serializer.Deserialize(stream), ComproBanteCFDI)
            stream.Close()
            Return comp
        Catch ex As Exception
            Throw New Exception("error al cargar el comprobante", ex)
        End Try
    End Function

    ''' <summary>
    ''' Deserializes a comprobante from XML text by parsing it, saving it as prueba.xml in the
    ''' current working directory, and reading that file back. The file remains afterwards and is
    ''' overwritten on each call, and calls running at the same time share that one file.
    ''' </summary>
    Function fnCargarComprobanteXml(ByVal xml As String) As ComproBanteCFDI
        Try
            Dim comp As New ComproBanteCFDI
            Dim xmlcom As New XmlDocument
            ' With XmlResolver set to Nothing, LoadXml does not fetch external resources, such as
            ' DTDs, that the text refers to.
            xmlcom.XmlResolver = Nothing
            xmlcom.LoadXml(xml)
            xmlcom.Save("prueba.xml")
            Dim stream As New IO.FileStream("prueba.xml", IO.FileMode.Open)
            Dim serializer As New XmlSerializer(GetType(ComproBanteCFDI))
            comp = CType(serializer.Deserialize(stream), ComproBanteCFDI)

            stream.Close()
            Return comp
        Catch ex As Exception
            Throw New Exception("error al cargar el comprobante", ex)
        End Try
    End Function

    ''' <summary>
    ''' Validates an XML file against the schema. CVALIDO is reset first, the reader is driven to
    ''' the end while the handler clears the flag on each schema error, and the flag is returned. A
    ''' file that is not well-formed throws instead of returning False.
    ''' </summary>
    Public Function ComprobanteValido(ByVal ruta As String) As Boolean
        CVALIDO = True
        Dim settings As New XmlReaderSettings()
        ' cfdV3.xsd is loaded by relative path, so it resolves against the process's current
        ' directory, and Add fails when the file is absent.
        settings.Schemas.Add("http://www.sat.gob.mx/cfd/3", "cfdV3.xsd")
        settings.ValidationType = ValidationType.Schema
        ' With a handler attached, schema errors go to validacionEsquemaEventHandler instead of
        ' being thrown, which is how CVALIDO collects the result.
        AddHandler settings.ValidationEventHandler, _
           New ValidationEventHandler(AddressOf validacionEsquemaEventHandler)
        ' Create the XmlReader object.
        Dim xmlRdr As XmlReader = XmlReader.Create(ruta, settings)
        ' Parse the file.
        While xmlRdr.Read()
        End While
        ' The result is whatever the handler left in CVALIDO after the whole file has been read.
        xmlRdr.Close()
        Return CVALIDO
    End Function

    ''' <summary>
    ''' Validates this object's own serialized text with the same schema and handler, without
    ''' touching disk. The text from fnComprobanteATextoXml is cleaned, encoded into a memory
    ''' stream, and read until the closing Comprobante tag or the end of input.
    ''' </summary>
    Public Function ComprobanteValido() As Boolean
        CVALIDO = True
        Dim settings As New XmlReaderSettings()
        settings.Schemas.Add("http://www.sat.gob.mx/cfd/3", "cfdV3.xsd")
        settings.ValidationType = ValidationType.Schema
        Dim xdoc As New XmlDocument
        Dim ms As IO.MemoryStream = New IO.MemoryStream()
        ' Removes line breaks and any NUL characters before the text is validated.
        Dim strcomp As String = Replace(Replace(Replace(Me.fnComprobanteATextoXml(Me), vbCrLf, ""), Chr(0), ""), vbCr, "")
        ' ASCIIEncoding.UTF8 is the shared UTF8 encoding reached through the base Encoding class,
        ' so the bytes are UTF-8.
        Dim buf As Byte() = Text.ASCIIEncoding.UTF8.GetBytes(strcomp)
        ms.Write(buf, 0, buf.Length)

        AddHandler settings.ValidationEventHandler, _
           New ValidationEventHandler(AddressOf validacionEsquemaEventHandler)
        ' Create the XmlReader object.
        ms.Seek(0, SeekOrigin.Begin)
        ' The stream must be rewound before the reader is created, because Write left the position
        ' at the end.
        Dim xmlRdr As XmlReader = XmlReader.Create(ms, settings)
        ms.Seek(0, SeekOrigin.Begin)
        ' Parse the file.
        While Not (xmlRdr.LocalName = "Comprobante" And xmlRdr.NodeType = XmlNodeType.EndElement)
            ' LocalName ignores the cfdi prefix, so the loop stops at the root's end tag. It also
            ' stops when Read returns False at the end of input; validation errors along the way
            ' only clear CVALIDO.
            If Not xmlRdr.Read() Then Exit While
        End While

        ' As with the file overload, malformed text throws from Read instead of producing False.
        ' The flag is instance state, so two validations on one object must not overlap.
        Return CVALIDO

    End Function

    ''' <summary>
    ''' Spells an amount, negative or not, in uppercase Spanish, ending in PESOS and the cents as
    ''' NN/100 M.N. The integer part is split into three-digit groups counted from the right, with
    ''' index 1 in Grupos for the units, and the groups are spelled from the highest down. For
    ''' example, 1234.56 gives cents 56 and groups 234 and 1, producing UN MIL DOSCIENTOS TREINTA Y
    ''' CUATRO PESOS 56/100 M.N. after a leading space.
    ''' </summary>
    Protected Function fnCantidadALetras(ByVal cantidad As Double)
        Dim Centavos As Integer, look As Integer
        Dim numzeros As Integer
        Dim Literal As String, UnMiles As Boolean
        Dim Cadena As String
        Dim NumeroPalabra(29) As String, Decenas(9) As String
        Dim EnTexto(4) As String, Apoyo(9) As String
        Dim Grupos(4) As String
        NumeroPalabra(1) = " UN"
        NumeroPalabra(2) = " DOS"
        NumeroPalabra(3) = " TRES"
        NumeroPalabra(4) = " CUATRO"
        NumeroPalabra(5) = " CINCO"
        NumeroPalabra(6) = " SEIS"
        NumeroPalabra(7) = " SIETE"
        NumeroPalabra(8) = " OCHO"
        NumeroPalabra(9) = " NUEVE"
        NumeroPalabra(10) = " DIEZ"
        NumeroPalabra(11) = " ONCE"
        NumeroPalabra(12) = " DOCE"
        NumeroPalabra(13) = " TRECE"
        NumeroPalabra(14) = " CATORCE"
        NumeroPalabra(15) = " QUINCE"
        NumeroPalabra(16) = " DIECISEIS"
        NumeroPalabra(17) = " DIECISIETE"
        NumeroPalabra(18) = " DIECIOCHO"
        NumeroPalabra(19) = " DIECINUEVE"
        NumeroPalabra(20) = " VEINTE"
        NumeroPalabra(21) = " VEINTIUN"
        NumeroPalabra(22) = " VEINTIDOS"
        NumeroPalabra(23) = " VEINTITRES"
        NumeroPalabra(24) = " VEINTICUATRO"
        NumeroPalabra(25) = " VEINTICINCO"
        NumeroPalabra(26) = " VEINTISEIS"
        NumeroPalabra(27) = " VEINTISIETE"
        NumeroPalabra(28) = " VEINTIOCHO"
        NumeroPalabra(29) = " VEINTINUEVE"
        Decenas(1) = " DIEZ"
        Decenas(2) = " VEINTE"
        Decenas(3) = " TREINTA"
        Decenas(4) = " CUARENTA"
        Decenas(5) = " CINCUENTA"
        Decenas(6) = " SESENTA"
        Decenas(7) = " SETENTA"
        Decenas(8) = " OCHENTA"
        Decenas(9) = " NOVENTA"
        Apoyo(1) = " CIENTO"
        Apoyo(2) = " DOSCIENTOS"
        Apoyo(3) = " TRECIENTOS"
        Apoyo(4) = " CUATROCIENTOS"
        Apoyo(5) = " QUINIENTOS"
        Apoyo(6) = " SEISCIENTOS"
        Apoyo(7) = " SETECIENTOS"
        Apoyo(8) = " OCHOCIENTOS"
        Apoyo(9) = " NOVECIENTOS"
        EnTexto(1) = " PESOS"
        EnTexto(2) = " MIL"
        EnTexto(3) = " MILLONES"
        EnTexto(4) = " MIL"
        ' Zero is handled before any group work and returns CERO PESOS 00/100 M.N., without the
        ' leading space that other results have.
        If cantidad = 0 Then
            Return "CERO" & EnTexto(1) & " 00/100 M.N."
        End If
        ' Cents are the fraction times 100, converted to Integer with rounding; 1234.56 yields
        ' 55.99..., which rounds to 56.
        Centavos = (cantidad - Int(cantidad)) * 100
        cantidad = Int(cantidad)
        ' A negative amount starts the text with MENOS and is spelled from its absolute value;
        ' UnMiles records the sign for the clean-up step below.
        If cantidad < 0 Then
            Literal = "MENOS"
            cantidad = Math.Abs(cantidad)
            UnMiles = True
        Else
            Literal = ""
            UnMiles = False
        End If
        ' numzeros is the number of three-digit groups, and Str puts a space before a positive
        ' number, which the slicing below accounts for. An amount of 10^12 or more matches no
        ' Case, so numzeros stays 0 and only PESOS and the cents are produced.
        Select Case cantidad
            Case Is < 1000
                numzeros = 1
                ' Dropping the first character removes the sign space; for example, Str(45) has a
                ' space plus two digits, and the group becomes 45.
                Grupos(1) = Right(Str(cantidad), Len(Str(cantidad)) - 1)

            Case Is < 1000000
                numzeros = 2
                If cantidad >= 1000 And cantidad < 10000 Then
                    ' Right of the whole text keeps the last three digits. The leading group takes
                    ' one, two or three digits after the space depending on size; for example,
                    ' 56789 gives 789 and 56.
                    Grupos(1) = Right(Right(Str(cantidad), Len(Str(cantidad))), 3)
                    Grupos(2) = Left(Right(Str(cantidad), Len(Str(cantidad)) - 1), 1)
                ElseIf cantidad >= 10000 And cantidad < 100000 Then
                    Grupos(1) = Right(Right(Str(cantidad), Len(Str(cantidad))), 3)
                    Grupos(2) = Left(Right(Str(cantidad), Len(Str(cantidad)) - 1), 2)
                Else
                    Grupos(1) = Right(Right(Str(cantidad), Len(Str(cantidad))), 3)
                    Grupos(2) = Left(Right(Str(cantidad), Len(Str(cantidad)) - 1), 3)
                End If
            Case Is < 1000000000
                numzeros = 3
                ' Groups are counted from the right, whatever the number of digits; the millions
                ' group takes the digits left over after the leading space.
                Grupos(1) = Right(Right(Str(cantidad), Len(Str(cantidad))), 3)
                ' For 2500000, Str gives a space plus seven digits, so Mid from position 3 takes
                ' 500, and the millions group is the single digit 2.
                Grupos(2) = Mid(Right(Str(cantidad), Len(Str(cantidad))), Len(Str(cantidad)) - 5, 3)
                Grupos(3) = Left(Right(Str(cantidad), Len(Str(cantidad)) - 1), Len(Str(cantidad)) - 7)
            Case Is < 1000000000000.0#
                numzeros = 4
                Grupos(1) = Right(Right(Str(cantidad), Len(Str(cantidad))), 3)
                Grupos(2) = Mid(Right(Str(cantidad), Len(Str(cantidad))), Len(Str(cantidad)) - 5, 3)
                Grupos(3) = Mid(Right(Str(cantidad), Len(Str(cantidad))), Len(Str(cantidad)) - 8, 3)
                ' EnTexto(4) repeats MIL, so the fourth group is read as thousands placed before
                ' the millions group.
                Grupos(4) = Left(Right(Str(cantidad), Len(Str(cantidad)) - 1), Len(Str(cantidad)) - 10)
        End Select
        ' look never changes. The loop runs while numzeros is at least 1, and every branch lowers
        ' numzeros by one, so each group is handled once, from the highest down.
        look = 1
        While look <= numzeros

            ' cantidad is reused for the current group's value; a group of 000 adds nothing, not
            ' even its scale word.
            cantidad = Val(Grupos(numzeros))
            If cantidad = 0 Then
                numzeros = numzeros - 1
            ElseIf cantidad = 100 Then
                Literal = Literal & " CIEN" & EnTexto(numzeros)
                numzeros = numzeros - 1

            Else
                ' For 101 to 999 the hundreds digit picks the word from Apoyo, so 234 gives
                ' DOSCIENTOS, and the last two digits are spelled next.
                If cantidad > 99 Then
                    Literal = Literal & Apoyo(Val(Left(Grupos(numzeros), 1)))
                End If
                Cadena = Right(Grupos(numzeros), 2)
                If Cadena = "00" Then
                    Literal = Literal & EnTexto(numzeros)
                    numzeros = numzeros - 1
                ElseIf Val(Cadena) < 30 Then
                    Literal = Literal & NumeroPalabra(Val(Cadena)) & EnTexto(numzeros)
                    numzeros = numzeros - 1

                Else
                    ' From 30 up, the tens word comes from Decenas, and a non-zero units digit is
                    ' joined with Y; for example, 34 gives TREINTA Y CUATRO.
                    Literal = Literal & Decenas(Val(Left(Cadena, 1)))
                    Cadena = Right(Cadena, 1)
                    If Cadena = "0" Then
                        Literal = Literal & EnTexto(numzeros)
                    Else
                        Literal = Literal & " Y" & NumeroPalabra(Val(Cadena)) & EnTexto(numzeros)
                    End If
                    numzeros = numzeros - 1
                End If
            End If

        End While
        ' Exact round thousands and millions are rewritten: 1000 becomes MIL PESOS and 1000000
        ' becomes UN MILLON DE PESOS, with MENOS in front for negatives.
        If UnMiles = False Then
            If Literal = " UN MIL" Then
                Literal = "MIL" & EnTexto(1)
            ElseIf Literal = " UN MILLONES" Then
                Literal = "UN MILLON DE" & EnTexto(1)
            End If
        Else
            If Literal = "MENOS UN MIL" Then
                Literal = "MENOS MIL" & EnTexto(1)
            ElseIf Literal = "MENOS UN MILLONES" Then
                Literal = "MENOS UN MILLON DE" & EnTexto(1)
            ElseIf Left(Literal, 12) = "MENOS UN MIL" And Left(Literal, 13) <> "MENOS UN MILL" Then
                Literal = Left(Literal, 5) & Mid(Literal, 9)
            End If
        End If

        ' Text that ends on the millions word takes DE PESOS; for example, 2000000 becomes DOS
        ' MILLONES DE PESOS.
        If Right(Literal, 8) = "MILLONES" Then Literal = Literal & " DE" & EnTexto(1)
        ' Other results get PESOS appended unless they already end with it, as they do whenever
        ' the units group is non-zero.
        If Right(Literal, Len(EnTexto(1))) <> EnTexto(1) Then
            Literal = Literal & EnTexto(1)
        End If
        ' A leading UN MILLONES followed by more words is reduced to UN MILLON, so 1500000 reads
        ' UN MILLON QUINIENTOS MIL PESOS.
        If Left(Literal, 12) = " UN MILLONES" Then Literal = Left(Literal, 10) & Mid(Literal, 13)
        ' Adding 1000 before Str and keeping the last two characters pads the cents to two digits,
        ' so 5 cents becomes 05.
        Return Literal & " " & Right$(Str$(Centavos + 1000), 2) + "/100 M.N."
    End Function

    ''' <summary>
    ''' When DateTime.TryParse accepts the input, returns it re-rendered through VB's implicit
    ''' DateTime-to-String conversion. Otherwise the local is never assigned and the function
    ''' returns Nothing.
    ''' </summary>
    Protected Function fnFecha8106Afecha(ByVal fecha As String) As String
        Dim FechaFormateada As String
        Try
            Dim FechaConv As DateTime
            If DateTime.TryParse(fecha, FechaConv) Then
                FechaFormateada = FechaConv
                Exit Try
            End If
        Catch
        End Try
        Return FechaFormateada
    End Function

    ''' <summary>
    ''' Serializes a stamp object into its own namespace, gives its root the tfd prefix, adds a
    ''' schemaLocation naming a relative TimbreFiscalDigital.xsd, and drops the default namespace
    ''' declaration. That element then becomes the only content of a new Complemento, replacing any
    ''' earlier one, and failures are rethrown with a generic message.
    ''' </summary>
    Protected Sub AdjuntarComplementoTimbreFiscal(ByVal timbre As TimbreFiscalDigital)
        Try
            Dim memoryStream As New MemoryStream()
            ' The namespace argument becomes the default namespace of the stamp's root, which is
            ' what the tfd prefix set below refers to.
            Dim serializer As New XmlSerializer(GetType(TimbreFiscalDigital), "http://www.sat.gob.mx/TimbreFiscalDigital")
            serializer.Serialize(memoryStream, timbre)
            Dim StrComplemento As String = System.Text.UTF8Encoding.UTF8.GetString(memoryStream.ToArray)
            memoryStream.Close()
            Dim xcomproba As New XmlDocument
            xcomproba.LoadXml(StrComplemento)
            Dim nodotimbre As System.Xml.XmlElement
            nodotimbre = xcomproba.DocumentElement
            nodotimbre.Prefix = "tfd"
            'Agregando schemaLocation
            xcomproba.DocumentElement.Attributes.Append(xcomproba.CreateAttribute("xsi", "schemaLocation", "http://www.w3.org/2001/XMLSchema-instance"))
            xcomproba.DocumentElement.Attributes("xsi:schemaLocation").Value = "http://www.sat.gob.mx/TimbreFiscalDigital TimbreFiscalDigital.xsd"

            'Quitando la declaracion del nameespace
            xcomproba.DocumentElement.Attributes.Remove(xcomproba.DocumentElement.Attributes("xmlns"))
            ' The element still belongs to the stamp's own XmlDocument. XmlSerializer writes it
            ' into the comprobante as it is, and fnComprobanteATextoXml leaves its prefix alone.
            Me.Complemento = New Complemento()
            Me.Complemento.Any = New XmlElement() {xcomproba.DocumentElement}
        Catch ex As Exception
            Throw New Exception("Error al tratar de asignar la addenda al comprobante", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Parses the addenda text and stores its root element as the content of a new Addenda,
    ''' replacing any earlier one. Text that is not well-formed raises the wrapped exception and
    ''' leaves the current Addenda unchanged.
    ''' </summary>
    Public Sub AdjuntarAddenda(ByVal XmlAddenda As String)
        Try
            Dim xd As New XmlDocument
            ' A Nothing resolver stops LoadXml from resolving external resources that the addenda
            ' text may refer to.
            xd.XmlResolver = Nothing
            xd.LoadXml(XmlAddenda)
            Me.Addenda = New Addenda()
            Me.Addenda.Any = xd.DocumentElement
        Catch ex As Exception
            Throw New Exception("Error al tratar de asignar la addenda al comprobante", ex)
        End Try
    End Sub


    ''' <summary>
    ''' Both ComprobanteValido overloads use this handler. Only Error severity clears CVALIDO, so a
    ''' warning delivered here leaves the result unchanged, and nothing in the handler sets the flag
    ''' back to True.
    ''' </summary>
    Private Sub validacionEsquemaEventHandler(ByVal sender As Object, ByVal e As ValidationEventArgs)
        If e.Severity = XmlSeverityType.Error Then
            CVALIDO = False

        End If
    End Sub

End Class
