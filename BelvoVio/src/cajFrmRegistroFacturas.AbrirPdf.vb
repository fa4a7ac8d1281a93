' Opens a PDF file by passing its path to Process.Start, and rethrows any failure with a Spanish
' message wrapped around it.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Torvavan.cbr
Imports Torvavan.Pos
Imports System.IO.Ports
Imports System.Drawing.Printing
Imports SyteTia.Impresion
Imports SyteTia.BSNegocios
Imports SyteTia.BSEntidad
Imports Torvavan.cpIntegracionEMV
Imports System.Data.SqlClient
Partial Public Class cajFrmRegistroFacturas
    Inherits cnfFrmBase

#Region "Visualizar Pdf"
    Private Sub Abrirpdf(ByVal ruta As String)
        Try
            System.Diagnostics.Process.Start(ruta)
        Catch ex As Exception
            ' The original exception is kept as the inner exception, so callers still see the real
            ' cause.
            Throw New Exception("Error al tratra de abrir el documento PDF", ex)
        End Try
    End Sub

#End Region

End Class
