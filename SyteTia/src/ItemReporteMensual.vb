' Holds one row of a monthly report: issuer RFC, series and folio, approval number and year, issue
' date, total, VAT, status, document type and customs data. Each property stores its value as
' given, except AñoAprobacion and TipoComprobante. Their backing fields have a different type, so
' values convert on each read and write.
Imports System.Runtime.InteropServices
<ComVisible(True), Guid("B690C370-D376-459e-849A-ED12F7721EDB")> _
Public Class ItemReporteMensual
    Implements IItemReporteMensual
    Private rfcValue As String
    Private SerieValue As String
    ''' <summary>
    ''' Because the folio is an Integer, it is held as a number and cannot keep leading zeros.
    ''' </summary>
    Private folioValue As Integer
    Private NoAprobacionValue As String
    Private añoAprobacionValue As String
    Private FechaExpedicionValue As Date
    Private TotalValue As Decimal
    Private IVAValue As Decimal
    ''' <summary>
    ''' Despite its name, this is the backing field for Estatus and holds whatever status text is
    ''' assigned, not a flag.
    ''' </summary>
    Private Cancelado As String
    ''' <summary>
    ''' A Char sits behind the String TipoComprobante property, so only the first character of an
    ''' assigned string is kept: assigning "ingreso" and reading back gives "i".
    ''' </summary>
    Private tipoComprobanteValue As Char
    Private pedimentoValue As String
    Private fechaPedimentoValue As String
    Private aduanaValue As String

    Public Property RFC() As String Implements IItemReporteMensual.RFC
        Get
            Return rfcValue
        End Get
        Set(ByVal value As String)
            rfcValue = value
        End Set
    End Property

    Public Property Serie() As String Implements IItemReporteMensual.Serie
        Get
            Return SerieValue
        End Get
        Set(ByVal value As String)
            SerieValue = value
        End Set
    End Property

    Public Property Folio() As Integer Implements IItemReporteMensual.Folio
        Get
            Return folioValue
        End Get
        Set(ByVal value As Integer)
            folioValue = value
        End Set
    End Property

    Public Property NoAprobacion() As String Implements IItemReporteMensual.NoAprobacion
        Get
            Return NoAprobacionValue
        End Get
        Set(ByVal value As String)
            NoAprobacionValue = value
        End Set
    End Property
    Public Property FechaExpedicion() As Date Implements IItemReporteMensual.FechaExpedicion
        Get
            Return FechaExpedicionValue
        End Get
        Set(ByVal value As Date)
            FechaExpedicionValue = value
        End Set
    End Property

    Public Property Total() As Decimal Implements IItemReporteMensual.Total
        Get
            Return TotalValue
        End Get
        Set(ByVal value As Decimal)
            TotalValue = value
        End Set
    End Property

    ''' <summary>
    ''' Exposed as Long but stored in a String field, so values round-trip through text, and before
    ''' any assignment the Nothing string converts to 0. It is not part of the interface, so callers
    ''' working through IItemReporteMensual cannot reach it.
    ''' </summary>
    Public Property AñoAprobacion() As Long
        Get
            Return añoAprobacionValue
        End Get
        Set(ByVal value As Long)
            añoAprobacionValue = value
        End Set
    End Property
    Public Property IVA() As Decimal Implements IItemReporteMensual.IVA
        Get
            Return IVAValue
        End Get
        Set(ByVal value As Decimal)
            IVAValue = value
        End Set
    End Property

    Public Property Estatus() As String Implements IItemReporteMensual.Estatus
        Get
            Return Cancelado
        End Get
        Set(ByVal value As String)
            Cancelado = value
        End Set
    End Property
    Public Property TipoComprobante() As String Implements IItemReporteMensual.TipoComprobante
        Get
            Return tipoComprobanteValue
        End Get
        Set(ByVal value As String)
            tipoComprobanteValue = value
        End Set
    End Property
    ''' <summary>
    ''' Pedimento and FechaPedimento have no access modifier, which in Visual Basic makes them
    ''' Public. FechaPedimento is plain text, unlike the Date-typed FechaExpedicion, so no format is
    ''' enforced.
    ''' </summary>
    Property Pedimento As String Implements IItemReporteMensual.Pedimento
        Get
            Return pedimentoValue
        End Get
        Set(ByVal value As String)
            pedimentoValue = value
        End Set
    End Property

    Property FechaPedimento As String Implements IItemReporteMensual.FechaPedimento
        Get
            Return fechaPedimentoValue
        End Get
        Set(ByVal value As String)
            fechaPedimentoValue = value
        End Set
    End Property

    Public Property Aduana As String Implements IItemReporteMensual.Aduana
        Get
            Return aduanaValue
        End Get
        Set(ByVal value As String)
            aduanaValue = value
        End Set
    End Property
End Class
