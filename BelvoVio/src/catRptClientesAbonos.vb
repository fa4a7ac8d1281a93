''' <summary>
''' Reporte catRptClientesAbonos: su diseño incrustado se llama catRptClientesAbonos.rpt.
''' </summary>
Public Class catRptClientesAbonos
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "catRptClientesAbonos.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

End Class
