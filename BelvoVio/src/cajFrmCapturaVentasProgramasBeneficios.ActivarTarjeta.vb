' Drives the card-activation and client-update panels of the benefits-program sale dialog, and
' turns its keys and buttons into the dialog result that ends the form. ActivarTarjeta and
' ActualizarTarjeta follow the same order: validate the panel's fields, read the first
' configuration row for the selected program, point the service proxy at the URL in its column 7,
' then call the service with a session held in form fields. When the service accepts an
' activation, the old session is logged out, a new login uses columns 3 to 6, the card is read and
' the form closes with Yes. F9 and Escape act on the first panel, in a fixed order, that is both
' enabled and visible.
Imports Torvavan.ConexionSQL.ConexionDB
Imports Torvavan.ConexionSQL
Imports Torvavan.TI.CalleRo
Imports Torvavan.PxUtilities.InputConversion
Imports Infragistics.Win.UltraWinGrid
Imports C1.Win.C1TrueDBGrid
Imports System.Net

Partial Public Class cajFrmCapturaVentasProgramasBeneficios
    Inherits cnfFrmBase

    ''' <summary>
    ''' Checks the fields one at a time in screen order and stops at the first problem, showing one
    ''' message and moving focus to that control. Name, both surnames, phone, email and postal code
    ''' are required; RFC, CURP, address, colony, city, state and mobile are not checked. Trim only
    ''' tests for blank input and does not change the text.
    ''' </summary>
    Private Function validaDatosActualizarTarjeta() As Boolean
        Try
            If txtCSNombreAct.Text.Trim().Length = 0 Then
                mostrarMensaje("Capture el nombre del cliente", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                txtCSNombreAct.Focus()
                Return False
            End If
            If txtCSApellidoPaternoAct.Text.Trim().Length = 0 Then
                mostrarMensaje("Capture el apellido paterno del cliente", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                txtCSApellidoPaternoAct.Focus()
                Return False
            End If
            If txtCSApellidoMaternoAct.Text.Trim().Length = 0 Then
                mostrarMensaje("Capture el apellido materno del cliente", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                txtCSApellidoMaternoAct.Focus()
                Return False
            End If
            If txtCSTelefonoAct.Text.Trim().Length = 0 Then
                mostrarMensaje("Capture el telefono del cliente", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                txtCSTelefonoAct.Focus()
                Return False
            End If
            If txtCSEmailAct.Text.Trim().Length = 0 Then
                mostrarMensaje("Capture el email del cliente", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                txtCSEmailAct.Focus()
                Return False
            End If
            ' Runs only after the blank test has passed, so the format check never sees an empty
            ' box; it receives the untrimmed text.
            If Not validaEmail(txtCSEmailAct.Text) Then
                mostrarMensaje("Formato de correo incorrecto. Por favor verifíquelo", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                txtCSEmailAct.Focus()
                Return False
            End If

            If txtCSCPAct.Text.Trim().Length = 0 Then
                mostrarMensaje("Capture el código postal del cliente", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                txtCSCPAct.Focus()
                Return False
            End If
            ' The comparison includes the time of day: a picker set to today at midnight passes,
            ' and any moment later than now is refused.
            If dtpCSFechaNacAct.Value > Date.Now Then
                mostrarMensaje("La fecha de nacimiento no puede ser mayor a la fecha actual", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                dtpCSFechaNacAct.Focus()
                Return False
            End If
            Return True
        Catch ex As Exception
            ' Unexpected failures are wrapped with context and rethrown, so they reach
            ' ActualizarTarjeta's own Catch, which wraps them once more.
            Throw New Exception("Error al tratar de validar los datos del cliente para actualizar la tarjeta", ex)
        End Try
    End Function

    ''' <summary>
    ''' Sends the edited client data for the card whose session is already open, using
    ''' lSesionIniciada and lNumeroTarjetaIniciada rather than the activation fields. Each early
    ''' exit leaves the update panel as it is, except the no-session case, which closes it. A
    ''' WebException is shown to the user; anything else is wrapped and rethrown to the caller.
    ''' </summary>
    Private Sub ActualizarTarjeta()
        Try
            Dim wsCirculoDeLaSalud As New CirculoDeLaSaludWS.WSCirculodelaSalud
            Dim resultado As New CirculoDeLaSaludWS.ResponseUpdatePatient
            Dim requerimiento As New CirculoDeLaSaludWS.RequestUpdatePatient
            Dim sexo As String
            Dim estadoCivil As String
            Dim fechaNacimiento As String
            Dim tipoPrograma As Integer
            Dim resultadoConsulta As ModuloCatalogos.ProgramasBeneficiosDS.programasBeneficiosDTDataTable
            Dim campos As DataRow
            ' In Visual Basic a Nothing string compares equal to "", so both an unset session and
            ' a cleared one take this branch.
            If lSesionIniciada = "" Then
                mostrarMensaje("No hay ninguna sesión iniciada asociada a una tarjeta", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                BloqueaPanelTarjetaActualizar(False)
                Exit Sub
            End If

            ' Validation runs before any configuration read or network call, so a form error never
            ' reaches the service.
            If Not validaDatosActualizarTarjeta() Then Exit Sub

            ' When the option is not checked, tipoPrograma keeps the Integer default 0, and that
            ' value goes to the configuration lookup.
            If rbCirculoSalud.Checked Then
                tipoPrograma = 1
            End If
            resultadoConsulta = New ModuloCatalogos.ProgramasBeneficiosDS.programasBeneficiosDTDataTable
            lClsConfiguracionGeneral.fillDataProgramasBeneficios(tipoPrograma, resultadoConsulta)

            ' Only the first row is used, even if the lookup returns several; an empty table means
            ' no active program and the update stops.
            If resultadoConsulta.Rows.Count > 0 Then
                campos = resultadoConsulta.Rows(0)
                Try
                    ' Any exception while converting or assigning the column value, for example a
                    ' DBNull, is reported as a bad URL and ends the update before a request is
                    ' built.
                    wsCirculoDeLaSalud.Url = campos(7)
                Catch ex As Exception
                    mostrarMensaje("Formato de URL incorrecto. Revise su configuración", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)
                    Exit Sub
                End Try
            Else
                mostrarMensaje("No hay programas de beneficios activos", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                Exit Sub
            End If

            ' Builds a year-month-day string with zero-padded month and day, e.g. 5 March 1980
            ' gives "1980-03-05".
            fechaNacimiento = dtpCSFechaNacAct.Value.Year & "-" & dtpCSFechaNacAct.Value.Month.ToString("00") & "-" & dtpCSFechaNacAct.Value.Day.ToString("00")
            ' Combo positions 0 to 3 map to C, S, D and V in that order, so reordering the list
            ' items changes the code sent. Any other index, including -1 with nothing selected,
            ' leaves estadoCivil as Nothing in the request.
            If cboCSEdoCivilAct.SelectedIndex = 0 Then
                estadoCivil = "C"
            ElseIf cboCSEdoCivilAct.SelectedIndex = 1 Then
                estadoCivil = "S"
            ElseIf cboCSEdoCivilAct.SelectedIndex = 2 Then
                estadoCivil = "D"
            ElseIf cboCSEdoCivilAct.SelectedIndex = 3 Then
                estadoCivil = "V"
            End If

            ' Text values go as typed, including leading or trailing spaces, because validation
            ' trimmed them only for the blank test.
            With requerimiento
                .Membresia = lNumeroTarjetaIniciada
                .Nombre = txtCSNombreAct.Text
                .ApellidoPaterno = txtCSApellidoPaternoAct.Text
                .ApellidoMaterno = txtCSApellidoMaternoAct.Text
                .FechaNacimiento = fechaNacimiento
                .Rfc = IIf(txtCSRFCAct.Text = "", "", txtCSRFCAct.Text)
                .Curp = IIf(txtCSCurpAct.Text = "", "", txtCSCurpAct.Text)

                ' Any state other than the male option checked is sent as "F".
                .Sexo = IIf(rbCSMasculinoAct.Checked, "M", "F")
                .EstadoCivil = estadoCivil
                .Direccion = txtCSDireccionAct.Text
                .Colonia = txtCSColoniaAct.Text
                .Ciudad = txtCSCiudadAct.Text
                .Estado = cboCSEstadoAct.Text
                .CodigoPostal = txtCSCPAct.Text
                .Telefono = txtCSTelefonoAct.Text
                .Celular = txtCSCelularAct.Text
                .Email = txtCSEmailAct.Text
            End With

            ' The session passed here is lSesionIniciada, not the lSesionCirculoDeLaSalud that
            ' ActivarTarjeta uses and replaces.
            resultado = wsCirculoDeLaSalud.UpdatePatient(lSesionIniciada, requerimiento)

            ' On a service error the panel stays open with the data intact, so the user can
            ' correct it and resend; only success closes the panel.
            If Not resultado.HuboError Then
                mostrarMensaje("Actualización del paciente correcta", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                BloqueaPanelTarjetaActualizar(False)
            Else
                mostrarMensaje(resultado.MensajeError, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)
            End If

        Catch ex As WebException
            ' Network failures arrive as WebException and are shown to the user instead of being
            ' rethrown.
            mostrarMensaje(ex.Message, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
        Catch ex As Exception
            Throw New Exception("Error al activar la tarjeta del programa de beneficios", ex)
        End Try

    End Sub


    ''' <summary>
    ''' Each key goes to the first panel in the listed order that is both enabled and visible, so
    ''' when several qualify the earlier check wins; the last Escape case tests visibility only. Any
    ''' exception from the called handlers is silently discarded here.
    ''' </summary>
    Private Sub cajFrmCapturaVentasProgramasBeneficios_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F9
                    If pnlSeleccionPrograma.Enabled And pnlSeleccionPrograma.Visible Then
                        btnF9OK_Click(sender, e)
                    ElseIf pnlBeneficiosRegresados.Enabled And pnlBeneficiosRegresados.Visible Then
                        btnF9AplicarBeneficios_Click(sender, e)
                    ElseIf pnlActivarTarjeta.Enabled And pnlActivarTarjeta.Visible Then
                        btnActivarTarjetaF9_Click(sender, e)
                    End If
                Case Keys.Escape
                    If pnlSeleccionPrograma.Enabled And pnlSeleccionPrograma.Visible Then
                        btnCancelar_Click(sender, e)
                    ElseIf pnlBeneficiosRegresados.Enabled And pnlBeneficiosRegresados.Visible Then
                        btnCotizarDeNuevo_Click(sender, e)
                    ElseIf pnlActivarTarjeta.Enabled And pnlActivarTarjeta.Visible Then
                        btnActivarTarjetaESC_Click(sender, e)
                    ElseIf pnlPromocionesEspeciales.Enabled And pnlPromocionesEspeciales.Visible Then
                        btnCerrarPromocionesE_Click(sender, e)
                    ElseIf pnlCSActualizarCliente.Enabled And pnlCSActualizarCliente.Visible Then
                        btnCSCancelarAct_Click(sender, e)
                    ElseIf pnlCSPanelNoProductos.Visible Then
                        btnCSRegresarPanelNoProductos_Click(sender, e)
                    End If
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Places the form just below the owner's "rbtMenu" control with a 6-pixel overlap, e.g. a menu
    ''' 130 pixels high gives Top 124. Without an owner or that control, the exception goes to
    ''' mostrarMensaje and the remaining lines do not run.
    ''' </summary>
    Private Sub cajFrmCapturaVentasProgramasBeneficios_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            Me.Top = Owner.Controls.Item("rbtMenu").Height - 6
            Me.Left = 2
            lblProgramaBeneficios.Height = 40
            lblProgramaBeneficios.Appearance.ForeColor = Color.DarkRed
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' With no card number the user is told and the dialog stays open. A card already read
    ''' (lTarjetaLeida) ends the dialog with Yes; otherwise the typed number is handed to
    ''' ValidarTarjeta.
    ''' </summary>
    Private Sub btnF9OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnF9OK.Click
        Try
            Dim wsTarjeta As New CirculoDeLaSaludWS.WSCirculodelaSalud
            Dim tablaPrograma As New ModuloCatalogos.ProgramasBeneficiosDS.programasBeneficiosDTDataTable
            If txtNumeroTarjeta.Text.Trim.Length = 0 Then
                mostrarMensaje("No se a leido la tarjeta del cliente", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                Exit Sub
            Else
                If lTarjetaLeida Then
                    DialogResult = Windows.Forms.DialogResult.Yes
                Else
                    If txtNumeroTarjeta.Text.Trim.Length > 0 Then
                        ValidarTarjeta()
                    Else
                        DialogResult = Windows.Forms.DialogResult.No
                    End If
                End If
            End If
        Catch ex As WebException
            mostrarMensaje(ex.Message, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the activation panel to blank text, the male option and today's date, and shows the
    ''' logged-in user's name, so each opening of the panel starts from the same defaults.
    ''' </summary>
    Private Sub LimpiarActivarTarjeta()
        Try
            txtATNombre.Text = ""
            txtATApellidoPaterno.Text = ""
            txtATApellidoMaterno.Text = ""
            txtATTelefono.Text = ""
            txtATEmail.Text = ""
            txtATCP.Text = ""
            rbATMasculino.Checked = True
            ' Today.Date has no time part, so this default passes the future-date check in
            ' validaDatosActivarTarjeta.
            dtpATFechaNacimiento.Value = Today.Date
            lblATUsuarioActivo.Text = lClsConfiguracionGeneral.prUsuarioLogueado.NombUsuario
        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar el formulario de activación de tarjeta", ex)
        End Try
    End Sub

    ''' <summary>
    ''' True puts the dialog into activation mode: the selection and benefits panels and the general
    ''' options are disabled, and the activation panel is shown in front with cleared fields, the
    ''' card number copied into its label, and fixed bounds of 359 by 462 at (350, 50). False hides
    ''' the panel and re-enables the rest; it does not clear the fields.
    ''' </summary>
    Private Sub BloqueaPanelTarjeta(ByVal resultado As Boolean)
        Try
            If resultado Then
                pnlSeleccionPrograma.Enabled = False
                pnlBeneficiosRegresados.Enabled = False
                pnlActivarTarjeta.Enabled = True
                pnlActivarTarjeta.Visible = True
                gbOpcionesGenerales.Enabled = False
                pnlActivarTarjeta.BringToFront()
                LimpiarActivarTarjeta()
                lblNumeroTarjeta.Text = txtNumeroTarjeta.Text
                txtATNombre.Focus()

                pnlActivarTarjeta.Left = 350
                pnlActivarTarjeta.Top = 50
                pnlActivarTarjeta.Width = 359
                pnlActivarTarjeta.Height = 462
            Else
                pnlActivarTarjeta.Enabled = False
                pnlActivarTarjeta.Visible = False
                pnlSeleccionPrograma.Enabled = True
                pnlBeneficiosRegresados.Enabled = True
                gbOpcionesGenerales.Enabled = True
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de activar los paneles")
        End Try
    End Sub

    ''' <summary>
    ''' Activates the card typed in txtNumeroTarjeta on the current lSesionCirculoDeLaSalud session,
    ''' under the logged-in user's name. On acceptance, a new session and the card data are loaded
    ''' and the form ends with Yes. On rejection, the panel closes and lSesionCirculoDeLaSalud,
    ''' lCodigoCadenaProgramaBeneficios and lCodigoSucursalProgramaBeneficios are cleared to "". A
    ''' WebException is shown; other exceptions are wrapped and rethrown.
    ''' </summary>
    Private Sub ActivarTarjeta()
        Try
            Dim wsCirculoDeLaSalud As New CirculoDeLaSaludWS.WSCirculodelaSalud
            Dim resultadoActivacion As CirculoDeLaSaludWS.ResponseActivateCard
            Dim resultadoLogin As CirculoDeLaSaludWS.ResponseLogin
            Dim tarjeta As CirculoDeLaSaludWS.Tarjeta
            Dim sexo As String
            Dim estadoCivil As String
            Dim fechaNacimiento As String
            Dim tipoPrograma As Integer
            Dim resultadoConsulta As ModuloCatalogos.ProgramasBeneficiosDS.programasBeneficiosDTDataTable
            Dim campos As DataRow
            If Not validaDatosActivarTarjeta() Then Exit Sub
            If rbCirculoSalud.Checked Then
                tipoPrograma = 1
            End If
            resultadoConsulta = New ModuloCatalogos.ProgramasBeneficiosDS.programasBeneficiosDTDataTable
            lClsConfiguracionGeneral.fillDataProgramasBeneficios(tipoPrograma, resultadoConsulta)

            If resultadoConsulta.Rows.Count > 0 Then
                campos = resultadoConsulta.Rows(0)
                Try
                    wsCirculoDeLaSalud.Url = campos(7)
                Catch ex As Exception
                    mostrarMensaje("Formato de URL incorrecto. Revise su configuración", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)
                    Exit Sub
                End Try

            Else
                mostrarMensaje("No hay programas de beneficios activos", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                Exit Sub
            End If

            ' The same zero-padded year-month-day string as the update path; only year, month and
            ' day go in, so any time of day on the picker is dropped before CDate turns it back
            ' into a Date.
            fechaNacimiento = dtpATFechaNacimiento.Value.Year & "-" & dtpATFechaNacimiento.Value.Month.ToString("00") & "-" & dtpATFechaNacimiento.Value.Day.ToString("00")

            ' Every text field is trimmed here, unlike the update path, and sex is "M" only when
            ' the male option is checked.
            resultadoActivacion = wsCirculoDeLaSalud.ActivateCardUser(lSesionCirculoDeLaSalud, lClsConfiguracionGeneral.prUsuarioLogueado.NombUsuario, txtNumeroTarjeta.Text.Trim, _
                                                                             txtATNombre.Text.Trim, txtATApellidoPaterno.Text.Trim, txtATApellidoMaterno.Text.Trim, _
                                                                             txtATTelefono.Text.Trim, txtATEmail.Text.Trim, IIf(rbATMasculino.Checked, "M", "F"), _
                                                                             CDate(fechaNacimiento), txtATCP.Text.Trim)
            ' The failure branch shows a fixed message rather than the service's own error text.
            If Not resultadoActivacion.HuboError Then
                mostrarMensaje("Tarjeta activada", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                ' The activation session is closed before logging in again; from here on, the
                ' service calls use the session returned by Login.
                wsCirculoDeLaSalud.Logout(lSesionCirculoDeLaSalud)
                'Inicia la sesion
                If rbCirculoSalud.Checked Then
                    tipoPrograma = 1
                End If
                ' The configuration row is read again and the URL reset, so the new login uses the
                ' same program settings as the activation.
                resultadoConsulta = New ModuloCatalogos.ProgramasBeneficiosDS.programasBeneficiosDTDataTable
                lClsConfiguracionGeneral.fillDataProgramasBeneficios(tipoPrograma, resultadoConsulta)

                If resultadoConsulta.Rows.Count > 0 Then
                    campos = resultadoConsulta.Rows(0)
                    Try
                        wsCirculoDeLaSalud.Url = campos(7)
                    Catch ex As Exception
                        mostrarMensaje("Formato de URL incorrecto. Revise su configuración", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)
                        Exit Sub
                    End Try

                    ' Columns 3 to 6 of the first row are the login arguments, and columns 5 and 6
                    ' are also stored just after, so this table's column positions must stay
                    ' fixed.
                    resultadoLogin = wsCirculoDeLaSalud.Login(campos(3), campos(4), campos(5), campos(6))
                    ' If the new login fails, the form stays open with the message and no card
                    ' data is read.
                    If resultadoLogin.HuboError Then
                        mostrarMensaje(resultadoLogin.MensajeError, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        Exit Sub
                    End If
                    lSesionCirculoDeLaSalud = resultadoLogin.Sesion
                    lCodigoCadenaProgramaBeneficios = campos(5)
                    lCodigoSucursalProgramaBeneficios = campos(6)
                Else
                    mostrarMensaje("No hay programas de beneficios activos", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                    Exit Sub
                End If
                'Leemos tarjeta
                tarjeta = wsCirculoDeLaSalud.GetInfoCard(lSesionCirculoDeLaSalud, txtNumeroTarjeta.Text.Trim)
                ' The card is read with the new session; an error here leaves lTarjetaLeida
                ' unchanged and the form open.
                If tarjeta.HuboError Then
                    mostrarMensaje(tarjeta.MensajeError, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    Exit Sub
                End If
                ' These fields record the card just read, and lTarjetaLeida makes a later F9 OK
                ' end the dialog with Yes without validating again.
                lTarjetaLeida = True
                lProgramaSeleccionado = ProgramaBeneficios.circuloDeLaSalud
                lNumeroTarjeta = txtNumeroTarjeta.Text.Trim
                BloqueaPanelTarjeta(False)
                ' The client's full name comes from the card read, so the user sees whose card it
                ' now is before the dialog closes with Yes.
                mostrarMensaje("Cliente Tarjeta" & vbCrLf & tarjeta.cliente.Nombre & " " & tarjeta.cliente.ApellidoPaterno & " " & tarjeta.cliente.ApellidoMaterno, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                DialogResult = Windows.Forms.DialogResult.Yes
                Me.Close()
            Else
                mostrarMensaje("Sucedió un error al intentar activar la tarjeta. Intentelo de nuevo más tarde", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)
                ' The panel is hidden and the session logged out and cleared, so after a rejected
                ' activation the form holds no session.
                BloqueaPanelTarjeta(False)
                wsCirculoDeLaSalud.Logout(lSesionCirculoDeLaSalud)
                lSesionCirculoDeLaSalud = ""
                lCodigoCadenaProgramaBeneficios = ""
                lCodigoSucursalProgramaBeneficios = ""
            End If
        Catch ex As WebException
            mostrarMensaje(ex.Message, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
        Catch ex As Exception
            Throw New Exception("Error al activar la tarjeta del programa de beneficios", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same stop-at-first-failure pattern as validaDatosActualizarTarjeta, for the
    ''' activation panel's fields: name, both surnames, phone, email and postal code are required,
    ''' and the birth date may not be later than now.
    ''' </summary>
    Private Function validaDatosActivarTarjeta() As Boolean
        Try
            If txtATNombre.Text.Trim.Length = 0 Then
                mostrarMensaje("Capture el nombre del cliente", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                txtATNombre.Focus()
                Return False
            End If
            If txtATApellidoPaterno.Text.Trim.Length = 0 Then
                mostrarMensaje("Capture el apellido paterno del cliente", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                txtATApellidoPaterno.Focus()
                Return False
            End If
            If txtATApellidoMaterno.Text.Trim.Length = 0 Then
                mostrarMensaje("Capture el apellido materno del cliente", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                txtATApellidoMaterno.Focus()
                Return False
            End If
            If txtATTelefono.Text.Trim.Length = 0 Then
                mostrarMensaje("Capture el telefono del cliente", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                txtATTelefono.Focus()
                Return False
            End If
            If txtATEmail.Text.Trim.Length = 0 Then
                mostrarMensaje("Capture el email del cliente", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                txtATEmail.Focus()
                Return False
            Else
                ' The format check sits inside the non-blank branch, so it only ever sees a
                ' non-empty email.
                If Not validaEmail(txtATEmail.Text) Then
                    mostrarMensaje("Formato de correo incorrecto. Por favor verifíquelo", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    txtATEmail.Focus()
                    Return False
                End If
            End If

            If txtATCP.Text.Trim.Length = 0 Then
                mostrarMensaje("Capture el código postal del cliente", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                txtATCP.Focus()
                Return False
            End If
            If dtpATFechaNacimiento.Value > Date.Now() Then
                mostrarMensaje("La fecha de nacimiento no puede ser mayor a la fecha actual", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                dtpATFechaNacimiento.Focus()
                Return False
            End If
            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de validar los datos del cliente para activar la tarjeta", ex)
        End Try
    End Function


    ''' <summary>
    ''' Setting DialogResult on a modally shown form closes it, so no explicit Close is needed; Yes
    ''' is the same result that btnF9OK_Click and ActivarTarjeta give for an accepted card.
    ''' </summary>
    Private Sub btnF9AplicarBeneficios_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnF9AplicarBeneficios.Click
        Try
            DialogResult = Windows.Forms.DialogResult.Yes
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns No; the Close call ends the form even when it is not shown modally.
    ''' </summary>
    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Try
            DialogResult = Windows.Forms.DialogResult.No
            Me.Close()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' No also ends a modal dialog, so this button returns the same result as Cancel.
    ''' </summary>
    Private Sub btnCotizarDeNuevo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCotizarDeNuevo.Click
        Try
            DialogResult = Windows.Forms.DialogResult.No
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The body is empty, so rows keep the grid's default style.
    ''' </summary>
    Private Sub grdProductos_FetchRowStyle(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.FetchRowStyleEventArgs) Handles grdProductos.FetchRowStyle
        Try

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdProductos_RowColChange(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.RowColChangeEventArgs) Handles grdProductos.RowColChange
        Try
            ' This runs only when the current row actually changes. grdProductos.Row is used as an
            ' index into ldtProductos, so the grid's row order must match the table's.
            ' La venta vacía esa tabla al terminar y el diálogo ya cerrado sigue enlazado a ella: sin
            ' renglón actual no hay producto que mostrar.
            If e.LastRow <> grdProductos.Row And grdProductos.Row >= 0 Then
                ' ldtProductosInformacion is used as a single-row table; the first time it is
                ' empty, a row is added with zeros in its first two columns, and the four columns
                ' below then overwrite the values.
                If ldtProductosInformacion.Rows.Count = 0 Then
                    ldtProductosInformacion.Rows.Add(0, 0)
                End If
                ' Copies four values of the selected product, e.g. moving from grid row 2 to row 5
                ' loads row 5's precioOferta, precioSistema, piezasPorEntregrar and existencia
                ' into the information row.
                ldtProductosInformacion.Rows(0)("precioOferta") = ldtProductos.Rows(grdProductos.Row)("precioOferta")
                ldtProductosInformacion.Rows(0)("precioSistema") = ldtProductos.Rows(grdProductos.Row)("precioSistema")
                ldtProductosInformacion.Rows(0)("piezasPorEntregrar") = ldtProductos.Rows(grdProductos.Row)("piezasPorEntregrar")
                ldtProductosInformacion.Rows(0)("existencia") = ldtProductos.Rows(grdProductos.Row)("existencia")
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The body is empty, so the panel paints with its default drawing.
    ''' </summary>
    Private Sub pnlActivarTarjeta_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlActivarTarjeta.Paint

    End Sub

    ''' <summary>
    ''' The body is empty, so keys typed into the name box are not filtered.
    ''' </summary>
    Private Sub txtATNombre_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtATNombre.KeyPress
        Try

        Catch ex As Exception

        End Try
    End Sub
End Class
