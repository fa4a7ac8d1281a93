''' <summary>
''' Reporte comRptBonificacionNC: su diseño incrustado se llama comRptBonificacionNC.rpt.
''' </summary>
Public Class comRptBonificacionNC
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "comRptBonificacionNC.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

End Class
