''' <summary>
''' Reporte rptProductosIncidentes: su diseño incrustado se llama rptProductosIncidentes.rpt.
''' </summary>
Public Class rptProductosIncidentes
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "rptProductosIncidentes.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

End Class
