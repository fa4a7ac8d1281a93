' Calls a remote SOAP service over HTTP through ServicePEP, which offers three operations. Each
' operation has a blocking method and an asynchronous pair that reports through a completion
' event. The endpoint comes from application settings. The shadowed Url and UseDefaultCredentials
' properties work with IsLocalFileSystemWebService to turn default credentials on for a localhost
' endpoint and off again when the address moves away, unless a caller has chosen them explicitly.
' Every operation replies with a Respuesta, and asynchronous replies arrive in CompletedEventArgs
' objects whose Result rethrows any failure first.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServyTAE
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ServicePEPSoap", [Namespace]:="http://pepxsystems.ws/")>  _
    Public Class ServicePEP
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Created on the first asynchronous call of each operation and reused afterwards.
        ''' InvokeAsync calls it with the outcome.
        ''' </summary>
        Private RecargarwRefOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaldoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ValidaEstatusOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once a caller, or the constructor for a non-local endpoint, has settled the
        ''' credentials. While False, the Url setter may switch default credentials back off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' Assigned through the shadowed Url setter, so the credential check there also runs.
            Me.Url = My.MySettings.Default.BelvoVio_ServyTAE_ServyTAE
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Goes through the shadowed property, which marks the choice as explicit. The next
                ' line clears that mark so that a later move to a remote Url can undo this
                ' automatic choice. Swapping the two lines would keep default credentials on after
                ' such a move.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A remote starting endpoint counts as settled, so later Url changes never alter
                ' the credential setting.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows, not Overrides: the credential adjustment runs only when the proxy is used
        ''' through a ServicePEP reference. Code holding it as SoapHttpClientProtocol sets the base
        ''' Url directly.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Drops default credentials only when all three hold: the current address is
                ' localhost on port 1024 or above, no caller set credentials, and the new address
                ' is not such a local one. Moving from localhost port 8080 to a remote host turns
                ' them off. Moving from localhost 8080 to localhost 9000 keeps them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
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
                ' Any explicit assignment, True or False, protects the setting from later Url
                ' changes.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event RecargarwRefCompleted As RecargarwRefCompletedEventHandler
        
        '''<remarks/>
        Public Event SaldoCompleted As SaldoCompletedEventHandler
        
        '''<remarks/>
        Public Event ValidaEstatusCompleted As ValidaEstatusCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://pepxsystems.ws/RecargarwRef", RequestNamespace:="http://pepxsystems.ws/", ResponseNamespace:="http://pepxsystems.ws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RecargarwRef(ByVal Usuario As String, ByVal Pass As String, ByVal Compania As Integer, ByVal Importe As Integer, ByVal Numero As String, ByVal Referencia As String) As Respuesta
            ' Invoke sends the arguments as wrapped request elements in this order and blocks
            ' until the reply. It throws on a SOAP fault or transport error; element 0 of the
            ' returned array is the Respuesta.
            Dim results() As Object = Me.Invoke("RecargarwRef", New Object() {Usuario, Pass, Compania, Importe, Numero, Referencia})
            Return CType(results(0),Respuesta)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RecargarwRefAsync(ByVal Usuario As String, ByVal Pass As String, ByVal Compania As Integer, ByVal Importe As Integer, ByVal Numero As String, ByVal Referencia As String)
            ' Passes no caller state, so the completion event reports UserState as Nothing.
            Me.RecargarwRefAsync(Usuario, Pass, Compania, Importe, Numero, Referencia, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RecargarwRefAsync(ByVal Usuario As String, ByVal Pass As String, ByVal Compania As Integer, ByVal Importe As Integer, ByVal Numero As String, ByVal Referencia As String, ByVal userState As Object)
            ' Created once per proxy, then shared by every later RecargarwRef call.
            If (Me.RecargarwRefOperationCompleted Is Nothing) Then
                Me.RecargarwRefOperationCompleted = AddressOf Me.OnRecargarwRefOperationCompleted
            End If
            ' Returns at once. The callback is posted through the synchronization context that was
            ' current when this method ran, such as a forms UI thread.
            Me.InvokeAsync("RecargarwRef", New Object() {Usuario, Pass, Compania, Importe, Numero, Referencia}, Me.RecargarwRefOperationCompleted, userState)
        End Sub
        
        Private Sub OnRecargarwRefOperationCompleted(ByVal arg As Object)
            ' RecargarwRefCompletedEvent is the hidden delegate field VB keeps for the event. With
            ' no subscribers, the result and any error are dropped silently.
            If (Not (Me.RecargarwRefCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args keep the raw array, so a cast failure shows up only when a
                ' handler reads Result.
                RaiseEvent RecargarwRefCompleted(Me, New RecargarwRefCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://pepxsystems.ws/Saldo", RequestNamespace:="http://pepxsystems.ws/", ResponseNamespace:="http://pepxsystems.ws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Saldo(ByVal Usuario As String, ByVal Pass As String) As Respuesta
            ' Sends only the two credential strings; the reply has the same Respuesta shape as the
            ' other operations.
            Dim results() As Object = Me.Invoke("Saldo", New Object() {Usuario, Pass})
            Return CType(results(0),Respuesta)
        End Function
        
        '''<remarks/>
        Public Overloads Sub SaldoAsync(ByVal Usuario As String, ByVal Pass As String)
            Me.SaldoAsync(Usuario, Pass, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub SaldoAsync(ByVal Usuario As String, ByVal Pass As String, ByVal userState As Object)
            If (Me.SaldoOperationCompleted Is Nothing) Then
                Me.SaldoOperationCompleted = AddressOf Me.OnSaldoOperationCompleted
            End If
            ' Reuses the cached SaldoOperationCompleted callback after the first call.
            Me.InvokeAsync("Saldo", New Object() {Usuario, Pass}, Me.SaldoOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaldoOperationCompleted(ByVal arg As Object)
            ' Without a SaldoCompleted subscriber, the outcome is discarded.
            If (Not (Me.SaldoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaldoCompleted(Me, New SaldoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://pepxsystems.ws/ValidaEstatus", RequestNamespace:="http://pepxsystems.ws/", ResponseNamespace:="http://pepxsystems.ws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ValidaEstatus(ByVal Usuario As String, ByVal Pass As String, ByVal Compania As Integer, ByVal Numero As String, ByVal Referencia As String) As Respuesta
            ' Same arguments as RecargarwRef without Importe. The order Usuario, Pass, Compania,
            ' Numero, Referencia must match the request elements.
            Dim results() As Object = Me.Invoke("ValidaEstatus", New Object() {Usuario, Pass, Compania, Numero, Referencia})
            Return CType(results(0),Respuesta)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ValidaEstatusAsync(ByVal Usuario As String, ByVal Pass As String, ByVal Compania As Integer, ByVal Numero As String, ByVal Referencia As String)
            Me.ValidaEstatusAsync(Usuario, Pass, Compania, Numero, Referencia, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ValidaEstatusAsync(ByVal Usuario As String, ByVal Pass As String, ByVal Compania As Integer, ByVal Numero As String, ByVal Referencia As String, ByVal userState As Object)
            If (Me.ValidaEstatusOperationCompleted Is Nothing) Then
                Me.ValidaEstatusOperationCompleted = AddressOf Me.OnValidaEstatusOperationCompleted
            End If
            ' Returns immediately; the result arrives through ValidaEstatusCompleted.
            Me.InvokeAsync("ValidaEstatus", New Object() {Usuario, Pass, Compania, Numero, Referencia}, Me.ValidaEstatusOperationCompleted, userState)
        End Sub
        
        Private Sub OnValidaEstatusOperationCompleted(ByVal arg As Object)
            ' Raises the event only when a handler is attached.
            If (Not (Me.ValidaEstatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ValidaEstatusCompleted(Me, New ValidaEstatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels the pending call that was started with this same userState object. Its
            ' completion event then reports Cancelled, and reading Result throws.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A Nothing address counts as not local and returns before the Uri constructor, which
            ' would throw on it.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed address makes this constructor throw UriFormatException,
            ' which reaches the proxy constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Both conditions are required: port 1024 or higher, and host name localhost in any
            ' letter case. Localhost on port 8080 gives True. Localhost with no port uses 80 and
            ' gives False. A numeric loopback address gives False because only the name is
            ' compared.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://pepxsystems.ws/")>  _
    Public Class Respuesta
        Inherits Object
        
        ''' <summary>
        ''' Reply of all three operations. The four strings are non-nillable elements, so a missing
        ''' element reads as Nothing and a Nothing value is omitted on write.
        ''' </summary>
        Private mensajeField As String
        
        Private foliocarrierField As String
        
        Private fechaField As String
        
        Private folioventaField As String
        
        ''' <summary>
        ''' Has no Specified flag, so a reply without this element reads as False.
        ''' </summary>
        Private errorField As Boolean
        
        '''<remarks/>
        Public Property mensaje() As String
            Get
                Return Me.mensajeField
            End Get
            Set
                Me.mensajeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property foliocarrier() As String
            Get
                Return Me.foliocarrierField
            End Get
            Set
                Me.foliocarrierField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property fecha() As String
            Get
                Return Me.fechaField
            End Get
            Set
                Me.fechaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property folioventa() As String
            Get
                Return Me.folioventaField
            End Get
            Set
                Me.folioventaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property [error]() As Boolean
            Get
                ' The brackets around the property name escape the VB keyword Error.
                Return Me.errorField
            End Get
            Set
                Me.errorField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Delegate Sub RecargarwRefCompletedEventHandler(ByVal sender As Object, ByVal e As RecargarwRefCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RecargarwRefCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Index 0 holds the Respuesta from RecargarwRef.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Keeps the array until a handler reads Result.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Respuesta
            Get
                ' Throws if the call failed or was cancelled, before any cast.
                Me.RaiseExceptionIfNecessary
                ' Nothing passes through when the service sent no value.
                Return CType(Me.results(0),Respuesta)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Delegate Sub SaldoCompletedEventHandler(ByVal sender As Object, ByVal e As SaldoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SaldoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored as received from the completion callback.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Respuesta
            Get
                ' Same failure guard as the other completion results.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Respuesta)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Delegate Sub ValidaEstatusCompletedEventHandler(ByVal sender As Object, ByVal e As ValidaEstatusCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ValidaEstatusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Stored as received.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Respuesta
            Get
                ' Test e.Error and e.Cancelled first to avoid this exception.
                Me.RaiseExceptionIfNecessary
                ' The cast yields the Respuesta, whose error flag still has to be checked
                ' separately from Error.
                Return CType(Me.results(0),Respuesta)
            End Get
        End Property
    End Class
    
End Namespace
