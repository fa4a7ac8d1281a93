' Holds a list of Archivo entries together with a message, an update ID and details about a
' machine: host name, Windows user, a MAC string and a hard-lock flag. Files, Message and
' IDActualizacion serialize as child elements, and the remaining five properties become
' attributes. Setters store values exactly as given, with no checks.
Imports System.Xml.Serialization

Namespace ActualizacionWS

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://belvovio.torvavan.com.mx/")> _
Public Class RequestPeticion

    ''' <summary>
    ''' Shares the Archivo type with GetLastUpdates.Files. Nothing and an empty array serialize
    ''' differently: Nothing writes no element, and an empty array writes an empty wrapper.
    ''' </summary>
    Private filesField() As Archivo

    Private messageField As String

    ''' <summary>
    ''' Defaults to 0 when never set, and that 0 is still written because Integer elements are
    ''' always emitted.
    ''' </summary>
    Private iDActualizacionField As Integer

    Private hostnameField As String

    Private windowsUserField As String

    ''' <summary>
    ''' Not derived from Files; nothing here keeps it equal to Files.Length.
    ''' </summary>
    Private totalFilesField As Integer

    ''' <summary>
    ''' A plain string with no format check, so any separator style is kept as set.
    ''' </summary>
    Private macField As String

    ''' <summary>
    ''' Written as true or false; an instance that never sets it sends false.
    ''' </summary>
    Private hardLockField As Boolean

    Public Property Files() As Archivo()
        Get
            Return Me.filesField
        End Get
        Set(ByVal value As Archivo())
            Me.filesField = value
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

    Public Property IDActualizacion() As Integer
        Get
            Return Me.iDActualizacionField
        End Get
        Set(ByVal value As Integer)
            Me.iDActualizacionField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property Hostname() As String
        Get
            Return Me.hostnameField
        End Get
        Set(ByVal value As String)
            Me.hostnameField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property WindowsUser() As String
        Get
            Return Me.windowsUserField
        End Get
        Set(ByVal value As String)
            Me.windowsUserField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property TotalFiles() As Integer
        Get
            Return Me.totalFilesField
        End Get
        Set(ByVal value As Integer)
            Me.totalFilesField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property Mac() As String
        Get
            Return Me.macField
        End Get
        Set(ByVal value As String)
            Me.macField = value
        End Set
    End Property

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property HardLock() As Boolean
        Get
            Return Me.hardLockField
        End Get
        Set(ByVal value As Boolean)
            Me.hardLockField = value
        End Set
    End Property
End Class

End Namespace
