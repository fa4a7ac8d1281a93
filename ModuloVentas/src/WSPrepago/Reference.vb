' Exposes a remote SOAP service with one operation through the client proxy wsTransactions:
' wsTransaction sends the xmlVenta text as a single string and returns the service's reply as a
' string. The blocking form returns the reply directly. wsTransactionAsync delivers it through the
' wsTransactionCompleted event, wrapped in wsTransactionCompletedEventArgs. The endpoint is read
' from application settings, and the Url and UseDefaultCredentials properties share a private flag
' so default credentials enabled for a local endpoint are dropped when the proxy moves to a
' non-local one.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols

Namespace WSPrepago

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Web.Services.WebServiceBindingAttribute(Name:="wsTransactionsSoap", [Namespace]:="http://tempuri.org/")> _
    Public Class wsTransactions
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        Private wsTransactionOperationCompleted As System.Threading.SendOrPostCallback

        Private useDefaultCredentialsSetExplicitly As Boolean

        Public Sub New()
            MyBase.New()
            ' The setting is copied into Url once; changing it later affects only proxies created
            ' afterwards.
            Me.Url = My.MySettings.Default.ModuloVentas_WSPrepago_wsTransactions
            If (Me.IsLocalFileSystemWebService(Me.Url) = True) Then
                ' The next line must follow this one: the property setter marks the choice as
                ' explicit, and resetting the flag afterwards leaves the Url setter free to undo
                ' it.
                Me.UseDefaultCredentials = True
                Me.useDefaultCredentialsSetExplicitly = False
            Else
                Me.useDefaultCredentialsSetExplicitly = True
            End If
        End Sub

        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set(value As String)
                ' Credentials are turned off only when moving from a local address to a non-local
                ' one with no explicit choice made; every other change keeps the current setting.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = True) _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = False)) _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = False)) Then
                    MyBase.UseDefaultCredentials = False
                End If
                MyBase.Url = value
            End Set
        End Property

        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set(value As Boolean)
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = True
            End Set
        End Property

        Public Event wsTransactionCompleted As wsTransactionCompletedEventHandler

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/wsTransaction", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function wsTransaction(ByVal xmlVenta As String) As String
            Dim results() As Object = Me.Invoke("wsTransaction", New Object() {xmlVenta})
            ' Invoke throws faults and transport errors, so a value reaching this line is the
            ' service's answer text.
            Return CType(results(0), String)
        End Function

        Public Overloads Sub wsTransactionAsync(ByVal xmlVenta As String)
            Me.wsTransactionAsync(xmlVenta, Nothing)
        End Sub

        Public Overloads Sub wsTransactionAsync(ByVal xmlVenta As String, ByVal userState As Object)
            If (Me.wsTransactionOperationCompleted Is Nothing) Then
                ' Built on the first asynchronous call and reused afterwards.
                Me.wsTransactionOperationCompleted = AddressOf Me.OnwsTransactionOperationCompleted
            End If
            Me.InvokeAsync("wsTransaction", New Object() {xmlVenta}, Me.wsTransactionOperationCompleted, userState)
        End Sub

        Private Sub OnwsTransactionOperationCompleted(ByVal arg As Object)
            ' When nothing is subscribed to wsTransactionCompleted, the reply and any error are
            ' discarded.
            If (Not (Me.wsTransactionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent wsTransactionCompleted(Me, New wsTransactionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing) _
                        OrElse (url Is String.Empty)) Then
                Return False
            End If
            ' A malformed or relative address throws UriFormatException, which surfaces from the
            ' constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Example: localhost on port 8080 counts as local; localhost on the default http port
            ' 80, or any other host, does not.
            If ((wsUri.Port >= 1024) _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return True
            End If
            Return False
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")> _
    Public Delegate Sub wsTransactionCompletedEventHandler(ByVal sender As Object, ByVal e As wsTransactionCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class wsTransactionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                ' Throws the stored exception when the call failed or was cancelled, so handlers
                ' should test Error and Cancelled before reading Result.
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String)
            End Get
        End Property
    End Class
End Namespace
