' Holds the reply payloads of the CirculoDeLaSaludWS service as plain get/set classes that
' XmlSerializer fills from SOAP responses, together with one completion-argument class per
' asynchronous operation. Each completion class is built through its Friend constructor from an
' Object array whose element 0 is the deserialized reply, plus the error, the cancellation flag
' and the caller's state. A handler reads Result, which first rethrows any stored failure and only
' then casts element 0 to the operation's reply type. Nothing here validates, converts or computes
' a value. Every member holds exactly what was deserialized, or its type's default when the
' element was missing.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CirculoDeLaSaludWS
    
    Partial Public Class ResponseActivateCard
        
        ''' <summary>
        ''' XmlSerializer matches XML elements to property names in the BelvoVio namespace.
        ''' Renaming this property, or any property in these types, does not raise an error. The
        ''' value is simply never read and keeps its default.
        ''' </summary>
        Private folioField As String
        
        '''<remarks/>
        Public Property folio() As String
            Get
                ' The getter returns the field untouched, so a reply without a folio yields
                ' Nothing rather than an empty string; test for Nothing before using the value.
                Return Me.folioField
            End Get
            Set
                ' The value is stored as given, with no trimming or length check, so the
                ' deserializer and any caller that sets it write the same raw text.
                Me.folioField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    Partial Public Class ResponseInfoProductCard
        
        ''' <summary>
        ''' Because this is an Integer, a reply that lacks the element leaves 0, which cannot be
        ''' told apart from a campaign id of 0 that was actually sent.
        ''' </summary>
        Private campaña_idField As Integer
        
        ''' <summary>
        ''' The member name, including the ñ, serves as the element name because no XmlElement
        ''' attribute renames it, so the spelling must match the service's element character for
        ''' character.
        ''' </summary>
        Private nombre_campañaField As String
        
        ''' <summary>
        ''' Barcodes are kept as String, so leading zeros survive, which a numeric type would drop.
        ''' </summary>
        Private codigo_barras_productoField As String
        
        Private descripcion_productoField As String
        
        ''' <summary>
        ''' Decimal keeps prices exact with no binary rounding; an absent element leaves 0 and never
        ''' Nothing.
        ''' </summary>
        Private precio_productoField As Decimal
        
        ''' <summary>
        ''' This second price is read independently of precio_producto, and nothing here compares or
        ''' derives one from the other.
        ''' </summary>
        Private precio_publico_mayoreoField As Decimal
        
        '''<remarks/>
        Public Property campaña_id() As Integer
            Get
                Return Me.campaña_idField
            End Get
            Set
                ' Any Integer is accepted, including negative values; no range check happens on
                ' assignment.
                Me.campaña_idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property nombre_campaña() As String
            Get
                Return Me.nombre_campañaField
            End Get
            Set
                Me.nombre_campañaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property codigo_barras_producto() As String
            Get
                Return Me.codigo_barras_productoField
            End Get
            Set
                Me.codigo_barras_productoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property descripcion_producto() As String
            Get
                Return Me.descripcion_productoField
            End Get
            Set
                Me.descripcion_productoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property precio_producto() As Decimal
            Get
                Return Me.precio_productoField
            End Get
            Set
                Me.precio_productoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property precio_publico_mayoreo() As Decimal
            Get
                Return Me.precio_publico_mayoreoField
            End Get
            Set
                Me.precio_publico_mayoreoField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    Partial Public Class Tarjeta
        
        ''' <summary>
        ''' Unlike the snake_case classes in this file, this type uses PascalCase member names, and
        ''' XML names are case-sensitive, so the case must match the service's elements exactly.
        ''' </summary>
        Private codigoBarraField As String
        
        ''' <summary>
        ''' Date is a value type, so a missing expiry element leaves Date.MinValue; this property
        ''' can never hold a null reference.
        ''' </summary>
        Private fechaVencimientoField As Date
        
        ''' <summary>
        ''' The campaign code is kept as text; no numeric conversion or format check happens here.
        ''' </summary>
        Private codigoCampaniaField As String
        
        Private nombreCampaniaField As String
        
        ''' <summary>
        ''' Follows the same default rule as FechaVencimiento, with an absent value reading as
        ''' Date.MinValue, and nothing here checks that activation comes before expiry.
        ''' </summary>
        Private fechaActivacionField As Date
        
        ''' <summary>
        ''' This is free-form status text with no set of allowed values defined in the class, so
        ''' code that compares it must use the service's exact spelling and case.
        ''' </summary>
        Private estatusField As String
        
        '''<remarks/>
        Public Property CodigoBarra() As String
            Get
                Return Me.codigoBarraField
            End Get
            Set
                Me.codigoBarraField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FechaVencimiento() As Date
            Get
                Return Me.fechaVencimientoField
            End Get
            Set
                Me.fechaVencimientoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CodigoCampania() As String
            Get
                Return Me.codigoCampaniaField
            End Get
            Set
                Me.codigoCampaniaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NombreCampania() As String
            Get
                Return Me.nombreCampaniaField
            End Get
            Set
                Me.nombreCampaniaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FechaActivacion() As Date
            Get
                Return Me.fechaActivacionField
            End Get
            Set
                Me.fechaActivacionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Estatus() As String
            Get
                Return Me.estatusField
            End Get
            Set
                Me.estatusField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6387"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="BelvoVio")>  _
    Partial Public Class ResponsePromocionSpecial
        Inherits ResponseBase
        
        ''' <summary>
        ''' Because the class inherits ResponseBase, members declared there are serialized along
        ''' with these four; this id reads 0 when its element is absent.
        ''' </summary>
        Private promocion_idField As Integer
        
        ''' <summary>
        ''' Start and end are stored independently, and nothing checks that fecha_inicio precedes
        ''' fecha_fin.
        ''' </summary>
        Private fecha_inicioField As Date
        
        ''' <summary>
        ''' A missing end reads as Date.MinValue. For example, a test such as today &lt;= fecha_fin
        ''' is then False for every real date, and the promotion looks already ended.
        ''' </summary>
        Private fecha_finField As Date
        
        ''' <summary>
        ''' This holds display text as received; Nothing when the element is absent.
        ''' </summary>
        Private nombre_promocionField As String
        
        '''<remarks/>
        Public Property promocion_id() As Integer
            Get
                Return Me.promocion_idField
            End Get
            Set
                Me.promocion_idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property fecha_inicio() As Date
            Get
                Return Me.fecha_inicioField
            End Get
            Set
                Me.fecha_inicioField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property fecha_fin() As Date
            Get
                Return Me.fecha_finField
            End Get
            Set
                Me.fecha_finField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property nombre_promocion() As String
            Get
                Return Me.nombre_promocionField
            End Get
            Set
                Me.nombre_promocionField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6387"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="BelvoVio")>  _
    Partial Public Class ResponseInfoPromocionProduct
        Inherits ResponseBase
        
        ''' <summary>
        ''' This class shares fecha_inicio, fecha_fin and nombre_promocion with
        ''' ResponsePromocionSpecial, but the two are separate types with only ResponseBase in
        ''' common, so values must be copied member by member between them.
        ''' </summary>
        Private nombre_promocionField As String
        
        Private descripcion_promocionField As String
        
        Private fecha_inicioField As Date
        
        Private fecha_finField As Date
        
        ''' <summary>
        ''' XmlSerializer writes and reads Byte() as base64 text. An absent element leaves Nothing,
        ''' so test the array before turning it into an image.
        ''' </summary>
        Private imagen_promocionField() As Byte
        
        ''' <summary>
        ''' This second image buffer follows the same base64 encoding and the same
        ''' Nothing-when-absent rule as imagen_promocion.
        ''' </summary>
        Private imagenAnteriorField() As Byte
        
        ''' <summary>
        ''' Decimal allows fractional quantities; the value reads 0 when the element is absent.
        ''' </summary>
        Private cantidad_producto_promocionField As Decimal
        
        ''' <summary>
        ''' The upper bound is stored separately, and nothing here enforces
        ''' cantidad_producto_promocion &lt;= cantidad_producto_promocion_max.
        ''' </summary>
        Private cantidad_producto_promocion_maxField As Decimal
        
        ''' <summary>
        ''' The percentage is kept exactly as received, with no scaling, rounding or range check.
        ''' </summary>
        Private descuento_porcentaje_promocionField As Decimal
        
        ''' <summary>
        ''' The promotional price is taken as sent and is not computed here from a base price and
        ''' the discount.
        ''' </summary>
        Private precio_promocionField As Decimal
        
        ''' <summary>
        ''' This is free-form kind text with no enumeration in this class, so callers that branch on
        ''' it must match the service's spelling exactly.
        ''' </summary>
        Private tipo_promocionField As String
        
        ''' <summary>
        ''' Boolean, so an absent element reads as False, the same as an explicit False.
        ''' </summary>
        Private byPassField As Boolean
        
        '''<remarks/>
        Public Property nombre_promocion() As String
            Get
                Return Me.nombre_promocionField
            End Get
            Set
                Me.nombre_promocionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property descripcion_promocion() As String
            Get
                Return Me.descripcion_promocionField
            End Get
            Set
                Me.descripcion_promocionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property fecha_inicio() As Date
            Get
                Return Me.fecha_inicioField
            End Get
            Set
                Me.fecha_inicioField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property fecha_fin() As Date
            Get
                Return Me.fecha_finField
            End Get
            Set
                Me.fecha_finField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property imagen_promocion() As Byte()
            Get
                ' The stored array itself is returned, not a copy, so writing into it changes what
                ' later reads of this property see.
                Return Me.imagen_promocionField
            End Get
            Set
                Me.imagen_promocionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property imagenAnterior() As Byte()
            Get
                Return Me.imagenAnteriorField
            End Get
            Set
                Me.imagenAnteriorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property cantidad_producto_promocion() As Decimal
            Get
                Return Me.cantidad_producto_promocionField
            End Get
            Set
                Me.cantidad_producto_promocionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property cantidad_producto_promocion_max() As Decimal
            Get
                Return Me.cantidad_producto_promocion_maxField
            End Get
            Set
                Me.cantidad_producto_promocion_maxField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property descuento_porcentaje_promocion() As Decimal
            Get
                Return Me.descuento_porcentaje_promocionField
            End Get
            Set
                Me.descuento_porcentaje_promocionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property precio_promocion() As Decimal
            Get
                Return Me.precio_promocionField
            End Get
            Set
                Me.precio_promocionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property tipo_promocion() As String
            Get
                Return Me.tipo_promocionField
            End Get
            Set
                Me.tipo_promocionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property byPass() As Boolean
            Get
                Return Me.byPassField
            End Get
            Set
                Me.byPassField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    Partial Public Class ResponseGetInfoMessages
        
        ''' <summary>
        ''' XmlSerializer leaves this Nothing when the messages element is missing, and can produce
        ''' a zero-length array when the element is present but empty, so check for both before
        ''' iterating.
        ''' </summary>
        Private messagesField() As Message
        
        '''<remarks/>
        Public Property messages() As Message()
            Get
                ' Returning the field directly means the caller shares the array with this object.
                Return Me.messagesField
            End Get
            Set
                Me.messagesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6387"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="BelvoVio")>  _
    Partial Public Class Message
        Inherits Object
        
        ''' <summary>
        ''' Each instance is one entry of ResponseGetInfoMessages.messages; the class inherits
        ''' Object, not ResponseBase, so it carries only these three values.
        ''' </summary>
        Private tituloField As String
        
        Private descripcionField As String
        
        ''' <summary>
        ''' Holds a base64-encoded image, Nothing when the reply has no imagen element.
        ''' </summary>
        Private imagenField() As Byte
        
        '''<remarks/>
        Public Property titulo() As String
            Get
                Return Me.tituloField
            End Get
            Set
                Me.tituloField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property descripcion() As String
            Get
                Return Me.descripcionField
            End Get
            Set
                Me.descripcionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property imagen() As Byte()
            Get
                Return Me.imagenField
            End Get
            Set
                Me.imagenField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    Partial Public Class ResponseBonus
        
        ''' <summary>
        ''' This class has the same four members as ResponseBonusList, but the two are distinct
        ''' types with no shared base here, so neither casts to the other, and GetBonusProduct and
        ''' GetBonusProductList deliver different array types.
        ''' </summary>
        Private puntos_acumulacionField As Decimal
        
        ''' <summary>
        ''' Point amounts are Decimal, so fractional points stay exact.
        ''' </summary>
        Private puntos_para_cupon_descuentoField As Decimal
        
        ''' <summary>
        ''' Every member reads 0 when its element is absent, so a 0 cannot be told apart from an
        ''' omitted value.
        ''' </summary>
        Private precio_acumulacionField As Decimal
        
        ''' <summary>
        ''' This value is kept apart from precio_acumulacion, and no total or difference is derived
        ''' here.
        ''' </summary>
        Private precio_para_cupon_descuentoField As Decimal
        
        '''<remarks/>
        Public Property puntos_acumulacion() As Decimal
            Get
                Return Me.puntos_acumulacionField
            End Get
            Set
                Me.puntos_acumulacionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property puntos_para_cupon_descuento() As Decimal
            Get
                Return Me.puntos_para_cupon_descuentoField
            End Get
            Set
                Me.puntos_para_cupon_descuentoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property precio_acumulacion() As Decimal
            Get
                Return Me.precio_acumulacionField
            End Get
            Set
                Me.precio_acumulacionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property precio_para_cupon_descuento() As Decimal
            Get
                Return Me.precio_para_cupon_descuentoField
            End Get
            Set
                Me.precio_para_cupon_descuentoField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    Partial Public Class ResponseBonusList
        
        ''' <summary>
        ''' This class mirrors ResponseBonus member for member; if one is changed without the other,
        ''' code written for both would stop lining up.
        ''' </summary>
        Private puntos_acumulacionField As Decimal
        
        Private puntos_para_cupon_descuentoField As Decimal
        
        Private precio_acumulacionField As Decimal
        
        Private precio_para_cupon_descuentoField As Decimal
        
        '''<remarks/>
        Public Property puntos_acumulacion() As Decimal
            Get
                Return Me.puntos_acumulacionField
            End Get
            Set
                Me.puntos_acumulacionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property puntos_para_cupon_descuento() As Decimal
            Get
                Return Me.puntos_para_cupon_descuentoField
            End Get
            Set
                Me.puntos_para_cupon_descuentoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property precio_acumulacion() As Decimal
            Get
                Return Me.precio_acumulacionField
            End Get
            Set
                Me.precio_acumulacionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property precio_para_cupon_descuento() As Decimal
            Get
                Return Me.precio_para_cupon_descuentoField
            End Get
            Set
                Me.precio_para_cupon_descuentoField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6387"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="BelvoVio")>  _
    Partial Public Class ResponseProgramsGlobal
        Inherits ResponseBase
        
        ''' <summary>
        ''' An array of ProgramPoint inside a ResponseBase-derived reply; it is Nothing when no
        ''' programs element came back.
        ''' </summary>
        Private programsField() As ProgramPoint
        
        '''<remarks/>
        Public Property programs() As ProgramPoint()
            Get
                ' The getter hands out the stored array itself, so the caller shares it with this
                ' object.
                Return Me.programsField
            End Get
            Set
                Me.programsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6387"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="BelvoVio")>  _
    Partial Public Class ProgramPoint
        Inherits Object
        
        ''' <summary>
        ''' The Integer id reads 0 when the element is absent.
        ''' </summary>
        Private program_idField As Integer
        
        Private program_nameField As String
        
        ''' <summary>
        ''' unit_price and percentage_iva are kept apart, and no tax-inclusive price is computed
        ''' here, so any code that needs one must combine them itself.
        ''' </summary>
        Private unit_priceField As Decimal
        
        ''' <summary>
        ''' The percentage is stored on whatever scale the service uses; no division by 100 or
        ''' rounding happens here.
        ''' </summary>
        Private percentage_ivaField As Decimal
        
        '''<remarks/>
        Public Property program_id() As Integer
            Get
                Return Me.program_idField
            End Get
            Set
                Me.program_idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property program_name() As String
            Get
                Return Me.program_nameField
            End Get
            Set
                Me.program_nameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property unit_price() As Decimal
            Get
                Return Me.unit_priceField
            End Get
            Set
                Me.unit_priceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property percentage_iva() As Decimal
            Get
                Return Me.percentage_ivaField
            End Get
            Set
                Me.percentage_ivaField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    Partial Public Class ResponseProductosSuman
        
        ''' <summary>
        ''' This class pairs with ResponseProductosRedimen. Both carry product_code, description and
        ''' visible, but this one holds the puntos_* amounts while the other holds the precio_*
        ''' amounts.
        ''' </summary>
        Private product_codeField As String
        
        Private descriptionField As String
        
        ''' <summary>
        ''' Decimal point values read 0 when absent.
        ''' </summary>
        Private puntos_acumulacionField As Decimal
        
        Private puntos_para_cupon_descuentoField As Decimal
        
        ''' <summary>
        ''' A missing element reads as False, so an omitted flag cannot be told apart from an
        ''' explicit False.
        ''' </summary>
        Private visibleField As Boolean
        
        '''<remarks/>
        Public Property product_code() As String
            Get
                Return Me.product_codeField
            End Get
            Set
                Me.product_codeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property puntos_acumulacion() As Decimal
            Get
                Return Me.puntos_acumulacionField
            End Get
            Set
                Me.puntos_acumulacionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property puntos_para_cupon_descuento() As Decimal
            Get
                Return Me.puntos_para_cupon_descuentoField
            End Get
            Set
                Me.puntos_para_cupon_descuentoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property visible() As Boolean
            Get
                Return Me.visibleField
            End Get
            Set
                Me.visibleField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    Partial Public Class ResponseProductosRedimen
        
        ''' <summary>
        ''' This class has the same shape as ResponseProductosSuman except for the precio_* pair,
        ''' and the two types are not interchangeable.
        ''' </summary>
        Private product_codeField As String
        
        Private descriptionField As String
        
        ''' <summary>
        ''' Decimal keeps the amount exact; 0 when absent.
        ''' </summary>
        Private precio_acumulacionField As Decimal
        
        Private precio_para_cupon_descuentoField As Decimal
        
        ''' <summary>
        ''' As in ResponseProductosSuman, absence and an explicit False look the same.
        ''' </summary>
        Private visibleField As Boolean
        
        '''<remarks/>
        Public Property product_code() As String
            Get
                Return Me.product_codeField
            End Get
            Set
                Me.product_codeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property precio_acumulacion() As Decimal
            Get
                Return Me.precio_acumulacionField
            End Get
            Set
                Me.precio_acumulacionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property precio_para_cupon_descuento() As Decimal
            Get
                Return Me.precio_para_cupon_descuentoField
            End Get
            Set
                Me.precio_para_cupon_descuentoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property visible() As Boolean
            Get
                Return Me.visibleField
            End Get
            Set
                Me.visibleField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    Partial Public Class ResponseInfoProductosPrograma
        
        ''' <summary>
        ''' The list of ProductoProgram entries is Nothing when the element is missing; a present
        ''' but empty element can give a zero-length array.
        ''' </summary>
        Private product_programsField() As ProductoProgram
        
        '''<remarks/>
        Public Property product_programs() As ProductoProgram()
            Get
                Return Me.product_programsField
            End Get
            Set
                Me.product_programsField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6387"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="BelvoVio")>  _
    Partial Public Class ProductoProgram
        Inherits Object
        
        ''' <summary>
        ''' The program barcode is kept as String, so leading zeros survive.
        ''' </summary>
        Private codigo_barras_programaField As String
        
        ''' <summary>
        ''' Reads 0 when absent, the same as an id of 0.
        ''' </summary>
        Private program_idField As Integer
        
        Private descripcionField As String
        
        ''' <summary>
        ''' Boolean, so a missing element reads as False.
        ''' </summary>
        Private uploadField As Boolean
        
        '''<remarks/>
        Public Property codigo_barras_programa() As String
            Get
                Return Me.codigo_barras_programaField
            End Get
            Set
                Me.codigo_barras_programaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property program_id() As Integer
            Get
                Return Me.program_idField
            End Get
            Set
                Me.program_idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property descripcion() As String
            Get
                Return Me.descripcionField
            End Get
            Set
                Me.descripcionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property upload() As Boolean
            Get
                Return Me.uploadField
            End Get
            Set
                Me.uploadField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ActivateCardUserCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the raw array passed in at completion; Result reads only element 0.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Because the constructor is Friend, only code in this assembly can create these
        ''' arguments; code outside only receives them in event handlers.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class keeps the error, the cancellation flag and userState, and userState
            ' comes back unchanged, so a handler can tell which of several outstanding calls
            ' finished.
            MyBase.New(exception, cancelled, userState)
            ' The array reference is stored as passed, without a copy.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ResponseActivateCard
            Get
                ' Throws before any cast. A stored error comes out wrapped in a
                ' TargetInvocationException and a cancellation as an InvalidOperationException, so
                ' check Error and Cancelled before touching Result.
                Me.RaiseExceptionIfNecessary
                ' CType lets Nothing through as Nothing; a non-Nothing element of another type
                ' raises InvalidCastException.
                Return CType(Me.results(0),ResponseActivateCard)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetInfoProductCardCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Keeps the array as given; nothing is read from it until Result is accessed.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ResponseInfoProductCard()
            Get
                ' Applies the same guard as the other Result properties: a failed or cancelled
                ' call throws here instead of returning.
                Me.RaiseExceptionIfNecessary
                ' The cast applies to the array as a whole, and the returned array is the stored
                ' one, so sorting or editing it changes what later reads of Result see.
                Return CType(Me.results(0),ResponseInfoProductCard())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetInfoCardCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Tarjeta
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns a single Tarjeta; Nothing passes through when the reply element held no
                ' card.
                Return CType(Me.results(0),Tarjeta)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetInfoPatientCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As InfoPaciente
            Get
                Me.RaiseExceptionIfNecessary
                ' The reply type InfoPaciente is cast as one object; a mismatched element type
                ' raises InvalidCastException.
                Return CType(Me.results(0),InfoPaciente)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UpdatePatientCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ResponseUpdatePatient
            Get
                Me.RaiseExceptionIfNecessary
                ' Reaches the cast only after a successful, uncancelled call.
                Return CType(Me.results(0),ResponseUpdatePatient)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetStatementPatientProductsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ResponseStatementPatientProducts
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns a single object; Nothing is returned as Nothing.
                Return CType(Me.results(0),ResponseStatementPatientProducts)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetBonusProductCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ResponseBonus()
            Get
                Me.RaiseExceptionIfNecessary
                ' The result is a ResponseBonus array; see 1025 for the list variant, whose
                ' element type differs despite the identical members.
                Return CType(Me.results(0),ResponseBonus())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetBonusProductListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' This constructor also runs for cancelled calls, where results may hold no reply;
            ' Result never indexes it in that case because the guard throws first.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ResponseBonusList()
            Get
                Me.RaiseExceptionIfNecessary
                ' This cast targets ResponseBonusList(), so a handler written for GetBonusProduct
                ' cannot reuse its ResponseBonus() variable here.
                Return CType(Me.results(0),ResponseBonusList())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetInfoProductCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Articulo
            Get
                Me.RaiseExceptionIfNecessary
                ' Articulo is cast as a single object, with Nothing passed through.
                Return CType(Me.results(0),Articulo)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getVersionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Because the target is String and Option Strict is Off, CType performs a VB
                ' runtime conversion, so a non-string element is turned into its text instead of
                ' failing; Nothing stays Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPromocionesEspecialesVigentesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As GetPromocionesResponse0
            Get
                Me.RaiseExceptionIfNecessary
                ' GetPromocionesResponse0 is a separate type from the GetPromocionesResponse
                ' returned for GetPromocionesEspeciales, so handlers for the two events cannot
                ' share a typed variable.
                Return CType(Me.results(0),GetPromocionesResponse0)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPromocionesEspecialesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As GetPromocionesResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' The result type differs from the Vigentes variant above by its trailing 0 only.
                Return CType(Me.results(0),GetPromocionesResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetInfoPromocionProductCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As GetPromocionCurrentResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' This operation returns GetPromocionCurrentResponse, not
                ' ResponseInfoPromocionProduct declared in this file.
                Return CType(Me.results(0),GetPromocionCurrentResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Create_Sales_Folio_RecetaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ResponseSales
            Get
                Me.RaiseExceptionIfNecessary
                ' ResponseSales is cast as a single object.
                Return CType(Me.results(0),ResponseSales)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetInfoDevolucionProductosCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ResponseGetInfoDevolucionesProductos
            Get
                Me.RaiseExceptionIfNecessary
                ' Returned only after the guard passes; a reference type, so Nothing passes
                ' through.
                Return CType(Me.results(0),ResponseGetInfoDevolucionesProductos)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetInfoMessagesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ResponseGetInfoMessages
            Get
                Me.RaiseExceptionIfNecessary
                ' Even after a successful call, messages inside the returned object may be Nothing
                ' or empty.
                Return CType(Me.results(0),ResponseGetInfoMessages)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetReposicionesCadenaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ResponseReposiciones
            Get
                Me.RaiseExceptionIfNecessary
                ' GetReposicionesCadena and GetReposicionesSucursal both yield
                ' ResponseReposiciones, so one processing routine can take either result.
                Return CType(Me.results(0),ResponseReposiciones)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetReposicionesSucursalCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ResponseReposiciones
            Get
                Me.RaiseExceptionIfNecessary
                ' The reply type is the same as in GetReposicionesCadenaCompletedEventArgs.
                Return CType(Me.results(0),ResponseReposiciones)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TestConnectCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' A Boolean target means a Nothing element converts to False under VB conversion,
                ' so a successful reply that carried no value looks the same as an explicit False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetCurpListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ResponseCurpList
            Get
                Me.RaiseExceptionIfNecessary
                ' ResponseCurpList is cast as one object.
                Return CType(Me.results(0),ResponseCurpList)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetEstadosListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ResponseEstadosList
            Get
                Me.RaiseExceptionIfNecessary
                ' ResponseEstadosList is cast as one object, with Nothing passed through.
                Return CType(Me.results(0),ResponseEstadosList)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPatientPointsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ResponsePoints
            Get
                Me.RaiseExceptionIfNecessary
                ' The guard runs first, so a failed points query throws instead of returning
                ' Nothing.
                Return CType(Me.results(0),ResponsePoints)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetStatementPatientPointsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ResponseStatementPoints
            Get
                Me.RaiseExceptionIfNecessary
                ' ResponseStatementPoints is returned after the guard.
                Return CType(Me.results(0),ResponseStatementPoints)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetProgramaPointsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ResponseProgramasPoint
            Get
                Me.RaiseExceptionIfNecessary
                ' ResponseProgramasPoint is a different type from ResponseProgramsGlobal declared
                ' above.
                Return CType(Me.results(0),ResponseProgramasPoint)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetProductoAcumulanCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ResponseProductosSuman
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns a single ResponseProductosSuman, not an array, unlike the bonus results.
                Return CType(Me.results(0),ResponseProductosSuman)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetProductoRedimenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ResponseProductosRedimen
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns a single ResponseProductosRedimen with its precio_* pair.
                Return CType(Me.results(0),ResponseProductosRedimen)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetInfoProductoProgramaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ResponseInfoProductosPrograma
            Get
                Me.RaiseExceptionIfNecessary
                ' The returned ResponseInfoProductosPrograma may still hold a Nothing or empty
                ' product_programs array.
                Return CType(Me.results(0),ResponseInfoProductosPrograma)
            End Get
        End Property
    End Class
End Namespace
