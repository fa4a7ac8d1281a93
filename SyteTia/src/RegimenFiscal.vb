Imports System.Runtime.InteropServices
Imports System.Xml.Serialization
''' <summary>
''' Regimen fiscal del emisor, un elemento RegimenFiscal con el atributo Regimen.
''' </summary>
<ComVisible(True)> _
Public Class RegimenFiscal
    Implements IRegimenFiscal

    Private lRegimen As String
    <XmlAttribute()> _
    Public Property Regimen() As String Implements IRegimenFiscal.Regimen
        Get
            Return lRegimen
        End Get
        Set(ByVal value As String)
            lRegimen = value
        End Set
    End Property
End Class
