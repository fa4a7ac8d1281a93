Imports System.Runtime.InteropServices
Imports System.Xml
Imports System.Xml.Serialization

''' <summary>
''' The fixed Guid is the COM class identity; changing it breaks clients already registered against
''' it. The root namespace places every serialized element in the CFD 2 namespace the schema and
''' XSLT expect.
''' </summary>
<ComVisible(True), Guid("99998888-372D-4341-91BB-85421E2B5221"), _
XmlRootAttribute([Namespace]:="http://www.sat.gob.mx/cfd/2", ElementName:="Comprobante")> _
Public Class ComprobanteCFD2012
    Implements IComprobanteCFD2012
    ''' <summary>
    ''' "2.2" matches the embedded cadenaoriginal_2_2 transform and cfdv22 schema; a different
    ''' version would be signed and validated against 2.2 rules.
    ''' </summary>
    Private lversion As String = "2.2"
    Private lserie As String
    Private lfolio As String
    Private lfecha As Date
    Private lSello As String
    Private lnumeroAprobacion As Long
    Private lañoAprobacion As Integer
    Private ltipoComprobante As TipoComprobantes.ETiposComprobante
    Private lFormaPago As String
    Private lNoCertificado As String
    Private lMotivoDescuento As String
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
    'opcionales
    Private lNumCtaPago As String
    Private lespecificaNumCtaPago As Boolean
    Private lFolioFiscalOrig As String
    Private lespecificaFolioFiscalOrig As Boolean
    Private lSerieFolioFiscalOrig As String
    Private lespecificaSerieFolioFiscalOrig As Boolean
    Private lFechaFolioFiscalOrig As String
    Private lespecificaFechaFolioFiscalOrig As Boolean
    Private lMontoFolioFiscalOrig As Decimal
    Private lespecificaMontoFolioFiscalOrig As Boolean
    Private lAddenda As Addenda
    Private lComplemento As Complemento
    Private lDocumentoValido As Boolean
    'sub nodos
    Private lEmisor As New Emisor2012
    Private lReceptor As New Receptor
    Private lconceptos As New List(Of Concepto)
    Private linfoAduana As InfoAduanera
    Private limpuestos As New Impuestos
    Private lespecificaDescuento As Boolean
    'validacion
    Private lerroresValidacion As String
    Private cvalido As Boolean

    Sub New()
        ' Date.Now passes through text and back, which drops fractional seconds from the default
        ' issue date.
        lfecha = fnRegresaFechaFormateada(Date.Now)
    End Sub

    ''' <summary>
    '''Atributo requerido para la expresión de la versión del estándar bajo el que se
    ''' encuentra expresado el comprobante. Con el uso de los controles de versión
    ''' se garantiza evolución de la factura y por consecuencia del estándar de
    ''' factura electrónica. Sat,10080101, Versión 3.2
    ''' </summary>
    ''' <value>Este atributo debe contener el valor 2.2</value>
    <XmlAttribute()> _
    Public Property version() As String Implements IComprobanteCFD2012.version
        Get
            Return lversion
        End Get
        Set(ByVal value As String)

            lversion = value
        End Set
    End Property

    <XmlAttribute()> _
    Public Property serie() As String Implements IComprobanteCFD2012.serie
        Get
            Return lserie
        End Get
        Set(ByVal value As String)

            lserie = value
        End Set
    End Property

    <XmlAttribute()> _
    Public Property folio() As String Implements IComprobanteCFD2012.folio
        Get
            Return lfolio
        End Get
        Set(ByVal value As String)

            lfolio = value
        End Set
    End Property

    ''' <summary>
    ''' Atributo requerido que expresa la fecha de emisión del comprobante.
    ''' Concepto Sat,10080101, Versión 3.2
    ''' </summary>
    ''' <value>Se expresa en la forma AAAA-MM-DDThh:mm:ss y debe corresponder con la hora local donde se
    ''' expide el comprobante.</value>
    <XmlAttribute()> _
    Public Property fecha() As String Implements IComprobanteCFD2012.fecha
        Get
            Return fnRegresaFechaFormateada(lfecha)
        End Get
        Set(ByVal value As String)
            ' The text is parsed and reformatted without a time zone, so only whole seconds
            ' survive a round trip.
            lfecha = fnRegresaFechaFormateada(value)
        End Set
    End Property
    ''' <summary>
    ''' Atributo requerido que contie el sello digital del comprobante fiscal, al
    ''' que hacen referencia las reglas de resolución miscelánea aplicable. El sello
    ''' debe ser expresado como una cadena de texto en formato Base 64.
    ''' Sat,10080101, Versión 3.2
    ''' </summary>
    <XmlAttribute()> _
    Public Property sello() As String Implements IComprobanteCFD2012.sello
        Get
            Return lSello
        End Get
        Set(ByVal value As String)

            lSello = value

        End Set
    End Property

    ''' <summary>
    ''' Atributo requerido para expresar el número de aprobación emitido por el SAT
    ''' para emitir comprobantes digitales. Este atributo es la asociación entre el
    ''' comprobante mismo y la asignación de folios para emitirlos. Si no se
    ''' respeta este esquema, se considerará que el comprobante es emitido sin contar
    ''' con la autorización de la autoridad. El SAT pondrá a disposición de los
    '''  contribuyentes el mecanismo para la asignación de folios a partir
    ''' de los datos ingresados para su emisión Sat,10040101, Versión 3.2
    ''' </summary>
    ''' <value>numerico</value>
    <XmlAttribute()> _
    Public Property noAprobacion As Long Implements IComprobanteCFD2012.noAprobacion
        Get
            Return lnumeroAprobacion
        End Get
        Set(ByVal value As Long)
            lnumeroAprobacion = value
        End Set
    End Property

    ''' <summary>
    '''  Atributo requerido para expresar el año en el que se aprobó la asignación del
    ''' rango de folios a partir de los cuales podrán emitirse comprobantes digitales.
    ''' Sat,10040102, Versión 3.2
    ''' </summary>
    ''' <value>Se debe expresar en 4 digitos el año</value>
    <XmlAttribute()> _
    Public Property anoAprobacion() As Integer Implements IComprobanteCFD2012.anoAprobacion
        Get
            Return lañoAprobacion
        End Get
        Set(ByVal value As Integer)
            lañoAprobacion = value
        End Set
    End Property

    ''' <summary>
    ''' Atributo requerido para precisar la clave de la forma de pago de los bienes
    ''' o servicios amparados por el comprobante, conforme al artículo 29-A fracción
    ''' VII, inciso c del CFF. En caso de que se desconozca la forma de pago, se
    ''' deberá expresar "Pago en parcialidades" o "Por definir" Sat,10100101, Versión 3.2
    ''' </summary>
    ''' <value>Se debe expresar textualmente</value>
    <XmlAttribute()> _
    Public Property formaDePago() As String Implements IComprobanteCFD2012.formaDePago
        Get
            Return lFormaPago
        End Get
        Set(ByVal value As String)
            lFormaPago = value
        End Set
    End Property

    ''' <summary>
    ''' Atributo requerido para incorporar el número de serie del certificado de
    ''' sello digital del emisor del comprobante. Sat,10100101, Versión 3.2
    ''' </summary>
    <XmlAttribute()> _
    Public Property noCertificado() As String Implements IComprobanteCFD2012.noCertificado
        Get
            Return lNoCertificado
        End Get
        Set(ByVal value As String)
            lNoCertificado = value
        End Set
    End Property

    ''' <summary>
    ''' Atributo opcional para precisar o expresar los numeros del certificado del emisor
    ''' </summary>
    <XmlAttribute()> _
    Public Property certificado() As String Implements IComprobanteCFD2012.certificado
        Get
            Return lCertificado
        End Get
        Set(ByVal value As String)
            lCertificado = value
        End Set
    End Property
    ''' <summary>
    ''' Atributo condiciones comerciales aplicables para el pago del comprobante
    ''' fiscal. Este atributo puede ser condicionado por atributos o complementos que
    ''' lo requieran. Sat,10090101, Versión 3.2
    ''' </summary>
    <XmlAttribute()> _
    Public Property condicionesDePago() As String Implements IComprobanteCFD2012.condicionesDePago
        Get
            Return lCondicionesDePago
        End Get
        Set(ByVal value As String)
            lCondicionesDePago = value
        End Set
    End Property

    ''' <summary>
    ''' Atributo requerido para representar la suma del importe de los conceptos
    ''' antes de descuentos e impuesto. Cuando existen conceptos con impuestos
    ''' incluidos, en este atributo se debe expresar la suma de los importes de los
    ''' conceptos antes de descuentos sin impuestos. No se permiten valores
    ''' negativos. Sat,10110101, Versión 3.2
    ''' </summary>
    <XmlAttribute()> _
    Public Property subTotal() As Decimal Implements IComprobanteCFD2012.subTotal
        Get
            Return Format(lsubtotal, "###########0.0000")
        End Get
        Set(ByVal value As Decimal)
            ' Format returns a string that converts back to Decimal under the same culture, so the
            ' value is rounded to four places and keeps that scale: 12.34567 is stored as 12.3457
            ' and 5 is serialized as 5.0000.
            lsubtotal = Format(value, "###########0.0000")
        End Set
    End Property

    ''' <summary>
    ''' Atributo condicional para representar el importe de los descuentos aplicables
    ''' antes de impuesto. No se permiten valores negativos. Se debe considerar que
    ''' el descuento puede ser sobre el total de la operación o por concepto. Su
    ''' importe debe ser expresado en la moneda en que se emite el comprobante.
    ''' Sat,10110102, Versión 3.2
    ''' </summary>
    <XmlIgnoreAttribute()> _
    Public Property descuentoSpecified() As Boolean Implements IComprobanteCFD2012.descuentoSpecified
        Get
            Return lespecificaDescuento
        End Get
        Set(ByVal value As Boolean)
            lespecificaDescuento = value
        End Set
    End Property
    <XmlAttribute()> _
    Public Property descuento() As Decimal Implements IComprobanteCFD2012.descuento
        Get
            Return Format(ldescuento, "############0.0000")
        End Get
        Set(ByVal value As Decimal)
            ' XmlSerializer emits descuento only while descuentoSpecified is True; any assignment,
            ' including 0, turns it on.
            descuentoSpecified = True
            ' Rounded to four decimals the same way as subTotal: 0.125 stays 0.1250.
            ldescuento = Format(value, "############0.0000")
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes the same flag as descuentoSpecified, so descuento and motivoDescuento are
    ''' emitted or omitted together.
    ''' </summary>
    <XmlIgnoreAttribute()> _
    Public Property motivoDescuentoSpecified() As Boolean Implements IComprobanteCFD2012.motivoDescuentoSpecified
        Get
            Return lespecificaDescuento
        End Get
        Set(ByVal value As Boolean)
            lespecificaDescuento = value
        End Set
    End Property
    ''' <summary>
    ''' Atributo condicional para expresar la justificación del motivo o las razones
    ''' de dar un descuento al receptor del comprobante. Puede existir este atributo
    ''' siempre que aparezca el atributo descuento
    ''' <version>nuevo en la versión037</version>
    ''' </summary>
    <XmlAttribute()> _
    Public Property motivoDescuento() As String Implements IComprobanteCFD2012.motivoDescuento
        Get
            Return lMotivoDescuento
        End Get
        Set(ByVal value As String)
            ' Assigning a reason also turns on descuentoSpecified, so descuento is written even if
            ' never set, as 0.0000.
            descuentoSpecified = True
            lMotivoDescuento = value
        End Set
    End Property

    <XmlIgnoreAttribute()> _
    Public Property TipoCambioSpecified() As Boolean Implements IComprobanteCFD2012.TipoCambioSpecified
        Get
            Return lespecificaTipoCambio
        End Get
        Set(ByVal value As Boolean)
            lespecificaTipoCambio = value
        End Set
    End Property
    ''' <summary>
    ''' Condicional:Atributo requerido para la expresión del tipo de cambio
    ''' conforme a la moneda usada en la expresión de importes en los conceptos, siempre y
    ''' cuando la moneda no sea el peso. En caso de que se usará el peso mexicano
    ''' como moneda, se omitirá este atributo.
    ''' Sat,10110201, Versión 3.2
    ''' </summary>
    <XmlAttribute()> _
    Public Property TipoCambio() As String Implements IComprobanteCFD2012.TipoCambio
        Get
            Return lTipoCambio
        End Get
        Set(ByVal value As String)
            ' Null or empty is ignored rather than clearing: the old value and flag stay, so set
            ' TipoCambioSpecified to False to drop the attribute.
            If Not String.IsNullOrEmpty(value) Then
                lespecificaTipoCambio = True
                lTipoCambio = value
            End If
        End Set
    End Property

    <XmlIgnoreAttribute()> _
        Public Property MonedaSpecified() As Boolean Implements IComprobanteCFD2012.MonedaSpecified
        Get
            Return lespecificaMoneda
        End Get
        Set(ByVal value As Boolean)
            lespecificaMoneda = value
        End Set
    End Property
    ''' <summary>
    ''' Atributo requerido para identificar la clave de la moneda utilizada para los
    ''' importes, cuando se usa moneda nacional se registra MXN. Conforme con la
    ''' especificación ISO 4217. Se acepta el criterio de usar MXP para expresar
    ''' pesos mexicanos, a fin de evitar errores en la digitalización de la clave. En
    ''' caso de que se usen varias monedas en el documento, se hará la mención
    ''' correspondiente en el tenor de la factura, para cada concepto, con el tipo de
    ''' moneda empleado.
    ''' Sat,10110202, Versión 3.2
    ''' </summary>
    <XmlAttribute()> _
    Public Property Moneda() As String Implements IComprobanteCFD2012.Moneda
        Get
            Return lMoneda
        End Get
        Set(ByVal value As String)
            ' Null or empty is ignored, as with TipoCambio; only MonedaSpecified = False removes
            ' an already set currency.
            If Not String.IsNullOrEmpty(value) Then
                lespecificaMoneda = True
                lMoneda = value
            End If

        End Set
    End Property

    ''' <summary>
    ''' Atributo requerido para representar la suma del subtotal, menos los
    ''' descuentos aplicables, más las contribuciones recibidas (impuestos
    ''' trasladados - federales o locales, derechos, productos, aprovechamientos,
    ''' aportaciones de seguridad social, contribuciones de mejoras) menos los
    ''' impuestos retenidos. Si el valor es cero, se debe expresar como "0" (no se
    ''' permiten valores negativos) Sat,10110105, Versión 3.2
    ''' </summary>
    <XmlAttribute()> _
    Public Property total() As Decimal Implements IComprobanteCFD2012.total
        Get
            Return Format(ltotal, "############0.0000")
        End Get
        Set(ByVal value As Decimal)
            ' Rounded to four decimals the same way as subTotal.
            ltotal = Format(value, "############0.0000")
        End Set
    End Property

    ''' <summary>
    ''' Atributo requerido para expresar el efecto del comprobante fiscal para el
    ''' contribuyente emisor. Sat,10110301, Versión 3.2
    ''' </summary>
    ''' <value>Los valores permitidos son: Ingreso,Egreso,traslado</value>
    <XmlAttribute()> _
    Public Property tipoDeComprobante() As String Implements IComprobanteCFD2012.tipoDeComprobante
        Get
            ' Writes lower-case names, which is the form the setter accepts back; an unmatched
            ' enum value is written as an empty attribute.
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
            ' Null throws here; only "ingreso", "egreso" and "traslado" are recognized,
            ' case-insensitively, and any other text leaves the current type unchanged.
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

    ''' <summary>
    ''' Atributo requerido para expresar la clave del método de pago de las
    ''' mercancias que se registran en el comprobante, conforme al artículo 29-A,
    ''' fracción VII incisos a y b del CFF. Sat,10110302, Versión 3.2
    ''' </summary>
    <XmlAttribute()> _
    Public Property metodoDePago() As String Implements IComprobanteCFD2012.metodoDePago
        Get
            Return lmetodoDePAgo
        End Get
        Set(ByVal value As String)
            lmetodoDePAgo = value
        End Set
    End Property

    ''' <summary>
    ''' Atributo requerido para incorporar el data expedido del comprobante fiscal.
    ''' La dirección debe incluir calle, número exterior, número interior (opcional),
    ''' código postal, colonia localidad, municipio, estado y país. Sat,10110303, Versión 3.2
    ''' </summary>
    ''' <value>Lugar de expedición del comprobante (dirección, localidad, etc.). 
    ''' Sat, 10110303, Versión 3.2</value>
    <XmlAttribute()> _
    Public Property LugarExpedicion() As String Implements IComprobanteCFD2012.LugarExpedicion
        Get
            Return lLugarExpedicion
        End Get
        Set(ByVal value As String)
            lLugarExpedicion = value
        End Set
    End Property

    <XmlIgnoreAttribute()> _
    Public Property NumCtaPagoSpecified() As Boolean Implements IComprobanteCFD2012.NumCtaPagoSpecified
        Get
            Return lespecificaNumCtaPago
        End Get
        Set(ByVal value As Boolean)
            lespecificaNumCtaPago = value
        End Set
    End Property

    <XmlAttribute()> _
    Public Property NumCtaPago() As String Implements IComprobanteCFD2012.NumCtaPago
        Get
            Return lNumCtaPago
        End Get
        Set(ByVal value As String)
            ' Empty or null clears the flag so the attribute is omitted; any other text turns it
            ' on. The same rule holds for the three FolioFiscalOrig fields below.
            If Not String.IsNullOrEmpty(value) Then
                lespecificaNumCtaPago = True
            Else
                lespecificaNumCtaPago = False
            End If
            lNumCtaPago = value
        End Set
    End Property

    <XmlIgnoreAttribute()> _
    Public Property FolioFiscalOrigSpecified() As Boolean Implements IComprobanteCFD2012.FolioFiscalOrigSpecified
        Get
            Return lespecificaFolioFiscalOrig
        End Get
        Set(ByVal value As Boolean)
            lespecificaFolioFiscalOrig = value
        End Set
    End Property

    <XmlAttribute()> _
    Public Property FolioFiscalOrig() As String Implements IComprobanteCFD2012.FolioFiscalOrig
        Get
            Return lFolioFiscalOrig
        End Get
        Set(ByVal value As String)
            If Not String.IsNullOrEmpty(value) Then
                lespecificaFolioFiscalOrig = True
            Else
                lespecificaFolioFiscalOrig = False
            End If
            lFolioFiscalOrig = value
        End Set
    End Property

    <XmlIgnoreAttribute()> _
    Public Property SerieFolioFiscalOrigSpecified() As Boolean Implements IComprobanteCFD2012.SerieFolioFiscalOrigSpecified
        Get
            Return lespecificaSerieFolioFiscalOrig
        End Get
        Set(ByVal value As Boolean)
            lespecificaSerieFolioFiscalOrig = value
        End Set
    End Property

    <XmlAttribute()> _
    Public Property SerieFolioFiscalOrig() As String Implements IComprobanteCFD2012.SerieFolioFiscalOrig
        Get
            Return lSerieFolioFiscalOrig
        End Get
        Set(ByVal value As String)
            If Not String.IsNullOrEmpty(value) Then
                lespecificaSerieFolioFiscalOrig = True
            Else
                lespecificaSerieFolioFiscalOrig = False
            End If
            lSerieFolioFiscalOrig = value
        End Set
    End Property


    <XmlIgnoreAttribute()> _
    Public Property FechaFolioFiscalOrigSpecified() As Boolean Implements IComprobanteCFD2012.FechaFolioFiscalOrigSpecified
        Get
            Return lespecificaFechaFolioFiscalOrig
        End Get
        Set(ByVal value As Boolean)
            lespecificaFechaFolioFiscalOrig = value
        End Set
    End Property

    <XmlAttribute()> _
    Public Property FechaFolioFiscalOrig() As String Implements IComprobanteCFD2012.FechaFolioFiscalOrig
        Get
            Return lFechaFolioFiscalOrig
        End Get
        Set(ByVal value As String)
            If Not String.IsNullOrEmpty(value) Then
                lespecificaFechaFolioFiscalOrig = True
            Else
                lespecificaFechaFolioFiscalOrig = False
            End If
            lFechaFolioFiscalOrig = value
        End Set
    End Property

    <XmlIgnoreAttribute()> _
    Public Property MontoFolioFiscalOrigSpecified() As Boolean Implements IComprobanteCFD2012.MontoFolioFiscalOrigSpecified
        Get
            Return lespecificaMontoFolioFiscalOrig
        End Get
        Set(ByVal value As Boolean)
            lespecificaMontoFolioFiscalOrig = value
        End Set
    End Property

    <XmlAttribute()> _
    Public Property MontoFolioFiscalOrig() As Decimal Implements IComprobanteCFD2012.MontoFolioFiscalOrig
        Get
            ' Only this getter rounds, and to two places: a stored 3.456 reads back and serializes
            ' as 3.46.
            Return Format(lMontoFolioFiscalOrig, "############0.00")
        End Get
        Set(ByVal value As Decimal)
            ' Zero counts as "not given": it clears MontoFolioFiscalOrigSpecified and the
            ' attribute is left out.
            If value <> 0 Then
                lespecificaMontoFolioFiscalOrig = True
            Else
                lespecificaMontoFolioFiscalOrig = False
            End If
            lMontoFolioFiscalOrig = value
        End Set
    End Property

    Public Property Emisor() As Emisor2012 Implements IComprobanteCFD2012.Emisor
        Get
            Return lEmisor
        End Get
        Set(ByVal value As Emisor2012)
            lEmisor = value
        End Set
    End Property

    Public Property Receptor() As Receptor Implements IComprobanteCFD2012.Receptor
        Get
            Return lReceptor
        End Get
        Set(ByVal value As Receptor)
            lReceptor = value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns a copy, so editing the array does not change the invoice; use
    ''' AgregarConcepto or assign a whole new array.
    ''' </summary>
    Public Property Conceptos() As Concepto() Implements IComprobanteCFD2012.Conceptos
        Get
            Return lconceptos.ToArray
        End Get
        Set(ByVal value As Concepto())
            ' The array is copied into a new list, replacing all earlier concepts; passing Nothing
            ' throws.
            lconceptos = New List(Of Concepto)(value)
        End Set
    End Property

    Public Property Impuestos() As Impuestos Implements IComprobanteCFD2012.Impuestos
        Get
            Return limpuestos
        End Get
        Set(ByVal value As Impuestos)
            limpuestos = value
        End Set
    End Property

    Public Property Complemento() As Complemento Implements IComprobanteCFD2012.Complemento
        Get
            Return lComplemento
        End Get
        Set(ByVal value As Complemento)
            lComplemento = value
        End Set
    End Property

    Public Property Addenda() As Addenda Implements IComprobanteCFD2012.Addenda
        Get
            Return lAddenda
        End Get
        Set(ByVal value As Addenda)
            lAddenda = value
        End Set
    End Property

    <XmlIgnoreAttribute()> _
    Public ReadOnly Property Errores() As String Implements IComprobanteCFD2012.Errores
        Get
            Return lerroresValidacion
        End Get
    End Property

    ''' <summary>
    ''' UObtener la cadena original del comprobante.
    ''' </summary>
    Public Function fncadenaOriginal() As String
        ' The result is the transform output as decoded: the leading byte order mark, the trailing
        ' zero byte and "&amp;" are left in, unlike fnObtenerCadenaOriginal.
        Try
            Dim ms As IO.MemoryStream
            Dim xslC2 As New System.Xml.Xsl.XslCompiledTransform()
            ms = New IO.MemoryStream(My.Resources.cadenaoriginal_2_2)
            Dim reader As System.Xml.XmlReader = System.Xml.XmlReader.Create(ms)
            xslC2.Load(reader)
            Dim doc As New System.Xml.XmlDocument
            doc.LoadXml(fnComprobanteATextoXml(Me))

            Dim ms2 As New IO.MemoryStream
            Dim xtw2 As New System.Xml.XmlTextWriter(ms2, System.Text.Encoding.UTF8)
            'creamos el xml transformado, en un xml writer
            xslC2.Transform(doc, Nothing, xtw2)

            Dim bytesRender2(CInt(xtw2.BaseStream.Length)) As Byte
            xtw2.BaseStream.Position = 0
            xtw2.BaseStream.Read(bytesRender2, 0, bytesRender2.Length)
            Return System.Text.Encoding.UTF8.GetString(bytesRender2)
        Catch ex As Exception

            Throw New Exception(ex.InnerException.Message, ex)
        End Try
    End Function

    Public Sub AgregarConcepto(concepto As Concepto) Implements IComprobanteCFD2012.AgregarConcepto
        Try
            lconceptos.Add(concepto)
        Catch ex As Exception
            Throw New Exception("error al agregar el concepto", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns a new object read from the file; the instance it is called on is not filled in.
    ''' </summary>
    Public Function fnCargarComprobante(ByVal ruta As String) As ComprobanteCFD2012 Implements IComprobanteCFD2012.fnCargarComprobante
        Try
            Dim comprobante As New ComprobanteCFD2012
            Dim XmlRead As System.Xml.Serialization.XmlSerializer
            XmlRead = New System.Xml.Serialization.XmlSerializer(GetType(ComprobanteCFD2012))
            Dim fs As New System.IO.FileStream(ruta, IO.FileMode.Open, IO.FileAccess.Read)
            comprobante = XmlRead.Deserialize(fs)
            fs.Close()
            Return comprobante
        Catch ex As Exception

            Throw New Exception("error al cargar el comprobante", ex)
        End Try

    End Function

    Public Function fnCargarComprobanteXml(xml As String) As ComprobanteCFD2012 Implements IComprobanteCFD2012.fnCargarComprobanteXml
        Try
            Dim comprobante As New ComprobanteCFD2012
            ' The string is encoded as UTF-8 bytes before reading, so an encoding named in its
            ' declaration is what the serializer is left to reconcile.
            Dim bytesxml As Byte() = System.Text.Encoding.UTF8.GetBytes(xml)
            Dim stream As New System.IO.MemoryStream(bytesxml)
            stream.Position = 0
            Dim serializador As New System.Xml.Serialization.XmlSerializer(GetType(ComprobanteCFD2012))
            comprobante = CType(serializador.Deserialize(stream), ComprobanteCFD2012)
            stream.Close()
            Return comprobante
        Catch ex As Exception

            Throw New Exception("error al cargar el comprobante", ex)
        End Try

    End Function

    ''' <summary>
    ''' Builds the string that is signed by running the embedded cadenaoriginal_2_2 XSLT over this
    ''' invoice's own XML.
    ''' </summary>
    Public Function fnObtenerCadenaOriginal() As String Implements IComprobanteCFD2012.fnObtenerCadenaOriginal
        Try
            Dim util As New Util
            util.verificarArchivosCadenaOriginal(version)
            Dim ms As IO.MemoryStream
            Dim xslC2 As New System.Xml.Xsl.XslCompiledTransform()
            ms = New IO.MemoryStream(My.Resources.cadenaoriginal_2_2)
            Dim reader As System.Xml.XmlReader = System.Xml.XmlReader.Create(ms)
            xslC2.Load(reader)
            Dim doc As New System.Xml.XmlDocument
            doc.LoadXml(fnComprobanteATextoXml(Me))

            Dim ms2 As New IO.MemoryStream
            Dim xtw2 As New System.Xml.XmlTextWriter(ms2, System.Text.Encoding.UTF8)
            'creamos el xml transformado, en un xml writer
            xslC2.Transform(doc, Nothing, xtw2)

            ' The VB bound is Length, so the array holds Length + 1 bytes and its last byte stays
            ' zero; the Chr(0) replace below removes the resulting trailing NUL.
            Dim bytesRender2(CInt(xtw2.BaseStream.Length)) As Byte
            xtw2.BaseStream.Position = 0
            xtw2.BaseStream.Read(bytesRender2, 0, bytesRender2.Length)

            Dim tmpCadena As String = System.Text.Encoding.UTF8.GetString(bytesRender2)

            xtw2.Close()

            ' The UTF8 encoding writes a byte order mark first, which decodes to U+FEFF (category
            ' Format); it is dropped so the signed string starts with the first field of the
            ' transform.
            If Char.GetUnicodeCategory(tmpCadena.Chars(0)) = Globalization.UnicodeCategory.Format Then
                tmpCadena = tmpCadena.Remove(0, 1)
            End If
            ' The writer escapes "&" in text as "&amp;"; it is turned back into "&" so the string
            ' carries the value as it was written.
            tmpCadena = tmpCadena.Replace(Chr(0), "").Replace("&amp;", "&")
            Return tmpCadena
        Catch ex As Exception

            Throw New Exception(ex.Message, ex)
        End Try
    End Function
    ''' <summary>
    ''' The flag is never read; this overload differs from the parameterless one only in skipping
    ''' the Util file check.
    ''' </summary>
    Public Function fnObtenerCadenaOriginal(web As Boolean) As String
        Try
            Dim ms As IO.MemoryStream
            Dim xslC2 As New System.Xml.Xsl.XslCompiledTransform()
            ms = New IO.MemoryStream(My.Resources.cadenaoriginal_2_2)
            Dim reader As System.Xml.XmlReader = System.Xml.XmlReader.Create(ms)
            xslC2.Load(reader)
            Dim doc As New System.Xml.XmlDocument
            doc.LoadXml(fnComprobanteATextoXml(Me))

            Dim ms2 As New IO.MemoryStream
            Dim xtw2 As New System.Xml.XmlTextWriter(ms2, System.Text.Encoding.UTF8)
            'creamos el xml transformado, en un xml writer
            xslC2.Transform(doc, Nothing, xtw2)

            Dim bytesRender2(CInt(xtw2.BaseStream.Length)) As Byte
            xtw2.BaseStream.Position = 0
            xtw2.BaseStream.Read(bytesRender2, 0, bytesRender2.Length)

            Dim tmpCadena As String = System.Text.Encoding.UTF8.GetString(bytesRender2)

            xtw2.Close()

            ' Same byte order mark removal as the parameterless overload; keep the three overloads
            ' in step if the post-processing changes.
            If Char.GetUnicodeCategory(tmpCadena.Chars(0)) = Globalization.UnicodeCategory.Format Then
                tmpCadena = tmpCadena.Remove(0, 1)
            End If
            tmpCadena = tmpCadena.Replace(Chr(0), "").Replace("&amp;", "&")
            Return tmpCadena
        Catch ex As Exception

            Throw New Exception(ex.Message, ex)
        End Try
    End Function

    Public Function fnObtenerCadenaOriginal(rutaArchivoCadenaOriginal As String) As String
        Dim tmpCadena As String = ""
        Try
            Dim xslC2 As New System.Xml.Xsl.XslCompiledTransform()
            ' The folder is joined to the file name as is, so it must end with a separator:
            ' "xslt\" gives "xslt\cadenaoriginal_2_2.xslt".
            Dim bytesArchivo As Byte() = System.IO.File.ReadAllBytes(rutaArchivoCadenaOriginal + "cadenaoriginal_2_2.xslt")
            Dim ms As New IO.MemoryStream(bytesArchivo)
            Dim reader As System.Xml.XmlReader = System.Xml.XmlReader.Create(ms)
            xslC2.Load(reader)
            Dim doc As New System.Xml.XmlDocument
            doc.LoadXml(fnComprobanteATextoXml(Me))

            Dim ms2 As New IO.MemoryStream
            Dim xtw2 As New System.Xml.XmlTextWriter(ms2, System.Text.Encoding.UTF8)
            'creamos el xml transformado, en un xml writer
            xslC2.Transform(doc, Nothing, xtw2)

            Dim bytesRender2(CInt(xtw2.BaseStream.Length)) As Byte
            xtw2.BaseStream.Position = 0
            xtw2.BaseStream.Read(bytesRender2, 0, bytesRender2.Length)

            tmpCadena = System.Text.Encoding.UTF8.GetString(bytesRender2)

            xtw2.Close()

            ' Same byte order mark removal as the parameterless overload.
            If Char.GetUnicodeCategory(tmpCadena.Chars(0)) = Globalization.UnicodeCategory.Format Then
                tmpCadena = tmpCadena.Remove(0, 1)
            End If
            tmpCadena = tmpCadena.Replace(Chr(0), "").Replace("&amp;", "&")
            Return tmpCadena
        Catch ex As Exception

            Throw New Exception("error al crear la cadena original", ex)
        End Try
    End Function

    ''' <summary>
    ''' guarda el comprobante en la ruta especificada
    ''' </summary>
    ''' <param name="ruta">ruta donde se desea guardar el comprobante</param>
    ''' <param name="comprobante">objeto con datos del comprobante</param>
    Public Sub GuardaComprobanteXml(ruta As String, comprobante As ComprobanteCFD2012) Implements IComprobanteCFD2012.GuardaComprobanteXml
        Try
            ' The comprobante argument is serialized, not this instance; loading it into an
            ' XmlDocument makes Save write it as a formatted file, replacing any file at ruta.
            Dim xmlcomp = comprobante.fnComprobanteATextoXml(comprobante)
            Dim xmlDocument As New System.Xml.XmlDocument
            xmlDocument.LoadXml(xmlcomp)

            xmlDocument.Save(ruta)
        Catch ex As Exception

            Throw New Exception("error al guardar el comprobante", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns "yyyy-MM-ddTHH:mm:ss" for any text Date.TryParse accepts under the current culture,
    ''' and an empty string for anything else.
    ''' </summary>
    Protected Function fnRegresaFechaFormateada(ByVal fecha As String) As String
        Dim tFecha As Date = Date.Now
        Dim tmp As String = ""
        If Date.TryParse(fecha, tFecha) Then
            tmp = Format(tFecha, "yyyy-MM-ddTHH:mm:ss")

        End If


        Return tmp
    End Function

    Public Function fnComprobanteATextoXml(comprobante As ComprobanteCFD2012) As String Implements IComprobanteCFD2012.fnComprobanteATextoXml
        Try
            Dim ms As New IO.MemoryStream

            Dim serializador As New System.Xml.Serialization.XmlSerializer(GetType(ComprobanteCFD2012))
            serializador.Serialize(ms, comprobante)
            Dim xmlcomp = System.Text.Encoding.UTF8.GetString(ms.ToArray())

            Dim xmlDocument As New System.Xml.XmlDocument
            xmlDocument.LoadXml(xmlcomp)

            ' ChildNodes(0) is taken to be the declaration the serializer wrote; it is replaced so
            ' the text always declares version 1.0 and UTF-8 with no standalone flag.
            xmlDocument.ReplaceChild(xmlDocument.CreateXmlDeclaration("1.0", "UTF-8", vbNullString), xmlDocument.ChildNodes(0))
            ' The serializer does not write schemaLocation from this model, so it is added to the
            ' root after serialization; the attribute is then looked up by its prefixed name.
            xmlDocument.DocumentElement.Attributes.Append(xmlDocument.CreateAttribute("xsi", "schemaLocation", "http://www.w3.org/2001/XMLSchema-instance"))
            xmlDocument.DocumentElement.Attributes("xsi:schemaLocation").Value = "http://www.sat.gob.mx/cfd/2 http://www.sat.gob.mx/sitio_internet/cfd/2/cfdv22.xsd"

            ' InnerXml includes the new declaration, so callers get a complete document as text.
            Return xmlDocument.InnerXml
        Catch ex As Exception

            Throw New Exception("error al obtener el comprobante a texto xml", ex)
        End Try
    End Function

    Public Function validarComprobante() As Boolean Implements IComprobanteCFD2012.validarComprobante
        Try
            ' Starts as valid and clears earlier messages; only the validation handler can set it
            ' to False, so Errores always reflects the last call.
            Me.cvalido = True
            Me.lerroresValidacion = ""
            Dim xmlFile As XmlReader
            Dim xmlSetting As New System.Xml.XmlReaderSettings()


            Dim ms4 As New IO.MemoryStream(My.Resources.cfdv22)
            Dim xsr1 As XmlReader = System.Xml.XmlReader.Create(ms4)


            ' The schema comes from the embedded cfdv22 resource; the schemaLocation in the
            ' document is not used to fetch anything.
            xmlSetting.Schemas.Add("http://www.sat.gob.mx/cfd/2", xsr1)
            xmlSetting.ValidationType = System.Xml.ValidationType.Schema


            Dim docO As New XmlDocument
            Dim docT As New XmlDocument
            ' Line breaks, carriage returns and NUL characters are removed before loading so the
            ' validating reader sees one compact document.
            Dim xmlcomp = Replace(Replace(Replace(fnComprobanteATextoXml(Me).Trim(), vbNewLine, ""), Chr(0), ""), Chr(13), "")
            docT.LoadXml(xmlcomp)


            Dim doreader As New System.Xml.XmlNodeReader(docT.DocumentElement)


            AddHandler xmlSetting.ValidationEventHandler, AddressOf validacionEsquemaEventHandler
            xmlFile = System.Xml.XmlReader.Create(doreader, xmlSetting)
            ' Validation happens as a side effect of reading; the loop has to reach the closing
            ' Comprobante tag for every node to be checked.
            Do While Not (xmlFile.Name = "Comprobante" And xmlFile.NodeType = System.Xml.XmlNodeType.EndElement)
                xmlFile.Read()
            Loop

            doreader.Close()

            If lerroresValidacion = String.Empty Then
            Else
                ' The handler ends each message with "|"; the last one is removed, so "a|b|"
                ' becomes "a|b".
                lerroresValidacion = lerroresValidacion.Remove(lerroresValidacion.LastIndexOf("|"), 1)
            End If

            Return Me.cvalido
        Catch ex As Exception
            Me.cvalido = False
            Throw New Exception("error al validar el comprobante", ex)
        End Try
    End Function

    ''' <summary>
    ''' Adjunta la addenda a la factura, el xml de addenda se almacenena en el atributo xml 7Any
    ''' </summary>
    ''' <param name="XmlAddenda">El xml completo ya validado contra el esquema de addenda, pero no se valida 
    ''' </param>
    Public Sub adjuntarAddenda(XmlAddenda As String) Implements IComprobanteCFD2012.adjuntarAddenda
        Try
            Dim xml As New System.Xml.XmlDocument
            ' With no resolver, DTDs and external entities named in the text are not fetched while
            ' loading.
            xml.XmlResolver = Nothing
            xml.LoadXml(XmlAddenda)
            ' A new Addenda replaces any earlier one; only the root element of the given text is
            ' kept.
            Me.Addenda = New Addenda
            Me.Addenda.Any = xml.DocumentElement
        Catch ex As Exception
            Throw New Exception("Error al tratar de asignar la addenda al comprobante", ex)
        End Try
    End Sub

    Public Sub adjuntarComplemento(xmlcomplemento As String) Implements IComprobanteCFD2012.adjuntarComplemento
        Try
            Dim xml As New System.Xml.XmlDocument
            xml.XmlResolver = Nothing
            xml.LoadXml(xmlcomplemento)
            ' The complement is replaced by a one-element array holding the root of the given
            ' text; earlier complement elements are discarded.
            Me.Complemento = New Complemento
            Me.Complemento.Any = New System.Xml.XmlElement() {xml.DocumentElement}
        Catch ex As Exception
            Throw New Exception("Error al tratar de asignar la addenda al comprobante", ex)
        End Try
    End Sub

    Private Sub validacionEsquemaEventHandler(ByVal sender As Object, ByVal e As System.Xml.Schema.ValidationEventArgs)
        ' Warnings are ignored; only errors mark the invoice invalid and are added to Errores.
        If e.Severity = System.Xml.Schema.XmlSeverityType.Error Then
            cvalido = False
            lerroresValidacion += e.Message + "|"
        End If

    End Sub

End Class
