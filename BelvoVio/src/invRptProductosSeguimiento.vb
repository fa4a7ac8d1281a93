''' <summary>
''' Reporte invRptProductosSeguimiento: su diseño incrustado se llama invRptProductosSeguimiento.rpt.
''' </summary>
Public Class invRptProductosSeguimiento
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "invRptProductosSeguimiento.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

End Class
