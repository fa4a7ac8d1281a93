' Models a CFD version 2 document in the SAT cfd/2 namespace as an object that XmlSerializer maps
' to and from XML, with each public property backed by a private field and some of them rounding
' or reformatting values on the way. Callers fill the header values, Emisor, Receptor, concepts
' and Impuestos. fnObtenerCadenaOriginal then runs fnValidarComprobante and, if every required
' value is present, joins the fields into a pipe-delimited string. The object is saved, loaded or
' turned into text through XmlSerializer, and the two ComprobanteValido overloads check a file or
' the object's own XML against cfdV2.xsd, sharing the cValido flag with the validation handler.
' fnCantidadALetras spells an amount in Spanish words.
Imports System.Xml.Serialization
Imports System.IO
Imports System.Text
Imports System.Xml
Imports System.Xml.Schema
''' <summary>
''' The fixed Guid and ComVisible(True) expose the class to COM under a stable identity. XmlRoot
''' makes XmlSerializer read and write the root element Comprobante in the SAT cfd/2 namespace, with
''' child elements such as Emisor, Receptor and Conceptos named after their properties.
''' </summary>
<System.Runtime.InteropServices.Guid("631B9B1C-372D-4341-91BB-85421E2B5221")> _
<System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://www.sat.gob.mx/cfd/2", ElementName:="Comprobante")> _
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class Comprobante
    Implements IComprobante
    ''' <summary>
    ''' Each ComprobanteValido call sets it to True before reading, and the validation handler sets
    ''' it to False on a schema error.
    ''' </summary>
    Dim cValido As Boolean = True

    ''' <summary>
    ''' Proveedor de timbrado (prProveedorTimbrado de la configuración general): 0 Diverza, 1 PAX.
    ''' </summary>
    Public Enum tipoProveedorPac
        diverza = 0
        pax = 1
    End Enum

    ''' <summary>
    ''' Starts every instance with version "2.0", empty Emisor, Receptor and Impuestos objects and
    ''' an empty concept list, so the getters and AgregarConcepto can be used at once. XmlSerializer
    ''' also runs this constructor when loading, so any attribute absent from the XML keeps these
    ''' defaults, including a fecha taken from the clock. The date goes through
    ''' fnRegresaFechaFormateada, which drops fractional seconds before the text is converted back
    ''' to DateTime.
    ''' </summary>
    Public Sub New()
        lversion = "2.0"
        lEmisor = New Emisor
        lconceptos = New List(Of Concepto)
        lReceptor = New Receptor
        limpuestos = New Impuestos
        lfecha = fnRegresaFechaFormateada(DateTime.Now)
    End Sub

#Region "atributos comunes "
    ''' <summary>
    ''' Backing fields. XmlSerializer works only through the public properties below, so a field
    ''' without a property is never written to or read from XML.
    ''' </summary>
    Private lvalidaComprobante As Boolean
    Private lversion As String
    Private lserie As String
    Private lfolio As String
    Private lfecha As DateTime
    Private lSello As String
    Private lnumeroAprobacion As Int64
    Private lañoAprobacion As Integer
    Private ltipoComprobante As TipoComprobantes.ETiposComprobante
    Private lFormaPago As String
    Private lNoCertificado As String
    Private lMotivoDescuento As String
    Private lespecificaMotivoDescuento As Boolean
    Private lCertificado As String
    Private lCondicionesDePago As String
    Private lsubtotal As Decimal
    Private ldescuento As Decimal
    Private ltotal As Decimal
    Private lAddenda As Addenda
    Private lDocumentoValido As Boolean
    Private lEmisor As Emisor
    Private lReceptor As Receptor

    <System.Xml.Serialization.XmlAttribute()> _
    Public Property version() As String Implements IComprobante.version
        Get
            Return lversion
        End Get
        Set(ByVal value As String)
            lversion = value
        End Set
    End Property
    <System.Xml.Serialization.XmlAttribute()> _
    Public Property serie() As String Implements IComprobante.serie
        Get
            Return lserie
        End Get
        Set(ByVal value As String)
            lserie = value
        End Set
    End Property
    <System.Xml.Serialization.XmlAttribute()> _
    Public Property folio() As String Implements IComprobante.folio
        Get
            Return lfolio
        End Get
        Set(ByVal value As String)
            lfolio = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as DateTime but exposed as text. The getter renders yyyy-MM-ddTHH:mm:ss, and the
    ''' setter first parses the incoming text with the current culture. For example, "2010-03-05
    ''' 14:07:09.5" is kept as 14:07:09 on that day and read back as "2010-03-05T14:07:09". Text
    ''' that does not parse becomes an empty string, and converting that to the DateTime field
    ''' throws.
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute()> _
    Public Property fecha() As String Implements IComprobante.fecha
        Get
            fecha = fnRegresaFechaFormateada(lfecha)
        End Get
        Set(ByVal value As String)
            lfecha = fnRegresaFechaFormateada(value)
        End Set
    End Property

    <System.Xml.Serialization.XmlAttribute()> _
    Public Property sello() As String Implements IComprobante.sello
        Get
            Return lSello
        End Get
        Set(ByVal value As String)
            lSello = value
        End Set
    End Property
    <System.Xml.Serialization.XmlAttribute()> _
    Public Property noAprobacion() As Int64 Implements IComprobante.noAprobacion
        Get
            Return lnumeroAprobacion
        End Get
        Set(ByVal value As Int64)
            lnumeroAprobacion = value
        End Set
    End Property
    <System.Xml.Serialization.XmlAttribute()> _
    Public Property anoAprobacion() As Integer Implements IComprobante.anoAprobacion
        Get
            Return lañoAprobacion
        End Get
        Set(ByVal value As Integer)
            lañoAprobacion = value
        End Set
    End Property
    <System.Xml.Serialization.XmlAttribute()> _
    Public Property formaDePago() As String Implements IComprobante.formaDePago
        Get
            Return lFormaPago
        End Get
        Set(ByVal value As String)
            lFormaPago = value
        End Set
    End Property
    <System.Xml.Serialization.XmlAttribute()> _
    Public Property noCertificado() As String Implements IComprobante.noCertificado
        Get
            Return lNoCertificado
        End Get
        Set(ByVal value As String)
            lNoCertificado = value
        End Set
    End Property
    <System.Xml.Serialization.XmlAttribute()> _
    Public Property certificado() As String Implements IComprobante.certificado
        Get
            Return lCertificado
        End Get
        Set(ByVal value As String)
            lCertificado = value
        End Set
    End Property
    <System.Xml.Serialization.XmlAttribute()> _
    Public Property condicionesDePago() As String Implements IComprobante.condicionesDePago
        Get
            Return lCondicionesDePago
        End Get
        Set(ByVal value As String)
            lCondicionesDePago = value
        End Set
    End Property
    ''' <summary>
    ''' Both directions pass the value through Format with two decimal places and convert the text
    ''' back to Decimal, so the stored amount is rounded to cents: 10.456 becomes 10.46 and 5
    ''' becomes 5.00. The leading # placeholders do not cap the number of integer digits.
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute()> _
    Public Property subTotal() As Decimal Implements IComprobante.subTotal
        Get
            Return Format(lsubtotal, "###########0.00")
        End Get
        Set(ByVal value As Decimal)
            lsubtotal = Format(value, "###########0.00")
        End Set
    End Property

    ''' <summary>
    ''' Follows the XmlSerializer convention in which a Boolean named after a member plus
    ''' "Specified" decides whether that member is written; XmlIgnore keeps the flag itself out of
    ''' the XML. It shares lespecificaDescuento with motivoDescuentoSpecified, so descuento and
    ''' motivoDescuento are written or omitted together.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property descuentoSpecified() As Boolean Implements IComprobante.descuentoSpecified
        Get
            Return lespecificaDescuento
        End Get
        Set(ByVal value As Boolean)
            lespecificaDescuento = value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes the same flag as descuentoSpecified, so clearing one clears the other.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> _
    Public Property motivoDescuentoSpecified() As Boolean Implements IComprobante.motivoDescuentoSpecified
        Get
            Return lespecificaDescuento
        End Get
        Set(ByVal value As Boolean)
            lespecificaDescuento = value
        End Set
    End Property

    ''' <summary>
    ''' Any assignment, including 0, marks the discount as specified so that it appears in the XML;
    ''' the setter rounds to cents like subTotal.
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute()> _
    Public Property descuento() As Decimal Implements IComprobante.descuento
        Get
            Return Format(ldescuento, "##########0.00")
        End Get
        Set(ByVal value As Decimal)
            descuentoSpecified = True
            ldescuento = Format(value, "##########0.00")
        End Set
    End Property
    ''' <summary>
    ''' Assigning a reason also sets the shared flag, which makes descuento appear in the XML as a
    ''' zero amount even if no amount was ever set.
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute()> _
    Public Property motivoDescuento() As String Implements IComprobante.motivoDescuento
        Get
            Return lMotivoDescuento
        End Get
        Set(ByVal value As String)
            descuentoSpecified = True
            lMotivoDescuento = value
        End Set
    End Property
    ''' <summary>
    ''' Same cent rounding as subTotal; the different count of # placeholders does not change the
    ''' output.
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute()> _
    Public Property total() As Decimal Implements IComprobante.total
        Get
            Return Format(ltotal, "##########0.00")
        End Get
        Set(ByVal value As Decimal)
            ltotal = Format(value, "##########0.00")
        End Set
    End Property
    ''' <summary>
    ''' The getter gives the lowercase text written to the XML and to the original string. Any enum
    ''' value outside the three cases gives an empty string, which fnValidarComprobante rejects.
    ''' </summary>
    <System.Xml.Serialization.XmlAttribute()> _
    Public Property tipoDeComprobante() As String Implements IComprobante.tipoDeComprobante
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
            ' Only "ingreso", "egreso" and "traslado" are recognized, in any letter case. Any
            ' other text leaves the previous value unchanged, and Nothing throws on ToLower.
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
#End Region

#Region "Atributos Comunes Interfaz Visual"

    ''' <summary>
    ''' This property is Overridable, and XmlSerializer and most checks in fnValidarComprobante go
    ''' through it. fnObtenerCadenaOriginal, however, reads the lEmisor field directly, so an
    ''' override is not seen there.
    ''' </summary>
    <System.Xml.Serialization.XmlElement(ElementName:="Emisor")> _
    Public Overridable Property Emisor() As Emisor Implements IComprobante.Emisor
        Get
            Return lEmisor
        End Get
        Set(ByVal value As Emisor)
            lEmisor = value
        End Set
    End Property

    ''' <summary>
    ''' Having no XML attribute, it is serialized as a child element named Receptor.
    ''' fnValidarComprobante checks none of its values.
    ''' </summary>
    Public Property Receptor() As Receptor Implements IComprobante.Receptor
        Get
            Return lReceptor
        End Get
        Set(ByVal value As Receptor)
            lReceptor = value
        End Set
    End Property
    ''' <summary>
    ''' The list owns the concepts. Conceptos hands out and takes in arrays, so the list itself is
    ''' never exposed to callers.
    ''' </summary>
    Private lconceptos As List(Of Concepto)
    ''' <summary>
    ''' The getter returns a new array on each call, so adding to or removing from that array leaves
    ''' the stored list unchanged, although the Concepto objects themselves are shared. The setter
    ''' copies the array into a new list; passing Nothing makes the List constructor throw
    ''' ArgumentNullException.
    ''' </summary>
    Public Property Conceptos() As Concepto() Implements IComprobante.Conceptos
        Get
            If lconceptos IsNot Nothing Then
                Return lconceptos.ToArray()
            Else
                Return Nothing
            End If
        End Get
        Set(ByVal value As Concepto())
            lconceptos = New List(Of Concepto)(value)
        End Set
    End Property

    Private linfoAduana As InfoAduanera
    Private limpuestos As Impuestos

    ''' <summary>
    ''' The Int64 index is narrowed to Integer for the list, and an index outside 0 to Count-1
    ''' throws. A Nothing entry yields a fresh empty Concepto that is not stored, so changes made to
    ''' it are lost.
    ''' </summary>
    Public Function ObtenerConcepto(ByVal index As Int64) As Concepto
        If lconceptos(index) IsNot Nothing Then
            Return lconceptos(index)
        Else
            Return New Concepto
        End If
    End Function

    ''' <summary>
    ''' Created empty by the constructor. fnObtenerCadenaOriginal reads its Retenciones and
    ''' Traslados arrays and skips either section when reading it fails.
    ''' </summary>
    Public Property Impuestos() As Impuestos Implements IComprobante.Impuestos
        Get
            Return limpuestos
        End Get
        Set(ByVal value As Impuestos)
            limpuestos = value
        End Set
    End Property
    ''' <summary>
    ''' Stays Nothing until AdjuntarAddenda or a caller sets it; XmlSerializer leaves a Nothing
    ''' Addenda out of the XML.
    ''' </summary>
    Public Property Addenda() As Addenda Implements IComprobante.Addenda
        Get
            Return lAddenda
        End Get
        Set(ByVal value As Addenda)
            lAddenda = value
        End Set
    End Property

    Private lespecificaDescuento As Boolean


#End Region


#Region "Metodos de Comprobante Interfaz Visual"
    ''' <summary>
    ''' Appends to the list created by the constructor or by the Conceptos setter. The concept is
    ''' stored by reference, so later edits to it show up in the XML and in the original string.
    ''' </summary>
    Public Sub AgregarConcepto(ByVal concepto As Concepto) Implements IComprobante.AgregarConcepto
        lconceptos.Add(concepto)
    End Sub
    ''' <summary>
    ''' Parses with DateTime.TryParse under the current culture and reformats as
    ''' yyyy-MM-ddTHH:mm:ss. On failure it returns an empty string instead of throwing. The
    ''' constructor and the fecha getter pass a DateTime, which reaches this String parameter
    ''' through implicit conversion.
    ''' </summary>
    Protected Function fnRegresaFechaFormateada(ByVal fecha As String) As String
        Dim lfecha As DateTime = DateTime.Now
        Dim lfechaF As String = ""

        If DateTime.TryParse(fecha, lfecha) Then
            lfechaF = Format(lfecha, "yyyy-MM-ddTHH:mm:ss")
        End If

        Return lfechaF
    End Function

    ''' <summary>
    ''' Builds the pipe-delimited string only after fnValidarComprobante passes; otherwise it
    ''' returns an empty string. Fields go in a fixed order: header attributes, issuer fiscal
    ''' address, optional ExpedidoEn address, receptor, each concept, withholdings, then transfers.
    ''' Mandatory fields always take a slot even when empty, while optional ones are left out
    ''' entirely, with no empty slot. With version "2.0", no serie and folio "15", the text begins
    ''' "||2.0|15|" followed by the date. Exceptions outside the tax sections are rethrown, wrapped
    ''' with "error al generar la cadena original".
    ''' </summary>
    Public Function fnObtenerCadenaOriginal() As String Implements IComprobante.fnObtenerCadenaOriginal
        Try
            If fnValidarComprobante() Then
                Dim cadena As New Text.StringBuilder
                cadena.Append("||")
                cadena.Append(Me.version & "|")
                If Not String.IsNullOrEmpty(serie) Then
                    cadena.Append(Me.serie & "|")
                End If
                cadena.Append(Me.folio & "|")
                cadena.Append(Me.fecha & "|")
                cadena.Append(Me.noAprobacion.ToString & "|")
                cadena.Append(Me.anoAprobacion.ToString & "|")
                cadena.Append(Me.tipoDeComprobante & "|")
                cadena.Append(Me.formaDePago & "|")
                If Not String.IsNullOrEmpty(Me.condicionesDePago) Then
                    cadena.Append(Me.condicionesDePago & "|")
                End If

                cadena.Append(Me.subTotal.ToString & "|")
                ' Decimal.ToString is never empty, so in practice the discount is added only when
                ' it is nonzero; a discount of 0.00 leaves no slot.
                If Not String.IsNullOrEmpty(Me.descuento.ToString) And Me.descuento <> 0 Then
                    cadena.Append(Me.descuento.ToString & "|")
                End If

                cadena.Append(Me.total.ToString & "|")

                cadena.Append(Me.lEmisor.rfc & "|")
                cadena.Append(Me.lEmisor.nombre & "|")
                ' The fiscal address always writes calle, municipio, estado, pais and
                ' codigoPostal, which are exactly the fields fnValidarComprobante requires.
                ' noExterior, colonia and localidad are written only when not empty.
                cadena.Append(Me.lEmisor.DomicilioFiscal.calle & "|")
                If Not String.IsNullOrEmpty(lEmisor.DomicilioFiscal.noExterior) Then
                    cadena.Append(Me.lEmisor.DomicilioFiscal.noExterior & "|")
                End If
                If Not String.IsNullOrEmpty(lEmisor.DomicilioFiscal.colonia) Then
                    cadena.Append(Me.lEmisor.DomicilioFiscal.colonia & "|")
                End If
                If Not String.IsNullOrEmpty(lEmisor.DomicilioFiscal.localidad) Then
                    cadena.Append(Me.lEmisor.DomicilioFiscal.localidad & "|")
                End If
                cadena.Append(Me.lEmisor.DomicilioFiscal.municipio & "|")
                cadena.Append(Me.lEmisor.DomicilioFiscal.estado & "|")
                cadena.Append(Me.lEmisor.DomicilioFiscal.pais & "|")
                cadena.Append(Me.lEmisor.DomicilioFiscal.codigoPostal & "|")

                ' The ExpedidoEn block appears only when that address exists. Here only calle and
                ' pais always get a slot, even though validation also requires municipio, estado
                ' and codigoPostal.
                If Not Me.lEmisor.ExpedidoEn Is Nothing Then
                    cadena.Append(lEmisor.ExpedidoEn.calle & "|")
                    If Not String.IsNullOrEmpty(Me.lEmisor.ExpedidoEn.noExterior) Then
                        cadena.Append(Me.lEmisor.ExpedidoEn.noExterior & "|")
                    End If
                    If Not String.IsNullOrEmpty(Me.lEmisor.ExpedidoEn.colonia) Then
                        cadena.Append(Me.lEmisor.ExpedidoEn.colonia & "|")
                    End If
                    If Not String.IsNullOrEmpty(Me.lEmisor.ExpedidoEn.localidad) Then
                        cadena.Append(Me.lEmisor.ExpedidoEn.localidad & "|")
                    End If

                    If Not String.IsNullOrEmpty(Me.lEmisor.ExpedidoEn.municipio) Then
                        cadena.Append(Me.lEmisor.ExpedidoEn.municipio & "|")
                    End If
                    If Not String.IsNullOrEmpty(Me.lEmisor.ExpedidoEn.estado) Then
                        cadena.Append(Me.lEmisor.ExpedidoEn.estado & "|")
                    End If

                    cadena.Append(Me.lEmisor.ExpedidoEn.pais & "|")
                    If Not String.IsNullOrEmpty(Me.lEmisor.ExpedidoEn.codigoPostal) Then
                        cadena.Append(Me.lEmisor.ExpedidoEn.codigoPostal & "|")
                    End If
                End If

                ' The receptor's rfc, nombre and pais always take a slot; its other address fields
                ' appear only when not empty. Domicilio is dereferenced without a check, so a
                ' Nothing Domicilio ends in the wrapped exception.
                cadena.Append(Me.Receptor.rfc & "|")
                cadena.Append(Me.Receptor.nombre & "|")
                If Not String.IsNullOrEmpty(Me.Receptor.Domicilio.calle) Then
                    cadena.Append(Me.Receptor.Domicilio.calle & "|")
                End If

                If Not String.IsNullOrEmpty(Me.Receptor.Domicilio.noExterior) Then
                    cadena.Append(Me.Receptor.Domicilio.noExterior & "|")

                End If
                If Not String.IsNullOrEmpty(Me.Receptor.Domicilio.colonia) Then
                    cadena.Append(Me.Receptor.Domicilio.colonia & "|")

                End If
                If Not String.IsNullOrEmpty(Me.Receptor.Domicilio.localidad) Then
                    cadena.Append(Me.Receptor.Domicilio.localidad & "|")

                End If
                If Not String.IsNullOrEmpty(Me.Receptor.Domicilio.municipio) Then
                    cadena.Append(Me.Receptor.Domicilio.municipio & "|")

                End If
                If Not String.IsNullOrEmpty(Me.Receptor.Domicilio.estado) Then
                    cadena.Append(Me.Receptor.Domicilio.estado & "|")
                End If

                cadena.Append(Me.Receptor.Domicilio.pais & "|")
                If Not String.IsNullOrEmpty(Me.Receptor.Domicilio.codigoPostal) Then
                    cadena.Append(Me.Receptor.Domicilio.codigoPostal & "|")
                End If


                ' Iterates the copy returned by the Conceptos getter. Each concept writes
                ' cantidad, then the optional unidad and noIdentificacion, then descripcion,
                ' valorUnitario and importe. The three customs fields follow when
                ' InformacionAduanera exists.
                For Each cnpto As Concepto In Conceptos
                    cadena.Append(cnpto.cantidad.ToString & "|")
                    If Not String.IsNullOrEmpty(cnpto.unidad) Then
                        cadena.Append(cnpto.unidad & "|")
                    End If
                    If Not String.IsNullOrEmpty(cnpto.noIdentificacion) Then
                        cadena.Append(cnpto.noIdentificacion & "|")
                    End If
                    cadena.Append(cnpto.descripcion & "|")
                    cadena.Append(cnpto.valorUnitario.ToString & "|")
                    cadena.Append(cnpto.importe.ToString & "|")
                    If Not cnpto.InformacionAduanera Is Nothing Then
                        With cnpto.InformacionAduanera
                            cadena.Append(.numero & "|")
                            cadena.Append(.fecha & "|")
                            cadena.Append(.aduana & "|")
                        End With
                    End If

                Next

                ' If Impuestos or Retenciones is Nothing, reading Length throws, and the empty
                ' Catch skips the whole withholding section without failing the string. An
                ' exception partway through keeps whatever pieces were already appended.
                Try
                    If Me.Impuestos.Retenciones.Length > 0 Then
                        ' lhayErrores starts True and is never changed, so whether the total is
                        ' written depends only on TotalImpuestosRetenidosSpecified.
                        Dim lhayErrores As Boolean = True
                        For Each ret As Retencion In Me.Impuestos.Retenciones
                            cadena.Append(ret.impuesto & "|")
                            cadena.Append(ret.importe.ToString & "|")
                        Next
                        ' The withheld-tax total is appended once, after all withholdings.
                        If Me.Impuestos.TotalImpuestosRetenidosSpecified Then
                            If lhayErrores Then
                                cadena.Append(Me.Impuestos.totalImpuestosRetenidos.ToString & "|")
                            End If
                        End If
                    End If
                Catch ex As Exception

                End Try
                ' Same guarded pattern for transfers: impuesto, tasa and importe for each
                ' transfer, then the total once if TotalImpuestosTrasladadosSpecified is set.
                Try
                    If Me.Impuestos.Traslados.Length > 0 Then
                        Dim lhayErrores As Boolean = True
                        For Each trasl As Traslado In Me.Impuestos.Traslados
                            cadena.Append(trasl.impuesto & "|")
                            cadena.Append(trasl.tasa.ToString & "|")
                            cadena.Append(trasl.importe.ToString & "|")
                        Next
                        If Me.Impuestos.TotalImpuestosTrasladadosSpecified Then
                            cadena.Append(Me.Impuestos.totalImpuestosTrasladados.ToString & "|")
                        End If
                    End If
                Catch ex As Exception

                End Try
                ' Every field already ends with a pipe, so this extra one closes the string with
                ' "||", mirroring the opening "||".
                cadena.Append("|")

                Return cadena.ToString
            Else
                Return ""
            End If
        Catch ex As Exception
            Throw New Exception("error al generar la cadena original", ex)
        End Try
    End Function

    ''' <summary>
    ''' Serializes the comprobante that is passed in, which need not be Me, to ruta. FileMode.Create
    ''' replaces any existing file. Failures are rethrown, wrapped with "error al guardar el
    ''' comprobante".
    ''' </summary>
    Public Sub GuardaComprobanteXml(ByVal ruta As String, ByVal comprobante As Comprobante) Implements IComprobante.GuardaComprobanteXml
        Try
            Dim xs As New XmlSerializer(GetType(Comprobante))
            Dim fs As New FileStream(ruta, FileMode.Create)
            xs.Serialize(fs, comprobante)
            fs.Close()
        Catch ex As Exception
            Throw New Exception("error al guardar el comprobante", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Serializes into memory and decodes the bytes as UTF-8; ComprobanteValido() uses this text
    ''' for its schema check. Unlike the file methods, this one lets exceptions propagate unwrapped.
    ''' </summary>
    Public Function fnComprobanteATextoXml(ByVal comprobante As Comprobante) As String Implements IComprobante.fnComprobanteATextoXml
        Dim lms As New MemoryStream
        Dim xs As New XmlSerializer(GetType(Comprobante))
        xs.Serialize(lms, comprobante)

        Return System.Text.Encoding.UTF8.GetString(lms.ToArray())
    End Function

    ''' <summary>
    ''' The Comprobante created first is replaced by the deserialized one. XmlSerializer builds its
    ''' own instance through the parameterless constructor and fills only the members present in the
    ''' file.
    ''' </summary>
    Public Function fnCargarComprobante(ByVal ruta As String) As Comprobante Implements IComprobante.fnCargarComprobante
        Try
            Dim lcomprobante As New Comprobante
            Dim xs As New XmlSerializer(GetType(Comprobante))
            Dim fs As New FileStream(ruta, FileMode.Open, FileAccess.Read)
            lcomprobante = DirectCast(xs.Deserialize(fs), Comprobante)
            fs.Close()
            Return lcomprobante
        Catch ex As Exception
            Throw New Exception("error al cargar el comprobante", ex)
        End Try
    End Function


    ''' <summary>
    ''' Parses the text into an XmlDocument with no resolver, so external references are not
    ''' fetched. It then saves the document as prueba.xml in the current working directory,
    ''' replacing any file there, and deserializes from that file. The file is left behind
    ''' afterwards, and calls running at the same time write to the same path. Malformed XML fails
    ''' at LoadXml and is rethrown wrapped.
    ''' </summary>
    Public Function fnCargarComprobanteXml(ByVal xml As String) As Comprobante Implements IComprobante.fnCargarComprobanteXml
        Try
            Dim lcomprobante As New Comprobante
            Dim xsd As New XmlDocument
            xsd.XmlResolver = Nothing
            xsd.LoadXml(xml)
            xsd.Save("prueba.xml")
            Dim fs As New FileStream("prueba.xml", FileMode.Open, FileAccess.Read)
            Dim xs As New XmlSerializer(GetType(Comprobante))
            lcomprobante = DirectCast(xs.Deserialize(fs), Comprobante)
            fs.Close()
            Return lcomprobante
        Catch ex As Exception
            Throw New Exception("error al cargar el comprobante", ex)
        End Try
    End Function

    ''' <summary>
    ''' Only the root element of the given XML is kept, as Addenda.Any, and it replaces any earlier
    ''' addenda. Because LoadXml runs before the assignment, malformed input throws the wrapped
    ''' exception and leaves the current Addenda untouched.
    ''' </summary>
    Public Sub AdjuntarAddenda(ByVal XmlAddenda As String) Implements IComprobante.AdjuntarAddenda
        Try
            Dim adda As New XmlDocument
            adda.XmlResolver = Nothing
            adda.LoadXml(XmlAddenda)
            Me.Addenda = New Addenda
            Me.Addenda.Any = adda.DocumentElement
        Catch ex As Exception
            Throw New Exception("Error al tratar de asignar la addenda al comprobante", ex)
        End Try
    End Sub

#End Region

#Region "metodos privados"


    ''' <summary>
    ''' Checks required values in a fixed order and returns False at the first one missing. For
    ''' numbers, comparing with Nothing means comparing with zero, so an approval number, subtotal
    ''' or total of 0 fails. Any exception, such as one from a Nothing DomicilioFiscal or concept
    ''' list, lands in the empty Catch. The function then ends without Return and yields False, the
    ''' Boolean default.
    ''' </summary>
    Protected Function fnValidarComprobante() As Boolean
        Try
            'Valida blabla cosas
            If String.IsNullOrEmpty(Me.version) Then
                Return False
            End If

            If String.IsNullOrEmpty(Me.folio) Then
                Return False
            End If

            If Me.noAprobacion = Nothing Then
                Return False
            End If

            ' An approval year of 0 counts as missing too, like the approval number.
            If Me.anoAprobacion = Nothing Then
                Return False
            Else
                If String.IsNullOrEmpty(Me.formaDePago) Then
                    Return False
                End If

                If String.IsNullOrEmpty(Me.tipoDeComprobante) Then
                    Return False
                End If

                ' subTotal and total are read through their rounding getters, so an amount below
                ' half a cent, such as 0.004, becomes 0 and fails.
                If Me.subTotal = Nothing Then
                    Return False
                End If

                If Me.total = Nothing Then
                    Return False
                End If

                ' For the issuer, rfc and nombre are required, along with the fiscal calle,
                ' municipio, estado, pais and codigoPostal.
                If String.IsNullOrEmpty(Me.Emisor.rfc) Then
                    Return False
                End If

                If String.IsNullOrEmpty(Me.Emisor.nombre) Then
                    Return False
                End If

                If String.IsNullOrEmpty(Me.Emisor.DomicilioFiscal.calle) Then
                    Return False
                End If

                If String.IsNullOrEmpty(Me.Emisor.DomicilioFiscal.municipio) Then
                    Return False
                End If

                If String.IsNullOrEmpty(Me.Emisor.DomicilioFiscal.estado) Then
                    Return False
                End If

                If String.IsNullOrEmpty(Me.Emisor.DomicilioFiscal.pais) Then
                    Return False
                End If

                If String.IsNullOrEmpty(Me.Emisor.DomicilioFiscal.codigoPostal) Then
                    Return False
                End If
            End If

            ' The optional ExpedidoEn address, when present, needs calle, municipio, estado, pais
            ' and codigoPostal.
            If Not lEmisor.ExpedidoEn Is Nothing Then
                If String.IsNullOrEmpty(Me.Emisor.ExpedidoEn.calle) Then
                    Return False
                End If

                If String.IsNullOrEmpty(Me.Emisor.ExpedidoEn.municipio) Then
                    Return False
                End If

                If String.IsNullOrEmpty(Me.Emisor.ExpedidoEn.estado) Then
                    Return False
                End If

                If String.IsNullOrEmpty(Me.Emisor.ExpedidoEn.pais) Then
                    Return False
                End If

                If String.IsNullOrEmpty(Me.Emisor.ExpedidoEn.codigoPostal) Then
                    Return False
                End If
            End If

            ' An empty concept list fails. The loop then requires, for each concept, a nonzero
            ' cantidad, a unidad, a descripcion, and a nonzero valorUnitario and importe.
            If Me.lconceptos.Count = 0 Then
                Return False
            End If

            For Each cpto As Concepto In Me.Conceptos
                If Convert.ToDouble(cpto.cantidad) = 0 Then
                    Return False
                End If

                If String.IsNullOrEmpty(cpto.unidad) Then
                    Return False
                End If

                If String.IsNullOrEmpty(cpto.descripcion) Then
                    Return False
                End If

                If cpto.valorUnitario = Nothing Then
                    Return False
                End If

                If cpto.importe = Nothing Then
                    Return False
                End If

                ' Customs data is optional, but when present all three of numero, fecha and aduana
                ' must be filled; these are the same three fields the original string writes.
                If Not cpto.InformacionAduanera Is Nothing Then
                    With cpto.InformacionAduanera
                        If String.IsNullOrEmpty(cpto.InformacionAduanera.numero) Then
                            Return False
                        End If

                        If String.IsNullOrEmpty(cpto.InformacionAduanera.fecha) Then
                            Return False
                        End If

                        If String.IsNullOrEmpty(cpto.InformacionAduanera.aduana) Then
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
    ''' Validates the file at ruta against cfdV2.xsd, which is loaded by relative path from the
    ''' current working directory under the cfd/2 namespace. Reading to the end makes the reader
    ''' check every node, and each schema error calls validacionEsquemaEventHandler, which clears
    ''' cValido. A file that is not well-formed throws XmlException from Read instead of returning
    ''' False.
    ''' </summary>
    Public Function ComprobanteValido(ByVal ruta As String) As Boolean Implements IComprobante.ComprobanteValido
        cValido = True
        Dim opciones As XmlReaderSettings = New XmlReaderSettings
        opciones.Schemas.Add("http://www.sat.gob.mx/cfd/2", "cfdV2.xsd")
        opciones.ValidationType = ValidationType.Schema
        AddHandler opciones.ValidationEventHandler, New ValidationEventHandler(AddressOf validacionEsquemaEventHandler)
        Dim cfdiv As XmlReader = XmlReader.Create(ruta, opciones)
        While (cfdiv.Read())
            'verificar si el xml es valido segun el esquema
        End While
        cfdiv.Close()

        Return cValido
    End Function

    ''' <summary>
    ''' Validates the object's own serialized form instead of a file. The XML text from
    ''' fnComprobanteATextoXml is stripped of CR/LF and NUL, re-encoded as UTF-8 in memory, and read
    ''' through a schema-validating reader. The loop reads until the end tag named Comprobante, the
    ''' root element, so the whole document is checked. cValido is reset first because both
    ''' overloads share it.
    ''' </summary>
    Public Function ComprobanteValido() As Boolean
        cValido = True
        Dim opciones As XmlReaderSettings = New XmlReaderSettings
        opciones.Schemas.Add("http://www.sat.gob.mx/cfd/2", "cfdV2.xsd")
        opciones.ValidationType = ValidationType.Schema
        Dim lXml As New XmlDocument
        Dim lms As New MemoryStream()

        ' Any NUL characters are stripped here along with CR/LF before the text is parsed again.
        Dim lCadena As String = Replace(Replace(Replace(fnComprobanteATextoXml(Me), vbCrLf, ""), Chr(0), ""), Chr(13), "")
        ' Encoding.GetBytes writes no byte order mark, so the stream holds only the encoded text.
        Dim message As Byte() = System.Text.UTF8Encoding.UTF8.GetBytes(lCadena)
        lms.Write(message, 0, message.Length)
        AddHandler opciones.ValidationEventHandler, New ValidationEventHandler(AddressOf validacionEsquemaEventHandler)
        lms.Seek(0, SeekOrigin.Begin)
        Dim cfdiv As XmlReader = XmlReader.Create(lms, opciones)
        lms.Seek(0, SeekOrigin.Begin)
        While Not (cfdiv.Name = "Comprobante" And cfdiv.NodeType = XmlNodeType.EndElement)
            'verificar si el xml es valido segun el esquema
            cfdiv.Read()
        End While
        lms.Close()
        Return cValido
    End Function

#End Region

#Region "funciones privadas"

    ''' <summary>
    ''' Spells a peso amount in uppercase Spanish, ending with the cents as NN/100 M.N. The integer
    ''' part is split into three-digit groups in NumeroS: group 1 holds the units, and higher
    ''' indexes hold thousands, millions and thousands of millions. Sign gives the word written
    ''' after each group. The words come from Numero1 for 1 to 29, Numero for tens and Numero2 for
    ''' hundreds. With no As clause, the function returns Object.
    ''' </summary>
    Private Function fnCantidadALetras(ByVal cantidad As Double)
        Dim iPos As Integer, NumeroLetras As String, lg As Integer
        Dim SsNumero As String, Centavos As Integer
        Dim Numero(9) As String, Numero2(9) As String, NumeroS(4) As String
        Dim Numero1(29) As String, Sign(4) As String
        Dim Negativo As Boolean
        Numero1(1) = " UN"
        Numero1(2) = " DOS"
        Numero1(3) = " TRES"
        Numero1(4) = " CUATRO"
        Numero1(5) = " CINCO"
        Numero1(6) = " SEIS"
        Numero1(7) = " SIETE"
        Numero1(8) = " OCHO"
        Numero1(9) = " NUEVE"
        Numero1(10) = " DIEZ"
        Numero1(11) = " ONCE"
        Numero1(12) = " DOCE"
        Numero1(13) = " TRECE"
        Numero1(14) = " CATORCE"
        Numero1(15) = " QUINCE"
        Numero1(16) = " DIECISEIS"
        Numero1(17) = " DIECISIETE"
        Numero1(18) = " DIECIOCHO"
        Numero1(19) = " DIECINUEVE"
        Numero1(20) = " VEINTE"
        Numero1(21) = " VEINTIUN"
        Numero1(22) = " VEINTIDOS"
        Numero1(23) = " VEINTITRES"
        Numero1(24) = " VEINTICUATRO"
        Numero1(25) = " VEINTICINCO"
        Numero1(26) = " VEINTISEIS"
        Numero1(27) = " VEINTISIETE"
        Numero1(28) = " VEINTIOCHO"
        Numero1(29) = " VEINTINUEVE"

        Numero(1) = " DIEZ"
        Numero(2) = " VEINTE"
        Numero(3) = " TREINTA"
        Numero(4) = " CUARENTA"
        Numero(5) = " CINCUENTA"
        Numero(6) = " SESENTA"
        Numero(7) = " SETENTA"
        Numero(8) = " OCHENTA"
        Numero(9) = " NOVENTA"

        Numero2(1) = " CIENTO"
        Numero2(2) = " DOSCIENTOS"
        Numero2(3) = " TRECIENTOS"
        Numero2(4) = " CUATROCIENTOS"
        Numero2(5) = " QUINIENTOS"
        Numero2(6) = " SEISCIENTOS"
        Numero2(7) = " SETECIENTOS"
        Numero2(8) = " OCHOCIENTOS"
        Numero2(9) = " NOVECIENTOS"

        Sign(1) = " PESOS"
        Sign(2) = " MIL"
        Sign(3) = " MILLONES"
        Sign(4) = " MIL"
        If cantidad = 0 Then
            Return "CERO" + Sign(1) + " 00/100 M.N."
        End If
        ' Cents are taken before truncation and converted to Integer with rounding, so 1234.56
        ' gives 56 cents and leaves 1234.
        Centavos = (cantidad - Int(cantidad)) * 100
        cantidad = Int(cantidad)
        If cantidad < 0 Then
            SsNumero = "MENOS"
            cantidad = Math.Abs(cantidad)
            Negativo = True
        Else
            SsNumero = ""
            Negativo = False
        End If
        ' Str puts a leading space before a non-negative number, which is why the slices below
        ' work on lengths one longer than the digit count. For 1234, Str gives " 1234", NumeroS(1)
        ' becomes "234" and NumeroS(2) becomes "1".
        Select Case cantidad
            Case Is < 1000
                iPos = 1
                NumeroS(1) = Right(Str(cantidad), Len(Str(cantidad)) - 1)
            Case Is < 1000000
                iPos = 2
                If cantidad >= 1000 And cantidad < 10000 Then
                    NumeroS(1) = Right(Right(Str(cantidad), Len(Str(cantidad))), 3)
                    NumeroS(2) = Left(Right(Str(cantidad), Len(Str(cantidad)) - 1), 1)
                ElseIf cantidad >= 10000 And cantidad < 100000 Then
                    NumeroS(1) = Right(Right(Str(cantidad), Len(Str(cantidad))), 3)
                    NumeroS(2) = Left(Right(Str(cantidad), Len(Str(cantidad)) - 1), 2)
                Else
                    NumeroS(1) = Right(Right(Str(cantidad), Len(Str(cantidad))), 3)
                    NumeroS(2) = Left(Right(Str(cantidad), Len(Str(cantidad)) - 1), 3)
                End If
            Case Is < 1000000000
                iPos = 3
                ' Groups are counted from the right, whatever the number of digits; the millions
                ' group takes the digits left over after the leading space.
                NumeroS(1) = Right(Right(Str(cantidad), Len(Str(cantidad))), 3)
                ' For 12345678, Str gives " 12345678", which has length 9. NumeroS(1) is "678",
                ' the Mid from position 4 gives "345", and the Left of the last 8 characters gives
                ' "12".
                NumeroS(2) = Mid(Right(Str(cantidad), Len(Str(cantidad))), Len(Str(cantidad)) - 5, 3)
                NumeroS(3) = Left(Right(Str(cantidad), Len(Str(cantidad)) - 1), Len(Str(cantidad)) - 7)
            Case Is < 1000000000000
                iPos = 4
                NumeroS(1) = Right(Right(Str(cantidad), Len(Str(cantidad))), 3)
                NumeroS(2) = Mid(Right(Str(cantidad), Len(Str(cantidad))), Len(Str(cantidad)) - 5, 3)
                NumeroS(3) = Mid(Right(Str(cantidad), Len(Str(cantidad))), Len(Str(cantidad)) - 8, 3)
                NumeroS(4) = Left(Right(Str(cantidad), Len(Str(cantidad)) - 1), Len(Str(cantidad)) - 10)
        End Select
        lg = 1
        Do While lg <> 0
            ' Each pass writes one group, starting from the highest index, and Exit Do leaves the
            ' inner loop after writing it. The outer loop re-enters until iPos reaches 0, so Exit
            ' Do acts as a move to the next group. A group of 0 writes nothing, not even its Sign
            ' word, and 100 is written as CIEN.
            Do While iPos > 0
                cantidad = Val(NumeroS(iPos))
                Select Case cantidad
                    Case Is = 0
                        iPos = iPos - 1
                        Exit Do
                    Case Is = 100
                        SsNumero = SsNumero + " CIEN" + Sign(iPos)
                        iPos = iPos - 1
                        Exit Do
                    ' Above 99, the hundreds word is written first and the last two digits are
                    ' handled below. "00" leaves only the Sign word, values under 30 take a single
                    ' Numero1 word, and larger values take a tens word plus Y and a unit word,
                    ' unless the unit is 0. For 234 this gives DOSCIENTOS TREINTA Y CUATRO.
                    Case Is > 99
                        SsNumero = SsNumero + Numero2(Val(Left(NumeroS(iPos), 1)))
                End Select
                NumeroLetras = Right(NumeroS(iPos), 2)
                If NumeroLetras = "00" Then
                    SsNumero = SsNumero + Sign(iPos)
                    iPos = iPos - 1
                    Exit Do
                ElseIf Val(NumeroLetras) < 30 Then
                    SsNumero = SsNumero + Numero1(Val(NumeroLetras)) + Sign(iPos)
                    iPos = iPos - 1
                    Exit Do
                Else
                    SsNumero = SsNumero + Numero(Val(Left(NumeroLetras, 1)))
                    NumeroLetras = Right(NumeroLetras, 1)
                    If NumeroLetras = "0" Then
                        SsNumero = SsNumero + Sign(iPos)
                    Else
                        SsNumero = SsNumero + " Y" + Numero1(Val(NumeroLetras)) + Sign(iPos)
                    End If
                End If
                iPos = iPos - 1
            Loop
            If iPos <= 0 Then lg = 0
        Loop
        ' Unless the amount is negative, the text so far starts with a space. Whole thousands and
        ' millions are adjusted here: " UN MIL" becomes "MIL PESOS" for 1000, and " UN MILLONES"
        ' becomes "UN MILLON DE PESOS" for 1000000.
        If Not Negativo Then
            If SsNumero = " UN MIL" Then
                SsNumero = "MIL" + Sign(1)
            ElseIf SsNumero = " UN MILLONES" Then
                SsNumero = "UN MILLON DE" + Sign(1)
            ElseIf Left(SsNumero, 7) = " UN MIL" And Left(SsNumero, 8) <> " UN MILL" Then

            End If
        Else
            If SsNumero = "MENOS UN MIL" Then
                SsNumero = "MENOS MIL" + Sign(1)
            ElseIf SsNumero = "MENOS UN MILLONES" Then
                SsNumero = "MENOS UN MILLON DE" + Sign(1)
            ElseIf Left(SsNumero, 12) = "MENOS UN MIL" And Left(SsNumero, 13) <> "MENOS UN MILL" Then
                ' Drops " UN" after MENOS, so "MENOS UN MIL DOS PESOS" becomes "MENOS MIL DOS
                ' PESOS".
                SsNumero = Left(SsNumero, 5) & Mid(SsNumero, 9)
            End If
        End If

        ' Amounts whose last written word is MILLONES get DE PESOS added; for example, 2000000
        ' gives " DOS MILLONES DE PESOS".
        If Right(SsNumero, 8) = "MILLONES" Then
            SsNumero = SsNumero + " DE" + Sign(1)
        End If
        ' Adds PESOS when the last group was zero; for example, 5000 ends as " CINCO MIL" and
        ' becomes " CINCO MIL PESOS".
        If Right(SsNumero, Len(Sign(1))) <> Sign(1) Then SsNumero = SsNumero + Sign(1)
        ' Makes a leading " UN MILLONES" singular when more words follow; for 1000500, " UN
        ' MILLONES QUINIENTOS PESOS" becomes " UN MILLON QUINIENTOS PESOS".
        If Left(SsNumero, 12) = " UN MILLONES" Then SsNumero = Left(SsNumero, 10) & Mid(SsNumero, 13)
        ' Cents are padded to two digits by adding 1000 and keeping the last two characters, so 5
        ' gives " 1005" and then "05". For 1234.56 the full result is " UN MIL DOSCIENTOS TREINTA
        ' Y CUATRO PESOS 56/100 M.N.", with the leading space kept.
        Return SsNumero + " " + Right(Str(Centavos + 1000), 2) + "/100 M.N."
    End Function

    ''' <summary>
    ''' Returns the parsed date converted back to text in the current culture's default format. Text
    ''' that does not parse, or any exception, leaves the function result at Nothing.
    ''' </summary>
    Private Function fnFecha8106Afecha(ByVal fecha As String) As String

        Try
            Dim fechaDate As DateTime
            If DateTime.TryParse(fecha, fechaDate) Then
                fnFecha8106Afecha = fechaDate
            End If
        Catch
        End Try

    End Function

#End Region


    ''' <summary>
    ''' Only Error severity clears cValido; warnings leave it unchanged. Nothing sets it back to
    ''' True except the start of each ComprobanteValido call.
    ''' </summary>
    Private Sub validacionEsquemaEventHandler(ByVal sender As Object, ByVal e As ValidationEventArgs)
        If e.Severity = XmlSeverityType.Error Then
            cValido = False
        End If
    End Sub

End Class
