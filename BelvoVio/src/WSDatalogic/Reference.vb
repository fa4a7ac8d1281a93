' Calls a remote SOAP service at the PxUniversal binding, sending and receiving arrays of cCampo
' records for the Info, Ejecuta and Reversa operations, while Test takes no arguments. Each
' operation has a blocking method built on Invoke and two async overloads built on InvokeAsync.
' The async overloads route completion through a private callback that raises a public event, and
' that event's args class rethrows any error when Result is read. The Url and
' UseDefaultCredentials shadows share the useDefaultCredentialsSetExplicitly flag, so credentials
' switch on automatically for a localhost endpoint and switch off again when moving away, unless
' the caller chose them.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WSDatalogic
    
    ''' <summary>
    ''' The binding attribute ties every SoapDocumentMethod below to the pxUniversal namespace.
    ''' XmlInclude of cCampo() lets the XML serializer recognise a cCampo array where a member is
    ''' typed only as Object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="PxUniversalSoap", [Namespace]:="http://www.pagoexpress.com.mx/pxUniversal"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(cCampo())),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class PxUniversal
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each of these four callbacks is created on the first async call of its operation and
        ''' reused afterwards. Each one points at the matching On...OperationCompleted method.
        ''' </summary>
        Private InfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EjecutaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ReversaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TestOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This is True once the caller has assigned UseDefaultCredentials, or when the constructor
        ''' found a non-local URL. While it is False, the Url setter may clear credentials that the
        ''' constructor turned on.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' The endpoint comes from application settings and is assigned through the shadowed
            ' Url setter below, not straight to the base class.
            Me.Url = My.MySettings.Default.BelvoVio_WSDatalogic_PxUniversal
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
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
                ' Credentials are cleared only when all three conditions hold: the current URL is
                ' local, the caller never set credentials, and the new URL is not local. Moving
                ' from local to local, or from remote to anywhere, leaves them as they are.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                ' The base URL is replaced only after the check, because the check must read the
                ' old value.
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' Any assignment counts as explicit, even False. From then on the Url setter stops
                ' adjusting credentials.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event InfoCompleted As InfoCompletedEventHandler
        
        '''<remarks/>
        Public Event EjecutaCompleted As EjecutaCompletedEventHandler
        
        '''<remarks/>
        Public Event ReversaCompleted As ReversaCompletedEventHandler
        
        '''<remarks/>
        Public Event TestCompleted As TestCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pagoexpress.com.mx/pxUniversal/Info", RequestNamespace:="http://www.pagoexpress.com.mx/pxUniversal", ResponseNamespace:="http://www.pagoexpress.com.mx/pxUniversal", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Info(ByVal cArrayCampos() As cCampo) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> cCampo()
            ' Invoke serialises the argument under the "Info" element and blocks until the reply
            ' arrives. A SOAP fault surfaces as a thrown SoapException. Element 0 of the returned
            ' array is the operation's return value.
            Dim results() As Object = Me.Invoke("Info", New Object() {cArrayCampos})
            Return CType(results(0),cCampo())
        End Function
        
        '''<remarks/>
        Public Overloads Sub InfoAsync(ByVal cArrayCampos() As cCampo)
            Me.InfoAsync(cArrayCampos, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InfoAsync(ByVal cArrayCampos() As cCampo, ByVal userState As Object)
            ' The callback is created lazily, so repeated async calls share one delegate instead
            ' of allocating a new one each time.
            If (Me.InfoOperationCompleted Is Nothing) Then
                Me.InfoOperationCompleted = AddressOf Me.OnInfoOperationCompleted
            End If
            ' userState comes back unchanged in InfoCompletedEventArgs and is the key that
            ' CancelAsync uses. It is what tells overlapping calls apart.
            Me.InvokeAsync("Info", New Object() {cArrayCampos}, Me.InfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnInfoOperationCompleted(ByVal arg As Object)
            ' InfoCompletedEvent is the backing field VB generates for the InfoCompleted event.
            ' When nothing has subscribed, the finished call's results and any error are dropped
            ' silently.
            If (Not (Me.InfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw InvokeCompletedEventArgs is repackaged into a typed args object so
                ' handlers can read Result as cCampo() rather than Object().
                RaiseEvent InfoCompleted(Me, New InfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pagoexpress.com.mx/pxUniversal/Ejecuta", RequestNamespace:="http://www.pagoexpress.com.mx/pxUniversal", ResponseNamespace:="http://www.pagoexpress.com.mx/pxUniversal", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Ejecuta(ByVal cArrayCampos() As cCampo) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> cCampo()
            ' This works the same way as Info, but posts to the "Ejecuta" action and returns the
            ' reply record array.
            Dim results() As Object = Me.Invoke("Ejecuta", New Object() {cArrayCampos})
            Return CType(results(0),cCampo())
        End Function
        
        '''<remarks/>
        Public Overloads Sub EjecutaAsync(ByVal cArrayCampos() As cCampo)
            Me.EjecutaAsync(cArrayCampos, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub EjecutaAsync(ByVal cArrayCampos() As cCampo, ByVal userState As Object)
            If (Me.EjecutaOperationCompleted Is Nothing) Then
                Me.EjecutaOperationCompleted = AddressOf Me.OnEjecutaOperationCompleted
            End If
            ' As with Info, completion arrives through the shared EjecutaOperationCompleted
            ' callback, and userState is passed through untouched.
            Me.InvokeAsync("Ejecuta", New Object() {cArrayCampos}, Me.EjecutaOperationCompleted, userState)
        End Sub
        
        Private Sub OnEjecutaOperationCompleted(ByVal arg As Object)
            ' If no handler is attached to EjecutaCompleted, the async result is discarded.
            If (Not (Me.EjecutaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EjecutaCompleted(Me, New EjecutaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pagoexpress.com.mx/pxUniversal/Reversa", RequestNamespace:="http://www.pagoexpress.com.mx/pxUniversal", ResponseNamespace:="http://www.pagoexpress.com.mx/pxUniversal", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Reversa(ByVal cArrayCampos() As cCampo) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> cCampo()
            ' This is the same request/response shape as Ejecuta, sent to the "Reversa" action.
            Dim results() As Object = Me.Invoke("Reversa", New Object() {cArrayCampos})
            Return CType(results(0),cCampo())
        End Function
        
        '''<remarks/>
        Public Overloads Sub ReversaAsync(ByVal cArrayCampos() As cCampo)
            Me.ReversaAsync(cArrayCampos, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ReversaAsync(ByVal cArrayCampos() As cCampo, ByVal userState As Object)
            If (Me.ReversaOperationCompleted Is Nothing) Then
                Me.ReversaOperationCompleted = AddressOf Me.OnReversaOperationCompleted
            End If
            Me.InvokeAsync("Reversa", New Object() {cArrayCampos}, Me.ReversaOperationCompleted, userState)
        End Sub
        
        Private Sub OnReversaOperationCompleted(ByVal arg As Object)
            ' Reversa results reach the caller only through the ReversaCompleted event.
            If (Not (Me.ReversaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ReversaCompleted(Me, New ReversaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pagoexpress.com.mx/pxUniversal/Test", RequestNamespace:="http://www.pagoexpress.com.mx/pxUniversal", ResponseNamespace:="http://www.pagoexpress.com.mx/pxUniversal", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Test() As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> cCampo()
            ' New Object(-1) {} is a zero-length argument array, because Test takes no parameters.
            ' The reply is still a cCampo array.
            Dim results() As Object = Me.Invoke("Test", New Object(-1) {})
            Return CType(results(0),cCampo())
        End Function
        
        '''<remarks/>
        Public Overloads Sub TestAsync()
            Me.TestAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub TestAsync(ByVal userState As Object)
            If (Me.TestOperationCompleted Is Nothing) Then
                Me.TestOperationCompleted = AddressOf Me.OnTestOperationCompleted
            End If
            ' The zero-length argument array is repeated here for the async path, so both paths
            ' send an identical empty request.
            Me.InvokeAsync("Test", New Object(-1) {}, Me.TestOperationCompleted, userState)
        End Sub
        
        Private Sub OnTestOperationCompleted(ByVal arg As Object)
            If (Not (Me.TestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TestCompleted(Me, New TestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' The call is forwarded unchanged to the base class, which cancels the pending call
            ' registered with the same userState. The matching Completed event then reports
            ' Cancelled.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' This decides whether a URL counts as local: the host must be "localhost", in any letter
        ''' case, and the port must be 1024 or higher.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' A Nothing or empty URL counts as not local. This also covers the first Url
                ' assignment made from the constructor.
                Return false
            End If
            ' A relative or malformed string makes the Uri constructor throw UriFormatException,
            ' which propagates out of the Url setter and the constructor.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.pagoexpress.com.mx/pxUniversal")>  _
    Public Class cCampo
        
        ''' <summary>
        ''' cCampo is the record type passed in both directions. Each property is a plain wrapper
        ''' over one of these fields, and each is serialised as an element in the pxUniversal
        ''' namespace.
        ''' </summary>
        Private sCampoField As String
        
        Private iTipoField As eTipo
        
        Private iLongitudField As Integer
        
        Private iClaseField As Integer
        
        ''' <summary>
        ''' sValor is typed Object, so the XML serialiser records the runtime type of whatever value
        ''' is stored here. The XmlInclude on the proxy covers the case where that value is itself a
        ''' cCampo array.
        ''' </summary>
        Private sValorField As Object
        
        Private bEncriptadoField As Boolean
        
        '''<remarks/>
        Public Property sCampo() As String
            Get
                Return Me.sCampoField
            End Get
            Set
                Me.sCampoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property iTipo() As eTipo
            Get
                Return Me.iTipoField
            End Get
            Set
                Me.iTipoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property iLongitud() As Integer
            Get
                Return Me.iLongitudField
            End Get
            Set
                Me.iLongitudField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property iClase() As Integer
            Get
                Return Me.iClaseField
            End Get
            Set
                Me.iClaseField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property sValor() As Object
            Get
                Return Me.sValorField
            End Get
            Set
                Me.sValorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property bEncriptado() As Boolean
            Get
                Return Me.bEncriptadoField
            End Get
            Set
                Me.bEncriptadoField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This holds the results array delivered by InvokeAsync. Element 0 is the operation's
        ''' return value.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The constructor is Friend, so only code in this assembly, in practice the proxy's
        ''' completion callback, creates these args.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As cCampo()
            Get
                ' If the call failed, reading Result throws a TargetInvocationException wrapping
                ' Error. If it was cancelled, reading Result throws InvalidOperationException.
                ' Handlers should check Error or Cancelled first.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),cCampo())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class EjecutaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array is kept as received and is cast only when Result is read.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As cCampo()
            Get
                ' As with Info, a failed or cancelled Ejecuta call throws here instead of
                ' returning a partial result.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),cCampo())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ReversaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array is kept as received and is cast only when Result is read.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As cCampo()
            Get
                ' As with Info, a failed or cancelled Reversa call throws here instead of
                ' returning a partial result.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),cCampo())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TestCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As cCampo()
            Get
                ' Test results follow the same rule: check Error or Cancelled before reading
                ' Result, or this line throws.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),cCampo())
            End Get
        End Property
    End Class
End Namespace
