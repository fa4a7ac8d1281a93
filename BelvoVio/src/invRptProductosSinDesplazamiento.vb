''' <summary>
''' Reporte invRptProductosSinDesplazamiento: su diseño incrustado se llama invRptProductosSinDesplazamiento.rpt.
''' </summary>
Public Class invRptProductosSinDesplazamiento
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "invRptProductosSinDesplazamiento.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

End Class
