''' <summary>
''' A login dialog that collects a user name and password, checks them through a shared
''' UsuarioLogueado object for one application ID, and closes on success, on giving up, or after too
''' many failures. The constructor keeps the caller's login object, the application ID and the
''' attempt limit. The text boxes' key handlers then drive the flow: Enter in the user box moves
''' focus to the password box, and Enter there validates the input and calls Loguear. The caller
''' learns the outcome by reading the same UsuarioLogueado object after the form closes. Failures
''' are counted across Enter presses for the life of one form instance.
''' </summary>
Public Class segFrmAccesoSistema

    Private lConexion As Torvavan.ConexionSQL.Conexion
    Private lSegUsuarioLoguear As UsuarioLogueado
    Private lAplicacion As Integer
    ''' <summary>
    ''' Counts failed Loguear calls and is checked against lMaxIntentos before each new attempt; it
    ''' is never reset within the form.
    ''' </summary>
    Private lIntentos As Byte = 0
    ''' <summary>
    ''' Replaced by the constructor argument. If 0 is passed, the first Enter in the password box
    ''' shows the limit message and closes without ever calling Loguear.
    ''' </summary>
    Private lMaxIntentos As Byte = 0
    Private lPass As String = ""

    Public Sub New(ByRef cn As Torvavan.ConexionSQL.Conexion, ByRef SegUsuarioLoguear As UsuarioLogueado, ByVal IDAplicacion As Integer, ByVal Pass As String, Optional ByVal nMaxNumeroIntentos As Byte = 3)

        'Se inicializan los componentes de la forma
        MyBase.New()

        Try

            InitializeComponent()

            'Inizalizar valores para la pantalla
            txtUsuario.Text = ""
            txtPassword.Text = ""

            lConexion = cn

            'Puntero para el manejo del usuario loguado
            lSegUsuarioLoguear = SegUsuarioLoguear

            'Aplicacion que se esta logueando
            lAplicacion = IDAplicacion

            'Maximo numero de intentos fallidos
            lMaxIntentos = nMaxNumeroIntentos
            lPass = Pass
        Catch ex As Exception
            ' Any failure while building the controls or storing the arguments reaches the caller
            ' as this message, with the original exception kept as the inner exception.
            Throw New Exception("Error al instanciar la forma de acceso al sistema.", ex)
        End Try

    End Sub

    Private Sub segFrmAccesoSistema_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try
            Me.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub segFrmAccesoSistema_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            ' Only Escape pressed while the user box is active offers to exit; in the password
            ' box, Escape instead sends focus back to the user box.
            If e.KeyCode = Keys.Escape And Me.ActiveControl.Name = txtUsuario.Name Then

                ' Button2 (No) is the default, so pressing Enter by accident on the prompt keeps
                ' the form open.
                If MessageBox.Show("¿Desea salir del sistema?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    Me.Close()
                End If

            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub segFrmAccesoSistema_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#Region "Control del usuario"

    Private Sub txtUsuario_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUsuario.GotFocus

        Try
            ' Selecting all on focus lets the user overwrite the previous entry by simply typing.
            txtUsuario.SelectAll()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub txtUsuario_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtUsuario.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                txtPassword.Focus()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub txtUsuario_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUsuario.Leave

        Try

            'Validar si el usuario es una cadena vacia
            If txtUsuario.Text.Trim.Length = 0 Then
                MessageBox.Show("Proporcione un usuario.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtUsuario.Focus()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region

#Region "Control del Password"

    Private Sub txtPassword_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPassword.GotFocus

        Try
            txtPassword.SelectAll()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub txtPassword_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPassword.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then

                'Validar si el password es una cadena vacia
                If txtPassword.Text.Trim.Length = 0 Then
                    MessageBox.Show("Proporcione el password del usuario.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                'Evaluar el numero de intentos
                If lIntentos < lMaxIntentos Then

                    'Si es la primera vez que se loguea la aplicacion o ya se ha logueado otra aplicacion
                    If lSegUsuarioLoguear.Loguear(txtUsuario.Text.Trim, txtPassword.Text.Trim, lAplicacion) Then
                        ' Success is recorded on the shared object; a failed or abandoned dialog
                        ' leaves UsuarioLogueado unchanged here.
                        lSegUsuarioLoguear.UsuarioLogueado = True
                        Me.Close()
                    Else
                        ' The failure is counted before the fields are cleared; moving focus to
                        ' the user box then runs its GotFocus handler for the next attempt.
                        lIntentos += 1
                        txtUsuario.Text = ""
                        txtPassword.Text = ""
                        txtUsuario.Focus()
                    End If

                Else
                    MessageBox.Show("Se ha llegado al numero maximo de intentos, se cerrara la ventana de acceso al sistema.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                End If

                'Control de tecla para escape
            ElseIf e.KeyCode = Keys.Escape Then

                'Enviar el focus al usuario
                txtUsuario.Focus()

            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region

End Class
