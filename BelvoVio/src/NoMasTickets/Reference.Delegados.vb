Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace NoMasTickets
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub InsertTicketOnlineCompletedEventHandler(ByVal sender As Object, ByVal e As InsertTicketOnlineCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub ReturnTicketOnlineCompletedEventHandler(ByVal sender As Object, ByVal e As ReturnTicketOnlineCompletedEventArgs)
End Namespace
