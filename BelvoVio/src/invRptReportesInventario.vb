''' <summary>
''' Reporte invRptReportesInventario: su diseño incrustado se llama invRptReportesInventario.rpt.
''' </summary>
Public Class invRptReportesInventario
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "invRptReportesInventario.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

End Class
