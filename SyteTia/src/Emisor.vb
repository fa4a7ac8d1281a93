' Holds the issuer's RFC and name, which XmlSerializer writes as attributes, plus the fiscal
' address and the issuing location as child elements.
Imports System.Xml.Serialization

Public Class Emisor
    Implements IEmisor

    Private lrfc As String
    <XmlAttribute()> _
    Public Property rfc() As String Implements IEmisor.rfc
        Get
            Return lrfc
        End Get
        Set(ByVal value As String)
            lrfc = value
        End Set
    End Property
    Private lNombreEmisor As String
    <XmlAttribute()> _
    Public Property nombre() As String Implements IEmisor.nombre
        Get
            Return lNombreEmisor
        End Get
        Set(ByVal value As String)
            lNombreEmisor = value
        End Set
    End Property
    ''' <summary>
    ''' Created with the object, so callers can fill address fields directly. ExpedidoEn, by
    ''' contrast, stays Nothing until assigned and is left out of the XML until then.
    ''' </summary>
    Dim lDomicilioEmisor As New DomicilioFiscal
    Public Property DomicilioFiscal() As DomicilioFiscal Implements IEmisor.DomicilioFiscal
        Get
            Return lDomicilioEmisor
        End Get
        Set(ByVal value As DomicilioFiscal)
            lDomicilioEmisor = value
        End Set
    End Property
    Private lExpedidoEn As ExpedidoEn
    Public Property ExpedidoEn() As ExpedidoEn Implements IEmisor.ExpedidoEn
        Get
            Return lExpedidoEn
        End Get
        Set(ByVal value As ExpedidoEn)
            lExpedidoEn = value
        End Set
    End Property
End Class
