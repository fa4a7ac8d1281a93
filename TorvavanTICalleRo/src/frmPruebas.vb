''' <summary>
''' Test form whose second button creates a Torvavan.TI.CalleRo.ArchivoCifrado for a fixed-path
''' location, calls leerArchivo and only then reads ServidorActual and BDActual to show them in a
''' message box. Any exception raised along that sequence is caught and shown in full through
''' ex.ToString instead of being propagated.
''' </summary>
Public Class frmPruebas
    Dim mcConexion As Torvavan.ConexionSQL.Conexion

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try

        Catch ex As Exception
            MessageBox.Show("err" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try

            Dim clsArchCifrado As New Torvavan.TI.CalleRo.ArchivoCifrado(ArchivoCifrado.UbicacionArchivosConexion.UAC_RutaFija, "c:\seg", "torvavan")
            clsArchCifrado.leerArchivo()
            MessageBox.Show("Server: " & clsArchCifrado.ServidorActual & "BD: " & clsArchCifrado.BDActual)

        Catch ex As Exception
            MessageBox.Show("err" & vbCrLf & ex.ToString)
        End Try
    End Sub


End Class
