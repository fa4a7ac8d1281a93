' Resets a fingerprint registration screen to its starting state when the form loads and when the
' restart button is clicked. Both paths call Nuevo and show any error in a message box with the
' full exception text. When the form closes, it is disposed even if the closing handler fails.
Imports Torvavan.ConexionSQL

Friend Class segFrmRegistroHuellaDactilar

    Private huellaRegistrada As Boolean = False
    Private huellaValidada As Boolean = False
    Private templateActual() As Byte
    Private tamañoTemplate As Integer
    Private frmCatalogoUsuarios As segFrmCatalogoUsuariosRoles
    Private lConexionSQL As Conexion


#Region "Metodos protegidos y privados"
    ''' <summary>
    ''' Clears all four capture images and their warning icons and resets both flags. Only the first
    ''' capture box stays enabled, so capture starts from the first box. Any failure is rethrown
    ''' with the original exception as the inner exception.
    ''' </summary>
    Protected Friend Sub Nuevo()
        Try
            Me.picHuella1.Image = Nothing
            Me.picHuella2.Image = Nothing
            Me.picHuella3.Image = Nothing
            Me.picHuella4.Image = Nothing

            Me.picHuella1.Enabled = True
            Me.picHuella2.Enabled = False
            Me.picHuella3.Enabled = False
            Me.picHuella4.Enabled = False

            Me.picImagenAviso1.Image = Nothing
            Me.picImagenAviso2.Image = Nothing
            Me.picImagenAviso3.Image = Nothing
            Me.picImagenAviso4.Image = Nothing

            huellaRegistrada = False
            huellaValidada = False

        Catch ex As Exception
            Throw New Exception("Error al tratar de inicializar la pantalla de registro de huella dactilar.", ex)
        End Try
    End Sub

#End Region


    ''' <summary>
    ''' The Finally block disposes the form whether or not the Try body throws.
    ''' </summary>
    Private Sub segFrmRegistroHuellaDactilar_FormClosing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            If huellaRegistrada = True Then
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Stop)
        Finally
            Me.Dispose()
        End Try
    End Sub

    Private Sub segFrmRegistroHuellaDactilar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Nuevo()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub

    ''' <summary>
    ''' Restarting calls Nuevo, so it gives the same state as a freshly loaded form.
    ''' </summary>
    Private Sub btnInicializaRegistro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInicializaRegistro.Click
        Try
            Me.Nuevo()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub
End Class
