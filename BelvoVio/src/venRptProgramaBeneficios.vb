Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Reporte incrustado venRptProgramaBeneficios.rpt, como los demás reportes de la aplicación.
''' </summary>
Public Class venRptProgramaBeneficios
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "venRptProgramaBeneficios.rpt"
        End Get
        Set(ByVal value As String)
            ' No hace nada
        End Set
    End Property

    Public Sub New()
        MyBase.New()
    End Sub

End Class
