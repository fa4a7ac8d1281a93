Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Digital3V
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ServiceVYBSoap", [Namespace]:="http://vybxsystems.ws/")>  _
    Partial Public Class ServiceVYB
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        Private RecargarwRefOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaldoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ValidaEstatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            Me.Url = Global.ModuloVentas.My.MySettings.Default.ModuloVentas_Digital3V_ServiceVYB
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
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://vybxsystems.ws/RecargarwRef", RequestNamespace:="http://vybxsystems.ws/", ResponseNamespace:="http://vybxsystems.ws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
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
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://vybxsystems.ws/Saldo", RequestNamespace:="http://vybxsystems.ws/", ResponseNamespace:="http://vybxsystems.ws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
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
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://vybxsystems.ws/ValidaEstatus", RequestNamespace:="http://vybxsystems.ws/", ResponseNamespace:="http://vybxsystems.ws/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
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
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://vybxsystems.ws/")>  _
    Partial Public Class Respuesta
        
        Private mensajeField As String
        
        Private foliocarrierField As String
        
        Private fechaField As String
        
        Private folioventaField As String
        
        Private errorField As Boolean
        
        Public Property mensaje() As String
            Get
                Return Me.mensajeField
            End Get
            Set
                Me.mensajeField = value
            End Set
        End Property
        
        Public Property foliocarrier() As String
            Get
                Return Me.foliocarrierField
            End Get
            Set
                Me.foliocarrierField = value
            End Set
        End Property
        
        Public Property fecha() As String
            Get
                Return Me.fechaField
            End Get
            Set
                Me.fechaField = value
            End Set
        End Property
        
        Public Property folioventa() As String
            Get
                Return Me.folioventaField
            End Get
            Set
                Me.folioventaField = value
            End Set
        End Property
        
        Public Property [error]() As Boolean
            Get
                Return Me.errorField
            End Get
            Set
                Me.errorField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub RecargarwRefCompletedEventHandler(ByVal sender As Object, ByVal e As RecargarwRefCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class RecargarwRefCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Respuesta
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Respuesta)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub SaldoCompletedEventHandler(ByVal sender As Object, ByVal e As SaldoCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class SaldoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Respuesta
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Respuesta)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub ValidaEstatusCompletedEventHandler(ByVal sender As Object, ByVal e As ValidaEstatusCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ValidaEstatusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Respuesta
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Respuesta)
            End Get
        End Property
    End Class
    
End Namespace
