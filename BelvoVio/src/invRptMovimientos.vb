''' <summary>
''' Reporte invRptMovimientos: su diseño incrustado se llama invRptMovimientos.rpt.
''' </summary>
Public Class invRptMovimientos
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "invRptMovimientos.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

End Class
