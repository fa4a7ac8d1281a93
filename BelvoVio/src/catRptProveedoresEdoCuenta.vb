''' <summary>
''' Reporte catRptProveedoresEdoCuenta: su diseño incrustado se llama catRptProveedoresEdoCuenta.rpt.
''' </summary>
Public Class catRptProveedoresEdoCuenta
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "catRptProveedoresEdoCuenta.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

End Class
