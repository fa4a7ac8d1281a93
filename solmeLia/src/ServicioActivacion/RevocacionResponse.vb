' Reports the outcome of revoking a license: an error code, a description and a revocation flag.
' The code and the flag have no Specified companions, so the serializer always writes them. When
' they are missing on reading, they simply keep 0 and False.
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RevocacionResponse")>  _
    Partial Public Class RevocacionResponse
        
        ''' <summary>
        ''' A missing element leaves this at 0, which cannot be told apart from a code of 0 that was
        ''' actually sent.
        ''' </summary>
        Private prCodigoErrorField As Integer
        
        Private prDescripcionField As String
        
        ''' <summary>
        ''' False when revocation was refused and also when the element was absent; read it together
        ''' with prCodigoError and prDescripcion.
        ''' </summary>
        Private prRevocacionField As Boolean
        
        '''<remarks/>
        Public Property prCodigoError() As Integer
            Get
                Return Me.prCodigoErrorField
            End Get
            Set
                Me.prCodigoErrorField = value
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
        Public Property prRevocacion() As Boolean
            Get
                Return Me.prRevocacionField
            End Get
            Set
                Me.prRevocacionField = value
            End Set
        End Property
    End Class
End Namespace
