' Defines client-side SOAP types for two remote services: data classes that XmlSerializer maps to
' XML, a proxy whose two ticket operations can be called synchronously or asynchronously, and
' completion-argument classes that pass an asynchronous reply to event handlers. A synchronous
' call packs its arguments into an object array in declared order and sends it through the base
' protocol's Invoke. It then casts the first returned element to the reply type. An asynchronous
' call goes through InvokeAsync with a cached callback, which wraps the raw completion data in a
' typed event argument and raises the matching event only if a handler is attached. The proxy's
' Url and UseDefaultCredentials properties share one flag. Through it, credentials switched on for
' a local endpoint are dropped when the address moves to another host, unless a caller set them
' explicitly.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Digital3V
    
    ''' <summary>
    ''' Reply object returned by the Result property of the three completion-argument classes below.
    ''' XmlSerializer fills it through its public read-write properties, so an element missing from
    ''' the reply leaves the matching property at its default: Nothing for the strings and False for
    ''' the flag.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://vybxsystems.ws/")>  _
    Public Class Respuesta
        
        Private mensajeField As String
        
        Private foliocarrierField As String
        
        ''' <summary>
        ''' Kept as text exactly as received, so no date parsing or validation happens here; callers
        ''' that need a real date must parse it and handle empty or malformed values.
        ''' </summary>
        Private fechaField As String
        
        Private folioventaField As String
        
        ''' <summary>
        ''' Stays False when the reply has no such element, because the serializer only assigns
        ''' properties whose elements it finds.
        ''' </summary>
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
        
        ''' <summary>
        ''' The brackets let the reserved word Error serve as the property name; the element name
        ''' used in XML is still the plain word.
        ''' </summary>
        Public Property [error]() As Boolean
            Get
                Return Me.errorField
            End Get
            Set
                Me.errorField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Delivers the outcome of an asynchronous call to event handlers. It pairs the raw results
    ''' array with the error, the cancellation flag and the caller's token, which the
    ''' AsyncCompletedEventArgs base keeps.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RecargarwRefCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw reply values in response order; only index 0 is ever read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend limits construction to this assembly, so handlers receive these objects but
        ''' cannot build them.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Respuesta
            Get
                ' Throws before any cast is tried. If the call failed, the base wraps Error in a
                ' TargetInvocationException. If the call was cancelled, it throws
                ' InvalidOperationException. So results is only read after a successful
                ' completion.
                Me.RaiseExceptionIfNecessary
                ' CType throws InvalidCastException if the first element is some other type; a
                ' Nothing element passes through and yields Nothing.
                Return CType(Me.results(0),Respuesta)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape as the class above; only the operation whose completion it reports differs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SaldoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Respuesta
            Get
                ' Reading Result after a failed or cancelled call throws here instead of returning
                ' a partial reply.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Respuesta)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Third completion argument of the same shape, again exposing a Respuesta at index 0 of the
    ''' raw results.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ValidaEstatusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Respuesta
            Get
                ' Error takes precedence over cancellation in the base check, so a call that both
                ' failed and was cancelled reports the failure.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Respuesta)
            End Get
        End Property
    End Class
    
End Namespace

Namespace NoMasTickets
    
    ''' <summary>
    ''' Proxy for a document/literal SOAP endpoint with wrapped messages. Each operation sends its
    ''' arguments as child elements named after the parameters and reads a ResultType back. SOAP
    ''' faults and transport failures surface as exceptions from Invoke, not as reply values.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="BasicHttpBinding_IPOService", [Namespace]:="http://tempuri.org/")>  _
    Public Class POService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callbacks, created on the first asynchronous call of each operation and
        ''' reused by every later one.
        ''' </summary>
        Private InsertTicketOnlineOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ReturnTicketOnlineOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the credential setting counts as a deliberate choice, either from a caller or
        ''' from the constructor for a non-local address. While it is False, moving from a local
        ''' address to a non-local one switches default credentials off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' The endpoint address comes from application settings; assigning through Me.Url runs
            ' the shadowed setter below, not the base one.
            Me.Url = Global.BelvoVio.My.MySettings.Default.BelvoVio_NoMasTickets_TicketOnlineService
            ' For a localhost address on port 1024 or higher, the current user's default
            ' credentials are switched on automatically.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' This must come after the line above. The shadowed setter has just marked the
                ' choice as explicit, and clearing the flag here lets a later non-local Url undo
                ' the automatic choice.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local starting address counts as a settled choice, so later Url changes
                ' never alter the credential setting.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Hides the base Url so that every change of address can first adjust credentials.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three tests must hold. Example: the constructor loaded a localhost address
                ' on port 8080 and the new value names a remote host on port 80. The old address
                ' is local, the flag is False and the new one is not local, so credentials go off.
                ' Moving instead to localhost on port 9090 leaves them on, because the new address
                ' is local too.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so the flag stays False; the shadowed
                    ' setter would mark the choice explicit and stop any later adjustment.
                    MyBase.UseDefaultCredentials = false
                End If
                ' Assigned after the check, because the check must still see the old address in
                ' MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Hides the base property so any assignment, True or False, is recorded as explicit and is
        ''' never overridden by a later Url change.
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
        ''' Raised only by the asynchronous forms, from the callback that InvokeAsync posts when the
        ''' call ends; the synchronous forms return their result directly.
        ''' </summary>
        Public Event InsertTicketOnlineCompleted As InsertTicketOnlineCompletedEventHandler
        
        Public Event ReturnTicketOnlineCompleted As ReturnTicketOnlineCompletedEventHandler
        
        ''' <summary>
        ''' Sends one ticket in a blocking request and returns the service's ResultType. The Boolean
        ''' parameters ending in Specified carry XmlIgnore, so they are not sent as elements of
        ''' their own.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IPOService/InsertTicketOnline", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertTicketOnline(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ticketCode As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal CIF As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal storeCode As String, ByVal saleTimestamp As Date, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal saleTimestampSpecified As Boolean, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal email As String, ByVal taxIncluded As Boolean, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal taxIncludedSpecified As Boolean, <System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/NoMasTickets.Ws.Data.DTO"),  _
                System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true)> ByVal products() As Product, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal user As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal posCode As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal extras As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal receiptSerialNumber As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal storeSerialNumber As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal clerkNumber As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal clerkName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal discount As Global.System.Nullable(Of Double), <System.Xml.Serialization.XmlIgnoreAttribute(),  _
                System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal discountSpecified As Boolean, <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true),  _
                System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/NoMasTickets.Common.Models")> ByVal paymentMethods() As TicketPayment, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal invoice As Invoice, <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true),  _
                System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.microsoft.com/2003/10/Serialization/Arrays")> ByVal redeemCouponCodes() As String, <System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/NoMasTickets.Common.Models"),  _
                System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true)> ByVal coupons() As Coupon) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ResultType
            ' Invoke matches values to this method's parameters by position, so the array must
            ' list them in exactly the declared order; a swap would send a value under the wrong
            ' element name or fail on a type mismatch.
            Dim results() As Object = Me.Invoke("InsertTicketOnline", New Object() {ticketCode, CIF, storeCode, saleTimestamp, saleTimestampSpecified, email, taxIncluded, taxIncludedSpecified, products, user, password, posCode, extras, receiptSerialNumber, storeSerialNumber, clerkNumber, clerkName, discount, discountSpecified, paymentMethods, invoice, redeemCouponCodes, coupons})
            ' Index 0 holds the operation's return value; a Nothing reply passes through the cast
            ' as Nothing.
            Return CType(results(0),ResultType)
        End Function
        
        ''' <summary>
        ''' Shorthand overload without a caller token; the completion event then sees Nothing as its
        ''' UserState.
        ''' </summary>
        Public Overloads Sub InsertTicketOnlineAsync(ByVal ticketCode As String, ByVal CIF As String, ByVal storeCode As String, ByVal saleTimestamp As Date, ByVal saleTimestampSpecified As Boolean, ByVal email As String, ByVal taxIncluded As Boolean, ByVal taxIncludedSpecified As Boolean, ByVal products() As Product, ByVal user As String, ByVal password As String, ByVal posCode As String, ByVal extras As String, ByVal receiptSerialNumber As String, ByVal storeSerialNumber As String, ByVal clerkNumber As String, ByVal clerkName As String, ByVal discount As Global.System.Nullable(Of Double), ByVal discountSpecified As Boolean, ByVal paymentMethods() As TicketPayment, ByVal invoice As Invoice, ByVal redeemCouponCodes() As String, ByVal coupons() As Coupon)
            Me.InsertTicketOnlineAsync(ticketCode, CIF, storeCode, saleTimestamp, saleTimestampSpecified, email, taxIncluded, taxIncludedSpecified, products, user, password, posCode, extras, receiptSerialNumber, storeSerialNumber, clerkNumber, clerkName, discount, discountSpecified, paymentMethods, invoice, redeemCouponCodes, coupons, Nothing)
        End Sub
        
        Public Overloads Sub InsertTicketOnlineAsync(ByVal ticketCode As String, ByVal CIF As String, ByVal storeCode As String, ByVal saleTimestamp As Date, ByVal saleTimestampSpecified As Boolean, ByVal email As String, ByVal taxIncluded As Boolean, ByVal taxIncludedSpecified As Boolean, ByVal products() As Product, ByVal user As String, ByVal password As String, ByVal posCode As String, ByVal extras As String, ByVal receiptSerialNumber As String, ByVal storeSerialNumber As String, ByVal clerkNumber As String, ByVal clerkName As String, ByVal discount As Global.System.Nullable(Of Double), ByVal discountSpecified As Boolean, ByVal paymentMethods() As TicketPayment, ByVal invoice As Invoice, ByVal redeemCouponCodes() As String, ByVal coupons() As Coupon, ByVal userState As Object)
            ' The delegate is created once and cached, so every call of this operation shares one
            ' callback instance.
            If (Me.InsertTicketOnlineOperationCompleted Is Nothing) Then
                Me.InsertTicketOnlineOperationCompleted = AddressOf Me.OnInsertTicketOnlineOperationCompleted
            End If
            ' Returns at once. The outcome arrives later through
            ' OnInsertTicketOnlineOperationCompleted, and userState comes back unchanged in the
            ' event argument so callers can match replies to requests.
            Me.InvokeAsync("InsertTicketOnline", New Object() {ticketCode, CIF, storeCode, saleTimestamp, saleTimestampSpecified, email, taxIncluded, taxIncludedSpecified, products, user, password, posCode, extras, receiptSerialNumber, storeSerialNumber, clerkNumber, clerkName, discount, discountSpecified, paymentMethods, invoice, redeemCouponCodes, coupons}, Me.InsertTicketOnlineOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertTicketOnlineOperationCompleted(ByVal arg As Object)
            ' InsertTicketOnlineCompletedEvent is the hidden delegate field that Visual Basic
            ' creates for the event; with no subscriber the reply is silently dropped.
            If (Not (Me.InsertTicketOnlineCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands its callback an InvokeCompletedEventArgs, so this cast matches
                ' what the base protocol posts.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is passed on unread, together with the error, cancellation flag and
                ' token, for the event argument to expose.
                RaiseEvent InsertTicketOnlineCompleted(Me, New InsertTicketOnlineCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request as InsertTicketOnline with oldTicket added in front; every other parameter
        ''' keeps its name, type and serialization attributes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IPOService/ReturnTicketOnline", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReturnTicketOnline(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal oldTicket As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ticketCode As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal CIF As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal storeCode As String, ByVal saleTimestamp As Date, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal saleTimestampSpecified As Boolean, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal email As String, ByVal taxIncluded As Boolean, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal taxIncludedSpecified As Boolean, <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true),  _
                System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/NoMasTickets.Ws.Data.DTO")> ByVal products() As Product, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal user As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal posCode As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal extras As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal receiptSerialNumber As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal storeSerialNumber As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal clerkNumber As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal clerkName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal discount As Global.System.Nullable(Of Double), <System.Xml.Serialization.XmlIgnoreAttribute(),  _
                System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal discountSpecified As Boolean, <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true),  _
                System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/NoMasTickets.Common.Models")> ByVal paymentMethods() As TicketPayment, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal invoice As Invoice, <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true),  _
                System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.microsoft.com/2003/10/Serialization/Arrays")> ByVal redeemCouponCodes() As String, <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true),  _
                System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/NoMasTickets.Common.Models")> ByVal coupons() As Coupon) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ResultType
            ' oldTicket leads the array, and every later value keeps the same relative order as in
            ' InsertTicketOnline, because values are matched to parameters by position.
            Dim results() As Object = Me.Invoke("ReturnTicketOnline", New Object() {oldTicket, ticketCode, CIF, storeCode, saleTimestamp, saleTimestampSpecified, email, taxIncluded, taxIncludedSpecified, products, user, password, posCode, extras, receiptSerialNumber, storeSerialNumber, clerkNumber, clerkName, discount, discountSpecified, paymentMethods, invoice, redeemCouponCodes, coupons})
            Return CType(results(0),ResultType)
        End Function
        
        ''' <summary>
        ''' Shorthand overload that passes Nothing as the caller token.
        ''' </summary>
        Public Overloads Sub ReturnTicketOnlineAsync(ByVal oldTicket As String, ByVal ticketCode As String, ByVal CIF As String, ByVal storeCode As String, ByVal saleTimestamp As Date, ByVal saleTimestampSpecified As Boolean, ByVal email As String, ByVal taxIncluded As Boolean, ByVal taxIncludedSpecified As Boolean, ByVal products() As Product, ByVal user As String, ByVal password As String, ByVal posCode As String, ByVal extras As String, ByVal receiptSerialNumber As String, ByVal storeSerialNumber As String, ByVal clerkNumber As String, ByVal clerkName As String, ByVal discount As Global.System.Nullable(Of Double), ByVal discountSpecified As Boolean, ByVal paymentMethods() As TicketPayment, ByVal invoice As Invoice, ByVal redeemCouponCodes() As String, ByVal coupons() As Coupon)
            Me.ReturnTicketOnlineAsync(oldTicket, ticketCode, CIF, storeCode, saleTimestamp, saleTimestampSpecified, email, taxIncluded, taxIncludedSpecified, products, user, password, posCode, extras, receiptSerialNumber, storeSerialNumber, clerkNumber, clerkName, discount, discountSpecified, paymentMethods, invoice, redeemCouponCodes, coupons, Nothing)
        End Sub
        
        Public Overloads Sub ReturnTicketOnlineAsync(ByVal oldTicket As String, ByVal ticketCode As String, ByVal CIF As String, ByVal storeCode As String, ByVal saleTimestamp As Date, ByVal saleTimestampSpecified As Boolean, ByVal email As String, ByVal taxIncluded As Boolean, ByVal taxIncludedSpecified As Boolean, ByVal products() As Product, ByVal user As String, ByVal password As String, ByVal posCode As String, ByVal extras As String, ByVal receiptSerialNumber As String, ByVal storeSerialNumber As String, ByVal clerkNumber As String, ByVal clerkName As String, ByVal discount As Global.System.Nullable(Of Double), ByVal discountSpecified As Boolean, ByVal paymentMethods() As TicketPayment, ByVal invoice As Invoice, ByVal redeemCouponCodes() As String, ByVal coupons() As Coupon, ByVal userState As Object)
            ' Lazily creates the shared callback, just as the insert operation does, so repeated
            ' calls allocate no new delegate.
            If (Me.ReturnTicketOnlineOperationCompleted Is Nothing) Then
                Me.ReturnTicketOnlineOperationCompleted = AddressOf Me.OnReturnTicketOnlineOperationCompleted
            End If
            ' Non-blocking; completion is reported through OnReturnTicketOnlineOperationCompleted
            ' with the given userState.
            Me.InvokeAsync("ReturnTicketOnline", New Object() {oldTicket, ticketCode, CIF, storeCode, saleTimestamp, saleTimestampSpecified, email, taxIncluded, taxIncludedSpecified, products, user, password, posCode, extras, receiptSerialNumber, storeSerialNumber, clerkNumber, clerkName, discount, discountSpecified, paymentMethods, invoice, redeemCouponCodes, coupons}, Me.ReturnTicketOnlineOperationCompleted, userState)
        End Sub
        
        Private Sub OnReturnTicketOnlineOperationCompleted(ByVal arg As Object)
            ' Skips all work when no handler is attached to ReturnTicketOnlineCompleted.
            If (Not (Me.ReturnTicketOnlineCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The sender is this proxy, so one handler can serve several proxy instances and
                ' tell them apart.
                RaiseEvent ReturnTicketOnlineCompleted(Me, New ReturnTicketOnlineCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base method and forwards to it unchanged; userState selects which pending
        ''' asynchronous call to stop.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A missing address counts as not local.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed address makes the Uri constructor throw UriFormatException,
            ' which propagates to the proxy constructor or to the Url setter that asked.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Uri.Port reports the scheme's default when no port is written, so a localhost
            ' address with no port over http gives 80 and fails this test.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Line item sent in the products array. Each value-type property has a Boolean partner ending
    ''' in Specified and marked XmlIgnore. XmlSerializer writes the value only when its partner is
    ''' True, and it sets the partner to True when it reads the element. So assigning Amount, Tax,
    ''' UnitPrice, Discount or WarrantyExpiryDate without also setting its partner leaves that value
    ''' out of the message.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/NoMasTickets.Ws.Data.DTO")>  _
    Public Class Product
        
        Private amountField As Decimal
        
        ''' <summary>
        ''' Defaults to False, so a freshly built Product sends no Amount even after Amount is
        ''' assigned.
        ''' </summary>
        Private amountFieldSpecified As Boolean
        
        Private descriptionField As String
        
        ''' <summary>
        ''' Nullable and marked IsNullable: when DiscountSpecified is True and the value is Nothing,
        ''' an element marked xsi:nil is written instead of a number.
        ''' </summary>
        Private discountField As Global.System.Nullable(Of Decimal)
        
        Private discountFieldSpecified As Boolean
        
        Private nameField As String
        
        Private productCodeField As String
        
        Private serialNumberField As String
        
        Private taxField As Decimal
        
        Private taxFieldSpecified As Boolean
        
        Private unitPriceField As Decimal
        
        Private unitPriceFieldSpecified As Boolean
        
        ''' <summary>
        ''' Same nullable pattern as the discount: the partner flag decides whether the element
        ''' appears, and the Nothing value decides whether it is nil.
        ''' </summary>
        Private warrantyExpiryDateField As Global.System.Nullable(Of Date)
        
        Private warrantyExpiryDateFieldSpecified As Boolean
        
        Public Property Amount() As Decimal
            Get
                Return Me.amountField
            End Get
            Set
                Me.amountField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property AmountSpecified() As Boolean
            Get
                Return Me.amountFieldSpecified
            End Get
            Set
                Me.amountFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Strings marked IsNullable are written as a nil element when Nothing instead of being
        ''' omitted, so the service can tell an absent value from an empty one.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Discount() As Global.System.Nullable(Of Decimal)
            Get
                Return Me.discountField
            End Get
            Set
                Me.discountField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DiscountSpecified() As Boolean
            Get
                Return Me.discountFieldSpecified
            End Get
            Set
                Me.discountFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ProductCode() As String
            Get
                Return Me.productCodeField
            End Get
            Set
                Me.productCodeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property SerialNumber() As String
            Get
                Return Me.serialNumberField
            End Get
            Set
                Me.serialNumberField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Plain Decimal without IsNullable; the only way to leave it out is to keep TaxSpecified
        ''' False.
        ''' </summary>
        Public Property Tax() As Decimal
            Get
                Return Me.taxField
            End Get
            Set
                Me.taxField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property TaxSpecified() As Boolean
            Get
                Return Me.taxFieldSpecified
            End Get
            Set
                Me.taxFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' UnitPrice follows the same rule: assigning it has no effect on the request until
        ''' UnitPriceSpecified is also True.
        ''' </summary>
        Public Property UnitPrice() As Decimal
            Get
                Return Me.unitPriceField
            End Get
            Set
                Me.unitPriceField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property UnitPriceSpecified() As Boolean
            Get
                Return Me.unitPriceFieldSpecified
            End Get
            Set
                Me.unitPriceFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property WarrantyExpiryDate() As Global.System.Nullable(Of Date)
            Get
                Return Me.warrantyExpiryDateField
            End Get
            Set
                Me.warrantyExpiryDateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property WarrantyExpiryDateSpecified() As Boolean
            Get
                Return Me.warrantyExpiryDateFieldSpecified
            End Get
            Set
                Me.warrantyExpiryDateFieldSpecified = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply object of both ticket operations. Its Result and ResultCode are value types with
    ''' Specified partners, so a reply missing either element leaves the value at its default and
    ''' the partner False.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/NoMasTickets.Ws")>  _
    Public Class ResultType
        
        Private descriptionField As String
        
        Private resultField As Boolean
        
        Private resultFieldSpecified As Boolean
        
        Private resultCodeField As Integer
        
        Private resultCodeFieldSpecified As Boolean
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' False both when the service reports it and when the element is absent; ResultSpecified
        ''' tells the two cases apart.
        ''' </summary>
        Public Property Result() As Boolean
            Get
                Return Me.resultField
            End Get
            Set
                Me.resultField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ResultSpecified() As Boolean
            Get
                Return Me.resultFieldSpecified
            End Get
            Set
                Me.resultFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Zero may be a real code or a missing element; read ResultCodeSpecified to know which.
        ''' </summary>
        Public Property ResultCode() As Integer
            Get
                Return Me.resultCodeField
            End Get
            Set
                Me.resultCodeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ResultCodeSpecified() As Boolean
            Get
                Return Me.resultCodeFieldSpecified
            End Get
            Set
                Me.resultCodeFieldSpecified = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Coupon record sent in the coupons array of both ticket operations. Only ExpiryDate has a
    ''' Specified partner; the string properties are written as nil elements when Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/NoMasTickets.Common.Models")>  _
    Public Class Coupon
        
        Private codeField As String
        
        Private descriptionField As String
        
        Private expiryDateField As Global.System.Nullable(Of Date)
        
        Private expiryDateFieldSpecified As Boolean
        
        Private titleField As String
        
        Private urlField As String
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Code() As String
            Get
                Return Me.codeField
            End Get
            Set
                Me.codeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nullable date. With ExpiryDateSpecified True and a Nothing value, a nil element is sent;
        ''' with the flag False, no element is sent at all.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property ExpiryDate() As Global.System.Nullable(Of Date)
            Get
                Return Me.expiryDateField
            End Get
            Set
                Me.expiryDateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ExpiryDateSpecified() As Boolean
            Get
                Return Me.expiryDateFieldSpecified
            End Get
            Set
                Me.expiryDateFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Title() As String
            Get
                Return Me.titleField
            End Get
            Set
                Me.titleField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Url() As String
            Get
                Return Me.urlField
            End Get
            Set
                Me.urlField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Billing details attached to a ticket call; the invoice parameter is marked IsNullable, so
    ''' passing Nothing sends a nil invoice element rather than leaving it out.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/NoMasTickets.Common.Models")>  _
    Public Class Invoice
        
        Private addressField As String
        
        Private address2Field As String
        
        Private address3Field As String
        
        Private companyIdField As String
        
        Private dateField As Date
        
        Private dateFieldSpecified As Boolean
        
        Private nameField As String
        
        Private serialNumberField As String
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Address() As String
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Address2() As String
            Get
                Return Me.address2Field
            End Get
            Set
                Me.address2Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Address3() As String
            Get
                Return Me.address3Field
            End Get
            Set
                Me.address3Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property CompanyId() As String
            Get
                Return Me.companyIdField
            End Get
            Set
                Me.companyIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The brackets escape the reserved word Date. The value is a plain Date, not Nullable, so
        ''' setting DateSpecified without assigning a date sends the type's default value.
        ''' </summary>
        Public Property [Date]() As Date
            Get
                Return Me.dateField
            End Get
            Set
                Me.dateField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Must be True for the invoice date to appear in the request; it stays False until set,
        ''' even after [Date] is assigned.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DateSpecified() As Boolean
            Get
                Return Me.dateFieldSpecified
            End Get
            Set
                Me.dateFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property SerialNumber() As String
            Get
                Return Me.serialNumberField
            End Get
            Set
                Me.serialNumberField = value
            End Set
        End Property
    End Class
    
End Namespace
