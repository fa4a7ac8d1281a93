Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Digital3V
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub RecargarwRefCompletedEventHandler(ByVal sender As Object, ByVal e As RecargarwRefCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub SaldoCompletedEventHandler(ByVal sender As Object, ByVal e As SaldoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub ValidaEstatusCompletedEventHandler(ByVal sender As Object, ByVal e As ValidaEstatusCompletedEventArgs)
End Namespace
