' Exposes a remote SOAP service with four operations through the client proxy PxUniversal,
' together with the field record and completion types it uses. Info, Ejecuta and Reversa each send
' an array of cCampo and get an array of cCampo back, while Test sends nothing. Every operation
' has a blocking form and an Async form, and the Async form delivers its reply through a matching
' Completed event. The endpoint comes from application settings at construction. The Url and
' UseDefaultCredentials properties share a private flag, so default credentials switched on for a
' local endpoint are switched off again when the proxy moves elsewhere.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WSDatalogic

    ''' <summary>
    ''' The binding name and namespace tie these methods to the service contract; XmlInclude
    ''' registers the cCampo array type with the serializer so field arrays can be written and read.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Web.Services.WebServiceBindingAttribute(Name:="PxUniversalSoap", [Namespace]:="http://www.pagoexpress.com.mx/pxUniversal"), _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(cCampo()))> _
    Public Class PxUniversal
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Each operation's callback delegate is created on its first Async call and reused
        ''' afterwards.
        ''' </summary>
        Private InfoOperationCompleted As System.Threading.SendOrPostCallback

        Private EjecutaOperationCompleted As System.Threading.SendOrPostCallback

        Private ReversaOperationCompleted As System.Threading.SendOrPostCallback

        Private TestOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Becomes True once a caller, or the constructor for a non-local endpoint, has settled the
        ''' credential choice; while it is False, the Url setter may turn default credentials off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        Public Sub New()
            MyBase.New()
            ' Assigning through the shadowed Url property runs its setter, which checks both the
            ' old and the new address with IsLocalFileSystemWebService.
            Me.Url = My.MySettings.Default.ModuloVentas_WSDatalogic_PxUniversal
            If (Me.IsLocalFileSystemWebService(Me.Url) = True) Then
                ' Setting UseDefaultCredentials through the shadowed property also sets the flag
                ' to True, so the next line must come after it to reset the flag; swapping the two
                ' would leave the flag True and stop the Url setter from ever undoing this.
                Me.UseDefaultCredentials = True
                Me.useDefaultCredentialsSetExplicitly = False
            Else
                ' For a remote endpoint the choice counts as already made, so later Url changes
                ' never alter the credential setting.
                Me.useDefaultCredentialsSetExplicitly = True
            End If
        End Sub

        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set(value As String)
                ' Default credentials are dropped in one case only: the current address is local,
                ' nobody set credentials explicitly, and the new address is not local. Example:
                ' moving from localhost on port 8080 to a remote host clears them, but moving from
                ' localhost 8080 to localhost 9090 leaves them on.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = True) _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = False)) _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = False)) Then
                    MyBase.UseDefaultCredentials = False
                End If
                ' The base address is updated after the check because the check reads the old
                ' value from MyBase.Url.
                MyBase.Url = value
            End Set
        End Property

        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set(value As Boolean)
                ' Any explicit assignment, True or False, protects the credential choice from
                ' later changes by the Url setter.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = True
            End Set
        End Property

        ''' <summary>
        ''' Raised only when an InfoAsync call finishes; the blocking Info method never raises it.
        ''' </summary>
        Public Event InfoCompleted As InfoCompletedEventHandler

        Public Event EjecutaCompleted As EjecutaCompletedEventHandler

        Public Event ReversaCompleted As ReversaCompletedEventHandler

        Public Event TestCompleted As TestCompletedEventHandler

        ''' <summary>
        ''' Uses the wrapped document/literal style: the request is a single element named after the
        ''' operation that contains the parameters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pagoexpress.com.mx/pxUniversal/Info", RequestNamespace:="http://www.pagoexpress.com.mx/pxUniversal", ResponseNamespace:="http://www.pagoexpress.com.mx/pxUniversal", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Info(ByVal cArrayCampos() As cCampo) As cCampo()
            ' The order of the parameter array must match the operation's parameters; the first
            ' element of the reply holds the returned array.
            Dim results() As Object = Me.Invoke("Info", New Object() {cArrayCampos})
            ' Invoke throws SOAP faults and transport errors, so reaching this cast means the
            ' service answered.
            Return CType(results(0), cCampo())
        End Function

        Public Overloads Sub InfoAsync(ByVal cArrayCampos() As cCampo)
            ' Passing Nothing as userState means this call cannot be told apart from others in the
            ' Completed handler or singled out by CancelAsync.
            Me.InfoAsync(cArrayCampos, Nothing)
        End Sub

        Public Overloads Sub InfoAsync(ByVal cArrayCampos() As cCampo, ByVal userState As Object)
            ' The callback is built once and reused for every later InfoAsync call on this proxy.
            If (Me.InfoOperationCompleted Is Nothing) Then
                Me.InfoOperationCompleted = AddressOf Me.OnInfoOperationCompleted
            End If
            ' Returns at once; the reply, error or cancellation reaches OnInfoOperationCompleted
            ' later, along with the userState passed here.
            Me.InvokeAsync("Info", New Object() {cArrayCampos}, Me.InfoOperationCompleted, userState)
        End Sub

        Private Sub OnInfoOperationCompleted(ByVal arg As Object)
            ' InfoCompletedEvent is the hidden backing field that Visual Basic creates for the
            ' event; when nobody has subscribed, the outcome, including any error, is discarded
            ' silently.
            If (Not (Me.InfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Moves the raw results, error, cancel flag and user state into the typed
                ' arguments, whose Result property rethrows failures.
                RaiseEvent InfoCompleted(Me, New InfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pagoexpress.com.mx/pxUniversal/Ejecuta", RequestNamespace:="http://www.pagoexpress.com.mx/pxUniversal", ResponseNamespace:="http://www.pagoexpress.com.mx/pxUniversal", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Ejecuta(ByVal cArrayCampos() As cCampo) As cCampo()
            Dim results() As Object = Me.Invoke("Ejecuta", New Object() {cArrayCampos})
            Return CType(results(0), cCampo())
        End Function

        Public Overloads Sub EjecutaAsync(ByVal cArrayCampos() As cCampo)
            Me.EjecutaAsync(cArrayCampos, Nothing)
        End Sub

        Public Overloads Sub EjecutaAsync(ByVal cArrayCampos() As cCampo, ByVal userState As Object)
            If (Me.EjecutaOperationCompleted Is Nothing) Then
                Me.EjecutaOperationCompleted = AddressOf Me.OnEjecutaOperationCompleted
            End If
            Me.InvokeAsync("Ejecuta", New Object() {cArrayCampos}, Me.EjecutaOperationCompleted, userState)
        End Sub

        Private Sub OnEjecutaOperationCompleted(ByVal arg As Object)
            ' As with Info, the outcome is dropped when no handler is attached to
            ' EjecutaCompleted.
            If (Not (Me.EjecutaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EjecutaCompleted(Me, New EjecutaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pagoexpress.com.mx/pxUniversal/Reversa", RequestNamespace:="http://www.pagoexpress.com.mx/pxUniversal", ResponseNamespace:="http://www.pagoexpress.com.mx/pxUniversal", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Reversa(ByVal cArrayCampos() As cCampo) As cCampo()
            ' Reversa has the same contract as Info and Ejecuta: a cCampo array in, a cCampo array
            ' out.
            Dim results() As Object = Me.Invoke("Reversa", New Object() {cArrayCampos})
            Return CType(results(0), cCampo())
        End Function

        Public Overloads Sub ReversaAsync(ByVal cArrayCampos() As cCampo)
            Me.ReversaAsync(cArrayCampos, Nothing)
        End Sub

        Public Overloads Sub ReversaAsync(ByVal cArrayCampos() As cCampo, ByVal userState As Object)
            If (Me.ReversaOperationCompleted Is Nothing) Then
                Me.ReversaOperationCompleted = AddressOf Me.OnReversaOperationCompleted
            End If
            Me.InvokeAsync("Reversa", New Object() {cArrayCampos}, Me.ReversaOperationCompleted, userState)
        End Sub

        Private Sub OnReversaOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReversaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ReversaCompleted(Me, New ReversaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.pagoexpress.com.mx/pxUniversal/Test", RequestNamespace:="http://www.pagoexpress.com.mx/pxUniversal", ResponseNamespace:="http://www.pagoexpress.com.mx/pxUniversal", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function Test() As cCampo()
            ' New Object(-1) {} is a zero-length array because its upper bound is -1, so Test
            ' sends no parameters.
            Dim results() As Object = Me.Invoke("Test", New Object(-1) {})
            Return CType(results(0), cCampo())
        End Function

        Public Overloads Sub TestAsync()
            Me.TestAsync(Nothing)
        End Sub

        Public Overloads Sub TestAsync(ByVal userState As Object)
            If (Me.TestOperationCompleted Is Nothing) Then
                Me.TestOperationCompleted = AddressOf Me.OnTestOperationCompleted
            End If
            Me.InvokeAsync("Test", New Object(-1) {}, Me.TestOperationCompleted, userState)
        End Sub

        Private Sub OnTestOperationCompleted(ByVal arg As Object)
            If (Not (Me.TestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TestCompleted(Me, New TestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Forwards to the base class, which cancels the pending call registered under that
        ''' userState; a cancelled call reaches its Completed handler with Cancelled set, and
        ''' reading Result then throws.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        ''' <summary>
        ''' Decides whether an address points at a local server: True only for host localhost,
        ''' compared without regard to case, on port 1024 or above. Example: localhost on port 8080
        ''' gives True, localhost with no port uses 80 for http and gives False, and any other host
        ''' gives False.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing) _
                        OrElse (url Is String.Empty)) Then
                ' A missing address counts as not local and never reaches the Uri constructor.
                Return False
            End If
            ' A relative or malformed address throws UriFormatException here, and the exception
            ' propagates out of the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024) _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return True
            End If
            Return False
        End Function
    End Class

    ''' <summary>
    ''' Members are written to XML by name, so renaming one changes the text sent to the service.
    ''' </summary>
    <System.Serializable(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.pagoexpress.com.mx/pxUniversal"), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420")> _
    Public Enum eTipo

        AN = 0

        NE = 1

        NM = 2

        FD = 3

        HR = 4

        ND = 5
    End Enum

    ''' <summary>
    ''' One field exchanged with the service; arrays of these form every request and reply of
    ''' PxUniversal.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420"), _
     System.Serializable(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.pagoexpress.com.mx/pxUniversal")> _
    Public Class cCampo

        Private sCampoField As String

        ''' <summary>
        ''' Because the type is eTipo, the XML carries the member name rather than its number.
        ''' </summary>
        Private iTipoField As eTipo

        Private iLongitudField As Integer

        Private iClaseField As Integer

        ''' <summary>
        ''' Declared as Object, so the serializer records the value's runtime type in the XML and
        ''' reads back whatever type the reply declares; callers must check the actual type before
        ''' casting.
        ''' </summary>
        Private sValorField As Object

        Private bEncriptadoField As Boolean

        Public Property sCampo() As String
            Get
                Return Me.sCampoField
            End Get
            Set(value As String)
                Me.sCampoField = value
            End Set
        End Property

        Public Property iTipo() As eTipo
            Get
                Return Me.iTipoField
            End Get
            Set(value As eTipo)
                Me.iTipoField = value
            End Set
        End Property

        Public Property iLongitud() As Integer
            Get
                Return Me.iLongitudField
            End Get
            Set(value As Integer)
                Me.iLongitudField = value
            End Set
        End Property

        Public Property iClase() As Integer
            Get
                Return Me.iClaseField
            End Get
            Set(value As Integer)
                Me.iClaseField = value
            End Set
        End Property

        Public Property sValor() As Object
            Get
                Return Me.sValorField
            End Get
            Set(value As Object)
                Me.sValorField = value
            End Set
        End Property

        Public Property bEncriptado() As Boolean
            Get
                Return Me.bEncriptadoField
            End Get
            Set(value As Boolean)
                Me.bEncriptadoField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")> _
    Public Delegate Sub InfoCompletedEventHandler(ByVal sender As Object, ByVal e As InfoCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class InfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Rethrows the exception of a failed or cancelled call, then casts slot 0 to the cCampo
        ''' array that Info returned.
        ''' </summary>
        Public ReadOnly Property Result() As cCampo()
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), cCampo())
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")> _
    Public Delegate Sub EjecutaCompletedEventHandler(ByVal sender As Object, ByVal e As EjecutaCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class EjecutaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As cCampo()
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), cCampo())
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")> _
    Public Delegate Sub ReversaCompletedEventHandler(ByVal sender As Object, ByVal e As ReversaCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class ReversaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As cCampo()
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), cCampo())
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")> _
    Public Delegate Sub TestCompletedEventHandler(ByVal sender As Object, ByVal e As TestCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class TestCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Same pattern for Test: even with no request fields, the reply is a cCampo array.
        ''' </summary>
        Public ReadOnly Property Result() As cCampo()
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), cCampo())
            End Get
        End Property
    End Class
End Namespace
