' Shows a dialog in which a second user enters credentials to authorize one operation, identified
' by a module, authorization and operation code. The constructor stores these codes, the
' application id and a UsuarioLogueado object. Pressing Enter in the password box calls Loguear on
' that object, then Derecho_Operacion. Only a DerPermi result sets its UsuarioAutorizado flag and
' closes the form. A failed login or a lack of rights adds one to a counter, and once the counter
' reaches the limit the next Enter closes the form without touching the flag.
#Region "Namespaces."

Imports System.Windows.Forms
Imports Torvavan.ConexionSQL.Conexion
Imports Torvavan.TI.CalleRo.segClaseBase

#End Region

Public Class segFrmAutorizacion
#Region "Variables."

    Private lConexion As Torvavan.ConexionSQL.Conexion
    ''' <summary>
    ''' Target of the Loguear and Derecho_Operacion calls. Its UsuarioAutorizado flag is the only
    ''' place this form records a successful authorization.
    ''' </summary>
    Private lSegUsuarioAutorizo As UsuarioLogueado

    Private lModuloAutorizacion As String
    Private lAutorizacion As String
    Private lOperacion As String
    Private lAplicacion As Integer
    ''' <summary>
    ''' Counts failed attempts, whether from a rejected login or from a user without the right. It
    ''' is never reset while the form is open.
    ''' </summary>
    Private lIntentos As Byte = 0
    ''' <summary>
    ''' Comes from the constructor and defaults to 3. With 3, three failures raise lIntentos to 3,
    ''' and the fourth Enter shows the limit message and closes the form.
    ''' </summary>
    Private lMaxIntentos As Byte = 0
    Private lPass As String = ""

#End Region

#Region "Eventos."

    ''' <summary>
    ''' InitializeComponent has to run before the caption is extended, so the designer's title is
    ''' already set when the authorization code is appended. Any failure is rethrown wrapped with a
    ''' Spanish message.
    ''' </summary>
    Public Sub New(ByRef cn As Torvavan.ConexionSQL.Conexion, _
                    ByVal ModuloAutorizacion As String, _
                    ByVal Autorizacion As String, _
                    ByVal Operacion As String, _
                    ByRef SegUsuarioAutorizo As UsuarioLogueado, _
                    ByVal IDAplicacion As Integer, _
                    ByVal Pass As String, _
     Optional ByVal nMaxNumeroIntentos As Byte = 3)
        MyBase.New()

        Try

            InitializeComponent()

            lConexion = cn
            lSegUsuarioAutorizo = SegUsuarioAutorizo
            lModuloAutorizacion = ModuloAutorizacion
            lAutorizacion = Autorizacion
            lOperacion = Operacion
            lAplicacion = IDAplicacion

            Me.Text = Me.Text & Autorizacion
            lMaxIntentos = nMaxNumeroIntentos

            lPass = Pass

        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar la forma de autorizaciones.", ex)
        End Try
    End Sub

    Private Sub segFrmAccesoSistema_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Disposes the form as part of closing, so every path that calls Me.Close also
            ' releases it.
            Me.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub

    Private Sub segFrmAccesoSistema_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape offers cancellation only while the user box is active. In the password box,
            ' Escape just moves focus back here, so cancelling from there takes two presses.
            If e.KeyCode = Keys.Escape And Me.ActiveControl.Name = txtUsuario.Name Then
                If MessageBox.Show("¿Desea cancelar la autorización?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub

    Private Sub segFrmAccesoSistema_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub

    Private Sub txtUsuario_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUsuario.GotFocus
        Try
            txtUsuario.SelectAll()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub

    Private Sub txtUsuario_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtUsuario.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                txtPassword.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub

    ''' <summary>
    ''' Returns focus to the user box whenever it is left empty. This keeps the user from moving on
    ''' until a name is typed.
    ''' </summary>
    Private Sub txtUsuario_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUsuario.Leave
        Try
            If txtUsuario.Text.Trim().Length = 0 Then
                MessageBox.Show("Proporcione un usuario.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtUsuario.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub

    Private Sub txtPassword_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPassword.GotFocus
        Try
            txtPassword.SelectAll()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub

    Private Sub txtPassword_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPassword.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' An empty password is rejected before any attempt is made, so it does not count
                ' toward the limit.
                If txtPassword.Text.Trim().Length = 0 Then
                    MessageBox.Show("Proporcione el password del usuario.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If

                ' The limit is checked before the login rather than after it. A user therefore
                ' gets exactly lMaxIntentos tries, and the closing message appears on the Enter
                ' after the last failure.
                If lIntentos < lMaxIntentos Then
                    If lSegUsuarioAutorizo.Loguear(txtUsuario.Text.Trim(), txtPassword.Text.Trim(), lAplicacion) Then
                        If lSegUsuarioAutorizo.Derecho_Operacion(lModuloAutorizacion, lAutorizacion, lOperacion, True, True) = segClaseBase.Derecho.DerPermi Then
                            ' The only success path. The flag is set before closing, so it is
                            ' already in place once the form is gone.
                            lSegUsuarioAutorizo.UsuarioAutorizado = True
                            Me.Close()
                        Else
                            MessageBox.Show("Este usuario no tiene permiso para permitir esta autorización.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            lIntentos += 1
                            txtUsuario.Text = ""
                            txtPassword.Text = ""
                            txtUsuario.Focus()
                        End If
                    Else
                        ' A rejected login is handled like a missing right, apart from having no
                        ' message here. Both fields are cleared so the next try starts at the user
                        ' name.
                        lIntentos += 1
                        txtUsuario.Text = ""
                        txtPassword.Text = ""
                        txtUsuario.Focus()
                    End If
                Else
                    MessageBox.Show("Se ha llegado al numero maximo de intentos, se cerrara la ventana de autorización.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                End If
            ElseIf e.KeyCode = Keys.Escape Then
                txtUsuario.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub

#End Region

End Class
