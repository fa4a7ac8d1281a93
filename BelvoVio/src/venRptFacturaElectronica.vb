Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Reporte incrustado venRptFacturaElectronica.rpt, como los demás reportes de la aplicación.
''' </summary>
Public Class venRptFacturaElectronica
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "venRptFacturaElectronica.rpt"
        End Get
        Set(ByVal value As String)
            ' No hace nada
        End Set
    End Property

    Public Sub New()
        MyBase.New()
    End Sub

End Class
