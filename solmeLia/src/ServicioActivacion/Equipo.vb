' Identifies a machine to the service by a fingerprint string and a serial. Both are nullable
' string elements, written as nil when left as Nothing.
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/Equipo")>  _
    Partial Public Class Equipo
        Inherits ClaseBase
        
        ''' <summary>
        ''' Holds the fingerprint text exactly as the caller supplies it; no hash is computed here,
        ''' so the caller must produce the value first.
        ''' </summary>
        Private prHuellaDigitalSHA1Field As String
        
        ''' <summary>
        ''' Serial text passed through unchanged; it is stored separately from the serial in
        ''' Activacion and is not synchronized with it.
        ''' </summary>
        Private prSerialField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property prHuellaDigitalSHA1() As String
            Get
                Return Me.prHuellaDigitalSHA1Field
            End Get
            Set
                Me.prHuellaDigitalSHA1Field = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property prSerial() As String
            Get
                Return Me.prSerialField
            End Get
            Set
                Me.prSerialField = value
            End Set
        End Property
    End Class
End Namespace
