' Holds one activation record for the activation service: comments, customer email, activation
' date and serial. XmlSerializer writes each public property as an element named after the
' property, so renaming a property changes the XML. The string properties are nullable elements,
' so a Nothing value is written as a nil element rather than dropped. The date is only written
' when its Specified companion is True.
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/Activacion")>  _
    Partial Public Class Activacion
        Inherits ClaseBase
        
        Private prComentariosField As String
        
        Private prCorreoClienteField As String
        
        ''' <summary>
        ''' A Date cannot be Nothing, so an unset value is Date.MinValue; the serializer writes it
        ''' only when prFechaActivacionFieldSpecified is True.
        ''' </summary>
        Private prFechaActivacionField As Date
        
        ''' <summary>
        ''' Set this to True together with the date, or the date element is left out. After
        ''' deserialization it is True only if the date element was present in the XML.
        ''' </summary>
        Private prFechaActivacionFieldSpecified As Boolean
        
        Private prSerialField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property prComentarios() As String
            Get
                Return Me.prComentariosField
            End Get
            Set
                Me.prComentariosField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property prCorreoCliente() As String
            Get
                Return Me.prCorreoClienteField
            End Get
            Set
                Me.prCorreoClienteField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property prFechaActivacion() As Date
            Get
                Return Me.prFechaActivacionField
            End Get
            Set
                Me.prFechaActivacionField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property prFechaActivacionSpecified() As Boolean
            Get
                Return Me.prFechaActivacionFieldSpecified
            End Get
            Set
                Me.prFechaActivacionFieldSpecified = value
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
