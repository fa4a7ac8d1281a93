''' <summary>
''' Reporte comRptComprasVista: su diseño incrustado se llama comRptComprasVista.rpt.
''' </summary>
Public Class comRptComprasVista
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "comRptComprasVista.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

End Class
