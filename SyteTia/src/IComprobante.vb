' Declares the COM-visible IDispatch contract for a comprobante: scalar header fields marked to
' serialize as XML attributes, child objects for issuer, receiver, line items, taxes and addenda,
' and operations that load, save, serialize, validate and extend the document. Late-bound COM
' callers reach every member through its DispId rather than by name. The interface only fixes the
' shape, so how each operation behaves depends on the implementing class.
Imports System.Xml.Serialization
Imports System.Runtime.InteropServices
''' <summary>
''' interfaz que sirve para exportala a COM
''' </summary>
<System.Runtime.InteropServices.Guid("DAC91E97-FF41-4973-A9C3-BD5D3121B762")>
<System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)>
<ComVisibleAttribute(True)>
Public Interface IComprobante


    ''' <summary>
    ''' DispIds are what IDispatch clients bind to, so renumbering a member breaks existing callers.
    ''' The ids skip 30, which is allowed because only uniqueness matters.
    ''' </summary>
    <System.Runtime.InteropServices.DispId(1)> _
    <ComVisibleAttribute(True)> _
    <XmlAttribute()> _
    Property version() As String


    <System.Runtime.InteropServices.DispId(2)> _
    <XmlAttribute()> _
    <ComVisibleAttribute(True)> _
    Property serie() As String

    <System.Runtime.InteropServices.DispId(3)> _
    <ComVisibleAttribute(True)> _
    <XmlAttribute()> _
    Property folio() As String

    <System.Runtime.InteropServices.DispId(4)> _
    <ComVisibleAttribute(True)> _
    <XmlAttribute()> _
    Property fecha() As String

    <System.Runtime.InteropServices.DispId(5)> _
    <ComVisibleAttribute(True)> _
    <XmlAttribute()> _
    Property sello() As String

    ''' <summary>
    ''' Declared as Long, so it serializes as a 64-bit integer attribute, unlike anoAprobacion,
    ''' which is a 32-bit Integer.
    ''' </summary>
    <System.Runtime.InteropServices.DispId(6)> _
    <XmlAttribute()> _
    <ComVisibleAttribute(True)> _
    Property noAprobacion() As Long

    <System.Runtime.InteropServices.DispId(7)> _
    <ComVisibleAttribute(True)> _
    <XmlAttribute()> _
    Property anoAprobacion() As Integer

    <System.Runtime.InteropServices.DispId(8)> _
    <ComVisibleAttribute(True)> _
    <XmlAttribute()> _
    Property formaDePago() As String

    <System.Runtime.InteropServices.DispId(9)> _
    <ComVisibleAttribute(True)> _
    <XmlAttribute()> _
    Property noCertificado() As String

    <System.Runtime.InteropServices.DispId(10)> _
    <ComVisibleAttribute(True)> _
    <XmlAttribute()> _
    Property certificado() As String

    <System.Runtime.InteropServices.DispId(11)> _
    <ComVisibleAttribute(True)> _
    <XmlAttribute()> _
    Property condicionesDePago() As String

    <System.Runtime.InteropServices.DispId(12)> _
    <ComVisibleAttribute(True)> _
    <XmlAttribute()> _
    Property subTotal() As Decimal

    ''' <summary>
    ''' Follows the XmlSerializer "Specified" convention, so descuento is written only while this is
    ''' True, even when descuento holds a nonzero value. The XmlIgnore attribute keeps the flag
    ''' itself out of the XML.
    ''' </summary>
    <System.Runtime.InteropServices.DispId(13)> _
    <ComVisibleAttribute(True)> _
    <XmlIgnore()> _
    Property descuentoSpecified() As Boolean

    ''' <summary>
    ''' Plays the same role for motivoDescuento that descuentoSpecified plays for descuento.
    ''' </summary>
    <System.Runtime.InteropServices.DispId(14)> _
    <ComVisibleAttribute(True)> _
    <XmlIgnore()> _
    Property motivoDescuentoSpecified() As Boolean

    ''' <summary>
    ''' XmlAttributeAttribute is the same attribute as XmlAttribute, just written out in full.
    ''' </summary>
    <System.Runtime.InteropServices.DispId(15)> _
    <XmlAttributeAttribute()> _
    <ComVisibleAttribute(True)> _
    Property descuento() As Decimal

    <System.Runtime.InteropServices.DispId(16)> _
    <ComVisibleAttribute(True)> _
    <XmlAttributeAttribute()> _
    Property motivoDescuento() As String

    <System.Runtime.InteropServices.DispId(17)> _
    <ComVisibleAttribute(True)> _
    <XmlAttribute()> _
    Property total() As Decimal

    <System.Runtime.InteropServices.DispId(18)> _
    <ComVisibleAttribute(True)> _
    <XmlAttribute()> _
    Property tipoDeComprobante() As String

    ''' <summary>
    ''' Emisor carries no XML attribute marking, so by default it serializes as a child element
    ''' rather than an attribute. The same holds for the other object members below.
    ''' </summary>
    <System.Runtime.InteropServices.DispId(19)> _
    <ComVisibleAttribute(True)> _
    Property Emisor() As Emisor

    <System.Runtime.InteropServices.DispId(20)> _
    <ComVisibleAttribute(True)> _
    Property Receptor() As Receptor

    ''' <summary>
    ''' Exposed as a whole array; AgregarConcepto offers a way to add a single item without
    ''' replacing the array.
    ''' </summary>
    <System.Runtime.InteropServices.DispId(21)> _
    <ComVisibleAttribute(True)> _
    Property Conceptos() As Concepto()

    <System.Runtime.InteropServices.DispId(22)> _
    <ComVisibleAttribute(True)> _
    Property Impuestos() As Impuestos

    <System.Runtime.InteropServices.DispId(23)> _
    <ComVisibleAttribute(True)> _
    Property Addenda() As Addenda

    ''' <summary>
    ''' Takes no arguments, so the string can only come from the instance's own current state.
    ''' </summary>
    <System.Runtime.InteropServices.DispId(24)> _
    <ComVisibleAttribute(True)> _
    Function fnObtenerCadenaOriginal() As String

    ''' <summary>
    ''' Receives the comprobante to save explicitly instead of implicitly saving the current
    ''' instance.
    ''' </summary>
    <System.Runtime.InteropServices.DispId(25)> _
    <ComVisibleAttribute(True)> _
    Sub GuardaComprobanteXml(ByVal ruta As String, ByVal comprobante As Comprobante)

    ''' <summary>
    ''' Reads from a file path, while fnCargarComprobanteXml takes the XML text itself; both return
    ''' a Comprobante rather than filling the current instance.
    ''' </summary>
    <System.Runtime.InteropServices.DispId(26)> _
    <ComVisibleAttribute(True)> _
    Function fnCargarComprobante(ByVal ruta As String) As Comprobante

    <System.Runtime.InteropServices.DispId(27)> _
    <ComVisibleAttribute(True)> _
    Function fnCargarComprobanteXml(ByVal xml As String) As Comprobante

    <System.Runtime.InteropServices.DispId(28)> _
    <ComVisibleAttribute(True)> _
    Sub AgregarConcepto(ByVal concepto As Concepto)

    <System.Runtime.InteropServices.DispId(29)> _
    <ComVisibleAttribute(True)> _
    Function ComprobanteValido(ByVal ruta As String) As Boolean

    <System.Runtime.InteropServices.DispId(31)> _
    <ComVisibleAttribute(True)> _
    Function fnComprobanteATextoXml(ByVal comprobante As Comprobante) As String

    ''' <summary>
    ''' Receives the addenda as raw XML text instead of as an Addenda object like the Addenda
    ''' property.
    ''' </summary>
    <System.Runtime.InteropServices.DispId(32)> _
    <ComVisibleAttribute(True)> _
    Sub AdjuntarAddenda(ByVal XmlAddenda As String)


End Interface
