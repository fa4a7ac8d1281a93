''' <summary>
''' Reporte rptProductos: su diseño incrustado se llama rptProductos.rpt.
''' </summary>
Public Class rptProductos
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "rptProductos.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

End Class
