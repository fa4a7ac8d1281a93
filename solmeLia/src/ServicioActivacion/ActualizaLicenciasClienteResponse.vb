' The result of updating client licenses: whether the update happened, an error code, a
' description and the serial involved. The Boolean and Integer results each have a Specified flag
' that the serializer fills in when reading. Use that flag to tell "sent as False or 0" apart from
' "not sent". Both strings are nullable and read as Nothing when nil or absent.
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/ActualizaLicenciasClienteResponse")>  _
    Partial Public Class ActualizaLicenciasClienteResponse
        
        ''' <summary>
        ''' Read it together with prActualizadoFieldSpecified, since a missing element also reads as
        ''' False.
        ''' </summary>
        Private prActualizadoField As Boolean
        
        ''' <summary>
        ''' True after deserialization only if the prActualizado element was in the XML. When
        ''' building an instance, set it to True, or prActualizado is not written.
        ''' </summary>
        Private prActualizadoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Defaults to 0 when absent; prCodigoErrorFieldSpecified tells whether the 0 came from the
        ''' XML.
        ''' </summary>
        Private prCodigoErrorField As Integer
        
        Private prCodigoErrorFieldSpecified As Boolean
        
        Private prDescripcionField As String
        
        ''' <summary>
        ''' Serial text exactly as the service sent it; nothing in this class checks its format.
        ''' </summary>
        Private prSerialField As String
        
        '''<remarks/>
        Public Property prActualizado() As Boolean
            Get
                Return Me.prActualizadoField
            End Get
            Set
                Me.prActualizadoField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property prActualizadoSpecified() As Boolean
            Get
                Return Me.prActualizadoFieldSpecified
            End Get
            Set
                Me.prActualizadoFieldSpecified = value
            End Set
        End Property
        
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
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property prCodigoErrorSpecified() As Boolean
            Get
                Return Me.prCodigoErrorFieldSpecified
            End Get
            Set
                Me.prCodigoErrorFieldSpecified = value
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
