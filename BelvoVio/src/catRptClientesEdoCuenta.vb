''' <summary>
''' Reporte catRptClientesEdoCuenta: su diseño incrustado se llama catRptClientesEdoCuenta.rpt.
''' </summary>
Public Class catRptClientesEdoCuenta
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "catRptClientesEdoCuenta.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

End Class
