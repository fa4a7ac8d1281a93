' A SOAP client for a pharmacy service that takes a folio string and returns a DataSet, callable
' synchronously or through the event-based asynchronous pattern. The constructor reads the
' endpoint from application settings and turns on default credentials for a localhost endpoint.
' The shadowed Url and UseDefaultCredentials properties then turn those credentials back off if
' the Url later moves to a non-local host, unless they were set explicitly. pharmacyAsync starts
' the call with a cached callback, which wraps the outcome in pharmacyCompletedEventArgs and
' raises pharmacyCompleted.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace RecetasMediredWS
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="PharmacySoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class Pharmacy
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Created on the first pharmacyAsync call and reused afterward; InvokeAsync calls it once
        ''' the request finishes.
        ''' </summary>
        Private pharmacyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Once True, the credential choice is fixed and Url changes no longer touch it; while
        ''' False, the Url setter may turn default credentials off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.BelvoVio_RecetasMediredWS_Pharmacy
            ' For example, a settings Url of localhost port 8080 gets default credentials with the
            ' flag left False, so a later move to a remote host can undo them. A remote or
            ' low-port Url marks the choice as fixed and leaves credentials unchanged.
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
                ' All three conditions must hold. Moving from localhost:8080 to a remote host
                ' clears default credentials; moving between two local ports keeps them; any Url
                ' change after an explicit credential assignment leaves them alone.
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
                ' Any explicit assignment, even False, pins the choice so later Url changes cannot
                ' override it.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event pharmacyCompleted As pharmacyCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/pharmacy", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pharmacy(ByVal folio As String) As System.Data.DataSet
            ' Invoke wraps folio in the request, blocks until the response arrives and throws on a
            ' SOAP fault; the DataSet is the first element of the returned array.
            Dim results() As Object = Me.Invoke("pharmacy", New Object() {folio})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub pharmacyAsync(ByVal folio As String)
            Me.pharmacyAsync(folio, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub pharmacyAsync(ByVal folio As String, ByVal userState As Object)
            ' The delegate is cached so repeated asynchronous calls share one callback instance.
            If (Me.pharmacyOperationCompleted Is Nothing) Then
                Me.pharmacyOperationCompleted = AddressOf Me.OnpharmacyOperationCompleted
            End If
            Me.InvokeAsync("pharmacy", New Object() {folio}, Me.pharmacyOperationCompleted, userState)
        End Sub
        
        Private Sub OnpharmacyOperationCompleted(ByVal arg As Object)
            ' When no handler is attached, the completion is dropped without a trace, so callers
            ' must subscribe before starting the call.
            If (Not (Me.pharmacyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, error, cancellation and userState are handed on unchanged; any failure
                ' stays hidden until the handler reads Result.
                RaiseEvent pharmacyCompleted(Me, New pharmacyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels the pending call that was started with the same userState object.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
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
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Class pharmacyCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The results array is stored as received; the DataSet is expected at index 0.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' An error or cancellation is rethrown here, so a handler that reads Result does
                ' not need to check Error or Cancelled first.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
End Namespace
