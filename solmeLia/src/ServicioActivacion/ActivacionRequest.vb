' Groups what one activation request carries: the activation record, the machine (Equipo) and the
' user, each as a child element in this type's own XML namespace. All three are nullable elements,
' so a member left as Nothing is still written as a nil element instead of being omitted.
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/ActivacionRequest")>  _
    Partial Public Class ActivacionRequest
        
        ''' <summary>
        ''' Each property stores the caller's object by reference, so changes made to that object
        ''' after assignment still appear when the request is serialized.
        ''' </summary>
        Private activacionField As solmeLia.ServicioActivacion.Activacion
        
        Private equipoField As solmeLia.ServicioActivacion.Equipo
        
        Private usuarioField As solmeLia.ServicioActivacion.Usuario
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Activacion() As solmeLia.ServicioActivacion.Activacion
            Get
                ' Returns exactly what was assigned or deserialized; if the element was nil or
                ' absent this is Nothing, so check it before reading its members.
                Return Me.activacionField
            End Get
            Set
                Me.activacionField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Equipo() As solmeLia.ServicioActivacion.Equipo
            Get
                Return Me.equipoField
            End Get
            Set
                Me.equipoField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Usuario() As solmeLia.ServicioActivacion.Usuario
            Get
                Return Me.usuarioField
            End Get
            Set
                Me.usuarioField = value
            End Set
        End Property
    End Class
End Namespace
