' Runs the "No Más Tickets" panels on the main MDI form: a sales panel takes a customer email, a
' postal code and a print option, and a returns panel takes an email and a print option. Pressing
' Enter in a text box moves focus along toward that panel's accept button, and both accept buttons
' pass the lFolioTicket and lTipoTicket fields to enviarNMT. cerrarNMT clears and hides the panel
' that is open.
Imports System.Windows.Forms
Imports System.Management
Imports ProyectoBase.Funciones

Partial Public Class mdiFrmMenu
    Inherits Form

#Region "Declaraciones"

#End Region

#Region "Funciones y Subrutinas"
#Region "Procesar No Mas Tickets"
    ''' <summary>
    ''' Checks the sales panel first, so if both panels are visible only the sales panel is reset
    ''' and hidden. Returns True on success and rethrows any failure wrapped with a Spanish message.
    ''' </summary>
    Private Function cerrarNMT() As Boolean
        Try
            If pnlNoMasTickets.Visible = True Then
                txtNMTCorreoCliente.Text = ""
                txtNMTCodigoPostal.Text = ""
                chkNMTImprimirTicket.Checked = False
                pnlNoMasTickets.Visible = False
            ElseIf pnlNMTDevoluciones.Visible = True Then
                txtNMTCorreoClienteDevoluciones.Text = ""
                chkNMTImprimirTicketDevoluciones.Checked = False
                pnlNMTDevoluciones.Visible = False
            End If
            Return True
        Catch ex As Exception
            Throw New Exception("Error al cerrar la ventana de No Más Tickets", ex)
        End Try
    End Function

    Private Sub btnNMTAceptar_Click(sender As Object, e As EventArgs) Handles btnNMTAceptar.Click
        Try
            ' A blank or whitespace-only postal code, such as "  ", becomes "0" so enviarNMT
            ' always gets a non-empty postal code.
            If txtNMTCodigoPostal.Text.Trim.Length = 0 Then
                txtNMTCodigoPostal.Text = "0"
            End If


            enviarNMT(lFolioTicket, lTipoTicket)
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub btnNMTAceptarDevoluciones_Click(sender As Object, e As EventArgs) Handles btnNMTAceptarDevoluciones.Click
        Try
            ' No postal code default here because the returns panel has no postal code box.
            enviarNMT(lFolioTicket, lTipoTicket)
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub txtNMTCorreoClienteDevoluciones_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNMTCorreoClienteDevoluciones.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                btnNMTAceptarDevoluciones.Focus()
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub txtNMTCorreoCliente_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNMTCorreoCliente.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Enter only moves focus and does not click. Email goes to postal code, then
                ' postal code goes to the accept button.
                txtNMTCodigoPostal.Focus()
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub txtNMTCodigoPostal_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNMTCodigoPostal.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                btnNMTAceptar.Focus()
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

#End Region

#End Region

#Region "Delegados"
    Private Delegate Sub mensajeLicenciasFull(ByVal mensaje As String)
    Private Delegate Sub msjlistbox(ByVal mensaje As String)
#End Region

#Region "Enumeraciones"
    Private Enum uTipoAccionServicio
        Iniciar = 1
        Detener = 2
        Pausar = 3
        Reiniciar = 4
    End Enum
#End Region

End Class
