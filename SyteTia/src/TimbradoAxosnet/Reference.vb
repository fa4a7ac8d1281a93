' Calls a remote SOAP service over HTTP through eight operations and defines the data class for
' one operation's result. Each operation has three entry points: a blocking method, an
' asynchronous method, and an async overload that passes Nothing as the user state. The blocking
' method packs its arguments into an object array in signature order, and the base Invoke sends
' them as a document/literal wrapped message and returns the reply as results(0), which is then
' cast. The async path caches a callback, starts InvokeAsync, and on completion raises a typed
' event only if something is subscribed. The endpoint comes from application settings at
' construction, and the Url and UseDefaultCredentials properties share a flag that decides whether
' leaving a localhost endpoint turns default credentials off.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace TimbradoAxosnet
    
    ''' <summary>
    ''' Client for the binding named WSTimbradoSoap. SoapHttpClientProtocol supplies Url,
    ''' credentials, Invoke, InvokeAsync and CancelAsync, and every operation here is a thin wrapper
    ''' over those base calls. DebuggerStepThrough makes the debugger step over these members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="WSTimbradoSoap", [Namespace]:="http://axosnet.com")>  _
    Public Class WSTimbrado
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each of these callback fields belongs to one operation and holds the delegate handed to
        ''' InvokeAsync. It stays Nothing until that operation is first called asynchronously, and
        ''' the same delegate is then reused for every later call on this instance.
        ''' </summary>
        Private ObtenerCodigoQROperationCompleted As System.Threading.SendOrPostCallback
        
        Private TimbradoNoSapOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CancelacionTimbradoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AcuseRecepcionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AcuseCancelacionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerComprobanteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConsigueTokenServicioOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ValidaTokenTransaccionalOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the credential setting counts as chosen, either by a caller through the
        ''' shadowed property or implied by a non-local starting endpoint. False while default
        ''' credentials were turned on only because the constructor saw a local endpoint; only then
        ''' may the Url setter switch them off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Assigning through Me.Url runs the shadowed setter below. MyBase.Url is still unset at
        ''' that moment, so the local check on the old value gets Nothing, returns false, and the
        ''' setter leaves credentials alone.
        ''' </summary>
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.SyteTia_TimbradoAxosnet_WSTimbrado
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Going through the shadowed property also marks the flag true, which the next
                ' line undoes.
                Me.UseDefaultCredentials = true
                ' Must come after the assignment above. Resetting the flag makes these default
                ' credentials count as automatic, so a later move to a non-local Url can drop
                ' them.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local starting endpoint, the flag starts true, so later Url changes
                ' never alter UseDefaultCredentials on their own.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that a change of endpoint can adjust credentials before the new
        ''' address takes effect.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the old Url is local, credentials were not
                ' chosen explicitly, and the new Url is not local. Example: built with a localhost
                ' URL on port 8080, then set to the same host on port 80; port 80 is below 1024,
                ' so the new URL is not local and default credentials are switched off.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property, not the shadowed one, so the flag stays false.
                    ' Switching back to a local URL later does not turn default credentials on
                    ' again.
                    MyBase.UseDefaultCredentials = false
                End If
                ' Assigned only after the check, because the check reads the old value through
                ' MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property so any assignment, true or false, is recorded as explicit.
        ''' After that, Url changes no longer override the caller's choice.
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
        ''' Each event is raised when the matching async call finishes. If nothing is subscribed,
        ''' the result and any error of that call are discarded.
        ''' </summary>
        Public Event ObtenerCodigoQRCompleted As ObtenerCodigoQRCompletedEventHandler
        
        Public Event TimbradoNoSapCompleted As TimbradoNoSapCompletedEventHandler
        
        Public Event CancelacionTimbradoCompleted As CancelacionTimbradoCompletedEventHandler
        
        Public Event AcuseRecepcionCompleted As AcuseRecepcionCompletedEventHandler
        
        Public Event AcuseCancelacionCompleted As AcuseCancelacionCompletedEventHandler
        
        Public Event ObtenerComprobanteCompleted As ObtenerComprobanteCompletedEventHandler
        
        Public Event ConsigueTokenServicioCompleted As ConsigueTokenServicioCompletedEventHandler
        
        Public Event ValidaTokenTransaccionalCompleted As ValidaTokenTransaccionalCompletedEventHandler
        
        ''' <summary>
        ''' Wrapped, literal document style: the arguments become child elements of a wrapper
        ''' element named after the operation in the given namespace, and the named SOAP action is
        ''' sent with the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://axosnet.com/ObtenerCodigoQR", RequestNamespace:="http://axosnet.com", ResponseNamespace:="http://axosnet.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerCodigoQR(ByVal rfcEmisor As String, ByVal sucursal As Integer, ByVal rfcReceptor As String, ByVal Total As Decimal, ByVal UUID As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Invoke finds this method's SOAP metadata by the name passed and serializes the array
            ' against the signature in the same order, so the array and parameter list must change
            ' together. A SOAP fault comes back as an exception from Invoke and nothing is
            ' returned.
            Dim results() As Object = Me.Invoke("ObtenerCodigoQR", New Object() {rfcEmisor, sucursal, rfcReceptor, Total, UUID})
            ' The base64Binary data type on the return value makes the serializer decode the
            ' response text into these bytes.
            Return CType(results(0),Byte())
        End Function
        
        ''' <summary>
        ''' With Nothing as user state, this call cannot be singled out later by CancelAsync with a
        ''' specific state object.
        ''' </summary>
        Public Overloads Sub ObtenerCodigoQRAsync(ByVal rfcEmisor As String, ByVal sucursal As Integer, ByVal rfcReceptor As String, ByVal Total As Decimal, ByVal UUID As String)
            Me.ObtenerCodigoQRAsync(rfcEmisor, sucursal, rfcReceptor, Total, UUID, Nothing)
        End Sub
        
        Public Overloads Sub ObtenerCodigoQRAsync(ByVal rfcEmisor As String, ByVal sucursal As Integer, ByVal rfcReceptor As String, ByVal Total As Decimal, ByVal UUID As String, ByVal userState As Object)
            ' Lazy setup: the delegate is created on the first async call and kept in the field
            ' for reuse.
            If (Me.ObtenerCodigoQROperationCompleted Is Nothing) Then
                Me.ObtenerCodigoQROperationCompleted = AddressOf Me.OnObtenerCodigoQROperationCompleted
            End If
            ' Returns without waiting. When the call completes, the base hands an
            ' InvokeCompletedEventArgs to the cached callback, posted through the synchronization
            ' context captured when the call started.
            Me.InvokeAsync("ObtenerCodigoQR", New Object() {rfcEmisor, sucursal, rfcReceptor, Total, UUID}, Me.ObtenerCodigoQROperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerCodigoQROperationCompleted(ByVal arg As Object)
            ' ObtenerCodigoQRCompletedEvent is the hidden backing field Visual Basic creates for
            ' the event; it is Nothing when no handler is attached.
            If (Not (Me.ObtenerCodigoQRCompletedEvent) Is Nothing) Then
                ' The base always passes InvokeCompletedEventArgs to this callback, so the cast
                ' holds.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState go to the typed event args unchanged.
                ' When Error is set or Cancelled is true, Results may hold no usable value.
                RaiseEvent ObtenerCodigoQRCompleted(Me, New ObtenerCodigoQRCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The token travels as base64 text because of the base64Binary data type on the parameter.
        ''' The reply is deserialized into the TimbradoResult class defined below.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://axosnet.com/TimbradoNoSap", RequestNamespace:="http://axosnet.com", ResponseNamespace:="http://axosnet.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TimbradoNoSap(ByVal rfc As String, ByVal sucursal As Integer, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal TokenTransaccional() As Byte, ByVal xml As String) As TimbradoResult
            ' Four arguments in signature order; results(0) is the deserialized TimbradoResult.
            Dim results() As Object = Me.Invoke("TimbradoNoSap", New Object() {rfc, sucursal, TokenTransaccional, xml})
            Return CType(results(0),TimbradoResult)
        End Function
        
        Public Overloads Sub TimbradoNoSapAsync(ByVal rfc As String, ByVal sucursal As Integer, ByVal TokenTransaccional() As Byte, ByVal xml As String)
            Me.TimbradoNoSapAsync(rfc, sucursal, TokenTransaccional, xml, Nothing)
        End Sub
        
        Public Overloads Sub TimbradoNoSapAsync(ByVal rfc As String, ByVal sucursal As Integer, ByVal TokenTransaccional() As Byte, ByVal xml As String, ByVal userState As Object)
            If (Me.TimbradoNoSapOperationCompleted Is Nothing) Then
                Me.TimbradoNoSapOperationCompleted = AddressOf Me.OnTimbradoNoSapOperationCompleted
            End If
            ' Same async flow as ObtenerCodigoQRAsync, with TimbradoNoSapCompleted raised on
            ' completion.
            Me.InvokeAsync("TimbradoNoSap", New Object() {rfc, sucursal, TokenTransaccional, xml}, Me.TimbradoNoSapOperationCompleted, userState)
        End Sub
        
        Private Sub OnTimbradoNoSapOperationCompleted(ByVal arg As Object)
            ' Skips building the event args when no handler is subscribed.
            If (Not (Me.TimbradoNoSapCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TimbradoNoSapCompleted(Me, New TimbradoNoSapCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a tax ID string, the token bytes as base64, and a UUID, and returns a
        ''' CancelacionResult.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://axosnet.com/CancelacionTimbrado", RequestNamespace:="http://axosnet.com", ResponseNamespace:="http://axosnet.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CancelacionTimbrado(ByVal rfc As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal TokenTransaccional() As Byte, ByVal UUID As String) As CancelacionResult
            ' The argument order must match the three parameters of this method.
            Dim results() As Object = Me.Invoke("CancelacionTimbrado", New Object() {rfc, TokenTransaccional, UUID})
            Return CType(results(0),CancelacionResult)
        End Function
        
        Public Overloads Sub CancelacionTimbradoAsync(ByVal rfc As String, ByVal TokenTransaccional() As Byte, ByVal UUID As String)
            Me.CancelacionTimbradoAsync(rfc, TokenTransaccional, UUID, Nothing)
        End Sub
        
        Public Overloads Sub CancelacionTimbradoAsync(ByVal rfc As String, ByVal TokenTransaccional() As Byte, ByVal UUID As String, ByVal userState As Object)
            If (Me.CancelacionTimbradoOperationCompleted Is Nothing) Then
                Me.CancelacionTimbradoOperationCompleted = AddressOf Me.OnCancelacionTimbradoOperationCompleted
            End If
            ' Same async flow, with CancelacionTimbradoCompleted raised on completion.
            Me.InvokeAsync("CancelacionTimbrado", New Object() {rfc, TokenTransaccional, UUID}, Me.CancelacionTimbradoOperationCompleted, userState)
        End Sub
        
        Private Sub OnCancelacionTimbradoOperationCompleted(ByVal arg As Object)
            If (Not (Me.CancelacionTimbradoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CancelacionTimbradoCompleted(Me, New CancelacionTimbradoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The fourth argument is a free string passed through as is.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://axosnet.com/AcuseRecepcion", RequestNamespace:="http://axosnet.com", ResponseNamespace:="http://axosnet.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AcuseRecepcion(ByVal rfc As String, ByVal UUID As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal TokenTransaccional() As Byte, ByVal resultadoReporteAxos As String) As AcuseRecepcionResult
            ' results(0) is cast to AcuseRecepcionResult.
            Dim results() As Object = Me.Invoke("AcuseRecepcion", New Object() {rfc, UUID, TokenTransaccional, resultadoReporteAxos})
            Return CType(results(0),AcuseRecepcionResult)
        End Function
        
        Public Overloads Sub AcuseRecepcionAsync(ByVal rfc As String, ByVal UUID As String, ByVal TokenTransaccional() As Byte, ByVal resultadoReporteAxos As String)
            Me.AcuseRecepcionAsync(rfc, UUID, TokenTransaccional, resultadoReporteAxos, Nothing)
        End Sub
        
        Public Overloads Sub AcuseRecepcionAsync(ByVal rfc As String, ByVal UUID As String, ByVal TokenTransaccional() As Byte, ByVal resultadoReporteAxos As String, ByVal userState As Object)
            If (Me.AcuseRecepcionOperationCompleted Is Nothing) Then
                Me.AcuseRecepcionOperationCompleted = AddressOf Me.OnAcuseRecepcionOperationCompleted
            End If
            ' Same async flow, with AcuseRecepcionCompleted raised on completion.
            Me.InvokeAsync("AcuseRecepcion", New Object() {rfc, UUID, TokenTransaccional, resultadoReporteAxos}, Me.AcuseRecepcionOperationCompleted, userState)
        End Sub
        
        Private Sub OnAcuseRecepcionOperationCompleted(ByVal arg As Object)
            If (Not (Me.AcuseRecepcionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AcuseRecepcionCompleted(Me, New AcuseRecepcionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the same AcuseRecepcionResult type as AcuseRecepcion, though it takes one
        ''' argument fewer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://axosnet.com/AcuseCancelacion", RequestNamespace:="http://axosnet.com", ResponseNamespace:="http://axosnet.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AcuseCancelacion(ByVal rfc As String, ByVal UUID As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal TokenTransaccional() As Byte) As AcuseRecepcionResult
            ' Three arguments in signature order: rfc, UUID, then the token bytes.
            Dim results() As Object = Me.Invoke("AcuseCancelacion", New Object() {rfc, UUID, TokenTransaccional})
            Return CType(results(0),AcuseRecepcionResult)
        End Function
        
        Public Overloads Sub AcuseCancelacionAsync(ByVal rfc As String, ByVal UUID As String, ByVal TokenTransaccional() As Byte)
            Me.AcuseCancelacionAsync(rfc, UUID, TokenTransaccional, Nothing)
        End Sub
        
        Public Overloads Sub AcuseCancelacionAsync(ByVal rfc As String, ByVal UUID As String, ByVal TokenTransaccional() As Byte, ByVal userState As Object)
            If (Me.AcuseCancelacionOperationCompleted Is Nothing) Then
                Me.AcuseCancelacionOperationCompleted = AddressOf Me.OnAcuseCancelacionOperationCompleted
            End If
            ' Same async flow, with AcuseCancelacionCompleted raised on completion.
            Me.InvokeAsync("AcuseCancelacion", New Object() {rfc, UUID, TokenTransaccional}, Me.AcuseCancelacionOperationCompleted, userState)
        End Sub
        
        Private Sub OnAcuseCancelacionOperationCompleted(ByVal arg As Object)
            If (Not (Me.AcuseCancelacionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AcuseCancelacionCompleted(Me, New AcuseCancelacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the XML as a plain string element, not as base64, and returns a ComprobanteResult.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://axosnet.com/ObtenerComprobante", RequestNamespace:="http://axosnet.com", ResponseNamespace:="http://axosnet.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerComprobante(ByVal rfc As String, ByVal sucursal As Integer, ByVal xml As String) As ComprobanteResult
            ' results(0) is cast to ComprobanteResult.
            Dim results() As Object = Me.Invoke("ObtenerComprobante", New Object() {rfc, sucursal, xml})
            Return CType(results(0),ComprobanteResult)
        End Function
        
        Public Overloads Sub ObtenerComprobanteAsync(ByVal rfc As String, ByVal sucursal As Integer, ByVal xml As String)
            Me.ObtenerComprobanteAsync(rfc, sucursal, xml, Nothing)
        End Sub
        
        Public Overloads Sub ObtenerComprobanteAsync(ByVal rfc As String, ByVal sucursal As Integer, ByVal xml As String, ByVal userState As Object)
            If (Me.ObtenerComprobanteOperationCompleted Is Nothing) Then
                Me.ObtenerComprobanteOperationCompleted = AddressOf Me.OnObtenerComprobanteOperationCompleted
            End If
            ' Same async flow, with ObtenerComprobanteCompleted raised on completion.
            Me.InvokeAsync("ObtenerComprobante", New Object() {rfc, sucursal, xml}, Me.ObtenerComprobanteOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerComprobanteOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerComprobanteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtenerComprobanteCompleted(Me, New ObtenerComprobanteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only a string and two integers, with no token bytes, and returns a
        ''' consigueTokenResponse.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://axosnet.com/ConsigueTokenServicio", RequestNamespace:="http://axosnet.com", ResponseNamespace:="http://axosnet.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsigueTokenServicio(ByVal rfc As String, ByVal sucursal As Integer, ByVal TransId As Integer) As consigueTokenResponse
            ' Argument order is rfc, sucursal, TransId, as in the signature.
            Dim results() As Object = Me.Invoke("ConsigueTokenServicio", New Object() {rfc, sucursal, TransId})
            Return CType(results(0),consigueTokenResponse)
        End Function
        
        Public Overloads Sub ConsigueTokenServicioAsync(ByVal rfc As String, ByVal sucursal As Integer, ByVal TransId As Integer)
            Me.ConsigueTokenServicioAsync(rfc, sucursal, TransId, Nothing)
        End Sub
        
        Public Overloads Sub ConsigueTokenServicioAsync(ByVal rfc As String, ByVal sucursal As Integer, ByVal TransId As Integer, ByVal userState As Object)
            If (Me.ConsigueTokenServicioOperationCompleted Is Nothing) Then
                Me.ConsigueTokenServicioOperationCompleted = AddressOf Me.OnConsigueTokenServicioOperationCompleted
            End If
            ' Same async flow, with ConsigueTokenServicioCompleted raised on completion.
            Me.InvokeAsync("ConsigueTokenServicio", New Object() {rfc, sucursal, TransId}, Me.ConsigueTokenServicioOperationCompleted, userState)
        End Sub
        
        Private Sub OnConsigueTokenServicioOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConsigueTokenServicioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ConsigueTokenServicioCompleted(Me, New ConsigueTokenServicioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The reply carries a single Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://axosnet.com/ValidaTokenTransaccional", RequestNamespace:="http://axosnet.com", ResponseNamespace:="http://axosnet.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ValidaTokenTransaccional(ByVal rfc As String, ByVal sucursal As Integer, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal TokenTransaccional() As Byte) As Boolean
            Dim results() As Object = Me.Invoke("ValidaTokenTransaccional", New Object() {rfc, sucursal, TokenTransaccional})
            ' results(0) holds a boxed Boolean, which CType unboxes.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub ValidaTokenTransaccionalAsync(ByVal rfc As String, ByVal sucursal As Integer, ByVal TokenTransaccional() As Byte)
            Me.ValidaTokenTransaccionalAsync(rfc, sucursal, TokenTransaccional, Nothing)
        End Sub
        
        Public Overloads Sub ValidaTokenTransaccionalAsync(ByVal rfc As String, ByVal sucursal As Integer, ByVal TokenTransaccional() As Byte, ByVal userState As Object)
            If (Me.ValidaTokenTransaccionalOperationCompleted Is Nothing) Then
                Me.ValidaTokenTransaccionalOperationCompleted = AddressOf Me.OnValidaTokenTransaccionalOperationCompleted
            End If
            ' Same async flow, with ValidaTokenTransaccionalCompleted raised on completion.
            Me.InvokeAsync("ValidaTokenTransaccional", New Object() {rfc, sucursal, TokenTransaccional}, Me.ValidaTokenTransaccionalOperationCompleted, userState)
        End Sub
        
        Private Sub OnValidaTokenTransaccionalOperationCompleted(ByVal arg As Object)
            If (Not (Me.ValidaTokenTransaccionalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ValidaTokenTransaccionalCompleted(Me, New ValidaTokenTransaccionalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base, which cancels the pending async call started with the same
        ''' userState. That call's completion event then reports Cancelled as true.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A Nothing or empty URL counts as not local, so the constructor's first pass through
            ' the Url setter sees false for the unset old value.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed string makes the Uri constructor throw UriFormatException,
            ' which leaves the constructor or Url setter without assigning the address.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Uri fills in the scheme's default port when none is written, so a localhost URL
            ' without a port fails this test.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' XML-serializable class in the service namespace; each public property maps to an element of
    ''' the same name. The serializer relies on the implicit parameterless constructor.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://axosnet.com")>  _
    Public Class TimbradoResult
        
        ''' <summary>
        ''' Holds the deserialized values; an element missing from the reply leaves False or Nothing
        ''' here.
        ''' </summary>
        Private timbradoField As Boolean
        
        Private xmlTimbradoField() As Byte
        
        Private uUIDField As String
        
        Private errorField As String
        
        Private qrField() As Byte
        
        Public Property Timbrado() As Boolean
            Get
                Return Me.timbradoField
            End Get
            Set
                Me.timbradoField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The base64 text in the reply is decoded into these bytes, and the bytes are encoded the
        ''' same way when serialized.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public Property XmlTimbrado() As Byte()
            Get
                Return Me.xmlTimbradoField
            End Get
            Set
                Me.xmlTimbradoField = value
            End Set
        End Property
        
        Public Property UUID() As String
            Get
                Return Me.uUIDField
            End Get
            Set
                Me.uUIDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Brackets are needed because Error is a Visual Basic keyword; the XML element is still
        ''' named Error.
        ''' </summary>
        Public Property [Error]() As String
            Get
                Return Me.errorField
            End Get
            Set
                Me.errorField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Carried as base64 text, like XmlTimbrado.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public Property QR() As Byte()
            Get
                Return Me.qrField
            End Get
            Set
                Me.qrField = value
            End Set
        End Property
    End Class
    
End Namespace
