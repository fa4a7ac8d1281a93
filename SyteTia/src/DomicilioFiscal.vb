Imports System.Runtime.InteropServices
Imports System.Xml.Serialization
''' <summary>
''' Fiscal address. It shares IDomicilio with ExpedidoEn but adds referencia and the *Specified
''' properties.
''' </summary>
<Guid("B217FA29-6DA6-4d6c-B43B-B8B092CCBA98")> _
<ComVisible(True)> _
Public Class DomicilioFiscal
    Implements IDomicilio

    ''' <summary>
    ''' Each of these fields backs one IDomicilio property and is also read directly by the matching
    ''' *Specified getter below, so renaming a field means changing that getter as well.
    ''' </summary>
    Private lcalle As String
    ''' <summary>
    ''' XmlSerializer writes calle as an attribute of the address element, but only when
    ''' calleSpecified returns True; a calle that is Nothing, empty or only spaces is left out
    ''' entirely.
    ''' </summary>
    <XmlAttribute()> _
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
    ''' <summary>
    ''' referencia is not a member of IDomicilio, so code that holds the object only through that
    ''' interface cannot read or set it; it is reachable only through the DomicilioFiscal type
    ''' itself.
    ''' </summary>
    Private lReferencia As String
    <XmlAttribute()> _
    Public Property referencia() As String
        Get
            Return lReferencia
        End Get
        Set(ByVal value As String)
            lReferencia = value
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
    ''' <summary>
    ''' pais has no matching *Specified property, so the serializer writes it whenever the field is
    ''' not Nothing, including an empty or blank string such as "", which appears as pais="".
    ''' </summary>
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
    ''' lCP stays Nothing until a five-character value is accepted, and a rejected value never
    ''' reaches it, so the previous code is kept after a failed assignment.
    ''' </summary>
    Private lCP As String
    <XmlAttribute()> _
    Public Property codigoPostal() As String Implements IDomicilio.codigoPostal
        Get
            Return lCP
        End Get
        Set(ByVal value As String)
            ' Only the length is checked, so "ABCDE" is accepted. Assigning Nothing fails reading
            ' Length before the ArgumentException branch can run.
            If value.Length = 5 Then
                lCP = value
            Else
                ' XmlSerializer also goes through this setter when reading an address, so a
                ' document whose codigoPostal attribute has, say, four characters fails to load
                ' with this exception as the cause.
                Throw New ArgumentException("El codigo Postal debe de ser de 5 digitos")
            End If
        End Set
    End Property
    Private lcalleSpecified As Boolean

    ''' <summary>
    ''' XmlSerializer treats a public Boolean named after another member plus "Specified" as the
    ''' switch for writing that member, so calle is written only when this getter returns True; for
    ''' example "  " gives False and the attribute is left out, while " Juarez " gives True and is
    ''' written untrimmed.
    ''' </summary>
    <XmlIgnore()> _
    Public Property calleSpecified() As Boolean
        Get
            ' IsNullOrEmpty is checked first so that Trim is never called on Nothing, which would
            ' throw.
            If String.IsNullOrEmpty(lcalle) Then
                Return False
            Else
                If lcalle.Trim = "" Then
                    Return False
                Else
                    Return True
                End If
            End If

        End Get
        Set(ByVal value As Boolean)
            lcalleSpecified = value
        End Set
    End Property

    ''' <summary>
    ''' The same blank-text rule as calleSpecified applies, and the setter body is empty, so any
    ''' value assigned here has no effect; the getter always recomputes from lNumeroExterior.
    ''' </summary>
    <XmlIgnore()> _
    Public Property noExteriorSpecified() As Boolean
        Get

            If String.IsNullOrEmpty(lNumeroExterior) Then
                Return False
            Else
                If lNumeroExterior.Trim = "" Then
                    Return False
                Else
                    Return True
                End If
            End If

        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property
    ''' <summary>
    ''' With lNumeroInterior set to Nothing, "" or " ", this returns False and no noInterior
    ''' attribute is written, rather than an empty noInterior="".
    ''' </summary>
    <XmlIgnore()> _
    Public Property noInteriorSpecified() As Boolean
        Get
            If String.IsNullOrEmpty(lNumeroInterior) Then
                Return False
            Else
                If lNumeroInterior.Trim = "" Then
                    Return False
                Else
                    Return True
                End If
            End If

        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property
    <XmlIgnore()> _
    Public Property coloniaSpecified() As Boolean
        Get
            If String.IsNullOrEmpty(lColonia) Then
                Return False
            Else
                If lColonia.Trim = "" Then
                    Return False
                Else
                    Return True
                End If
            End If

        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property
    <XmlIgnore()> _
    Public Property localidadSpecified() As Boolean
        Get
            ' This check reads through the localidad property rather than the field, which gives
            ' the same value because that getter returns the field.
            If String.IsNullOrEmpty(localidad) Then
                Return False
            Else
                If localidad.Trim = "" Then
                    Return False
                Else
                    Return True
                End If
            End If

        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property
    <XmlIgnore()> _
    Public Property referenciaSpecified() As Boolean
        Get
            ' referencia is dropped from the XML when it is blank, even though it is not part of
            ' the interface.
            If String.IsNullOrEmpty(lReferencia) Then
                Return False
            Else
                If lReferencia.Trim = "" Then
                    Return False
                Else
                    Return True
                End If
            End If

        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property
    <XmlIgnore()> _
    Public Property municipioSpecified() As Boolean
        Get
            If String.IsNullOrEmpty(lMunicipio) Then
                Return False
            Else
                If lMunicipio.Trim = "" Then
                    Return False
                Else
                    Return True
                End If
            End If
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property
    ''' <summary>
    ''' Every part of the address except pais is dropped when blank, so an address with only pais
    ''' and codigoPostal set writes only those two attributes.
    ''' </summary>
    <XmlIgnore()> _
    Public Property estadoSpecified() As Boolean
        Get
            If String.IsNullOrEmpty(lEstado) Then
                Return False
            Else
                If lEstado.Trim = "" Then
                    Return False
                Else
                    Return True
                End If
            End If
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

    <XmlIgnore()> _
    Public Property codigoPostalSpecified() As Boolean
        Get

            ' The codigoPostal setter only allows five characters, so this is False when the code
            ' was never set. It is also False for "     ", which passes the length check but trims
            ' to empty.
            If String.IsNullOrEmpty(lCP) Then
                Return False
            Else
                If lCP.Trim = "" Then
                    Return False
                Else
                    ' The code is stored as text, so a value like "01000" keeps its leading zero,
                    ' and this returns True so it is written exactly as given.
                    Return True
                End If
            End If
        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

End Class
