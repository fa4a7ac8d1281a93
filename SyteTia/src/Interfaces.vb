' Declares COM-visible types: a numbered enum of three voucher kinds, and a Traslado tax line
' whose amount, tax name and rate are serialized as XML attributes. The amount and the rate are
' rounded each time they are set or read.
Imports System.Runtime.InteropServices
Imports System.Xml.Serialization
<Guid("07A9143E-8EBF-4952-B98F-149DC5F65527"), ComVisible(True)> _
Public Class TipoComprobantes
    Public Enum ETiposComprobante
        Ingreso = 1
        Egreso = 2
        Traslado = 3
    End Enum
End Class
<Guid("24E610FE-D6F3-445c-8598-0788F766A362"), ComVisible(True)> _
Public Class Traslado
    Implements ITraslado
    Private lTasa As Decimal
    Private limporte As Decimal
    Private limpuesto As String
    Public Enum TiposDeImpuesto
        IVA = 1
        IEPS = 2
        ISR = 3
    End Enum
    <XmlAttribute()> _
    Public Property importe() As Decimal Implements ITraslado.importe
        Get
            ' Format rounds to two decimals, and the string is converted back to Decimal, so
            ' 12.347 is stored and returned as 12.35.
            Return Format(limporte, "#######0.00")
        End Get
        Set(value As Decimal)
            limporte = Format(value, "#######0.00")
        End Set
    End Property
    <XmlAttribute()> _
    Public Property impuesto() As String Implements ITraslado.impuesto
        Get
            Return limpuesto
        End Get
        Set(value As String)
            limpuesto = value
        End Set
    End Property
    <XmlAttribute()> _
    Public Property tasa() As Decimal Implements ITraslado.tasa
        Get
            ' The rate takes the same round trip at four places: 0.16 comes back as 0.1600, and
            ' 0.123456 as 0.1235.
            Return Format(lTasa, "########0.0000")
        End Get
        Set(value As Decimal)
            lTasa = Format(value, "########0.0000")
        End Set
    End Property
End Class
