' Wraps the outcome of three asynchronous SOAP operations for event subscribers and defines
' Respuesta, the reply record all three return. When a call finishes, the proxy builds one of the
' CompletedEventArgs classes from the raw result array, any error, the cancel flag and the
' caller's state. A handler then reads Result, which rethrows a stored failure before casting the
' first array slot to Respuesta. Respuesta is a plain XML-serializable record holding a message,
' two folios, date text and an error flag.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServyTAE

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")> _
    Public Delegate Sub RecargarwRefCompletedEventHandler(ByVal sender As Object, ByVal e As RecargarwRefCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class RecargarwRefCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Raw reply values as handed over by the SOAP layer; only slot 0 is ever read.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend, so only code in this assembly, such as the proxy's completion callback, can
        ''' build these arguments; the base class keeps the error, cancel flag and user state.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Respuesta
            Get
                ' Throws when the call failed or was cancelled, so a handler must check Error or
                ' Cancelled first or be ready to catch; the cast below runs only for a successful
                ' call.
                Me.RaiseExceptionIfNecessary()
                ' Option Strict requires the explicit CType; a reply of another type raises
                ' InvalidCastException here instead of returning Nothing.
                Return CType(Me.results(0), Respuesta)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Serializable and bound to a fixed XML namespace so the serializer matches incoming elements
    ''' to these properties by name; renaming a property breaks that match.
    ''' </summary>
    <System.Serializable(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://pepxsystems.ws/"), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class Respuesta

        Private mensajeField As String

        Private foliocarrierField As String

        ''' <summary>
        ''' The date is kept as the raw text received; nothing here parses or validates it.
        ''' </summary>
        Private fechaField As String

        Private folioventaField As String

        Private errorField As Boolean

        Public Property mensaje() As String
            Get
                Return Me.mensajeField
            End Get
            Set(value As String)
                Me.mensajeField = value
            End Set
        End Property

        Public Property foliocarrier() As String
            Get
                Return Me.foliocarrierField
            End Get
            Set(value As String)
                Me.foliocarrierField = value
            End Set
        End Property

        Public Property fecha() As String
            Get
                Return Me.fechaField
            End Get
            Set(value As String)
                Me.fechaField = value
            End Set
        End Property

        Public Property folioventa() As String
            Get
                Return Me.folioventaField
            End Get
            Set(value As String)
                Me.folioventaField = value
            End Set
        End Property

        ''' <summary>
        ''' The brackets are needed because Error is a reserved word in Visual Basic; the serialized
        ''' element is still named error.
        ''' </summary>
        Public Property [error]() As Boolean
            Get
                Return Me.errorField
            End Get
            Set(value As Boolean)
                Me.errorField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")> _
    Public Delegate Sub SaldoCompletedEventHandler(ByVal sender As Object, ByVal e As SaldoCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class SaldoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Same contract as the other Result properties: rethrows a stored failure, then casts slot
        ''' 0 to Respuesta, so all three operations yield the same reply shape.
        ''' </summary>
        Public ReadOnly Property Result() As Respuesta
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), Respuesta)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")> _
    Public Delegate Sub ValidaEstatusCompletedEventHandler(ByVal sender As Object, ByVal e As ValidaEstatusCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class ValidaEstatusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Respuesta
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), Respuesta)
            End Get
        End Property
    End Class
End Namespace
