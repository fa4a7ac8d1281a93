' Defines the contracts that COM clients use to read and write fiscal document data: receiver and
' address, line items, withheld and transferred taxes, customs details, payroll employer data,
' monthly report rows and the report container, fiscal regime and the digital stamp. Every
' interface pins a fixed Guid and gives each member a DispId. COM callers bind to those numbers,
' so they must stay stable once clients exist. An enumeration at the end maps payroll overtime
' kinds for XML serialization.
Imports System.Runtime.InteropServices
Imports System.Xml.Serialization

#Region "Interfaces"
#Region "Interfaces Visibles en COM"
''' <summary>
''' This interface is IDispatch-only, so COM clients reach its properties solely through late
''' binding by DispId. Renumbering or reusing a DispId would send existing callers to a different
''' property.
''' </summary>
<InterfaceType(ComInterfaceType.InterfaceIsIDispatch)> _
<Guid("B5C30C0F-68D9-46d9-8D66-BA5A16C49F20")> _
<ComVisible(True)> _
Public Interface IReceptor
    <ComVisible(True)> _
    <DispId(1)> _
    Property rfc() As String
    <ComVisible(True)> _
    <DispId(2)> _
    Property nombre() As String
    <ComVisible(True)> _
    <DispId(3)> _
    Property Domicilio() As DomicilioFiscal
End Interface

<InterfaceType(ComInterfaceType.InterfaceIsIDispatch)> _
<Guid("84D6A7F4-6E0B-429c-816C-E997398F5C7C")> _
<ComVisible(True)> _
Public Interface IDomicilioFiscal
    ''' <summary>
    ''' These members carry no ComVisible of their own, so their visibility comes from the
    ''' interface.
    ''' </summary>
    <DispId(1)> _
    Property calle() As String
    <DispId(2)> _
    Property municipio() As String
    <DispId(3)> _
    Property estado() As String
    <DispId(4)> _
    Property pais() As String
    <DispId(5)> _
    Property codigoPostal() As String
End Interface

<Guid("32CF668E-B882-4a0d-87D8-B096FB71B867")> _
<InterfaceType(ComInterfaceType.InterfaceIsIDispatch)> _
<ComVisible(True)> _
Public Interface IConceptos
''' <summary>
''' Exposed to COM as a SAFEARRAY of Concepto objects.
''' </summary>
<DispId(1)> _
Property concepto() As Concepto()
End Interface

''' <summary>
''' Unlike its neighbours, this interface is dual, so early-bound clients also call it through its
''' vtable. Reordering its members would break them even if the DispIds stayed the same.
''' </summary>
<Guid("15BF76E0-27FB-4610-B89C-1481B0B24ACC")> _
<InterfaceType(ComInterfaceType.InterfaceIsDual)> _
<ComVisible(True)> _
Public Interface IRetencion
    <ComVisible(True)> _
    <DispId(1)> _
    Property importe() As Decimal
    <ComVisible(True)> _
    <DispId(2)> _
    Property impuesto() As String
End Interface

<Guid("970F95B7-8E43-47b1-A2FF-9BA9D340C147")> _
<InterfaceType(ComInterfaceType.InterfaceIsIDispatch)> _
<ComVisible(True)> _
Public Interface ITraslado
    <ComVisible(True)> _
    <DispId(1)> _
    Property importe() As Decimal
    <ComVisible(True)> _
    <DispId(2)> _
    Property impuesto() As String
    <ComVisible(True)> _
    <DispId(3)> _
    Property tasa() As Decimal
End Interface

<Guid("901FD2D4-A0AF-4d05-94B9-0DA157A81A64")> _
<InterfaceType(ComInterfaceType.InterfaceIsIDispatch)> _
<ComVisible(True)> _
Public Interface IInfoAduanera
    <ComVisible(True)> _
    <DispId(1)> _
    Property numero() As String
    <ComVisible(True)> _
    <DispId(2)> _
    Property fecha() As String
    <ComVisible(True)> _
    <DispId(3)> _
    Property aduana() As String
End Interface

#End Region

#Region "Interfaces Nomina"
''' <summary>
''' This single-member interface follows the same rule as the others: its Guid identifies it to COM
''' and must not change once clients depend on it.
''' </summary>
<Guid("84D6A7F4-6E0B-429c-816C-E997398A601A")> _
<ComVisible(True)> _
<InterfaceType(ComInterfaceType.InterfaceIsIDispatch)> _
Public Interface IEmisorNominaImpl
    <DispId(1)> _
    Property RegistroPatronal() As String
End Interface
#End Region

#Region "Interfaces Reporte Mensual"
''' <summary>
''' DispIds 1 through 12 follow declaration order. A new property should take the next free number
''' so that existing bindings keep their meaning.
''' </summary>
<Guid("D77922E3-F457-4168-B468-912E4D03BF6C")> _
<InterfaceType(ComInterfaceType.InterfaceIsIDispatch)> _
<ComVisible(True)> _
Public Interface IItemReporteMensual
    <ComVisible(True)> _
    <DispId(1)> _
    Property RFC() As String
    <ComVisible(True)> _
    <DispId(2)> _
    Property Serie() As String
    <ComVisible(True)> _
    <DispId(3)> _
    Property Folio() As Integer
    <ComVisible(True)> _
    <DispId(4)> _
    Property NoAprobacion() As String
    <ComVisible(True)> _
    <DispId(5)> _
    Property FechaExpedicion() As DateTime
    <ComVisible(True)> _
    <DispId(6)> _
    Property Total() As Decimal
    <ComVisible(True)> _
    <DispId(7)> _
    Property IVA() As Decimal
    <ComVisible(True)> _
    <DispId(8)> _
    Property Estatus() As String
    <ComVisible(True)> _
    <DispId(9)> _
    Property TipoComprobante() As String
    <ComVisible(True)> _
    <DispId(10)> _
    Property Pedimento() As String
    <ComVisible(True)> _
    <DispId(11)> _
    Property FechaPedimento() As String
    <ComVisible(True)> _
    <DispId(12)> _
    Property Aduana() As String
End Interface

<Guid("7E504BF0-2EB6-4ed6-9B4E-A2E421813F18")> _
<InterfaceType(ComInterfaceType.InterfaceIsIDispatch)> _
<ComVisible(True)> _
Public Interface IReporteMensual
    <ComVisible(True)> _
    <DispId(1)> _
    Property Renglones() As ItemReporteMensual()
    <ComVisible(True)> _
    <DispId(2)> _
    Sub AgregarItem(ByVal item As ItemReporteMensual)
    <ComVisible(True)> _
    <DispId(3)> _
    Sub EliminaItem(ByVal item As ItemReporteMensual)
    <ComVisible(True)> _
    <DispId(4)> _
    Function fnGeneraReporteMensual() As String
    <ComVisible(True)> _
    <DispId(5)> _
    Function fnGenerarNombreReporte(ByVal rfc As String, ByVal mes As Integer, ByVal año As Integer) As String
End Interface

<Guid("84D6A7F4-6E0B-429c-816C-E99741234567")> _
<InterfaceType(ComInterfaceType.InterfaceIsIDispatch)> _
<ComVisible(True)> _
Public Interface IRegimenFiscal
    <ComVisible(True)> _
    <DispId(1)> _
    Property Regimen() As String
End Interface
#End Region

#Region "Interfaces Timbre Fiscal Digital"
''' <summary>
''' No InterfaceType is given, so COM interop treats this interface as dual, callable both by DispId
''' and through its vtable.
''' </summary>
<ComVisible(True)> _
<Guid("79305E44-3E37-423b-8444-EF3549D78E12")> _
Public Interface ITimbreFiscalDigital
    <XmlAttribute()> _
    <ComVisible(True)> _
    <DispId(1)> _
    Property version() As String
    <XmlAttribute()> _
    <ComVisible(True)> _
    <DispId(2)> _
    Property UUID() As String
    <XmlAttribute()> _
    <ComVisible(True)> _
    <DispId(3)> _
    Property FechaTimbrado() As Date
    <XmlAttribute()> _
    <ComVisible(True)> _
    <DispId(4)> _
    Property selloCFD() As String
    <XmlAttribute()> _
    <ComVisible(True)> _
    <DispId(5)> _
    Property noCertificadoSAT() As String
    <XmlAttribute()> _
    <ComVisible(True)> _
    <DispId(6)> _
    Property selloSAT() As String
End Interface
#End Region
#End Region

#Region "Nomina"
''' <summary>
''' Serialized by name as Dobles or Triples in the payroll XML namespace. Value 0 makes Dobles the
''' default for any field left unset.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
 System.SerializableAttribute(), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.sat.gob.mx/nomina")> _
Public Enum NominaHorasExtraTipoHoras
    Dobles = 0
    Triples = 1
End Enum
#End Region
