''' <summary>
''' Reporte invRptMovimientoIndividual: su diseño incrustado se llama invRptMovimientoIndividual.rpt.
''' </summary>
Public Class invRptMovimientoIndividual
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "invRptMovimientoIndividual.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

End Class
