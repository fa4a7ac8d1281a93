Option Strict On
Option Explicit On


Namespace TimbradoPAX

    ''' <summary>
    ''' Cliente SOAP del servicio de recepcion (timbrado) de PAX, como lo genera la referencia web.
    ''' La direccion sale de la configuracion y el llamador la puede cambiar con Url.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="wcfRecepcionASMXSoap", [Namespace]:="https://test.paxfacturacion.com.mx:453")>  _
    Partial Public Class wcfRecepcionASMX
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        Private fnEnviarXMLOperationCompleted As System.Threading.SendOrPostCallback

        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.SyteTia_TimbradoPax_wcfRecepcionASMX
        End Sub

        Public Event fnEnviarXMLCompleted As fnEnviarXMLCompletedEventHandler

        ''' <summary>
        ''' Regresa el comprobante timbrado, o el texto del error que dio el servicio.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://test.paxfacturacion.com.mx:453/fnEnviarXML", RequestNamespace:="https://test.paxfacturacion.com.mx:453", ResponseNamespace:="https://test.paxfacturacion.com.mx:453", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function fnEnviarXML(ByVal psComprobante As String, ByVal psTipoDocumento As String, ByVal pnId_Estructura As Integer, ByVal sNombre As String, ByVal sContraseña As String, ByVal sVersion As String) As String
            Dim results() As Object = Me.Invoke("fnEnviarXML", New Object() {psComprobante, psTipoDocumento, pnId_Estructura, sNombre, sContraseña, sVersion})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub fnEnviarXMLAsync(ByVal psComprobante As String, ByVal psTipoDocumento As String, ByVal pnId_Estructura As Integer, ByVal sNombre As String, ByVal sContraseña As String, ByVal sVersion As String)
            Me.fnEnviarXMLAsync(psComprobante, psTipoDocumento, pnId_Estructura, sNombre, sContraseña, sVersion, Nothing)
        End Sub

        Public Overloads Sub fnEnviarXMLAsync(ByVal psComprobante As String, ByVal psTipoDocumento As String, ByVal pnId_Estructura As Integer, ByVal sNombre As String, ByVal sContraseña As String, ByVal sVersion As String, ByVal userState As Object)
            If (Me.fnEnviarXMLOperationCompleted Is Nothing) Then
                Me.fnEnviarXMLOperationCompleted = AddressOf Me.OnfnEnviarXMLOperationCompleted
            End If
            Me.InvokeAsync("fnEnviarXML", New Object() {psComprobante, psTipoDocumento, pnId_Estructura, sNombre, sContraseña, sVersion}, Me.fnEnviarXMLOperationCompleted, userState)
        End Sub

        Private Sub OnfnEnviarXMLOperationCompleted(ByVal arg As Object)
            If (Not (Me.fnEnviarXMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent fnEnviarXMLCompleted(Me, New fnEnviarXMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class fnEnviarXMLCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
End Namespace
