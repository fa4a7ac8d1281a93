' Declares three delegate types that handlers of asynchronous SOAP call completions must match.
' Each takes the object that raised the event and an arguments object carrying that call's
' outcome, so these declarations fix a subscriber's signature.
Option Strict On
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Digital3V

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")> _
    Public Delegate Sub RecargarwRefCompletedEventHandler(ByVal sender As Object, ByVal e As RecargarwRefCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")> _
    Public Delegate Sub SaldoCompletedEventHandler(ByVal sender As Object, ByVal e As SaldoCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")> _
    Public Delegate Sub ValidaEstatusCompletedEventHandler(ByVal sender As Object, ByVal e As ValidaEstatusCompletedEventArgs)
End Namespace
