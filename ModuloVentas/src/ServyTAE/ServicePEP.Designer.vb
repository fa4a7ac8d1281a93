Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServyTAE
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ServicePEPSoap", [Namespace]:="http://pepxsystems.ws/")>  _
    Partial Public Class ServicePEP
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        Private RecargarwRefOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaldoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ValidaEstatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            Me.Url = Global.ModuloVentas.My.MySettings.Default.ModuloVentas_ServyTAE_ServicePEP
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
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event RecargarwRefCompleted As RecargarwRefCompletedEventHandler
        
        Public Event SaldoCompleted As SaldoCompletedEventHandler
        
        Public Event ValidaEstatusCompleted As ValidaEstatusCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://pepxsystems.ws/RecargarwRef", RequestNamespace:="http://pepxsystems.ws/", ResponseNamespace:="http://pepxsystems.ws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RecargarwRef(ByVal Usuario As String, ByVal Pass As String, ByVal Compania As Integer, ByVal Importe As Integer, ByVal Numero As String, ByVal Referencia As String) As Respuesta
            Dim results() As Object = Me.Invoke("RecargarwRef", New Object() {Usuario, Pass, Compania, Importe, Numero, Referencia})
            Return CType(results(0),Respuesta)
        End Function
        
        Public Overloads Sub RecargarwRefAsync(ByVal Usuario As String, ByVal Pass As String, ByVal Compania As Integer, ByVal Importe As Integer, ByVal Numero As String, ByVal Referencia As String)
            Me.RecargarwRefAsync(Usuario, Pass, Compania, Importe, Numero, Referencia, Nothing)
        End Sub
        
        Public Overloads Sub RecargarwRefAsync(ByVal Usuario As String, ByVal Pass As String, ByVal Compania As Integer, ByVal Importe As Integer, ByVal Numero As String, ByVal Referencia As String, ByVal userState As Object)
            If (Me.RecargarwRefOperationCompleted Is Nothing) Then
                Me.RecargarwRefOperationCompleted = AddressOf Me.OnRecargarwRefOperationCompleted
            End If
            Me.InvokeAsync("RecargarwRef", New Object() {Usuario, Pass, Compania, Importe, Numero, Referencia}, Me.RecargarwRefOperationCompleted, userState)
        End Sub
        
        Private Sub OnRecargarwRefOperationCompleted(ByVal arg As Object)
            If (Not (Me.RecargarwRefCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RecargarwRefCompleted(Me, New RecargarwRefCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://pepxsystems.ws/Saldo", RequestNamespace:="http://pepxsystems.ws/", ResponseNamespace:="http://pepxsystems.ws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Saldo(ByVal Usuario As String, ByVal Pass As String) As Respuesta
            Dim results() As Object = Me.Invoke("Saldo", New Object() {Usuario, Pass})
            Return CType(results(0),Respuesta)
        End Function
        
        Public Overloads Sub SaldoAsync(ByVal Usuario As String, ByVal Pass As String)
            Me.SaldoAsync(Usuario, Pass, Nothing)
        End Sub
        
        Public Overloads Sub SaldoAsync(ByVal Usuario As String, ByVal Pass As String, ByVal userState As Object)
            If (Me.SaldoOperationCompleted Is Nothing) Then
                Me.SaldoOperationCompleted = AddressOf Me.OnSaldoOperationCompleted
            End If
            Me.InvokeAsync("Saldo", New Object() {Usuario, Pass}, Me.SaldoOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaldoOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaldoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaldoCompleted(Me, New SaldoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://pepxsystems.ws/ValidaEstatus", RequestNamespace:="http://pepxsystems.ws/", ResponseNamespace:="http://pepxsystems.ws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ValidaEstatus(ByVal Usuario As String, ByVal Pass As String, ByVal Compania As Integer, ByVal Numero As String, ByVal Referencia As String) As Respuesta
            Dim results() As Object = Me.Invoke("ValidaEstatus", New Object() {Usuario, Pass, Compania, Numero, Referencia})
            Return CType(results(0),Respuesta)
        End Function
        
        Public Overloads Sub ValidaEstatusAsync(ByVal Usuario As String, ByVal Pass As String, ByVal Compania As Integer, ByVal Numero As String, ByVal Referencia As String)
            Me.ValidaEstatusAsync(Usuario, Pass, Compania, Numero, Referencia, Nothing)
        End Sub
        
        Public Overloads Sub ValidaEstatusAsync(ByVal Usuario As String, ByVal Pass As String, ByVal Compania As Integer, ByVal Numero As String, ByVal Referencia As String, ByVal userState As Object)
            If (Me.ValidaEstatusOperationCompleted Is Nothing) Then
                Me.ValidaEstatusOperationCompleted = AddressOf Me.OnValidaEstatusOperationCompleted
            End If
            Me.InvokeAsync("ValidaEstatus", New Object() {Usuario, Pass, Compania, Numero, Referencia}, Me.ValidaEstatusOperationCompleted, userState)
        End Sub
        
        Private Sub OnValidaEstatusOperationCompleted(ByVal arg As Object)
            If (Not (Me.ValidaEstatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ValidaEstatusCompleted(Me, New ValidaEstatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        Public Shadows Sub CancelAsync(ByVal userState As Object)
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
    
End Namespace
