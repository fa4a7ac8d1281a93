' Provides a SOAP client for a remote validation service with three operations, each callable
' synchronously or asynchronously. A synchronous call sends its arguments with Invoke and casts
' the first result. An async call goes through InvokeAsync with a cached callback delegate, and
' that callback raises a typed Completed event whose args class rethrows errors when Result is
' read. The endpoint comes from application settings. Url, UseDefaultCredentials and a private
' flag cooperate so that default credentials turned on automatically for a local endpoint are
' turned off again on moving to a remote one, unless the caller set them explicitly.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ValidacionPAX
    
    ''' <summary>
    ''' The binding namespace and the per-method SOAP actions below have to match the service
    ''' description, or the server will not recognise the requests.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="wcfValidaASMXSoap", [Namespace]:="https://test.paxfacturacion.com.mx:454"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Object()))>  _
    Public Class wcfValidaASMX
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' The completion delegates are created lazily on the first async call to each operation
        ''' and then reused for every later call.
        ''' </summary>
        Private fnValidaXMLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private fnValidaCFDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private fnValidarPAX001OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Set to True once the caller, or the constructor for a remote URL, has taken charge of
        ''' UseDefaultCredentials. While it stays False, the Url setter may clear the credentials
        ''' that were enabled automatically.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' The URL is assigned through the shadowing Url property, so its setter logic runs.
            ' That logic only acts when the previous URL was local.
            Me.Url = My.MySettings.Default.SyteTia_ValidacionPAX_wcfValidaASMX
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
                ' The credentials are cleared only when all three conditions hold: the old URL is
                ' local, nobody set the credentials explicitly, and the new URL is not local.
                ' Moving from localhost:8080 to a remote host therefore drops default credentials,
                ' while localhost to localhost keeps them.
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
                ' Any direct assignment, True or False, counts as explicit, so after it the Url
                ' setter never overrides the caller's choice.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event fnValidaXMLCompleted As fnValidaXMLCompletedEventHandler
        
        '''<remarks/>
        Public Event fnValidaCFDCompleted As fnValidaCFDCompletedEventHandler
        
        '''<remarks/>
        Public Event fnValidarPAX001Completed As fnValidarPAX001CompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://test.paxfacturacion.com.mx:454/fnValidaXML", RequestNamespace:="https://test.paxfacturacion.com.mx:454", ResponseNamespace:="https://test.paxfacturacion.com.mx:454", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function fnValidaXML(ByVal psComprobante As String, ByVal sNombre As String, ByVal sContraseña As String, ByVal sVersion As String) As String
            ' The array order must match the service's parameter order. The first element of the
            ' results is the operation's return value.
            Dim results() As Object = Me.Invoke("fnValidaXML", New Object() {psComprobante, sNombre, sContraseña, sVersion})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub fnValidaXMLAsync(ByVal psComprobante As String, ByVal sNombre As String, ByVal sContraseña As String, ByVal sVersion As String)
            Me.fnValidaXMLAsync(psComprobante, sNombre, sContraseña, sVersion, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub fnValidaXMLAsync(ByVal psComprobante As String, ByVal sNombre As String, ByVal sContraseña As String, ByVal sVersion As String, ByVal userState As Object)
            ' Reusing one delegate avoids allocating a new one on every call. It is safe to reuse
            ' because the operation is identified by the method name passed to InvokeAsync.
            If (Me.fnValidaXMLOperationCompleted Is Nothing) Then
                Me.fnValidaXMLOperationCompleted = AddressOf Me.OnfnValidaXMLOperationCompleted
            End If
            ' Returns right away. The delegate runs when the call finishes, with userState telling
            ' concurrent calls apart.
            Me.InvokeAsync("fnValidaXML", New Object() {psComprobante, sNombre, sContraseña, sVersion}, Me.fnValidaXMLOperationCompleted, userState)
        End Sub
        
        Private Sub OnfnValidaXMLOperationCompleted(ByVal arg As Object)
            ' fnValidaXMLCompletedEvent is the implicit backing field VB declares for the event.
            ' When no handler is attached it is Nothing and nothing is raised.
            If (Not (Me.fnValidaXMLCompletedEvent) Is Nothing) Then
                ' The callback always receives InvokeCompletedEventArgs, whose Results, Error,
                ' Cancelled and UserState are copied into the typed args.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent fnValidaXMLCompleted(Me, New fnValidaXMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://test.paxfacturacion.com.mx:454/fnValidaCFD", RequestNamespace:="https://test.paxfacturacion.com.mx:454", ResponseNamespace:="https://test.paxfacturacion.com.mx:454", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function fnValidaCFD(ByVal psComprobante As String, ByVal sNombre As String, ByVal sContraseña As String, ByVal sVersion As String) As String
            ' Same request shape as fnValidaXML: comprobante, user name, password and version,
            ' with a string result.
            Dim results() As Object = Me.Invoke("fnValidaCFD", New Object() {psComprobante, sNombre, sContraseña, sVersion})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub fnValidaCFDAsync(ByVal psComprobante As String, ByVal sNombre As String, ByVal sContraseña As String, ByVal sVersion As String)
            Me.fnValidaCFDAsync(psComprobante, sNombre, sContraseña, sVersion, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub fnValidaCFDAsync(ByVal psComprobante As String, ByVal sNombre As String, ByVal sContraseña As String, ByVal sVersion As String, ByVal userState As Object)
            If (Me.fnValidaCFDOperationCompleted Is Nothing) Then
                Me.fnValidaCFDOperationCompleted = AddressOf Me.OnfnValidaCFDOperationCompleted
            End If
            ' Same lazy-delegate and async pattern as fnValidaXMLAsync, applied to fnValidaCFD.
            Me.InvokeAsync("fnValidaCFD", New Object() {psComprobante, sNombre, sContraseña, sVersion}, Me.fnValidaCFDOperationCompleted, userState)
        End Sub
        
        Private Sub OnfnValidaCFDOperationCompleted(ByVal arg As Object)
            If (Not (Me.fnValidaCFDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent fnValidaCFDCompleted(Me, New fnValidaCFDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://test.paxfacturacion.com.mx:454/fnValidarPAX001", RequestNamespace:="https://test.paxfacturacion.com.mx:454", ResponseNamespace:="https://test.paxfacturacion.com.mx:454", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function fnValidarPAX001(ByVal psComprobante As String, ByVal sNombre As String, ByVal sContraseña As String) As Object()
            ' Unlike the other two operations, this one takes no version argument, and its result
            ' is cast to an Object array rather than a string.
            Dim results() As Object = Me.Invoke("fnValidarPAX001", New Object() {psComprobante, sNombre, sContraseña})
            Return CType(results(0),Object())
        End Function
        
        '''<remarks/>
        Public Overloads Sub fnValidarPAX001Async(ByVal psComprobante As String, ByVal sNombre As String, ByVal sContraseña As String)
            Me.fnValidarPAX001Async(psComprobante, sNombre, sContraseña, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub fnValidarPAX001Async(ByVal psComprobante As String, ByVal sNombre As String, ByVal sContraseña As String, ByVal userState As Object)
            If (Me.fnValidarPAX001OperationCompleted Is Nothing) Then
                Me.fnValidarPAX001OperationCompleted = AddressOf Me.OnfnValidarPAX001OperationCompleted
            End If
            ' Passes three arguments, matching the three-parameter synchronous call.
            Me.InvokeAsync("fnValidarPAX001", New Object() {psComprobante, sNombre, sContraseña}, Me.fnValidarPAX001OperationCompleted, userState)
        End Sub
        
        Private Sub OnfnValidarPAX001OperationCompleted(ByVal arg As Object)
            If (Not (Me.fnValidarPAX001CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent fnValidarPAX001Completed(Me, New fnValidarPAX001CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Forwards to the base class, which cancels only the pending call started with the
            ' same userState object.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' The Uri constructor throws for relative or malformed text, so a bad URL fails here
            ' rather than returning False.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class fnValidaXMLCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the results exactly as InvokeCompletedEventArgs delivered them; only the first
        ''' element is read.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' RaiseExceptionIfNecessary throws InvalidOperationException if the call was
                ' cancelled, or TargetInvocationException wrapping the error if it failed. Only
                ' then is results(0) read, because it is not valid in those cases.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class fnValidaCFDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Same guard as in fnValidaXMLCompletedEventArgs: reading Result after a failed or
                ' cancelled call throws instead of returning a value.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class fnValidarPAX001CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Object()
            Get
                ' The same guard applies here, and the value is then cast to an Object array to
                ' match fnValidarPAX001's synchronous return type.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Object())
            End Get
        End Property
    End Class
    
End Namespace
