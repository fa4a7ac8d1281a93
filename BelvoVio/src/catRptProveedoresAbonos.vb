''' <summary>
''' Reporte catRptProveedoresAbonos: su diseño incrustado se llama catRptProveedoresAbonos.rpt.
''' </summary>
Public Class catRptProveedoresAbonos
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "catRptProveedoresAbonos.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

End Class
