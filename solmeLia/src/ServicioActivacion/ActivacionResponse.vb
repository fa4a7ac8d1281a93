' Carries the service's answer to an activation: a success flag, an error code and description,
' validity days, current and maximum client licenses, a policy flag, a license type and an
' activation code. Most value-type members have a Specified companion that decides whether the
' serializer writes them. On reading, that companion shows whether the service actually sent the
' value. Read each value together with its flag. An unsent Integer reads as 0 and an unsent
' Boolean as False, which looks the same as a real 0 or False.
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
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/ActivacionResponse")>  _
    Partial Public Class ActivacionResponse
        
        ''' <summary>
        ''' False both when the service reported failure and when it sent no element;
        ''' prActivacionFieldSpecified is the only way to tell these apart.
        ''' </summary>
        Private prActivacionField As Boolean
        
        ''' <summary>
        ''' XmlSerializer sets this to True while reading only if the prActivacion element was
        ''' present. When building a response, it must be True for prActivacion to be written.
        ''' </summary>
        Private prActivacionFieldSpecified As Boolean
        
        ''' <summary>
        ''' Has no Specified companion, so it is always written. If the element is missing, it reads
        ''' as False.
        ''' </summary>
        Private prClientesIlimitadosField As Boolean
        
        ''' <summary>
        ''' Example: if the XML has no error-code element, this stays 0 and
        ''' prCodigoErrorFieldSpecified stays False. So 0 alone does not mean the service sent code
        ''' 0.
        ''' </summary>
        Private prCodigoErrorField As Integer
        
        Private prCodigoErrorFieldSpecified As Boolean
        
        ''' <summary>
        ''' A nullable string element; a nil element and a missing element both leave this as
        ''' Nothing.
        ''' </summary>
        Private prDescripcionField As String
        
        ''' <summary>
        ''' Integer day count paired with a Specified flag. For example, a value of 30 with the flag
        ''' False is not written, and the reader then sees 0 with its flag False.
        ''' </summary>
        Private prDiasVigenciaField As Integer
        
        Private prDiasVigenciaFieldSpecified As Boolean
        
        ''' <summary>
        ''' The current and maximum license counts each have their own Specified flag, so one can be
        ''' present while the other is absent. Check both flags before comparing them.
        ''' </summary>
        Private prLicenciasClienteActualesField As Integer
        
        Private prLicenciasClienteActualesFieldSpecified As Boolean
        
        Private prMaximoLicenciasClienteField As Integer
        
        Private prMaximoLicenciasClienteFieldSpecified As Boolean
        
        ''' <summary>
        ''' Same presence rule as the other flagged values: read it only when prPolizaFieldSpecified
        ''' is True.
        ''' </summary>
        Private prPolizaField As Boolean
        
        Private prPolizaFieldSpecified As Boolean
        
        ''' <summary>
        ''' An Integer code whose meaning is not defined in this class; it is 0 and unflagged when
        ''' absent.
        ''' </summary>
        Private prTipoLicenciaField As Integer
        
        Private prTipoLicenciaFieldSpecified As Boolean
        
        ''' <summary>
        ''' Typed as Object, so the serializer decides the runtime type from what it reads. Check
        ''' the actual type before casting. With Option Strict Off, a cast from it compiles without
        ''' complaint, and a wrong type fails only at run time.
        ''' </summary>
        Private prcodigoActivacionField As Object
        
        '''<remarks/>
        Public Property prActivacion() As Boolean
            Get
                Return Me.prActivacionField
            End Get
            Set
                Me.prActivacionField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property prActivacionSpecified() As Boolean
            Get
                Return Me.prActivacionFieldSpecified
            End Get
            Set
                Me.prActivacionFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property prClientesIlimitados() As Boolean
            Get
                Return Me.prClientesIlimitadosField
            End Get
            Set
                Me.prClientesIlimitadosField = value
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
        Public Property prDiasVigencia() As Integer
            Get
                Return Me.prDiasVigenciaField
            End Get
            Set
                Me.prDiasVigenciaField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property prDiasVigenciaSpecified() As Boolean
            Get
                Return Me.prDiasVigenciaFieldSpecified
            End Get
            Set
                Me.prDiasVigenciaFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property prLicenciasClienteActuales() As Integer
            Get
                Return Me.prLicenciasClienteActualesField
            End Get
            Set
                Me.prLicenciasClienteActualesField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property prLicenciasClienteActualesSpecified() As Boolean
            Get
                Return Me.prLicenciasClienteActualesFieldSpecified
            End Get
            Set
                Me.prLicenciasClienteActualesFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property prMaximoLicenciasCliente() As Integer
            Get
                Return Me.prMaximoLicenciasClienteField
            End Get
            Set
                Me.prMaximoLicenciasClienteField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property prMaximoLicenciasClienteSpecified() As Boolean
            Get
                Return Me.prMaximoLicenciasClienteFieldSpecified
            End Get
            Set
                Me.prMaximoLicenciasClienteFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property prPoliza() As Boolean
            Get
                Return Me.prPolizaField
            End Get
            Set
                Me.prPolizaField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property prPolizaSpecified() As Boolean
            Get
                Return Me.prPolizaFieldSpecified
            End Get
            Set
                Me.prPolizaFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property prTipoLicencia() As Integer
            Get
                Return Me.prTipoLicenciaField
            End Get
            Set
                Me.prTipoLicenciaField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property prTipoLicenciaSpecified() As Boolean
            Get
                Return Me.prTipoLicenciaFieldSpecified
            End Get
            Set
                Me.prTipoLicenciaFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property prcodigoActivacion() As Object
            Get
                ' Returns whatever the serializer produced for the element, or Nothing if the
                ' element was nil or missing.
                Return Me.prcodigoActivacionField
            End Get
            Set
                Me.prcodigoActivacionField = value
            End Set
        End Property
    End Class
End Namespace
