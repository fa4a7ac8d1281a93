' Declares the XML message classes exchanged with a licensing web service, covering client
' registration, license activation, revocation, license updates and license-status queries.
' XmlSerializer maps each public property of these classes onto an XML element. Request classes
' such as RevocacionRequest, ActualizaLicenciasClienteRequest and
' RegistrarUsuarioActivarLicenciaRequest nest entity classes (Revocacion, Usuario, Cliente,
' LicenciasCliente), while response classes carry success flags, error codes and descriptions.
' Cliente, Equipo, Revocacion, Activacion and LicenciasCliente derive from the empty ClaseBase,
' whose XmlInclude list names all five. Most value-typed members are paired with an XmlIgnore'd
' Specified flag that decides whether the element is written and records whether it was read, so
' callers building a message must set both.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioLicencias
    
    ''' <summary>
    ''' The attribute set here repeats on every class in this namespace. Serializable lets runtime
    ''' serializers copy the private fields, including the Specified flags. DebuggerStepThrough
    ''' makes the debugger step over the trivial accessors. DesignerCategory("code") makes the IDE
    ''' open the class in code view. XmlType fixes the XML namespace of the type, so changing that
    ''' string changes which documents this class matches on read. No member sets an ElementName, so
    ''' each property name, with its exact casing, is the element name on the wire.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/CrearClienteConSerialResponse")>  _
    Public Class RegistraClienteResponse
        
        ''' <summary>
        ''' Backs PrSerialGenerado. Unlike every other member of this class, that property starts
        ''' with a capital P, so its element is written and expected as PrSerialGenerado. Renaming
        ''' the property to match its siblings would silently stop this value from being read.
        ''' </summary>
        Private prSerialGeneradoField As String
        
        ''' <summary>
        ''' A value type cannot be Nothing, so the serializer cannot use absence of a value to skip
        ''' the element. It relies on the paired prCodigoFieldSpecified flag instead.
        ''' </summary>
        Private prCodigoField As Integer
        
        ''' <summary>
        ''' Read by the serializer through prCodigoSpecified. When False, the prCodigo element is
        ''' left out of the XML entirely. After deserialization it is True only if the element was
        ''' present. For example, setting prCodigo = 5 while leaving this False sends no prCodigo
        ''' element, and the receiver sees 0.
        ''' </summary>
        Private prCodigoFieldSpecified As Boolean
        
        ''' <summary>
        ''' IsNullable on prDescripcion means a Nothing value is written as an element marked
        ''' xsi:nil rather than being dropped. A nil element read back gives Nothing.
        ''' </summary>
        Private prDescripcionField As String
        
        ''' <summary>
        ''' Paired with prRegistroExitosoFieldSpecified in the same way as prCodigo. A False value
        ''' read back with its flag also False means the element was absent, not that the
        ''' registration was reported as failed.
        ''' </summary>
        Private prRegistroExitosoField As Boolean
        
        Private prRegistroExitosoFieldSpecified As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property PrSerialGenerado() As String
            Get
                ' The accessors only read and write the backing field, with no validation. Any
                ' string, including Nothing, passes straight to the serializer.
                Return Me.prSerialGeneradoField
            End Get
            Set
                Me.prSerialGeneradoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property prCodigo() As Integer
            Get
                Return Me.prCodigoField
            End Get
            Set
                ' Assigning prCodigo does not touch prCodigoSpecified. A caller that sets the
                ' value but forgets the flag produces XML without the element.
                Me.prCodigoField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property prCodigoSpecified() As Boolean
            Get
                Return Me.prCodigoFieldSpecified
            End Get
            Set
                ' XmlIgnore on this property keeps the flag itself out of the XML. It only steers
                ' whether prCodigo is emitted and reports whether prCodigo was received.
                Me.prCodigoFieldSpecified = value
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
        Public Property prRegistroExitoso() As Boolean
            Get
                Return Me.prRegistroExitosoField
            End Get
            Set
                ' As with prCodigo, a successful assignment here is not transmitted unless
                ' prRegistroExitosoSpecified is also set to True.
                Me.prRegistroExitosoField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property prRegistroExitosoSpecified() As Boolean
            Get
                Return Me.prRegistroExitosoFieldSpecified
            End Get
            Set
                Me.prRegistroExitosoFieldSpecified = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(TypeName:="RegistraClienteResponse", [Namespace]:="http://tempuri.org/RegistraclienteResponse")>  _
    Public Class RegistraClienteResponse1
        
        ''' <summary>
        ''' Class RegistraClienteResponse1 carries the XML type name RegistraClienteResponse in a
        ''' different namespace from the class of that name above. The serializer tells the two
        ''' apart by namespace, and the numeric suffix only keeps the .NET class names distinct.
        ''' This class has the same code, description and success members but no generated-serial
        ''' member.
        ''' </summary>
        Private prCodigoField As Integer
        
        ''' <summary>
        ''' Same rule as in the class above: prCodigo is emitted only when this is True, and it
        ''' becomes True on read only when the element was present.
        ''' </summary>
        Private prCodigoFieldSpecified As Boolean
        
        ''' <summary>
        ''' Nullable string: Nothing travels as a nil element, so a reader gets Nothing back rather
        ''' than a missing element.
        ''' </summary>
        Private prDescripcionField As String
        
        Private prRegistroExitosoField As Boolean
        
        ''' <summary>
        ''' A response deserialized without a prRegistroExitoso element leaves both
        ''' prRegistroExitoso and this flag False. Callers must check the flag before treating False
        ''' as a reported failure.
        ''' </summary>
        Private prRegistroExitosoFieldSpecified As Boolean
        
        '''<remarks/>
        Public Property prCodigo() As Integer
            Get
                Return Me.prCodigoField
            End Get
            Set
                Me.prCodigoField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property prCodigoSpecified() As Boolean
            Get
                Return Me.prCodigoFieldSpecified
            End Get
            Set
                Me.prCodigoFieldSpecified = value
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
        Public Property prRegistroExitoso() As Boolean
            Get
                Return Me.prRegistroExitosoField
            End Get
            Set
                Me.prRegistroExitosoField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property prRegistroExitosoSpecified() As Boolean
            Get
                Return Me.prRegistroExitosoFieldSpecified
            End Get
            Set
                Me.prRegistroExitosoFieldSpecified = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/LicenciaExistente")>  _
    Public Class LicenciaExistente
        
        ''' <summary>
        ''' LicenciaExistente holds five value members, each with its own Specified flag, plus one
        ''' nullable serial string. Every flag is independent, so a message may carry any subset of
        ''' the five values.
        ''' </summary>
        Private prCodigoTipoLicenciaField As Integer
        
        Private prCodigoTipoLicenciaFieldSpecified As Boolean
        
        ''' <summary>
        ''' prHayLicencia is emitted only when prHayLicenciaFieldSpecified is True. A reader that
        ''' sees False must consult that flag to know whether the value was actually sent.
        ''' </summary>
        Private prHayLicenciaField As Boolean
        
        Private prHayLicenciaFieldSpecified As Boolean
        
        ''' <summary>
        ''' prRegistrosDemo is an Integer, so an absent element and an explicit zero both read back
        ''' as 0. Only prRegistrosDemoSpecified separates the two cases.
        ''' </summary>
        Private prRegistrosDemoField As Integer
        
        Private prRegistrosDemoFieldSpecified As Boolean
        
        ''' <summary>
        ''' prSerial is the only reference-typed member here and has no Specified flag. IsNullable
        ''' makes Nothing travel as a nil element.
        ''' </summary>
        Private prSerialField As String
        
        Private prVigenciaField As Boolean
        
        Private prVigenciaFieldSpecified As Boolean
        
        ''' <summary>
        ''' prVigenciaDias works the same way. For example, if
        ''' &lt;prVigenciaDias&gt;30&lt;/prVigenciaDias&gt; arrives, the value is 30 and the flag is
        ''' True; if the element is missing, the value stays 0 and the flag stays False.
        ''' </summary>
        Private prVigenciaDiasField As Integer
        
        Private prVigenciaDiasFieldSpecified As Boolean
        
        '''<remarks/>
        Public Property prCodigoTipoLicencia() As Integer
            Get
                Return Me.prCodigoTipoLicenciaField
            End Get
            Set
                Me.prCodigoTipoLicenciaField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property prCodigoTipoLicenciaSpecified() As Boolean
            Get
                ' The accessor pair only stores the flag. The serializer reads it when writing and
                ' sets it when reading, so it is changed outside caller code whenever a message is
                ' deserialized.
                Return Me.prCodigoTipoLicenciaFieldSpecified
            End Get
            Set
                Me.prCodigoTipoLicenciaFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property prHayLicencia() As Boolean
            Get
                Return Me.prHayLicenciaField
            End Get
            Set
                Me.prHayLicenciaField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property prHayLicenciaSpecified() As Boolean
            Get
                Return Me.prHayLicenciaFieldSpecified
            End Get
            Set
                Me.prHayLicenciaFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property prRegistrosDemo() As Integer
            Get
                Return Me.prRegistrosDemoField
            End Get
            Set
                Me.prRegistrosDemoField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property prRegistrosDemoSpecified() As Boolean
            Get
                Return Me.prRegistrosDemoFieldSpecified
            End Get
            Set
                Me.prRegistrosDemoFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property prSerial() As String
            Get
                Return Me.prSerialField
            End Get
            Set
                ' Stores the reference as given; nothing here trims or checks the serial string.
                Me.prSerialField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property prVigencia() As Boolean
            Get
                Return Me.prVigenciaField
            End Get
            Set
                Me.prVigenciaField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property prVigenciaSpecified() As Boolean
            Get
                Return Me.prVigenciaFieldSpecified
            End Get
            Set
                Me.prVigenciaFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property prVigenciaDias() As Integer
            Get
                Return Me.prVigenciaDiasField
            End Get
            Set
                Me.prVigenciaDiasField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property prVigenciaDiasSpecified() As Boolean
            Get
                Return Me.prVigenciaDiasFieldSpecified
            End Get
            Set
                Me.prVigenciaDiasFieldSpecified = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RevocacionResponse")>  _
    Public Class RevocacionResponse
        
        ''' <summary>
        ''' None of the value members of RevocacionResponse has a Specified flag. prCodigoError and
        ''' prRevocacion are therefore always written, and on read a missing element leaves them at
        ''' 0 and False with no way to tell that apart from an explicit value.
        ''' </summary>
        Private prCodigoErrorField As Integer
        
        ''' <summary>
        ''' Nullable string: Nothing is written as a nil element. Only this member can carry an
        ''' absent value in a way the receiver can detect.
        ''' </summary>
        Private prDescripcionField As String
        
        Private prRevocacionField As Boolean
        
        '''<remarks/>
        Public Property prCodigoError() As Integer
            Get
                Return Me.prCodigoErrorField
            End Get
            Set
                ' Assigning this value is enough to send it; there is no flag to keep in step.
                Me.prCodigoErrorField = value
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
        Public Property prRevocacion() As Boolean
            Get
                Return Me.prRevocacionField
            End Get
            Set
                Me.prRevocacionField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/ObtenerDatosServidorLicenciasResponse")>  _
    Public Class ObtenerDatosServidorLicenciasResponse
        
        ''' <summary>
        ''' ObtenerDatosServidorLicenciasResponse uses PascalCase property names, so its elements
        ''' are CodigoError, DescripcionError and LicenciasCliente, unlike the pr-prefixed names
        ''' used elsewhere. The XML must match these names exactly.
        ''' </summary>
        Private codigoErrorField As Integer
        
        ''' <summary>
        ''' Controls whether CodigoError is emitted, and records on read whether it arrived. With
        ''' this False, a CodigoError of 0 means the element was absent.
        ''' </summary>
        Private codigoErrorFieldSpecified As Boolean
        
        Private descripcionErrorField As String
        
        ''' <summary>
        ''' Holds a nested LicenciasCliente object whose own members serialize as child elements.
        ''' Nothing is written as a nil element, and a response without license data reads back as
        ''' Nothing, so callers should test for Nothing before walking into it.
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
                ' The reference is stored, not copied, so changes made later through the caller's
                ' variable show up in this response object.
                Me.licenciasClienteField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/LicenciasCliente")>  _
    Public Class LicenciasCliente
        Inherits ClaseBase
        
        ''' <summary>
        ''' LicenciasCliente inherits ClaseBase, which declares no members, so every element comes
        ''' from this class. ClaseBase's XmlInclude list names LicenciasCliente, Cliente, Equipo,
        ''' Revocacion and Activacion, which lets the serializer resolve an xsi:type naming any of
        ''' them wherever ClaseBase is the declared type. In this file, every member that holds one
        ''' of them is declared with the concrete class.
        ''' </summary>
        Private maximoUsuariosField As Integer
        
        ''' <summary>
        ''' MaximoUsuarios is written only when this is True. A value of 0 read back with the flag
        ''' False means no maximum was sent.
        ''' </summary>
        Private maximoUsuariosFieldSpecified As Boolean
        
        ''' <summary>
        ''' Producto has no Specified flag; IsNullable makes Nothing travel as a nil element.
        ''' </summary>
        Private productoField As String
        
        Private serialField As String
        
        Private usuariosActualesField As Integer
        
        ''' <summary>
        ''' UsuariosActuales follows the same pattern. The two counts are flagged independently, so
        ''' a message may carry the current count without the maximum, or the reverse.
        ''' </summary>
        Private usuariosActualesFieldSpecified As Boolean
        
        Private usuariosIlimitadosField As Boolean
        
        ''' <summary>
        ''' UsuariosIlimitados has its own flag, separate from the counts. The serializer does not
        ''' enforce any relation between this Boolean and MaximoUsuarios; any combination passes
        ''' through unchanged.
        ''' </summary>
        Private usuariosIlimitadosFieldSpecified As Boolean
        
        '''<remarks/>
        Public Property MaximoUsuarios() As Integer
            Get
                Return Me.maximoUsuariosField
            End Get
            Set
                ' Plain storage: negative or very large values are accepted and serialized as
                ' given.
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
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/wcfActivacionYRevocacionLicencias"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Activacion)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Cliente)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(LicenciasCliente)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Equipo)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(Revocacion))>  _
    Public Class ClaseBase
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/Cliente")>  _
    Public Class Cliente
        Inherits ClaseBase
        
        ''' <summary>
        ''' Cliente inherits ClaseBase and holds contact data. Every member except prCodigoCliente
        ''' is a nullable string, so each one left as Nothing is sent as a nil element instead of
        ''' being skipped.
        ''' </summary>
        Private prApellidoMField As String
        
        Private prApellidoPField As String
        
        Private prCalleField As String
        
        Private prCiudadField As String
        
        ''' <summary>
        ''' prCodigoCliente is the only value member of Cliente, and the only one with a Specified
        ''' flag.
        ''' </summary>
        Private prCodigoClienteField As Integer
        
        ''' <summary>
        ''' When False, no prCodigoCliente element is written. A client built without setting this
        ''' flag therefore goes out with no code even if prCodigoCliente was assigned.
        ''' </summary>
        Private prCodigoClienteFieldSpecified As Boolean
        
        Private prCodigoPostalField As String
        
        Private prColoniaField As String
        
        Private prCorreoField As String
        
        Private prEstadoField As String
        
        ''' <summary>
        ''' prFechaNacimiento is declared as String, not Date, so the serializer applies no date
        ''' formatting. Whatever text the caller assigns is sent verbatim, and whatever text arrives
        ''' is returned verbatim.
        ''' </summary>
        Private prFechaNacimientoField As String
        
        Private prNombreField As String
        
        Private prNumeroField As String
        
        Private prPaisField As String
        
        Private prPasswordField As String
        
        Private prSexoField As String
        
        ''' <summary>
        ''' prTelefono, like prCodigoPostal and prNumero, is a String. Leading zeros or separators
        ''' survive serialization unchanged.
        ''' </summary>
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
                Return Me.prCodigoClienteField
            End Get
            Set
                ' Assigning prCodigoCliente leaves prCodigoClienteSpecified as it was; set both
                ' when building a request.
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
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/Equipo")>  _
    Public Class Equipo
        Inherits ClaseBase
        
        ''' <summary>
        ''' Equipo inherits ClaseBase and pairs a hash string with a serial. prHuellaDigitalSHA1 is
        ''' a plain nullable string; nothing here computes, checks the length of, or normalizes the
        ''' hash, so it is sent exactly as assigned.
        ''' </summary>
        Private prHuellaDigitalSHA1Field As String
        
        ''' <summary>
        ''' A nullable string, like the serial members of Revocacion and Activacion. The serializer
        ''' applies no check that these serial strings agree with each other.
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
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/Revocacion")>  _
    Public Class Revocacion
        Inherits ClaseBase
        
        ''' <summary>
        ''' Revocacion inherits ClaseBase. It carries a serial, a reason, comments and a date, and
        ''' is nested inside RevocacionRequest.
        ''' </summary>
        Private prComentariosField As String
        
        ''' <summary>
        ''' A Date defaults to DateTime.MinValue, so prFechaRevocacion is written only when
        ''' prFechaRevocacionFieldSpecified is True. The serializer writes it as an xsd:dateTime,
        ''' adding a Z suffix for UTC values, an offset for local ones, and no zone for unspecified
        ''' ones. The Kind the caller sets therefore changes the text sent.
        ''' </summary>
        Private prFechaRevocacionField As Date
        
        ''' <summary>
        ''' Leaving this False while setting a date drops the date from the message. On read, a True
        ''' flag together with MinValue would mean the element really carried that value.
        ''' </summary>
        Private prFechaRevocacionFieldSpecified As Boolean
        
        Private prMotivoField As String
        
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
        Public Property prFechaRevocacion() As Date
            Get
                Return Me.prFechaRevocacionField
            End Get
            Set
                ' Stores the Date unchanged, including its Kind, which governs how it is written.
                Me.prFechaRevocacionField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property prFechaRevocacionSpecified() As Boolean
            Get
                Return Me.prFechaRevocacionFieldSpecified
            End Get
            Set
                Me.prFechaRevocacionFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property prMotivo() As String
            Get
                Return Me.prMotivoField
            End Get
            Set
                Me.prMotivoField = value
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
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/Activacion")>  _
    Public Class Activacion
        Inherits ClaseBase
        
        ''' <summary>
        ''' Activacion inherits ClaseBase. Its layout mirrors Revocacion, with a client e-mail
        ''' member in place of the reason member.
        ''' </summary>
        Private prComentariosField As String
        
        Private prCorreoClienteField As String
        
        ''' <summary>
        ''' Same rule as the revocation date: prFechaActivacion is sent only when
        ''' prFechaActivacionFieldSpecified is True, and its DateTime Kind decides which zone marker
        ''' appears in the XML.
        ''' </summary>
        Private prFechaActivacionField As Date
        
        ''' <summary>
        ''' Set to True by the serializer on read only if the element arrived. Callers comparing
        ''' activation dates should check it first, since an absent date reads as DateTime.MinValue.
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
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/ActualizaLicenciasClienteRequest")>  _
    Public Class ActualizaLicenciasClienteRequest
        
        ''' <summary>
        ''' ActualizaLicenciasClienteRequest wraps one LicenciasCliente under the element name
        ''' prLicenciasCliente. Nothing is sent as a nil element, so the request is still well
        ''' formed when no license data is supplied.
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
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/ActualizaLicenciasClienteResponse")>  _
    Public Class ActualizaLicenciasClienteResponse
        
        ''' <summary>
        ''' The response reports prActualizado and prCodigoError each with its own Specified flag. A
        ''' reader must check both flags, because a missing element reads back as False or 0.
        ''' </summary>
        Private prActualizadoField As Boolean
        
        Private prActualizadoFieldSpecified As Boolean
        
        Private prCodigoErrorField As Integer
        
        ''' <summary>
        ''' When True, prCodigoError is written or was received. With this False, an error code of 0
        ''' carries no meaning.
        ''' </summary>
        Private prCodigoErrorFieldSpecified As Boolean
        
        Private prDescripcionField As String
        
        ''' <summary>
        ''' The echoed serial is a nullable string without a flag; Nothing travels as a nil element.
        ''' </summary>
        Private prSerialField As String
        
        '''<remarks/>
        Public Property prActualizado() As Boolean
            Get
                Return Me.prActualizadoField
            End Get
            Set
                ' Setting prActualizado has no effect on the wire unless prActualizadoSpecified is
                ' also True.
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
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/RevocacionRequest")>  _
    Public Class RevocacionRequest
        
        ''' <summary>
        ''' RevocacionRequest pairs the Revocacion to perform with the Usuario credentials under
        ''' elements prRevocacion and prUsuario. Either one may be Nothing, in which case a nil
        ''' element is sent in its place.
        ''' </summary>
        Private prRevocacionField As Revocacion
        
        ''' <summary>
        ''' Usuario is typed concretely and does not derive from ClaseBase, so the base class's
        ''' include list plays no part in serializing it.
        ''' </summary>
        Private prUsuarioField As Usuario
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property prRevocacion() As Revocacion
            Get
                Return Me.prRevocacionField
            End Get
            Set
                Me.prRevocacionField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property prUsuario() As Usuario
            Get
                Return Me.prUsuarioField
            End Get
            Set
                Me.prUsuarioField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/Usuario")>  _
    Public Class Usuario
        
        ''' <summary>
        ''' Usuario holds only two nullable strings, an e-mail and a password, with no flags. Each
        ''' member left as Nothing becomes a nil element.
        ''' </summary>
        Private prCorreoField As String
        
        Private prPwdField As String
        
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
        Public Property prPwd() As String
            Get
                Return Me.prPwdField
            End Get
            Set
                ' Stores the string as given; no hashing or encoding happens in this class.
                Me.prPwdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org")>  _
    Public Class RegistrarUsuarioActivarLicenciaRequest
        
        ''' <summary>
        ''' RegistrarUsuarioActivarLicenciaRequest shares its XML namespace with
        ''' RegistrarUsuarioActivarLicenciaResponse; the two are told apart only by type name. Its
        ''' members use PascalCase, so the elements are Cliente, HuellaDigitalSha1 and Serial.
        ''' </summary>
        Private clienteField As Cliente
        
        ''' <summary>
        ''' The casing here (Sha1) differs from Equipo's prHuellaDigitalSHA1. The two elements have
        ''' different names and are not interchangeable.
        ''' </summary>
        Private huellaDigitalSha1Field As String
        
        Private serialField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property Cliente() As Cliente
            Get
                Return Me.clienteField
            End Get
            Set
                ' Stores a reference to the Cliente, whose whole member set, including its own
                ' Specified flag, is serialized as a nested element.
                Me.clienteField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property HuellaDigitalSha1() As String
            Get
                Return Me.huellaDigitalSha1Field
            End Get
            Set
                Me.huellaDigitalSha1Field = value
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
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org")>  _
    Public Class RegistrarUsuarioActivarLicenciaResponse
        
        ''' <summary>
        ''' RegistrarUsuarioActivarLicenciaResponse is the widest response class: ten value members,
        ''' nine of which have Specified flags, plus a description string and an Object-typed code.
        ''' Each flag governs only its own element, so a server may report any subset of these
        ''' values.
        ''' </summary>
        Private prActivacionField As Boolean
        
        Private prActivacionFieldSpecified As Boolean
        
        ''' <summary>
        ''' prClientesIlimitados is the one value member of this class without a Specified flag. It
        ''' is always written, and on read a missing element leaves it False with nothing to tell
        ''' that apart from an explicit False.
        ''' </summary>
        Private prClientesIlimitadosField As Boolean
        
        Private prCodigoField As Integer
        
        Private prCodigoFieldSpecified As Boolean
        
        ''' <summary>
        ''' prCodigo and prCodigoError are separate Integer members with separate flags. A response
        ''' may carry either, both or neither, and the serializer keeps them apart.
        ''' </summary>
        Private prCodigoErrorField As Integer
        
        Private prCodigoErrorFieldSpecified As Boolean
        
        Private prDescripcionField As String
        
        Private prDiasVigenciaField As Integer
        
        Private prDiasVigenciaFieldSpecified As Boolean
        
        ''' <summary>
        ''' prLicenciasClienteActuales and prMaximoLicenciasCliente are flagged independently. For
        ''' example, a response carrying only
        ''' &lt;prMaximoLicenciasCliente&gt;10&lt;/prMaximoLicenciasCliente&gt; yields 10 with its
        ''' flag True, while the current count stays 0 with its flag False.
        ''' </summary>
        Private prLicenciasClienteActualesField As Integer
        
        Private prLicenciasClienteActualesFieldSpecified As Boolean
        
        Private prMaximoLicenciasClienteField As Integer
        
        Private prMaximoLicenciasClienteFieldSpecified As Boolean
        
        Private prPolizaField As Boolean
        
        Private prPolizaFieldSpecified As Boolean
        
        Private prRegistroExitosoField As Boolean
        
        Private prRegistroExitosoFieldSpecified As Boolean
        
        ''' <summary>
        ''' prTipoLicencia carries an Integer with no mapping to names in this file; callers receive
        ''' the number as sent.
        ''' </summary>
        Private prTipoLicenciaField As Integer
        
        Private prTipoLicenciaFieldSpecified As Boolean
        
        ''' <summary>
        ''' Declared as Object, prcodigoActivacion is written with an xsi:type attribute naming the
        ''' runtime type, which must be one the serializer knows. On read, an element whose content
        ''' it cannot map comes back as an array of XmlNode rather than a typed value, so callers
        ''' must inspect the runtime type before using it.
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
        Public Property prCodigo() As Integer
            Get
                Return Me.prCodigoField
            End Get
            Set
                Me.prCodigoField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property prCodigoSpecified() As Boolean
            Get
                Return Me.prCodigoFieldSpecified
            End Get
            Set
                Me.prCodigoFieldSpecified = value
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
        Public Property prRegistroExitoso() As Boolean
            Get
                Return Me.prRegistroExitosoField
            End Get
            Set
                Me.prRegistroExitosoField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property prRegistroExitosoSpecified() As Boolean
            Get
                Return Me.prRegistroExitosoFieldSpecified
            End Get
            Set
                Me.prRegistroExitosoFieldSpecified = value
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
                Return Me.prcodigoActivacionField
            End Get
            Set
                ' Any object can be assigned here. Serialization of the whole response fails at
                ' runtime if the assigned type is not one the serializer can write.
                Me.prcodigoActivacionField = value
            End Set
        End Property
    End Class
End Namespace
