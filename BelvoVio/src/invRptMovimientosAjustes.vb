''' <summary>
''' Reporte invRptMovimientosAjustes: su diseño incrustado se llama invRptMovimientosAjustes.rpt.
''' </summary>
Public Class invRptMovimientosAjustes
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "invRptMovimientosAjustes.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

End Class
