Imports System.Runtime.InteropServices
Imports System.Xml.Serialization
''' <summary>
''' Receptor del comprobante: rfc y nombre como atributos y su domicilio como elemento hijo.
''' </summary>
<ComVisible(True)> _
Public Class Receptor
    Implements IReceptor

    Private lrfc As String
    <XmlAttribute()> _
    Public Property rfc() As String Implements IReceptor.rfc
        Get
            Return lrfc
        End Get
        Set(ByVal value As String)
            lrfc = value
        End Set
    End Property
    Private lnombre As String
    <XmlAttribute()> _
    Public Property nombre() As String Implements IReceptor.nombre
        Get
            Return lnombre
        End Get
        Set(ByVal value As String)
            lnombre = value
        End Set
    End Property
    ''' <summary>
    ''' El domicilio existe desde la construccion, como el del emisor.
    ''' </summary>
    Dim lDomicilio As New DomicilioFiscal
    Public Property Domicilio() As DomicilioFiscal Implements IReceptor.Domicilio
        Get
            Return lDomicilio
        End Get
        Set(ByVal value As DomicilioFiscal)
            lDomicilio = value
        End Set
    End Property
End Class
