' Acts as a SOAP client for a remote service, exposing eleven operations that each come in a
' blocking form and an event-based asynchronous form. A blocking call packs its arguments into an
' object array in the order the service expects. It hands that array to the inherited Invoke along
' with the operation name, then casts the first result element to the declared return type. An
' asynchronous call sends the same array through InvokeAsync with a callback created on first use;
' on completion the callback wraps the outcome in a typed argument object and raises the matching
' Completed event. The endpoint comes from application settings, and the Url and
' UseDefaultCredentials properties share a flag so that default credentials switched on for a
' localhost endpoint are switched off again when the URL moves elsewhere, unless a caller set them
' deliberately.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace EdicomCFDIWS
    
    ''' <summary>
    ''' The binding attribute names the SOAP binding and namespace that every operation below is
    ''' matched against. DebuggerStepThrough makes the debugger step over these members rather than
    ''' into them. Because the class inherits SoapHttpClientProtocol, it gets the HTTP transport,
    ''' XML serialization, timeouts and cancellation support that the operation methods rely on.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="CFDiSoapBinding", [Namespace]:="http://cfdi.service.ediwinws.edicom.com")>  _
    Public Class CFDiService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each of these SendOrPostCallback fields belongs to one operation and stays Nothing until
        ''' the first asynchronous call of that operation. From then on it holds a delegate to the
        ''' matching private completion handler, so every later call reuses one delegate instead of
        ''' allocating a new one.
        ''' </summary>
        Private changePasswordOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getUUIDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getCfdiOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getTimbreCfdiOperationCompleted As System.Threading.SendOrPostCallback
        
        Private cancelaCFDiOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getCfdiTestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getTimbreCfdiTestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getUUIDTestOperationCompleted As System.Threading.SendOrPostCallback
        
        Private cancelaCFDiSignedOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getCfdiAckOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getCfdiFromUUIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Records whether the UseDefaultCredentials value counts as a caller's choice. While it is
        ''' False, the Url setter may switch default credentials off again when the endpoint moves
        ''' away from localhost. Once it is True, changing the URL never touches the credentials.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Reads the endpoint from application settings and decides whether default Windows
        ''' credentials should be sent, using the localhost test in IsLocalFileSystemWebService.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' This assigns through the shadowing Url property of this class, so the credential
            ' check in its setter runs here too.
            Me.Url = Global.SyteTia.My.MySettings.Default.SyteTia_EdicomCFDIWS_CFDiService
            ' A localhost endpoint on port 1024 or above gets default credentials switched on
            ' automatically. For example, an address with host localhost and port 8080 takes this
            ' branch, while the same host on port 80 takes the other one.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' This line must follow the assignment above: the shadowing UseDefaultCredentials
                ' setter has just set the flag to True, and resetting it to False marks the
                ' credentials as automatic so a later remote URL can undo them.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a remote endpoint the current credential setting is treated as deliberate,
                ' so no later change of Url will alter it.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows hides the base property only when the object is used through this class's type.
        ''' Code that holds the instance as a SoapHttpClientProtocol sets the base Url directly and
        ''' skips the credential adjustment.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Compares the old URL, read from MyBase before the new value is stored, with the
                ' incoming value. Credentials are dropped only when all three hold: the old URL
                ' was localhost, the credentials were set automatically, and the new URL is not
                ' localhost. For example, moving from localhost on port 8080 to a remote host
                ' switches default credentials off. Moving between two localhost ports changes
                ' nothing.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes to MyBase rather than Me so that the shadowing setter does not run,
                    ' and the flag stays False.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any assignment through this property, even one that repeats the current value, marks the
        ''' credentials as the caller's choice. After that, the Url setter leaves them alone.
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
        ''' Each event fires only for asynchronous calls, on the completion path started by the
        ''' matching Async method. The event arguments carry the result, any error, the cancelled
        ''' state and the caller's userState.
        ''' </summary>
        Public Event changePasswordCompleted As changePasswordCompletedEventHandler
        
        Public Event getUUIDCompleted As getUUIDCompletedEventHandler
        
        Public Event getCfdiCompleted As getCfdiCompletedEventHandler
        
        Public Event getTimbreCfdiCompleted As getTimbreCfdiCompletedEventHandler
        
        Public Event cancelaCFDiCompleted As cancelaCFDiCompletedEventHandler
        
        Public Event getCfdiTestCompleted As getCfdiTestCompletedEventHandler
        
        Public Event getTimbreCfdiTestCompleted As getTimbreCfdiTestCompletedEventHandler
        
        Public Event getUUIDTestCompleted As getUUIDTestCompletedEventHandler
        
        Public Event cancelaCFDiSignedCompleted As cancelaCFDiSignedCompletedEventHandler
        
        Public Event getCfdiAckCompleted As getCfdiAckCompletedEventHandler
        
        Public Event getCfdiFromUUIDCompleted As getCfdiFromUUIDCompletedEventHandler
        
        ''' <summary>
        ''' In document/literal wrapped style, the three strings are sent as child elements of a
        ''' request element named after the operation, in the binding namespace. The empty first
        ''' argument means the request carries an empty SOAP action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://cfdi.service.ediwinws.edicom.com", ResponseNamespace:="http://cfdi.service.ediwinws.edicom.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function changePassword(ByVal user As String, ByVal password As String, ByVal newPassword As String) As <System.Xml.Serialization.XmlElementAttribute("changePasswordReturn")> Boolean
            ' The array's order must match the service's parameter order, because Invoke maps the
            ' elements to the method's parameters by position. A SOAP fault from the service comes
            ' back as an exception from this call.
            Dim results() As Object = Me.Invoke("changePassword", New Object() {user, password, newPassword})
            ' The service's answer is the one element named by the return attribute, so the single
            ' value is taken from index 0.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub changePasswordAsync(ByVal user As String, ByVal password As String, ByVal newPassword As String)
            Me.changePasswordAsync(user, password, newPassword, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState lets a caller tell overlapping calls apart in the event handler and is
        ''' also the key that CancelAsync uses to cancel this call. The three-argument overload
        ''' passes Nothing here.
        ''' </summary>
        Public Overloads Sub changePasswordAsync(ByVal user As String, ByVal password As String, ByVal newPassword As String, ByVal userState As Object)
            ' The completion delegate is created on first use and kept in the field, which the
            ' other operations repeat with their own fields.
            If (Me.changePasswordOperationCompleted Is Nothing) Then
                Me.changePasswordOperationCompleted = AddressOf Me.OnchangePasswordOperationCompleted
            End If
            ' Returns as soon as the request has started. The result arrives later through
            ' OnchangePasswordOperationCompleted, and then only if a handler is subscribed to
            ' changePasswordCompleted.
            Me.InvokeAsync("changePassword", New Object() {user, password, newPassword}, Me.changePasswordOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the completion data from InvokeAsync and turns it into the typed event raised
        ''' to subscribers.
        ''' </summary>
        Private Sub OnchangePasswordOperationCompleted(ByVal arg As Object)
            ' changePasswordCompletedEvent is the event's backing field. Testing it avoids
            ' building event arguments when no handler is subscribed, so in that case the outcome,
            ' including any error, is discarded without notice.
            If (Not (Me.changePasswordCompletedEvent) Is Nothing) Then
                ' InvokeAsync always passes an InvokeCompletedEventArgs to this callback, which
                ' makes the cast valid here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw result array is passed through whole, together with Error, Cancelled and
                ' UserState, so a handler has to check Error and Cancelled before reading a
                ' result.
                RaiseEvent changePasswordCompleted(Me, New changePasswordCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The byte array is marked base64Binary, so XmlSerializer sends it as base64 text. This
        ''' roughly increases the size of the payload by a third compared with the raw bytes. The
        ''' reply is a single string element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://cfdi.service.ediwinws.edicom.com", ResponseNamespace:="http://cfdi.service.ediwinws.edicom.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getUUID(ByVal user As String, ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal file() As Byte) As <System.Xml.Serialization.XmlElementAttribute("getUUIDReturn")> String
            ' The user, password and file values go in this order, which is the same order used by
            ' getUUIDTest and getCfdi.
            Dim results() As Object = Me.Invoke("getUUID", New Object() {user, password, file})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getUUIDAsync(ByVal user As String, ByVal password As String, ByVal file() As Byte)
            Me.getUUIDAsync(user, password, file, Nothing)
        End Sub
        
        ''' <summary>
        ''' Has the same structure as changePasswordAsync, but uses its own cached delegate, its own
        ''' handler and its own event, so completions of different operations never mix.
        ''' </summary>
        Public Overloads Sub getUUIDAsync(ByVal user As String, ByVal password As String, ByVal file() As Byte, ByVal userState As Object)
            If (Me.getUUIDOperationCompleted Is Nothing) Then
                Me.getUUIDOperationCompleted = AddressOf Me.OngetUUIDOperationCompleted
            End If
            Me.InvokeAsync("getUUID", New Object() {user, password, file}, Me.getUUIDOperationCompleted, userState)
        End Sub
        
        Private Sub OngetUUIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.getUUIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getUUIDCompleted(Me, New getUUIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Both directions carry base64Binary data here: the file goes out as base64 text, and the
        ''' getCfdiReturn element is decoded back into bytes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://cfdi.service.ediwinws.edicom.com", ResponseNamespace:="http://cfdi.service.ediwinws.edicom.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getCfdi(ByVal user As String, ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal file() As Byte) As <System.Xml.Serialization.XmlElementAttribute("getCfdiReturn", DataType:="base64Binary")> Byte()
            Dim results() As Object = Me.Invoke("getCfdi", New Object() {user, password, file})
            ' If the reply has no return element, the cast yields Nothing, so callers should not
            ' assume a non-empty array.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub getCfdiAsync(ByVal user As String, ByVal password As String, ByVal file() As Byte)
            Me.getCfdiAsync(user, password, file, Nothing)
        End Sub
        
        Public Overloads Sub getCfdiAsync(ByVal user As String, ByVal password As String, ByVal file() As Byte, ByVal userState As Object)
            If (Me.getCfdiOperationCompleted Is Nothing) Then
                Me.getCfdiOperationCompleted = AddressOf Me.OngetCfdiOperationCompleted
            End If
            Me.InvokeAsync("getCfdi", New Object() {user, password, file}, Me.getCfdiOperationCompleted, userState)
        End Sub
        
        Private Sub OngetCfdiOperationCompleted(ByVal arg As Object)
            If (Not (Me.getCfdiCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getCfdiCompleted(Me, New getCfdiCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same inputs as getCfdi and also returns bytes, but under a different operation
        ''' name and return element. The two calls cannot be swapped without the service's response
        ''' shape changing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://cfdi.service.ediwinws.edicom.com", ResponseNamespace:="http://cfdi.service.ediwinws.edicom.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getTimbreCfdi(ByVal user As String, ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal file() As Byte) As <System.Xml.Serialization.XmlElementAttribute("getTimbreCfdiReturn", DataType:="base64Binary")> Byte()
            Dim results() As Object = Me.Invoke("getTimbreCfdi", New Object() {user, password, file})
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub getTimbreCfdiAsync(ByVal user As String, ByVal password As String, ByVal file() As Byte)
            Me.getTimbreCfdiAsync(user, password, file, Nothing)
        End Sub
        
        Public Overloads Sub getTimbreCfdiAsync(ByVal user As String, ByVal password As String, ByVal file() As Byte, ByVal userState As Object)
            If (Me.getTimbreCfdiOperationCompleted Is Nothing) Then
                Me.getTimbreCfdiOperationCompleted = AddressOf Me.OngetTimbreCfdiOperationCompleted
            End If
            Me.InvokeAsync("getTimbreCfdi", New Object() {user, password, file}, Me.getTimbreCfdiOperationCompleted, userState)
        End Sub
        
        Private Sub OngetTimbreCfdiOperationCompleted(ByVal arg As Object)
            If (Not (Me.getTimbreCfdiCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getTimbreCfdiCompleted(Me, New getTimbreCfdiCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Every entry of uuid is written as its own repeated uuid element instead of being nested
        ''' inside a wrapper element. pfx is sent as base64 text, and pfxPassword as plain text next
        ''' to it. The reply is turned into a CancelaResponse object by XmlSerializer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://cfdi.service.ediwinws.edicom.com", ResponseNamespace:="http://cfdi.service.ediwinws.edicom.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function cancelaCFDi(ByVal user As String, ByVal password As String, ByVal rfc As String, <System.Xml.Serialization.XmlElementAttribute("uuid")> ByVal uuid() As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal pfx() As Byte, ByVal pfxPassword As String) As <System.Xml.Serialization.XmlElementAttribute("cancelaCFDiReturn")> CancelaResponse
            ' Six arguments are passed in the declared order. Moving rfc, uuid or pfx to a
            ' different position would send values under the wrong elements.
            Dim results() As Object = Me.Invoke("cancelaCFDi", New Object() {user, password, rfc, uuid, pfx, pfxPassword})
            Return CType(results(0),CancelaResponse)
        End Function
        
        ''' <summary>
        ''' Only supplies Nothing as userState. With no userState, a caller cannot cancel this call
        ''' selectively through CancelAsync.
        ''' </summary>
        Public Overloads Sub cancelaCFDiAsync(ByVal user As String, ByVal password As String, ByVal rfc As String, ByVal uuid() As String, ByVal pfx() As Byte, ByVal pfxPassword As String)
            Me.cancelaCFDiAsync(user, password, rfc, uuid, pfx, pfxPassword, Nothing)
        End Sub
        
        ''' <summary>
        ''' The service's credentials and the pfx password are kept in the argument array until the
        ''' asynchronous request has been sent.
        ''' </summary>
        Public Overloads Sub cancelaCFDiAsync(ByVal user As String, ByVal password As String, ByVal rfc As String, ByVal uuid() As String, ByVal pfx() As Byte, ByVal pfxPassword As String, ByVal userState As Object)
            If (Me.cancelaCFDiOperationCompleted Is Nothing) Then
                Me.cancelaCFDiOperationCompleted = AddressOf Me.OncancelaCFDiOperationCompleted
            End If
            Me.InvokeAsync("cancelaCFDi", New Object() {user, password, rfc, uuid, pfx, pfxPassword}, Me.cancelaCFDiOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The Results array passed on here holds the deserialized CancelaResponse, which the typed
        ''' event arguments give access to.
        ''' </summary>
        Private Sub OncancelaCFDiOperationCompleted(ByVal arg As Object)
            If (Not (Me.cancelaCFDiCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent cancelaCFDiCompleted(Me, New cancelaCFDiCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This takes the same arguments and gives the same reply shape as getCfdi, but calls the
        ''' getCfdiTest operation, so only the operation name and the response element differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://cfdi.service.ediwinws.edicom.com", ResponseNamespace:="http://cfdi.service.ediwinws.edicom.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getCfdiTest(ByVal user As String, ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal file() As Byte) As <System.Xml.Serialization.XmlElementAttribute("getCfdiTestReturn", DataType:="base64Binary")> Byte()
            Dim results() As Object = Me.Invoke("getCfdiTest", New Object() {user, password, file})
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub getCfdiTestAsync(ByVal user As String, ByVal password As String, ByVal file() As Byte)
            Me.getCfdiTestAsync(user, password, file, Nothing)
        End Sub
        
        Public Overloads Sub getCfdiTestAsync(ByVal user As String, ByVal password As String, ByVal file() As Byte, ByVal userState As Object)
            If (Me.getCfdiTestOperationCompleted Is Nothing) Then
                Me.getCfdiTestOperationCompleted = AddressOf Me.OngetCfdiTestOperationCompleted
            End If
            Me.InvokeAsync("getCfdiTest", New Object() {user, password, file}, Me.getCfdiTestOperationCompleted, userState)
        End Sub
        
        Private Sub OngetCfdiTestOperationCompleted(ByVal arg As Object)
            If (Not (Me.getCfdiTestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getCfdiTestCompleted(Me, New getCfdiTestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This mirrors getTimbreCfdi but calls the getTimbreCfdiTest operation and reads its
        ''' result from the getTimbreCfdiTestReturn element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://cfdi.service.ediwinws.edicom.com", ResponseNamespace:="http://cfdi.service.ediwinws.edicom.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getTimbreCfdiTest(ByVal user As String, ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal file() As Byte) As <System.Xml.Serialization.XmlElementAttribute("getTimbreCfdiTestReturn", DataType:="base64Binary")> Byte()
            Dim results() As Object = Me.Invoke("getTimbreCfdiTest", New Object() {user, password, file})
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub getTimbreCfdiTestAsync(ByVal user As String, ByVal password As String, ByVal file() As Byte)
            Me.getTimbreCfdiTestAsync(user, password, file, Nothing)
        End Sub
        
        Public Overloads Sub getTimbreCfdiTestAsync(ByVal user As String, ByVal password As String, ByVal file() As Byte, ByVal userState As Object)
            If (Me.getTimbreCfdiTestOperationCompleted Is Nothing) Then
                Me.getTimbreCfdiTestOperationCompleted = AddressOf Me.OngetTimbreCfdiTestOperationCompleted
            End If
            Me.InvokeAsync("getTimbreCfdiTest", New Object() {user, password, file}, Me.getTimbreCfdiTestOperationCompleted, userState)
        End Sub
        
        Private Sub OngetTimbreCfdiTestOperationCompleted(ByVal arg As Object)
            If (Not (Me.getTimbreCfdiTestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getTimbreCfdiTestCompleted(Me, New getTimbreCfdiTestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This mirrors getUUID but calls the getUUIDTest operation and returns a string taken from
        ''' the getUUIDTestReturn element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://cfdi.service.ediwinws.edicom.com", ResponseNamespace:="http://cfdi.service.ediwinws.edicom.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getUUIDTest(ByVal user As String, ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal file() As Byte) As <System.Xml.Serialization.XmlElementAttribute("getUUIDTestReturn")> String
            Dim results() As Object = Me.Invoke("getUUIDTest", New Object() {user, password, file})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub getUUIDTestAsync(ByVal user As String, ByVal password As String, ByVal file() As Byte)
            Me.getUUIDTestAsync(user, password, file, Nothing)
        End Sub
        
        Public Overloads Sub getUUIDTestAsync(ByVal user As String, ByVal password As String, ByVal file() As Byte, ByVal userState As Object)
            If (Me.getUUIDTestOperationCompleted Is Nothing) Then
                Me.getUUIDTestOperationCompleted = AddressOf Me.OngetUUIDTestOperationCompleted
            End If
            Me.InvokeAsync("getUUIDTest", New Object() {user, password, file}, Me.getUUIDTestOperationCompleted, userState)
        End Sub
        
        Private Sub OngetUUIDTestOperationCompleted(ByVal arg As Object)
            If (Not (Me.getUUIDTestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getUUIDTestCompleted(Me, New getUUIDTestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a single base64 encoded byte array, sign, instead of the separate rfc, uuid and
        ''' pfx arguments used by cancelaCFDi, and gets the same CancelaResponse type back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://cfdi.service.ediwinws.edicom.com", ResponseNamespace:="http://cfdi.service.ediwinws.edicom.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function cancelaCFDiSigned(ByVal user As String, ByVal password As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal sign() As Byte) As <System.Xml.Serialization.XmlElementAttribute("cancelaCFDiSignedReturn")> CancelaResponse
            Dim results() As Object = Me.Invoke("cancelaCFDiSigned", New Object() {user, password, sign})
            Return CType(results(0),CancelaResponse)
        End Function
        
        Public Overloads Sub cancelaCFDiSignedAsync(ByVal user As String, ByVal password As String, ByVal sign() As Byte)
            Me.cancelaCFDiSignedAsync(user, password, sign, Nothing)
        End Sub
        
        Public Overloads Sub cancelaCFDiSignedAsync(ByVal user As String, ByVal password As String, ByVal sign() As Byte, ByVal userState As Object)
            If (Me.cancelaCFDiSignedOperationCompleted Is Nothing) Then
                Me.cancelaCFDiSignedOperationCompleted = AddressOf Me.OncancelaCFDiSignedOperationCompleted
            End If
            Me.InvokeAsync("cancelaCFDiSigned", New Object() {user, password, sign}, Me.cancelaCFDiSignedOperationCompleted, userState)
        End Sub
        
        Private Sub OncancelaCFDiSignedOperationCompleted(ByVal arg As Object)
            If (Not (Me.cancelaCFDiSignedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent cancelaCFDiSignedCompleted(Me, New cancelaCFDiSignedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the uuid array flattened into repeated uuid elements and gets back a base64 byte
        ''' array. An empty array simply sends no uuid elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://cfdi.service.ediwinws.edicom.com", ResponseNamespace:="http://cfdi.service.ediwinws.edicom.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getCfdiAck(ByVal user As String, ByVal password As String, <System.Xml.Serialization.XmlElementAttribute("uuid")> ByVal uuid() As String) As <System.Xml.Serialization.XmlElementAttribute("getCfdiAckReturn", DataType:="base64Binary")> Byte()
            Dim results() As Object = Me.Invoke("getCfdiAck", New Object() {user, password, uuid})
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub getCfdiAckAsync(ByVal user As String, ByVal password As String, ByVal uuid() As String)
            Me.getCfdiAckAsync(user, password, uuid, Nothing)
        End Sub
        
        Public Overloads Sub getCfdiAckAsync(ByVal user As String, ByVal password As String, ByVal uuid() As String, ByVal userState As Object)
            If (Me.getCfdiAckOperationCompleted Is Nothing) Then
                Me.getCfdiAckOperationCompleted = AddressOf Me.OngetCfdiAckOperationCompleted
            End If
            Me.InvokeAsync("getCfdiAck", New Object() {user, password, uuid}, Me.getCfdiAckOperationCompleted, userState)
        End Sub
        
        Private Sub OngetCfdiAckOperationCompleted(ByVal arg As Object)
            If (Not (Me.getCfdiAckCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getCfdiAckCompleted(Me, New getCfdiAckCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Combines the rfc string with the flattened uuid list. The four arguments are sent in
        ''' this order, and the reply is decoded from base64 into bytes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="http://cfdi.service.ediwinws.edicom.com", ResponseNamespace:="http://cfdi.service.ediwinws.edicom.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getCfdiFromUUID(ByVal user As String, ByVal password As String, ByVal rfc As String, <System.Xml.Serialization.XmlElementAttribute("uuid")> ByVal uuid() As String) As <System.Xml.Serialization.XmlElementAttribute("getCfdiFromUUIDReturn", DataType:="base64Binary")> Byte()
            Dim results() As Object = Me.Invoke("getCfdiFromUUID", New Object() {user, password, rfc, uuid})
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub getCfdiFromUUIDAsync(ByVal user As String, ByVal password As String, ByVal rfc As String, ByVal uuid() As String)
            Me.getCfdiFromUUIDAsync(user, password, rfc, uuid, Nothing)
        End Sub
        
        ''' <summary>
        ''' As with the other operations, the completion delegate is created once on first use. The
        ''' four-argument overload passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub getCfdiFromUUIDAsync(ByVal user As String, ByVal password As String, ByVal rfc As String, ByVal uuid() As String, ByVal userState As Object)
            If (Me.getCfdiFromUUIDOperationCompleted Is Nothing) Then
                Me.getCfdiFromUUIDOperationCompleted = AddressOf Me.OngetCfdiFromUUIDOperationCompleted
            End If
            Me.InvokeAsync("getCfdiFromUUID", New Object() {user, password, rfc, uuid}, Me.getCfdiFromUUIDOperationCompleted, userState)
        End Sub
        
        Private Sub OngetCfdiFromUUIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.getCfdiFromUUIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getCfdiFromUUIDCompleted(Me, New getCfdiFromUUIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending asynchronous call that was started with this same userState. Its
        ''' Completed event then reports the call as cancelled, if a handler is subscribed. Calls
        ''' started without a userState cannot be matched here by a specific value.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether an endpoint counts as local: the host name must equal localhost,
        ''' ignoring letter case, and the port must be 1024 or above. The constructor and the Url
        ''' setter use this test to manage default credentials.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A null endpoint is treated as not local, so the constructor and the setter leave
            ' credentials untouched when the setting is missing.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A string that is not an absolute URI makes the Uri constructor throw
            ' UriFormatException. That exception would come out of the constructor or the Url
            ' setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
