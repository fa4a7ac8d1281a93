' Defines the data types exchanged with a SOAP web service through XmlSerializer; each class is a
' plain holder whose public properties read and write one private backing field with no checks.
' LoginInfo travels in the SOAP header. RequestPeticion and GetLastUpdates each carry an array of
' Archivo entries, while ResponsePeticion carries an array of FiletoDownLoad entries plus a
' numeric code and a message. All types share one XML namespace, and the XmlAttribute markings
' decide which members become attributes on the owning element and which become child elements, so
' moving a marking changes the wire format the service must accept.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ActualizacionWS
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://belvovio.example/"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://belvovio.example/", IsNullable:=false)>  _
    Public Class LoginInfo
        Inherits System.Web.Services.Protocols.SoapHeader
        
        ''' <summary>
        ''' Because LoginInfo derives from SoapHeader, an instance is written into the SOAP header
        ''' rather than the body, as a root element in the shared namespace; NumeroLicencia has no
        ''' attribute marking, so it becomes a child element, and a Nothing value leaves that
        ''' element out.
        ''' </summary>
        Private numeroLicenciaField As String
        
        ''' <summary>
        ''' When the header is read, any attribute on its element that no property maps to is
        ''' collected here, and every entry is written back out when the header is serialized, so
        ''' unknown attributes survive a round trip; the array stays Nothing when there are none.
        ''' </summary>
        Private anyAttrField() As System.Xml.XmlAttribute
        
        '''<remarks/>
        Public Property NumeroLicencia() As String
            Get
                Return Me.numeroLicenciaField
            End Get
            Set
                Me.numeroLicenciaField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAnyAttributeAttribute()>  _
        Public Property AnyAttr() As System.Xml.XmlAttribute()
            Get
                ' The getter hands back the stored array itself, so a caller that edits an entry
                ' of the returned array changes this header's contents directly.
                Return Me.anyAttrField
            End Get
            Set
                Me.anyAttrField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://belvovio.example/")>  _
    Public Class FiletoDownLoad
        
        ''' <summary>
        ''' Every member of FiletoDownLoad is marked as an XML attribute, so the whole entry is one
        ''' element whose values are attribute strings; a Nothing Name simply omits the attribute.
        ''' </summary>
        Private nameField As String
        
        ''' <summary>
        ''' FileSize is an Integer, so it tops out at 2,147,483,647; a 3,221,225,472-byte value fits
        ''' Archivo.SizeFile, which is a Long, but would fail to read into this property.
        ''' </summary>
        Private fileSizeField As Integer
        
        ''' <summary>
        ''' Version is kept as text with no parsing, so any comparison done on it here would be a
        ''' string comparison, where "1.10" sorts before "1.9".
        ''' </summary>
        Private versionField As String
        
        ''' <summary>
        ''' The bytes are written as base64 text inside the attribute, where each 3 bytes become 4
        ''' characters, so a 30-byte array yields a 40-character value; a Nothing array omits the
        ''' attribute.
        ''' </summary>
        Private urltoDownloadField() As Byte
        
        ''' <summary>
        ''' As a value type, this Boolean is always written, appearing as "false" when never set,
        ''' because nothing here marks it as optional.
        ''' </summary>
        Private isOldVersionField As Boolean
        
        ''' <summary>
        ''' Date is a value type, so it is always serialized as xs:dateTime, and an unset value goes
        ''' out as Date.MinValue rather than being left out.
        ''' </summary>
        Private dateUpdateField As Date
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property FileSize() As Integer
            Get
                Return Me.fileSizeField
            End Get
            Set
                Me.fileSizeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Version() As String
            Get
                Return Me.versionField
            End Get
            Set
                Me.versionField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="base64Binary")>  _
        Public Property UrltoDownload() As Byte()
            Get
                Return Me.urltoDownloadField
            End Get
            Set
                Me.urltoDownloadField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property IsOldVersion() As Boolean
            Get
                Return Me.isOldVersionField
            End Get
            Set
                Me.isOldVersionField = value
            End Set
        End Property
        
        '''<remarks/>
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
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://belvovio.example/")>  _
    Public Class ResponsePeticion
        
        ''' <summary>
        ''' The array serializes as a wrapper element with one child per FiletoDownLoad; an empty
        ''' array gives an empty wrapper while Nothing omits it, so readers must check for Nothing
        ''' before looping.
        ''' </summary>
        Private filesToDownloadField() As FiletoDownLoad
        
        ''' <summary>
        ''' Code is a child element written even when unset, in which case it reads 0; no meaning
        ''' for its values is defined in this type.
        ''' </summary>
        Private codeField As Integer
        
        ''' <summary>
        ''' A Nothing Message omits its element, so after deserialization it can be Nothing as well
        ''' as empty.
        ''' </summary>
        Private messageField As String
        
        '''<remarks/>
        Public Property FilesToDownload() As FiletoDownLoad()
            Get
                Return Me.filesToDownloadField
            End Get
            Set
                Me.filesToDownloadField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Code() As Integer
            Get
                Return Me.codeField
            End Get
            Set
                Me.codeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Message() As String
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://belvovio.example/")>  _
    Public Class RequestPeticion
        
        ''' <summary>
        ''' In RequestPeticion, Files, Message and IDActualizacion become child elements, while
        ''' Hostname, WindowsUser, TotalFiles, Mac and HardLock become attributes on the
        ''' RequestPeticion element itself.
        ''' </summary>
        Private filesField() As Archivo
        
        Private messageField As String
        
        ''' <summary>
        ''' IDActualizacion is an Integer written as 0 when the caller never assigns it.
        ''' </summary>
        Private iDActualizacionField As Integer
        
        ''' <summary>
        ''' Hostname, WindowsUser and Mac are free strings with no format checks here; a Nothing
        ''' value leaves that attribute off the element.
        ''' </summary>
        Private hostnameField As String
        
        Private windowsUserField As String
        
        ''' <summary>
        ''' TotalFiles is stored independently of Files, and nothing keeps the two in step: three
        ''' Archivo entries with TotalFiles left unset serialize as TotalFiles="0".
        ''' </summary>
        Private totalFilesField As Integer
        
        Private macField As String
        
        ''' <summary>
        ''' HardLock is always written as "true" or "false", with False as its default.
        ''' </summary>
        Private hardLockField As Boolean
        
        '''<remarks/>
        Public Property Files() As Archivo()
            Get
                Return Me.filesField
            End Get
            Set
                Me.filesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Message() As String
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IDActualizacion() As Integer
            Get
                Return Me.iDActualizacionField
            End Get
            Set
                Me.iDActualizacionField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Hostname() As String
            Get
                Return Me.hostnameField
            End Get
            Set
                Me.hostnameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property WindowsUser() As String
            Get
                Return Me.windowsUserField
            End Get
            Set
                Me.windowsUserField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property TotalFiles() As Integer
            Get
                Return Me.totalFilesField
            End Get
            Set
                Me.totalFilesField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Mac() As String
            Get
                Return Me.macField
            End Get
            Set
                Me.macField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property HardLock() As Boolean
            Get
                Return Me.hardLockField
            End Get
            Set
                Me.hardLockField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://belvovio.example/")>  _
    Public Class Archivo
        
        ''' <summary>
        ''' All Archivo members are attributes; GUID is a String rather than System.Guid, so any
        ''' text passes through without format validation.
        ''' </summary>
        Private gUIDField As String
        
        Private versionField As String
        
        Private nameField As String
        
        ''' <summary>
        ''' VersionFramework, like Version, is opaque text that the serializer copies unchanged.
        ''' </summary>
        Private versionFrameworkField As String
        
        ''' <summary>
        ''' SizeFile is a Long, so it holds sizes above the Int32 limit that FiletoDownLoad.FileSize
        ''' cannot.
        ''' </summary>
        Private sizeFileField As Long
        
        Private descriptionField As String
        
        ''' <summary>
        ''' DateUpdate is always emitted as xs:dateTime, as Date.MinValue when unset.
        ''' </summary>
        Private dateUpdateField As Date
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property GUID() As String
            Get
                Return Me.gUIDField
            End Get
            Set
                Me.gUIDField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Version() As String
            Get
                Return Me.versionField
            End Get
            Set
                Me.versionField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property VersionFramework() As String
            Get
                Return Me.versionFrameworkField
            End Get
            Set
                Me.versionFrameworkField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property SizeFile() As Long
            Get
                Return Me.sizeFileField
            End Get
            Set
                Me.sizeFileField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        '''<remarks/>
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
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://belvovio.example/")>  _
    Public Class GetLastUpdates
        
        ''' <summary>
        ''' Files reuses the Archivo type also used by RequestPeticion, so any change to Archivo
        ''' alters the XML of both messages.
        ''' </summary>
        Private filesField() As Archivo
        
        Private messageField As String
        
        ''' <summary>
        ''' With no AttributeName given, the XML attribute takes the property's name, so it appears
        ''' literally as "_Date"; renaming the property renames the attribute on the wire.
        ''' </summary>
        Private _DateField As Date
        
        ''' <summary>
        ''' ID and TotalFiles are value types, always written and 0 when unset, and TotalFiles is
        ''' not derived from the length of Files.
        ''' </summary>
        Private idField As Integer
        
        Private totalFilesField As Integer
        
        '''<remarks/>
        Public Property Files() As Archivo()
            Get
                Return Me.filesField
            End Get
            Set
                Me.filesField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Message() As String
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property _Date() As Date
            Get
                Return Me._DateField
            End Get
            Set
                Me._DateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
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
