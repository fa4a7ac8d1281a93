' Calls a remote SOAP licensing service and defines the XML shapes it exchanges. Service1 derives
' from SoapHttpClientProtocol, and six operations each offer a blocking method, which calls Invoke
' and casts the first result, plus two Async overloads, which call InvokeAsync with a completion
' callback created on first use that raises the matching Completed event. Url and
' UseDefaultCredentials are shadowed so the class can track whether the caller chose credentials,
' and turn off the default credentials it enabled itself for a localhost endpoint once the URL
' moves elsewhere. The remaining classes are XmlSerializer data types whose Specified flags decide
' whether value-type members are written or were received.
Option Strict On
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace ServicioActivacion
    
    ''' <summary>
    ''' The binding attribute names the service contract binding these calls target. XmlInclude of
    ''' ClaseBase makes the serializer aware of that type hierarchy when it builds serializers for
    ''' this proxy's parameters and results.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="BasicHttpBinding_IContrato", [Namespace]:="http://tempuri.org/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ClaseBase))>  _
    Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Holds a delegate for this operation's async completion, created on the first async call
        ''' and reused afterwards; the five fields below follow the same pattern for their own
        ''' operations.
        ''' </summary>
        Private VerificarExisteProductoPorHuellaDigitalOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ActivarProductoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RevocarLicenciaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private registrarClienteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ActualizarLicenciasClienteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerDatosServidorLicenciaOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while default credentials were switched on by the constructor because the
        ''' endpoint was local; any assignment through UseDefaultCredentials sets it to True, and
        ''' from then on the Url setter leaves credentials alone.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' The endpoint address comes from application settings, so a different server is
            ' picked by editing configuration or by assigning Url after construction.
            Me.Url = Global.solmeLia.My.MySettings.Default.solmeLia_ServicioActivacion_Service1
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local starting URL counts as an explicit choice, so later changes to Url
                ' never turn default credentials off.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadowed so that changing the address can first check whether credentials enabled only
        ''' for a local endpoint must be cleared.
        ''' </summary>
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
        
        ''' <summary>
        ''' Shadowed so that any assignment, True or False, is recorded as the caller's choice and
        ''' is not undone by a later Url change.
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
        
        ''' <summary>
        ''' Raised from the completion callbacks below; the event argument carries the results
        ''' array, any error, the cancelled flag and the userState given to the Async call.
        ''' </summary>
        Public Event VerificarExisteProductoPorHuellaDigitalCompleted As VerificarExisteProductoPorHuellaDigitalCompletedEventHandler
        
        Public Event ActivarProductoCompleted As ActivarProductoCompletedEventHandler
        
        Public Event RevocarLicenciaCompleted As RevocarLicenciaCompletedEventHandler
        
        Public Event registrarClienteCompleted As registrarClienteCompletedEventHandler
        
        Public Event ActualizarLicenciasClienteCompleted As ActualizarLicenciasClienteCompletedEventHandler
        
        Public Event ObtenerDatosServidorLicenciaCompleted As ObtenerDatosServidorLicenciaCompletedEventHandler
        
        ''' <summary>
        ''' Document/literal wrapped style means the parameters are sent as child elements of one
        ''' wrapper element named after the operation; IsNullable lets a Nothing argument or result
        ''' travel as an explicit nil element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IContrato/VerificarExisteProductoPorHuellaDigital", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VerificarExisteProductoPorHuellaDigital(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal huellaDigitalSha1 As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal serial As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> LicenciaExistente
            ' Invoke serializes the arguments in the order of this method's parameters, blocks
            ' until the reply arrives, and throws on a SOAP fault or transport failure; element 0
            ' of the returned array is the deserialized return value.
            Dim results() As Object = Me.Invoke("VerificarExisteProductoPorHuellaDigital", New Object() {huellaDigitalSha1, serial})
            ' The cast is needed under Option Strict; the result can be Nothing when the service
            ' returns a nil element.
            Return CType(results(0),LicenciaExistente)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes no userState, so the completion event receives Nothing
        ''' as UserState and the call cannot be singled out by CancelAsync.
        ''' </summary>
        Public Overloads Sub VerificarExisteProductoPorHuellaDigitalAsync(ByVal huellaDigitalSha1 As String, ByVal serial As String)
            Me.VerificarExisteProductoPorHuellaDigitalAsync(huellaDigitalSha1, serial, Nothing)
        End Sub
        
        Public Overloads Sub VerificarExisteProductoPorHuellaDigitalAsync(ByVal huellaDigitalSha1 As String, ByVal serial As String, ByVal userState As Object)
            ' The delegate is built once per proxy instance and shared by all later calls of this
            ' operation.
            If (Me.VerificarExisteProductoPorHuellaDigitalOperationCompleted Is Nothing) Then
                Me.VerificarExisteProductoPorHuellaDigitalOperationCompleted = AddressOf Me.OnVerificarExisteProductoPorHuellaDigitalOperationCompleted
            End If
            ' Returns at once; the reply, error or cancellation is delivered later to the
            ' callback, which receives the userState passed here.
            Me.InvokeAsync("VerificarExisteProductoPorHuellaDigital", New Object() {huellaDigitalSha1, serial}, Me.VerificarExisteProductoPorHuellaDigitalOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the InvokeCompletedEventArgs from InvokeAsync and converts it to the
        ''' operation's typed event arguments.
        ''' </summary>
        Private Sub OnVerificarExisteProductoPorHuellaDigitalOperationCompleted(ByVal arg As Object)
            ' Reads the event's backing field, so when no handler is attached the outcome,
            ' including any error, is discarded without being surfaced.
            If (Not (Me.VerificarExisteProductoPorHuellaDigitalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent VerificarExisteProductoPorHuellaDigitalCompleted(Me, New VerificarExisteProductoPorHuellaDigitalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends one activation request object and returns the service's activation response,
        ''' following the same Invoke pattern as the verification call above.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IContrato/ActivarProducto", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActivarProducto(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal request As ActivacionRequest) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ActivacionResponse
            Dim results() As Object = Me.Invoke("ActivarProducto", New Object() {request})
            Return CType(results(0),ActivacionResponse)
        End Function
        
        Public Overloads Sub ActivarProductoAsync(ByVal request As ActivacionRequest)
            Me.ActivarProductoAsync(request, Nothing)
        End Sub
        
        Public Overloads Sub ActivarProductoAsync(ByVal request As ActivacionRequest, ByVal userState As Object)
            If (Me.ActivarProductoOperationCompleted Is Nothing) Then
                Me.ActivarProductoOperationCompleted = AddressOf Me.OnActivarProductoOperationCompleted
            End If
            ' Like the other async starters, the same completion delegate serves every concurrent
            ' ActivarProducto call, and userState is what tells the results apart.
            Me.InvokeAsync("ActivarProducto", New Object() {request}, Me.ActivarProductoOperationCompleted, userState)
        End Sub
        
        Private Sub OnActivarProductoOperationCompleted(ByVal arg As Object)
            If (Not (Me.ActivarProductoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ActivarProductoCompleted(Me, New ActivarProductoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Revocation takes a RevocacionRequest that bundles the Revocacion details with the
        ''' requesting Usuario.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IContrato/RevocarLicencia", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RevocarLicencia(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal request As RevocacionRequest) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RevocacionResponse
            Dim results() As Object = Me.Invoke("RevocarLicencia", New Object() {request})
            Return CType(results(0),RevocacionResponse)
        End Function
        
        Public Overloads Sub RevocarLicenciaAsync(ByVal request As RevocacionRequest)
            Me.RevocarLicenciaAsync(request, Nothing)
        End Sub
        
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
        ''' The operation name starts in lower case and must stay exactly so, since it appears in
        ''' both the SOAP action and the Invoke method name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IContrato/registrarCliente", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function registrarCliente(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal cliente As Cliente) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> RegistraClienteResponse
            Dim results() As Object = Me.Invoke("registrarCliente", New Object() {cliente})
            Return CType(results(0),RegistraClienteResponse)
        End Function
        
        Public Overloads Sub registrarClienteAsync(ByVal cliente As Cliente)
            Me.registrarClienteAsync(cliente, Nothing)
        End Sub
        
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
        ''' Updating a client's licenses sends a single request object and returns its typed
        ''' response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IContrato/ActualizarLicenciasCliente", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActualizarLicenciasCliente(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal request As ActualizaLicenciasClienteRequest) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ActualizaLicenciasClienteResponse
            Dim results() As Object = Me.Invoke("ActualizarLicenciasCliente", New Object() {request})
            Return CType(results(0),ActualizaLicenciasClienteResponse)
        End Function
        
        Public Overloads Sub ActualizarLicenciasClienteAsync(ByVal request As ActualizaLicenciasClienteRequest)
            Me.ActualizarLicenciasClienteAsync(request, Nothing)
        End Sub
        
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
        ''' Takes only a serial string; a Nothing serial is sent as a nil element rather than being
        ''' left out.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IContrato/ObtenerDatosServidorLicencia", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerDatosServidorLicencia(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal serial As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ObtenerDatosServidorLicenciasResponse
            Dim results() As Object = Me.Invoke("ObtenerDatosServidorLicencia", New Object() {serial})
            Return CType(results(0),ObtenerDatosServidorLicenciasResponse)
        End Function
        
        Public Overloads Sub ObtenerDatosServidorLicenciaAsync(ByVal serial As String)
            Me.ObtenerDatosServidorLicenciaAsync(serial, Nothing)
        End Sub
        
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
        ''' Shadowed pass-through to the base CancelAsync; it targets the pending call started with
        ''' the same userState, and that call's completion event then reports it as cancelled.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' System.Uri throws UriFormatException for a string that is not an absolute URI, so a
            ' relative or malformed address fails here, both in the constructor and in the Url
            ' setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Result of the fingerprint-and-serial check, read from the service's reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/LicenciaExistente")>  _
    Public Class LicenciaExistente
        
        Private prCodigoTipoLicenciaField As Integer
        
        ''' <summary>
        ''' Set True by XmlSerializer when the element is present in the reply; when False,
        ''' prCodigoTipoLicencia keeps its default of 0, so check this flag to tell an absent value
        ''' from a real 0.
        ''' </summary>
        Private prCodigoTipoLicenciaFieldSpecified As Boolean
        
        Private prHayLicenciaField As Boolean
        
        Private prHayLicenciaFieldSpecified As Boolean
        
        Private prSerialField As String
        
        Private prVigenciaField As Boolean
        
        Private prVigenciaFieldSpecified As Boolean
        
        Private prVigenciaDiasField As Integer
        
        Private prVigenciaDiasFieldSpecified As Boolean
        
        Public Property prCodigoTipoLicencia() As Integer
            Get
                Return Me.prCodigoTipoLicenciaField
            End Get
            Set
                Me.prCodigoTipoLicenciaField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML; XmlSerializer pairs it with
        ''' prCodigoTipoLicencia by its name suffix.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property prCodigoTipoLicenciaSpecified() As Boolean
            Get
                Return Me.prCodigoTipoLicenciaFieldSpecified
            End Get
            Set
                Me.prCodigoTipoLicenciaFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' A False value is only meaningful when prHayLicenciaSpecified is True; otherwise the
        ''' element was missing from the reply.
        ''' </summary>
        Public Property prHayLicencia() As Boolean
            Get
                Return Me.prHayLicenciaField
            End Get
            Set
                Me.prHayLicenciaField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property prHayLicenciaSpecified() As Boolean
            Get
                Return Me.prHayLicenciaFieldSpecified
            End Get
            Set
                Me.prHayLicenciaFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Strings need no Specified flag because a missing value is represented by Nothing and a
        ''' nil element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property prSerial() As String
            Get
                Return Me.prSerialField
            End Get
            Set
                Me.prSerialField = value
            End Set
        End Property
        
        Public Property prVigencia() As Boolean
            Get
                Return Me.prVigenciaField
            End Get
            Set
                Me.prVigenciaField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property prVigenciaSpecified() As Boolean
            Get
                Return Me.prVigenciaFieldSpecified
            End Get
            Set
                Me.prVigenciaFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Defaults to 0 when absent; prVigenciaDiasSpecified tells whether the service actually
        ''' sent it.
        ''' </summary>
        Public Property prVigenciaDias() As Integer
            Get
                Return Me.prVigenciaDiasField
            End Get
            Set
                Me.prVigenciaDiasField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property prVigenciaDiasSpecified() As Boolean
            Get
                Return Me.prVigenciaDiasFieldSpecified
            End Get
            Set
                Me.prVigenciaDiasFieldSpecified = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Request body for RevocarLicencia; both members can be Nothing and are then written as nil
    ''' elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RevocacionRequest")>  _
    Public Class RevocacionRequest
        
        Private prRevocacionField As Revocacion
        
        Private prUsuarioField As Usuario
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property prRevocacion() As Revocacion
            Get
                Return Me.prRevocacionField
            End Get
            Set
                Me.prRevocacionField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property prUsuario() As Usuario
            Get
                Return Me.prUsuarioField
            End Get
            Set
                Me.prUsuarioField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Revocation details; as a ClaseBase subtype it is also among the types the serializer can
    ''' recognise through ClaseBase.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/Revocacion")>  _
    Public Class Revocacion
        Inherits ClaseBase
        
        Private prComentariosField As String
        
        ''' <summary>
        ''' When building a request, prFechaRevocacionSpecified must be set True, or the serializer
        ''' omits the date entirely, whatever value is assigned here.
        ''' </summary>
        Private prFechaRevocacionField As Date
        
        Private prFechaRevocacionFieldSpecified As Boolean
        
        Private prMotivoField As String
        
        Private prSerialField As String
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property prComentarios() As String
            Get
                Return Me.prComentariosField
            End Get
            Set
                Me.prComentariosField = value
            End Set
        End Property
        
        Public Property prFechaRevocacion() As Date
            Get
                Return Me.prFechaRevocacionField
            End Get
            Set
                Me.prFechaRevocacionField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property prFechaRevocacionSpecified() As Boolean
            Get
                Return Me.prFechaRevocacionFieldSpecified
            End Get
            Set
                Me.prFechaRevocacionFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property prMotivo() As String
            Get
                Return Me.prMotivoField
            End Get
            Set
                Me.prMotivoField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property prSerial() As String
            Get
                Return Me.prSerialField
            End Get
            Set
                Me.prSerialField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Empty base type whose XmlInclude list tells XmlSerializer which derived types may appear
    ''' where a ClaseBase is expected, so it can write and read the matching type information. A new
    ''' derived type that travels in this way has to be added to the list, or serialization fails.
    ''' Its namespace is the service's data contract namespace, not the one used for the operations.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Cliente)),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Activacion)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Equipo)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LicenciasCliente)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Revocacion)),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/wcfActivacionYRevocacionLicencias")>  _
    Public Class ClaseBase
    End Class
End Namespace
