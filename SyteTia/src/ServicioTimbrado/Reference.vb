' Describes a SOAP request and its reply, and provides the client that sends it.
' RequestTimbradoCFDType bundles a DocumentoType with the file bytes, an InfoBasicaType with
' issuer, receiver and series values, optional attribute/value pairs and a RefID. TimbradoCFDI
' sends it as the bare body of the timbradoCFD operation and reads the reply into a
' TimbreFiscalDigital, either synchronously or through timbradoCFDAsync, whose result reaches
' timbradoCFDCompleted handlers. The endpoint comes from application settings, and the shadowed
' Url and UseDefaultCredentials properties turn default credentials on for a localhost endpoint
' and off again when it moves away, unless the caller chose them.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioTimbrado
    
    ''' <summary>
    ''' Serialized as attributes only, in the request XML namespace; it fills the Documento element
    ''' of a RequestTimbradoCFDType.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18033"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.buzonfiscal.com/ns/xsd/bf/RequestTimbraCFDI")>  _
    Public Class DocumentoType
        
        ''' <summary>
        ''' File content; the base64Binary data type makes XmlSerializer write the bytes as base64
        ''' text in the Archivo attribute and decode them on read, and a Nothing array leaves the
        ''' attribute out.
        ''' </summary>
        Private archivoField() As Byte
        
        Private nombreArchivoField As String
        
        ''' <summary>
        ''' Enumeration value written as the Tipo attribute; being a value type it is always
        ''' emitted, using the enum's zero value when never set.
        ''' </summary>
        Private tipoField As DocumentoTypeTipo
        
        Private versionField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="base64Binary")>  _
        Public Property Archivo() As Byte()
            Get
                Return Me.archivoField
            End Get
            Set
                Me.archivoField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property NombreArchivo() As String
            Get
                Return Me.nombreArchivoField
            End Get
            Set
                Me.nombreArchivoField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Tipo() As DocumentoTypeTipo
            Get
                Return Me.tipoField
            End Get
            Set
                Me.tipoField = value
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
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18033"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.buzonfiscal.com/ns/xsd/bf/RequestTimbraCFDI")>  _
    Public Class InfoAdicionalType
        
        ''' <summary>
        ''' Attribute/value pair; a RequestTimbradoCFDType carries any number of them as repeated
        ''' InfoAdicional elements.
        ''' </summary>
        Private atributoField As String
        
        Private valorField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Atributo() As String
            Get
                Return Me.atributoField
            End Get
            Set
                Me.atributoField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Valor() As String
            Get
                Return Me.valorField
            End Get
            Set
                Me.valorField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18033"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.buzonfiscal.com/ns/xsd/bf/RequestTimbraCFDI")>  _
    Public Class InfoBasicaType
        
        ''' <summary>
        ''' Identification values of the document, carried as the RfcEmisor, RfcReceptor and Serie
        ''' attributes; a property left at Nothing is left out of the XML.
        ''' </summary>
        Private rfcEmisorField As String
        
        Private rfcReceptorField As String
        
        Private serieField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property RfcEmisor() As String
            Get
                Return Me.rfcEmisorField
            End Get
            Set
                Me.rfcEmisorField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property RfcReceptor() As String
            Get
                Return Me.rfcReceptorField
            End Get
            Set
                Me.rfcReceptorField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Serie() As String
            Get
                Return Me.serieField
            End Get
            Set
                Me.serieField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18033"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.buzonfiscal.com/ns/xsd/bf/TimbradoCFD")>  _
    Public Class RequestTimbradoCFDType
        
        ''' <summary>
        ''' The request type itself lives in the TimbradoCFD namespace, while Documento, InfoBasica
        ''' and the RefID attribute are placed in the RequestTimbraCFDI namespace, so one request
        ''' mixes two XML namespaces.
        ''' </summary>
        Private documentoField As DocumentoType
        
        Private infoBasicaField As InfoBasicaType
        
        ''' <summary>
        ''' Written as repeated InfoAdicional elements with no wrapper, in the request type's own
        ''' namespace rather than the one used by Documento and InfoBasica; Nothing or an empty
        ''' array writes none, and on read the elements are gathered back into an array.
        ''' </summary>
        Private infoAdicionalField() As InfoAdicionalType
        
        ''' <summary>
        ''' Qualified attribute, so it is written with a namespace prefix instead of as a plain
        ''' unqualified attribute.
        ''' </summary>
        Private refIDField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.buzonfiscal.com/ns/xsd/bf/RequestTimbraCFDI")>  _
        Public Property Documento() As DocumentoType
            Get
                Return Me.documentoField
            End Get
            Set
                Me.documentoField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.buzonfiscal.com/ns/xsd/bf/RequestTimbraCFDI")>  _
        Public Property InfoBasica() As InfoBasicaType
            Get
                Return Me.infoBasicaField
            End Get
            Set
                Me.infoBasicaField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("InfoAdicional")>  _
        Public Property InfoAdicional() As InfoAdicionalType()
            Get
                Return Me.infoAdicionalField
            End Get
            Set
                Me.infoAdicionalField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Qualified, [Namespace]:="http://www.buzonfiscal.com/ns/xsd/bf/RequestTimbraCFDI")>  _
        Public Property RefID() As String
            Get
                Return Me.refIDField
            End Get
            Set
                Me.refIDField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class timbradoCFDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Result array from the completed asynchronous timbradoCFD call; element 0 holds the
        ''' deserialized TimbreFiscalDigital.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TimbreFiscalDigital
            Get
                ' Throws the recorded error wrapped in TargetInvocationException, or
                ' InvalidOperationException after cancellation, before the cast is reached;
                ' otherwise element 0 is cast directly, so Nothing passes through.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TimbreFiscalDigital)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18033"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.sat.gob.mx/TimbreFiscalDigital")>  _
    Public Class TimbreFiscalDigital
        Implements ITimbreFiscalDigital
        
        ''' <summary>
        ''' Reply type, anonymous in the schema and read from the TimbreFiscalDigital element; it
        ''' implements ITimbreFiscalDigital so callers can hold the interface instead of this type.
        ''' </summary>
        Private versionField As String
        
        Private UUIDField As String
        
        ''' <summary>
        ''' Non-nullable Date, so the FechaTimbrado attribute is always written and must parse as an
        ''' XML date-time on read; when the attribute is absent the field keeps Date's default
        ''' value.
        ''' </summary>
        Private FechaTimbradoField As Date
        
        Private selloCFDField As String
        
        Private noCertificadoSATField As String
        
        Private selloSATField As String
        
        Public Sub New()
            MyBase.New
            ' XmlSerializer runs this constructor before applying attributes, so a reply without a
            ' version attribute still reads as "1.0", while a version attribute that is present
            ' overwrites it.
            Me.versionField = "1.0"
        End Sub
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property version() As String Implements ITimbreFiscalDigital.version
            Get
                Return Me.versionField
            End Get
            Set
                Me.versionField = Value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property UUID() As String Implements ITimbreFiscalDigital.UUID
            Get
                Return Me.UUIDField
            End Get
            Set
                Me.UUIDField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property FechaTimbrado() As Date Implements ITimbreFiscalDigital.FechaTimbrado
            Get
                Return Me.FechaTimbradoField
            End Get
            Set
                Me.FechaTimbradoField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property selloCFD() As String Implements ITimbreFiscalDigital.selloCFD
            Get
                Return Me.selloCFDField
            End Get
            Set
                Me.selloCFDField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property noCertificadoSAT() As String Implements ITimbreFiscalDigital.noCertificadoSAT
            Get
                Return Me.noCertificadoSATField
            End Get
            Set
                Me.noCertificadoSATField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property selloSAT() As String Implements ITimbreFiscalDigital.selloSAT
            Get
                Return Me.selloSATField
            End Get
            Set
                Me.selloSATField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="TimbradoCFDISOAP", [Namespace]:="http://www.buzonfiscal.com/TimbradoCFDI/")>  _
    Public Class TimbradoCFDI
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion delegate, created on the first asynchronous call and reused for later ones.
        ''' </summary>
        Private timbradoCFDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the caller has assigned UseDefaultCredentials, or when the starting endpoint
        ''' is not local; while it is False the Url setter may turn default credentials off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' Endpoint is read from the application's settings and assigned through the shadowed
            ' Url setter below.
            Me.Url = Global.SyteTia.My.MySettings.Default.SyteTia_ServicioTimbrado_TimbradoCFDI
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Local endpoint: default credentials are enabled, and since the shadowed setter
                ' marks that as explicit, the next line clears the flag so a later move to a
                ' remote Url can undo it.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Remote endpoint: the flag is set, so later Url changes never alter
                ' UseDefaultCredentials on their own.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows property Url() As String
            get
                return MyBase.Url
            end get
            set
                ' Turns default credentials off only when they were enabled automatically and the
                ' endpoint leaves a local one. Example: moving from localhost on port 8080 to
                ' another host with the flag False makes all three tests True, so credentials are
                ' dropped; moving from localhost:8080 to localhost:9000 fails the third test and
                ' keeps them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' The base property is set directly so the flag stays False and the choice
                    ' remains automatic.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            end set
        end property
        
        Public Shadows property UseDefaultCredentials() As Boolean
            get
                return MyBase.UseDefaultCredentials
            end get
            set
                MyBase.UseDefaultCredentials = value
                ' Any assignment by a caller, even of the current value, marks the choice as
                ' explicit, after which Url changes leave credentials alone.
                Me.useDefaultCredentialsSetExplicitly = true
            end set
        end property
        
        '''<remarks/>
        Public Event timbradoCFDCompleted As timbradoCFDCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.buzonfiscal.com/TimbradoCFDI/timbradoCFD", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function timbradoCFD(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.buzonfiscal.com/ns/xsd/bf/TimbradoCFD")> ByVal RequestTimbradoCFD As RequestTimbradoCFDType) As <System.Xml.Serialization.XmlElementAttribute("TimbreFiscalDigital", [Namespace]:="http://www.sat.gob.mx/TimbreFiscalDigital")> TimbreFiscalDigital
            ' Invoke serializes the request as the bare SOAP body, posts it to Url and returns the
            ' deserialized reply parts; a SOAP fault surfaces as a SoapException and a transport
            ' failure as a WebException, so nothing is returned in those cases.
            Dim results() As Object = Me.Invoke("timbradoCFD", New Object() {RequestTimbradoCFD})
            Return CType(results(0),TimbreFiscalDigital)
        End Function
        
        '''<remarks/>
        Public Overloads Sub timbradoCFDAsync(ByVal RequestTimbradoCFD As RequestTimbradoCFDType)
            ' Overload with no caller token; the completion event then carries Nothing as
            ' UserState.
            Me.timbradoCFDAsync(RequestTimbradoCFD, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub timbradoCFDAsync(ByVal RequestTimbradoCFD As RequestTimbradoCFDType, ByVal userState As Object)
            ' Lazy creation keeps a single delegate instance for every asynchronous call made
            ' through this client.
            If (Me.timbradoCFDOperationCompleted Is Nothing) Then
                Me.timbradoCFDOperationCompleted = AddressOf Me.OntimbradoCFDOperationCompleted
            End If
            ' Starts the call without blocking; on completion the callback is posted through the
            ' synchronization context captured for the operation, so a UI caller's handler runs on
            ' the UI thread.
            Me.InvokeAsync("timbradoCFD", New Object() {RequestTimbradoCFD}, Me.timbradoCFDOperationCompleted, userState)
        End Sub
        
        Private Sub OntimbradoCFDOperationCompleted(ByVal arg As Object)
            ' timbradoCFDCompletedEvent is the hidden backing field of the event; with no handler
            ' attached the result is dropped without building event arguments.
            If (Not (Me.timbradoCFDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Repackages the framework's InvokeCompletedEventArgs into the typed payload so
                ' handlers can read Result as a TimbreFiscalDigital.
                RaiseEvent timbradoCFDCompleted(Me, New timbradoCFDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels the pending call started with this userState; its handler then sees
            ' Cancelled set, and reading Result throws.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' True only for an absolute URL whose host is localhost in any letter case and whose port
        ''' is 1024 or higher: localhost on port 8080 gives True, localhost on default port 80 gives
        ''' False, and any other host gives False.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A missing URL counts as not local without any parsing.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A non-empty string that is not an absolute URI makes the Uri constructor throw
            ' UriFormatException, which propagates out of the Url setter before the new value is
            ' stored.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
End Namespace
