' Carries a result code, a message and an array of FiletoDownLoad entries. All three serialize as
' child elements because none is marked as an attribute. No member here interprets Code or checks
' the array.
Imports System.Xml.Serialization

Namespace ActualizacionWS

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://belvovio.torvavan.com.mx/")> _
Public Class ResponsePeticion

    ''' <summary>
    ''' Each entry is written as a FiletoDownLoad child inside a FilesToDownload wrapper. Nothing
    ''' leaves the wrapper out, so reading code can get Nothing as well as an empty array.
    ''' </summary>
    Private filesToDownloadField() As FiletoDownLoad

    Private codeField As Integer

    Private messageField As String

    Public Property FilesToDownload() As FiletoDownLoad()
        Get
            Return Me.filesToDownloadField
        End Get
        Set(ByVal value As FiletoDownLoad())
            Me.filesToDownloadField = value
        End Set
    End Property

    Public Property Code() As Integer
        Get
            Return Me.codeField
        End Get
        Set(ByVal value As Integer)
            Me.codeField = value
        End Set
    End Property

    Public Property Message() As String
        Get
            Return Me.messageField
        End Get
        Set(ByVal value As String)
            Me.messageField = value
        End Set
    End Property
End Class

End Namespace
