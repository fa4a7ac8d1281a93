''' <summary>
''' Reporte comRptBonificacionesNCVista: su diseño incrustado se llama comRptBonificacionesNCVista.rpt.
''' </summary>
Public Class comRptBonificacionesNCVista
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "comRptBonificacionesNCVista.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

End Class
