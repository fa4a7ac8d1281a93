' Holds one customs record, with its number, date and customs office, all written by XmlSerializer
' as attributes.
Imports System.Runtime.InteropServices
Imports System.Xml.Serialization
<Guid("A466438B-2A42-4c38-8ED6-04D935C2B2F1")> _
<ComVisible(True)> _
Public Class InfoAduanera
    Implements IInfoAduanera

    Private lInfAduaneraNumero As String
    <XmlAttribute()> _
    Public Property numero() As String Implements IInfoAduanera.numero
        Get
            Return lInfAduaneraNumero
        End Get
        Set(ByVal value As String)
            lInfAduaneraNumero = value
        End Set
    End Property
    Private lInfAduaneraFecha As String
    <XmlAttribute()> _
    Public Property fecha() As String Implements IInfoAduanera.fecha
        Get
            ' An unset date is returned as it is, without parsing.
            If String.IsNullOrEmpty(lInfAduaneraFecha) Then Return lInfAduaneraFecha
            Return Format(CDate(lInfAduaneraFecha), "yyyy-MM-dd").ToString
        End Get
        Set(ByVal value As String)
            ' Parsed with CDate under the current culture and stored as yyyy-MM-dd, so any time of
            ' day is dropped and the getter's reparse yields the same text.
            lInfAduaneraFecha = Format(CDate(value), "yyyy-MM-dd").ToString
        End Set
    End Property
    Private lInfAduaneraAduana As String
    <XmlAttribute()> _
    Public Property aduana() As String Implements IInfoAduanera.aduana
        Get
            Return lInfAduaneraAduana
        End Get
        Set(ByVal value As String)
            lInfAduaneraAduana = value
        End Set
    End Property

End Class
