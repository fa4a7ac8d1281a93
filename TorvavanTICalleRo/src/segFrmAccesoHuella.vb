''' <summary>
''' A form that shows the current time and date in upper case and, on a two-step exit timer, shows a
''' status message chosen by its Tag and then disposes itself. Load fills the clock labels and turns
''' on the wait cursor, tmrHora refreshes the clock, and tmrSalir uses the Salida counter to decide
''' between showing the status and disposing. Closing turns the wait cursor off and disposes the
''' form.
''' </summary>
Public Class segFrmAccesoHuella
    ''' <summary>
    ''' Counts exit-timer ticks: 0 means the status is not yet shown, 1 means the next tick disposes
    ''' the form.
    ''' </summary>
    Private Salida As Byte = 0
    Public Sub New()

        Try

            Me.InitializeComponent()
        Catch ex As Exception
            ' Keeps the designer failure as the inner exception.
            Throw New Exception("Error al tratar de instanciar la forma de acceso por huella dactilar.", ex)
        End Try

    End Sub
    Private Sub segFrmAccesoHuella_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            UseWaitCursor = False
            Me.Dispose()
        Catch ex1 As Exception
            MessageBox.Show(ex1.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub segFrmAccesoHuella_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.lblHora.Text = Now.ToLongTimeString.ToUpper
            Me.lblFecha.Text = Now.Date.ToLongDateString.ToUpper()


            ' The wait cursor stays on until the form closes.
            Me.UseWaitCursor = True
        Catch ex1 As Exception
            MessageBox.Show(ex1.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try


    End Sub

    Private Sub tmrSalir_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSalir.Tick
        Try
            If Salida = 0 Then
                ' If Tag is neither value, the status text is left unchanged, but the counter
                ' still advances.
                If Me.Tag = "Acceso" Then
                    lblStatus.Text = "Acceso Valido"
                ElseIf Me.Tag = "Autorización" Then
                    lblStatus.Text = "Usuario Autorizado"
                End If
                ' For example, the first tick shows the status and sets Salida to 1, and the
                ' second tick disposes the form.
                Salida = Salida + 1
            ElseIf Salida = 1 Then

                Me.Dispose()
            End If
        Catch ex1 As Exception
                MessageBox.Show(ex1.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    Private Sub tmrHora_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrHora.Tick
        Try
            Me.lblHora.Text = Now.ToLongTimeString.ToUpper
            Me.lblFecha.Text = Now.Date.ToLongDateString.ToUpper()
        Catch ex1 As Exception
                MessageBox.Show(ex1.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub
End Class
