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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/Usuario")>  _
    Partial Public Class Usuario
        
        ''' <summary>
        ''' Credentials sent with ActivacionRequest. Both strings go out as xsi:nil elements when
        ''' Nothing, and this class applies no format checks to either.
        ''' </summary>
        Private prCorreoField As String
        
        ''' <summary>
        ''' Runtime serialization, enabled by SerializableAttribute, copies this private field
        ''' directly, while XmlSerializer reaches it only through the public prPwd property.
        ''' </summary>
        Private prPwdField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property prCorreo() As String
            Get
                ' Returns the stored value with no trimming or defaulting, so an empty string and
                ' Nothing stay distinct on the wire.
                Return Me.prCorreoField
            End Get
            Set
                ' XmlSerializer calls this setter while deserializing, so whatever text the
                ' element holds lands here unchanged.
                Me.prCorreoField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property prPwd() As String
            Get
                ' Reading performs no masking or decoding; callers receive exactly the string that
                ' was assigned.
                Return Me.prPwdField
            End Get
            Set
                ' Assigns directly with no validation, so a later assignment overwrites the
                ' earlier one.
                Me.prPwdField = value
            End Set
        End Property
    End Class
End Namespace
