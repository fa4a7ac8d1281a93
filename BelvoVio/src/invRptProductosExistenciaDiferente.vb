''' <summary>
''' Reporte invRptProductosExistenciaDiferente: su diseño incrustado se llama invRptProductosExistenciaDiferente.rpt.
''' </summary>
Public Class invRptProductosExistenciaDiferente
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "invRptProductosExistenciaDiferente.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

End Class
