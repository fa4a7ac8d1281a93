' Defines a SOAP header that carries a license number. It inherits SoapHeader so that service code
' can attach it to messages. The root attribute sets its element namespace, and IsNullable False
' means a Nothing instance is not written as a nil element.
Imports System.Xml.Serialization

Namespace ActualizacionWS

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
XmlTypeAttribute([Namespace]:="http://belvovio.torvavan.com.mx/")> _
<System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://belvovio.torvavan.com.mx/", IsNullable:=False)> _
Public Class LoginInfo
    Inherits System.Web.Services.Protocols.SoapHeader

    Private numeroLicenciaField As String

    Private anyAttrField() As System.Xml.XmlAttribute

    Public Property NumeroLicencia() As String
        Get
            Return Me.numeroLicenciaField
        End Get
        Set
            Me.numeroLicenciaField = value
        End Set
    End Property

    ''' <summary>
    ''' Gathers any XML attributes on the header that match no declared member, so unknown
    ''' attributes are kept on deserialization instead of being dropped.
    ''' </summary>
    <System.Xml.Serialization.XmlAnyAttributeAttribute()> _
    Public Property AnyAttr() As System.Xml.XmlAttribute()
        Get
            Return Me.anyAttrField
        End Get
        Set
            Me.anyAttrField = value
        End Set
    End Property
End Class

End Namespace
