' Calls a remote SOAP licensing contract from the client side. Each operation appears as a
' blocking function that serializes its arguments into one request and returns the first result.
' Each also has a pair of Async overloads, whose completion passes through a lazily created
' callback field into a matching Completed event. The constructor takes the endpoint address from
' application settings. The shadowed Url and UseDefaultCredentials properties share a flag, so
' credentials switched on automatically for a local development endpoint are switched off again
' when the address moves elsewhere, unless the caller set them explicitly. A pending asynchronous
' call is cancelled through CancelAsync with the state object that started it.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioLicencias
    
    ''' <summary>
    ''' The binding name and namespace tie every operation below to one service binding. XmlInclude
    ''' lets the XML serializer accept ClaseBase wherever that type appears in a request or
    ''' response. DebuggerStepThrough makes the debugger step over these members instead of into
    ''' them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="BasicHttpBinding_IContrato", [Namespace]:="http://tempuri.org/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ClaseBase))>  _
    Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' There is one SendOrPostCallback per operation. It is created on the first asynchronous
        ''' call of that operation and reused afterwards. InvokeAsync calls it when the reply or
        ''' failure arrives, on the synchronization context that was current when the call started.
        ''' </summary>
        Private VerificarExisteProductoPorHuellaDigitalOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ActivarProductoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RevocarLicenciaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private registrarClienteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ActualizarLicenciasClienteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerDatosServidorLicenciaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CrearClienteConSerialOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RegistrarUsuarioActivarLicenciaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RegresaLicenciasAnterioresOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True means the Url setter must leave the credentials choice alone. The constructor sets
        ''' it for non-local endpoints, and every write to UseDefaultCredentials sets it too. It is
        ''' False only after the constructor turned credentials on by itself for a local endpoint.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' The address is read from the BelvoVio_ServicioLicencias_Service1 setting and assigned
        ''' through the shadowed Url property. If that address cannot be parsed as an absolute URI,
        ''' construction throws from IsLocalFileSystemWebService.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.BelvoVio_ServicioLicencias_Service1
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Assigning through Me runs the shadowed setter, which marks the choice as
                ' explicit. The next line must come after it to clear that mark; otherwise a later
                ' move to a remote Url would keep sending the local user's credentials.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For any other endpoint the credentials setting is frozen as far as the Url
                ' setter is concerned, so later Url changes never alter it.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' This shadows rather than overrides. Code that holds this object through a
        ''' SoapHttpClientProtocol-typed reference reaches the base Url directly and skips the
        ''' credential bookkeeping below.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the current address is local, credentials were
                ' switched on automatically, and the new address is not local. Example: a client
                ' built for localhost on port 8080 and then pointed at a remote host loses default
                ' credentials. Pointed at localhost on port 9000 instead, it keeps them. If the
                ' caller had set UseDefaultCredentials, nothing changes.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes the base property directly, so the flag is not marked explicit
                    ' by this internal change.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The check above reads MyBase.Url before this assignment, so it compares the old
                ' address with the new one.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any assignment, even of the current value, marks the choice as explicit, after which Url
        ''' changes never touch it.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event VerificarExisteProductoPorHuellaDigitalCompleted As VerificarExisteProductoPorHuellaDigitalCompletedEventHandler
        
        Public Event ActivarProductoCompleted As ActivarProductoCompletedEventHandler
        
        Public Event RevocarLicenciaCompleted As RevocarLicenciaCompletedEventHandler
        
        Public Event registrarClienteCompleted As registrarClienteCompletedEventHandler
        
        Public Event ActualizarLicenciasClienteCompleted As ActualizarLicenciasClienteCompletedEventHandler
        
        Public Event ObtenerDatosServidorLicenciaCompleted As ObtenerDatosServidorLicenciaCompletedEventHandler
        
        Public Event CrearClienteConSerialCompleted As CrearClienteConSerialCompletedEventHandler
        
        Public Event RegistrarUsuarioActivarLicenciaCompleted As RegistrarUsuarioActivarLicenciaCompletedEventHandler
        
        Public Event RegresaLicenciasAnterioresCompleted As RegresaLicenciasAnterioresCompletedEventHandler
        
        ''' <summary>
        ''' The call is document/literal wrapped. Both arguments travel as child elements of a
        ''' wrapper element named after the operation, and each parameter name becomes its element
        ''' name. The action string identifies the operation to the service. IsNullable True makes a
        ''' Nothing argument appear as an explicit nil element instead of being left out.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IContrato/VerificarExisteProductoPorHuellaDigital", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VerificarExisteProductoPorHuellaDigital(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal huellaDigitalSha1 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal serial As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> LicenciaExistente
            ' Invoke finds the SOAP metadata by looking up the method with this name on this
            ' class, so the string must stay equal to the function's name. The call blocks until
            ' the reply arrives. A service fault raises SoapException, and transport failures
            ' raise WebException.
            Dim results() As Object = Me.Invoke("VerificarExisteProductoPorHuellaDigital", New Object() {huellaDigitalSha1, serial})
            ' The reply's return value is the first element of the results array. A nil element in
            ' the response comes back as Nothing, so callers must check it before using the
            ' LicenciaExistente.
            Return CType(results(0),LicenciaExistente)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the user state. That leaves no distinct object to cancel this call by
        ''' or to tell it apart from other outstanding calls.
        ''' </summary>
        Public Overloads Sub VerificarExisteProductoPorHuellaDigitalAsync(ByVal huellaDigitalSha1 As String, ByVal serial As String)
            Me.VerificarExisteProductoPorHuellaDigitalAsync(huellaDigitalSha1, serial, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns at once; the outcome arrives only through the
        ''' VerificarExisteProductoPorHuellaDigitalCompleted event. The userState object is handed
        ''' back in the event arguments and is the key CancelAsync uses, so each concurrent call
        ''' should get its own object.
        ''' </summary>
        Public Overloads Sub VerificarExisteProductoPorHuellaDigitalAsync(ByVal huellaDigitalSha1 As String, ByVal serial As String, ByVal userState As Object)
            ' Because of lazy creation, the delegate is built once per instance and then shared by
            ' every later asynchronous call of this operation.
            If (Me.VerificarExisteProductoPorHuellaDigitalOperationCompleted Is Nothing) Then
                Me.VerificarExisteProductoPorHuellaDigitalOperationCompleted = AddressOf Me.OnVerificarExisteProductoPorHuellaDigitalOperationCompleted
            End If
            Me.InvokeAsync("VerificarExisteProductoPorHuellaDigital", New Object() {huellaDigitalSha1, serial}, Me.VerificarExisteProductoPorHuellaDigitalOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the asynchronous call finishes, whether it succeeded, failed or was cancelled.
        ''' arg is the InvokeCompletedEventArgs that the base class builds.
        ''' </summary>
        Private Sub OnVerificarExisteProductoPorHuellaDigitalOperationCompleted(ByVal arg As Object)
            ' Visual Basic exposes each event's delegate as a field named after the event plus
            ' Event. When no handler is attached, the result is dropped without building
            ' arguments.
            If (Not (Me.VerificarExisteProductoPorHuellaDigitalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are forwarded rather than thrown. A failed call reaches
                ' handlers only through these arguments, never as an exception here.
                RaiseEvent VerificarExisteProductoPorHuellaDigitalCompleted(Me, New VerificarExisteProductoPorHuellaDigitalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same wrapped literal pattern, with the single request object as the only child element,
        ''' so the serializer must be able to handle ActivacionRequest and ActivacionResponse.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IContrato/ActivarProducto", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActivarProducto(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal request As ActivacionRequest) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ActivacionResponse
            Dim results() As Object = Me.Invoke("ActivarProducto", New Object() {request})
            ' A nil response element yields Nothing rather than an ActivacionResponse.
            Return CType(results(0),ActivacionResponse)
        End Function
        
        Public Overloads Sub ActivarProductoAsync(ByVal request As ActivacionRequest)
            Me.ActivarProductoAsync(request, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses the same lazy callback and state rules as the fingerprint operation; the outcome
        ''' arrives through ActivarProductoCompleted.
        ''' </summary>
        Public Overloads Sub ActivarProductoAsync(ByVal request As ActivacionRequest, ByVal userState As Object)
            If (Me.ActivarProductoOperationCompleted Is Nothing) Then
                Me.ActivarProductoOperationCompleted = AddressOf Me.OnActivarProductoOperationCompleted
            End If
            Me.InvokeAsync("ActivarProducto", New Object() {request}, Me.ActivarProductoOperationCompleted, userState)
        End Sub
        
        Private Sub OnActivarProductoOperationCompleted(ByVal arg As Object)
            If (Not (Me.ActivarProductoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ActivarProductoCompleted(Me, New ActivarProductoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Revocation follows the same one-request, one-response shape as activation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IContrato/RevocarLicencia", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RevocarLicencia(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal request As RevocacionRequest) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RevocacionResponse
            Dim results() As Object = Me.Invoke("RevocarLicencia", New Object() {request})
            ' A nil response element yields Nothing rather than a RevocacionResponse.
            Return CType(results(0),RevocacionResponse)
        End Function
        
        Public Overloads Sub RevocarLicenciaAsync(ByVal request As RevocacionRequest)
            Me.RevocarLicenciaAsync(request, Nothing)
        End Sub
        
        ''' <summary>
        ''' The outcome arrives only through RevocarLicenciaCompleted; a distinct userState per call
        ''' keeps concurrent revocations apart.
        ''' </summary>
        Public Overloads Sub RevocarLicenciaAsync(ByVal request As RevocacionRequest, ByVal userState As Object)
            If (Me.RevocarLicenciaOperationCompleted Is Nothing) Then
                Me.RevocarLicenciaOperationCompleted = AddressOf Me.OnRevocarLicenciaOperationCompleted
            End If
            Me.InvokeAsync("RevocarLicencia", New Object() {request}, Me.RevocarLicenciaOperationCompleted, userState)
        End Sub
        
        Private Sub OnRevocarLicenciaOperationCompleted(ByVal arg As Object)
            If (Not (Me.RevocarLicenciaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RevocarLicenciaCompleted(Me, New RevocarLicenciaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The operation name keeps its lower-case initial in the action, in the Invoke string and
        ''' in the event. SOAP names are case-sensitive, so all three must stay identical.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IContrato/registrarCliente", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function registrarCliente(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal cliente As Cliente) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RegistraClienteResponse1
            Dim results() As Object = Me.Invoke("registrarCliente", New Object() {cliente})
            ' The result type is RegistraClienteResponse1, not the RegistraClienteResponse that
            ' CrearClienteConSerial returns, even though both operations take a Cliente.
            Return CType(results(0),RegistraClienteResponse1)
        End Function
        
        Public Overloads Sub registrarClienteAsync(ByVal cliente As Cliente)
            Me.registrarClienteAsync(cliente, Nothing)
        End Sub
        
        ''' <summary>
        ''' The outcome arrives through registrarClienteCompleted, whose name also keeps the
        ''' lower-case initial.
        ''' </summary>
        Public Overloads Sub registrarClienteAsync(ByVal cliente As Cliente, ByVal userState As Object)
            If (Me.registrarClienteOperationCompleted Is Nothing) Then
                Me.registrarClienteOperationCompleted = AddressOf Me.OnregistrarClienteOperationCompleted
            End If
            Me.InvokeAsync("registrarCliente", New Object() {cliente}, Me.registrarClienteOperationCompleted, userState)
        End Sub
        
        Private Sub OnregistrarClienteOperationCompleted(ByVal arg As Object)
            If (Not (Me.registrarClienteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent registrarClienteCompleted(Me, New registrarClienteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends one ActualizaLicenciasClienteRequest and returns the matching response type. Note
        ''' that the operation name says Actualizar while the message types say Actualiza.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IContrato/ActualizarLicenciasCliente", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActualizarLicenciasCliente(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal request As ActualizaLicenciasClienteRequest) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ActualizaLicenciasClienteResponse
            Dim results() As Object = Me.Invoke("ActualizarLicenciasCliente", New Object() {request})
            Return CType(results(0),ActualizaLicenciasClienteResponse)
        End Function
        
        Public Overloads Sub ActualizarLicenciasClienteAsync(ByVal request As ActualizaLicenciasClienteRequest)
            Me.ActualizarLicenciasClienteAsync(request, Nothing)
        End Sub
        
        ''' <summary>
        ''' Follows the same lazy callback pattern; results arrive through
        ''' ActualizarLicenciasClienteCompleted.
        ''' </summary>
        Public Overloads Sub ActualizarLicenciasClienteAsync(ByVal request As ActualizaLicenciasClienteRequest, ByVal userState As Object)
            If (Me.ActualizarLicenciasClienteOperationCompleted Is Nothing) Then
                Me.ActualizarLicenciasClienteOperationCompleted = AddressOf Me.OnActualizarLicenciasClienteOperationCompleted
            End If
            Me.InvokeAsync("ActualizarLicenciasCliente", New Object() {request}, Me.ActualizarLicenciasClienteOperationCompleted, userState)
        End Sub
        
        Private Sub OnActualizarLicenciasClienteOperationCompleted(ByVal arg As Object)
            If (Not (Me.ActualizarLicenciasClienteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ActualizarLicenciasClienteCompleted(Me, New ActualizarLicenciasClienteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only a serial string. The response type name is plural,
        ''' ObtenerDatosServidorLicenciasResponse, unlike the singular operation name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IContrato/ObtenerDatosServidorLicencia", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerDatosServidorLicencia(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal serial As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ObtenerDatosServidorLicenciasResponse
            Dim results() As Object = Me.Invoke("ObtenerDatosServidorLicencia", New Object() {serial})
            Return CType(results(0),ObtenerDatosServidorLicenciasResponse)
        End Function
        
        Public Overloads Sub ObtenerDatosServidorLicenciaAsync(ByVal serial As String)
            Me.ObtenerDatosServidorLicenciaAsync(serial, Nothing)
        End Sub
        
        ''' <summary>
        ''' Results arrive through ObtenerDatosServidorLicenciaCompleted, with the userState handed
        ''' back unchanged.
        ''' </summary>
        Public Overloads Sub ObtenerDatosServidorLicenciaAsync(ByVal serial As String, ByVal userState As Object)
            If (Me.ObtenerDatosServidorLicenciaOperationCompleted Is Nothing) Then
                Me.ObtenerDatosServidorLicenciaOperationCompleted = AddressOf Me.OnObtenerDatosServidorLicenciaOperationCompleted
            End If
            Me.InvokeAsync("ObtenerDatosServidorLicencia", New Object() {serial}, Me.ObtenerDatosServidorLicenciaOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerDatosServidorLicenciaOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerDatosServidorLicenciaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtenerDatosServidorLicenciaCompleted(Me, New ObtenerDatosServidorLicenciaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the same Cliente type as registrarCliente, but the reply is deserialized as
        ''' RegistraClienteResponse.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IContrato/CrearClienteConSerial", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CrearClienteConSerial(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal cliente As Cliente) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RegistraClienteResponse
            Dim results() As Object = Me.Invoke("CrearClienteConSerial", New Object() {cliente})
            Return CType(results(0),RegistraClienteResponse)
        End Function
        
        Public Overloads Sub CrearClienteConSerialAsync(ByVal cliente As Cliente)
            Me.CrearClienteConSerialAsync(cliente, Nothing)
        End Sub
        
        ''' <summary>
        ''' Results arrive through CrearClienteConSerialCompleted.
        ''' </summary>
        Public Overloads Sub CrearClienteConSerialAsync(ByVal cliente As Cliente, ByVal userState As Object)
            If (Me.CrearClienteConSerialOperationCompleted Is Nothing) Then
                Me.CrearClienteConSerialOperationCompleted = AddressOf Me.OnCrearClienteConSerialOperationCompleted
            End If
            Me.InvokeAsync("CrearClienteConSerial", New Object() {cliente}, Me.CrearClienteConSerialOperationCompleted, userState)
        End Sub
        
        Private Sub OnCrearClienteConSerialOperationCompleted(ByVal arg As Object)
            If (Not (Me.CrearClienteConSerialCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CrearClienteConSerialCompleted(Me, New CrearClienteConSerialCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The parameter name ParameterRequest becomes the element name inside the wrapper.
        ''' Renaming the parameter therefore changes the message the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IContrato/RegistrarUsuarioActivarLicencia", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegistrarUsuarioActivarLicencia(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ParameterRequest As RegistrarUsuarioActivarLicenciaRequest) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RegistrarUsuarioActivarLicenciaResponse
            Dim results() As Object = Me.Invoke("RegistrarUsuarioActivarLicencia", New Object() {ParameterRequest})
            Return CType(results(0),RegistrarUsuarioActivarLicenciaResponse)
        End Function
        
        Public Overloads Sub RegistrarUsuarioActivarLicenciaAsync(ByVal ParameterRequest As RegistrarUsuarioActivarLicenciaRequest)
            Me.RegistrarUsuarioActivarLicenciaAsync(ParameterRequest, Nothing)
        End Sub
        
        ''' <summary>
        ''' Results arrive through RegistrarUsuarioActivarLicenciaCompleted.
        ''' </summary>
        Public Overloads Sub RegistrarUsuarioActivarLicenciaAsync(ByVal ParameterRequest As RegistrarUsuarioActivarLicenciaRequest, ByVal userState As Object)
            If (Me.RegistrarUsuarioActivarLicenciaOperationCompleted Is Nothing) Then
                Me.RegistrarUsuarioActivarLicenciaOperationCompleted = AddressOf Me.OnRegistrarUsuarioActivarLicenciaOperationCompleted
            End If
            Me.InvokeAsync("RegistrarUsuarioActivarLicencia", New Object() {ParameterRequest}, Me.RegistrarUsuarioActivarLicenciaOperationCompleted, userState)
        End Sub
        
        Private Sub OnRegistrarUsuarioActivarLicenciaOperationCompleted(ByVal arg As Object)
            If (Not (Me.RegistrarUsuarioActivarLicenciaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RegistrarUsuarioActivarLicenciaCompleted(Me, New RegistrarUsuarioActivarLicenciaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The reply is a list of strings. XmlArray makes it one wrapper element, and each item is
        ''' read from the arrays namespace used for serialized string collections. A nil wrapper
        ''' gives Nothing, and a wrapper with no items gives a zero-length array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IContrato/RegresaLicenciasAnteriores", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegresaLicenciasAnteriores(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal Serial As String) As <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true), System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.microsoft.com/2003/10/Serialization/Arrays")> String()
            Dim results() As Object = Me.Invoke("RegresaLicenciasAnteriores", New Object() {Serial})
            ' Callers must handle both Nothing and an empty array, because only the response
            ' decides which one comes back.
            Return CType(results(0),String())
        End Function
        
        Public Overloads Sub RegresaLicenciasAnterioresAsync(ByVal Serial As String)
            Me.RegresaLicenciasAnterioresAsync(Serial, Nothing)
        End Sub
        
        ''' <summary>
        ''' Results arrive through RegresaLicenciasAnterioresCompleted.
        ''' </summary>
        Public Overloads Sub RegresaLicenciasAnterioresAsync(ByVal Serial As String, ByVal userState As Object)
            If (Me.RegresaLicenciasAnterioresOperationCompleted Is Nothing) Then
                Me.RegresaLicenciasAnterioresOperationCompleted = AddressOf Me.OnRegresaLicenciasAnterioresOperationCompleted
            End If
            Me.InvokeAsync("RegresaLicenciasAnteriores", New Object() {Serial}, Me.RegresaLicenciasAnterioresOperationCompleted, userState)
        End Sub
        
        Private Sub OnRegresaLicenciasAnterioresOperationCompleted(ByVal arg As Object)
            If (Not (Me.RegresaLicenciasAnterioresCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RegresaLicenciasAnterioresCompleted(Me, New RegresaLicenciasAnterioresCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending call that was started with this same userState. Its Completed event
        ''' still fires afterwards, with Cancelled set to True.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether a URL points at a local development server: the host must be exactly
        ''' localhost in any casing and the port must be 1024 or higher.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal urlToCheck As String) As Boolean
            ' Nothing or the empty string returns False here, so those values never reach the Uri
            ' constructor.
            If ((urlToCheck Is Nothing)  _
                        OrElse (urlToCheck Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed string throws UriFormatException here, and the exception
            ' propagates out of the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(urlToCheck)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
