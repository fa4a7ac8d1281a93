' A COM-visible withheld-tax entry written to XML as two attributes: an amount and a tax name.
Imports System.Xml.Serialization

<System.Runtime.InteropServices.Guid("6CE906BC-CFF6-4e7e-A678-CDDA766DBA24")> _
<System.Runtime.InteropServices.ComVisible(True)> _
Public Class Retencion
    Implements IRetencion
    Private limporte As Decimal
    Private limpuesto As String
    <XmlAttribute()> _
Public Property importe() As Decimal Implements IRetencion.importe
        Get
            ' Format returns a String that is converted back to Decimal, so the value read is
            ' rounded to four decimals. For example, 12.34567 reads as 12.3457.
            Return Format(limporte, "##############0.0000")
        End Get
        Set(ByVal value As Decimal)
            limporte = value
        End Set
    End Property
    <XmlAttribute()> _
Public Property impuesto() As String Implements IRetencion.impuesto
        Get
            Return limpuesto
        End Get
        Set(ByVal value As String)
            limpuesto = value
        End Set
    End Property

    Public Enum TiposDeImpuesto As Integer
        IVA = 1
        IEPS = 2
        ISR = 3
    End Enum
End Class
