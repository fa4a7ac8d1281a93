' Exposes three SOAP operations of the ServiceVYB endpoint, RecargarwRef, Saldo and ValidaEstatus,
' through a client built on SoapHttpClientProtocol, each as a blocking call and as an event-based
' asynchronous call. The blocking path goes through Invoke and casts the first returned element to
' Respuesta. The asynchronous path goes through InvokeAsync with a lazily created callback that
' turns the base completion data into a typed event. Url and UseDefaultCredentials are shadowed so
' that default credentials switched on automatically for a localhost endpoint are switched off
' again when the URL moves elsewhere, unless the caller set them explicitly.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols

Namespace Digital3V
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ServiceVYBSoap", [Namespace]:="http://vybxsystems.ws/")>  _
    Partial Public Class ServiceVYB
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each completion delegate starts as Nothing, is created on the first asynchronous call of
        ''' its operation, and is reused for every later call.
        ''' </summary>
        Private RecargarwRefOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaldoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ValidaEstatusOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This flag is True once the credential setting counts as decided, either by the caller or
        ''' by the constructor for a non-local URL. While it is True, the Url setter leaves
        ''' credentials alone.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' The endpoint comes from application settings, and assigning through Me.Url runs the
            ' shadowed setter below.
            Me.Url = My.MySettings.Default.BelvoVio_Digital3V_DigitalTAE
            ' A URL counts as local only with host localhost on port 1024 or higher. In that case
            ' the process's default credentials are switched on while the flag stays False,
            ' marking them as automatic.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local endpoint keeps the base default for credentials and marks the
                ' setting as decided, so later Url changes never touch it.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Credentials are reset only when all three conditions hold: the old URL was
                ' local, the credentials were set automatically, and the new URL is not local. For
                ' example, after constructing with localhost on port 8080, setting a remote host
                ' turns UseDefaultCredentials back to False, while setting localhost on port 9090
                ' keeps it True.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes MyBase directly, so the explicit flag stays False.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The old URL has to be tested before this assignment, because the condition
                ' compares it with the new value.
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any assignment, even of the current value, marks the setting as explicit, and
                ' from then on Url changes no longer reset it.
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
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://vybxsystems.ws/RecargarwRef", RequestNamespace:="http://vybxsystems.ws/", ResponseNamespace:="http://vybxsystems.ws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RecargarwRef(ByVal Usuario As String, ByVal Pass As String, ByVal Compania As Integer, ByVal Importe As Integer, ByVal Numero As String, ByVal Referencia As String) As Respuesta
            ' Blocks the calling thread until the reply arrives. The array must list the arguments
            ' in the same order as this method's parameters, which Invoke reads to build the
            ' request.
            Dim results() As Object = Me.Invoke("RecargarwRef", New Object() {Usuario, Pass, Compania, Importe, Numero, Referencia})
            ' The reply carries one value; CType lets Nothing through.
            Return CType(results(0),Respuesta)
        End Function
        
        '''<remarks/>
        Public Overloads Sub RecargarwRefAsync(ByVal Usuario As String, ByVal Pass As String, ByVal Compania As Integer, ByVal Importe As Integer, ByVal Numero As String, ByVal Referencia As String)
            ' Passes Nothing as userState, so concurrent calls made through this overload cannot
            ' be told apart by their state.
            Me.RecargarwRefAsync(Usuario, Pass, Compania, Importe, Numero, Referencia, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub RecargarwRefAsync(ByVal Usuario As String, ByVal Pass As String, ByVal Compania As Integer, ByVal Importe As Integer, ByVal Numero As String, ByVal Referencia As String, ByVal userState As Object)
            ' Created lazily once and then shared by every RecargarwRefAsync call on this
            ' instance.
            If (Me.RecargarwRefOperationCompleted Is Nothing) Then
                Me.RecargarwRefOperationCompleted = AddressOf Me.OnRecargarwRefOperationCompleted
            End If
            ' Returns at once. The callback is later posted through the synchronization context
            ' that was current when the call started, so in a UI application the event arrives on
            ' the UI thread.
            Me.InvokeAsync("RecargarwRef", New Object() {Usuario, Pass, Compania, Importe, Numero, Referencia}, Me.RecargarwRefOperationCompleted, userState)
        End Sub
        
        Private Sub OnRecargarwRefOperationCompleted(ByVal arg As Object)
            ' RecargarwRefCompletedEvent is the backing delegate VB creates for the event; with no
            ' handler attached, the completion is dropped without building arguments.
            If (Not (Me.RecargarwRefCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are handed over untouched.
                RaiseEvent RecargarwRefCompleted(Me, New RecargarwRefCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://vybxsystems.ws/Saldo", RequestNamespace:="http://vybxsystems.ws/", ResponseNamespace:="http://vybxsystems.ws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Saldo(ByVal Usuario As String, ByVal Pass As String) As Respuesta
            ' Blocking call with two arguments, listed in the same order as this method's
            ' parameters.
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
            ' Shares one lazily created callback per instance, like the other asynchronous
            ' operations.
            Me.InvokeAsync("Saldo", New Object() {Usuario, Pass}, Me.SaldoOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaldoOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the completion is discarded.
            If (Not (Me.SaldoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaldoCompleted(Me, New SaldoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://vybxsystems.ws/ValidaEstatus", RequestNamespace:="http://vybxsystems.ws/", ResponseNamespace:="http://vybxsystems.ws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ValidaEstatus(ByVal Usuario As String, ByVal Pass As String, ByVal Compania As Integer, ByVal Numero As String, ByVal Referencia As String) As Respuesta
            ' Same call shape as RecargarwRef without the amount argument, and it blocks until the
            ' reply arrives.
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
            ' The array order must match the parameter order of ValidaEstatus.
            Me.InvokeAsync("ValidaEstatus", New Object() {Usuario, Pass, Compania, Numero, Referencia}, Me.ValidaEstatusOperationCompleted, userState)
        End Sub
        
        Private Sub OnValidaEstatusOperationCompleted(ByVal arg As Object)
            ' A completion with no subscriber raises nothing.
            If (Not (Me.ValidaEstatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ValidaEstatusCompleted(Me, New ValidaEstatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' The base CancelAsync is not public on this class, so it is shadowed to let callers
            ' cancel the pending call started with the matching userState.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing or an empty string counts as not local, which keeps such values away from
            ' New Uri below.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed URL makes this constructor throw UriFormatException, which
            ' propagates out of the class constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' A port below 1024, including the default 80 when the URL gives no port, never counts
            ' as local; the host comparison ignores case.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
End Namespace
