' Lets the logged-in user change their own password. The constructor shows the user's login.
' Guardar runs ValidaDatosGuardar first and writes the new password only if it returns True. The
' write goes through the logged-in user object inside a transaction on the shared connection, and
' the form is then cleared with Limpiar. Enter and Escape move focus between fields like Tab and
' Shift+Tab.
Imports Torvavan.ConexionSQL

''' -----------------------------------------------------------------------------
''' <summary>
'''     Forma para el cambio de contraseña del usuario logueado
''' </summary>
''' -----------------------------------------------------------------------------
Public Class segFrmCambioContraseña
    Inherits segFrmBase


#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Passes the connection and logged-in user to the base form. It then fills the read-only login
    ''' box from that user, so the form needs the user object to show who is changing the password.
    ''' </summary>
    Public Sub New(ByVal cn As ConexionSQL.Conexion, ByVal UsrLogueado As UsuarioLogueado, ByVal sPass As String)
        MyBase.New(cn, UsrLogueado)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Try
            ' With no logged-in user the login box stays empty instead of failing.
            If Not Me.lSegUsuarioLogueado Is Nothing Then
                Me.txtLogIn.Value = Me.lSegUsuarioLogueado.LogIn
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar la forma de cambio de ontraseña.", ex)
        End Try
    End Sub
#End Region


#Region " Metodos Personalizados "
    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure, which shows a message, puts focus
    ''' on the field at fault and returns False. For example, current "a1", new "b2" and
    ''' confirmation "b3" pass the first five checks and fail the last one.
    ''' </summary>
    Private Function ValidaDatosGuardar() As Boolean
        Try
            ' A field holding only spaces counts as empty.
            If Me.txtPassword.Text.Trim.Length = 0 Then
                MessageBox.Show("Proporcione el password actual del usuario.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.txtPassword.Focus()
                Return False
            End If

            If Me.txtPasswordNuevo.Text.Trim.Length = 0 Then
                MessageBox.Show("Proporcione el nuevo password.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.txtPasswordNuevo.Focus()
                Return False
            End If

            If Me.txtPasswordConfirmar.Text.Trim.Length = 0 Then
                MessageBox.Show("Proporcione la confirmación del nuevo password.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.txtPasswordConfirmar.Focus()
                Return False
            End If

            ' Checks the typed current password against the one held by the logged-in user object;
            ' no database lookup happens here.
            If Me.txtPassword.Value <> Me.lSegUsuarioLogueado.Password Then
                MessageBox.Show("El password capturado no corresponde con el del usuario logueado.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.txtPassword.Focus()
                Return False
            End If

            If Me.txtPassword.Value = Me.txtPasswordNuevo.Text Then
                MessageBox.Show("El password nuevo es igual al password actual.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.txtPasswordNuevo.Focus()
                Return False
            End If

            If Me.txtPasswordNuevo.Value <> Me.txtPasswordConfirmar.Value Then
                MessageBox.Show("El nuevo password y la confirmación no concuerdan.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.txtPasswordNuevo.Focus()
                Return False
            End If

            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de validar la información de la pantalla de captura", ex)
        End Try
    End Function
#End Region

#Region " Metodos Implementados "
    ''' <summary>
    ''' Returns False without touching the database when validation fails. It returns True only
    ''' after the commit.
    ''' </summary>
    Public Function Guardar() As Boolean
        Try
            Dim lbHecho As Boolean = False

            If Me.ValidaDatosGuardar Then
                Me.lConexionSQL.BeginTran()
                ' The update must run between BeginTran and CommitTran so the catch below can undo
                ' it.
                Me.lSegUsuarioLogueado.GuardarPassworNuevo(Me.txtPasswordNuevo.Text, False)
                Me.lConexionSQL.CommitTran()
                lbHecho = True
                MessageBox.Show("Se guardo satisfactoriamente", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Clearing after a save means a second click fails validation on the empty current
                ' password field.
                Me.Limpiar()
            End If
            Return lbHecho
        Catch ex As Exception
            ' Any error rolls back the transaction and is rethrown wrapped, so the caller sees the
            ' failure.
            Me.lConexionSQL.RollbackTran()
            Throw New Exception("Error al intentar guardar los usuarios/roles asignados.", ex)
        End Try
    End Function


    ''' <summary>
    ''' Empties the three password boxes but keeps the login shown, then returns focus to the login
    ''' box.
    ''' </summary>
    Public Sub Limpiar()
        Try
            Me.txtPassword.Text = ""
            Me.txtPasswordNuevo.Text = ""
            Me.txtPasswordConfirmar.Text = ""
            Me.txtLogIn.Focus()
        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar los datos.", ex)
        End Try
    End Sub

    Public Sub Nuevo()

    End Sub

    Public Sub Cancelar()

    End Sub

    Public Sub Eliminar()

    End Sub

    Public Sub Buscar()

    End Sub

    Public Sub Imprimir()

    End Sub

#End Region

    ''' <summary>
    ''' Errors are shown in a message box and not rethrown, so a key press never ends the form.
    ''' </summary>
    Private Sub segFrmCambioContraseña_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Me.ProcessTabKey(True)
            Else
                If e.KeyCode = Keys.Escape Then
                    Me.ProcessTabKey(False)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
