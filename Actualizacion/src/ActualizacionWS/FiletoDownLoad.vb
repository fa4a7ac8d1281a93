' Describes one downloadable file entry as an XML-serializable data class. It has six private
' fields, and each has a property that stores and returns the value with no checks. XmlSerializer
' writes every property as an attribute, not as a child element. Instances are the elements of
' ResponsePeticion.FilesToDownload.
Imports System.Xml.Serialization

Namespace ActualizacionWS

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
XmlTypeAttribute([Namespace]:="http://belvovio.torvavan.com.mx/")> _
Public Class FiletoDownLoad
  
    Private nameField As String
    
    ''' <summary>
    ''' This is an Integer, so it cannot hold sizes above 2,147,483,647, unlike the Long used by
    ''' Archivo.SizeFile.
    ''' </summary>
    Private fileSizeField As Integer
    
    Private versionField As String
    
    Private urltoDownloadField As Byte()
    
    Private isOldVersionField As Boolean
    
    Private dateUpdateField As Date
    
    <XmlAttributeAttribute()>  _
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    <XmlAttributeAttribute()>  _
    Public Property FileSize() As Integer
        Get
            Return Me.fileSizeField
        End Get
        Set
            Me.fileSizeField = value
        End Set
    End Property
    
    <XmlAttributeAttribute()>  _
    Public Property Version() As String
        Get
            Return Me.versionField
        End Get
        Set
            Me.versionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Written as base64 text inside the attribute: the three bytes 1, 2, 3 become the four
    ''' characters AQID. A Nothing array leaves the attribute out.
    ''' </summary>
    <XmlAttributeAttribute(DataType:="base64Binary")>  _
    Public Property UrltoDownload() As Byte()
        Get
            Return Me.urltoDownloadField
        End Get
        Set
            Me.urltoDownloadField = value
        End Set
    End Property
    
    <XmlAttributeAttribute()>  _
    Public Property IsOldVersion() As Boolean
        Get
            Return Me.isOldVersionField
        End Get
        Set
            Me.isOldVersionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' An unset value is Date.MinValue and is still written, because value-type attributes are
    ''' always emitted.
    ''' </summary>
    <XmlAttributeAttribute()>  _
    Public Property DateUpdate() As Date
        Get
            Return Me.dateUpdateField
        End Get
        Set
            Me.dateUpdateField = value
        End Set
    End Property
End Class

End Namespace
