''' <summary>
''' Reporte rptInvArticulosConMovimientos: su diseño incrustado se llama rptInvArticulosConMovimientos.rpt.
''' </summary>
Public Class rptInvArticulosConMovimientos
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "rptInvArticulosConMovimientos.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

End Class
