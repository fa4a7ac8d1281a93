''' <summary>
''' Reporte catRptClientes: su diseño incrustado se llama catRptClientes.rpt.
''' </summary>
Public Class catRptClientes
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "catRptClientes.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

End Class
