' Holds the data types and asynchronous result wrappers for a licence web service whose requests
' and replies are XML. ActivacionRequest and ActivacionResponse are plain containers that
' XmlSerializer writes and reads as elements in their own XML namespaces. In the response, Boolean
' Specified companions decide which optional value elements exist. Each CompletedEventArgs class
' takes the raw result array, error, cancellation flag and caller state of a finished asynchronous
' call. Its Result property rethrows any failure before casting element 0 to that operation's
' reply type. The delegates fix the signature that subscribers to the matching completion events
' must use.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioLicencias
    
    ''' <summary>
    ''' Reply to an activation call as read by XmlSerializer. Most value-type members are paired
    ''' with a Specified flag. When the flag is False the serializer leaves the element out on
    ''' write. On read it sets the flag True only when the element was present, so a real 0 or False
    ''' can be told apart from a missing element. prClientesIlimitados has no flag and is always
    ''' written. The two reference members are nillable.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/ActivacionResponse")>  _
    Public Class ActivacionResponse
        Inherits Object
        
        ''' <summary>
        ''' Its value only carries meaning for the XML when prActivacionFieldSpecified is True.
        ''' </summary>
        Private prActivacionField As Boolean
        
        ''' <summary>
        ''' Starts False on a new instance, so the prActivacion element is not sent until the flag
        ''' is set.
        ''' </summary>
        Private prActivacionFieldSpecified As Boolean
        
        ''' <summary>
        ''' The only Boolean here without a presence flag, so it is written every time, as False
        ''' when never assigned.
        ''' </summary>
        Private prClientesIlimitadosField As Boolean
        
        ''' <summary>
        ''' A reply lacking this element leaves 0 here with prCodigoErrorFieldSpecified False, so
        ''' check the flag before treating 0 as a code.
        ''' </summary>
        Private prCodigoErrorField As Integer
        
        Private prCodigoErrorFieldSpecified As Boolean
        
        ''' <summary>
        ''' Nillable string: Nothing is written as an element marked xsi:nil instead of being
        ''' dropped.
        ''' </summary>
        Private prDescripcionField As String
        
        ''' <summary>
        ''' Same pairing rule: 0 means "not sent" only when prDiasVigenciaFieldSpecified is False.
        ''' </summary>
        Private prDiasVigenciaField As Integer
        
        Private prDiasVigenciaFieldSpecified As Boolean
        
        ''' <summary>
        ''' The current and maximum licence counts are independent elements, each with its own
        ''' presence flag, so either may arrive without the other.
        ''' </summary>
        Private prLicenciasClienteActualesField As Integer
        
        Private prLicenciasClienteActualesFieldSpecified As Boolean
        
        Private prMaximoLicenciasClienteField As Integer
        
        Private prMaximoLicenciasClienteFieldSpecified As Boolean
        
        Private prPolizaField As Boolean
        
        Private prPolizaFieldSpecified As Boolean
        
        ''' <summary>
        ''' An integer code with a presence flag; this class gives no meaning to particular values.
        ''' </summary>
        Private prTipoLicenciaField As Integer
        
        Private prTipoLicenciaFieldSpecified As Boolean
        
        ''' <summary>
        ''' Typed as Object, so the serializer records the stored runtime type with an xsi:type
        ''' marker. Callers must check what comes back before casting it.
        ''' </summary>
        Private prcodigoActivacionField As Object
        
        '''<remarks/>
        Public Property prActivacion() As Boolean
            Get
                Return Me.prActivacionField
            End Get
            Set
                ' Assigning a value does not touch prActivacionSpecified. The same holds for every
                ' paired setter below, so senders must set both.
                Me.prActivacionField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property prActivacionSpecified() As Boolean
            Get
                ' XmlSerializer finds this property by its name, the member name plus Specified,
                ' even though XmlIgnore keeps the flag itself out of the XML.
                Return Me.prActivacionFieldSpecified
            End Get
            Set
                ' The serializer sets this to True when the prActivacion element is read.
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
                ' Without prCodigoErrorSpecified also set to True, this value is not serialized.
                Me.prCodigoErrorField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property prCodigoErrorSpecified() As Boolean
            Get
                ' Read by the serializer before it writes prCodigoError.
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
                ' Meaningful only together with prDiasVigenciaSpecified.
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
                ' Setting a count here does not mark it present; see
                ' prLicenciasClienteActualesSpecified.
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
                ' Paired with prMaximoLicenciasClienteSpecified under the same rule as the other
                ' counts.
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
                ' The value is stored as given; the element appears in output only when
                ' prPolizaSpecified is True.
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
                ' Stored as given, with no range check on the code.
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
                ' Returns whatever object the serializer built or the caller assigned, without
                ' conversion.
                Return Me.prcodigoActivacionField
            End Get
            Set
                Me.prcodigoActivacionField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/ActivacionRequest")>  _
    Public Class ActivacionRequest
        Inherits Object
        
        ''' <summary>
        ''' Each of the three parts is nillable. A part left as Nothing still appears as an element
        ''' marked xsi:nil instead of being left out of the request.
        ''' </summary>
        Private activacionField As Activacion
        
        Private equipoField As Equipo
        
        Private usuarioField As Usuario
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Activacion() As Activacion
            Get
                Return Me.activacionField
            End Get
            Set
                ' Holds the reference passed in, so later changes to that object show up when the
                ' request is serialized.
                Me.activacionField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Equipo() As Equipo
            Get
                Return Me.equipoField
            End Get
            Set
                Me.equipoField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Usuario() As Usuario
            Get
                Return Me.usuarioField
            End Get
            Set
                Me.usuarioField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub VerificarExisteProductoPorHuellaDigitalCompletedEventHandler(ByVal sender As Object, ByVal e As VerificarExisteProductoPorHuellaDigitalCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VerificarExisteProductoPorHuellaDigitalCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Result array of the finished call; only index 0 is read, and it holds the operation's
        ''' return value.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly creates these objects. The base class keeps the
        ''' exception, cancellation flag and userState exposed as Error, Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As LicenciaExistente
            Get
                ' Throws a TargetInvocationException wrapping Error when the call failed, or
                ' InvalidOperationException when it was cancelled. The cast below therefore runs
                ' only for a completed call.
                Me.RaiseExceptionIfNecessary
                ' If the service returned no value, element 0 is Nothing and CType passes Nothing
                ' through.
                Return CType(Me.results(0),LicenciaExistente)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub ActivarProductoCompletedEventHandler(ByVal sender As Object, ByVal e As ActivarProductoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ActivarProductoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Stores the array as received; Result reads it later.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ActivacionResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Same guard-then-cast order; element 0 is the ActivacionResponse the serializer
                ' built, and its Specified flags still need checking.
                Return CType(Me.results(0),ActivacionResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub RevocarLicenciaCompletedEventHandler(ByVal sender As Object, ByVal e As RevocarLicenciaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RevocarLicenciaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Stores the array as received.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As RevocacionResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Check Error or Cancelled first to avoid the exception that this guard raises.
                Return CType(Me.results(0),RevocacionResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub registrarClienteCompletedEventHandler(ByVal sender As Object, ByVal e As registrarClienteCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class registrarClienteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As RegistraClienteResponse1
            Get
                Me.RaiseExceptionIfNecessary
                ' RegistraClienteResponse1 is a different type from the RegistraClienteResponse
                ' that CrearClienteConSerialCompletedEventArgs returns, so the two results are not
                ' interchangeable.
                Return CType(Me.results(0),RegistraClienteResponse1)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub ActualizarLicenciasClienteCompletedEventHandler(ByVal sender As Object, ByVal e As ActualizarLicenciasClienteCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ActualizarLicenciasClienteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ActualizaLicenciasClienteResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Reading Result inside a handler for a failed call throws, so handlers should
                ' test e.Error first.
                Return CType(Me.results(0),ActualizaLicenciasClienteResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub ObtenerDatosServidorLicenciaCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerDatosServidorLicenciaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenerDatosServidorLicenciaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ObtenerDatosServidorLicenciasResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Cast to ObtenerDatosServidorLicenciasResponse; a different type in element 0
                ' raises InvalidCastException.
                Return CType(Me.results(0),ObtenerDatosServidorLicenciasResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub CrearClienteConSerialCompletedEventHandler(ByVal sender As Object, ByVal e As CrearClienteConSerialCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CrearClienteConSerialCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As RegistraClienteResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Same guard as the others, then a cast to RegistraClienteResponse.
                Return CType(Me.results(0),RegistraClienteResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub RegistrarUsuarioActivarLicenciaCompletedEventHandler(ByVal sender As Object, ByVal e As RegistrarUsuarioActivarLicenciaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RegistrarUsuarioActivarLicenciaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As RegistrarUsuarioActivarLicenciaResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Throws before casting if the call failed or was cancelled.
                Return CType(Me.results(0),RegistrarUsuarioActivarLicenciaResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub RegresaLicenciasAnterioresCompletedEventHandler(ByVal sender As Object, ByVal e As RegresaLicenciasAnterioresCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RegresaLicenciasAnterioresCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String()
            Get
                ' After this guard the array is known to come from a completed call.
                Me.RaiseExceptionIfNecessary
                ' The cast yields the String array itself, which may be Nothing or empty, so check
                ' both before indexing it.
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
    
End Namespace
