Imports System.Runtime.InteropServices
Imports System.Xml.Serialization
''' <summary>
''' Issuing-place address. Unlike DomicilioFiscal it has no referencia and no *Specified properties.
''' Null strings are left out of the XML, but empty strings are written as empty attributes.
''' </summary>
<ComVisible(True)> _
<Guid("E3AA2D12-9A61-47ae-A1F8-01E8B55A8FB1")> _
Public Class ExpedidoEn
    Implements IDomicilio
    ''' <summary>
    ''' With no *Specified properties, an attribute is left out only when its field is Nothing, so
    ''' clearing a value with "" writes calle="" here, while the same assignment in DomicilioFiscal
    ''' drops the attribute.
    ''' </summary>
    Private lcalle As String
    ''' <summary>
    ''' Xml.Serialization.XmlAttribute here and the shorter XmlAttribute below name the same
    ''' attribute class; the short form resolves through the Imports at the top.
    ''' </summary>
    <Xml.Serialization.XmlAttribute()> _
    Public Property calle() As String Implements IDomicilio.calle
        Get
            Return lcalle
        End Get
        Set(ByVal value As String)
            lcalle = value
        End Set
    End Property
    Private lNumeroExterior As String
    <XmlAttribute()> _
    Public Property noExterior() As String Implements IDomicilio.noExterior
        Get
            Return lNumeroExterior
        End Get
        Set(ByVal value As String)
            lNumeroExterior = value
        End Set
    End Property
    Private lNumeroInterior As String
    <XmlAttribute()> _
    Public Property noInterior() As String Implements IDomicilio.noInterior
        Get
            Return lNumeroInterior
        End Get
        Set(ByVal value As String)
            lNumeroInterior = value
        End Set
    End Property
    Private lColonia As String
    <XmlAttribute()> _
    Public Property colonia() As String Implements IDomicilio.colonia
        Get
            Return lColonia
        End Get
        Set(ByVal value As String)
            lColonia = value
        End Set
    End Property
    ''' <summary>
    ''' localidad follows the same rule: Nothing omits it, but a blank string such as " " is written
    ''' as localidad=" ".
    ''' </summary>
    Private lLocalidad As String
    <XmlAttribute()> _
    Public Property localidad() As String Implements IDomicilio.localidad
        Get
            Return lLocalidad
        End Get
        Set(ByVal value As String)
            lLocalidad = value
        End Set
    End Property
    
    Private lMunicipio As String
    <XmlAttribute()> _
    Public Property municipio() As String Implements IDomicilio.municipio
        Get
            Return lMunicipio
        End Get
        Set(ByVal value As String)
            lMunicipio = value
        End Set
    End Property
    Private lEstado As String
    <XmlAttribute()> _
    Public Property estado() As String Implements IDomicilio.estado
        Get
            Return lEstado
        End Get
        Set(ByVal value As String)
            lEstado = value
        End Set
    End Property
    Private lPais As String
    <XmlAttribute()> _
    Public Property pais() As String Implements IDomicilio.pais
        Get
            Return lPais
        End Get
        Set(ByVal value As String)
            lPais = value
        End Set
    End Property

    ''' <summary>
    ''' lCP stays Nothing until a five-character code is accepted, so an ExpedidoEn whose code was
    ''' never set writes no codigoPostal attribute at all.
    ''' </summary>
    Private lCP As String
    <XmlAttribute()> _
    Public Property codigoPostal() As String Implements IDomicilio.codigoPostal
        Get
            Return lCP
        End Get
        Set(ByVal value As String)
            ' Same five-character rule as DomicilioFiscal. Characters are not checked, and Nothing
            ' fails when Length is read.
            If value.Length = 5 Then
                lCP = value
            Else
                ' The throw comes before any assignment, so setting "1234" after "06600" raises
                ' this exception and codigoPostal still returns "06600".
                Throw New ArgumentException("El codigo Postal debe de ser de 5 digitos")
            End If
        End Set
    End Property
   
End Class
