' Declares two serializable data classes. Archivo describes one file by identifier, version, name,
' framework version, size, description and update date, all as XML attributes. GetLastUpdates
' wraps an array of Archivo with a message, a date, an ID and a file count. In GetLastUpdates,
' Files and Message become child elements and the other three members become attributes, so its
' XML mixes both forms. Accessors only store and return fields; no member validates values or
' relates them to each other.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace ActualizacionWS
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://belvovio.torvavan.com.mx/")>  _
    Public Class Archivo
        
        ''' <summary>
        ''' Kept as a string, so no GUID format is enforced; the attribute takes its name from the
        ''' property, GUID.
        ''' </summary>
        Private gUIDField As String
        
        Private versionField As String
        
        Private nameField As String
        
        Private versionFrameworkField As String
        
        ''' <summary>
        ''' This is a Long, so sizes beyond the Integer range of FiletoDownLoad.FileSize still fit,
        ''' for example 3,000,000,000.
        ''' </summary>
        Private sizeFileField As Long
        
        Private descriptionField As String
        
        Private dateUpdateField As Date
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property GUID() As String
            Get
                Return Me.gUIDField
            End Get
            Set
                Me.gUIDField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Version() As String
            Get
                Return Me.versionField
            End Get
            Set
                Me.versionField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property VersionFramework() As String
            Get
                Return Me.versionFrameworkField
            End Get
            Set
                Me.versionFrameworkField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property SizeFile() As Long
            Get
                Return Me.sizeFileField
            End Get
            Set
                Me.sizeFileField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property DateUpdate() As Date
            Get
                Return Me.dateUpdateField
            End Get
            Set
                Me.dateUpdateField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://belvovio.torvavan.com.mx/")>  _
    Public Class GetLastUpdates
        
        ''' <summary>
        ''' Serialized as a Files element with one Archivo child per entry. Nothing leaves the
        ''' element out, while an empty array writes an empty wrapper. On reading, these come back
        ''' as Nothing and an empty array respectively.
        ''' </summary>
        Private filesField() As Archivo
        
        Private messageField As String
        
        ''' <summary>
        ''' The leading underscore is part of the member name, so the XML attribute is also named
        ''' _Date. Renaming the property changes the name used in the XML.
        ''' </summary>
        Private _DateField As Date
        
        Private idField As Integer
        
        ''' <summary>
        ''' Stored separately from Files, and nothing here sets it from Files.Length. The two can
        ''' disagree, for example TotalFiles of 3 with two Archivo entries.
        ''' </summary>
        Private totalFilesField As Integer
        
        Public Property Files() As Archivo()
            Get
                Return Me.filesField
            End Get
            Set
                Me.filesField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is a child element rather than an attribute because it has no
        ''' XmlAttributeAttribute, unlike the three members below.
        ''' </summary>
        Public Property Message() As String
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property _Date() As Date
            Get
                Return Me._DateField
            End Get
            Set
                Me._DateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property TotalFiles() As Integer
            Get
                Return Me.totalFilesField
            End Get
            Set
                Me.totalFilesField = value
            End Set
        End Property
    End Class
End Namespace
