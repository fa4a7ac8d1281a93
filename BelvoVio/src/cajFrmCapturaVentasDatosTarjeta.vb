Public Class cajFrmCapturaVentasDatosTarjeta
    ''' <summary>
    ''' Muestra la vista donde se registraran los datos de la tarjeta de credito y/o debito que se Registraran.
    ''' </summary>
    ''' <param name="importe">Monto de venta a la cual se hara el pago con la tarjeta.</param>
    ''' <returns>Numero de CVV</returns>
    Public Overloads Function ShowDialog(ByVal importe As Double) As Integer
        Try
            ' For example, 1234.5 shows as "$ 1,234.50".
            lblMontoAPagarLDI.Text = "$ " & Format(importe, "###,###,##0.00")
            ' Blocks until the KeyDown handler closes the form.
            MyBase.ShowDialog()
            Return txtCodigoSeguridadTarjeta.Value
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function

#Region "Controles"

    Private Sub txtCodigoSeguridadTarjeta_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoSeguridadTarjeta.KeyDown
        Try
            Select Case e.KeyCode
                Case System.Windows.Forms.Keys.Enter
                    ' Enter closes the form only when exactly three characters are typed;
                    ' otherwise the dialog stays open.
                    If txtCodigoSeguridadTarjeta.Text.Length = 3 Then
                        Me.Close()
                    End If

                Case System.Windows.Forms.Keys.Escape
                    ' Zero is the cancel result the caller receives from ShowDialog.
                    txtCodigoSeguridadTarjeta.Value = 0
                    Me.Close()
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region
End Class
