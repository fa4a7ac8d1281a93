' Sends one remote SOAP operation, fnCancelarXML, which takes an array of strings from sListaUUID
' together with psRFC, pnId_Estructura, sNombre and sContraseña and returns a single string. The
' call runs synchronously through Invoke, or asynchronously through fnCancelarXMLAsync. In the
' asynchronous path, completion passes from InvokeAsync into OnfnCancelarXMLOperationCompleted and
' out through the fnCancelarXMLCompleted event. The shadowed Url and UseDefaultCredentials
' properties share a flag, so default credentials granted to a localhost endpoint are withdrawn
' when the address changes to a non-local one, unless a caller set them.
Option Strict On
Option Explicit On


Namespace CancelacionPAX
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="wcfCancelaASMXSoap", [Namespace]:="https://test.paxfacturacion.com.mx:453")>  _
    Partial Public Class wcfCancelaASMX
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        Private fnCancelarXMLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' Assigning through the shadowed property runs the setter's credential check.
            Me.Url = My.MySettings.Default.SyteTia_CancelacionPAX_wcfCancelaASMX
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Reset after the setter above has marked the choice explicit, so that a later
                ' move to a remote URL can turn default credentials off.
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
                ' Marks the choice as the caller's, which the Url setter then respects.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event fnCancelarXMLCompleted As fnCancelarXMLCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://test.paxfacturacion.com.mx:453/fnCancelarXML", RequestNamespace:="https://test.paxfacturacion.com.mx:453", ResponseNamespace:="https://test.paxfacturacion.com.mx:453", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function fnCancelarXML(ByVal sListaUUID() As String, ByVal psRFC As String, ByVal pnId_Estructura As Integer, ByVal sNombre As String, ByVal sContraseña As String) As String
            ' In wrapped style the five arguments become child elements of a wrapper named after
            ' the method, and element 0 of the outputs is the reply string. Errors surface as
            ' exceptions from Invoke.
            Dim results() As Object = Me.Invoke("fnCancelarXML", New Object() {sListaUUID, psRFC, pnId_Estructura, sNombre, sContraseña})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub fnCancelarXMLAsync(ByVal sListaUUID() As String, ByVal psRFC As String, ByVal pnId_Estructura As Integer, ByVal sNombre As String, ByVal sContraseña As String)
            Me.fnCancelarXMLAsync(sListaUUID, psRFC, pnId_Estructura, sNombre, sContraseña, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub fnCancelarXMLAsync(ByVal sListaUUID() As String, ByVal psRFC As String, ByVal pnId_Estructura As Integer, ByVal sNombre As String, ByVal sContraseña As String, ByVal userState As Object)
            ' Creates the callback once and reuses it for later calls.
            If (Me.fnCancelarXMLOperationCompleted Is Nothing) Then
                Me.fnCancelarXMLOperationCompleted = AddressOf Me.OnfnCancelarXMLOperationCompleted
            End If
            ' userState tags this call for CancelAsync and is echoed back in the completion event.
            Me.InvokeAsync("fnCancelarXML", New Object() {sListaUUID, psRFC, pnId_Estructura, sNombre, sContraseña}, Me.fnCancelarXMLOperationCompleted, userState)
        End Sub
        
        Private Sub OnfnCancelarXMLOperationCompleted(ByVal arg As Object)
            ' Without a subscribed handler, the outcome is dropped.
            If (Not (Me.fnCancelarXMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent fnCancelarXMLCompleted(Me, New fnCancelarXMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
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
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class fnCancelarXMLCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' RaiseExceptionIfNecessary throws for a failed or cancelled call before this cast
                ' runs.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
End Namespace
