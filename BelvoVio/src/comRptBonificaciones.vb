''' <summary>
''' Reporte comRptBonificaciones: su diseño incrustado se llama comRptBonificaciones.rpt.
''' </summary>
Public Class comRptBonificaciones
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "comRptBonificaciones.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

End Class
