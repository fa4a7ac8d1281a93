''' <summary>
''' Reporte invRptArticulosIncidentes: su diseño incrustado se llama invRptArticulosIncidentes.rpt.
''' </summary>
Public Class invRptArticulosIncidentes
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "invRptArticulosIncidentes.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

End Class
