''' <summary>
''' Reporte segRptUsuarios: su diseño incrustado se llama segRptUsuarios.rpt.
''' </summary>
Public Class segRptUsuarios
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "segRptUsuarios.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

End Class
