''' <summary>
''' Reporte rptConsultaSaldoProveedores: su diseño incrustado se llama rptConsultaSaldoProveedores.rpt.
''' </summary>
Public Class rptConsultaSaldoProveedores
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "rptConsultaSaldoProveedores.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

End Class
