' Describes a customer for registration: names, postal address parts, email, birth date, sex,
' phone, password and an integer customer code. Every member except the code is a nullable string
' element, written as nil when Nothing. The code is written only when its Specified flag is True.
' Each element is named after its property, so renaming a property changes the XML the service
' sees. No member validates or transforms its value; every member is stored and returned exactly
' as set or read.
Option Strict Off
Option Explicit On

Imports System
Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace ServicioActivacion
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/Cliente")>  _
    Partial Public Class Cliente
        Inherits ClaseBase
        
        ''' <summary>
        ''' The two surname fields (with suffixes M and P) are separate elements; both can be
        ''' Nothing independently.
        ''' </summary>
        Private prApellidoMField As String
        
        Private prApellidoPField As String
        
        Private prCalleField As String
        
        Private prCiudadField As String
        
        ''' <summary>
        ''' An Integer cannot be Nothing, so an unset code is 0. Whether it is sent depends only on
        ''' prCodigoClienteFieldSpecified.
        ''' </summary>
        Private prCodigoClienteField As Integer
        
        ''' <summary>
        ''' Stays False unless a caller sets it or the serializer reads a code element. Example:
        ''' with prCodigoCliente = 15 and this flag False, no code element is written, and the
        ''' service receives no code.
        ''' </summary>
        Private prCodigoClienteFieldSpecified As Boolean
        
        ''' <summary>
        ''' Postal code, street number and phone are held as strings, so leading zeros and non-digit
        ''' characters pass through unchanged.
        ''' </summary>
        Private prCodigoPostalField As String
        
        Private prColoniaField As String
        
        Private prCorreoField As String
        
        Private prEstadoField As String
        
        ''' <summary>
        ''' Held as a String rather than a Date, so the serializer applies no date formatting. The
        ''' text goes out exactly as the caller formatted it.
        ''' </summary>
        Private prFechaNacimientoField As String
        
        Private prNombreField As String
        
        Private prNumeroField As String
        
        Private prPaisField As String
        
        ''' <summary>
        ''' Serialized as a plain element like every other string here; nothing in this class
        ''' encodes or hashes it.
        ''' </summary>
        Private prPasswordField As String
        
        ''' <summary>
        ''' Free text; the class places no restriction on which values are accepted.
        ''' </summary>
        Private prSexoField As String
        
        Private prTelefonoField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property prApellidoM() As String
            Get
                Return Me.prApellidoMField
            End Get
            Set
                Me.prApellidoMField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property prApellidoP() As String
            Get
                Return Me.prApellidoPField
            End Get
            Set
                Me.prApellidoPField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property prCalle() As String
            Get
                Return Me.prCalleField
            End Get
            Set
                Me.prCalleField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property prCiudad() As String
            Get
                Return Me.prCiudadField
            End Get
            Set
                Me.prCiudadField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property prCodigoCliente() As Integer
            Get
                ' The getter returns the stored Integer even when the Specified flag is False, so
                ' a 0 here may mean "never set".
                Return Me.prCodigoClienteField
            End Get
            Set
                Me.prCodigoClienteField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property prCodigoClienteSpecified() As Boolean
            Get
                Return Me.prCodigoClienteFieldSpecified
            End Get
            Set
                Me.prCodigoClienteFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property prCodigoPostal() As String
            Get
                Return Me.prCodigoPostalField
            End Get
            Set
                Me.prCodigoPostalField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property prColonia() As String
            Get
                Return Me.prColoniaField
            End Get
            Set
                Me.prColoniaField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property prCorreo() As String
            Get
                Return Me.prCorreoField
            End Get
            Set
                Me.prCorreoField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property prEstado() As String
            Get
                Return Me.prEstadoField
            End Get
            Set
                Me.prEstadoField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property prFechaNacimiento() As String
            Get
                Return Me.prFechaNacimientoField
            End Get
            Set
                Me.prFechaNacimientoField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property prNombre() As String
            Get
                Return Me.prNombreField
            End Get
            Set
                Me.prNombreField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property prNumero() As String
            Get
                Return Me.prNumeroField
            End Get
            Set
                Me.prNumeroField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property prPais() As String
            Get
                Return Me.prPaisField
            End Get
            Set
                Me.prPaisField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property prPassword() As String
            Get
                Return Me.prPasswordField
            End Get
            Set
                Me.prPasswordField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property prSexo() As String
            Get
                Return Me.prSexoField
            End Get
            Set
                Me.prSexoField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property prTelefono() As String
            Get
                Return Me.prTelefonoField
            End Get
            Set
                Me.prTelefonoField = value
            End Set
        End Property
    End Class
End Namespace
