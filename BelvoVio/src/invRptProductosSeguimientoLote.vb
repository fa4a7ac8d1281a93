''' <summary>
''' Reporte invRptProductosSeguimientoLote: su diseño incrustado se llama invRptProductosSeguimientoLote.rpt.
''' </summary>
Public Class invRptProductosSeguimientoLote
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "invRptProductosSeguimientoLote.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

End Class
