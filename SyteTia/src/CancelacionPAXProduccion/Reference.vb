' Client-side SOAP proxy for one remote operation that takes a list of UUIDs, an RFC, an integer
' structure id, a user name and a password, and returns a single string. Calls either block
' through Invoke or run through InvokeAsync, whose shared callback turns the raw completion data
' into a typed event whose Result property surfaces the string. The Url and UseDefaultCredentials
' properties shadow the base ones so the proxy can tell whether credentials were chosen by the
' caller or switched on automatically for a localhost endpoint.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CancelacionPAXProduccion
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="wcfCancelaASMXSoap", [Namespace]:="https://www.paxfacturacion.com.mx:453")>  _
    Public Class wcfCancelaASMX
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Created on the first asynchronous call and reused for every later one, so all async
        ''' calls share one completion path.
        ''' </summary>
        Private fnCancelarXMLOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while default credentials were switched on automatically for a localhost URL;
        ''' the Url setter relies on it to undo that choice.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' The endpoint comes from application settings; for a localhost URL on port 1024 or
            ' above, default credentials are enabled but left unpinned, so a later move to a
            ' remote URL turns them off again.
            Me.Url = My.MySettings.Default.SyteTia_CancelacionPAXProduccion_wcfCancelaASMX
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
                ' Any assignment, even of the current value, pins the setting so later URL changes
                ' no longer alter it.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event fnCancelarXMLCompleted As fnCancelarXMLCompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://www.paxfacturacion.com.mx:453/fnCancelarXML", RequestNamespace:="https://www.paxfacturacion.com.mx:453", ResponseNamespace:="https://www.paxfacturacion.com.mx:453", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function fnCancelarXML(ByVal sListaUUID() As String, ByVal psRFC As String, ByVal pnId_Estructura As Integer, ByVal sNombre As String, ByVal sContraseña As String) As String
            ' Arguments go in the order the operation expects, and the first result element is the
            ' returned string; errors raised by Invoke reach the caller directly.
            Dim results() As Object = Me.Invoke("fnCancelarXML", New Object() {sListaUUID, psRFC, pnId_Estructura, sNombre, sContraseña})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub fnCancelarXMLAsync(ByVal sListaUUID() As String, ByVal psRFC As String, ByVal pnId_Estructura As Integer, ByVal sNombre As String, ByVal sContraseña As String)
            Me.fnCancelarXMLAsync(sListaUUID, psRFC, pnId_Estructura, sNombre, sContraseña, Nothing)
        End Sub
        
        Public Overloads Sub fnCancelarXMLAsync(ByVal sListaUUID() As String, ByVal psRFC As String, ByVal pnId_Estructura As Integer, ByVal sNombre As String, ByVal sContraseña As String, ByVal userState As Object)
            If (Me.fnCancelarXMLOperationCompleted Is Nothing) Then
                Me.fnCancelarXMLOperationCompleted = AddressOf Me.OnfnCancelarXMLOperationCompleted
            End If
            ' The userState is handed back unchanged in the completed event and is the key
            ' CancelAsync uses to find this call.
            Me.InvokeAsync("fnCancelarXML", New Object() {sListaUUID, psRFC, pnId_Estructura, sNombre, sContraseña}, Me.fnCancelarXMLOperationCompleted, userState)
        End Sub
        
        Private Sub OnfnCancelarXMLOperationCompleted(ByVal arg As Object)
            ' With no subscriber the outcome, including any error, is dropped without notice.
            If (Not (Me.fnCancelarXMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent fnCancelarXMLCompleted(Me, New fnCancelarXMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending call started with the matching userState; its completed event then
        ''' reports Cancelled.
        ''' </summary>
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
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class fnCancelarXMLCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw result array from the call; it is read only through Result.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Reading Result after a failed or cancelled call throws instead of returning a
                ' value, so callers should check Error and Cancelled first.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
End Namespace
