' Defines the plain data types that an XML web-service client exchanges with a remote service.
' Request objects are filled by the caller before a call, and response objects are built by the
' serializer from the reply. Each class is private fields behind public read/write properties with
' no logic, so XmlSerializer maps every property to an element of the same name, in declaration
' order, under the namespace given by XmlTypeAttribute. Responses nest other types here:
' GetPromocionesResponse0 holds Promocion0 items, Articulo holds an OferteoProducto and Tarjeta
' holds a Cliente. The two completed-event-args classes carry the result array of an asynchronous
' call and release its first element only after checking for error or cancellation.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CirculoDeLaSaludWS
    
    ''' <summary>
    ''' XmlSerializer needs a public parameterless constructor, and this class relies on the
    ''' implicit one. Adding a constructor with parameters without also declaring an empty one would
    ''' stop deserialization. SerializableAttribute also lets runtime serializers copy the private
    ''' fields, so their names become part of that format too. The same attribute set is repeated on
    ''' every data class below.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Promocion0
        
        ''' <summary>
        ''' Every String field here starts as Nothing. XmlSerializer writes no element for a Nothing
        ''' string, so the receiver sees the element missing rather than empty.
        ''' </summary>
        Private skuField As String
        
        Private presentacionField As String
        
        ''' <summary>
        ''' Integer maps to xs:int. An incoming value outside the Int32 range, for example
        ''' 3000000000, makes deserialization of the whole response fail rather than truncating the
        ''' value.
        ''' </summary>
        Private idPromocionField As Integer
        
        Private nombrePromocionField As String
        
        ''' <summary>
        ''' The promotion start and end are kept as raw text, not Date, so the serializer copies
        ''' whatever string arrives without checking its format. Comparing them with a calendar date
        ''' needs the caller to parse them first, unlike OferteoProducto, whose dates are Date.
        ''' </summary>
        Private fechaInicioField As String
        
        Private fechaFinField As String
        
        Private idTipoPromocionField As Integer
        
        Private tipoPromocionField As String
        
        ''' <summary>
        ''' CompraX and GratisY read as 0 when the reply omits their elements. A 0 here therefore
        ''' cannot tell an absent value from one actually sent as 0.
        ''' </summary>
        Private compraXField As Integer
        
        Private gratisYField As Integer
        
        ''' <summary>
        ''' The three amount fields are Decimal, which keeps base-ten values such as 12.50 exact.
        ''' OferteoProducto and ResponseBonus hold their percentages as Double instead.
        ''' </summary>
        Private porcentajeDesctoField As Decimal
        
        Private precioFijoField As Decimal
        
        Private montoDesctoField As Decimal
        
        Private politicasField As String
        
        ''' <summary>
        ''' Property names are the XML element names and are matched case-sensitively. Unknown
        ''' elements are skipped by default, so renaming Sku to SKU would silently leave this value
        ''' Nothing on every reply.
        ''' </summary>
        Public Property Sku() As String
            Get
                Return Me.skuField
            End Get
            Set
                Me.skuField = value
            End Set
        End Property
        
        Public Property Presentacion() As String
            Get
                Return Me.presentacionField
            End Get
            Set
                Me.presentacionField = value
            End Set
        End Property
        
        Public Property IdPromocion() As Integer
            Get
                Return Me.idPromocionField
            End Get
            Set
                Me.idPromocionField = value
            End Set
        End Property
        
        Public Property NombrePromocion() As String
            Get
                Return Me.nombrePromocionField
            End Get
            Set
                Me.nombrePromocionField = value
            End Set
        End Property
        
        Public Property FechaInicio() As String
            Get
                Return Me.fechaInicioField
            End Get
            Set
                Me.fechaInicioField = value
            End Set
        End Property
        
        Public Property FechaFin() As String
            Get
                Return Me.fechaFinField
            End Get
            Set
                Me.fechaFinField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IdTipoPromocion and TipoPromocion are stored independently. Nothing in the class keeps
        ''' the number and the text consistent with each other.
        ''' </summary>
        Public Property IdTipoPromocion() As Integer
            Get
                Return Me.idTipoPromocionField
            End Get
            Set
                Me.idTipoPromocionField = value
            End Set
        End Property
        
        Public Property TipoPromocion() As String
            Get
                Return Me.tipoPromocionField
            End Get
            Set
                Me.tipoPromocionField = value
            End Set
        End Property
        
        Public Property CompraX() As Integer
            Get
                Return Me.compraXField
            End Get
            Set
                Me.compraXField = value
            End Set
        End Property
        
        Public Property GratisY() As Integer
            Get
                Return Me.gratisYField
            End Get
            Set
                Me.gratisYField = value
            End Set
        End Property
        
        Public Property PorcentajeDescto() As Decimal
            Get
                Return Me.porcentajeDesctoField
            End Get
            Set
                Me.porcentajeDesctoField = value
            End Set
        End Property
        
        Public Property PrecioFijo() As Decimal
            Get
                Return Me.precioFijoField
            End Get
            Set
                Me.precioFijoField = value
            End Set
        End Property
        
        Public Property MontoDescto() As Decimal
            Get
                Return Me.montoDesctoField
            End Get
            Set
                Me.montoDesctoField = value
            End Set
        End Property
        
        Public Property Politicas() As String
            Get
                Return Me.politicasField
            End Get
            Set
                Me.politicasField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Wraps a promotions reply: HuboError and ErrorMessage describe a failure, and Promociones
    ''' carries the items. The class does not tie the three together, so any combination the service
    ''' sends is kept as is.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPromocionesResponse0
        
        ''' <summary>
        ''' Defaults to False, so a reply lacking this element reads as success. ErrorMessage can be
        ''' set without this flag, and the flag without a message.
        ''' </summary>
        Private huboErrorField As Boolean
        
        Private errorMessageField As String
        
        ''' <summary>
        ''' Serialized as a wrapper element with one child per item. An empty wrapper yields a
        ''' zero-length array, while a missing wrapper leaves Nothing, so a loop over Promociones
        ''' needs a Nothing check.
        ''' </summary>
        Private promocionesField() As Promocion0
        
        Public Property HuboError() As Boolean
            Get
                Return Me.huboErrorField
            End Get
            Set
                Me.huboErrorField = value
            End Set
        End Property
        
        Public Property ErrorMessage() As String
            Get
                Return Me.errorMessageField
            End Get
            Set
                Me.errorMessageField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the stored array itself, not a copy, so changes to its items are seen by every
        ''' holder of this response.
        ''' </summary>
        Public Property Promociones() As Promocion0()
            Get
                Return Me.promocionesField
            End Get
            Set
                Me.promocionesField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Request the caller fills before asking for promotions. Any of the three strings left Nothing
    ''' is omitted from the outgoing message, so the service receives no element for it rather than
    ''' an empty value.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPromocionesRequest
        
        Private usuarioField As String
        
        Private passwordField As String
        
        Private codigoCadenaField As String
        
        Public Property Usuario() As String
            Get
                Return Me.usuarioField
            End Get
            Set
                Me.usuarioField = value
            End Set
        End Property
        
        Public Property Password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
            End Set
        End Property
        
        Public Property CodigoCadena() As String
            Get
                Return Me.codigoCadenaField
            End Get
            Set
                Me.codigoCadenaField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Offer details for an article, used both on its own and as the value of
    ''' Articulo.OferteoProducto. It carries its own HuboError and MensajeError, so a failure can be
    ''' reported for one offer without failing the enclosing article.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class OferteoProducto
        
        ''' <summary>
        ''' Long maps to xs:long, so the identifier and piece counts here accept the full 64-bit
        ''' range. The Integer fields of Promocion0 do not.
        ''' </summary>
        Private idField As Long
        
        Private codigoField As String
        
        Private descripcionField As String
        
        ''' <summary>
        ''' Date fields are parsed as xs:dateTime. A missing element leaves the default Date value,
        ''' and a badly formatted value throws during deserialization instead of being kept as text.
        ''' </summary>
        Private fechaInicioField As Date
        
        Private fechaFinField As Date
        
        ''' <summary>
        ''' Double percentages are binary floating point, so a value sent as 0.1 is stored
        ''' approximately and equality checks against literal percentages can fail. The Decimal
        ''' amounts next to it stay exact.
        ''' </summary>
        Private porcentajeDescuentoField As Double
        
        Private precioFijoField As Decimal
        
        Private compraXField As Long
        
        Private llevaYField As Long
        
        Private porcentajePuntosField As Double
        
        Private precioPuntosField As Decimal
        
        Private montoDescuentoField As Decimal
        
        ''' <summary>
        ''' Kept as a bare Long rather than an enum, so any number the service sends is accepted
        ''' without validation.
        ''' </summary>
        Private tipoPrecioDescuentoField As Long
        
        ''' <summary>
        ''' The two enum-typed fields are matched by the serializer against enum member names.
        ''' Incoming text that names no member makes deserialization throw, and an absent element
        ''' leaves the enum's zero value.
        ''' </summary>
        Private tipoPromocionField As eTipoPromocion
        
        Private afectaSobreField As eAfectaSobre
        
        Private huboErrorField As Boolean
        
        Private mensajeErrorField As String
        
        ''' <summary>
        ''' Declared after the error fields, so its element is written last. XmlSerializer emits
        ''' elements in declaration order, so moving fields changes the order of the outgoing XML.
        ''' </summary>
        Private skuObsequioField As String
        
        ''' <summary>
        ''' The element name here is upper-case ID, while Articulo uses lowercase id. Each class
        ''' must keep the exact casing its own contract uses.
        ''' </summary>
        Public Property ID() As Long
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        Public Property Codigo() As String
            Get
                Return Me.codigoField
            End Get
            Set
                Me.codigoField = value
            End Set
        End Property
        
        Public Property Descripcion() As String
            Get
                Return Me.descripcionField
            End Get
            Set
                Me.descripcionField = value
            End Set
        End Property
        
        Public Property FechaInicio() As Date
            Get
                Return Me.fechaInicioField
            End Get
            Set
                Me.fechaInicioField = value
            End Set
        End Property
        
        Public Property FechaFin() As Date
            Get
                Return Me.fechaFinField
            End Get
            Set
                Me.fechaFinField = value
            End Set
        End Property
        
        Public Property PorcentajeDescuento() As Double
            Get
                Return Me.porcentajeDescuentoField
            End Get
            Set
                Me.porcentajeDescuentoField = value
            End Set
        End Property
        
        Public Property PrecioFijo() As Decimal
            Get
                Return Me.precioFijoField
            End Get
            Set
                Me.precioFijoField = value
            End Set
        End Property
        
        Public Property CompraX() As Long
            Get
                Return Me.compraXField
            End Get
            Set
                Me.compraXField = value
            End Set
        End Property
        
        Public Property LlevaY() As Long
            Get
                Return Me.llevaYField
            End Get
            Set
                Me.llevaYField = value
            End Set
        End Property
        
        Public Property PorcentajePuntos() As Double
            Get
                Return Me.porcentajePuntosField
            End Get
            Set
                Me.porcentajePuntosField = value
            End Set
        End Property
        
        Public Property PrecioPuntos() As Decimal
            Get
                Return Me.precioPuntosField
            End Get
            Set
                Me.precioPuntosField = value
            End Set
        End Property
        
        Public Property MontoDescuento() As Decimal
            Get
                Return Me.montoDescuentoField
            End Get
            Set
                Me.montoDescuentoField = value
            End Set
        End Property
        
        Public Property TipoPrecioDescuento() As Long
            Get
                Return Me.tipoPrecioDescuentoField
            End Get
            Set
                Me.tipoPrecioDescuentoField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shares its name with Promocion0.TipoPromocion but is typed as eTipoPromocion rather than
        ''' String. Values from the two types therefore need an explicit conversion to move between
        ''' them.
        ''' </summary>
        Public Property TipoPromocion() As eTipoPromocion
            Get
                Return Me.tipoPromocionField
            End Get
            Set
                Me.tipoPromocionField = value
            End Set
        End Property
        
        Public Property AfectaSobre() As eAfectaSobre
            Get
                Return Me.afectaSobreField
            End Get
            Set
                Me.afectaSobreField = value
            End Set
        End Property
        
        Public Property HuboError() As Boolean
            Get
                Return Me.huboErrorField
            End Get
            Set
                Me.huboErrorField = value
            End Set
        End Property
        
        Public Property MensajeError() As String
            Get
                Return Me.mensajeErrorField
            End Get
            Set
                Me.mensajeErrorField = value
            End Set
        End Property
        
        Public Property SkuObsequio() As String
            Get
                Return Me.skuObsequioField
            End Get
            Set
                Me.skuObsequioField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Product record returned by the service, with an optional nested OferteoProducto. When the
    ''' reply carries no offer element that property stays Nothing, so reading offer values through
    ''' an article needs a Nothing check first.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Articulo
        
        Private idField As Long
        
        Private codigoField As String
        
        ''' <summary>
        ''' Articulo's property names are mostly lowercase, unlike most types here. XML matching is
        ''' case-sensitive, so spellings such as codigoalterno and codigoEAN must stay exactly as
        ''' they are.
        ''' </summary>
        Private codigoalternoField As String
        
        Private codigoEANField As String
        
        Private descripcioncortoField As String
        
        Private descripcionlargaField As String
        
        Private laboratorioField As String
        
        Private fechaaltaField As Date
        
        Private fechavigenciaField As Date
        
        Private marcaField As String
        
        ''' <summary>
        ''' The two prices are independent Decimals. preciodesc is not computed from
        ''' preciodistribuidor or from the nested offer; both are stored as received.
        ''' </summary>
        Private preciodistribuidorField As Decimal
        
        Private preciodescField As Decimal
        
        Private fechainiciooferteoField As Date
        
        Private fechafinoferteoField As Date
        
        Private duracionField As Long
        
        ''' <summary>
        ''' Kept as a Long rather than a Boolean, so the class accepts any integer. An absent
        ''' element reads as 0, and any reading as a yes/no flag is left to the caller.
        ''' </summary>
        Private requiererecetaField As Long
        
        ''' <summary>
        ''' Boolean maps to xs:boolean, which accepts true, false, 1 and 0. Any other text fails
        ''' deserialization, and an absent element reads as False.
        ''' </summary>
        Private statusField As Boolean
        
        Private usuario_createField As String
        
        Private fecha_createField As Date
        
        ''' <summary>
        ''' Holds a reference to a separate OferteoProducto object, so assigning one instance to two
        ''' articles shares it between them.
        ''' </summary>
        Private oferteoProductoField As OferteoProducto
        
        Private huboErrorField As Boolean
        
        Private mensajeErrorField As String
        
        Public Property id() As Long
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        Public Property codigo() As String
            Get
                Return Me.codigoField
            End Get
            Set
                Me.codigoField = value
            End Set
        End Property
        
        Public Property codigoalterno() As String
            Get
                Return Me.codigoalternoField
            End Get
            Set
                Me.codigoalternoField = value
            End Set
        End Property
        
        Public Property codigoEAN() As String
            Get
                Return Me.codigoEANField
            End Get
            Set
                Me.codigoEANField = value
            End Set
        End Property
        
        Public Property descripcioncorto() As String
            Get
                Return Me.descripcioncortoField
            End Get
            Set
                Me.descripcioncortoField = value
            End Set
        End Property
        
        Public Property descripcionlarga() As String
            Get
                Return Me.descripcionlargaField
            End Get
            Set
                Me.descripcionlargaField = value
            End Set
        End Property
        
        Public Property laboratorio() As String
            Get
                Return Me.laboratorioField
            End Get
            Set
                Me.laboratorioField = value
            End Set
        End Property
        
        Public Property fechaalta() As Date
            Get
                Return Me.fechaaltaField
            End Get
            Set
                Me.fechaaltaField = value
            End Set
        End Property
        
        Public Property fechavigencia() As Date
            Get
                Return Me.fechavigenciaField
            End Get
            Set
                Me.fechavigenciaField = value
            End Set
        End Property
        
        Public Property marca() As String
            Get
                Return Me.marcaField
            End Get
            Set
                Me.marcaField = value
            End Set
        End Property
        
        Public Property preciodistribuidor() As Decimal
            Get
                Return Me.preciodistribuidorField
            End Get
            Set
                Me.preciodistribuidorField = value
            End Set
        End Property
        
        Public Property preciodesc() As Decimal
            Get
                Return Me.preciodescField
            End Get
            Set
                Me.preciodescField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Articulo keeps its own offer dates next to those inside OferteoProducto. Nothing here
        ''' keeps the two pairs equal.
        ''' </summary>
        Public Property fechainiciooferteo() As Date
            Get
                Return Me.fechainiciooferteoField
            End Get
            Set
                Me.fechainiciooferteoField = value
            End Set
        End Property
        
        Public Property fechafinoferteo() As Date
            Get
                Return Me.fechafinoferteoField
            End Get
            Set
                Me.fechafinoferteoField = value
            End Set
        End Property
        
        Public Property duracion() As Long
            Get
                Return Me.duracionField
            End Get
            Set
                Me.duracionField = value
            End Set
        End Property
        
        Public Property requierereceta() As Long
            Get
                Return Me.requiererecetaField
            End Get
            Set
                Me.requiererecetaField = value
            End Set
        End Property
        
        Public Property status() As Boolean
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        Public Property usuario_create() As String
            Get
                Return Me.usuario_createField
            End Get
            Set
                Me.usuario_createField = value
            End Set
        End Property
        
        Public Property fecha_create() As Date
            Get
                Return Me.fecha_createField
            End Get
            Set
                Me.fecha_createField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The property and its type share the name OferteoProducto. The As clause still resolves
        ''' to the type, and the element on the wire takes the property name.
        ''' </summary>
        Public Property OferteoProducto() As OferteoProducto
            Get
                Return Me.oferteoProductoField
            End Get
            Set
                Me.oferteoProductoField = value
            End Set
        End Property
        
        Public Property HuboError() As Boolean
            Get
                Return Me.huboErrorField
            End Get
            Set
                Me.huboErrorField = value
            End Set
        End Property
        
        Public Property MensajeError() As String
            Get
                Return Me.mensajeErrorField
            End Get
            Set
                Me.mensajeErrorField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Minimal pair of a SKU and a piece count. Both values are copied to and from XML unchanged,
    ''' and Piezas reads as 0 when its element is missing.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class BonusProductList
        
        Private skuField As String
        
        Private piezasField As Long
        
        Public Property Sku() As String
            Get
                Return Me.skuField
            End Get
            Set
                Me.skuField = value
            End Set
        End Property
        
        Public Property Piezas() As Long
            Get
                Return Me.piezasField
            End Get
            Set
                Me.piezasField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' XmlIncludeAttribute registers ResponseBonusList with the serializer. A ResponseBonusList
    ''' placed where a ResponseBonus is expected is written with an xsi:type attribute naming the
    ''' subclass. An incoming element carrying that xsi:type is read back as the derived class
    ''' rather than failing.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ResponseBonusList)),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ResponseBonus
        
        ''' <summary>
        ''' The piece counters below are independent Longs. The class keeps no relation between
        ''' them, such as pending equaling required minus accumulated, so whatever the service sends
        ''' is stored as is.
        ''' </summary>
        Private skuField As String
        
        Private piezasPorComprarField As Long
        
        Private piezasGratisField As Long
        
        Private piezasAcumuladasField As Long
        
        Private piezasPendientesField As Long
        
        Private porcentajeDescuentoField As Double
        
        Private montoDescuentoField As Decimal
        
        Private tipoPrecioDescuentoField As Long
        
        Private precioFijoField As Decimal
        
        ''' <summary>
        ''' PorcentajePuntos is a Double, while EfectivoxPunto is a Decimal. Arithmetic mixing the
        ''' two needs an explicit conversion in Visual Basic, and precision follows whichever type
        ''' the result uses.
        ''' </summary>
        Private porcentajePuntosField As Double
        
        Private efectivoxPuntoField As Decimal
        
        Private huboErrorField As Boolean
        
        Private mensajeErrorField As String
        
        Public Property Sku() As String
            Get
                Return Me.skuField
            End Get
            Set
                Me.skuField = value
            End Set
        End Property
        
        Public Property PiezasPorComprar() As Long
            Get
                Return Me.piezasPorComprarField
            End Get
            Set
                Me.piezasPorComprarField = value
            End Set
        End Property
        
        Public Property PiezasGratis() As Long
            Get
                Return Me.piezasGratisField
            End Get
            Set
                Me.piezasGratisField = value
            End Set
        End Property
        
        Public Property PiezasAcumuladas() As Long
            Get
                Return Me.piezasAcumuladasField
            End Get
            Set
                Me.piezasAcumuladasField = value
            End Set
        End Property
        
        Public Property PiezasPendientes() As Long
            Get
                Return Me.piezasPendientesField
            End Get
            Set
                Me.piezasPendientesField = value
            End Set
        End Property
        
        Public Property PorcentajeDescuento() As Double
            Get
                Return Me.porcentajeDescuentoField
            End Get
            Set
                Me.porcentajeDescuentoField = value
            End Set
        End Property
        
        Public Property MontoDescuento() As Decimal
            Get
                Return Me.montoDescuentoField
            End Get
            Set
                Me.montoDescuentoField = value
            End Set
        End Property
        
        Public Property TipoPrecioDescuento() As Long
            Get
                Return Me.tipoPrecioDescuentoField
            End Get
            Set
                Me.tipoPrecioDescuentoField = value
            End Set
        End Property
        
        Public Property PrecioFijo() As Decimal
            Get
                Return Me.precioFijoField
            End Get
            Set
                Me.precioFijoField = value
            End Set
        End Property
        
        Public Property PorcentajePuntos() As Double
            Get
                Return Me.porcentajePuntosField
            End Get
            Set
                Me.porcentajePuntosField = value
            End Set
        End Property
        
        Public Property EfectivoxPunto() As Decimal
            Get
                Return Me.efectivoxPuntoField
            End Get
            Set
                Me.efectivoxPuntoField = value
            End Set
        End Property
        
        Public Property HuboError() As Boolean
            Get
                Return Me.huboErrorField
            End Get
            Set
                Me.huboErrorField = value
            End Set
        End Property
        
        Public Property MensajeError() As String
            Get
                Return Me.mensajeErrorField
            End Get
            Set
                Me.mensajeErrorField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Adds no members, so its XML content is identical to ResponseBonus. It differs only in the
    ''' xsi:type name the serializer writes and reads, which is why ResponseBonus lists it in
    ''' XmlIncludeAttribute.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ResponseBonusList
        Inherits ResponseBonus
        
    End Class
    
    ''' <summary>
    ''' Purchase-history row in which every value is a String, including counts, amounts and the
    ''' date. The serializer does no numeric or date parsing, so text such as 3 or 12.5 reaches the
    ''' caller unchanged and must be converted with a culture the caller chooses.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DetalleCompras
        
        Private fechaField As String
        
        Private farmaciaField As String
        
        Private codigoField As String
        
        Private presentacionField As String
        
        ''' <summary>
        ''' With a String count, an empty or non-numeric value does not fail deserialization. The
        ''' failure moves to wherever the caller parses it.
        ''' </summary>
        Private piezasCompradasField As String
        
        Private obsequiosEntregadosField As String
        
        Private obsequiosPendientesField As String
        
        Private descuentosMontoField As String
        
        Private descuentosPorcentajeField As String
        
        Private programaField As String
        
        Public Property Fecha() As String
            Get
                Return Me.fechaField
            End Get
            Set
                Me.fechaField = value
            End Set
        End Property
        
        Public Property Farmacia() As String
            Get
                Return Me.farmaciaField
            End Get
            Set
                Me.farmaciaField = value
            End Set
        End Property
        
        Public Property Codigo() As String
            Get
                Return Me.codigoField
            End Get
            Set
                Me.codigoField = value
            End Set
        End Property
        
        Public Property Presentacion() As String
            Get
                Return Me.presentacionField
            End Get
            Set
                Me.presentacionField = value
            End Set
        End Property
        
        Public Property PiezasCompradas() As String
            Get
                Return Me.piezasCompradasField
            End Get
            Set
                Me.piezasCompradasField = value
            End Set
        End Property
        
        Public Property ObsequiosEntregados() As String
            Get
                Return Me.obsequiosEntregadosField
            End Get
            Set
                Me.obsequiosEntregadosField = value
            End Set
        End Property
        
        Public Property ObsequiosPendientes() As String
            Get
                Return Me.obsequiosPendientesField
            End Get
            Set
                Me.obsequiosPendientesField = value
            End Set
        End Property
        
        Public Property DescuentosMonto() As String
            Get
                Return Me.descuentosMontoField
            End Get
            Set
                Me.descuentosMontoField = value
            End Set
        End Property
        
        Public Property DescuentosPorcentaje() As String
            Get
                Return Me.descuentosPorcentajeField
            End Get
            Set
                Me.descuentosPorcentajeField = value
            End Set
        End Property
        
        Public Property Programa() As String
            Get
                Return Me.programaField
            End Get
            Set
                Me.programaField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Statement reply with its own flag names, HayDetalles, Mensaje and IsError, instead of the
    ''' HuboError and MensajeError pair most responses use. The flags are stored separately from the
    ''' array, so HayDetalles being True does not by itself guarantee that Detalles is non-Nothing.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ResponseStatementPatientProducts
        
        ''' <summary>
        ''' Same wrapper rule as Promociones: a missing wrapper leaves Nothing and an empty one
        ''' gives a zero-length array.
        ''' </summary>
        Private detallesField() As DetalleCompras
        
        Private hayDetallesField As Boolean
        
        Private mensajeField As String
        
        Private isErrorField As Boolean
        
        Public Property Detalles() As DetalleCompras()
            Get
                Return Me.detallesField
            End Get
            Set
                Me.detallesField = value
            End Set
        End Property
        
        Public Property HayDetalles() As Boolean
            Get
                Return Me.hayDetallesField
            End Get
            Set
                Me.hayDetallesField = value
            End Set
        End Property
        
        Public Property Mensaje() As String
            Get
                Return Me.mensajeField
            End Get
            Set
                Me.mensajeField = value
            End Set
        End Property
        
        Public Property IsError() As Boolean
            Get
                Return Me.isErrorField
            End Get
            Set
                Me.isErrorField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Result of a patient update. Actualizado and HuboError are separate Booleans, both False when
    ''' their elements are absent, so a reply missing both reads as neither updated nor failed.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ResponseUpdatePatient
        
        Private actualizadoField As Boolean
        
        Private huboErrorField As Boolean
        
        Private mensajeErrorField As String
        
        Public Property Actualizado() As Boolean
            Get
                Return Me.actualizadoField
            End Get
            Set
                Me.actualizadoField = value
            End Set
        End Property
        
        Public Property HuboError() As Boolean
            Get
                Return Me.huboErrorField
            End Get
            Set
                Me.huboErrorField = value
            End Set
        End Property
        
        Public Property MensajeError() As String
            Get
                Return Me.mensajeErrorField
            End Get
            Set
                Me.mensajeErrorField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Patient data the caller sends for an update. Every field is a String, including postal code,
    ''' birth date and phone numbers, so the client performs no format check and sends each value as
    ''' set. A field left Nothing is omitted from the message.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RequestUpdatePatient
        
        Private membresiaField As String
        
        Private apellidoPaternoField As String
        
        Private apellidoMaternoField As String
        
        Private nombreField As String
        
        Private direccionField As String
        
        Private coloniaField As String
        
        Private codigoPostalField As String
        
        Private ciudadField As String
        
        Private estadoField As String
        
        Private rfcField As String
        
        Private curpField As String
        
        Private sexoField As String
        
        Private estadoCivilField As String
        
        ''' <summary>
        ''' Birth date is text here but a Date in InfoPaciente.fechanacimiento. Copying between the
        ''' two types needs an explicit format conversion in each direction.
        ''' </summary>
        Private fechaNacimientoField As String
        
        Private telefonoField As String
        
        Private celularField As String
        
        Private emailField As String
        
        Public Property Membresia() As String
            Get
                Return Me.membresiaField
            End Get
            Set
                Me.membresiaField = value
            End Set
        End Property
        
        Public Property ApellidoPaterno() As String
            Get
                Return Me.apellidoPaternoField
            End Get
            Set
                Me.apellidoPaternoField = value
            End Set
        End Property
        
        Public Property ApellidoMaterno() As String
            Get
                Return Me.apellidoMaternoField
            End Get
            Set
                Me.apellidoMaternoField = value
            End Set
        End Property
        
        Public Property Nombre() As String
            Get
                Return Me.nombreField
            End Get
            Set
                Me.nombreField = value
            End Set
        End Property
        
        Public Property Direccion() As String
            Get
                Return Me.direccionField
            End Get
            Set
                Me.direccionField = value
            End Set
        End Property
        
        Public Property Colonia() As String
            Get
                Return Me.coloniaField
            End Get
            Set
                Me.coloniaField = value
            End Set
        End Property
        
        Public Property CodigoPostal() As String
            Get
                Return Me.codigoPostalField
            End Get
            Set
                Me.codigoPostalField = value
            End Set
        End Property
        
        Public Property Ciudad() As String
            Get
                Return Me.ciudadField
            End Get
            Set
                Me.ciudadField = value
            End Set
        End Property
        
        Public Property Estado() As String
            Get
                Return Me.estadoField
            End Get
            Set
                Me.estadoField = value
            End Set
        End Property
        
        Public Property Rfc() As String
            Get
                Return Me.rfcField
            End Get
            Set
                Me.rfcField = value
            End Set
        End Property
        
        Public Property Curp() As String
            Get
                Return Me.curpField
            End Get
            Set
                Me.curpField = value
            End Set
        End Property
        
        Public Property Sexo() As String
            Get
                Return Me.sexoField
            End Get
            Set
                Me.sexoField = value
            End Set
        End Property
        
        Public Property EstadoCivil() As String
            Get
                Return Me.estadoCivilField
            End Get
            Set
                Me.estadoCivilField = value
            End Set
        End Property
        
        Public Property FechaNacimiento() As String
            Get
                Return Me.fechaNacimientoField
            End Get
            Set
                Me.fechaNacimientoField = value
            End Set
        End Property
        
        Public Property Telefono() As String
            Get
                Return Me.telefonoField
            End Get
            Set
                Me.telefonoField = value
            End Set
        End Property
        
        Public Property Celular() As String
            Get
                Return Me.celularField
            End Get
            Set
                Me.celularField = value
            End Set
        End Property
        
        Public Property Email() As String
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Patient record read from the service. Its lowercase names differ in casing from
    ''' RequestUpdatePatient (apellidopaterno versus ApellidoPaterno), so values cannot be mapped
    ''' between the two by exact property name.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InfoPaciente
        
        Private membresiaField As String
        
        Private apellidopaternoField As String
        
        Private apellidomaternoField As String
        
        Private nombreField As String
        
        Private codigopostalField As String
        
        Private sexoField As String
        
        ''' <summary>
        ''' Unlike the String birth date of RequestUpdatePatient, this is parsed as a Date. A
        ''' missing element reads as the default Date value, which cannot be told apart from a real
        ''' value.
        ''' </summary>
        Private fechanacimientoField As Date
        
        Private telefonoField As String
        
        Private emailField As String
        
        ''' <summary>
        ''' An Integer rather than a Boolean, stored as received. An absent element reads as 0.
        ''' </summary>
        Private regcompletoField As Integer
        
        Private huboErrorField As Boolean
        
        Private mensajeErrorField As String
        
        Public Property membresia() As String
            Get
                Return Me.membresiaField
            End Get
            Set
                Me.membresiaField = value
            End Set
        End Property
        
        Public Property apellidopaterno() As String
            Get
                Return Me.apellidopaternoField
            End Get
            Set
                Me.apellidopaternoField = value
            End Set
        End Property
        
        Public Property apellidomaterno() As String
            Get
                Return Me.apellidomaternoField
            End Get
            Set
                Me.apellidomaternoField = value
            End Set
        End Property
        
        Public Property nombre() As String
            Get
                Return Me.nombreField
            End Get
            Set
                Me.nombreField = value
            End Set
        End Property
        
        Public Property codigopostal() As String
            Get
                Return Me.codigopostalField
            End Get
            Set
                Me.codigopostalField = value
            End Set
        End Property
        
        Public Property sexo() As String
            Get
                Return Me.sexoField
            End Get
            Set
                Me.sexoField = value
            End Set
        End Property
        
        Public Property fechanacimiento() As Date
            Get
                Return Me.fechanacimientoField
            End Get
            Set
                Me.fechanacimientoField = value
            End Set
        End Property
        
        Public Property telefono() As String
            Get
                Return Me.telefonoField
            End Get
            Set
                Me.telefonoField = value
            End Set
        End Property
        
        Public Property email() As String
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
            End Set
        End Property
        
        Public Property regcompleto() As Integer
            Get
                Return Me.regcompletoField
            End Get
            Set
                Me.regcompletoField = value
            End Set
        End Property
        
        Public Property HuboError() As Boolean
            Get
                Return Me.huboErrorField
            End Get
            Set
                Me.huboErrorField = value
            End Set
        End Property
        
        Public Property MensajeError() As String
            Get
                Return Me.mensajeErrorField
            End Get
            Set
                Me.mensajeErrorField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Name triple nested inside Tarjeta. The declared order, Nombre then ApellidoMaterno then
    ''' ApellidoPaterno, is the order in which the serializer writes the elements.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Cliente
        
        Private nombreField As String
        
        Private apellidoMaternoField As String
        
        Private apellidoPaternoField As String
        
        Public Property Nombre() As String
            Get
                Return Me.nombreField
            End Get
            Set
                Me.nombreField = value
            End Set
        End Property
        
        Public Property ApellidoMaterno() As String
            Get
                Return Me.apellidoMaternoField
            End Get
            Set
                Me.apellidoMaternoField = value
            End Set
        End Property
        
        Public Property ApellidoPaterno() As String
            Get
                Return Me.apellidoPaternoField
            End Get
            Set
                Me.apellidoPaternoField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Card record with a nested Cliente. Of its four dates only fecha_registro can represent no
    ''' value; the other three fall back to the default Date when their elements are missing.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Tarjeta
        
        ''' <summary>
        ''' Underscores in names such as folio_codigo and fecha_registro are part of the element
        ''' names. folio and folio_codigo are separate strings with no link kept between them.
        ''' </summary>
        Private idField As Long
        
        Private folioField As String
        
        Private folio_codigoField As String
        
        ''' <summary>
        ''' Nullable(Of Date) lets the registration date be absent: HasValue is False when no value
        ''' was received, instead of showing a default date.
        ''' </summary>
        Private fecha_registroField As System.Nullable(Of Date)
        
        Private fecha_asignacionField As Date
        
        Private fecha_activacionField As Date
        
        Private fecha_vigenciaField As Date
        
        Private id_usuarioField As String
        
        Private clienteField As Cliente
        
        Private huboErrorField As Boolean
        
        Private mensajeErrorField As String
        
        Public Property id() As Long
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        Public Property folio() As String
            Get
                Return Me.folioField
            End Get
            Set
                Me.folioField = value
            End Set
        End Property
        
        Public Property folio_codigo() As String
            Get
                Return Me.folio_codigoField
            End Get
            Set
                Me.folio_codigoField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsNullable:=True makes the serializer write an element marked xsi:nil when the value is
        ''' Nothing, instead of dropping it. A nil element is read back as Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property fecha_registro() As System.Nullable(Of Date)
            Get
                Return Me.fecha_registroField
            End Get
            Set
                Me.fecha_registroField = value
            End Set
        End Property
        
        Public Property fecha_asignacion() As Date
            Get
                Return Me.fecha_asignacionField
            End Get
            Set
                Me.fecha_asignacionField = value
            End Set
        End Property
        
        Public Property fecha_activacion() As Date
            Get
                Return Me.fecha_activacionField
            End Get
            Set
                Me.fecha_activacionField = value
            End Set
        End Property
        
        Public Property fecha_vigencia() As Date
            Get
                Return Me.fecha_vigenciaField
            End Get
            Set
                Me.fecha_vigenciaField = value
            End Set
        End Property
        
        Public Property id_usuario() As String
            Get
                Return Me.id_usuarioField
            End Get
            Set
                Me.id_usuarioField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stays Nothing when the reply carries no cliente element, so reaching the name through a
        ''' card needs a check first.
        ''' </summary>
        Public Property cliente() As Cliente
            Get
                Return Me.clienteField
            End Get
            Set
                Me.clienteField = value
            End Set
        End Property
        
        Public Property HuboError() As Boolean
            Get
                Return Me.huboErrorField
            End Get
            Set
                Me.huboErrorField = value
            End Set
        End Property
        
        Public Property MensajeError() As String
            Get
                Return Me.mensajeErrorField
            End Get
            Set
                Me.mensajeErrorField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Per-product card reply: the SKU, a separate SkuGratis and three Long piece counters. All are
    ''' stored exactly as sent, with no relation enforced between the counters.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ResponseInfoProductCard
        
        Private skuField As String
        
        Private skuGratisField As String
        
        Private piezasFaltantesField As Long
        
        Private piezasGratisField As Long
        
        Private piezasPendientesField As Long
        
        Private huboErrorField As Boolean
        
        Private mensajeErrorField As String
        
        Public Property Sku() As String
            Get
                Return Me.skuField
            End Get
            Set
                Me.skuField = value
            End Set
        End Property
        
        Public Property SkuGratis() As String
            Get
                Return Me.skuGratisField
            End Get
            Set
                Me.skuGratisField = value
            End Set
        End Property
        
        Public Property PiezasFaltantes() As Long
            Get
                Return Me.piezasFaltantesField
            End Get
            Set
                Me.piezasFaltantesField = value
            End Set
        End Property
        
        Public Property PiezasGratis() As Long
            Get
                Return Me.piezasGratisField
            End Get
            Set
                Me.piezasGratisField = value
            End Set
        End Property
        
        Public Property PiezasPendientes() As Long
            Get
                Return Me.piezasPendientesField
            End Get
            Set
                Me.piezasPendientesField = value
            End Set
        End Property
        
        Public Property HuboError() As Boolean
            Get
                Return Me.huboErrorField
            End Get
            Set
                Me.huboErrorField = value
            End Set
        End Property
        
        Public Property MensajeError() As String
            Get
                Return Me.mensajeErrorField
            End Get
            Set
                Me.mensajeErrorField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Activada and HuboError are independent, so the caller reads both. The error fields come
    ''' first here, so the element order differs from ResponseUpdatePatient, where the success flag
    ''' precedes them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ResponseActivateCard
        
        Private huboErrorField As Boolean
        
        Private mensajeErrorField As String
        
        Private activadaField As Boolean
        
        Public Property HuboError() As Boolean
            Get
                Return Me.huboErrorField
            End Get
            Set
                Me.huboErrorField = value
            End Set
        End Property
        
        Public Property MensajeError() As String
            Get
                Return Me.mensajeErrorField
            End Get
            Set
                Me.mensajeErrorField = value
            End Set
        End Property
        
        Public Property Activada() As Boolean
            Get
                Return Me.activadaField
            End Get
            Set
                Me.activadaField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the outcome of an asynchronous login call to its completion handler. The raw results
    ''' array stays private and is reachable only through Result, which checks error and
    ''' cancellation state first.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class LoginCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Object array holding the call's return values; only element 0 is ever read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend limits construction to code in this assembly. The base constructor stores the
        ''' exception, cancellation flag and caller's state object behind Error, Cancelled and
        ''' UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As ResponseLogin
            Get
                ' RaiseExceptionIfNecessary throws a TargetInvocationException wrapping Error when
                ' the call failed, or an InvalidOperationException when it was cancelled. So no
                ' value is returned from a failed or cancelled call.
                Me.RaiseExceptionIfNecessary
                ' CType throws InvalidCastException if element 0 holds anything other than a
                ' ResponseLogin or Nothing. A Nothing element comes back as Nothing.
                Return CType(Me.results(0),ResponseLogin)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same pattern as the login arguments, but the single result is a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class LogoutCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Stores the array reference as passed; later changes to that array by whoever created it
        ''' are visible through Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                ' Same guard as the login Result: a failed or cancelled logout throws here instead
                ' of returning a value.
                Me.RaiseExceptionIfNecessary
                ' Unboxes element 0 as Boolean. In Visual Basic CType(Nothing, Boolean) yields
                ' False, so a Nothing result reads as False rather than throwing.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
End Namespace
