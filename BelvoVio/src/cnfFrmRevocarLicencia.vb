' Lets the user revoke a software license through the `ServicioLicencias` web service. The click
' handler first validates the email, password, four 4-character serial parts and reason. It then
' disables the inputs and sends an asynchronous `RevocarLicencia` request with the serial stored
' in `lserial`. `revocacionasync`, wired in the constructor, re-enables the inputs and reports the
' outcome. On success it removes the local license traces and sets `DialogResult` to OK. The email
' box uses a grey placeholder text, coordinated by the `linicio` flag between its `TextChanged`
' and `Validated` handlers.
Imports BelvoVio.ServicioLicencias
Imports System.Threading
Imports System.Text
Imports System.Drawing.Color
Imports System.Drawing.Font
Imports System.Text.RegularExpressions

Public Class cnfFrmRevocarLicencia

    ''' <summary>
    ''' Service proxy whose `RevocarLicenciaCompleted` event is routed to `revocacionasync`; one
    ''' instance serves every click on the form.
    ''' </summary>
    Private WithEvents lservicio As New Service1
    Private lurlServicioActivacion As String
    ''' <summary>
    ''' Serial sent in the last request, kept so the completion handler can use it to build the
    ''' backup file name and run the cleanup calls.
    ''' </summary>
    Private lserial As String
    Private lGuid As Guid

    Private licenciaRevocada As Boolean
    Private delegado As Boolean = False

    Public Event Mensaje(ByVal msj As String, ByVal EsError As Boolean)
    Private Delegate Sub cerrarVentana()
    Public Delegate Sub delegadoMensaje(ByVal msj As String, ByVal EsError As Boolean)

    ''' <summary>
    ''' True while the email box holds real user text, False while it shows the placeholder;
    ''' starting True keeps `TextChanged` events raised inside `InitializeComponent` from clearing
    ''' the box.
    ''' </summary>
    Private linicio As Boolean = True
    Private lUtilCls As solmeLia.UtilCls

    Public Sub New(ByVal urlservicioActivacion As String)
        Try
            ' Esta llamada es exigida por el diseñador.
            InitializeComponent()

            ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
            linicio = False
            lUtilCls = New solmeLia.UtilCls

            lurlServicioActivacion = urlservicioActivacion
            ' Cancel is the default outcome; only a successful revocation in `revocacionasync`
            ' switches it to OK.
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            AddHandler lservicio.RevocarLicenciaCompleted, AddressOf revocacionasync

            ' The form is not yet visible here, so the `Shown` handler repeats this focus call.
            txtREVCorreo.Focus()

        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar el formulario de Conexion a BD", ex)
        End Try
    End Sub

    Private Sub revocacionasync(ByVal SENDER As Object, ByVal E As RevocarLicenciaCompletedEventArgs)
        Try
            ' Inputs are re-enabled first, so every outcome below leaves the form usable again.
            desanimarEnvoInformacion()
            If E.Error Is Nothing Then
                If E.Result.prRevocacion = True Then
                    ' The path is `%windir%\system32\` plus the Base64 of the serial's UTF-8 bytes
                    ' plus `.zip`; reading it here throws if the file is absent, which jumps to
                    ' the Catch before any cleanup runs.
                    IO.File.ReadAllBytes(Environment.GetEnvironmentVariable("windir") + "\system32\" + Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(lserial)) + ".zip")
                    solmeLia.UtilCls.RespaldarRegistrosDeInstalacion(lserial)
                    Dim mstream As New System.IO.MemoryStream(IO.File.ReadAllBytes(Environment.GetEnvironmentVariable("windir") + "\system32\" + Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(lserial)) + ".zip"))
                    ' Cleanup order is: back up installation records, drop the license backup,
                    ' remove the registry entries, then clear the machine-level `Serial` variable.
                    solmeLia.UtilCls.EliminarRespaldoLicencia(lserial)
                    solmeLia.UtilCls.EliminarRegistroWindows(lserial)
                    Environment.SetEnvironmentVariable("Serial", Nothing, EnvironmentVariableTarget.Machine)
                    ' Relative path, so this file is looked for in the process's current
                    ' directory.
                    If System.IO.File.Exists("respaldo.reg") Then
                        System.IO.File.Delete("respaldo.reg")
                    End If
                    mstream.Close()
                    cnfFrmBase.mostrarMensaje("Licencia revocada con éxito, su nuevo serial se ha enviado por email.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                    licenciaRevocada = True
                    ' Setting `DialogResult` on a modal form closes it and reports OK to the
                    ' caller.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                Else
                    ' A service-side refusal goes to subscribers of `Mensaje` as an error instead
                    ' of a message box.
                    RaiseEvent Mensaje(E.Result.prDescripcion, True)
                    desanimarEnvoInformacion()
                    licenciaRevocada = False
                End If
            Else
                ' Transport or service faults are shown directly; `licenciaRevocada` is left as it
                ' was.
                cnfFrmBase.mostrarMensaje(E.Error.Message, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)
            End If

        Catch ex As Exception
            desanimarEnvoInformacion()
            cnfFrmBase.mostrarMensaje(ex.Message, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)
            licenciaRevocada = False
        End Try

    End Sub

    ''' <summary>
    ''' Disables exactly the controls that `desanimarEnvoInformacion` re-enables; the two lists must
    ''' stay in step.
    ''' </summary>
    Private Sub animarEnvioInformacion()
        Try
            Me.Cursor = Cursors.WaitCursor
            btnRevocarLicencia.Enabled = False
            txtREVCorreo.Enabled = False
            txtREVPassword.Enabled = False
            txtREVSerial1.Enabled = False
            txtREVSerial2.Enabled = False
            txtREVSerial3.Enabled = False
            txtREVSerial4.Enabled = False
            txtREVMotivo.Enabled = False
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try

    End Sub
    Private Sub desanimarEnvoInformacion()
        Try
            Me.Cursor = Cursors.Default
            btnRevocarLicencia.Enabled = True
            txtREVCorreo.Enabled = True
            txtREVPassword.Enabled = True
            txtREVSerial1.Enabled = True
            txtREVSerial2.Enabled = True
            txtREVSerial3.Enabled = True
            txtREVSerial4.Enabled = True
            txtREVMotivo.Enabled = True
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Auto-advances when one of the first three serial boxes reaches 4 characters; the fourth box
    ''' has no next serial box, so it is not included.
    ''' </summary>
    Private Sub CambiarFoco(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        txtREVSerial1.TextChanged, txtREVSerial2.TextChanged, txtREVSerial3.TextChanged

        Try
            If CType(sender, TextBox).Text.Length = 4 Then
                Me.ProcessTabKey(True)
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' Checks every field and marks each failure with `ErrorProvider1`, rather than stopping at the
    ''' first failure. The `ierror = 0` guards focus the first failing control in the order email,
    ''' password, serials 1–4, reason. For example, if only the password and serial 3 fail, focus
    ''' goes to the password. If an exception occurs, the function ends without a `Return` and
    ''' yields False.
    ''' </summary>
    Private Function validarDatos() As Boolean
        ErrorProvider1.Clear()
        Dim controlfoco As Control
        Dim ierror As Integer = 0

        Try
            ' Loose email pattern applied with `IsMatch`, so it only needs to find an address
            ' anywhere in the text.
            Dim correo As New Regex("\w+([-+.']\w+)*@\w+([-.]\w+)*\.\w+([-.]\w+)*")

            If Not correo.IsMatch(txtREVCorreo.Text) Then
                If ierror = 0 Then
                    controlfoco = txtREVCorreo
                End If
                ErrorProvider1.SetError(txtREVCorreo, "El correo no puede estar vacio o el correo no es valido")
                ierror += 1
            End If
            ' Password must be non-empty and at least 8 characters; it is not trimmed, so spaces
            ' count.
            If txtREVPassword.Text = String.Empty Then
                If ierror = 0 Then
                    controlfoco = txtREVPassword
                End If
                ErrorProvider1.SetError(txtREVPassword, "la contraseña no puede estar vacia")
                ierror += 1
            ElseIf txtREVPassword.Text.Length < 8 Then
                If ierror = 0 Then
                    controlfoco = txtREVPassword
                End If
                ErrorProvider1.SetError(txtREVPassword, "La contraseña tiene que ser minimo de 8 caracteres")
                ierror += 1
            End If
            ' Each serial part is trimmed and must have at least 4 characters; no upper limit is
            ' checked here.
            If txtREVSerial1.Text.Trim.Length < 4 Then
                If ierror = 0 Then
                    controlfoco = txtREVSerial1
                End If
                ErrorProvider1.SetError(txtREVSerial1, "el serial tiene que ser de 4 caracteres")
                ierror += 1
            End If
            If txtREVSerial2.Text.Trim.Length < 4 Then
                If ierror = 0 Then
                    controlfoco = txtREVSerial2
                End If
                ErrorProvider1.SetError(txtREVSerial2, "el serial tiene que ser de 4 caracteres")
                ierror += 1
            End If
            If txtREVSerial3.Text.Trim.Length < 4 Then
                If ierror = 0 Then
                    controlfoco = txtREVSerial3
                End If
                ErrorProvider1.SetError(txtREVSerial3, "el serial tiene que ser de 4 caracteres")
                ierror += 1
            End If
            If txtREVSerial4.Text.Trim.Length < 4 Then
                If ierror = 0 Then
                    controlfoco = txtREVSerial4
                End If
                ErrorProvider1.SetError(txtREVSerial4, "el serial tiene que ser de 4 caracteres")
                ierror += 1
            End If
            If txtREVMotivo.Text.Trim = String.Empty Then
                If ierror = 0 Then
                    controlfoco = txtREVMotivo
                End If
                ErrorProvider1.SetError(txtREVMotivo, "Favor de proporcionar un movito por el cual desea revocar la licencia")
                ierror += 1
            End If

            If ierror > 0 Then
                controlfoco.Focus()
                Return False
            End If

            Return True
        Catch ex As Exception
            ' A thread abort is let through silently.
            If Not TypeOf ex Is Threading.ThreadAbortException Then
                cnfFrmBase.mostrarMensaje("Error en la validación de los parámetros", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)
            End If
        End Try

    End Function

    Private Sub enviarRevocacion()
        Try
            ' Builds the request before the async call; the inputs are disabled first so they
            ' cannot change while the request is in flight.
            Dim lrequestarevocar As New RevocacionRequest
            lrequestarevocar.prUsuario = New Usuario
            animarEnvioInformacion()
            lrequestarevocar.prUsuario.prCorreo = txtREVCorreo.Text.Trim
            ' Only the value returned by `solmeLia.UtilCls.convetirASha1` goes into the request,
            ' not the typed password.
            lrequestarevocar.prUsuario.prPwd = solmeLia.UtilCls.convetirASha1(txtREVPassword.Text)
            lrequestarevocar.prRevocacion = New Revocacion
            lrequestarevocar.prRevocacion.prComentarios = "NINGUNO"
            lrequestarevocar.prRevocacion.prMotivo = txtREVMotivo.Text.Trim
            ' The trimmed parts are joined with no separator, e.g. "ABCD", "EFGH", "IJKL", "MNOP"
            ' gives "ABCDEFGHIJKLMNOP".
            lrequestarevocar.prRevocacion.prSerial = txtREVSerial1.Text.Trim + txtREVSerial2.Text.Trim + txtREVSerial3.Text.Trim + txtREVSerial4.Text.Trim
            lserial = lrequestarevocar.prRevocacion.prSerial
            ' `lGuid` is passed as the call's user state; the result arrives later through
            ' `revocacionasync`.
            lservicio.RevocarLicenciaAsync(lrequestarevocar, lGuid)
        Catch ex As Exception
            ' Rewrapping keeps only the message text, so the click handler shows that text, not
            ' the original stack.
            Throw New Exception(ex.Message)
        End Try

    End Sub

    Private Sub btnRevocarLicencia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRevocarLicencia.Click
        Try
            Control.CheckForIllegalCrossThreadCalls = False
            Control.CheckForIllegalCrossThreadCalls = False
            Control.CheckForIllegalCrossThreadCalls = False
            Control.CheckForIllegalCrossThreadCalls = False
            ' A fresh GUID per click gives each async request its own user-state token.
            lGuid = Guid.NewGuid
            If validarDatos() Then
                enviarRevocacion()
            End If
        Catch ex As Exception
            ' `TargetInvocationException` shows its short message; any other exception shows its
            ' full `ToString()` text.
            If TypeOf ex Is System.Reflection.TargetInvocationException Then
                cnfFrmBase.mostrarMensaje(CType(ex, Reflection.TargetInvocationException).Message, _
                    cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)
            Else
                cnfFrmBase.mostrarMensaje(ex.ToString, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)
            End If

        End Try

    End Sub

    Private Sub txtREVCorreo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtREVCorreo.TextChanged

        Try

            ' Runs only on the first edit after the placeholder was shown: it switches to black
            ' regular text and empties the box.
            If linicio = False Then

                txtREVCorreo.ForeColor = Color.Black
                Dim fuente As New Font("Segoe UI", 8, FontStyle.Regular)
                txtREVCorreo.Font = fuente
                ' The handler is detached while the text is reset, so clearing the box does not
                ' re-enter this method.
                RemoveHandler txtREVCorreo.TextChanged, AddressOf txtREVCorreo_TextChanged
                txtREVCorreo.Text = ""
                AddHandler txtREVCorreo.TextChanged, AddressOf txtREVCorreo_TextChanged
                linicio = True

            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try


    End Sub

    Private Sub cnfFrmRevocarLicencia_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Enter or Tab is turned into a Tab that moves focus to the next control; in
            ' `txtREVMotivo` the key is left to the control itself.
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                If Me.ActiveControl.Name = txtREVMotivo.Name Then
                Else
                    e.SuppressKeyPress = True
                    SendKeys.Send("{TAB}")
                End If
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try

    End Sub

    Private Sub txtREVCorreo_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtREVCorreo.Validated
        Try
            ' Leaving the email box empty restores the silver bold placeholder and sets `linicio`
            ' to False, so the next edit clears it again. The handler is detached during the
            ' change so the placeholder text does not trigger the clearing logic.
            If txtREVCorreo.Text = "" Then
                txtREVCorreo.ForeColor = Color.Silver
                Dim fuente As New Font("Segoe UI", 8, FontStyle.Bold)
                RemoveHandler txtREVCorreo.TextChanged, AddressOf txtREVCorreo_TextChanged
                txtREVCorreo.Text = "INGRESE CORREO ELECTRÓNICO CON EL QUE SE REGISTRÓ"
                txtREVCorreo.Font = fuente
                AddHandler txtREVCorreo.TextChanged, AddressOf txtREVCorreo_TextChanged
                linicio = False
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try

    End Sub

    Private Sub cnfFrmRevocarLicencia_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            txtREVCorreo.Focus()
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try

    End Sub
End Class
