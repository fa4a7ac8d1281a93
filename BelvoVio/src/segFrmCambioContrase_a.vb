''' <summary>
''' Lets the logged-in user change their password. The constructor stores the connection and general
''' configuration, clears the three password boxes and shows the login name. Guardar is the single
''' save path: when any box differs from its Tag baseline it asks whether to save, validates, then
''' stores the new password through the configuration's logged-in user. The accept button, the
''' cancel button (through Close) and form closing all reach Guardar. Closing is cancelled when the
''' user chose Yes or Cancel and nothing was saved.
''' </summary>
Public Class segFrmCambioContraseña

#Region "Declaracion de variables"
    Private lclsUsuarios As Torvavan.TI.CalleRo.UsuarioLogueado
#End Region

#Region "Constructor"
    Public Sub New(ByVal cn As Torvavan.ConexionSQL.Conexion, ByVal cnf As ModuloCatalogos.ConfiguracionGeneral)
        ' VB requires the base constructor call to be the first statement, so it sits outside the
        ' Try and its errors are not wrapped.
        MyBase.New(cn)
        Try
            ' Llamada necesaria para el diseñador.
            InitializeComponent()
            ' Establecer conexión
            lcnConexion = cn
            lClsConfiguracionGeneral = cnf
            lclsUsuarios = New Torvavan.TI.CalleRo.UsuarioLogueado(cn, LLAVECifrar)
            ' Inicializar Pantalla
            limpiar()
            ' Must run after lClsConfiguracionGeneral is assigned, since the login name is read
            ' from it.
            lblUsuario.Text = lClsConfiguracionGeneral.prUsuarioLogueado.LogIn
            MuestraEtiquetaResaltada(lblUsuario, AlineacionTexto.Centrado)
        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar el formulario de cambio de contraseña", ex)
        End Try
    End Sub
#End Region

#Region "Funciones"
    Private Sub limpiar()
        Try
            ErrorProvider1.Clear()
            ' Resetting Tag together with Value keeps cambios from seeing a change right after
            ' clearing.
            txtContraseñaActual.Value = "" : txtContraseñaActual.Tag = ""
            txtContraseñaNueva.Value = "" : txtContraseñaNueva.Tag = ""
            txtContraseñaRepetir.Value = "" : txtContraseñaRepetir.Tag = ""
        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar la patanlla", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Every blank box is marked before returning, so all missing fields show at once; only then
    ''' does one consistency check run. All comparisons use trimmed text, so " abc" and "abc" count
    ''' as equal.
    ''' </summary>
    Private Function validaDatos() As Boolean
        Try
            Dim lblnError As Boolean = False
            ErrorProvider1.Clear()
            If txtContraseñaActual.Text.Trim.Length = 0 Then
                ErrorProvider1.SetError(txtContraseñaActual, "Escriba la contraseña actual")
                lblnError = True
            End If
            If txtContraseñaNueva.Text.Trim.Length = 0 Then
                ErrorProvider1.SetError(txtContraseñaNueva, "Escriba la contraseña nueva")
                lblnError = True
            End If
            If txtContraseñaRepetir.Text.Trim.Length = 0 Then
                ErrorProvider1.SetError(txtContraseñaRepetir, "Escriba la confirmación de la contraseña")
                lblnError = True
            End If
            If lblnError Then
                mostrarMensaje(38)
                Return Not lblnError
            End If
            ' Checks run in order and stop at the first failure: confirmation mismatch, then wrong
            ' current password, then new equal to current.
            If Not txtContraseñaNueva.Text.Trim = txtContraseñaRepetir.Text.Trim Then
                mostrarMensaje(126)
                ErrorProvider1.SetError(txtContraseñaRepetir, "Confirmación incorrecta de la contraseña")
                lblnError = True
            ElseIf Not txtContraseñaActual.Text.Trim = lClsConfiguracionGeneral.prUsuarioLogueado.Password Then
                mostrarMensaje(140)
                ErrorProvider1.SetError(txtContraseñaActual, "La contraseña capturada no corresponde con el usuario logueado")
                lblnError = True
            ElseIf txtContraseñaActual.Text.Trim = txtContraseñaNueva.Text.Trim Then
                mostrarMensaje(141)
                ErrorProvider1.SetError(txtContraseñaNueva, "La contraseña capturada es igual que la actual")
                lblnError = True
            End If
            Return Not lblnError
        Catch ex As Exception
            Throw New Exception("Error al tratar de validar la información", ex)
        End Try
    End Function

    ''' <summary>
    ''' Returns True at the first box whose Text differs from its Tag. Because limpiar sets every
    ''' Tag to "", any typed text counts as a change.
    ''' </summary>
    Private Function cambios() As Boolean
        Try
            'Checar si es que hubo cambios a la pantalla para desplegar mensaje
            If txtContraseñaActual.Text <> txtContraseñaActual.Tag Then
                Return True
            End If
            If txtContraseñaNueva.Text <> txtContraseñaNueva.Tag Then
                Return True
            End If
            If txtContraseñaRepetir.Text <> txtContraseñaRepetir.Tag Then
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar los cambios", ex)
        End Try
    End Function
    ''' <summary>
    ''' Clears the boxes and returns focus to the current-password box after a save or discard.
    ''' </summary>
    Private Sub Nuevo(ByVal guardaPrincipal As Boolean)
        Try
            limpiar()
            txtContraseñaActual.Focus()
        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar los datos", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Respuesta reports the user's answer to the caller and stays None when there were no changes,
    ''' so no prompt appears. Returns True only after Yes, passing validation and saving.
    ''' </summary>
    Public Function Guardar(Optional ByRef Respuesta As System.Windows.Forms.DialogResult = Windows.Forms.DialogResult.None) As Boolean
        Try
            Dim lblnResult As Boolean
            'Verificar si hubo cambios
            If cambios() Then
                'Desplegar mensaje de cambios
                Select Case mostrarMensaje(mensajes.msgGuardarInsert)
                    Case Windows.Forms.DialogResult.Yes
                        Respuesta = Windows.Forms.DialogResult.Yes
                        If validaDatos() Then
                            ' The trimmed new password is what gets stored.
                            lClsConfiguracionGeneral.prUsuarioLogueado.GuardarPassworNuevo(txtContraseñaNueva.Text.Trim, True)

                            lblnResult = True
                            mostrarMensaje(142)
                            Nuevo(True)
                        End If
                    Case Windows.Forms.DialogResult.No
                        Respuesta = Windows.Forms.DialogResult.No
                        ' Discarding also clears the boxes, so a later cambios check returns
                        ' False.
                        Nuevo(True)
                    Case Windows.Forms.DialogResult.Cancel
                        Respuesta = Windows.Forms.DialogResult.Cancel
                End Select
            End If
            Return lblnResult
        Catch ex As Exception
            Throw New Exception("Error al tratar de guardar la información", ex)
        End Try
    End Function
#End Region

#Region "Botones"
    Private Sub segFrmCambioContraseña_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            Dim Respuesta As System.Windows.Forms.DialogResult
            Dim _Guardo As Boolean
            _Guardo = Guardar(Respuesta)
            ' For example, Yes with a failed validation returns False with Yes, so closing is
            ' cancelled and the user can correct the boxes. No, or None when unchanged, lets the
            ' form close.
            If (Not _Guardo And Respuesta = Windows.Forms.DialogResult.Yes) Or (Not _Guardo And Respuesta = Windows.Forms.DialogResult.Cancel) Then
                e.Cancel = True
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnF9Aceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnF9Aceptar.Click
        Try
            ' The return value is ignored here. On success Nuevo clears the boxes, so closing
            ' afterwards does not prompt again.
            Guardar()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Try
            ' Closing raises FormClosing, which runs the save prompt and may cancel the close.
            Me.Close()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
#End Region

End Class
