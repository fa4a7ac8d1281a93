' Declares completion callbacks for eight asynchronous operations of one web service client:
' acknowledgements of cancellation and receipt, cancellation, getting and validating tokens, QR
' code and document retrieval, and stamping. Each delegate takes the raising object and its own
' typed argument, which carries the call's outcome. A handler is attached to the matching
' completion event before the call starts.
Namespace TimbradoAxosnet

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub AcuseCancelacionCompletedEventHandler(ByVal sender As Object, ByVal e As AcuseCancelacionCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub AcuseRecepcionCompletedEventHandler(ByVal sender As Object, ByVal e As AcuseRecepcionCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub CancelacionTimbradoCompletedEventHandler(ByVal sender As Object, ByVal e As CancelacionTimbradoCompletedEventArgs)

    ''' <summary>
    ''' The token outcome is available only inside the handler's argument, so any call that depends
    ''' on it has to be started from this handler.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub ConsigueTokenServicioCompletedEventHandler(ByVal sender As Object, ByVal e As ConsigueTokenServicioCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub ObtenerCodigoQRCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerCodigoQRCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub ObtenerComprobanteCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerComprobanteCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub TimbradoNoSapCompletedEventHandler(ByVal sender As Object, ByVal e As TimbradoNoSapCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub ValidaTokenTransaccionalCompletedEventHandler(ByVal sender As Object, ByVal e As ValidaTokenTransaccionalCompletedEventArgs)

End Namespace
