Imports System.Xml
Imports System.Xml.Serialization
''' <summary>
''' Nodo Complemento: guarda tal cual los elementos de los complementos (timbre fiscal, nomina, ...).
''' </summary>
Public Class Complemento
    Private lAny As XmlElement()
    <XmlAnyElement()> _
    Public Property Any() As XmlElement()
        Get
            Return lAny
        End Get
        Set(ByVal value As XmlElement())
            lAny = value
        End Set
    End Property
End Class

''' <summary>
''' Nodo Addenda: guarda el elemento raiz de la addenda del cliente.
''' </summary>
Public Class Addenda
    Private lAny As XmlElement
    <XmlAnyElement()> _
    Public Property Any() As XmlElement
        Get
            Return lAny
        End Get
        Set(ByVal value As XmlElement)
            lAny = value
        End Set
    End Property
End Class
