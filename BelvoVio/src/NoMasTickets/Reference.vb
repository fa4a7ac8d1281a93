' Defines the payment record sent to and received from the ticket service, plus the completion
' arguments for asynchronous insert and return calls. TicketPayment is a plain set of fields that
' XmlSerializer reads and writes; its two value-type members are paired with Specified flags that
' decide whether they appear in the XML at all. Each completion-argument class keeps the raw
' results array from an asynchronous call. It exposes the first element as a ResultType only after
' checking for an error or cancellation.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace NoMasTickets
    
    ''' <summary>
    ''' The XmlType namespace puts the element names in the service's data-contract namespace, so
    ''' they match what the service emits rather than the default empty namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/NoMasTickets.Common.Models")>  _
    Public Class TicketPayment
        
        Private AmountPaidField As Decimal
        
        ''' <summary>
        ''' XmlSerializer pairs this with AmountPaid by name: it writes the AmountPaid element only
        ''' when the flag is True, and it sets the flag when it reads one. A payment whose flag was
        ''' never set therefore sends no amount, even if AmountPaid holds a value.
        ''' </summary>
        Private AmountPaidFieldSpecified As Boolean
        
        Private MethodField As String
        
        Private MethodIdField As Integer
        
        ''' <summary>
        ''' Same pairing for MethodId: leaving this False omits MethodId from the XML, and an
        ''' incoming MethodId element sets it to True.
        ''' </summary>
        Private MethodIdFieldSpecified As Boolean
        
        Private PaymentIdField As String
        
        Private creditCardLastNumbersField As String
        
        Private creditCardNameField As String
        
        Private creditCardTypeField As String
        
        '''<remarks/>
        Public Property AmountPaid() As Decimal
            Get
                Return Me.AmountPaidField
            End Get
            Set
                Me.AmountPaidField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property AmountPaidSpecified() As Boolean
            Get
                ' XmlIgnore keeps the flag itself out of the XML; it only controls whether
                ' AmountPaid is written.
                Return Me.AmountPaidFieldSpecified
            End Get
            Set
                Me.AmountPaidFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Method() As String
            Get
                ' With IsNullable, a Nothing value is written as an empty element marked xsi:nil
                ' instead of being left out. PaymentId and the three card fields follow the same
                ' rule.
                Return Me.MethodField
            End Get
            Set
                Me.MethodField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MethodId() As Integer
            Get
                Return Me.MethodIdField
            End Get
            Set
                Me.MethodIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MethodIdSpecified() As Boolean
            Get
                Return Me.MethodIdFieldSpecified
            End Get
            Set
                Me.MethodIdFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property PaymentId() As String
            Get
                Return Me.PaymentIdField
            End Get
            Set
                Me.PaymentIdField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property creditCardLastNumbers() As String
            Get
                Return Me.creditCardLastNumbersField
            End Get
            Set
                Me.creditCardLastNumbersField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property creditCardName() As String
            Get
                Return Me.creditCardNameField
            End Get
            Set
                Me.creditCardNameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property creditCardType() As String
            Get
                Return Me.creditCardTypeField
            End Get
            Set
                Me.creditCardTypeField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertTicketOnlineCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Friend means only code in this assembly can build these arguments; the array is kept as
        ''' passed, with the service's return value expected at index 0.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ResultType
            Get
                ' RaiseExceptionIfNecessary throws a TargetInvocationException wrapping Error if
                ' the call failed, or an InvalidOperationException if it was cancelled. Reading
                ' Result therefore never returns a value from a failed call.
                Me.RaiseExceptionIfNecessary
                ' If results is Nothing or empty, this indexing throws; if element 0 is not a
                ' ResultType, the cast throws.
                Return CType(Me.results(0),ResultType)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ReturnTicketOnlineCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Same contract as the insert arguments: the results array is stored unchanged and read
        ''' only through Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ResultType
            Get
                ' Failure or cancellation is rethrown here before the first element is touched,
                ' exactly as for the insert result.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),ResultType)
            End Get
        End Property
    End Class
End Namespace
