' A request wrapper that carries a single LicenciasCliente object to the license-update operation,
' as one nullable child element in this type's own namespace.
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/ActualizaLicenciasClienteRequest")>  _
    Partial Public Class ActualizaLicenciasClienteRequest
        
        ''' <summary>
        ''' Stores the caller's LicenciasCliente by reference. If left as Nothing, it is written as
        ''' a nil element, so the request is still sent but without license data.
        ''' </summary>
        Private prLicenciasClienteField As LicenciasCliente
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property prLicenciasCliente() As LicenciasCliente
            Get
                Return Me.prLicenciasClienteField
            End Get
            Set
                Me.prLicenciasClienteField = value
            End Set
        End Property
    End Class
End Namespace
