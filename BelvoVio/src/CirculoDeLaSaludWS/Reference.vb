' Defines the data shapes exchanged with a SOAP web service. Each class is a plain container of
' private fields behind public read/write properties, which XmlSerializer reads and writes as XML
' elements named after the properties, in the namespace set by each XmlTypeAttribute. Most
' Response classes pair a payload, either an array or a single object, with a HuboError flag and
' an error text, so a caller checks the flag before using the payload. The item classes appear
' here as array elements or single values of those responses. Pedido and PedidoArticulos are not
' referenced by any other class here and carry no error flag. No class has logic, validation or
' shared state, and Option Strict Off lets code in this file convert between numeric types and
' late-bind on Object values without explicit casts.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CirculoDeLaSaludWS
    
    ''' <summary>
    ''' Carries the outcome of a login call. When HuboError is False, Sesion holds the session text.
    ''' When it is True, MensajeError describes the failure and Sesion may be Nothing, because an
    ''' element missing from the XML leaves its field at the default. The three fields start as
    ''' False, Nothing and Nothing until a setter or the deserializer fills them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ResponseLogin
        
        ''' <summary>
        ''' False by default, so a response whose XML omits this element reads as success. Callers
        ''' cannot tell an omitted flag from an explicit False, and the same holds for every
        ''' HuboError in this file.
        ''' </summary>
        Private huboErrorField As Boolean
        
        Private mensajeErrorField As String
        
        ''' <summary>
        ''' Stored exactly as received with no trimming or format check. An empty element
        ''' deserializes to an empty string, while a missing element leaves Nothing, so callers that
        ''' need a session should test for both.
        ''' </summary>
        Private sesionField As String
        
        ''' <summary>
        ''' The property name is the XML element name. Renaming HuboError, MensajeError or Sesion
        ''' changes the element the serializer looks for, and a mismatch with the service does not
        ''' raise an error: the value silently stays at its default.
        ''' </summary>
        Public Property HuboError() As Boolean
            Get
                Return Me.huboErrorField
            End Get
            Set
                ' The setter must stay public, because XmlSerializer only fills public read/write
                ' properties and would skip a read-only one during deserialization.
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
        
        Public Property Sesion() As String
            Get
                Return Me.sesionField
            End Get
            Set
                Me.sesionField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One reward entry inside ResponseInfoProductosPrograma.Recompensa. Unlike most classes here
    ''' its property names are lower-case, and element names follow property names exactly. XML
    ''' carrying Tipo instead of tipo would therefore not bind, leaving tipo as Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class Puntos
        
        Private tipoField As String
        
        ''' <summary>
        ''' Integer, whereas DetallePoint.Puntos and ResponsePoint.Saldo are Decimal. A fractional
        ''' value such as 2.5 in the XML fails to parse here and makes deserialization throw,
        ''' instead of being rounded.
        ''' </summary>
        Private puntosField As Integer
        
        ''' <summary>
        ''' Decimal keeps the percentage exactly as written, so 12.5 stays 12.5 with no binary
        ''' rounding. A missing element leaves 0, which cannot be told apart from an explicit 0.
        ''' </summary>
        Private porcpuntosField As Decimal
        
        ''' <summary>
        ''' Date is a value type, so an absent element leaves Date.MinValue rather than an empty
        ''' reference. The serializer expects xs:dateTime text for this field and throws on text in
        ''' another format.
        ''' </summary>
        Private vigenciaField As Date
        
        Public Property tipo() As String
            Get
                Return Me.tipoField
            End Get
            Set
                Me.tipoField = value
            End Set
        End Property
        
        Public Property puntos() As Integer
            Get
                Return Me.puntosField
            End Get
            Set
                Me.puntosField = value
            End Set
        End Property
        
        Public Property porcpuntos() As Decimal
            Get
                Return Me.porcpuntosField
            End Get
            Set
                Me.porcpuntosField = value
            End Set
        End Property
        
        Public Property vigencia() As Date
            Get
                Return Me.vigenciaField
            End Get
            Set
                Me.vigenciaField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Response holding a program's rewards as an array of Puntos. Recompensa is Nothing when the
    ''' XML has no Recompensa element, and an empty array when the element is present with no
    ''' children, so loops need a Nothing check first.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ResponseInfoProductosPrograma
        
        ''' <summary>
        ''' The getter hands back this same array reference without copying it. A caller that
        ''' changes an element therefore changes the data held by this response as well.
        ''' </summary>
        Private recompensaField() As Puntos
        
        Private mensajeErrorField As String
        
        Private huboErrorField As Boolean
        
        ''' <summary>
        ''' Declared before MensajeError and HuboError. Reordering these properties can change the
        ''' element order written when an instance is serialized, but not how values are read back.
        ''' </summary>
        Public Property Recompensa() As Puntos()
            Get
                Return Me.recompensaField
            End Get
            Set
                Me.recompensaField = value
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
        
        Public Property HuboError() As Boolean
            Get
                Return Me.huboErrorField
            End Get
            Set
                Me.huboErrorField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' An item inside ResponseProductosRedimen.Productos. It shares Laboratorio, Codigo,
    ''' Descripcion, Valor_puntos, Porcent_puntos and Vigencia with Productos_Acumular_Puntos and
    ''' adds Nivel_Redencion. The two classes are unrelated types, so code handling both must copy
    ''' fields one by one instead of casting.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class Productos_Redimir_Puntos
        
        Private laboratorioField As String
        
        Private codigoField As String
        
        ''' <summary>
        ''' Whole points as Integer. Porcent_puntos is a separate Decimal, and nothing here keeps
        ''' the two values consistent with each other.
        ''' </summary>
        Private valor_puntosField As Integer
        
        Private descripcionField As String
        
        Private porcent_puntosField As Decimal
        
        ''' <summary>
        ''' Integer that defaults to 0 when the element is absent. No range is enforced, so negative
        ''' or large values pass through exactly as the XML gives them.
        ''' </summary>
        Private nivel_RedencionField As Integer
        
        Private vigenciaField As Date
        
        Public Property Laboratorio() As String
            Get
                Return Me.laboratorioField
            End Get
            Set
                Me.laboratorioField = value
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
        
        Public Property Valor_puntos() As Integer
            Get
                Return Me.valor_puntosField
            End Get
            Set
                Me.valor_puntosField = value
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
        
        Public Property Porcent_puntos() As Decimal
            Get
                Return Me.porcent_puntosField
            End Get
            Set
                Me.porcent_puntosField = value
            End Set
        End Property
        
        Public Property Nivel_Redencion() As Integer
            Get
                Return Me.nivel_RedencionField
            End Get
            Set
                Me.nivel_RedencionField = value
            End Set
        End Property
        
        Public Property Vigencia() As Date
            Get
                Return Me.vigenciaField
            End Get
            Set
                Me.vigenciaField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Wraps the list of redeemable products with the same HuboError and MensajeError pair as the
    ''' other list responses. Nothing here ties the flag to the payload, so Productos may hold
    ''' entries even when HuboError is True, and it is Nothing when the element is missing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ResponseProductosRedimen
        
        Private productosField() As Productos_Redimir_Puntos
        
        Private mensajeErrorField As String
        
        Private huboErrorField As Boolean
        
        Public Property Productos() As Productos_Redimir_Puntos()
            Get
                Return Me.productosField
            End Get
            Set
                Me.productosField = value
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
        
        Public Property HuboError() As Boolean
            Get
                Return Me.huboErrorField
            End Get
            Set
                Me.huboErrorField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' An item inside ResponseProductosSuman.Productos. Its property order differs from
    ''' Productos_Redimir_Puntos, with Descripcion before Valor_puntos, and that order decides the
    ''' element order when an instance is serialized.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class Productos_Acumular_Puntos
        
        Private laboratorioField As String
        
        Private codigoField As String
        
        Private descripcionField As String
        
        Private valor_puntosField As Integer
        
        ''' <summary>
        ''' Decimal like the matching field in Productos_Redimir_Puntos, so a value such as 7.25
        ''' keeps its exact decimal digits through deserialization.
        ''' </summary>
        Private porcent_puntosField As Decimal
        
        Private vigenciaField As Date
        
        Public Property Laboratorio() As String
            Get
                Return Me.laboratorioField
            End Get
            Set
                Me.laboratorioField = value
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
        
        Public Property Valor_puntos() As Integer
            Get
                Return Me.valor_puntosField
            End Get
            Set
                Me.valor_puntosField = value
            End Set
        End Property
        
        Public Property Porcent_puntos() As Decimal
            Get
                Return Me.porcent_puntosField
            End Get
            Set
                Me.porcent_puntosField = value
            End Set
        End Property
        
        Public Property Vigencia() As Date
            Get
                Return Me.vigenciaField
            End Get
            Set
                Me.vigenciaField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Response for the list of products that accumulate points. Its payload type is
    ''' Productos_Acumular_Puntos(), so it cannot be passed where a Productos_Redimir_Puntos() is
    ''' expected, even though both properties are named Productos.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ResponseProductosSuman
        
        Private productosField() As Productos_Acumular_Puntos
        
        Private mensajeErrorField As String
        
        Private huboErrorField As Boolean
        
        Public Property Productos() As Productos_Acumular_Puntos()
            Get
                Return Me.productosField
            End Get
            Set
                Me.productosField = value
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
        
        Public Property HuboError() As Boolean
            Get
                Return Me.huboErrorField
            End Get
            Set
                Me.huboErrorField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One program entry inside ResponseProgramasPoint.Programas: a Laboratorio and Programa text
    ''' pair plus a typed Vigencia. Both strings are stored without validation, and an entry whose
    ''' Vigencia element is missing keeps Date.MinValue.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ProgramaPoint
        
        Private laboratorioField As String
        
        Private programaField As String
        
        Private vigenciaField As Date
        
        Public Property Laboratorio() As String
            Get
                Return Me.laboratorioField
            End Get
            Set
                Me.laboratorioField = value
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
        
        Public Property Vigencia() As Date
            Get
                Return Me.vigenciaField
            End Get
            Set
                Me.vigenciaField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Response listing programs. Callers check HuboError first, then guard Programas against
    ''' Nothing before iterating, since an absent element leaves the array unset.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ResponseProgramasPoint
        
        Private programasField() As ProgramaPoint
        
        Private mensajeErrorField As String
        
        Private huboErrorField As Boolean
        
        Public Property Programas() As ProgramaPoint()
            Get
                Return Me.programasField
            End Get
            Set
                Me.programasField = value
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
        
        Public Property HuboError() As Boolean
            Get
                Return Me.huboErrorField
            End Get
            Set
                Me.huboErrorField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One row of ResponseStatementPoints.Detalles. Fecha is a String, unlike the Date-typed
    ''' Vigencia fields elsewhere. The service's text is kept verbatim, so any date parsing, with
    ''' its choice of culture and format, happens in the caller.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class DetallePoint
        
        Private fechaField As String
        
        Private codigoField As String
        
        Private presentacionField As String
        
        ''' <summary>
        ''' Decimal here, while Puntos.puntos is Integer. A value such as 2.5 survives in this class
        ''' but would make deserialization of Puntos.puntos throw.
        ''' </summary>
        Private puntosField As Decimal
        
        Private programaField As String
        
        ''' <summary>
        ''' Free text. No set of allowed values is checked here, so comparisons against expected
        ''' values must handle case and unknown entries themselves.
        ''' </summary>
        Private tipoField As String
        
        Public Property Fecha() As String
            Get
                Return Me.fechaField
            End Get
            Set
                Me.fechaField = value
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
        
        Public Property Puntos() As Decimal
            Get
                Return Me.puntosField
            End Get
            Set
                Me.puntosField = value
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
        
        Public Property Tipo() As String
            Get
                Return Me.tipoField
            End Get
            Set
                Me.tipoField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Response carrying statement rows in Detalles. The serializer fills the array in document
    ''' order, so rows keep the order in which the XML lists them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ResponseStatementPoints
        
        Private detallesField() As DetallePoint
        
        Private mensajeErrorField As String
        
        Private huboErrorField As Boolean
        
        Public Property Detalles() As DetallePoint()
            Get
                Return Me.detallesField
            End Get
            Set
                Me.detallesField = value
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
        
        Public Property HuboError() As Boolean
            Get
                Return Me.huboErrorField
            End Get
            Set
                Me.huboErrorField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A balance entry inside ResponsePoints.Puntos, holding only a program name and a Decimal
    ''' Saldo. Despite its Response prefix it has no error fields of its own, so errors are reported
    ''' only on the enclosing ResponsePoints.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ResponsePoint
        
        Private programaField As String
        
        ''' <summary>
        ''' A missing Saldo element leaves 0. For example, an entry sent with Programa but no Saldo
        ''' reads back Saldo = 0, the same as a program with a real zero balance.
        ''' </summary>
        Private saldoField As Decimal
        
        Public Property Programa() As String
            Get
                Return Me.programaField
            End Get
            Set
                Me.programaField = value
            End Set
        End Property
        
        Public Property Saldo() As Decimal
            Get
                Return Me.saldoField
            End Get
            Set
                Me.saldoField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Wraps one ResponsePoint per program. Its property Puntos is an array of ResponsePoint and is
    ''' unrelated to the Puntos class. Inside this class the name Puntos binds to the property
    ''' first, so any reference to the class from here must be qualified with the namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ResponsePoints
        
        Private puntosField() As ResponsePoint
        
        Private mensajeErrorField As String
        
        Private huboErrorField As Boolean
        
        Public Property Puntos() As ResponsePoint()
            Get
                Return Me.puntosField
            End Get
            Set
                Me.puntosField = value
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
        
        Public Property HuboError() As Boolean
            Get
                Return Me.huboErrorField
            End Get
            Set
                Me.huboErrorField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Response whose payload is a bare String array. Each element is stored as sent, with no
    ''' deduplication, trimming or sorting done here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ResponseEstadosList
        
        Private estadosField() As String
        
        Private huboErrorField As Boolean
        
        Private mensajeErrorField As String
        
        ''' <summary>
        ''' Nothing when the Estados element is absent and an empty array when it is present but has
        ''' no children, so callers must handle both before reading Length.
        ''' </summary>
        Public Property Estados() As String()
            Get
                Return Me.estadosField
            End Get
            Set
                Me.estadosField = value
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
    ''' Response carrying a String array in CURPs, treated the same way as ResponseEstadosList. The
    ''' entries are stored verbatim with no format or length check applied.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ResponseCurpList
        
        ''' <summary>
        ''' The field starts with a lower-case c while the property is CURPs. Only the property name
        ''' reaches the serializer, so the field can be renamed freely but the property cannot
        ''' without changing the XML element name.
        ''' </summary>
        Private cURPsField() As String
        
        Private huboErrorField As Boolean
        
        Private mensajeErrorField As String
        
        Public Property CURPs() As String()
            Get
                Return Me.cURPsField
            End Get
            Set
                Me.cURPsField = value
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
    ''' An entry inside ResponseReposiciones.Reposiciones. Apart from id, its members are strongly
    ''' typed, and their lower-case names fix the XML element names exactly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class Reposicion
        
        ''' <summary>
        ''' Typed as Object, so the serializer picks the runtime type from the xsi:type the XML
        ''' carries; a number and a string read back as different types. Under Option Strict Off,
        ''' code comparing or converting id compiles without casts but resolves at run time, so an
        ''' unexpected type fails only then.
        ''' </summary>
        Private idField As Object
        
        Private idarticuloField As String
        
        Private codigoField As String
        
        Private descripcioncortoField As String
        
        ''' <summary>
        ''' Long, like PiezasPendientes, while Puntos.puntos is Integer. Assigning cant to an
        ''' Integer compiles under Option Strict Off but throws OverflowException once the value
        ''' passes Integer.MaxValue, for example at 3000000000.
        ''' </summary>
        Private cantField As Long
        
        Private totdescField As Decimal
        
        ''' <summary>
        ''' Integer code with no set of allowed values defined in this file. 0 serves both as the
        ''' default for a missing element and as a value the service may send.
        ''' </summary>
        Private statusField As Integer
        
        Public Property id() As Object
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        Public Property idarticulo() As String
            Get
                Return Me.idarticuloField
            End Get
            Set
                Me.idarticuloField = value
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
        
        Public Property descripcioncorto() As String
            Get
                Return Me.descripcioncortoField
            End Get
            Set
                Me.descripcioncortoField = value
            End Set
        End Property
        
        Public Property cant() As Long
            Get
                Return Me.cantField
            End Get
            Set
                Me.cantField = value
            End Set
        End Property
        
        Public Property totdesc() As Decimal
            Get
                Return Me.totdescField
            End Get
            Set
                Me.totdescField = value
            End Set
        End Property
        
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Response whose flag and message are declared before the Reposiciones array, the reverse of
    ''' most list responses here. The order affects the element order written on serialization, not
    ''' how a caller reads the values.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ResponseReposiciones
        
        Private huboErrorField As Boolean
        
        Private mensajeErrorField As String
        
        Private reposicionesField() As Reposicion
        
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
        
        Public Property Reposiciones() As Reposicion()
            Get
                Return Me.reposicionesField
            End Get
            Set
                Me.reposicionesField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Response with a String array Informacion of message texts stored verbatim. It is Nothing
    ''' when absent and empty when sent without items.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ResponseGetInfoMessages
        
        Private informacionField() As String
        
        Private huboErrorField As Boolean
        
        Private mensajeErrorField As String
        
        Public Property Informacion() As String()
            Get
                Return Me.informacionField
            End Get
            Set
                Me.informacionField = value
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
    ''' Per-product entry pairing a Sku with a Boolean AceptaDevolucion. A missing AceptaDevolucion
    ''' element leaves False, so an omitted flag reads the same as a refusal.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class InfoDevolucionProducto
        
        Private skuField As String
        
        Private aceptaDevolucionField As Boolean
        
        Public Property Sku() As String
            Get
                Return Me.skuField
            End Get
            Set
                Me.skuField = value
            End Set
        End Property
        
        Public Property AceptaDevolucion() As Boolean
            Get
                Return Me.aceptaDevolucionField
            End Get
            Set
                Me.aceptaDevolucionField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Response for product return information. Its message property is named Mensaje, not
    ''' MensajeError, so code that reads MensajeError by name from the other responses, including
    ''' late-bound calls allowed by Option Strict Off, fails on this type with a missing-member
    ''' error at run time.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ResponseGetInfoDevolucionesProductos
        
        Private productosField() As InfoDevolucionProducto
        
        Private huboErrorField As Boolean
        
        Private mensajeField As String
        
        Public Property Productos() As InfoDevolucionProducto()
            Get
                Return Me.productosField
            End Get
            Set
                Me.productosField = value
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
        
        Public Property Mensaje() As String
            Get
                Return Me.mensajeField
            End Get
            Set
                Me.mensajeField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' An entry inside ResponseSales.ArticulosPendientes naming a Sku and its PiezasPendientes
    ''' count as Long. It has no error fields, so failures are reported only on the enclosing
    ''' ResponseSales.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ResponseSalesArticulos
        
        Private skuField As String
        
        Private piezasPendientesField As Long
        
        Public Property Sku() As String
            Get
                Return Me.skuField
            End Get
            Set
                Me.skuField = value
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
    End Class
    
    ''' <summary>
    ''' Result of a sale: the Pedido text, PuntosGenerados, the error pair, and a list of articles
    ''' with pending pieces. Pedido here is a String property, not the Pedido class, and inside
    ''' ResponseSales the name binds to this property, so the class needs namespace qualification if
    ''' used within this type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ResponseSales
        
        Private pedidoField As String
        
        ''' <summary>
        ''' A missing element leaves 0, the same value as a sale that generated no points, so the
        ''' two cases cannot be told apart from this field alone.
        ''' </summary>
        Private puntosGeneradosField As Long
        
        Private huboErrorField As Boolean
        
        Private mensajeErrorField As String
        
        ''' <summary>
        ''' Nothing when the service sends no ArticulosPendientes element. Guard it before iterating
        ''' even when HuboError is False.
        ''' </summary>
        Private articulosPendientesField() As ResponseSalesArticulos
        
        Public Property Pedido() As String
            Get
                Return Me.pedidoField
            End Get
            Set
                Me.pedidoField = value
            End Set
        End Property
        
        Public Property PuntosGenerados() As Long
            Get
                Return Me.puntosGeneradosField
            End Get
            Set
                Me.puntosGeneradosField = value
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
        
        Public Property ArticulosPendientes() As ResponseSalesArticulos()
            Get
                Return Me.articulosPendientesField
            End Get
            Set
                Me.articulosPendientesField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Per-article pricing data: Decimal price and discount amounts, Long counts of paid and free
    ''' pieces, and IVA values. No relation between the fields is enforced; for example,
    ''' MontoDescuento is not recomputed from Precio and PorcentajeDescuento, so whoever fills the
    ''' object must set them consistently.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class PedidoArticulos
        
        Private skuField As String
        
        Private precioField As Decimal
        
        Private precioPOSField As Decimal
        
        Private precioFijoField As Decimal
        
        ''' <summary>
        ''' Stored as given. This class does not fix whether 10 or 0.10 means ten percent, so the
        ''' caller and the service must agree on the scale.
        ''' </summary>
        Private porcentajeDescuentoField As Decimal
        
        Private montoDescuentoField As Decimal
        
        ''' <summary>
        ''' Paid and free pieces are separate Long counts with no total field. A line of 3 paid
        ''' pieces and 1 free piece is PiezasPagadas = 3 and PiezasGratis = 1, and any total of 4 is
        ''' computed by the caller.
        ''' </summary>
        Private piezasPagadasField As Long
        
        Private piezasGratisField As Long
        
        ''' <summary>
        ''' Decimal amount, while the rate in PorcentajeIVA is Double.
        ''' </summary>
        Private iVAField As Decimal
        
        ''' <summary>
        ''' Double, unlike every other rate here. Multiplying a Decimal such as Precio by it yields
        ''' a Double under Visual Basic's widening rules, so the result can carry binary rounding
        ''' until it is converted back with CDec.
        ''' </summary>
        Private porcentajeIVAField As Double
        
        Public Property Sku() As String
            Get
                Return Me.skuField
            End Get
            Set
                Me.skuField = value
            End Set
        End Property
        
        Public Property Precio() As Decimal
            Get
                Return Me.precioField
            End Get
            Set
                Me.precioField = value
            End Set
        End Property
        
        Public Property PrecioPOS() As Decimal
            Get
                Return Me.precioPOSField
            End Get
            Set
                Me.precioPOSField = value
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
        
        Public Property PorcentajeDescuento() As Decimal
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
        
        Public Property PiezasPagadas() As Long
            Get
                Return Me.piezasPagadasField
            End Get
            Set
                Me.piezasPagadasField = value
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
        
        Public Property IVA() As Decimal
            Get
                Return Me.iVAField
            End Get
            Set
                Me.iVAField = value
            End Set
        End Property
        
        Public Property PorcentajeIVA() As Double
            Get
                Return Me.porcentajeIVAField
            End Get
            Set
                Me.porcentajeIVAField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Order header holding NoTarjeta, CedulaProfesionalMedico, Usuario and NoTicket as text and
    ''' Total as Decimal, all stored without validation. It has no collection of PedidoArticulos, so
    ''' any link between a header and its articles is made outside these classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class Pedido
        
        ''' <summary>
        ''' Kept as a String, so leading zeros survive that a numeric type would drop; for example,
        ''' 0012 stays 0012 rather than becoming 12.
        ''' </summary>
        Private noTarjetaField As String
        
        Private cedulaProfesionalMedicoField As String
        
        Private usuarioField As String
        
        ''' <summary>
        ''' Decimal total that is not derived from any article data here. It is 0 when the element
        ''' is absent.
        ''' </summary>
        Private totalField As Decimal
        
        Private noTicketField As String
        
        Public Property NoTarjeta() As String
            Get
                Return Me.noTarjetaField
            End Get
            Set
                Me.noTarjetaField = value
            End Set
        End Property
        
        Public Property CedulaProfesionalMedico() As String
            Get
                Return Me.cedulaProfesionalMedicoField
            End Get
            Set
                Me.cedulaProfesionalMedicoField = value
            End Set
        End Property
        
        Public Property Usuario() As String
            Get
                Return Me.usuarioField
            End Get
            Set
                Me.usuarioField = value
            End Set
        End Property
        
        Public Property Total() As Decimal
            Get
                Return Me.totalField
            End Get
            Set
                Me.totalField = value
            End Set
        End Property
        
        Public Property NoTicket() As String
            Get
                Return Me.noTicketField
            End Get
            Set
                Me.noTicketField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The single promotion returned by GetPromocionCurrentResponse. Its Vigencia is a String, so
    ''' the text is neither parsed nor checked, unlike the Date-typed Vigencia of ProgramaPoint and
    ''' the product classes. It has Laboratorio and Tipo_promocion, whereas Promocion has FechaFin,
    ''' TipoPromocion and Politicas, so the two classes are not interchangeable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class PromocionActual
        
        Private skuField As String
        
        Private presentacionField As String
        
        Private nombrePromocionField As String
        
        Private tipo_promocionField As String
        
        Private vigenciaField As String
        
        Private laboratorioField As String
        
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
        
        Public Property NombrePromocion() As String
            Get
                Return Me.nombrePromocionField
            End Get
            Set
                Me.nombrePromocionField = value
            End Set
        End Property
        
        Public Property Tipo_promocion() As String
            Get
                Return Me.tipo_promocionField
            End Get
            Set
                Me.tipo_promocionField = value
            End Set
        End Property
        
        Public Property Vigencia() As String
            Get
                Return Me.vigenciaField
            End Get
            Set
                Me.vigenciaField = value
            End Set
        End Property
        
        Public Property Laboratorio() As String
            Get
                Return Me.laboratorioField
            End Get
            Set
                Me.laboratorioField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Response holding one PromocionActual rather than an array, with its error text named
    ''' ErrorMessage instead of MensajeError. Promocion is Nothing when no promotion element was
    ''' sent, so callers check it even when HuboError is False.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetPromocionCurrentResponse
        
        Private huboErrorField As Boolean
        
        Private errorMessageField As String
        
        ''' <summary>
        ''' Inside this class the name Promocion refers to this property of type PromocionActual,
        ''' not to the Promocion class. Code added here that needs the class must qualify it with
        ''' the namespace.
        ''' </summary>
        Private promocionField As PromocionActual
        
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
        
        Public Property Promocion() As PromocionActual
            Get
                Return Me.promocionField
            End Get
            Set
                Me.promocionField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' An element of GetPromocionesResponse.Promociones. FechaFin is a String, so end dates arrive
    ''' as unparsed text, and Politicas is free text with no structure checked here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class Promocion
        
        Private skuField As String
        
        Private presentacionField As String
        
        Private nombrePromocionField As String
        
        Private fechaFinField As String
        
        Private tipoPromocionField As String
        
        Private politicasField As String
        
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
        
        Public Property NombrePromocion() As String
            Get
                Return Me.nombrePromocionField
            End Get
            Set
                Me.nombrePromocionField = value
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
        
        Public Property TipoPromocion() As String
            Get
                Return Me.tipoPromocionField
            End Get
            Set
                Me.tipoPromocionField = value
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
    ''' Response for the promotions list, using ErrorMessage like GetPromocionCurrentResponse.
    ''' Promociones is Nothing when the element is missing and otherwise keeps the XML's element
    ''' order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class GetPromocionesResponse
        
        Private huboErrorField As Boolean
        
        Private errorMessageField As String
        
        Private promocionesField() As Promocion
        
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
        ''' Returns the stored array itself without copying it, so sorting or editing it in place
        ''' changes what later readers of this response see.
        ''' </summary>
        Public Property Promociones() As Promocion()
            Get
                Return Me.promocionesField
            End Get
            Set
                Me.promocionesField = value
            End Set
        End Property
    End Class
    
End Namespace
