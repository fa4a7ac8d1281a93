' Holds the issuer as Emisor does, plus a list of tax regimes. The constructor creates the regime
' list, the issuing location and the fiscal address, so a new object can be filled without null
' checks. Regimes are added one at a time with agregarRegimenFiscal or replaced as a whole through
' the RegimenFiscal array.
Imports System.Xml.Serialization
Public Class Emisor2012
    Implements IEmisor2012

    Private lrfc As String
    <XmlAttribute()> _
    Public Property rfc() As String Implements IEmisor2012.rfc
        Get
            Return lrfc
        End Get
        Set(ByVal value As String)
            lrfc = value
        End Set
    End Property
    Private lNombreEmisor As String
    <XmlAttribute()> _
    Public Property nombre() As String Implements IEmisor2012.nombre
        Get
            Return lNombreEmisor
        End Get
        Set(ByVal value As String)
            lNombreEmisor = value
        End Set
    End Property
    Dim lDomicilioEmisor As DomicilioFiscal
    Public Property DomicilioFiscal() As DomicilioFiscal Implements IEmisor2012.DomicilioFiscal
        Get
            Return lDomicilioEmisor
        End Get
        Set(ByVal value As DomicilioFiscal)
            lDomicilioEmisor = value
        End Set
    End Property
    Private lExpedidoEn As ExpedidoEn
    Public Property ExpedidoEn() As ExpedidoEn Implements IEmisor2012.ExpedidoEn
        Get
            Return lExpedidoEn
        End Get
        Set(ByVal value As ExpedidoEn)
            lExpedidoEn = value
        End Set
    End Property


    Private lRegimenFiscal As List(Of RegimenFiscal)
    ''' <summary>
    ''' XmlElement makes each regime a repeated RegimenFiscal element directly under the issuer,
    ''' with no wrapper element.
    ''' </summary>
    <XmlElement("RegimenFiscal")> _
    Public Property RegimenFiscal() As RegimenFiscal() Implements IEmisor2012.RegimenFiscal

        Set(ByVal value As RegimenFiscal())
            ' Nothing is ignored and the current list is kept. Otherwise the array is copied into
            ' a new list, and the getter returns a fresh array, so editing either array does not
            ' change the stored list.
            If Not value Is Nothing Then
                lRegimenFiscal = New List(Of RegimenFiscal)(value)

            End If

        End Set
        Get
            Return lRegimenFiscal.ToArray
        End Get
    End Property
    Public Sub agregarRegimenFiscal(ByVal regimen As RegimenFiscal) Implements IEmisor2012.agregarRegimenFiscal

        lRegimenFiscal.Add(regimen)

    End Sub
    Public Function obtenerRegimenFiscal(ByVal index As Integer) As RegimenFiscal Implements IEmisor2012.obtenerRegimenFiscal
        Try

            ' An empty list returns Nothing for any index. When there are entries, an out-of-range
            ' index, say 5 with two regimes, is rethrown as a plain Exception that drops the
            ' original.
            If lRegimenFiscal.Count > 0 Then
                If Not IsNothing(lRegimenFiscal.Item(index)) Then
                    Return lRegimenFiscal.Item(index)
                Else
                    Return Nothing
                End If

            Else
                Return Nothing
            End If
        Catch ex As Exception
            Throw New Exception("error al tratar de obtener el regimenFiscal")

        End Try
    End Function
    Public Sub New()
        lRegimenFiscal = New List(Of RegimenFiscal)
        ExpedidoEn = New ExpedidoEn()
        DomicilioFiscal = New DomicilioFiscal()
    End Sub
End Class
