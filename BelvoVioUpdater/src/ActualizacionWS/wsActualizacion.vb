' Exposes a remote SOAP web service as a typed client. Each remote operation has a blocking method
' that sends its arguments through Invoke and casts the returned elements. It also has two Async
' overloads that pass the same arguments to InvokeAsync and report back through a matching
' Completed event. On the async path, a call to XAsync uses a per-operation callback delegate,
' cached on first use, which leads to an OnX handler that wraps the library's completion arguments
' in an operation-specific event-args type. The Url and UseDefaultCredentials properties share a
' flag, so default credentials switched on for a localhost endpoint are dropped when the address
' moves elsewhere, unless the caller set them directly.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ActualizacionWS
    
    ''' <summary>
    ''' The binding attribute ties every SOAP method below to the binding named wsActualizacionSoap.
    ''' DebuggerStepThrough makes the debugger step over these members instead of into them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="wsActualizacionSoap", [Namespace]:="http://belvovio.torvavan.com.mx/")>  _
    Public Class wsActualizacion
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each OperationCompleted field holds the delegate that one operation passes to
        ''' InvokeAsync. It starts as Nothing and is filled on the first async call, so later calls
        ''' reuse the same delegate instead of allocating a new one each time.
        ''' </summary>
        Private GuardaMovimientosOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ActualizaImagenesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ActualizaMensajesBannerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ActualizaImpresorasOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ActualizaServiciosOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ActualizaInformacionClienteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GuardarExcepcionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RegresaEstadosOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RegresaColoniasOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ActualizaCatalogoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetUpdatesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ArchivosIgualesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Backs LoginInfoValue, the object sent as a SOAP header by ActualizacionesDisponibles,
        ''' descargarArchivo and descargarScript. Because those methods declare the header InOut, a
        ''' header returned by the server is written back here after the call.
        ''' </summary>
        Private loginInfoValueField As LoginInfo
        
        Private ActualizacionesDisponiblesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private descargarArchivoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private descargarScriptOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Records whether UseDefaultCredentials was chosen by the caller (True) or switched on
        ''' automatically for a localhost address (False). Only the False state lets the Url setter
        ''' turn default credentials off again.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Builds the client against the address stored in application settings and decides the
        ''' starting credential mode from that address.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Because this goes through the shadowed Url property, the same local-to-remote check
            ' used by later assignments runs here too.
            Me.Url = My.MySettings.Default.BelvoVioUpdater_ActualizacionWS_wsActualizacion
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment goes through the shadowed property, which sets the explicit flag
                ' to True. The next line must follow it to mark the choice as automatic. Swapping
                ' the two lines would leave the flag True, and the Url setter could never undo the
                ' credentials.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local address the flag becomes True even though credentials were left
                ' alone. Because the Url setter's reset needs the flag to be False, that reset is
                ' disabled for this instance from the start.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' The SoapHeaderAttribute declarations refer to this member by the name LoginInfoValue.
        ''' Renaming the property without updating those attributes breaks the header binding.
        ''' </summary>
        Public Property LoginInfoValue() As LoginInfo
            Get
                Return Me.loginInfoValueField
            End Get
            Set
                Me.loginInfoValueField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Declared Shadows rather than Overrides, so this setter runs only when the object is
        ''' reached through a wsActualizacion-typed reference. Assigning Url through a base-class
        ''' reference skips the credential reset.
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
                ' The base address is updated in every case. Only the credential side effect is
                ' conditional.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Also Shadows. Setting through a base-class reference changes the credentials without
        ''' updating the explicit flag.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Once the caller sets this, the flag stays True for the life of the instance. No
                ' member except the constructor ever sets it back to False.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each Completed event is raised by its OnX handler. InvokeAsync posts that handler
        ''' through the synchronization context captured when the call started, so in a UI
        ''' application handlers normally run on the starting thread.
        ''' </summary>
        Public Event GuardaMovimientosCompleted As GuardaMovimientosCompletedEventHandler
        
        Public Event ActualizaImagenesCompleted As ActualizaImagenesCompletedEventHandler
        
        Public Event ActualizaMensajesBannerCompleted As ActualizaMensajesBannerCompletedEventHandler
        
        Public Event ActualizaImpresorasCompleted As ActualizaImpresorasCompletedEventHandler
        
        Public Event ActualizaServiciosCompleted As ActualizaServiciosCompletedEventHandler
        
        Public Event ActualizaInformacionClienteCompleted As ActualizaInformacionClienteCompletedEventHandler
        
        Public Event GuardarExcepcionCompleted As GuardarExcepcionCompletedEventHandler
        
        Public Event RegresaEstadosCompleted As RegresaEstadosCompletedEventHandler
        
        Public Event RegresaColoniasCompleted As RegresaColoniasCompletedEventHandler
        
        Public Event ActualizaCatalogoCompleted As ActualizaCatalogoCompletedEventHandler
        
        Public Event GetUpdatesCompleted As GetUpdatesCompletedEventHandler
        
        Public Event ArchivosIgualesCompleted As ArchivosIgualesCompletedEventHandler
        
        Public Event ActualizacionesDisponiblesCompleted As ActualizacionesDisponiblesCompletedEventHandler
        
        Public Event descargarArchivoCompleted As descargarArchivoCompletedEventHandler
        
        Public Event descargarScriptCompleted As descargarScriptCompletedEventHandler
        
        ''' <summary>
        ''' Sends the DataTable as the single wrapped parameter and returns the string found first
        ''' in the response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://belvovio.torvavan.com.mx/GuardaMovimientos", RequestNamespace:="http://belvovio.torvavan.com.mx/", ResponseNamespace:="http://belvovio.torvavan.com.mx/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GuardaMovimientos(ByVal resumenMovimientos As System.Data.DataTable) As String
            ' The name given to Invoke must match this method's own name, because the base class
            ' finds the SOAP attributes and the parameter layout by looking the method up under
            ' that name.
            Dim results() As Object = Me.Invoke("GuardaMovimientos", New Object() {resumenMovimientos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GuardaMovimientosAsync(ByVal resumenMovimientos As System.Data.DataTable)
            ' Passes Nothing as the state, so the caller has no state object of its own to
            ' recognise in the event or to hand to CancelAsync.
            Me.GuardaMovimientosAsync(resumenMovimientos, Nothing)
        End Sub
        
        Public Overloads Sub GuardaMovimientosAsync(ByVal resumenMovimientos As System.Data.DataTable, ByVal userState As Object)
            ' Lazily binds the completion delegate. The check keeps one delegate per instance,
            ' however many calls are started.
            If (Me.GuardaMovimientosOperationCompleted Is Nothing) Then
                Me.GuardaMovimientosOperationCompleted = AddressOf Me.OnGuardaMovimientosOperationCompleted
            End If
            ' Arguments go in the same order as the synchronous signature. The server matches them
            ' by position within the wrapped element.
            Me.InvokeAsync("GuardaMovimientos", New Object() {resumenMovimientos}, Me.GuardaMovimientosOperationCompleted, userState)
        End Sub
        
        Private Sub OnGuardaMovimientosOperationCompleted(ByVal arg As Object)
            ' Reads the compiler-provided backing field of the event. When nobody has subscribed
            ' it is Nothing, and no event-args object is built.
            If (Not (Me.GuardaMovimientosCompletedEvent) Is Nothing) Then
                ' InvokeAsync always hands its callback an InvokeCompletedEventArgs, so this cast
                ' matches what the library supplies.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole Results array, error, cancel flag and user state are passed on. The
                ' event-args type decides which element a handler sees as the result.
                RaiseEvent GuardaMovimientosCompleted(Me, New GuardaMovimientosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the table and the licence-type number, and receives both a dataset and an updated
        ''' copy of the table.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://belvovio.torvavan.com.mx/ActualizaImagenes", RequestNamespace:="http://belvovio.torvavan.com.mx/", ResponseNamespace:="http://belvovio.torvavan.com.mx/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActualizaImagenes(ByRef nombreImagenesPV As ImagenesDS.ImagenesDTDataTable, ByVal tipoLicencia As Integer) As ImagenesDS
            Dim results() As Object = Me.Invoke("ActualizaImagenes", New Object() {nombreImagenesPV, tipoLicencia})
            ' For a ByRef parameter the response carries the updated value after the return value.
            ' Example: a response of [ImagenesDS, ImagenesDTDataTable] puts element 1 into the
            ' caller's variable and returns element 0.
            nombreImagenesPV = CType(results(1),ImagenesDS.ImagenesDTDataTable)
            Return CType(results(0),ImagenesDS)
        End Function
        
        ''' <summary>
        ''' The async overloads take the table ByVal, so the caller's variable is never replaced.
        ''' The updated table is reachable only through the event args' results.
        ''' </summary>
        Public Overloads Sub ActualizaImagenesAsync(ByVal nombreImagenesPV As ImagenesDS.ImagenesDTDataTable, ByVal tipoLicencia As Integer)
            Me.ActualizaImagenesAsync(nombreImagenesPV, tipoLicencia, Nothing)
        End Sub
        
        Public Overloads Sub ActualizaImagenesAsync(ByVal nombreImagenesPV As ImagenesDS.ImagenesDTDataTable, ByVal tipoLicencia As Integer, ByVal userState As Object)
            If (Me.ActualizaImagenesOperationCompleted Is Nothing) Then
                Me.ActualizaImagenesOperationCompleted = AddressOf Me.OnActualizaImagenesOperationCompleted
            End If
            ' Both arguments are boxed into one array. The integer tipoLicencia travels as an
            ' Object and is serialized as an integer element.
            Me.InvokeAsync("ActualizaImagenes", New Object() {nombreImagenesPV, tipoLicencia}, Me.ActualizaImagenesOperationCompleted, userState)
        End Sub
        
        Private Sub OnActualizaImagenesOperationCompleted(ByVal arg As Object)
            If (Not (Me.ActualizaImagenesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ActualizaImagenesCompleted(Me, New ActualizaImagenesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no arguments and returns an untyped DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://belvovio.torvavan.com.mx/ActualizaMensajesBanner", RequestNamespace:="http://belvovio.torvavan.com.mx/", ResponseNamespace:="http://belvovio.torvavan.com.mx/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActualizaMensajesBanner() As System.Data.DataSet
            ' New Object(-1) {} is a zero-length array, because -1 is the upper bound. That is how
            ' an operation with no parameters is invoked.
            Dim results() As Object = Me.Invoke("ActualizaMensajesBanner", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub ActualizaMensajesBannerAsync()
            Me.ActualizaMensajesBannerAsync(Nothing)
        End Sub
        
        Public Overloads Sub ActualizaMensajesBannerAsync(ByVal userState As Object)
            If (Me.ActualizaMensajesBannerOperationCompleted Is Nothing) Then
                Me.ActualizaMensajesBannerOperationCompleted = AddressOf Me.OnActualizaMensajesBannerOperationCompleted
            End If
            ' The same empty array is used for the async call, so the request body carries only
            ' the wrapper element.
            Me.InvokeAsync("ActualizaMensajesBanner", New Object(-1) {}, Me.ActualizaMensajesBannerOperationCompleted, userState)
        End Sub
        
        Private Sub OnActualizaMensajesBannerOperationCompleted(ByVal arg As Object)
            If (Not (Me.ActualizaMensajesBannerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ActualizaMensajesBannerCompleted(Me, New ActualizaMensajesBannerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as ActualizaMensajesBanner: no arguments, with a DataSet built from the
        ''' response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://belvovio.torvavan.com.mx/ActualizaImpresoras", RequestNamespace:="http://belvovio.torvavan.com.mx/", ResponseNamespace:="http://belvovio.torvavan.com.mx/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActualizaImpresoras() As System.Data.DataSet
            Dim results() As Object = Me.Invoke("ActualizaImpresoras", New Object(-1) {})
            ' CType yields Nothing if the first result element is Nothing, so callers should test
            ' the returned DataSet before reading its tables.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub ActualizaImpresorasAsync()
            Me.ActualizaImpresorasAsync(Nothing)
        End Sub
        
        Public Overloads Sub ActualizaImpresorasAsync(ByVal userState As Object)
            If (Me.ActualizaImpresorasOperationCompleted Is Nothing) Then
                Me.ActualizaImpresorasOperationCompleted = AddressOf Me.OnActualizaImpresorasOperationCompleted
            End If
            Me.InvokeAsync("ActualizaImpresoras", New Object(-1) {}, Me.ActualizaImpresorasOperationCompleted, userState)
        End Sub
        
        Private Sub OnActualizaImpresorasOperationCompleted(ByVal arg As Object)
            If (Not (Me.ActualizaImpresorasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ActualizaImpresorasCompleted(Me, New ActualizaImpresorasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Another parameterless operation returning a DataSet. Only the operation name sent to
        ''' Invoke differs from the two above.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://belvovio.torvavan.com.mx/ActualizaServicios", RequestNamespace:="http://belvovio.torvavan.com.mx/", ResponseNamespace:="http://belvovio.torvavan.com.mx/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActualizaServicios() As System.Data.DataSet
            Dim results() As Object = Me.Invoke("ActualizaServicios", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub ActualizaServiciosAsync()
            Me.ActualizaServiciosAsync(Nothing)
        End Sub
        
        Public Overloads Sub ActualizaServiciosAsync(ByVal userState As Object)
            If (Me.ActualizaServiciosOperationCompleted Is Nothing) Then
                Me.ActualizaServiciosOperationCompleted = AddressOf Me.OnActualizaServiciosOperationCompleted
            End If
            ' The async form supplies the empty argument array too. It must stay consistent with
            ' the synchronous method, which has no parameters.
            Me.InvokeAsync("ActualizaServicios", New Object(-1) {}, Me.ActualizaServiciosOperationCompleted, userState)
        End Sub
        
        Private Sub OnActualizaServiciosOperationCompleted(ByVal arg As Object)
            If (Not (Me.ActualizaServiciosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ActualizaServiciosCompleted(Me, New ActualizaServiciosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends one customer table and returns the server's Boolean verdict.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://belvovio.torvavan.com.mx/ActualizaInformacionCliente", RequestNamespace:="http://belvovio.torvavan.com.mx/", ResponseNamespace:="http://belvovio.torvavan.com.mx/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActualizaInformacionCliente(ByVal dtCliente As ClientesDS.ClientesDTDataTable) As Boolean
            Dim results() As Object = Me.Invoke("ActualizaInformacionCliente", New Object() {dtCliente})
            ' In Visual Basic, CType(Nothing, Boolean) gives False, so a missing result element
            ' would read the same as a refusal.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub ActualizaInformacionClienteAsync(ByVal dtCliente As ClientesDS.ClientesDTDataTable)
            Me.ActualizaInformacionClienteAsync(dtCliente, Nothing)
        End Sub
        
        Public Overloads Sub ActualizaInformacionClienteAsync(ByVal dtCliente As ClientesDS.ClientesDTDataTable, ByVal userState As Object)
            If (Me.ActualizaInformacionClienteOperationCompleted Is Nothing) Then
                Me.ActualizaInformacionClienteOperationCompleted = AddressOf Me.OnActualizaInformacionClienteOperationCompleted
            End If
            ' The typed table is passed as is. Its schema is serialized with it according to the
            ' DataTable's XML serialization.
            Me.InvokeAsync("ActualizaInformacionCliente", New Object() {dtCliente}, Me.ActualizaInformacionClienteOperationCompleted, userState)
        End Sub
        
        Private Sub OnActualizaInformacionClienteOperationCompleted(ByVal arg As Object)
            If (Not (Me.ActualizaInformacionClienteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ActualizaInformacionClienteCompleted(Me, New ActualizaInformacionClienteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends an exception description together with a licence number and returns a Boolean
        ''' result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://belvovio.torvavan.com.mx/GuardarExcepcion", RequestNamespace:="http://belvovio.torvavan.com.mx/", ResponseNamespace:="http://belvovio.torvavan.com.mx/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GuardarExcepcion(ByVal descripcionExcepcion As String, ByVal numeroLicencia As String) As Boolean
            ' Argument order matters: the description is element 0 and the licence number is
            ' element 1. Swapping them would send each value under the other's parameter.
            Dim results() As Object = Me.Invoke("GuardarExcepcion", New Object() {descripcionExcepcion, numeroLicencia})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GuardarExcepcionAsync(ByVal descripcionExcepcion As String, ByVal numeroLicencia As String)
            Me.GuardarExcepcionAsync(descripcionExcepcion, numeroLicencia, Nothing)
        End Sub
        
        Public Overloads Sub GuardarExcepcionAsync(ByVal descripcionExcepcion As String, ByVal numeroLicencia As String, ByVal userState As Object)
            If (Me.GuardarExcepcionOperationCompleted Is Nothing) Then
                Me.GuardarExcepcionOperationCompleted = AddressOf Me.OnGuardarExcepcionOperationCompleted
            End If
            ' The async variant keeps the same argument order. Its Boolean result is reachable
            ' only from GuardarExcepcionCompleted.
            Me.InvokeAsync("GuardarExcepcion", New Object() {descripcionExcepcion, numeroLicencia}, Me.GuardarExcepcionOperationCompleted, userState)
        End Sub
        
        Private Sub OnGuardarExcepcionOperationCompleted(ByVal arg As Object)
            If (Not (Me.GuardarExcepcionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GuardarExcepcionCompleted(Me, New GuardarExcepcionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a country code and an option number and returns a typed states table.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://belvovio.torvavan.com.mx/RegresaEstados", RequestNamespace:="http://belvovio.torvavan.com.mx/", ResponseNamespace:="http://belvovio.torvavan.com.mx/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegresaEstados(ByVal codigoPais As Integer, ByVal opcion As Integer) As Estados.EstadosDTDataTable
            ' Both integers are boxed into the argument array. The cast on the return assumes the
            ' server's response maps onto Estados.EstadosDTDataTable.
            Dim results() As Object = Me.Invoke("RegresaEstados", New Object() {codigoPais, opcion})
            Return CType(results(0),Estados.EstadosDTDataTable)
        End Function
        
        Public Overloads Sub RegresaEstadosAsync(ByVal codigoPais As Integer, ByVal opcion As Integer)
            Me.RegresaEstadosAsync(codigoPais, opcion, Nothing)
        End Sub
        
        Public Overloads Sub RegresaEstadosAsync(ByVal codigoPais As Integer, ByVal opcion As Integer, ByVal userState As Object)
            If (Me.RegresaEstadosOperationCompleted Is Nothing) Then
                Me.RegresaEstadosOperationCompleted = AddressOf Me.OnRegresaEstadosOperationCompleted
            End If
            Me.InvokeAsync("RegresaEstados", New Object() {codigoPais, opcion}, Me.RegresaEstadosOperationCompleted, userState)
        End Sub
        
        Private Sub OnRegresaEstadosOperationCompleted(ByVal arg As Object)
            If (Not (Me.RegresaEstadosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RegresaEstadosCompleted(Me, New RegresaEstadosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes country code, state code, postal code as a string, and an option number, and
        ''' returns a typed table of neighbourhoods.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://belvovio.torvavan.com.mx/RegresaColonias", RequestNamespace:="http://belvovio.torvavan.com.mx/", ResponseNamespace:="http://belvovio.torvavan.com.mx/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegresaColonias(ByVal codigoPais As Integer, ByVal codigoEstado As Integer, ByVal codigoPostal As String, ByVal opcion As Integer) As ColoniasDS.ColoniasDTDataTable
            ' Four positional arguments. codigoPostal is a String while the others are Integers,
            ' so postal codes with leading zeros keep them.
            Dim results() As Object = Me.Invoke("RegresaColonias", New Object() {codigoPais, codigoEstado, codigoPostal, opcion})
            Return CType(results(0),ColoniasDS.ColoniasDTDataTable)
        End Function
        
        Public Overloads Sub RegresaColoniasAsync(ByVal codigoPais As Integer, ByVal codigoEstado As Integer, ByVal codigoPostal As String, ByVal opcion As Integer)
            Me.RegresaColoniasAsync(codigoPais, codigoEstado, codigoPostal, opcion, Nothing)
        End Sub
        
        Public Overloads Sub RegresaColoniasAsync(ByVal codigoPais As Integer, ByVal codigoEstado As Integer, ByVal codigoPostal As String, ByVal opcion As Integer, ByVal userState As Object)
            If (Me.RegresaColoniasOperationCompleted Is Nothing) Then
                Me.RegresaColoniasOperationCompleted = AddressOf Me.OnRegresaColoniasOperationCompleted
            End If
            ' Same four arguments in the same order for the async call. The typed table arrives in
            ' the event args.
            Me.InvokeAsync("RegresaColonias", New Object() {codigoPais, codigoEstado, codigoPostal, opcion}, Me.RegresaColoniasOperationCompleted, userState)
        End Sub
        
        Private Sub OnRegresaColoniasOperationCompleted(ByVal arg As Object)
            If (Not (Me.RegresaColoniasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RegresaColoniasCompleted(Me, New RegresaColoniasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a product catalogue table and returns the server's string reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://belvovio.torvavan.com.mx/ActualizaCatalogo", RequestNamespace:="http://belvovio.torvavan.com.mx/", ResponseNamespace:="http://belvovio.torvavan.com.mx/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActualizaCatalogo(ByVal catalogoProductos As System.Data.DataTable) As String
            Dim results() As Object = Me.Invoke("ActualizaCatalogo", New Object() {catalogoProductos})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ActualizaCatalogoAsync(ByVal catalogoProductos As System.Data.DataTable)
            Me.ActualizaCatalogoAsync(catalogoProductos, Nothing)
        End Sub
        
        Public Overloads Sub ActualizaCatalogoAsync(ByVal catalogoProductos As System.Data.DataTable, ByVal userState As Object)
            If (Me.ActualizaCatalogoOperationCompleted Is Nothing) Then
                Me.ActualizaCatalogoOperationCompleted = AddressOf Me.OnActualizaCatalogoOperationCompleted
            End If
            ' The DataTable is captured in the argument array when the call is queued. Changes
            ' made to it before serialization runs may be sent along.
            Me.InvokeAsync("ActualizaCatalogo", New Object() {catalogoProductos}, Me.ActualizaCatalogoOperationCompleted, userState)
        End Sub
        
        Private Sub OnActualizaCatalogoOperationCompleted(ByVal arg As Object)
            If (Not (Me.ActualizaCatalogoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ActualizaCatalogoCompleted(Me, New ActualizaCatalogoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless call returning a GetLastUpdates object deserialized from the response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://belvovio.torvavan.com.mx/GetUpdates", RequestNamespace:="http://belvovio.torvavan.com.mx/", ResponseNamespace:="http://belvovio.torvavan.com.mx/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUpdates() As GetLastUpdates
            Dim results() As Object = Me.Invoke("GetUpdates", New Object(-1) {})
            Return CType(results(0),GetLastUpdates)
        End Function
        
        Public Overloads Sub GetUpdatesAsync()
            Me.GetUpdatesAsync(Nothing)
        End Sub
        
        Public Overloads Sub GetUpdatesAsync(ByVal userState As Object)
            If (Me.GetUpdatesOperationCompleted Is Nothing) Then
                Me.GetUpdatesOperationCompleted = AddressOf Me.OnGetUpdatesOperationCompleted
            End If
            ' The completion result arrives as element 0 of the results, matching the synchronous
            ' cast.
            Me.InvokeAsync("GetUpdates", New Object(-1) {}, Me.GetUpdatesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUpdatesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUpdatesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUpdatesCompleted(Me, New GetUpdatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Compares a request against the server and also receives the request back as a ByRef
        ''' value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://belvovio.torvavan.com.mx/ArchivosIguales", RequestNamespace:="http://belvovio.torvavan.com.mx/", ResponseNamespace:="http://belvovio.torvavan.com.mx/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ArchivosIguales(ByRef request As RequestPeticion) As ResponsePeticion
            Dim results() As Object = Me.Invoke("ArchivosIguales", New Object() {request})
            ' The caller's variable is replaced by a newly deserialized RequestPeticion, so
            ' references held elsewhere to the original object no longer match it.
            request = CType(results(1),RequestPeticion)
            Return CType(results(0),ResponsePeticion)
        End Function
        
        Public Overloads Sub ArchivosIgualesAsync(ByVal request As RequestPeticion)
            Me.ArchivosIgualesAsync(request, Nothing)
        End Sub
        
        Public Overloads Sub ArchivosIgualesAsync(ByVal request As RequestPeticion, ByVal userState As Object)
            If (Me.ArchivosIgualesOperationCompleted Is Nothing) Then
                Me.ArchivosIgualesOperationCompleted = AddressOf Me.OnArchivosIgualesOperationCompleted
            End If
            ' Only the original request is sent. The returned copy must be read from the event
            ' args.
            Me.InvokeAsync("ArchivosIguales", New Object() {request}, Me.ArchivosIgualesOperationCompleted, userState)
        End Sub
        
        Private Sub OnArchivosIgualesOperationCompleted(ByVal arg As Object)
            If (Not (Me.ArchivosIgualesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ArchivosIgualesCompleted(Me, New ArchivosIgualesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only ByRef operation that also carries the LoginInfoValue header. It returns an
        ''' array of strings listing what the server reports.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://belvovio.torvavan.com.mx/ActualizacionesDisponibles", RequestNamespace:="http://belvovio.torvavan.com.mx/", ResponseNamespace:="http://belvovio.torvavan.com.mx/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("LoginInfoValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut)>  _
        Public Function ActualizacionesDisponibles(ByRef request As RequestPeticion) As String()
            Dim results() As Object = Me.Invoke("ActualizacionesDisponibles", New Object() {request})
            ' Element 1 is the returned request and element 0 is the string array. The order is
            ' fixed by the return value coming first.
            request = CType(results(1),RequestPeticion)
            Return CType(results(0),String())
        End Function
        
        Public Overloads Sub ActualizacionesDisponiblesAsync(ByVal request As RequestPeticion)
            Me.ActualizacionesDisponiblesAsync(request, Nothing)
        End Sub
        
        Public Overloads Sub ActualizacionesDisponiblesAsync(ByVal request As RequestPeticion, ByVal userState As Object)
            If (Me.ActualizacionesDisponiblesOperationCompleted Is Nothing) Then
                Me.ActualizacionesDisponiblesOperationCompleted = AddressOf Me.OnActualizacionesDisponiblesOperationCompleted
            End If
            ' The header is taken from LoginInfoValue when the async request is serialized.
            ' Changing that property while a call is pending may affect which value is sent.
            Me.InvokeAsync("ActualizacionesDisponibles", New Object() {request}, Me.ActualizacionesDisponiblesOperationCompleted, userState)
        End Sub
        
        Private Sub OnActualizacionesDisponiblesOperationCompleted(ByVal arg As Object)
            If (Not (Me.ActualizacionesDisponiblesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ActualizacionesDisponiblesCompleted(Me, New ActualizacionesDisponiblesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Requests a file by name under the login header and returns the server's FiletoDownLoad
        ''' object.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://belvovio.torvavan.com.mx/descargarArchivo", RequestNamespace:="http://belvovio.torvavan.com.mx/", ResponseNamespace:="http://belvovio.torvavan.com.mx/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("LoginInfoValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut)>  _
        Public Function descargarArchivo(ByVal nombreArchivo As String) As FiletoDownLoad
            ' Only the name goes in the argument array. Authentication data travels separately in
            ' the SOAP header, not as a parameter.
            Dim results() As Object = Me.Invoke("descargarArchivo", New Object() {nombreArchivo})
            Return CType(results(0),FiletoDownLoad)
        End Function
        
        Public Overloads Sub descargarArchivoAsync(ByVal nombreArchivo As String)
            Me.descargarArchivoAsync(nombreArchivo, Nothing)
        End Sub
        
        Public Overloads Sub descargarArchivoAsync(ByVal nombreArchivo As String, ByVal userState As Object)
            If (Me.descargarArchivoOperationCompleted Is Nothing) Then
                Me.descargarArchivoOperationCompleted = AddressOf Me.OndescargarArchivoOperationCompleted
            End If
            ' The async download uses the same header mechanism. Its FiletoDownLoad arrives
            ' through descargarArchivoCompleted.
            Me.InvokeAsync("descargarArchivo", New Object() {nombreArchivo}, Me.descargarArchivoOperationCompleted, userState)
        End Sub
        
        Private Sub OndescargarArchivoOperationCompleted(ByVal arg As Object)
            If (Not (Me.descargarArchivoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent descargarArchivoCompleted(Me, New descargarArchivoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same contract as descargarArchivo but for a script name. Both return FiletoDownLoad.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://belvovio.torvavan.com.mx/descargarScript", RequestNamespace:="http://belvovio.torvavan.com.mx/", ResponseNamespace:="http://belvovio.torvavan.com.mx/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("LoginInfoValue", Direction:=System.Web.Services.Protocols.SoapHeaderDirection.InOut)>  _
        Public Function descargarScript(ByVal nombreScript As String) As FiletoDownLoad
            ' The result is cast from element 0 exactly as in descargarArchivo, so both download
            ' paths can share handling code.
            Dim results() As Object = Me.Invoke("descargarScript", New Object() {nombreScript})
            Return CType(results(0),FiletoDownLoad)
        End Function
        
        Public Overloads Sub descargarScriptAsync(ByVal nombreScript As String)
            Me.descargarScriptAsync(nombreScript, Nothing)
        End Sub
        
        Public Overloads Sub descargarScriptAsync(ByVal nombreScript As String, ByVal userState As Object)
            If (Me.descargarScriptOperationCompleted Is Nothing) Then
                Me.descargarScriptOperationCompleted = AddressOf Me.OndescargarScriptOperationCompleted
            End If
            ' Queues the script download with the login header applied.
            Me.InvokeAsync("descargarScript", New Object() {nombreScript}, Me.descargarScriptOperationCompleted, userState)
        End Sub
        
        Private Sub OndescargarScriptOperationCompleted(ByVal arg As Object)
            If (Not (Me.descargarScriptCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent descargarScriptCompleted(Me, New descargarScriptCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Exposes the base CancelAsync under this type. It cancels the pending call whose
        ''' userState matches, and that call's Completed event then reports Cancelled.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Treats an address as local only when its host is literally localhost (in any letter
        ''' case) and its port is 1024 or higher.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' Nothing and the empty-string reference return False before any parsing, so an
                ' unset address never counts as local.
                Return false
            End If
            ' System.Uri throws UriFormatException for relative or malformed strings, so a bad
            ' address in settings fails here during construction.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
