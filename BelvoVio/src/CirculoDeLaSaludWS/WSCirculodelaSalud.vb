' Wraps a remote SOAP service as a client object. Each remote operation gets a blocking method
' that sends its arguments through the base class Invoke and casts the first returned value. Each
' also gets two Async overloads that start the same call without blocking and later raise a
' matching Completed event. The async path goes from XAsync, which creates and caches a callback
' delegate in a per-operation field, through the base InvokeAsync, to a private
' OnXOperationCompleted handler that wraps the outcome in typed event args and raises the event
' only when someone has subscribed. The constructor reads the endpoint URL from application
' settings, and a shared flag links the Url and UseDefaultCredentials properties so that default
' credentials switched on for a localhost endpoint are switched off again when the URL moves away,
' unless the caller set them explicitly. Most operations take a Sesion string that this class
' never stores, so callers pass it on every call.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CirculoDeLaSaludWS
    
    ''' <summary>
    ''' The binding attribute names the SOAP binding and XML namespace that every operation below is
    ''' sent under. XmlInclude registers the Reposicion array type with the XML serializer so it can
    ''' be written or read where a declared member type does not name it. DebuggerStepThrough makes
    ''' the debugger step over these members, and the designer category keeps the class opening as
    ''' code rather than in a visual designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="WSCirculodelaSaludSoap", [Namespace]:="http://tempuri.org/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Reposicion()))>  _
    Public Class WSCirculodelaSalud
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each ...OperationCompleted field holds the delegate handed to InvokeAsync for one
        ''' operation. It starts as Nothing, is created by the first Async call of that operation
        ''' and is reused by every later call on this instance.
        ''' </summary>
        Private LoginOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LogoutOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ActivateCardUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetInfoProductCardOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetInfoCardOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetInfoPatientOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UpdatePatientOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetStatementPatientProductsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetBonusProductOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetBonusProductListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetInfoProductOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The lower-case name matches the remote getVersion operation; the Async method, handler
        ''' and event use the same spelling, so keep them together if any is renamed.
        ''' </summary>
        Private getVersionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPromocionesEspecialesVigentesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPromocionesEspecialesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetInfoPromocionProductOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The underscores in this name mirror the remote operation name Create_Sales_Folio_Receta,
        ''' which is also the string passed to Invoke.
        ''' </summary>
        Private Create_Sales_Folio_RecetaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetInfoDevolucionProductosOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetInfoMessagesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetReposicionesCadenaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetReposicionesSucursalOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TestConnectOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetCurpListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetEstadosListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPatientPointsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetStatementPatientPointsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetProgramaPointsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetProductoAcumulanOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetProductoRedimenOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetInfoProductoProgramaOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once credentials count as chosen, either through the UseDefaultCredentials setter
        ''' or because the constructor's URL was not local. While it is False, the Url setter may
        ''' switch default credentials off when the endpoint leaves localhost.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Points the client at the configured endpoint and decides the starting credential mode
        ''' from whether that endpoint is local.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Assigns through the shadowed Url setter below, so its localhost check runs. The
            ' value comes from the application settings, and a malformed value makes the Uri parse
            ' in the check on the next line throw, so construction fails.
            Me.Url = My.MySettings.Default.BelvoVio_CirculoDeLaSaludWS_WSCirculodelaSalud
            ' Example: a localhost URL on port 8080 counts as local and takes the first branch; a
            ' localhost URL on port 80, or any other host name, takes the Else branch.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This goes through the shadowed property, whose setter marks the flag True. That
                ' is why the next line must set it back to False afterwards; otherwise the Url
                ' setter would never revert the credentials.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local endpoint is treated as an explicit choice, so later URL changes
                ' leave UseDefaultCredentials as it is.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that changing the endpoint can undo the constructor's automatic
        ''' choice of default credentials.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three tests must hold: the old URL was local, nobody set credentials
                ' explicitly, and the new URL is not local. Example: the constructor saw localhost
                ' on port 8080 and turned default credentials on; setting Url to a remote host on
                ' port 80 then turns them off. Setting it to another localhost port above 1023
                ' keeps them on.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly, so the explicit-choice flag stays False.
                    ' The automatic choice is just withdrawn and can still be revisited later.
                    MyBase.UseDefaultCredentials = false
                End If
                ' Assigned only after the check, because the check reads the old value from
                ' MyBase.Url; swapping these two lines would compare the new URL with itself.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property so that any assignment by caller code is recorded as an
        ''' explicit choice, which the Url setter then respects.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' Stores the value first and then marks the choice as explicit. From then on, URL
                ' changes never switch default credentials off on their own.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Raised by OnLoginOperationCompleted once a LoginAsync call finishes. Its args carry the
        ''' results, any error, the cancellation flag and the userState given to LoginAsync.
        ''' </summary>
        Public Event LoginCompleted As LoginCompletedEventHandler
        
        Public Event LogoutCompleted As LogoutCompletedEventHandler
        
        Public Event ActivateCardUserCompleted As ActivateCardUserCompletedEventHandler
        
        Public Event GetInfoProductCardCompleted As GetInfoProductCardCompletedEventHandler
        
        Public Event GetInfoCardCompleted As GetInfoCardCompletedEventHandler
        
        Public Event GetInfoPatientCompleted As GetInfoPatientCompletedEventHandler
        
        Public Event UpdatePatientCompleted As UpdatePatientCompletedEventHandler
        
        Public Event GetStatementPatientProductsCompleted As GetStatementPatientProductsCompletedEventHandler
        
        Public Event GetBonusProductCompleted As GetBonusProductCompletedEventHandler
        
        Public Event GetBonusProductListCompleted As GetBonusProductListCompletedEventHandler
        
        Public Event GetInfoProductCompleted As GetInfoProductCompletedEventHandler
        
        ''' <summary>
        ''' Keeps the lower-case spelling of the remote operation, like getVersionAsync and its
        ''' handler.
        ''' </summary>
        Public Event getVersionCompleted As getVersionCompletedEventHandler
        
        Public Event GetPromocionesEspecialesVigentesCompleted As GetPromocionesEspecialesVigentesCompletedEventHandler
        
        Public Event GetPromocionesEspecialesCompleted As GetPromocionesEspecialesCompletedEventHandler
        
        Public Event GetInfoPromocionProductCompleted As GetInfoPromocionProductCompletedEventHandler
        
        Public Event Create_Sales_Folio_RecetaCompleted As Create_Sales_Folio_RecetaCompletedEventHandler
        
        Public Event GetInfoDevolucionProductosCompleted As GetInfoDevolucionProductosCompletedEventHandler
        
        Public Event GetInfoMessagesCompleted As GetInfoMessagesCompletedEventHandler
        
        Public Event GetReposicionesCadenaCompleted As GetReposicionesCadenaCompletedEventHandler
        
        Public Event GetReposicionesSucursalCompleted As GetReposicionesSucursalCompletedEventHandler
        
        ''' <summary>
        ''' TestConnectAsync reports its outcome only through this event; with no handler attached,
        ''' a failed connection test goes unnoticed.
        ''' </summary>
        Public Event TestConnectCompleted As TestConnectCompletedEventHandler
        
        Public Event GetCurpListCompleted As GetCurpListCompletedEventHandler
        
        Public Event GetEstadosListCompleted As GetEstadosListCompletedEventHandler
        
        Public Event GetPatientPointsCompleted As GetPatientPointsCompletedEventHandler
        
        Public Event GetStatementPatientPointsCompleted As GetStatementPatientPointsCompletedEventHandler
        
        Public Event GetProgramaPointsCompleted As GetProgramaPointsCompletedEventHandler
        
        Public Event GetProductoAcumulanCompleted As GetProductoAcumulanCompletedEventHandler
        
        Public Event GetProductoRedimenCompleted As GetProductoRedimenCompletedEventHandler
        
        Public Event GetInfoProductoProgramaCompleted As GetInfoProductoProgramaCompletedEventHandler
        
        ''' <summary>
        ''' Blocking call. It wraps the four arguments in one literal SOAP request for the Login
        ''' operation, waits for the reply and returns it as ResponseLogin.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Login", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Login(ByVal Usuario As String, ByVal Password As String, ByVal CodigoCadena As String, ByVal CodigoSucursal As String) As ResponseLogin
            ' Invoke finds this method's metadata by the name string, so the string must match the
            ' method name. The array order must also match the parameter order. A SOAP fault or
            ' transport failure surfaces here as an exception, not as a return value.
            Dim results() As Object = Me.Invoke("Login", New Object() {Usuario, Password, CodigoCadena, CodigoSucursal})
            ' Element 0 holds the operation's return value. CType passes Nothing through
            ' unchanged, so if the deserialized result is Nothing the caller receives Nothing.
            Return CType(results(0),ResponseLogin)
        End Function
        
        ''' <summary>
        ''' Starts the call with Nothing as userState, so handlers cannot tell this call apart by
        ''' state from other concurrent Login calls.
        ''' </summary>
        Public Overloads Sub LoginAsync(ByVal Usuario As String, ByVal Password As String, ByVal CodigoCadena As String, ByVal CodigoSucursal As String)
            Me.LoginAsync(Usuario, Password, CodigoCadena, CodigoSucursal, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the call without blocking. userState comes back untouched in the completion args,
        ''' and it is the object CancelAsync uses to find this pending call.
        ''' </summary>
        Public Overloads Sub LoginAsync(ByVal Usuario As String, ByVal Password As String, ByVal CodigoCadena As String, ByVal CodigoSucursal As String, ByVal userState As Object)
            ' Creating the delegate once and caching it avoids a new allocation on every call.
            ' Each call still gets its own completion through the userState kept by the base
            ' class.
            If (Me.LoginOperationCompleted Is Nothing) Then
                Me.LoginOperationCompleted = AddressOf Me.OnLoginOperationCompleted
            End If
            ' InvokeAsync captures the current synchronization context and later posts
            ' LoginOperationCompleted through it. OnLoginOperationCompleted therefore runs on that
            ' context, for example the UI thread of a forms application.
            Me.InvokeAsync("Login", New Object() {Usuario, Password, CodigoCadena, CodigoSucursal}, Me.LoginOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the base class's completion object for Login and turns it into the typed
        ''' LoginCompletedEventArgs.
        ''' </summary>
        Private Sub OnLoginOperationCompleted(ByVal arg As Object)
            ' LoginCompletedEvent is the hidden delegate field behind the LoginCompleted event.
            ' When no handler is attached, the outcome is dropped without notice, including any
            ' error.
            If (Not (Me.LoginCompletedEvent) Is Nothing) Then
                ' The base class hands this callback an InvokeCompletedEventArgs, so the cast
                ' matches what InvokeAsync was given above.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied across unchanged. When Error
                ' is set or Cancelled is True, the results are not a usable return value, so
                ' handlers must check those first.
                RaiseEvent LoginCompleted(Me, New LoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends only the session string and returns the service's Boolean answer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Logout", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Logout(ByVal Sesion As String) As Boolean
            Dim results() As Object = Me.Invoke("Logout", New Object() {Sesion})
            ' CType to Boolean turns a Nothing element into False, so a missing value reads the
            ' same as a False answer.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub LogoutAsync(ByVal Sesion As String)
            Me.LogoutAsync(Sesion, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same async pattern as LoginAsync with a single argument. The Sesion string is placed in
        ''' the argument array when the call starts.
        ''' </summary>
        Public Overloads Sub LogoutAsync(ByVal Sesion As String, ByVal userState As Object)
            If (Me.LogoutOperationCompleted Is Nothing) Then
                Me.LogoutOperationCompleted = AddressOf Me.OnLogoutOperationCompleted
            End If
            Me.InvokeAsync("Logout", New Object() {Sesion}, Me.LogoutOperationCompleted, userState)
        End Sub
        
        Private Sub OnLogoutOperationCompleted(ByVal arg As Object)
            ' Raises LogoutCompleted only when a handler is attached. A failed logout then reaches
            ' handlers as Error rather than as a thrown exception.
            If (Not (Me.LogoutCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LogoutCompleted(Me, New LogoutCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends eleven values in this exact order: session, user, card number, three name parts,
        ''' phone, email, sex, birth date and postal code. FechaNacimiento is a Date value and
        ''' cannot be Nothing; an unset variable holds Date.MinValue, which is what gets sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ActivateCardUser", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActivateCardUser(ByVal Sesion As String, ByVal Usuario As String, ByVal NoTarjeta As String, ByVal Nombre As String, ByVal ApellidoPaterno As String, ByVal ApellidoMaterno As String, ByVal Telefono As String, ByVal Email As String, ByVal Sexo As String, ByVal FechaNacimiento As Date, ByVal CP As String) As ResponseActivateCard
            ' The array mirrors the parameter list position by position. Adding or reordering a
            ' parameter must be done here, in the attribute-bearing signature and in both Async
            ' overloads.
            Dim results() As Object = Me.Invoke("ActivateCardUser", New Object() {Sesion, Usuario, NoTarjeta, Nombre, ApellidoPaterno, ApellidoMaterno, Telefono, Email, Sexo, FechaNacimiento, CP})
            Return CType(results(0),ResponseActivateCard)
        End Function
        
        ''' <summary>
        ''' Forwards all eleven values plus Nothing for userState to the full overload.
        ''' </summary>
        Public Overloads Sub ActivateCardUserAsync(ByVal Sesion As String, ByVal Usuario As String, ByVal NoTarjeta As String, ByVal Nombre As String, ByVal ApellidoPaterno As String, ByVal ApellidoMaterno As String, ByVal Telefono As String, ByVal Email As String, ByVal Sexo As String, ByVal FechaNacimiento As Date, ByVal CP As String)
            Me.ActivateCardUserAsync(Sesion, Usuario, NoTarjeta, Nombre, ApellidoPaterno, ApellidoMaterno, Telefono, Email, Sexo, FechaNacimiento, CP, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of ActivateCardUser. The twelfth argument is userState, and the other eleven
        ''' keep the same order as the blocking method.
        ''' </summary>
        Public Overloads Sub ActivateCardUserAsync(ByVal Sesion As String, ByVal Usuario As String, ByVal NoTarjeta As String, ByVal Nombre As String, ByVal ApellidoPaterno As String, ByVal ApellidoMaterno As String, ByVal Telefono As String, ByVal Email As String, ByVal Sexo As String, ByVal FechaNacimiento As Date, ByVal CP As String, ByVal userState As Object)
            If (Me.ActivateCardUserOperationCompleted Is Nothing) Then
                Me.ActivateCardUserOperationCompleted = AddressOf Me.OnActivateCardUserOperationCompleted
            End If
            Me.InvokeAsync("ActivateCardUser", New Object() {Sesion, Usuario, NoTarjeta, Nombre, ApellidoPaterno, ApellidoMaterno, Telefono, Email, Sexo, FechaNacimiento, CP}, Me.ActivateCardUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnActivateCardUserOperationCompleted(ByVal arg As Object)
            ' ActivateCardUserCompletedEvent is checked first, so the cast and args construction
            ' happen only when someone listens.
            If (Not (Me.ActivateCardUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ActivateCardUserCompleted(Me, New ActivateCardUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns an array of ResponseInfoProductCard for one card number, exactly as
        ''' deserialized; callers need to handle an empty array as well as Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetInfoProductCard", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetInfoProductCard(ByVal Sesion As String, ByVal NoTarjeta As String) As ResponseInfoProductCard()
            Dim results() As Object = Me.Invoke("GetInfoProductCard", New Object() {Sesion, NoTarjeta})
            ' The cast targets the array type, not one element, so a reply holding a single object
            ' of another shape fails with InvalidCastException.
            Return CType(results(0),ResponseInfoProductCard())
        End Function
        
        Public Overloads Sub GetInfoProductCardAsync(ByVal Sesion As String, ByVal NoTarjeta As String)
            Me.GetInfoProductCardAsync(Sesion, NoTarjeta, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form taking the session, the card number and userState. The array returned by the
        ''' service reaches handlers through the results copied into the event args.
        ''' </summary>
        Public Overloads Sub GetInfoProductCardAsync(ByVal Sesion As String, ByVal NoTarjeta As String, ByVal userState As Object)
            If (Me.GetInfoProductCardOperationCompleted Is Nothing) Then
                Me.GetInfoProductCardOperationCompleted = AddressOf Me.OnGetInfoProductCardOperationCompleted
            End If
            Me.InvokeAsync("GetInfoProductCard", New Object() {Sesion, NoTarjeta}, Me.GetInfoProductCardOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetInfoProductCardOperationCompleted(ByVal arg As Object)
            ' GetInfoProductCardCompletedEvent is the event's backing field; Nothing means no
            ' subscribers, and then the reply is discarded.
            If (Not (Me.GetInfoProductCardCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetInfoProductCardCompleted(Me, New GetInfoProductCardCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up one card by number within a session and returns a single Tarjeta object.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetInfoCard", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetInfoCard(ByVal Sesion As String, ByVal NoTarjeta As String) As Tarjeta
            ' Same two-slot argument array, session then card number, that GetInfoProductCard and
            ' GetInfoPatient use; only the operation name string differs.
            Dim results() As Object = Me.Invoke("GetInfoCard", New Object() {Sesion, NoTarjeta})
            Return CType(results(0),Tarjeta)
        End Function
        
        Public Overloads Sub GetInfoCardAsync(ByVal Sesion As String, ByVal NoTarjeta As String)
            Me.GetInfoCardAsync(Sesion, NoTarjeta, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback field is shared by every GetInfoCardAsync call on this instance;
        ''' overlapping calls are told apart only by their userState.
        ''' </summary>
        Public Overloads Sub GetInfoCardAsync(ByVal Sesion As String, ByVal NoTarjeta As String, ByVal userState As Object)
            If (Me.GetInfoCardOperationCompleted Is Nothing) Then
                Me.GetInfoCardOperationCompleted = AddressOf Me.OnGetInfoCardOperationCompleted
            End If
            Me.InvokeAsync("GetInfoCard", New Object() {Sesion, NoTarjeta}, Me.GetInfoCardOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetInfoCardOperationCompleted(ByVal arg As Object)
            ' Handler for GetInfoCardAsync; its guard on the event field skips everything when no
            ' one subscribed.
            If (Not (Me.GetInfoCardCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetInfoCardCompleted(Me, New GetInfoCardCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the card number as the lookup key and returns the service's InfoPaciente for it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetInfoPatient", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetInfoPatient(ByVal Sesion As String, ByVal NoTarjeta As String) As InfoPaciente
            Dim results() As Object = Me.Invoke("GetInfoPatient", New Object() {Sesion, NoTarjeta})
            Return CType(results(0),InfoPaciente)
        End Function
        
        Public Overloads Sub GetInfoPatientAsync(ByVal Sesion As String, ByVal NoTarjeta As String)
            Me.GetInfoPatientAsync(Sesion, NoTarjeta, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of GetInfoPatient. userState travels through InvokeAsync to the completion
        ''' args without being read by this class.
        ''' </summary>
        Public Overloads Sub GetInfoPatientAsync(ByVal Sesion As String, ByVal NoTarjeta As String, ByVal userState As Object)
            If (Me.GetInfoPatientOperationCompleted Is Nothing) Then
                Me.GetInfoPatientOperationCompleted = AddressOf Me.OnGetInfoPatientOperationCompleted
            End If
            Me.InvokeAsync("GetInfoPatient", New Object() {Sesion, NoTarjeta}, Me.GetInfoPatientOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetInfoPatientOperationCompleted(ByVal arg As Object)
            ' Same guard-and-wrap steps as the other handlers, producing
            ' GetInfoPatientCompletedEventArgs.
            If (Not (Me.GetInfoPatientCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetInfoPatientCompleted(Me, New GetInfoPatientCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike most operations, the patient data travels as one RequestUpdatePatient object that
        ''' the XML serializer expands. With wrapped parameters, the element names on the wire come
        ''' from the parameter names, so renaming sesion or paciente changes the request format.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdatePatient", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdatePatient(ByVal sesion As String, ByVal paciente As RequestUpdatePatient) As ResponseUpdatePatient
            ' The object reference is placed in the array as is; its fields are read only when the
            ' request is serialized inside Invoke.
            Dim results() As Object = Me.Invoke("UpdatePatient", New Object() {sesion, paciente})
            Return CType(results(0),ResponseUpdatePatient)
        End Function
        
        Public Overloads Sub UpdatePatientAsync(ByVal sesion As String, ByVal paciente As RequestUpdatePatient)
            Me.UpdatePatientAsync(sesion, paciente, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of UpdatePatient. The RequestUpdatePatient object is serialized when the
        ''' request is written, so changing it before the call has actually been sent may change
        ''' what is sent.
        ''' </summary>
        Public Overloads Sub UpdatePatientAsync(ByVal sesion As String, ByVal paciente As RequestUpdatePatient, ByVal userState As Object)
            If (Me.UpdatePatientOperationCompleted Is Nothing) Then
                Me.UpdatePatientOperationCompleted = AddressOf Me.OnUpdatePatientOperationCompleted
            End If
            Me.InvokeAsync("UpdatePatient", New Object() {sesion, paciente}, Me.UpdatePatientOperationCompleted, userState)
        End Sub
        
        Private Sub OnUpdatePatientOperationCompleted(ByVal arg As Object)
            ' Raises UpdatePatientCompleted with the ResponseUpdatePatient carried in the copied
            ' results when the call succeeded.
            If (Not (Me.UpdatePatientCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UpdatePatientCompleted(Me, New UpdatePatientCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a single ResponseStatementPatientProducts object for the card; compare
        ''' GetStatementPatientPoints, which takes the same arguments but returns
        ''' ResponseStatementPoints.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetStatementPatientProducts", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetStatementPatientProducts(ByVal Sesion As String, ByVal NoTarjeta As String) As ResponseStatementPatientProducts
            Dim results() As Object = Me.Invoke("GetStatementPatientProducts", New Object() {Sesion, NoTarjeta})
            Return CType(results(0),ResponseStatementPatientProducts)
        End Function
        
        Public Overloads Sub GetStatementPatientProductsAsync(ByVal Sesion As String, ByVal NoTarjeta As String)
            Me.GetStatementPatientProductsAsync(Sesion, NoTarjeta, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of GetStatementPatientProducts, with the usual lazily created callback.
        ''' </summary>
        Public Overloads Sub GetStatementPatientProductsAsync(ByVal Sesion As String, ByVal NoTarjeta As String, ByVal userState As Object)
            If (Me.GetStatementPatientProductsOperationCompleted Is Nothing) Then
                Me.GetStatementPatientProductsOperationCompleted = AddressOf Me.OnGetStatementPatientProductsOperationCompleted
            End If
            Me.InvokeAsync("GetStatementPatientProducts", New Object() {Sesion, NoTarjeta}, Me.GetStatementPatientProductsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetStatementPatientProductsOperationCompleted(ByVal arg As Object)
            ' Handler for the statement-of-products call; it does nothing when the event has no
            ' subscribers.
            If (Not (Me.GetStatementPatientProductsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetStatementPatientProductsCompleted(Me, New GetStatementPatientProductsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Piezas is a Long and is sent as a 64-bit integer element. The reply is an array of
        ''' ResponseBonus for the given card, SKU and quantity.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetBonusProduct", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBonusProduct(ByVal Sesion As String, ByVal NoTarjeta As String, ByVal Sku As String, ByVal Piezas As Long) As ResponseBonus()
            ' Four slots in the order session, card, SKU, quantity; Piezas is boxed into the
            ' Object array as a Long.
            Dim results() As Object = Me.Invoke("GetBonusProduct", New Object() {Sesion, NoTarjeta, Sku, Piezas})
            Return CType(results(0),ResponseBonus())
        End Function
        
        Public Overloads Sub GetBonusProductAsync(ByVal Sesion As String, ByVal NoTarjeta As String, ByVal Sku As String, ByVal Piezas As Long)
            Me.GetBonusProductAsync(Sesion, NoTarjeta, Sku, Piezas, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of GetBonusProduct. The Long quantity is boxed into the argument array at
        ''' call time, so later changes to the caller's variable have no effect.
        ''' </summary>
        Public Overloads Sub GetBonusProductAsync(ByVal Sesion As String, ByVal NoTarjeta As String, ByVal Sku As String, ByVal Piezas As Long, ByVal userState As Object)
            If (Me.GetBonusProductOperationCompleted Is Nothing) Then
                Me.GetBonusProductOperationCompleted = AddressOf Me.OnGetBonusProductOperationCompleted
            End If
            Me.InvokeAsync("GetBonusProduct", New Object() {Sesion, NoTarjeta, Sku, Piezas}, Me.GetBonusProductOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetBonusProductOperationCompleted(ByVal arg As Object)
            ' Handler for GetBonusProductAsync, building GetBonusProductCompletedEventArgs only
            ' when a handler is attached.
            If (Not (Me.GetBonusProductCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetBonusProductCompleted(Me, New GetBonusProductCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a whole list of BonusProductList items in one request and returns an array of
        ''' ResponseBonusList, instead of one call per product as GetBonusProduct needs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetBonusProductList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBonusProductList(ByVal Sesion As String, ByVal NoTarjeta As String, ByVal Productos() As BonusProductList) As ResponseBonusList()
            ' Productos goes in as a single element of the argument array rather than being spread
            ' out, so the service receives one parameter holding the whole list.
            Dim results() As Object = Me.Invoke("GetBonusProductList", New Object() {Sesion, NoTarjeta, Productos})
            Return CType(results(0),ResponseBonusList())
        End Function
        
        Public Overloads Sub GetBonusProductListAsync(ByVal Sesion As String, ByVal NoTarjeta As String, ByVal Productos() As BonusProductList)
            Me.GetBonusProductListAsync(Sesion, NoTarjeta, Productos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of GetBonusProductList. The Productos array reference is kept in the argument
        ''' array until the request is serialized.
        ''' </summary>
        Public Overloads Sub GetBonusProductListAsync(ByVal Sesion As String, ByVal NoTarjeta As String, ByVal Productos() As BonusProductList, ByVal userState As Object)
            If (Me.GetBonusProductListOperationCompleted Is Nothing) Then
                Me.GetBonusProductListOperationCompleted = AddressOf Me.OnGetBonusProductListOperationCompleted
            End If
            Me.InvokeAsync("GetBonusProductList", New Object() {Sesion, NoTarjeta, Productos}, Me.GetBonusProductListOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetBonusProductListOperationCompleted(ByVal arg As Object)
            ' Raises GetBonusProductListCompleted; the ResponseBonusList array is inside the
            ' copied results.
            If (Not (Me.GetBonusProductListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetBonusProductListCompleted(Me, New GetBonusProductListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no card number, only the session, SKU and purchased quantity as a Long, and
        ''' returns one Articulo.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetInfoProduct", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetInfoProduct(ByVal Sesion As String, ByVal Sku As String, ByVal PiezasCompradas As Long) As Articulo
            Dim results() As Object = Me.Invoke("GetInfoProduct", New Object() {Sesion, Sku, PiezasCompradas})
            Return CType(results(0),Articulo)
        End Function
        
        Public Overloads Sub GetInfoProductAsync(ByVal Sesion As String, ByVal Sku As String, ByVal PiezasCompradas As Long)
            Me.GetInfoProductAsync(Sesion, Sku, PiezasCompradas, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of GetInfoProduct with the same three arguments before userState.
        ''' </summary>
        Public Overloads Sub GetInfoProductAsync(ByVal Sesion As String, ByVal Sku As String, ByVal PiezasCompradas As Long, ByVal userState As Object)
            If (Me.GetInfoProductOperationCompleted Is Nothing) Then
                Me.GetInfoProductOperationCompleted = AddressOf Me.OnGetInfoProductOperationCompleted
            End If
            Me.InvokeAsync("GetInfoProduct", New Object() {Sesion, Sku, PiezasCompradas}, Me.GetInfoProductOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetInfoProductOperationCompleted(ByVal arg As Object)
            ' Handler for GetInfoProductAsync; the cast to InvokeCompletedEventArgs matches what
            ' InvokeAsync supplies.
            If (Not (Me.GetInfoProductCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetInfoProductCompleted(Me, New GetInfoProductCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no arguments and no session, and returns a String from the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/getVersion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getVersion() As String
            ' New Object(-1) {} is how VB writes an array with zero elements, matching the empty
            ' parameter list.
            Dim results() As Object = Me.Invoke("getVersion", New Object(-1) {})
            ' A String result is cast directly, so Nothing stays Nothing for the caller.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getVersionAsync()
            Me.getVersionAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of getVersion; only userState is forwarded, together with the same empty
        ''' argument array.
        ''' </summary>
        Public Overloads Sub getVersionAsync(ByVal userState As Object)
            If (Me.getVersionOperationCompleted Is Nothing) Then
                Me.getVersionOperationCompleted = AddressOf Me.OngetVersionOperationCompleted
            End If
            Me.InvokeAsync("getVersion", New Object(-1) {}, Me.getVersionOperationCompleted, userState)
        End Sub
        
        Private Sub OngetVersionOperationCompleted(ByVal arg As Object)
            ' The lower-case event field getVersionCompletedEvent backs the getVersionCompleted
            ' event declared above.
            If (Not (Me.getVersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getVersionCompleted(Me, New getVersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends one GetPromocionesRequest object and returns GetPromocionesResponse0. That is a
        ''' different type from the one GetPromocionesEspeciales returns for the same request type,
        ''' so the two casts must stay distinct.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPromocionesEspecialesVigentes", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPromocionesEspecialesVigentes(ByVal request As GetPromocionesRequest) As GetPromocionesResponse0
            Dim results() As Object = Me.Invoke("GetPromocionesEspecialesVigentes", New Object() {request})
            ' Casting to GetPromocionesResponse instead would throw InvalidCastException, because
            ' the deserializer builds the type declared by this method's signature.
            Return CType(results(0),GetPromocionesResponse0)
        End Function
        
        Public Overloads Sub GetPromocionesEspecialesVigentesAsync(ByVal request As GetPromocionesRequest)
            Me.GetPromocionesEspecialesVigentesAsync(request, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of GetPromocionesEspecialesVigentes; the request object is forwarded
        ''' unchanged.
        ''' </summary>
        Public Overloads Sub GetPromocionesEspecialesVigentesAsync(ByVal request As GetPromocionesRequest, ByVal userState As Object)
            If (Me.GetPromocionesEspecialesVigentesOperationCompleted Is Nothing) Then
                Me.GetPromocionesEspecialesVigentesOperationCompleted = AddressOf Me.OnGetPromocionesEspecialesVigentesOperationCompleted
            End If
            Me.InvokeAsync("GetPromocionesEspecialesVigentes", New Object() {request}, Me.GetPromocionesEspecialesVigentesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPromocionesEspecialesVigentesOperationCompleted(ByVal arg As Object)
            ' Raises GetPromocionesEspecialesVigentesCompleted, whose args receive the
            ' GetPromocionesResponse0 reply inside the results.
            If (Not (Me.GetPromocionesEspecialesVigentesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPromocionesEspecialesVigentesCompleted(Me, New GetPromocionesEspecialesVigentesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request type as GetPromocionesEspecialesVigentes but a different operation name and
        ''' return type, GetPromocionesResponse.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPromocionesEspeciales", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPromocionesEspeciales(ByVal request As GetPromocionesRequest) As GetPromocionesResponse
            Dim results() As Object = Me.Invoke("GetPromocionesEspeciales", New Object() {request})
            Return CType(results(0),GetPromocionesResponse)
        End Function
        
        Public Overloads Sub GetPromocionesEspecialesAsync(ByVal request As GetPromocionesRequest)
            Me.GetPromocionesEspecialesAsync(request, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of GetPromocionesEspeciales, using its own callback field and completion
        ''' event separate from the Vigentes variant.
        ''' </summary>
        Public Overloads Sub GetPromocionesEspecialesAsync(ByVal request As GetPromocionesRequest, ByVal userState As Object)
            If (Me.GetPromocionesEspecialesOperationCompleted Is Nothing) Then
                Me.GetPromocionesEspecialesOperationCompleted = AddressOf Me.OnGetPromocionesEspecialesOperationCompleted
            End If
            Me.InvokeAsync("GetPromocionesEspeciales", New Object() {request}, Me.GetPromocionesEspecialesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPromocionesEspecialesOperationCompleted(ByVal arg As Object)
            ' Handler for GetPromocionesEspecialesAsync, skipped entirely when no one subscribed.
            If (Not (Me.GetPromocionesEspecialesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPromocionesEspecialesCompleted(Me, New GetPromocionesEspecialesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up promotion information for one SKU within a session and returns a
        ''' GetPromocionCurrentResponse.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetInfoPromocionProduct", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetInfoPromocionProduct(ByVal Sesion As String, ByVal Sku As String) As GetPromocionCurrentResponse
            Dim results() As Object = Me.Invoke("GetInfoPromocionProduct", New Object() {Sesion, Sku})
            Return CType(results(0),GetPromocionCurrentResponse)
        End Function
        
        Public Overloads Sub GetInfoPromocionProductAsync(ByVal Sesion As String, ByVal Sku As String)
            Me.GetInfoPromocionProductAsync(Sesion, Sku, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of GetInfoPromocionProduct with the session and SKU.
        ''' </summary>
        Public Overloads Sub GetInfoPromocionProductAsync(ByVal Sesion As String, ByVal Sku As String, ByVal userState As Object)
            If (Me.GetInfoPromocionProductOperationCompleted Is Nothing) Then
                Me.GetInfoPromocionProductOperationCompleted = AddressOf Me.OnGetInfoPromocionProductOperationCompleted
            End If
            Me.InvokeAsync("GetInfoPromocionProduct", New Object() {Sesion, Sku}, Me.GetInfoPromocionProductOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetInfoPromocionProductOperationCompleted(ByVal arg As Object)
            ' Raises GetInfoPromocionProductCompleted with the copied results, error, cancellation
            ' flag and userState.
            If (Not (Me.GetInfoPromocionProductCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetInfoPromocionProductCompleted(Me, New GetInfoPromocionProductCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a Pedido header, its PedidoArticulos line items and the FolioReceta string in one
        ''' request, and returns ResponseSales.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Create_Sales_Folio_Receta", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Create_Sales_Folio_Receta(ByVal Sesion As String, ByVal Pedido As Pedido, ByVal Articulos() As PedidoArticulos, ByVal FolioReceta As String) As ResponseSales
            ' Four slots: the session, the Pedido object, the whole PedidoArticulos array as one
            ' element, then FolioReceta; the parameter named Pedido shares its type's name, which
            ' VB allows.
            Dim results() As Object = Me.Invoke("Create_Sales_Folio_Receta", New Object() {Sesion, Pedido, Articulos, FolioReceta})
            Return CType(results(0),ResponseSales)
        End Function
        
        Public Overloads Sub Create_Sales_Folio_RecetaAsync(ByVal Sesion As String, ByVal Pedido As Pedido, ByVal Articulos() As PedidoArticulos, ByVal FolioReceta As String)
            Me.Create_Sales_Folio_RecetaAsync(Sesion, Pedido, Articulos, FolioReceta, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of Create_Sales_Folio_Receta. If the call is cancelled or fails, handlers
        ''' learn of it only through the event args, so they cannot assume the sale went through.
        ''' </summary>
        Public Overloads Sub Create_Sales_Folio_RecetaAsync(ByVal Sesion As String, ByVal Pedido As Pedido, ByVal Articulos() As PedidoArticulos, ByVal FolioReceta As String, ByVal userState As Object)
            If (Me.Create_Sales_Folio_RecetaOperationCompleted Is Nothing) Then
                Me.Create_Sales_Folio_RecetaOperationCompleted = AddressOf Me.OnCreate_Sales_Folio_RecetaOperationCompleted
            End If
            Me.InvokeAsync("Create_Sales_Folio_Receta", New Object() {Sesion, Pedido, Articulos, FolioReceta}, Me.Create_Sales_Folio_RecetaOperationCompleted, userState)
        End Sub
        
        Private Sub OnCreate_Sales_Folio_RecetaOperationCompleted(ByVal arg As Object)
            ' Handler for the sales call; with no subscriber the ResponseSales reply is thrown
            ' away.
            If (Not (Me.Create_Sales_Folio_RecetaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Create_Sales_Folio_RecetaCompleted(Me, New Create_Sales_Folio_RecetaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a String array of SKUs as one parameter and returns a single
        ''' ResponseGetInfoDevolucionesProductos covering them.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetInfoDevolucionProductos", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetInfoDevolucionProductos(ByVal sesion As String, ByVal skuProductos() As String) As ResponseGetInfoDevolucionesProductos
            Dim results() As Object = Me.Invoke("GetInfoDevolucionProductos", New Object() {sesion, skuProductos})
            Return CType(results(0),ResponseGetInfoDevolucionesProductos)
        End Function
        
        Public Overloads Sub GetInfoDevolucionProductosAsync(ByVal sesion As String, ByVal skuProductos() As String)
            Me.GetInfoDevolucionProductosAsync(sesion, skuProductos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of GetInfoDevolucionProductos; the skuProductos array reference is forwarded
        ''' as one element.
        ''' </summary>
        Public Overloads Sub GetInfoDevolucionProductosAsync(ByVal sesion As String, ByVal skuProductos() As String, ByVal userState As Object)
            If (Me.GetInfoDevolucionProductosOperationCompleted Is Nothing) Then
                Me.GetInfoDevolucionProductosOperationCompleted = AddressOf Me.OnGetInfoDevolucionProductosOperationCompleted
            End If
            Me.InvokeAsync("GetInfoDevolucionProductos", New Object() {sesion, skuProductos}, Me.GetInfoDevolucionProductosOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetInfoDevolucionProductosOperationCompleted(ByVal arg As Object)
            ' Raises GetInfoDevolucionProductosCompleted when someone listens.
            If (Not (Me.GetInfoDevolucionProductosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetInfoDevolucionProductosCompleted(Me, New GetInfoDevolucionProductosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only the session and returns ResponseGetInfoMessages.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetInfoMessages", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetInfoMessages(ByVal sesion As String) As ResponseGetInfoMessages
            Dim results() As Object = Me.Invoke("GetInfoMessages", New Object() {sesion})
            Return CType(results(0),ResponseGetInfoMessages)
        End Function
        
        Public Overloads Sub GetInfoMessagesAsync(ByVal sesion As String)
            Me.GetInfoMessagesAsync(sesion, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of GetInfoMessages with the single session argument.
        ''' </summary>
        Public Overloads Sub GetInfoMessagesAsync(ByVal sesion As String, ByVal userState As Object)
            If (Me.GetInfoMessagesOperationCompleted Is Nothing) Then
                Me.GetInfoMessagesOperationCompleted = AddressOf Me.OnGetInfoMessagesOperationCompleted
            End If
            Me.InvokeAsync("GetInfoMessages", New Object() {sesion}, Me.GetInfoMessagesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetInfoMessagesOperationCompleted(ByVal arg As Object)
            ' Handler for GetInfoMessagesAsync, following the same guard, cast and raise steps as
            ' the other handlers.
            If (Not (Me.GetInfoMessagesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetInfoMessagesCompleted(Me, New GetInfoMessagesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns ResponseReposiciones, the same type as GetReposicionesSucursal. Only the
        ''' operation name string differs, so the two names must not be swapped.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetReposicionesCadena", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReposicionesCadena(ByVal Sesion As String) As ResponseReposiciones
            Dim results() As Object = Me.Invoke("GetReposicionesCadena", New Object() {Sesion})
            Return CType(results(0),ResponseReposiciones)
        End Function
        
        Public Overloads Sub GetReposicionesCadenaAsync(ByVal Sesion As String)
            Me.GetReposicionesCadenaAsync(Sesion, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of GetReposicionesCadena with its own callback field, so its completions
        ''' never reach GetReposicionesSucursalCompleted.
        ''' </summary>
        Public Overloads Sub GetReposicionesCadenaAsync(ByVal Sesion As String, ByVal userState As Object)
            If (Me.GetReposicionesCadenaOperationCompleted Is Nothing) Then
                Me.GetReposicionesCadenaOperationCompleted = AddressOf Me.OnGetReposicionesCadenaOperationCompleted
            End If
            Me.InvokeAsync("GetReposicionesCadena", New Object() {Sesion}, Me.GetReposicionesCadenaOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetReposicionesCadenaOperationCompleted(ByVal arg As Object)
            ' Raises GetReposicionesCadenaCompleted with the copied outcome.
            If (Not (Me.GetReposicionesCadenaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetReposicionesCadenaCompleted(Me, New GetReposicionesCadenaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The branch-level counterpart of GetReposicionesCadena: same argument and return type,
        ''' different operation name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetReposicionesSucursal", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetReposicionesSucursal(ByVal Sesion As String) As ResponseReposiciones
            Dim results() As Object = Me.Invoke("GetReposicionesSucursal", New Object() {Sesion})
            Return CType(results(0),ResponseReposiciones)
        End Function
        
        Public Overloads Sub GetReposicionesSucursalAsync(ByVal Sesion As String)
            Me.GetReposicionesSucursalAsync(Sesion, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of GetReposicionesSucursal.
        ''' </summary>
        Public Overloads Sub GetReposicionesSucursalAsync(ByVal Sesion As String, ByVal userState As Object)
            If (Me.GetReposicionesSucursalOperationCompleted Is Nothing) Then
                Me.GetReposicionesSucursalOperationCompleted = AddressOf Me.OnGetReposicionesSucursalOperationCompleted
            End If
            Me.InvokeAsync("GetReposicionesSucursal", New Object() {Sesion}, Me.GetReposicionesSucursalOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetReposicionesSucursalOperationCompleted(ByVal arg As Object)
            ' Handler for GetReposicionesSucursalAsync; it does nothing when the event has no
            ' subscribers.
            If (Not (Me.GetReposicionesSucursalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetReposicionesSucursalCompleted(Me, New GetReposicionesSucursalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' No arguments and no session. A transport failure throws from Invoke instead of returning
        ''' False, so callers who want a yes/no answer must also catch exceptions.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TestConnect", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TestConnect() As Boolean
            Dim results() As Object = Me.Invoke("TestConnect", New Object(-1) {})
            ' As with Logout, a Nothing element converts to False under CType.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub TestConnectAsync()
            Me.TestConnectAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of TestConnect. A failure arrives as Error in TestConnectCompleted rather
        ''' than as an exception.
        ''' </summary>
        Public Overloads Sub TestConnectAsync(ByVal userState As Object)
            If (Me.TestConnectOperationCompleted Is Nothing) Then
                Me.TestConnectOperationCompleted = AddressOf Me.OnTestConnectOperationCompleted
            End If
            Me.InvokeAsync("TestConnect", New Object(-1) {}, Me.TestConnectOperationCompleted, userState)
        End Sub
        
        Private Sub OnTestConnectOperationCompleted(ByVal arg As Object)
            ' Raises TestConnectCompleted; handlers must check Error and Cancelled before reading
            ' the Boolean result.
            If (Not (Me.TestConnectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TestConnectCompleted(Me, New TestConnectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Seven arguments in a fixed order, ending with the Fecha_Nacimiento Date and the Estado
        ''' string; returns ResponseCurpList.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetCurpList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCurpList(ByVal Sesion As String, ByVal Nombres As String, ByVal ApellidoPaterno As String, ByVal ApellidoMaterno As String, ByVal Genero As String, ByVal Fecha_Nacimiento As Date, ByVal Estado As String) As ResponseCurpList
            ' The underscore in Fecha_Nacimiento carries over into the wrapped element name, since
            ' wire names follow the parameter names.
            Dim results() As Object = Me.Invoke("GetCurpList", New Object() {Sesion, Nombres, ApellidoPaterno, ApellidoMaterno, Genero, Fecha_Nacimiento, Estado})
            Return CType(results(0),ResponseCurpList)
        End Function
        
        Public Overloads Sub GetCurpListAsync(ByVal Sesion As String, ByVal Nombres As String, ByVal ApellidoPaterno As String, ByVal ApellidoMaterno As String, ByVal Genero As String, ByVal Fecha_Nacimiento As Date, ByVal Estado As String)
            Me.GetCurpListAsync(Sesion, Nombres, ApellidoPaterno, ApellidoMaterno, Genero, Fecha_Nacimiento, Estado, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of GetCurpList with the same seven arguments before userState.
        ''' </summary>
        Public Overloads Sub GetCurpListAsync(ByVal Sesion As String, ByVal Nombres As String, ByVal ApellidoPaterno As String, ByVal ApellidoMaterno As String, ByVal Genero As String, ByVal Fecha_Nacimiento As Date, ByVal Estado As String, ByVal userState As Object)
            If (Me.GetCurpListOperationCompleted Is Nothing) Then
                Me.GetCurpListOperationCompleted = AddressOf Me.OnGetCurpListOperationCompleted
            End If
            Me.InvokeAsync("GetCurpList", New Object() {Sesion, Nombres, ApellidoPaterno, ApellidoMaterno, Genero, Fecha_Nacimiento, Estado}, Me.GetCurpListOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetCurpListOperationCompleted(ByVal arg As Object)
            ' Raises GetCurpListCompleted only if a handler is attached.
            If (Not (Me.GetCurpListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetCurpListCompleted(Me, New GetCurpListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only the session and returns ResponseEstadosList.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetEstadosList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetEstadosList(ByVal Sesion As String) As ResponseEstadosList
            Dim results() As Object = Me.Invoke("GetEstadosList", New Object() {Sesion})
            Return CType(results(0),ResponseEstadosList)
        End Function
        
        Public Overloads Sub GetEstadosListAsync(ByVal Sesion As String)
            Me.GetEstadosListAsync(Sesion, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of GetEstadosList.
        ''' </summary>
        Public Overloads Sub GetEstadosListAsync(ByVal Sesion As String, ByVal userState As Object)
            If (Me.GetEstadosListOperationCompleted Is Nothing) Then
                Me.GetEstadosListOperationCompleted = AddressOf Me.OnGetEstadosListOperationCompleted
            End If
            Me.InvokeAsync("GetEstadosList", New Object() {Sesion}, Me.GetEstadosListOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetEstadosListOperationCompleted(ByVal arg As Object)
            ' Handler for GetEstadosListAsync with the usual guard on the event field.
            If (Not (Me.GetEstadosListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetEstadosListCompleted(Me, New GetEstadosListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns ResponsePoints for a card number within a session.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPatientPoints", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPatientPoints(ByVal Sesion As String, ByVal NoTarjeta As String) As ResponsePoints
            Dim results() As Object = Me.Invoke("GetPatientPoints", New Object() {Sesion, NoTarjeta})
            Return CType(results(0),ResponsePoints)
        End Function
        
        Public Overloads Sub GetPatientPointsAsync(ByVal Sesion As String, ByVal NoTarjeta As String)
            Me.GetPatientPointsAsync(Sesion, NoTarjeta, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of GetPatientPoints taking the session, card number and userState.
        ''' </summary>
        Public Overloads Sub GetPatientPointsAsync(ByVal Sesion As String, ByVal NoTarjeta As String, ByVal userState As Object)
            If (Me.GetPatientPointsOperationCompleted Is Nothing) Then
                Me.GetPatientPointsOperationCompleted = AddressOf Me.OnGetPatientPointsOperationCompleted
            End If
            Me.InvokeAsync("GetPatientPoints", New Object() {Sesion, NoTarjeta}, Me.GetPatientPointsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPatientPointsOperationCompleted(ByVal arg As Object)
            ' Raises GetPatientPointsCompleted with the copied outcome.
            If (Not (Me.GetPatientPointsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPatientPointsCompleted(Me, New GetPatientPointsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same arguments as GetStatementPatientProducts but a different operation name and the
        ''' ResponseStatementPoints return type.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetStatementPatientPoints", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetStatementPatientPoints(ByVal Sesion As String, ByVal NoTarjeta As String) As ResponseStatementPoints
            Dim results() As Object = Me.Invoke("GetStatementPatientPoints", New Object() {Sesion, NoTarjeta})
            Return CType(results(0),ResponseStatementPoints)
        End Function
        
        Public Overloads Sub GetStatementPatientPointsAsync(ByVal Sesion As String, ByVal NoTarjeta As String)
            Me.GetStatementPatientPointsAsync(Sesion, NoTarjeta, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of GetStatementPatientPoints.
        ''' </summary>
        Public Overloads Sub GetStatementPatientPointsAsync(ByVal Sesion As String, ByVal NoTarjeta As String, ByVal userState As Object)
            If (Me.GetStatementPatientPointsOperationCompleted Is Nothing) Then
                Me.GetStatementPatientPointsOperationCompleted = AddressOf Me.OnGetStatementPatientPointsOperationCompleted
            End If
            Me.InvokeAsync("GetStatementPatientPoints", New Object() {Sesion, NoTarjeta}, Me.GetStatementPatientPointsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetStatementPatientPointsOperationCompleted(ByVal arg As Object)
            ' Handler for GetStatementPatientPointsAsync; nothing happens without a subscriber.
            If (Not (Me.GetStatementPatientPointsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetStatementPatientPointsCompleted(Me, New GetStatementPatientPointsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only the session and returns ResponseProgramasPoint.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetProgramaPoints", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetProgramaPoints(ByVal Sesion As String) As ResponseProgramasPoint
            Dim results() As Object = Me.Invoke("GetProgramaPoints", New Object() {Sesion})
            Return CType(results(0),ResponseProgramasPoint)
        End Function
        
        Public Overloads Sub GetProgramaPointsAsync(ByVal Sesion As String)
            Me.GetProgramaPointsAsync(Sesion, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of GetProgramaPoints.
        ''' </summary>
        Public Overloads Sub GetProgramaPointsAsync(ByVal Sesion As String, ByVal userState As Object)
            If (Me.GetProgramaPointsOperationCompleted Is Nothing) Then
                Me.GetProgramaPointsOperationCompleted = AddressOf Me.OnGetProgramaPointsOperationCompleted
            End If
            Me.InvokeAsync("GetProgramaPoints", New Object() {Sesion}, Me.GetProgramaPointsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetProgramaPointsOperationCompleted(ByVal arg As Object)
            ' Raises GetProgramaPointsCompleted when someone listens.
            If (Not (Me.GetProgramaPointsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetProgramaPointsCompleted(Me, New GetProgramaPointsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The return type, ResponseProductosSuman, is named differently from the operation,
        ''' GetProductoAcumulan; the cast must use the return type, not a name derived from the
        ''' operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetProductoAcumulan", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetProductoAcumulan(ByVal Sesion As String) As ResponseProductosSuman
            Dim results() As Object = Me.Invoke("GetProductoAcumulan", New Object() {Sesion})
            Return CType(results(0),ResponseProductosSuman)
        End Function
        
        Public Overloads Sub GetProductoAcumulanAsync(ByVal Sesion As String)
            Me.GetProductoAcumulanAsync(Sesion, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of GetProductoAcumulan with the session as its only argument.
        ''' </summary>
        Public Overloads Sub GetProductoAcumulanAsync(ByVal Sesion As String, ByVal userState As Object)
            If (Me.GetProductoAcumulanOperationCompleted Is Nothing) Then
                Me.GetProductoAcumulanOperationCompleted = AddressOf Me.OnGetProductoAcumulanOperationCompleted
            End If
            Me.InvokeAsync("GetProductoAcumulan", New Object() {Sesion}, Me.GetProductoAcumulanOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetProductoAcumulanOperationCompleted(ByVal arg As Object)
            ' Handler for GetProductoAcumulanAsync following the shared guard, cast and raise
            ' steps.
            If (Not (Me.GetProductoAcumulanCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetProductoAcumulanCompleted(Me, New GetProductoAcumulanCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only the session and returns ResponseProductosRedimen.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetProductoRedimen", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetProductoRedimen(ByVal Sesion As String) As ResponseProductosRedimen
            Dim results() As Object = Me.Invoke("GetProductoRedimen", New Object() {Sesion})
            Return CType(results(0),ResponseProductosRedimen)
        End Function
        
        Public Overloads Sub GetProductoRedimenAsync(ByVal Sesion As String)
            Me.GetProductoRedimenAsync(Sesion, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of GetProductoRedimen.
        ''' </summary>
        Public Overloads Sub GetProductoRedimenAsync(ByVal Sesion As String, ByVal userState As Object)
            If (Me.GetProductoRedimenOperationCompleted Is Nothing) Then
                Me.GetProductoRedimenOperationCompleted = AddressOf Me.OnGetProductoRedimenOperationCompleted
            End If
            Me.InvokeAsync("GetProductoRedimen", New Object() {Sesion}, Me.GetProductoRedimenOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetProductoRedimenOperationCompleted(ByVal arg As Object)
            ' Raises GetProductoRedimenCompleted with the copied results, error, cancellation flag
            ' and userState.
            If (Not (Me.GetProductoRedimenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetProductoRedimenCompleted(Me, New GetProductoRedimenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up one SKU within a session and returns ResponseInfoProductosPrograma.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetInfoProductoPrograma", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetInfoProductoPrograma(ByVal Sesion As String, ByVal Sku As String) As ResponseInfoProductosPrograma
            Dim results() As Object = Me.Invoke("GetInfoProductoPrograma", New Object() {Sesion, Sku})
            Return CType(results(0),ResponseInfoProductosPrograma)
        End Function
        
        Public Overloads Sub GetInfoProductoProgramaAsync(ByVal Sesion As String, ByVal Sku As String)
            Me.GetInfoProductoProgramaAsync(Sesion, Sku, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of GetInfoProductoPrograma, the last operation in the class.
        ''' </summary>
        Public Overloads Sub GetInfoProductoProgramaAsync(ByVal Sesion As String, ByVal Sku As String, ByVal userState As Object)
            If (Me.GetInfoProductoProgramaOperationCompleted Is Nothing) Then
                Me.GetInfoProductoProgramaOperationCompleted = AddressOf Me.OnGetInfoProductoProgramaOperationCompleted
            End If
            Me.InvokeAsync("GetInfoProductoPrograma", New Object() {Sesion, Sku}, Me.GetInfoProductoProgramaOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetInfoProductoProgramaOperationCompleted(ByVal arg As Object)
            ' Handler for the last operation; like the rest, it raises its event only when the
            ' backing field holds a handler.
            If (Not (Me.GetInfoProductoProgramaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetInfoProductoProgramaCompleted(Me, New GetInfoProductoProgramaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base class. Pass the same userState object that was given to the XAsync
        ''' call; the cancellation outcome is reported through the Cancelled value handed to that
        ''' operation's Completed event args.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether a URL points at this machine: the host must equal localhost, ignoring
        ''' case, and the port must be 1024 or higher. The Url setter and constructor use it to
        ''' manage default credentials.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal serviceUrl As String) As Boolean
            ' Nothing, or the String.Empty instance itself, returns False before any parsing is
            ' tried.
            If ((serviceUrl Is Nothing)  _
                        OrElse (serviceUrl Is String.Empty)) Then
                Return false
            End If
            ' System.Uri throws UriFormatException for a string that is not an absolute URI, so a
            ' bad URL fails here rather than returning False.
            Dim wsUri As System.Uri = New System.Uri(serviceUrl)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            ' Every URL that does not meet both tests, including remote hosts on high ports,
            ' counts as non-local.
            Return false
        End Function
    End Class
    
End Namespace
