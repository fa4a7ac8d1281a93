' Sends one remote SOAP operation, cancelaCFDi, which takes a RequestCancelaCFDiType and returns a
' ResponseCancelaCFDiType, either synchronously or through an event-based asynchronous call. The
' request and response classes map their public properties to XML attributes and elements in the
' service's namespaces, so XmlSerializer builds and reads the SOAP body from them. The response
' nests a Result that holds an array of messageType entries. Asynchronous calls go from
' cancelaCFDiAsync through the base class's InvokeAsync to OncancelaCFDiOperationCompleted, which
' wraps the outcome in cancelaCFDiCompletedEventArgs. The shadowed Url and UseDefaultCredentials
' properties share one flag, so default credentials given to a localhost endpoint are dropped when
' the address moves elsewhere.
Option Strict On
Option Explicit On


Namespace CancelacionDiverza
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="BuzonFiscalCorporativoBinding", [Namespace]:="http://www.buzonfiscal.com/bf/ws/bfcorp/3")>  _
    Partial Public Class BuzonFiscalCorporativoWS
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Callback delegate built on the first asynchronous call and reused by every later one.
        ''' </summary>
        Private cancelaCFDiOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while default credentials were switched on automatically for a local
        ''' endpoint; the Url setter may clear them only in that state.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' The address comes from application settings, and assigning it through the shadowed
            ' property runs the credential check in its setter.
            Me.Url = My.MySettings.Default.SyteTia_CancelacionDiverza_BuzonFiscalCorporativoWS
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Must follow the assignment above, because the shadowed UseDefaultCredentials
                ' setter has just set the flag to True; resetting it records that the choice was
                ' automatic.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so the flag stays False rather than being
                    ' marked explicit.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any assignment by a caller marks the choice explicit, which stops the Url setter
                ' from overriding it later.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event cancelaCFDiCompleted As cancelaCFDiCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.buzonfiscal.com/CorporativoWS3.0/cancelaCFDi", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function cancelaCFDi(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.buzonfiscal.com/ns/xsd/bf/bfcorp/3")> ByVal RequestCancelaCFDi As RequestCancelaCFDiType) As <System.Xml.Serialization.XmlElementAttribute("ResponseCancelaCFDi", [Namespace]:="http://www.buzonfiscal.com/ns/xsd/bf/bfcorp/3")> ResponseCancelaCFDiType
            ' Invoke serializes the request as the bare body element and returns the deserialized
            ' outputs, where element 0 is the response cast to its declared type. SOAP faults and
            ' transport errors surface as exceptions instead of a result.
            Dim results() As Object = Me.Invoke("cancelaCFDi", New Object() {RequestCancelaCFDi})
            Return CType(results(0),ResponseCancelaCFDiType)
        End Function
        
        '''<remarks/>
        Public Overloads Sub cancelaCFDiAsync(ByVal RequestCancelaCFDi As RequestCancelaCFDiType)
            ' Passes Nothing as the user state, so the completion event reports Nothing in
            ' UserState.
            Me.cancelaCFDiAsync(RequestCancelaCFDi, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub cancelaCFDiAsync(ByVal RequestCancelaCFDi As RequestCancelaCFDiType, ByVal userState As Object)
            If (Me.cancelaCFDiOperationCompleted Is Nothing) Then
                Me.cancelaCFDiOperationCompleted = AddressOf Me.OncancelaCFDiOperationCompleted
            End If
            ' The callback runs when the call finishes, and userState identifies this call both
            ' for CancelAsync and in the completion event.
            Me.InvokeAsync("cancelaCFDi", New Object() {RequestCancelaCFDi}, Me.cancelaCFDiOperationCompleted, userState)
        End Sub
        
        Private Sub OncancelaCFDiOperationCompleted(ByVal arg As Object)
            ' When no handler is attached, the finished call's results are discarded.
            If (Not (Me.cancelaCFDiCompletedEvent) Is Nothing) Then
                ' The base class hands over InvokeCompletedEventArgs, which carries the output
                ' array, any error, the cancel flag and the user state.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent cancelaCFDiCompleted(Me, New cancelaCFDiCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels the pending call that was started with the same userState, and its
            ' completion then reports Cancelled.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing or the empty string counts as not local. Any other value must be an absolute
            ' URI, or the Uri constructor throws.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.buzonfiscal.com/ns/xsd/bf/bfcorp/3")>  _
    Partial Public Class RequestCancelaCFDiType
        
        ''' <summary>
        ''' Each request field is serialized as an XML attribute of the request element, and a field
        ''' left as Nothing is omitted.
        ''' </summary>
        Private rfcEmisorField As String
        
        Private rfcReceptorField As String
        
        Private uuidField As String
        
        Private refIDField As String
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property rfcEmisor() As String
            Get
                Return Me.rfcEmisorField
            End Get
            Set
                Me.rfcEmisorField = value
            End Set
        End Property
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property rfcReceptor() As String
            Get
                Return Me.rfcReceptorField
            End Get
            Set
                Me.rfcReceptorField = value
            End Set
        End Property
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property uuid() As String
            Get
                Return Me.uuidField
            End Get
            Set
                Me.uuidField = value
            End Set
        End Property
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property refID() As String
            Get
                Return Me.refIDField
            End Get
            Set
                Me.refIDField = value
            End Set
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.buzonfiscal.com/ns/bf/conector/1")>  _
    Partial Public Class messageType
        
        ''' <summary>
        ''' As an Integer attribute with no Specified companion, it is written even when unset, with
        ''' the value 0.
        ''' </summary>
        Private codeField As Integer
        
        Private messageField As String
        
        Private fileField As String
        
        Private locationField As String
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property code() As Integer
            Get
                Return Me.codeField
            End Get
            Set
                Me.codeField = value
            End Set
        End Property
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property message() As String
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
            End Set
        End Property
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property file() As String
            Get
                Return Me.fileField
            End Get
            Set
                Me.fileField = value
            End Set
        End Property
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property location() As String
            Get
                Return Me.locationField
            End Get
            Set
                Me.locationField = value
            End Set
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.buzonfiscal.com/ns/xsd/bf/bfcorp/3")>  _
    Partial Public Class ResponseCancelaCFDiType
        
        ''' <summary>
        ''' Nested element from the second namespace that carries the service's messages.
        ''' </summary>
        Private resultField As Result
        
        Private canceledField As Boolean
        
        Private fechaField As Date
        
        ''' <summary>
        ''' Because fecha is a value type, XmlSerializer uses fechaSpecified to say whether the
        ''' attribute was present. When it is False, fecha holds Date's default value and is not a
        ''' real date.
        ''' </summary>
        Private fechaFieldSpecified As Boolean
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://www.buzonfiscal.com/ns/bf/conector/1")>  _
        Public Property Result() As Result
            Get
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
            End Set
        End Property
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property canceled() As Boolean
            Get
                Return Me.canceledField
            End Get
            Set
                Me.canceledField = value
            End Set
        End Property
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property fecha() As Date
            Get
                Return Me.fechaField
            End Get
            Set
                Me.fechaField = value
            End Set
        End Property
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property fechaSpecified() As Boolean
            Get
                Return Me.fechaFieldSpecified
            End Get
            Set
                Me.fechaFieldSpecified = value
            End Set
        End Property
    End Class
    
    '''<comentarios/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://www.buzonfiscal.com/ns/bf/conector/1")>  _
    Partial Public Class Result
        
        ''' <summary>
        ''' One entry per Message element, or Nothing when the response contains none.
        ''' </summary>
        Private messageField() As messageType
        
        ''' <summary>
        ''' Starts at 1, so 1 is serialized unless something assigns another value.
        ''' </summary>
        Private versionField As Integer = 1
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlElementAttribute("Message")>  _
        Public Property Message() As messageType()
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
            End Set
        End Property
        
        '''<comentarios/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property version() As Integer
            Get
                Return Me.versionField
            End Get
            Set
                Me.versionField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class cancelaCFDiCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw output array from the invocation, whose element 0 is the response.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ResponseCancelaCFDiType
            Get
                ' Throws instead of returning when the call failed or was cancelled, so check
                ' Error and Cancelled before reading this property.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),ResponseCancelaCFDiType)
            End Get
        End Property
    End Class
End Namespace
