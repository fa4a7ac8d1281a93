' Declares the COM-visible contracts for a fiscal voucher object model: two voucher interfaces,
' one holding approval number and year and one adding stamping and cancellation calls that each
' take a service URL, plus interfaces for line items, addresses, issuers and tax totals. COM
' clients find members through the DispId numbers, so those numbers and the Guids form the binary
' contract with already-built callers. Voucher members carry XmlSerializer attributes: scalar
' fields map to XML attributes, and each XmlIgnore'd Boolean ending in Specified pairs by name
' with the field of the same stem. Nested objects are typed as concrete classes, which ties every
' interface to those classes.
Imports System.Xml.Serialization
Imports System.Runtime.InteropServices

''' <summary>
''' Dispatch-only interface, so clients reach members by name or DispId through IDispatch, never by
''' vtable position. Changing this Guid or renumbering a DispId breaks callers compiled against the
''' registered type library.
''' </summary>
<ComVisible(True), Guid("DAC93397-FF41-4973-A9C3-FF5D3121B762"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)> _
Public Interface IComprobanteCFD2012
    ''' <summary>
    ''' DispIds here run 1 to 50 without gaps, so a new member must take an unused number rather
    ''' than shift existing ones.
    ''' </summary>
    <DispId(1), ComVisible(True), XmlAttribute()> Property version() As String
    <DispId(2), ComVisible(True), XmlAttribute()> Property serie() As String
    <DispId(3), ComVisible(True), XmlAttribute()> Property folio() As String
    <DispId(4), ComVisible(True), XmlAttribute()> Property fecha() As String
    <DispId(5), ComVisible(True), XmlAttribute()> Property sello() As String
    ''' <summary>
    ''' noAprobacion and anoAprobacion appear only in this interface, not in IComprobanteCFDI2012,
    ''' which is why the same field carries different DispIds in each. For example, formaDePago is 8
    ''' here but 6 there.
    ''' </summary>
    <DispId(6), ComVisible(True), XmlAttribute()> Property noAprobacion() As Long
    <DispId(7), ComVisible(True), XmlAttribute()> Property anoAprobacion() As Integer
    <DispId(8), ComVisible(True), XmlAttribute()> Property formaDePago() As String
    <DispId(9), ComVisible(True), XmlAttribute()> Property noCertificado() As String
    <DispId(10), ComVisible(True), XmlAttribute()> Property certificado() As String
    <DispId(11), ComVisible(True), XmlAttribute()> Property condicionesDePago() As String
    <DispId(12), ComVisible(True), XmlAttribute()> Property subTotal() As Decimal
    ''' <summary>
    ''' By the XmlSerializer convention, a Boolean named descuentoSpecified decides whether
    ''' descuento is written on the serialized class. This matters because a Decimal cannot be
    ''' Nothing, so without the flag a zero and an absent discount would look alike.
    ''' </summary>
    <DispId(13), ComVisible(True), XmlIgnore()> Property descuentoSpecified() As Boolean
    <DispId(14), ComVisible(True), XmlIgnore()> Property motivoDescuentoSpecified() As Boolean
    <DispId(15), ComVisible(True), XmlAttribute()> Property descuento() As Decimal
    <DispId(16), ComVisible(True), XmlAttribute()> Property motivoDescuento() As String
    <DispId(17), ComVisible(True), XmlAttribute()> Property total() As Decimal
    <DispId(18), ComVisible(True), XmlAttribute()> Property tipoDeComprobante() As String
    <DispId(19), ComVisible(True), XmlAttribute()> Property TipoCambio() As String
    <DispId(20), ComVisible(True), XmlAttribute()> Property Moneda() As String
    <DispId(21), ComVisible(True), XmlAttribute()> Property LugarExpedicion() As String
    <DispId(22), ComVisible(True), XmlIgnore()> Property NumCtaPagoSpecified() As Boolean
    <DispId(23), ComVisible(True), XmlAttribute()> Property NumCtaPago() As String
    <DispId(24), ComVisible(True), XmlAttribute()> Property metodoDePago() As String
    ''' <summary>
    ''' The four FolioFiscalOrig attributes each have their own Specified flag, so any subset of
    ''' them can be emitted independently.
    ''' </summary>
    <DispId(25), ComVisible(True), XmlIgnore()> Property FolioFiscalOrigSpecified() As Boolean
    <DispId(26), ComVisible(True), XmlAttribute()> Property FolioFiscalOrig() As String
    <DispId(27), ComVisible(True), XmlIgnore()> Property SerieFolioFiscalOrigSpecified() As Boolean
    <DispId(28), ComVisible(True), XmlAttribute()> Property SerieFolioFiscalOrig() As String
    <DispId(29), ComVisible(True), XmlIgnore()> Property FechaFolioFiscalOrigSpecified() As Boolean
    <DispId(30), ComVisible(True), XmlAttribute()> Property FechaFolioFiscalOrig() As String
    <DispId(31), ComVisible(True), XmlIgnore()> Property MontoFolioFiscalOrigSpecified() As Boolean
    <DispId(32), ComVisible(True), XmlAttribute()> Property MontoFolioFiscalOrig() As Decimal
    ''' <summary>
    ''' Emisor through Addenda are typed as concrete classes rather than interfaces, so a COM client
    ''' must pass instances of exactly those classes.
    ''' </summary>
    <DispId(33), ComVisible(True)> Property Emisor() As Emisor2012
    <DispId(34), ComVisible(True)> Property Receptor() As Receptor
    <DispId(35), ComVisible(True)> Property Conceptos() As Concepto()
    <DispId(36), ComVisible(True)> Property Impuestos() As Impuestos
    <DispId(37), ComVisible(True)> Property Complemento() As Complemento
    <DispId(38), ComVisible(True)> Property Addenda() As Addenda
    <DispId(39), ComVisible(True)> Function fnObtenerCadenaOriginal() As String
    ''' <summary>
    ''' The voucher to save is passed in as an argument instead of being taken from the instance the
    ''' call is made on. Any instance can therefore write any voucher, and fnComprobanteATextoXml
    ''' follows the same pattern.
    ''' </summary>
    <DispId(40), ComVisible(True)> Sub GuardaComprobanteXml(ByVal ruta As String, ByVal comprobante As ComprobanteCFD2012)
    ''' <summary>
    ''' Both loaders hand the loaded voucher back as the return value. The first takes a path and
    ''' the second takes XML text.
    ''' </summary>
    <DispId(41), ComVisible(True)> Function fnCargarComprobante(ByVal ruta As String) As ComprobanteCFD2012
    <DispId(42), ComVisible(True)> Function fnCargarComprobanteXml(ByVal xml As String) As ComprobanteCFD2012
    <DispId(43), ComVisible(True)> Sub AgregarConcepto(ByVal concepto As Concepto)
    ''' <summary>
    ''' These flags use DispIds 44 and 45, apart from the numbers around them, because DispIds only
    ''' have to be unique and not ordered by position.
    ''' </summary>
    <DispId(44), ComVisible(True), XmlIgnore()> Property TipoCambioSpecified() As Boolean
    <DispId(45), ComVisible(True), XmlIgnore()> Property MonedaSpecified() As Boolean
    <DispId(46), ComVisible(True)> Function fnComprobanteATextoXml(ByVal comprobante As ComprobanteCFD2012) As String
    ''' <summary>
    ''' This version returns only True or False, with the messages exposed through the read-only
    ''' Errores property at DispId 50. The CFDI interface instead returns them through a ByRef
    ''' argument.
    ''' </summary>
    <DispId(47), ComVisible(True)> Function validarComprobante() As Boolean
    ''' <summary>
    ''' Addenda and complements arrive as raw XML text, not as typed objects.
    ''' </summary>
    <DispId(48), ComVisible(True)> Sub adjuntarAddenda(ByVal XmlAddenda As String)
    <DispId(49), ComVisible(True)> Sub adjuntarComplemento(ByVal xmlcomplemento As String)
    <DispId(50), ComVisible(True)> ReadOnly Property Errores() As String
End Interface

''' <summary>
''' There is no InterfaceType attribute, so COM interop exposes this interface as dual. Callers may
''' bind through the vtable as well as IDispatch, which makes member declaration order part of the
''' contract alongside the DispIds.
''' </summary>
<ComVisible(True), Guid("79305E44-3E37-423b-8333-EF3549D73D19")> _
Public Interface IComprobanteCFDI2012

#Region "PROPIEDADES DE COMPROBANTE"
    ' Atributos del Comprobante
    <DispId(1), ComVisible(True), XmlAttribute()> Property version() As String
    <DispId(2), ComVisible(True), XmlAttribute()> Property serie() As String
    <DispId(3), ComVisible(True), XmlAttribute()> Property folio() As String
    <DispId(4), ComVisible(True), XmlAttribute()> Property fecha() As String
    <DispId(5), ComVisible(True), XmlAttribute()> Property sello() As String
    <DispId(6), ComVisible(True), XmlAttribute()> Property formaDePago() As String
    <DispId(7), ComVisible(True), XmlAttribute()> Property noCertificado() As String
    <DispId(8), ComVisible(True), XmlAttribute()> Property certificado() As String
    <DispId(9), ComVisible(True), XmlAttribute()> Property condicionesDePago() As String
    <DispId(10), ComVisible(True), XmlAttribute()> Property subTotal() As Decimal
    <DispId(11), ComVisible(True), XmlIgnore()> Property descuentoSpecified() As Boolean
    <DispId(12), ComVisible(True), XmlIgnore()> Property motivoDescuentoSpecified() As Boolean
    <DispId(13), ComVisible(True), XmlAttribute()> Property descuento() As Decimal
    <DispId(14), ComVisible(True), XmlAttribute()> Property motivoDescuento() As String
    <DispId(15), ComVisible(True), XmlAttribute()> Property total() As Decimal
    <DispId(16), ComVisible(True), XmlAttribute()> Property tipoDeComprobante() As String
    <DispId(17), ComVisible(True), XmlAttribute()> Property TipoCambio() As String
    <DispId(18), ComVisible(True), XmlAttribute()> Property Moneda() As String
    <DispId(19), ComVisible(True), XmlAttribute()> Property LugarExpedicion() As String
    <DispId(20), ComVisible(True), XmlIgnore()> Property NumCtaPagoSpecified() As Boolean
    <DispId(21), ComVisible(True), XmlAttribute()> Property NumCtaPago() As String
    <DispId(22), ComVisible(True), XmlAttribute()> Property metodoDePago() As String
    <DispId(23), ComVisible(True), XmlIgnore()> Property FolioFiscalOrigSpecified() As Boolean
    <DispId(24), ComVisible(True), XmlAttribute()> Property FolioFiscalOrig() As String
    <DispId(25), ComVisible(True), XmlIgnore()> Property SerieFolioFiscalOrigSpecified() As Boolean
    <DispId(26), ComVisible(True), XmlAttribute()> Property SerieFolioFiscalOrig() As String
    <DispId(27), ComVisible(True), XmlIgnore()> Property FechaFolioFiscalOrigSpecified() As Boolean
    <DispId(28), ComVisible(True), XmlAttribute()> Property FechaFolioFiscalOrig() As String
    <DispId(29), ComVisible(True), XmlIgnore()> Property MontoFolioFiscalOrigSpecified() As Boolean
    <DispId(30), ComVisible(True), XmlAttribute()> Property MontoFolioFiscalOrig() As Decimal
    <DispId(31), ComVisible(True)> Property Emisor() As Emisor2012
    <DispId(32), ComVisible(True)> Property Receptor() As Receptor
    <DispId(33), ComVisible(True)> Property Conceptos() As Concepto()
    <DispId(34), ComVisible(True)> Property Impuestos() As Impuestos
    <DispId(35), ComVisible(True)> Property Complemento() As Complemento
    <DispId(36), ComVisible(True)> Property Addenda() As Addenda

#End Region


    <DispId(37), ComVisible(True)> Function fnObtenerCadenaOriginal() As String

    <DispId(38), ComVisible(True)> Sub GuardaComprobanteXml(ByVal ruta As String, ByVal comprobante As ComprobanteCFDI2012)
    <DispId(39), ComVisible(True)> Function fnCargarComprobante(ByVal ruta As String) As ComprobanteCFDI2012
    <DispId(40), ComVisible(True)> Function fnCargarComprobanteXml(ByVal xml As String) As ComprobanteCFDI2012
    <DispId(41), ComVisible(True)> Sub AgregarConcepto(ByVal concepto As Concepto)
    <DispId(42), ComVisible(True), XmlIgnore()> Property TipoCambioSpecified() As Boolean
    <DispId(43), ComVisible(True), XmlIgnore()> Property MonedaSpecified() As Boolean
    <DispId(44), ComVisible(True)> Function fnComprobanteATextoXml(ByVal comprobante As ComprobanteCFDI2012) As String
    ''' <summary>
    ''' Messages come back through the ByRef errores string, so the caller must pass a variable and
    ''' not a literal. The Boolean result gives the overall verdict.
    ''' </summary>
    <DispId(45), ComVisible(True)> Function validarComprobante(ByRef errores As String) As Boolean
    <DispId(46), ComVisible(True)> Sub adjuntarAddenda(ByVal XmlAddenda As String)
    <DispId(47), ComVisible(True)> Sub adjuntarComplemento(ByVal xmlcomplemento As String)

#Region "Timbrado Diverza"
    ''' <summary>
    ''' The timeout is Optional with a default of 20000, so COM callers may omit it. The stamp is
    ''' returned through the ITimbreFiscalDigital interface.
    ''' </summary>
    <DispId(48), ComVisible(True)> Function TimbrarCDFI(ByVal urlServicio As String, certificado As String, comprobante As ComprobanteCFDI2012, Optional ByVal timeout As Integer = 20000) As ITimbreFiscalDigital
#End Region


#Region "Timbrado Innova"
    <DispId(49), ComVisible(True)> Function CancelarCFDI_Diverza(ByVal urlServicio As String, ByVal rutaCertificadoDiverza As String, ByVal UUID As String, ByVal RefId As String, ByVal RFCEmisor As String, ByVal RFCReceptor As String) As Boolean


    ''' <summary>
    ''' The password is passed in plain as a String parameter, and Test is a required Boolean with
    ''' no default.
    ''' </summary>
    <DispId(50), ComVisible(True)> Function TimbrarCDFI_EDICOM(ByVal urlServicio As String, user As String, password As String, comprobante As ComprobanteCFDI2012, Test As Boolean) As ITimbreFiscalDigital
    ''' <summary>
    ''' Funcion para cancelar Cfdi timbrado con Edicom
    ''' </summary>
    ''' <param name="urlServicio">Url del servicio</param>
    ''' <param name="user">Usuario de Edicom</param>
    ''' <param name="password">Password de usuario Edicom</param>
    ''' <param name="rfcEmisor">rfc de emisor del Cfdi</param>
    ''' <param name="UUID">Folio fiscal del CFdi que se desea cancelar</param>
    ''' <param name="RutacertificadoSAT">Ubicacion certificado del emisor para realizar la cancelacion</param>
    ''' <param name="RutakeySAT">Ubicacion key del emisor para realizar la cancelacion</param>
    ''' <param name="PasswordcertificadoSAT">Password del certificado para relizar la cancelacion</param>
    ''' <returns>Si el CFdi se cancelo correctamente</returns>
    <DispId(51), ComVisible(True)> Function CancelarCDFI_EDICOM(ByVal urlServicio As String, user As String, password As String, rfcEmisor As String, UUID As String, RutacertificadoSAT As String, RutakeySAT As String, PasswordcertificadoSAT As String) As EdicomCFDIWS.CancelaResponse

    ''' <summary>
    ''' Retorna el timbre fiscal de un CFdi timbrado, Para que funcione se necesita que se haya timbrado con la funcion TimbrarCDFI_EDICOM de cualquier objeto 
    ''' ComprobanteCFDI2012
    ''' </summary>
    ''' <returns>Timbre fiscal del cfdi timbrado</returns>
    <DispId(52), ComVisible(True)> Function getTimbreFiscal() As ITimbreFiscalDigital
#End Region

#Region "Funciones para Timbrado con AXOSNET"


    ''' <summary>
    ''' This is a Sub with a ByRef comprobante, so any result reaches the caller only through that
    ''' variable, which the method may replace. Its default timeout of 120000 is six times the 20000
    ''' used by the other stamping calls.
    ''' </summary>
    <DispId(53), ComVisible(True)> Sub TimbrarCFDI_AXOSNET(ByVal urlServicio As String, sucursal As Integer, rfc As String, claveprivada As String, idTransaccion As Integer, ByRef comprobante As ComprobanteCFDI2012, Optional ByVal timeout As Integer = 120000)

    ''' <summary>
    ''' The outcome comes back through the ByRef result argument rather than as a return value.
    ''' </summary>
    <DispId(54), ComVisible(True)> Sub CancelarCFDI_AXOSNET(ByVal urlServicio As String, sucursal As Integer, rfc As String, claveprivada As String, idTransaccion As Integer, UUID As String, ByRef result As Boolean)

#End Region


    ''' <summary>
    ''' The voucher is accepted as IComprobanteCFDI2012 instead of the concrete class, so any
    ''' implementation of the interface can be passed, including one on another instance.
    ''' </summary>
    <DispId(55), ComVisible(True)> Function TimbrarCFDI_PAX(urlServicio As String, usuario As String, password As String, comprobante As IComprobanteCFDI2012, prueba As Boolean, Optional ByVal timeout As Integer = 20000) As ITimbreFiscalDigital
    <DispId(56), ComVisible(True)> Function ValidaComprobante_PAX(urlServicio As String, usuario As String, password As String, comprobante As IComprobanteCFDI2012) As Boolean
    ''' <summary>
    ''' Returns the payroll complement as a Nomina object, using the same class-typed style as the
    ''' other nested members.
    ''' </summary>
    <DispId(57), ComVisible(True)> Function fnObtenerComplementoNomina() As Nomina
    ''' <summary>
    ''' All UUIDs to cancel arrive in the single string ListaUUIDS, and the prueba flag is required
    ''' while only the timeout is optional.
    ''' </summary>
    <DispId(58), ComVisible(True)> Function CancelarCFDI_PAX(urlservicio As String, RFC As String, ListaUUIDS As String, usuario As String, password As String, prueba As Boolean, Optional ByVal timeout As Integer = 20000) As Boolean

End Interface


''' <summary>
''' The line-item contract has no XML attributes on its members, unlike the voucher interfaces. It
''' offers both a single InformacionAduanera at DispId 7 and an array informacionAduaneras at DispId
''' 8 as separate members.
''' </summary>
<ComVisible(True), Guid("45336B88-0C43-497b-BC77-ACA6B9006554"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)> _
Public Interface IConcepto
    <DispId(1), ComVisible(True)> Property cantidad() As Decimal
    <DispId(2), ComVisible(True)> Property unidad() As String
    <DispId(3), ComVisible(True)> Property noIdentificacion() As String
    <DispId(4), ComVisible(True)> Property descripcion() As String
    <DispId(5), ComVisible(True)> Property valorUnitario() As Decimal
    <DispId(6), ComVisible(True)> Property importe() As Decimal
    <DispId(7), ComVisible(True)> Property InformacionAduanera() As InfoAduanera
    <DispId(8), ComVisible(True)> Property informacionAduaneras() As InfoAduanera()
    <DispId(9), ComVisible(True)> Property cuentaPredial() As String
    <DispId(10), ComVisible(True)> Property infAdicional() As String
End Interface

''' <summary>
''' Every address field is a String, including noExterior and codigoPostal, so leading zeros and
''' letters are kept as given.
''' </summary>
<ComVisible(True), Guid("1B520D0A-1DFC-4381-A4A2-07783452672A"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)> _
Public Interface IDomicilio
    <DispId(1), ComVisible(True)> Property calle() As String
    <DispId(2), ComVisible(True)> Property noExterior() As String
    <DispId(3), ComVisible(True)> Property noInterior() As String
    <DispId(4), ComVisible(True)> Property colonia() As String
    <DispId(5), ComVisible(True)> Property localidad() As String
    <DispId(6), ComVisible(True)> Property municipio() As String
    <DispId(7), ComVisible(True)> Property estado() As String
    <DispId(8), ComVisible(True)> Property pais() As String
    <DispId(9), ComVisible(True)> Property codigoPostal() As String
End Interface


''' <summary>
''' IEmisor and IEmisor2012 share DispIds 1 to 4 for the same four members. IEmisor2012 adds the
''' regime members at 5 to 7 under its own Guid, making the two distinct COM interfaces.
''' </summary>
<ComVisible(True), Guid("84D6A7FA-6E7B-429c-816C-E71747C7C74D"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)> _
Public Interface IEmisor
    <DispId(1), ComVisible(True)> Property rfc() As String
    <DispId(2), ComVisible(True)> Property nombre() As String
    <DispId(3), ComVisible(True)> Property DomicilioFiscal() As DomicilioFiscal
    <DispId(4), ComVisible(True)> Property ExpedidoEn() As ExpedidoEn
End Interface
<ComVisible(True), Guid("84D6A7F4-6E0B-429c-816C-E99747C7C7E7"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)> _
Public Interface IEmisor2012
    <DispId(1), ComVisible(True)> Property rfc() As String
    <DispId(2), ComVisible(True)> Property nombre() As String
    <DispId(3), ComVisible(True)> Property DomicilioFiscal() As DomicilioFiscal
    <DispId(4), ComVisible(True)> Property ExpedidoEn() As ExpedidoEn
    ''' <summary>
    ''' Regimes can be read as the whole array or one at a time through obtenerRegimenFiscal, and
    ''' appended with agregarRegimenFiscal. The index bounds are not declared at this level.
    ''' </summary>
    <DispId(5), ComVisible(True)> Property RegimenFiscal() As RegimenFiscal()
    <DispId(6), ComVisible(True)> Sub agregarRegimenFiscal(ByVal regimen As RegimenFiscal)
    <DispId(7), ComVisible(True)> Function obtenerRegimenFiscal(ByVal index As Integer) As RegimenFiscal
End Interface

''' <summary>
''' Tax totals sit beside the Traslados and Retenciones detail arrays. The two Specified flags let a
''' zero total be told apart from an absent one, following the XmlSerializer convention.
''' </summary>
<ComVisible(True), Guid("1C08A940-2CAB-44b2-8C53-FC461CB2DC8B"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)> _
Public Interface IImpuestos
    <DispId(1), ComVisible(True)> Property totalImpuestosTrasladados() As Decimal
    <DispId(2), ComVisible(True)> Property totalImpuestosRetenidos() As Decimal
    <DispId(3), ComVisible(True)> Property TotalImpuestosRetenidosSpecified() As Boolean
    <DispId(4), ComVisible(True)> Property TotalImpuestosTrasladadosSpecified() As Boolean
    <DispId(5), ComVisible(True)> Property Traslados() As Traslado()
    <DispId(6), ComVisible(True)> Property Retenciones() As Retencion()
End Interface
