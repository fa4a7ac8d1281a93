' Declares the callback types for the completion events of several SOAP web service clients'
' asynchronous calls, grouped by namespace. Each delegate takes the object that raised the event
' and an argument type with the same name prefix, resolved in its own namespace, which carries the
' outcome of the matching call. A handler of one of these types is attached to a client's
' completion event before the asynchronous call starts, and runs once that call finishes. The only
' type that is not a delegate is an enumeration used in XML serialization.
Namespace CancelacionDiverza

    ''' <summary>
    ''' The same delegate name is declared again in a namespace further down with its own argument
    ''' type; separate namespaces are what keep the two from colliding.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")> _
    Public Delegate Sub cancelaCFDiCompletedEventHandler(ByVal sender As Object, ByVal e As cancelaCFDiCompletedEventArgs)

End Namespace

Namespace CancelacionPAX

    ''' <summary>
    ''' Identical to the delegate in the next namespace, except that each resolves
    ''' fnCancelarXMLCompletedEventArgs within its own namespace, so the two delegates are distinct
    ''' types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub fnCancelarXMLCompletedEventHandler(ByVal sender As Object, ByVal e As fnCancelarXMLCompletedEventArgs)

End Namespace

Namespace CancelacionPAXProduccion

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub fnCancelarXMLCompletedEventHandler(ByVal sender As Object, ByVal e As fnCancelarXMLCompletedEventArgs)

End Namespace

Namespace EdicomCFDIWS

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub cancelaCFDiCompletedEventHandler(ByVal sender As Object, ByVal e As cancelaCFDiCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub cancelaCFDiSignedCompletedEventHandler(ByVal sender As Object, ByVal e As cancelaCFDiSignedCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub changePasswordCompletedEventHandler(ByVal sender As Object, ByVal e As changePasswordCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub getCfdiAckCompletedEventHandler(ByVal sender As Object, ByVal e As getCfdiAckCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub getCfdiCompletedEventHandler(ByVal sender As Object, ByVal e As getCfdiCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub getCfdiFromUUIDCompletedEventHandler(ByVal sender As Object, ByVal e As getCfdiFromUUIDCompletedEventArgs)

    ''' <summary>
    ''' The Test-suffixed delegates pair one for one with their unsuffixed counterparts (getCfdi,
    ''' getTimbreCfdi, getUUID), each with a separate argument type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub getCfdiTestCompletedEventHandler(ByVal sender As Object, ByVal e As getCfdiTestCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub getTimbreCfdiCompletedEventHandler(ByVal sender As Object, ByVal e As getTimbreCfdiCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub getTimbreCfdiTestCompletedEventHandler(ByVal sender As Object, ByVal e As getTimbreCfdiTestCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub getUUIDCompletedEventHandler(ByVal sender As Object, ByVal e As getUUIDCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub getUUIDTestCompletedEventHandler(ByVal sender As Object, ByVal e As getUUIDTestCompletedEventArgs)

End Namespace

Namespace ServicioTimbrado

    ''' <summary>
    ''' XmlSerializer writes this enum by member name rather than by number, so the XML carries the
    ''' text ZIP or XML, and renaming a member changes what is written. AnonymousType maps it to an
    ''' inline type in the given XML namespace instead of a named schema type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.18033"), _
     System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="http://www.buzonfiscal.com/ns/xsd/bf/RequestTimbraCFDI")> _
    Public Enum DocumentoTypeTipo
        ''' <summary>
        ''' Value 0 is also the default of any uninitialized field of this type, so such a field
        ''' serializes as ZIP unless it is set.
        ''' </summary>
        ZIP = 0
        XML = 1
    End Enum

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub timbradoCFDCompletedEventHandler(ByVal sender As Object, ByVal e As timbradoCFDCompletedEventArgs)

End Namespace

Namespace TimbradoPAX

    ''' <summary>
    ''' Uses the same completion pattern; the next namespace repeats this delegate name, and each
    ''' copy binds to its own fnEnviarXMLCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub fnEnviarXMLCompletedEventHandler(ByVal sender As Object, ByVal e As fnEnviarXMLCompletedEventArgs)

End Namespace

Namespace TimbradoPAXProduccion

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub fnEnviarXMLCompletedEventHandler(ByVal sender As Object, ByVal e As fnEnviarXMLCompletedEventArgs)

End Namespace

Namespace ValidacionPAX

    ''' <summary>
    ''' Each of the three validation operations gets its own completion delegate and argument type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub fnValidaCFDCompletedEventHandler(ByVal sender As Object, ByVal e As fnValidaCFDCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub fnValidaXMLCompletedEventHandler(ByVal sender As Object, ByVal e As fnValidaXMLCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub fnValidarPAX001CompletedEventHandler(ByVal sender As Object, ByVal e As fnValidarPAX001CompletedEventArgs)

End Namespace
