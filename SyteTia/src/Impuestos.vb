' Holds the tax totals and the lists of transferred and withheld taxes for XmlSerializer. Each
' total is rounded to two decimals, and assigning it sets its Specified flag, which decides
' whether the attribute is written; the flags can also be set directly. Traslados and Retenciones
' can be replaced as whole arrays or grown one item at a time with AgregarTraslado and
' AgregarRetencion, which create the list on first use. The fnTotal and fnObtener methods let
' callers walk the lists by index.
Imports System.Runtime.InteropServices
Imports System.Xml.Serialization
<Xml.Serialization.XmlType()> _
<ComVisible(True)> _
<Guid("776346F7-3E53-4c4a-8493-B80D29283854")> _
Public Class Impuestos
    Implements IImpuestos


    Private lTotalImpuestosRetenidos As Decimal
    <XmlAttribute()> _
Public Property totalImpuestosTrasladados() As Decimal Implements IImpuestos.totalImpuestosTrasladados
        Get
            Return Format(lTotalImpuestosTrasladados, "##################0.00")
        End Get
        Set(ByVal value As Decimal)
            If Not IsNothing(value) Then
                especificarImpuestosTrasladados = True
                ' Rounds to two decimals, so 1234.567 becomes 1234.57. The flag is set even when
                ' the value is zero.
                lTotalImpuestosTrasladados = Format(value, "##################0.00")
            Else
                especificarImpuestosTrasladados = False

                lTotalImpuestosTrasladados = Nothing

            End If

        End Set
    End Property
    Private lTotalImpuestosTrasladados As Decimal
    <XmlAttribute()> _
    Public Property totalImpuestosRetenidos() As Decimal Implements IImpuestos.totalImpuestosRetenidos
        Get
            Return Format(lTotalImpuestosRetenidos, "##################0.00")
        End Get
        Set(ByVal value As Decimal)
            If Not IsNothing(value) Then
                especificarImpuestosRetenidos = True
                lTotalImpuestosRetenidos = Format(value, "##################0.00")
            Else

                lTotalImpuestosRetenidos = Nothing
                lTotalImpuestosRetenidos = Nothing

            End If

        End Set
    End Property

    Private especificarImpuestosRetenidos As Boolean

    <XmlIgnore()> _
    Public Property totalImpuestosRetenidosSpecified() As Boolean Implements IImpuestos.TotalImpuestosRetenidosSpecified
        Get

            Return especificarImpuestosRetenidos

        End Get
        Set(ByVal value As Boolean)
            especificarImpuestosRetenidos = value
        End Set
    End Property
    Private especificarImpuestosTrasladados As Boolean

    <XmlIgnore()> _
    Public Property TotalImpuestosTrasladadosSpecified() As Boolean Implements IImpuestos.TotalImpuestosTrasladadosSpecified
        Get
            Return especificarImpuestosTrasladados

        End Get
        Set(ByVal value As Boolean)
            especificarImpuestosTrasladados = value
        End Set
    End Property
    Private lRetenciones As List(Of Retencion)
    Public Property Retenciones() As Retencion() Implements IImpuestos.Retenciones

        Set(ByVal value As Retencion())
            ' The array is copied into a new list, and passing Nothing makes the List constructor
            ' throw.
            lRetenciones = New List(Of Retencion)(value)
        End Set
        Get
            ' The list stays Nothing until the setter or AgregarRetencion runs, and XmlSerializer
            ' then omits the element.
            If Not lRetenciones Is Nothing Then
                Return lRetenciones.ToArray

            Else
                Return Nothing
            End If
        End Get
    End Property

    Private ltraslados As List(Of Traslado)
    Public Property Traslados() As Traslado() Implements IImpuestos.Traslados

        Set(ByVal value As Traslado())
            ltraslados = New List(Of Traslado)(value)
        End Set
        Get
            If Not ltraslados Is Nothing Then
                Return ltraslados.ToArray
            Else
                Return Nothing

            End If
        End Get
    End Property

    Public Sub AgregarTraslado(ByVal traslado As Traslado)
        If ltraslados Is Nothing Then
            ltraslados = New List(Of Traslado)
        End If
        ltraslados.Add(traslado)

    End Sub
    Public Sub AgregarRetencion(ByVal retencion As Retencion)
        If lRetenciones Is Nothing Then
            lRetenciones = New List(Of Retencion)
        End If
        lRetenciones.Add(retencion)

    End Sub
    Public Function fnObtenerTraslado(ByVal index As Integer) As Traslado
        ' Any failure, including a call made before any traslado exists, surfaces with the same
        ' out-of-range message. Looping from 0 to fnTotalTraslados() - 1 keeps the index inside
        ' the list.
        Try
            Return ltraslados.Item(index)
        Catch ex As Exception
            Throw New Exception("indice fuera del intervalo")
        End Try
    End Function
    Public Function fnTotalTraslados() As Integer
        ' Returns 0 instead of failing when the list was never created.
        If ltraslados Is Nothing Then
            Return 0
        Else
            Return ltraslados.Count
        End If
    End Function
    Public Function fnTotalRetenciones() As Integer
        If lRetenciones Is Nothing Then
            Return 0
        Else
            Return lRetenciones.Count
        End If
    End Function


End Class
