''' <summary>
''' Reporte catRptProveedores: su diseño incrustado se llama catRptProveedores.rpt.
''' </summary>
Public Class catRptProveedores
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "catRptProveedores.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

End Class
