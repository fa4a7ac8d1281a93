' Returns server-side license data for a client: an error code, an error description and a nested
' LicenciasCliente. The error code is written only when its Specified flag is True. The
' description and the nested object are nullable elements, so they are Nothing when absent or nil.
' Test LicenciasCliente for Nothing before reading any of its counts.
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/ObtenerDatosServidorLicenciasResponse")>  _
    Partial Public Class ObtenerDatosServidorLicenciasResponse
        
        ''' <summary>
        ''' 0 when the element is missing; CodigoErrorSpecified shows whether the service actually
        ''' sent a code.
        ''' </summary>
        Private codigoErrorField As Integer
        
        ''' <summary>
        ''' Set to True by the serializer when the error-code element is read. Must be True for
        ''' CodigoError to be written.
        ''' </summary>
        Private codigoErrorFieldSpecified As Boolean
        
        Private descripcionErrorField As String
        
        ''' <summary>
        ''' Holds a reference to the deserialized license object. Its own Specified flags still
        ''' apply, so a present object can still lack individual counts.
        ''' </summary>
        Private licenciasClienteField As LicenciasCliente
        
        '''<remarks/>
        Public Property CodigoError() As Integer
            Get
                Return Me.codigoErrorField
            End Get
            Set
                Me.codigoErrorField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CodigoErrorSpecified() As Boolean
            Get
                Return Me.codigoErrorFieldSpecified
            End Get
            Set
                Me.codigoErrorFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property DescripcionError() As String
            Get
                Return Me.descripcionErrorField
            End Get
            Set
                Me.descripcionErrorField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property LicenciasCliente() As LicenciasCliente
            Get
                Return Me.licenciasClienteField
            End Get
            Set
                Me.licenciasClienteField = value
            End Set
        End Property
    End Class
    
End Namespace
