''' <summary>
''' Holds one line item for XmlSerializer: quantity, unit, identifier, description, unit value and
''' amount are written as attributes, and the customs information as a child element. Unit value and
''' amount are rounded to four decimals both when stored and when read. The customs record lives in
''' a single field that two properties share: InformacionAduanera exposes it directly, and
''' informacionAduaneras wraps it as a zero- or one-element array for callers that expect an array.
''' cuentaPredial and infAdicional are kept in memory only and never written to the XML.
''' </summary>
<Runtime.InteropServices.Guid("F3A9D9B1-11A2-4112-A52A-596D8B44C834")> _
<Runtime.InteropServices.ComVisible(True)> _
Public Class Concepto
    Implements IConcepto

    Private lcantidad As Decimal
    <Xml.Serialization.XmlAttribute()> _
    Public Property cantidad() As Decimal Implements IConcepto.cantidad
        Get
            Return lcantidad
        End Get
        Set(ByVal value As Decimal)
            lcantidad = value
        End Set
    End Property
    Private lUnidad As String
    <Xml.Serialization.XmlAttribute()> _
    Public Property unidad() As String Implements IConcepto.unidad
        Get
            Return lUnidad
        End Get
        Set(ByVal value As String)
            lUnidad = value
        End Set
    End Property
    Private lNoIdentificacion As String
    <Xml.Serialization.XmlAttribute()> _
    Public Property noIdentificacion() As String Implements IConcepto.noIdentificacion
        Get
            Return lNoIdentificacion
        End Get
        Set(ByVal value As String)
            lNoIdentificacion = value
        End Set
    End Property
    Private lDescripcion As String
    <Xml.Serialization.XmlAttribute()> _
    Public Property descripcion() As String Implements IConcepto.descripcion
        Get
            Return lDescripcion
        End Get
        Set(ByVal value As String)
            lDescripcion = value
        End Set
    End Property
    Private lvalorUnitario As Decimal
    <Xml.Serialization.XmlAttribute()> _
    Public Property valorUnitario() As Decimal Implements IConcepto.valorUnitario
        Get
            Return Format(lvalorUnitario, "#########0.0000")
        End Get
        Set(ByVal value As Decimal)
            ' Formatting to a string and converting back to Decimal rounds to four places, so
            ' 12.345678 is stored as 12.3457. Both the formatting and the conversion back use the
            ' current culture.
            lvalorUnitario = Format(value, "#########0.0000")
        End Set
    End Property
    Private lImporte As Decimal
    <Xml.Serialization.XmlAttribute()> _
    Public Property importe() As Decimal Implements IConcepto.importe
        Get
            Return Format(lImporte, "#########0.0000")
        End Get
        Set(ByVal value As Decimal)
            ' Uses the same four-place rounding as valorUnitario. The class stores the amount as
            ' given and does not derive it from cantidad and valorUnitario.
            lImporte = Format(value, "#########0.0000")
        End Set
    End Property
    Private lInfoAduanera As InfoAduanera
    ''' <summary>
    ''' Without XmlAttribute, the customs record is written as a nested element, and it is left out
    ''' when the field is Nothing.
    ''' </summary>
    Public Property InformacionAduanera() As InfoAduanera Implements IConcepto.InformacionAduanera
        Get
            Return lInfoAduanera
        End Get
        Set(ByVal value As InfoAduanera)
            lInfoAduanera = value
        End Set
    End Property

    ''' <summary>
    ''' Vista en arreglo de la misma informacion aduanera; el xml la escribe una sola vez.
    ''' </summary>
    <Xml.Serialization.XmlIgnore()> _
    Public Property informacionAduaneras() As InfoAduanera() Implements IConcepto.informacionAduaneras
        Get
            If lInfoAduanera Is Nothing Then Return New InfoAduanera() {}
            Return New InfoAduanera() {lInfoAduanera}
        End Get
        Set(ByVal value As InfoAduanera())
            ' Only the first element is kept, so assigning three records leaves one and reading
            ' back gives a one-element array. Nothing or an empty array clears the record.
            If value Is Nothing OrElse value.Length = 0 Then lInfoAduanera = Nothing Else lInfoAduanera = value(0)
        End Set
    End Property
    Private lCuentaPredial As String
    <Xml.Serialization.XmlIgnore()> _
    Public Property cuentaPredial() As String Implements IConcepto.cuentaPredial
        Get
            Return lCuentaPredial
        End Get
        Set(ByVal value As String)
            lCuentaPredial = value
        End Set
    End Property
    Private lInfAdicional As String
    <Xml.Serialization.XmlIgnore()> _
    Public Property infAdicional() As String Implements IConcepto.infAdicional
        Get
            Return lInfAdicional
        End Get
        Set(ByVal value As String)
            lInfAdicional = value
        End Set
    End Property

    Private lespecificaUnidad As Boolean
End Class
