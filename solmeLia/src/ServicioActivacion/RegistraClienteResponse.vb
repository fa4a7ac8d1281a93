' Reports the outcome of registering a client: a code, a description and a success flag. The
' Integer code and the success Boolean are written only when their Specified flags are True, and
' reading sets those flags only for elements present. The XML namespace string on this type spells
' "Registracliente" with a lowercase c. Namespace matching is case-sensitive, so the string must
' stay exactly as the service declares it.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization


Namespace ServicioActivacion
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RegistraclienteResponse")>  _
    Partial Public Class RegistraClienteResponse
        
        ''' <summary>
        ''' 0 when absent; prCodigoFieldSpecified tells whether the service actually sent a code.
        ''' </summary>
        Private prCodigoField As Integer
        
        Private prCodigoFieldSpecified As Boolean
        
        Private prDescripcionField As String
        
        ''' <summary>
        ''' A missing element and an explicit failure both read as False; only
        ''' prRegistroExitosoFieldSpecified separates the two.
        ''' </summary>
        Private prRegistroExitosoField As Boolean
        
        ''' <summary>
        ''' Must be True for prRegistroExitoso to be written. Example: a success value of True with
        ''' this flag False produces no element, so the receiver reads False.
        ''' </summary>
        Private prRegistroExitosoFieldSpecified As Boolean
        
        '''<remarks/>
        Public Property prCodigo() As Integer
            Get
                Return Me.prCodigoField
            End Get
            Set
                Me.prCodigoField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property prCodigoSpecified() As Boolean
            Get
                Return Me.prCodigoFieldSpecified
            End Get
            Set
                Me.prCodigoFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property prDescripcion() As String
            Get
                Return Me.prDescripcionField
            End Get
            Set
                Me.prDescripcionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property prRegistroExitoso() As Boolean
            Get
                Return Me.prRegistroExitosoField
            End Get
            Set
                Me.prRegistroExitosoField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property prRegistroExitosoSpecified() As Boolean
            Get
                Return Me.prRegistroExitosoFieldSpecified
            End Get
            Set
                Me.prRegistroExitosoFieldSpecified = value
            End Set
        End Property
    End Class
End Namespace
