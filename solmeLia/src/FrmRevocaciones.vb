Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Imports System.Text.RegularExpressions
Imports Ionic.Zip
Imports System.Threading
Imports System.Xml.Serialization
Imports solmeLia.ServicioActivacion
''' <summary>
''' Windows form that collects an account email, password, a four-part serial and a reason, and
''' sends them as a revocation request to the activation web service. On success it removes the
''' local license data for that serial and closes with DialogResult OK. The outcome is reported
''' through the Mensaje event rather than shown directly.
''' </summary>
Public Class FrmRevocaciones
    ''' <summary>
    ''' Web service proxy; its URL is set in the constructor, and each async call it starts ends in
    ''' the RevocarLicenciaCompleted handler wired there.
    ''' </summary>
    Private WithEvents lservicio As New ServicioActivacion.Service1
    Public Event Mensaje(ByVal msj As String, ByVal EsError As Boolean)
    Private lurlServicioActivacion As String
    ''' <summary>
    ''' Serial sent in the last request, kept so the completion handler can find the local files and
    ''' records belonging to it.
    ''' </summary>
    Private lserial As String
    Public Delegate Sub delegadoMensaje(ByVal msj As String, ByVal EsError As Boolean)
    Private lGuid As Guid
    Private Delegate Sub cerrarVentana()
    Private licenciaRevocada As Boolean
    Private delegado As Boolean = False
    ''' <summary>
    ''' The constructor sets DialogResult to Cancel, so any close that doesn't pass through a
    ''' successful revocation reports Cancel. Setting linicio to False here overrides the field
    ''' initializer and marks the email box as showing its placeholder text.
    ''' </summary>
    Public Sub New(ByVal urlservicioActivacion As String)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        linicio = False
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        lurlServicioActivacion = urlservicioActivacion
        lservicio.Url = lurlServicioActivacion
        Me.DialogResult = DialogResult.Cancel
        AddHandler lservicio.RevocarLicenciaCompleted, AddressOf revocacionasync
    End Sub
    ''' <summary>
    ''' Runs when the asynchronous revocation call finishes. The controls are re-enabled first, so
    ''' the form is usable again whatever the outcome. If E.Error is set, the call itself failed.
    ''' Otherwise E.Result.prRevocacion says whether the server accepted the request, and
    ''' prDescripcion holds its refusal text.
    ''' </summary>
    Private Sub revocacionasync(ByVal SENDER As Object, ByVal E As ServicioActivacion.RevocarLicenciaCompletedEventArgs)
        Try
            desanimarEnvoInformacion()
            If (E.Error Is Nothing) Then
                If (E.Result.prRevocacion) Then
                    ' The license archive is named after the Base64 of the serial's UTF-8 bytes
                    ' and kept in the system32 folder under windir. For example, serial
                    ' "ABCDEFGHIJKLMNOP" maps to that folder plus the Base64 text plus ".zip". A
                    ' missing file throws here, before any cleanup, and lands in the Catch.
                    Dim licenciacOMPRESA As Byte() = File.ReadAllBytes(Environment.GetEnvironmentVariable("windir") & "\system32\" & Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(lserial)) & ".zip")
                    UtilCls.RespaldarRegistrosDeInstalacion(lserial)
                    Dim bit As New MemoryStream(File.ReadAllBytes(Environment.GetEnvironmentVariable("windir") & "\system32\" & Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(lserial)) & ".zip"))
                    UtilCls.EliminarRespaldoLicencia(lserial)
                    UtilCls.EliminarRegistroWindows(lserial)
                    ' Passing Nothing removes the machine-level "Serial" variable. Writing at
                    ' Machine scope needs administrative rights, and a refusal surfaces through
                    ' the Catch as an error message.
                    Environment.SetEnvironmentVariable("Serial", Nothing, EnvironmentVariableTarget.Machine)
                    ' The path is relative, so it refers to respaldo.reg in the process's current
                    ' directory.
                    If File.Exists("respaldo.reg") Then
                        File.Delete("respaldo.reg")
                    End If
                    bit.Close()
                    RaiseEvent Mensaje("la licencia se revocó con exito su nuevo serial se ha  enviado via email", False)
                    licenciaRevocada = True
                    ' For a modal form, setting DialogResult closes it, and the caller sees OK.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                Else
                    RaiseEvent Mensaje(E.Result.prDescripcion, True)
                    desanimarEnvoInformacion()
                    licenciaRevocada = False
                End If
            Else
                RaiseEvent Mensaje(E.Error.Message, True)
            End If

        Catch ex As Exception
            desanimarEnvoInformacion()
            RaiseEvent Mensaje(ex.Message, True)
            licenciaRevocada = False
        End Try
    End Sub
    ''' <summary>
    ''' Each click creates a fresh Guid, which is passed as the user state of the async call.
    ''' Nothing is sent unless validarDatos returns True. Exceptions from enviarRevocacion end here
    ''' and are shown in a message box.
    ''' </summary>
    Private Sub btnRevocar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRevocar.Click
        Try
            Control.CheckForIllegalCrossThreadCalls = False
            Control.CheckForIllegalCrossThreadCalls = False
            Control.CheckForIllegalCrossThreadCalls = False
            Control.CheckForIllegalCrossThreadCalls = False
            lGuid = Guid.NewGuid
            If (validarDatos()) Then
                enviarRevocacion()
            End If
        Catch ex As Exception
            If TypeOf ex Is Reflection.TargetInvocationException Then
                MsgBox(DirectCast(ex, Reflection.TargetInvocationException).Message)
            Else
                MsgBox(ex.Message)
            End If

        End Try

    End Sub
    ''' <summary>
    ''' Locks the input groups and the button while a request is in flight, so a second revocation
    ''' can't be started before the completion handler runs.
    ''' </summary>
    Private Sub animarEnvioInformacion()
        Me.Cursor = Cursors.WaitCursor
        GroupBox1.Enabled = False
        GroupBox2.Enabled = False
        GroupBox3.Enabled = False
        Panel1.Visible = False
        btnRevocar.Enabled = False
        GroupBox4.Enabled = False
    End Sub
    Private Sub desanimarEnvoInformacion()
        Me.Cursor = Cursors.Default
        GroupBox1.Enabled = True
        GroupBox2.Enabled = True
        GroupBox3.Enabled = True
        GroupBox4.Enabled = True
        Panel1.Visible = False
        btnRevocar.Enabled = True


    End Sub
    ''' <summary>
    ''' Auto-advances focus once a serial box reaches 4 characters. Only boxes 1 to 3 are wired, so
    ''' the cursor stays in txtSerial4.
    ''' </summary>
    Private Sub CambiarFoco(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSerial1.TextChanged, txtSerial2.TextChanged, txtSerial3.TextChanged
        If CType(sender, TextBox).Text.Length = 4 Then
            Me.ProcessTabKey(True)
        End If

    End Sub
    ''' <summary>
    ''' Checks every field and sets an ErrorProvider message on each one that fails. The counter c
    ''' makes sure focus goes to the first failing control in top-to-bottom order. For example, an
    ''' invalid email plus a 5-character password gives c = 2, and focus goes to txtCorreo.
    ''' </summary>
    Private Function validarDatos() As Boolean
        Dim c As Integer = 0
        Dim ctr As Control
        ErrorProvider1.Clear()
        Try
            ' The pattern is unanchored, so IsMatch succeeds if any part of the text looks like an
            ' address.
            Dim pattern As New Regex("\w+([-+.']\w+)*@\w+([-.]\w+)*\.\w+([-.]\w+)*")

            If Not pattern.IsMatch(txtCorreo.Text) Then
                If c = 0 Then
                    ctr = txtCorreo
                End If
                ErrorProvider1.SetError(txtCorreo, "el correo no puede estar vacio o el correo no es valido")
                c += 1
            End If

            If txtContraseña.Text = String.Empty Then
                If c = 0 Then
                    ctr = txtContraseña
                End If
                ErrorProvider1.SetError(txtContraseña, "la contraseña no puede estar vacia")
                c += 1
            ElseIf txtContraseña.Text.Length < 8 Then
                If c = 0 Then
                    ctr = txtContraseña
                End If
                ErrorProvider1.SetError(txtContraseña, "la contraseña tiene que ser minimo de 8 caracteres maximo 10")
                c += 1
            End If

            If txtSerial1.Text.Trim.Length < 4 Then
                If c = 0 Then
                    ctr = txtSerial1
                End If
                ErrorProvider1.SetError(txtSerial1, "el serial tiene que ser de 4 caracteres")
                c += 1
            End If

            If txtSerial2.Text.Trim.Length < 4 Then
                If c = 0 Then
                    ctr = txtSerial2
                End If
                ErrorProvider1.SetError(txtSerial2, "el serial tiene que ser de 4 caracteres")
                c += 1
            End If
            If txtSerial3.Text.Trim.Length < 4 Then
                If c = 0 Then
                    ctr = txtSerial3
                End If
                ErrorProvider1.SetError(txtSerial3, "el serial tiene que ser de 4 caracteres")
                c += 1
            End If
            If txtSerial4.Text.Trim.Length < 4 Then
                If c = 0 Then
                    ctr = txtSerial4
                End If
                ErrorProvider1.SetError(txtSerial4, "el serial tiene que ser de 4 caracteres")
                c += 1
            End If
            If txtMotivo.Text.Trim = String.Empty Then
                If c = 0 Then
                    ctr = txtMotivo
                End If
                ErrorProvider1.SetError(txtMotivo, "favor de proporcionar un movito por el cual desea revocar la licencia")
                c += 1
            End If
            If c > 0 Then
                ctr.Focus()
                Return False
            Else
                Return True
            End If
        Catch ex As System.Threading.ThreadAbortException
        Catch ex As Exception
            RaiseEvent Mensaje("error en la validación de los parametros", True)
        End Try


    End Function
    ''' <summary>
    ''' Builds the request from the trimmed fields and starts the call without waiting. The result
    ''' arrives later in revocacionasync, so lserial must be set before the call begins.
    ''' </summary>
    Private Sub enviarRevocacion()
        Try
            Dim prevocacionRequest As New ServicioActivacion.RevocacionRequest
            prevocacionRequest.prUsuario = New ServicioActivacion.Usuario
            lblMensaje.Text = "Enviando Revocacion por favor espere un momento"
            animarEnvioInformacion()
            prevocacionRequest.prUsuario.prCorreo = txtCorreo.Text.Trim
            ' Only the SHA-1 form produced by UtilCls is sent, never the typed password.
            prevocacionRequest.prUsuario.prPwd = UtilCls.convetirASha1(txtContraseña.Text)
            prevocacionRequest.prRevocacion = New Revocacion
            prevocacionRequest.prRevocacion.prComentarios = txtComentarios.Text.Trim
            prevocacionRequest.prRevocacion.prMotivo = txtMotivo.Text.Trim
            ' The four boxes are joined with no separator, e.g. "ABCD"+"EFGH"+"IJKL"+"MNOP" gives
            ' "ABCDEFGHIJKLMNOP".
            prevocacionRequest.prRevocacion.prSerial = txtSerial1.Text.Trim & txtSerial2.Text.Trim & txtSerial3.Text.Trim & txtSerial4.Text.Trim
            lserial = prevocacionRequest.prRevocacion.prSerial
            lservicio.RevocarLicenciaAsync(prevocacionRequest, lGuid)
        Catch ex As Exception

            Throw New Exception(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' False while txtCorreo shows the grey placeholder text, True once the user has started real
    ''' input.
    ''' </summary>
    Private linicio As Boolean = True
    ''' <summary>
    ''' The first edit made while the placeholder is showing clears the box and restores normal
    ''' styling. The handler is detached while the text is cleared, so that clearing doesn't run
    ''' this code again.
    ''' </summary>
    Private Sub txtCorreo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCorreo.TextChanged
        If Not linicio Then
            txtCorreo.ForeColor = Color.Black
            Dim fuente As New Font("Microsoft Sans Serif", 8, FontStyle.Regular)
            txtCorreo.Font = fuente
            RemoveHandler txtCorreo.TextChanged, AddressOf txtCorreo_TextChanged
            txtCorreo.Text = ""
            AddHandler txtCorreo.TextChanged, AddressOf txtCorreo_TextChanged
            linicio = True
        End If


    End Sub

    ''' <summary>
    ''' Enter and Tab both move focus to the next control. txtComentarios is left out, so keys typed
    ''' there keep their normal behavior.
    ''' </summary>
    Private Sub FrmRevocaciones_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Enter Or (e.KeyCode = Keys.Tab) Then
            If Not Me.ActiveControl.Name = txtComentarios.Name Then
                e.SuppressKeyPress = True
                SendKeys.Send("{TAB}")
            End If
        End If
    End Sub

    ''' <summary>
    ''' When the email box is left empty, the bold grey placeholder comes back and linicio returns
    ''' to False. The handler is detached meanwhile, so setting the text doesn't trigger the
    ''' clearing logic.
    ''' </summary>
    Private Sub txtCorreo_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCorreo.Validated
        If txtCorreo.Text = "" Then
            txtCorreo.ForeColor = Color.Silver
            Dim fuente As New Font("Microsoft Sans Serif", 8, FontStyle.Bold)
            RemoveHandler txtCorreo.TextChanged, AddressOf txtCorreo_TextChanged
            txtCorreo.Text = "INGRESE CORREO ELECTRÓNICO CON EL QUE SE REGISTRÓ"
            txtCorreo.Font = fuente
            AddHandler txtCorreo.TextChanged, AddressOf txtCorreo_TextChanged
            linicio = False
        End If
    End Sub

    Private Sub FrmRevocaciones_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.txtCorreo.Focus()
    End Sub
End Class
