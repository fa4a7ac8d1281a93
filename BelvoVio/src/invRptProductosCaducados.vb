''' <summary>
''' Reporte invRptProductosCaducados: su diseño incrustado se llama invRptProductosCaducados.rpt.
''' </summary>
Public Class invRptProductosCaducados
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "invRptProductosCaducados.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

End Class
