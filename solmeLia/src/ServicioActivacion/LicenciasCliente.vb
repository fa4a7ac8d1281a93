' Describes a client's license allowance: product, serial, maximum users, current users and
' whether users are unlimited. The two strings are nullable elements. The two Integers and the
' Boolean are each written only when their Specified flag is True, and reading sets that flag only
' when the element is present. Property names, not field names, become the element names, so
' MaximoUsuarios is written with a capital M.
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/LicenciasCliente")>  _
    Partial Public Class LicenciasCliente
        Inherits ClaseBase
        
        ''' <summary>
        ''' 0 when unset. Send it with MaximoUsuariosSpecified = True, or the service gets no
        ''' maximum at all.
        ''' </summary>
        Private maximoUsuariosField As Integer
        
        ''' <summary>
        ''' Pairs with MaximoUsuarios by the name MaximoUsuarios plus "Specified". Renaming either
        ''' property without the other breaks that pairing.
        ''' </summary>
        Private maximoUsuariosFieldSpecified As Boolean
        
        Private productoField As String
        
        Private serialField As String
        
        ''' <summary>
        ''' For example, UsuariosActuales = 3 and MaximoUsuarios = 5 are only both sent if both
        ''' Specified flags are True. If only one flag is set, the other count reads as 0 on the
        ''' receiving side.
        ''' </summary>
        Private usuariosActualesField As Integer
        
        Private usuariosActualesFieldSpecified As Boolean
        
        ''' <summary>
        ''' When UsuariosIlimitadosFieldSpecified is False, this is not written even if True, and
        ''' the receiver reads False.
        ''' </summary>
        Private usuariosIlimitadosField As Boolean
        
        Private usuariosIlimitadosFieldSpecified As Boolean
        
        '''<remarks/>
        Public Property MaximoUsuarios() As Integer
            Get
                Return Me.maximoUsuariosField
            End Get
            Set
                Me.maximoUsuariosField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MaximoUsuariosSpecified() As Boolean
            Get
                Return Me.maximoUsuariosFieldSpecified
            End Get
            Set
                Me.maximoUsuariosFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Producto() As String
            Get
                Return Me.productoField
            End Get
            Set
                Me.productoField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Serial() As String
            Get
                Return Me.serialField
            End Get
            Set
                Me.serialField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UsuariosActuales() As Integer
            Get
                Return Me.usuariosActualesField
            End Get
            Set
                Me.usuariosActualesField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property UsuariosActualesSpecified() As Boolean
            Get
                Return Me.usuariosActualesFieldSpecified
            End Get
            Set
                Me.usuariosActualesFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property UsuariosIlimitados() As Boolean
            Get
                ' Returns the stored value whether or not it was present in the XML; check
                ' UsuariosIlimitadosSpecified to know which.
                Return Me.usuariosIlimitadosField
            End Get
            Set
                Me.usuariosIlimitadosField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property UsuariosIlimitadosSpecified() As Boolean
            Get
                Return Me.usuariosIlimitadosFieldSpecified
            End Get
            Set
                Me.usuariosIlimitadosFieldSpecified = value
            End Set
        End Property
    End Class
End Namespace
