Imports System.IO
Imports System.Security
Imports System.Security.Permissions
Imports Microsoft.Win32
Imports System.Text
Imports ProyectoBase
Imports ModuloCatalogos
Public Class cnfFrmRegistroLicencia
    Private lUrlServicioActivacion As String
    Private lcontraseñaZip As String
    Private lSemilla As String
    Private lNombreSolucion As String
    Private lintentos As Integer
    Private WithEvents servicio As New BelvoVio.ServicioLicencias.Service1
    Private lflag As Boolean = False
    Private hiloTemporal As Threading.Thread
    Private licenciaTemporal As Boolean
    Public Event mensaje(ByVal mensaje As String, ByVal esError As Boolean)
    Private Delegate Sub CERRAR()
    Private lInicio As Boolean = True
    Private lCPValido As Boolean = False
    Sub New(ByVal urlservicioActivacion As String, ByVal contraseñaArchivos As String, ByVal semilla As String, ByVal nombreSolucion As String)
        MyBase.New()
        Try
            InitializeComponent()

            lInicio = False
            lUtilCls = New UtilCls

            My.User.InitializeWithWindowsUser()
            AddHandler servicio.VerificarExisteProductoPorHuellaDigitalCompleted, AddressOf llamadaCompletadaVerificacion

            AddHandler servicio.RevocarLicenciaCompleted, AddressOf llamadaCompletadaRevocacion

            AddHandler servicio.ActivarProductoCompleted, AddressOf llamadaCompletadaActivacion

            AddHandler servicio.RegistrarUsuarioActivarLicenciaCompleted, AddressOf llamadaCompletaRegistroActivacion

            ldtPaises = New PaisesDS.PaisesDTDataTable
            ldtMunicipios = New PaisesDS.MunicipiosDTDataTable
            If My.User.IsInRole(Microsoft.VisualBasic.ApplicationServices.BuiltInRole.Administrator) = False Then
                cnfFrmBase.mostrarMensaje("Para ejecutar esta aplicación, necesita permisos de administrador y su usuario no cuenta con ellos, la pantalla de cerrará.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)
                Me.Close()
            End If
            CheckForIllegalCrossThreadCalls = False
            Control.CheckForIllegalCrossThreadCalls = False
            CheckForIllegalCrossThreadCalls = False
            lcontraseñaZip = contraseñaArchivos
            lUrlServicioActivacion = urlservicioActivacion
            lNombreSolucion = nombreSolucion
            If semilla.Length <= 8 And semilla.Length > 0 Then
                lSemilla = semilla
            Else
                Throw New Exception("error en la parametrización")
            End If
            txtSRCorreo.Focus()
            configuraCombo()
        Catch sysEx As Exception
            Throw New Exception("Error al tratar de instanciar el formulario de Conexion a BD", sysEx)
        End Try
    End Sub

    Private Sub animarEnvioInformacion(ByVal activarPanel As Boolean)
        Try
            If pnlActivarLicencia.Visible Then
                ''Deshabilitar todos los objetos del pnlActivarLicencia
                btnRegistrarse.Enabled = False
                txtSRCorreo.Enabled = False
                txtSRPassword.Enabled = False
                txtSRSerial1.Enabled = False
                txtSRSerial2.Enabled = False
                txtSRSerial3.Enabled = False
                txtSRSerial4.Enabled = False
                btnActivarLicencia.Enabled = False
            ElseIf pnlRegistroYActivacion.Visible Then
                ''Deshabilitar todos los objetos del pnlRegistroYActivacion
                txtNRNombreUsuario.Enabled = False
                txtNRCorreo.Enabled = False
                txtNRCorreo2.Enabled = False
                txtNRPassword.Enabled = False
                txtNRPassword2.Enabled = False
                txtNRNombreFarmacia.Enabled = False
                txNRLada.Enabled = False
                txtNRTelefono.Enabled = False
                cboNRPaises.Enabled = False
                txtNRCodigoPostal.Enabled = False
                cboNREstado.Enabled = False
                cboNRCiudad.Enabled = False
                txtNRSerial1.Enabled = False
                txtNRSerial2.Enabled = False
                txtNRSerial3.Enabled = False
                txtNRSerial4.Enabled = False
                btnNRCancelar.Enabled = False
                btnRegistrarseYActivar.Enabled = False
                chkNRAvisoPrivacidad.Enabled = False
                lblAvisoPrivacidad.Enabled = False
            End If
        Catch sysEx As Exception
            Throw New Exception("Error al tratar de animar la pantalla", sysEx)
        End Try
    End Sub

    Private Sub desanimarEnvoInformacion()
        Try
            If pnlActivarLicencia.Visible Then
                'Habilitar todos los objetos del pnlActivarLicencia
                btnRegistrarse.Enabled = True
                txtSRCorreo.Enabled = True
                txtSRPassword.Enabled = True
                txtSRSerial1.Enabled = True
                txtSRSerial2.Enabled = True
                txtSRSerial3.Enabled = True
                txtSRSerial4.Enabled = True
                btnActivarLicencia.Enabled = True
            ElseIf pnlRegistroYActivacion.Visible Then
                'Habilitar todos los objetos del pnlRegistroYActivacion
                txtNRNombreUsuario.Enabled = True
                txtNRCorreo.Enabled = True
                txtNRCorreo2.Enabled = True
                txtNRPassword.Enabled = True
                txtNRPassword2.Enabled = True
                txtNRNombreFarmacia.Enabled = True
                txNRLada.Enabled = True
                txtNRTelefono.Enabled = True
                cboNRPaises.Enabled = True
                txtNRCodigoPostal.Enabled = True
                cboNREstado.Enabled = True
                cboNRCiudad.Enabled = True
                txtNRSerial1.Enabled = True
                txtNRSerial2.Enabled = True
                txtNRSerial3.Enabled = True
                txtNRSerial4.Enabled = True
                btnNRCancelar.Enabled = True
                btnRegistrarseYActivar.Enabled = True
                chkNRAvisoPrivacidad.Enabled = True
                lblAvisoPrivacidad.Enabled = True
            End If
            Me.Cursor = Cursors.Default
        Catch sysEx As Exception
            Throw New Exception("Error al tratar de animar la pantalla", sysEx)
        End Try
    End Sub

    Private Function validarDatosActivacion() As Boolean
        Dim controlFoco As Control
        ErrorProvider1.Clear()
        Dim i As Integer = 0
        Try

            Dim emailvalido As New System.Text.RegularExpressions.Regex("\w+([-+.']\w+)*@\w+([-.]\w+)*\.\w+([-.]\w+)*")

            ''validar el CORREO ELECTRONICO
            If Not emailvalido.IsMatch(txtSRCorreo.Text) Then
                If i = 0 Then : controlFoco = txtSRCorreo : End If
                ErrorProvider1.SetError(txtSRCorreo, "Formato de correo incorrecto.")
                i += 1
            End If
            ''validar la CONTRASEÑA
            If txtSRPassword.Text = String.Empty Then
                If i = 0 Then : controlFoco = txtSRPassword : End If
                ErrorProvider1.SetError(txtSRPassword, "Proporcione una contraseña.")
                i += 1
            ElseIf txtSRPassword.Text.Length < 8 Then
                If i = 0 Then : controlFoco = txtSRPassword : End If
                ErrorProvider1.SetError(txtSRPassword, "La contraseña debe ser mínimo de 8 caracteres.")
                i += 1
            End If
            If txtSRSerial1.Text.Trim.Length() < 4 Then
                controlFoco = txtSRSerial1
                ErrorProvider1.SetError(txtSRSerial1, "El serial tiene que ser de 4 caracteres.")
                i += 1
            End If
            If txtSRSerial2.Text.Trim.Length() < 4 Then
                If i = 0 Then : controlFoco = txtSRSerial2 : End If
                ErrorProvider1.SetError(txtSRSerial2, "El serial tiene que ser de 4 caracteres.")
                i += 1
            End If
            If txtSRSerial3.Text.Trim.Length() < 4 Then
                If i = 0 Then : controlFoco = txtSRSerial3 : End If
                ErrorProvider1.SetError(txtSRSerial3, "El serial tiene que ser de 4 caracteres.")
                i += 1
            End If
            If txtSRSerial4.Text.Trim.Length() < 4 Then
                If i = 0 Then : controlFoco = txtSRSerial4 : End If
                ErrorProvider1.SetError(txtSRSerial4, "El serial tiene que ser de 4 caracteres.")
                i += 1
            End If
            If i > 0 Then
                controlFoco.Focus()
                Return False
            Else
                Return True
            End If
        Catch sysex As System.Exception
            Throw New Exception("Error al tratar de validar los datos de Activación", sysex)
        End Try
    End Function
    Private Function validarDatosRegistroActivacion() As Boolean
        Dim controlFoco As Control
        Dim i As Integer = 0
        ErrorProvider1.Clear()
        Try

            ''validar NOMBRE DE USUARIO
            If txtNRNombreUsuario.Text.Trim = String.Empty Then
                controlFoco = txtNRNombreUsuario
                ErrorProvider1.SetError(txtNRNombreUsuario, "Proporcione su nombre de registro.")
                i += 1
            End If

            ''validar el CORREO ELECTRONICO
            If txtNRCorreo.Text.Trim = String.Empty Then
                If i = 0 Then : controlFoco = txtNRCorreo : End If
                ErrorProvider1.SetError(txtNRCorreo, "Proporcione un correo electrónico.")
                i += 1
            Else

                Dim emailvalido As New System.Text.RegularExpressions.Regex("\w+([-+.']\w+)*@\w+([-.]\w+)*\.\w+([-.]\w+)*")
                If Not emailvalido.IsMatch(txtNRCorreo.Text) Then
                    If i = 0 Then : controlFoco = txtNRCorreo : End If
                    ErrorProvider1.SetError(txtNRCorreo, "Formato de correo incorrecto.")
                    i += 1
                End If
            End If

            ''validar VERIFICACION DE EMAIL
            If txtNRCorreo2.Text.Trim = String.Empty Then
                If i = 0 Then : controlFoco = txtNRCorreo2 : End If
                ErrorProvider1.SetError(txtNRCorreo2, "Confirme el correo electrónico.")
                i += 1
            Else

                Dim emailvalido2 As New System.Text.RegularExpressions.Regex("\w+([-+.']\w+)*@\w+([-.]\w+)*\.\w+([-.]\w+)*")
                If Not emailvalido2.IsMatch(txtNRCorreo2.Text) Then
                    If i = 0 Then : controlFoco = txtNRCorreo2 : End If
                    ErrorProvider1.SetError(txtNRCorreo2, "Formato de correo incorrecto.")
                    i += 1
                End If
            End If

            ''Validar coincidencia de correo
            If txtNRCorreo.Text.ToUpper.Trim <> txtNRCorreo2.Text.ToUpper.Trim Then
                If i = 0 Then : controlFoco = txtNRCorreo2 : End If
                ErrorProvider1.SetError(txtNRCorreo2, "Los correos no coinciden.")
                i += 1
            End If

            ''validar la CONTRASEÑA
            If txtNRPassword.Text = String.Empty Then
                If i = 0 Then : controlFoco = txtNRPassword : End If
                ErrorProvider1.SetError(txtNRPassword, "Proporcione una contraseña.")
                i += 1
            ElseIf txtNRPassword.Text.Length < 8 Then
                If i = 0 Then : controlFoco = txtNRPassword : End If
                ErrorProvider1.SetError(txtNRPassword, "La contraseña debe de ser mínimo de 8 caracteres.")
                i += 1
            End If

            ''validar VERIFICACION DE PASSWORD
            If txtNRPassword2.Text = String.Empty Then
                If i = 0 Then : controlFoco = txtNRPassword2 : End If
                ErrorProvider1.SetError(txtNRPassword2, "Confirme la contraseña.")
                i += 1
            ElseIf txtNRPassword2.Text.Length < 8 Then
                If i = 0 Then : controlFoco = txtNRPassword2 : End If
                ErrorProvider1.SetError(txtNRPassword2, "La contraseña debe de ser mínimo de 8 caracteres.")
                i += 1
            End If

            ''Validar coincidencia de contraseña
            If txtNRPassword.Text <> txtNRPassword2.Text Then
                If i = 0 Then : controlFoco = txtNRPassword2 : End If
                ErrorProvider1.SetError(txtNRPassword2, "Las contraseñas no coinciden.")
                i += 1
            End If

            ''validar NOMBRE DE LA FARMACIA
            If txtNRNombreFarmacia.Text.Trim = String.Empty Then
                controlFoco = txtNRNombreFarmacia
                ErrorProvider1.SetError(txtNRNombreFarmacia, "Proporcione el nombre de la farmacia.")
                i += 1
            End If

            ''validar LADA
            If txNRLada.Text.Trim = String.Empty Then
                If i = 0 Then : controlFoco = txNRLada : End If
                ErrorProvider1.SetError(txNRLada, "Proporcione la clave lada.")
                i += 1
            End If

            ''validar TELEFONO
            If txtNRTelefono.Text.Trim = String.Empty Then
                If i = 0 Then : controlFoco = txtNRTelefono : End If
                ErrorProvider1.SetError(txtNRTelefono, "Proporcione el teléfono.")
                i += 1
            End If

            ''validar CODIGO POSTAL
            If txtNRCodigoPostal.Text.Trim = String.Empty Then
                If i = 0 Then : controlFoco = txtNRCodigoPostal : End If
                ErrorProvider1.SetError(txtNRCodigoPostal, "Proporcione el código postal.")
                i += 1
            End If

            ''validar PAIS
            If cboNRPaises.SelectedIndex = -1 Then
                If i = 0 Then : controlFoco = cboNRPaises : End If
                ErrorProvider1.SetError(cboNRPaises, "Seleccione un país de la lista.")
                i += 1
            End If


            If lCPValido = True Then
                If cboNRCiudad.Text.Trim.Length = 0 Then
                    cboNRCiudad.Text = ""
                End If
            Else
                If cboNRCiudad.Text.Trim.Length = 0 Then
                    If i = 0 Then : controlFoco = cboNRCiudad : End If
                    ErrorProvider1.SetError(cboNRCiudad, "Proporcione la ciudad.")
                    i += 1
                End If

            End If

            ''validar ESTADO
            If cboNREstado.Text.Trim.Length = 0 Then
                If i = 0 Then : controlFoco = cboNREstado : End If
                ErrorProvider1.SetError(cboNREstado, "Seleccione un estado de la lista.")
                i += 1
            End If

            If txtNRSerial1.Text.Trim.Length() < 4 Then
                If i = 0 Then : controlFoco = txtNRSerial1 : End If
                ErrorProvider1.SetError(txtNRSerial1, "El serial tiene que ser de 4 caracteres.")
                i += 1
            End If
            If txtNRSerial2.Text.Trim.Length() < 4 Then
                If i = 0 Then : controlFoco = txtNRSerial2 : End If
                ErrorProvider1.SetError(txtNRSerial2, "El serial tiene que ser de 4 caracteres.")
                i += 1
            End If
            If txtNRSerial3.Text.Trim.Length() < 4 Then
                If i = 0 Then : controlFoco = txtNRSerial3 : End If
                ErrorProvider1.SetError(txtNRSerial3, "El serial tiene que ser de 4 caracteres.")
                i += 1
            End If
            If txtNRSerial4.Text.Trim.Length() < 4 Then
                If i = 0 Then : controlFoco = txtNRSerial4 : End If
                ErrorProvider1.SetError(txtNRSerial4, "El serial tiene que ser de 4 caracteres.")
                i += 1
            End If
            If Not chkNRAvisoPrivacidad.Checked Then
                If i = 0 Then : controlFoco = chkNRAvisoPrivacidad : End If
                ErrorProvider1.SetError(lblAvisoPrivacidad, "Debe aceptar el Aviso de Privacidad.")
                i += 1
            End If

            If i > 0 Then
                controlFoco.Focus()
                Return False
            Else
                Return True
            End If
        Catch sysEx As Exception
            Throw New Exception("Error al tratar de validar los datos de registro y activación", sysEx)
        End Try
    End Function

    Private Sub grabarRegistros(ByVal uuid As Guid, ByVal fecha As Date, ByVal serial As String, ByVal poliza As Boolean, ByVal vigenciaDias As Integer, ByVal tipoLicencia As Integer, ByVal usuariosIlimitados As Boolean, ByVal maximoUsuarios As Integer, ByVal usuariosActuales As Integer)
        Try

            Dim registro = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\.NETFramework\v2.0.50727", True)
            Dim etiquetaExtions As RegistryKey = registro.CreateSubKey("Extensions")
            Dim etiquetaSerial As RegistryKey = etiquetaExtions.CreateSubKey(serial)

            etiquetaSerial.SetValue("UUID", uuid.ToString)
            etiquetaSerial.SetValue("Date", fecha.ToString)
            etiquetaSerial.SetValue("Serial", serial)
            etiquetaSerial.SetValue("Poliza", poliza.ToString)
            etiquetaSerial.SetValue("vigenciaDias", vigenciaDias.ToString)
            etiquetaSerial.SetValue("TipoLicencia", tipoLicencia.ToString)
            etiquetaSerial.SetValue("UsuariosIlimitados", usuariosIlimitados.ToString)
            etiquetaSerial.SetValue("MaximoUsuarios", maximoUsuarios.ToString)
            etiquetaSerial.SetValue("UsuariosActuales", usuariosActuales.ToString)
        Catch ex As System.Exception
            cnfFrmBase.mostrarMensaje("Ocurrió un error al obtener la información", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)
        End Try

    End Sub
    Private Function RespaldarRegistros(ByVal serial As String) As String
        Dim sb As New StringBuilder
        Try
            Dim subclave As String = "Software\Microsoft\.NETFramework\v2.0.50727\Extensions\" & serial
            sb.AppendLine("<Respaldo>")
            Dim etiquetaSerial As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(subclave, True)
            sb.AppendLine("<UUID>" & etiquetaSerial.GetValue("UUID").ToString & "</UUID>")

            sb.AppendLine("<Date>" & etiquetaSerial.GetValue("Date").ToString & "</Date>")
            sb.AppendLine("<Serial>" & etiquetaSerial.GetValue("Serial").ToString & "</Serial>")
            sb.AppendLine("<Poliza>" & etiquetaSerial.GetValue("Poliza").ToString & "</Poliza>")
            sb.AppendLine("<VigenciaDias>" & etiquetaSerial.GetValue("VigenciaDias").ToString & "</VigenciaDias>")
            sb.AppendLine("<TipoLicencia>" & etiquetaSerial.GetValue("TipoLicencia").ToString & "</TipoLicencia>")
            sb.AppendLine("<UsuariosIlimitados>" & etiquetaSerial.GetValue("UsuariosIlimitados").ToString & "</UsuariosIlimitados>")
            sb.AppendLine("<MaximoUsuarios>" & etiquetaSerial.GetValue("MaximoUsuarios").ToString & "</MaximoUsuarios>")
            sb.AppendLine("<UsuariosActuales>" & etiquetaSerial.GetValue("UsuariosActuales").ToString & "</UsuariosActuales>")
            sb.AppendLine("<HuellaDigital>" & UtilCls.obtenerhuellaDigitalSha1 & "</HuellaDigital>")
            sb.AppendLine("<Vencimiento>0</Vencimiento>")
            sb.Append("</Respaldo>")


            Return sb.ToString
        Catch sysex As Exception
            Throw New Exception("Error al realizar un proceso critico", sysex)
        End Try



    End Function

    Private Sub enviarActivacion()
        Try
            lflag = False
            Dim usuario As New ServicioLicencias.Usuario
            usuario.prCorreo = txtSRCorreo.Text.Trim
            usuario.prPwd = UtilCls.convetirASha1(txtSRPassword.Text.Trim)
            Dim equipo As New ServicioLicencias.Equipo

            equipo.prSerial = txtSRSerial1.Text.Trim + txtSRSerial2.Text.Trim + txtSRSerial3.Text.Trim + txtSRSerial4.Text.Trim
            equipo.prHuellaDigitalSHA1 = UtilCls.obtenerhuellaDigitalSha1

            Dim activacion As New ServicioLicencias.Activacion
            activacion.prSerial = txtSRSerial1.Text.Trim + txtSRSerial2.Text.Trim + txtSRSerial3.Text.Trim + txtSRSerial4.Text.Trim
            activacion.prComentarios = " "
            activacion.prFechaActivacionSpecified = False
            activacion.prCorreoCliente = txtSRCorreo.Text.Trim

            servicio.Url = lUrlServicioActivacion
            Dim ActivacionRequest As New ServicioLicencias.ActivacionRequest
            With ActivacionRequest
                .Equipo = equipo
                .Usuario = usuario
                .Activacion = activacion
            End With
            servicio.ActivarProductoAsync(ActivacionRequest)
        Catch ex As Exception
            desanimarEnvoInformacion()
            Throw New Exception("error inesperado al crear la solicitud de la activacion", ex)

        End Try


    End Sub


    ''Configura los combos
    Private Sub configuraCombo()
        Try

            With cboNREstado
                .DataSource = ldtEstados
                .ValueMember = ldtEstados.codigoEstadoColumn.ColumnName
                .DisplayMember = ldtEstados.nombreEstadoColumn.ColumnName
            End With

            With cboNRCiudad
                .DataSource = ldtMunicipios
                .ValueMember = ldtMunicipios.codigoMunicipioColumn.ColumnName
                .DisplayMember = ldtMunicipios.nombreMunicipioColumn.ColumnName
            End With

            With cboNRMunicipio
                .DataSource = ldtMunicipios
                .ValueMember = ldtMunicipios.codigoMunicipioColumn.ColumnName
                .DisplayMember = ldtMunicipios.nombreMunicipioColumn.ColumnName
            End With

        Catch sysex As System.Exception
            Throw New Exception("Error al tratar de configurar el combo", sysex)
        End Try
    End Sub

    ''Habilita/Deshabilita campos de acuerdo al pais
    Private Sub habilitarPorPais(ByVal esMexico As Boolean)
        Try
            ''Readaptar los controles a necesidades de México
            If esMexico Then
                btnNRCPVerificar.Visible = True

                cboNREstado.Enabled = False
                cboNRCiudad.Enabled = False

                lblMunicipio.Visible = True
                cboNRMunicipio.Visible = True
                cboNRMunicipio.Enabled = False

                lblColonia.Visible = True
                cboNRColonia.Visible = True

                cboNREstado.Text = ""
                cboNRCiudad.Text = ""
                cboNRMunicipio.Text = ""
                cboNRColonia.Text = ""
                txtNRCodigoPostal.Text = ""

            Else
                btnNRCPVerificar.Visible = False

                cboNREstado.Enabled = True

                cboNRCiudad.Enabled = True

                lblMunicipio.Visible = False
                cboNRMunicipio.Visible = False
                cboNRMunicipio.Enabled = False

                lblColonia.Visible = False
                cboNRColonia.Visible = False

                cboNREstado.Text = ""
                cboNRCiudad.Text = ""
                cboNRMunicipio.Text = ""
                cboNRColonia.Text = ""
                txtNRCodigoPostal.Text = ""
            End If
        Catch sysex As System.Exception
            Throw New Exception("Error al tratar de habilitar los controles al seleccionar un país", sysex)
        End Try
    End Sub

    Private Sub llamadaCompletaRegistroActivacion(ByVal sender As Object, ByVal e As ServicioLicencias.RegistrarUsuarioActivarLicenciaCompletedEventArgs)
        Try
            Dim serial As String = txtNRSerial1.Text + txtNRSerial2.Text + txtNRSerial3.Text + txtNRSerial4.Text
            If e.Error Is Nothing Then
                Me.ControlBox = True

                Me.Cursor = Cursors.Default
                If e.Result.prActivacion Then
                    Me.grabarRegistros(System.Guid.NewGuid, System.DateTime.Now, serial, e.Result.prPoliza, e.Result.prDiasVigencia, e.Result.prTipoLicencia, e.Result.prClientesIlimitados, e.Result.prMaximoLicenciasCliente, e.Result.prLicenciasClienteActuales)
                    Dim zip As New Ionic.Zip.ZipFile
                    zip.Password = lcontraseñaZip
                    zip.CompressionLevel = Ionic.Zlib.CompressionLevel.BestCompression

                    Dim archivo192 As String = EncriptadorDeArchivos.Cifrado(1, 1, Me.RespaldarRegistros(serial), lSemilla, lSemilla)
                    Dim archivo As String = Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(serial))

                    zip.AddEntry(archivo & ".txt", archivo192)
                    zip.Save(Environment.GetEnvironmentVariable("windir") & "\system32\" & archivo & ".zip")
                    System.IO.File.SetCreationTime(Environment.GetEnvironmentVariable("windir") & "\system32\" & archivo & ".zip", New Date(2009, 1, 15, 12, 0, 0))
                    System.IO.File.SetLastWriteTime(Environment.GetEnvironmentVariable("windir") & "\system32\" & archivo & ".zip", New Date(2009, 1, 15, 12, 0, 0))
                    System.IO.File.SetAttributes(Environment.GetEnvironmentVariable("windir") & "\system32\" & archivo & ".zip", IO.FileAttributes.Hidden)

                    cnfFrmBase.mostrarMensaje("Registro de usuario y activación de licencia realizados con éxito.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                    Environment.SetEnvironmentVariable("Serial", serial, EnvironmentVariableTarget.Machine)
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                    Me.Dispose()
                Else
                    cnfFrmBase.mostrarMensaje("Sucedió un error, revise nuevamente la información e intente de nuevo.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)
                    desanimarEnvoInformacion()
                End If
            Else
                cnfFrmBase.mostrarMensaje("Ocurrio un error al registrar al usuario y/o activar la licencia", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)
                desanimarEnvoInformacion()
            End If
        Catch ex As Exception
            desanimarEnvoInformacion()
            Throw New Exception(ex.ToString)
        End Try
    End Sub
    Private Sub llamadaCompletadaActivacion(ByVal sender As Object, ByVal e As ServicioLicencias.ActivarProductoCompletedEventArgs)

        Try


            Dim serial As String = txtSRSerial1.Text + txtSRSerial2.Text + txtSRSerial3.Text + txtSRSerial4.Text
            If e.Error Is Nothing Then
                Me.Cursor = Cursors.Default
                If e.Result.prActivacion Then

                    Me.grabarRegistros(System.Guid.NewGuid, System.DateTime.Now, serial, e.Result.prPoliza, e.Result.prDiasVigencia, e.Result.prTipoLicencia, e.Result.prClientesIlimitados, e.Result.prMaximoLicenciasCliente, e.Result.prLicenciasClienteActuales)

                    Dim zip As New Ionic.Zip.ZipFile
                    zip.Password = lcontraseñaZip
                    zip.CompressionLevel = Ionic.Zlib.CompressionLevel.BestCompression

                    Dim archivo192 As String = EncriptadorDeArchivos.Cifrado(1, 1, Me.RespaldarRegistros(serial), lSemilla, lSemilla)
                    Dim archivo As String = Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(serial))

                    zip.AddEntry(archivo & ".txt", archivo192)
                    zip.Save(Environment.GetEnvironmentVariable("windir") & "\system32\" & archivo & ".zip")
                    System.IO.File.SetCreationTime(Environment.GetEnvironmentVariable("windir") & "\system32\" & archivo & ".zip", New Date(2009, 1, 15, 12, 0, 0))
                    System.IO.File.SetLastWriteTime(Environment.GetEnvironmentVariable("windir") & "\system32\" & archivo & ".zip", New Date(2009, 1, 15, 12, 0, 0))
                    System.IO.File.SetAttributes(Environment.GetEnvironmentVariable("windir") & "\system32\" & archivo & ".zip", IO.FileAttributes.Hidden)


                    cnfFrmBase.mostrarMensaje("Licencia activada satisfactoriamente.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                    Environment.SetEnvironmentVariable("Serial", serial, EnvironmentVariableTarget.Machine)
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                    Me.Dispose()
                Else
                    Select Case e.Result.prCodigoError
                        Case 1, 2, 3, 5, 6, 7
                            cnfFrmBase.mostrarMensaje(e.Result.prDescripcion, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)
                        Case 4
                            cnfFrmBase.mostrarMensaje("Error interno del servidor, no se pudo activar la licencia", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)
                    End Select

                End If

            End If
        Catch ex As Exception
            cnfFrmBase.mostrarMensaje("Error inesperado al tratar de activar el producto", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)

        Finally
            desanimarEnvoInformacion()
        End Try

    End Sub
    Private Sub llamadaCompletadaVerificacion(ByVal sender As Object, ByVal e As ServicioLicencias.VerificarExisteProductoPorHuellaDigitalCompletedEventArgs)
        lflag = True
        Try
            If e.Error Is Nothing Then
                If e.Result Is Nothing Then
                    desanimarEnvoInformacion()
                    Throw New Exception("error en el servicio de activación")
                End If

                If e.Result.prHayLicencia Then
                    If Not e.Result.prVigencia Then
                        cnfFrmBase.mostrarMensaje("Una licencia permanenete ya está activa en este equipo", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                        Me.Close()
                        Me.Dispose()
                        Exit Sub
                    Else
                        Dim rr As New ServicioLicencias.RevocacionRequest
                        rr.prRevocacion = New ServicioLicencias.Revocacion
                        rr.prRevocacion.prComentarios = "Actualizacion de licencia Temporal a Permanente".ToUpper
                        rr.prRevocacion.prMotivo = "Actualización de licencia Temporal a Permanente".ToUpper
                        rr.prRevocacion.prSerial = e.Result.prSerial
                        rr.prRevocacion.prFechaRevocacionSpecified = False

                        servicio.RevocarLicenciaAsync(rr)
                    End If
                Else

                    If lflag = True Then
                        enviarActivacion()
                    End If
                End If

            End If
        Catch ex As Exception
            desanimarEnvoInformacion()
            cnfFrmBase.mostrarMensaje("Sucedio un error inesperado al revocar la licencia temporal", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)
        End Try
    End Sub
    Private Sub llamadaCompletadaRevocacion(ByVal sender As Object, ByVal e As ServicioLicencias.RevocarLicenciaCompletedEventArgs)
        Try
            If e.Error Is Nothing Then
                If e.Result.prRevocacion Then
                    If File.Exists(Environment.GetEnvironmentVariable("windir") + "\System32\" & txtSRSerial1.Text & txtSRSerial2.Text & txtSRSerial3.Text & txtSRSerial4.Text & ".zip") Then
                        File.Delete(Environment.GetEnvironmentVariable("windir") + "\System32\" & txtSRSerial1.Text & txtSRSerial2.Text & txtSRSerial3.Text & txtSRSerial4.Text & ".zip")
                    End If
                End If
                enviarActivacion()
            Else
                desanimarEnvoInformacion()
                cnfFrmBase.mostrarMensaje("Ocurrió un error fuera de la aplicación al revocar la licencia temporal", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)
            End If

        Catch ex As Exception
            desanimarEnvoInformacion()
            cnfFrmBase.mostrarMensaje("Ocurrió un error inesperado al revocar la licencia temporal", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)
        End Try
    End Sub
    Private Sub guardar()
        Dim cliente As New ServicioLicencias.Cliente
        Dim solicitud As New ServicioLicencias.RegistrarUsuarioActivarLicenciaRequest
        Dim hfs1 As String = ""
        Try
            If validarDatosRegistroActivacion() Then

                With cliente
                    .prNombre = txtNRNombreUsuario.Text.Trim
                    .prApellidoP = "NA"
                    .prApellidoM = "NA"
                    .prCorreo = txtNRCorreo.Text.Trim
                    .prPassword = txtNRPassword.Text
                    .prSexo = "N"
                    .prFechaNacimiento = Today.Date
                    .prCalle = "NA"
                    .prNumero = "NA"
                    .prColonia = cboNRColonia.Text.Trim
                    .prCodigoPostal = IIf(txtNRCodigoPostal.Text.Length > 5, Space(5 - txtNRCodigoPostal.Text.Length).Replace(" ", "0") & txtNRCodigoPostal.Text, txtNRCodigoPostal.Text.Trim)
                    .prTelefono = txNRLada.Text.Trim & txtNRTelefono.Text.Trim
                    .prCiudad = cboNRCiudad.Text.Trim
                    .prEstado = cboNREstado.Text.Trim
                    .prPais = cboNRPaises.Text.Trim
                End With
                solicitud.Cliente = cliente
                hfs1 = txtNRSerial1.Text.Trim + txtNRSerial2.Text.Trim + txtNRSerial3.Text.Trim + txtNRSerial4.Text.Trim
                solicitud.Serial = hfs1
                solicitud.HuellaDigitalSha1 = UtilCls.obtenerhuellaDigitalSha1

                servicio.RegistrarUsuarioActivarLicenciaAsync(solicitud)
                animarEnvioInformacion(True)
            End If
        Catch ex As Exception
            desanimarEnvoInformacion()
        End Try
    End Sub

    Private lUtilCls As UtilCls
    Private lSucursales As Sucursales
    Private WSActualiza As New BelvoVio.ActualizacionWS.wsActualizacion
    Private PaisesDS As PaisesDS

    ''Declaración de DataTables para los Combos
    Private ldtPaises As PaisesDS.PaisesDTDataTable
    Private ldtEstados As New BelvoVio.ActualizacionWS.Estados.EstadosDTDataTable
    Private ldtMunicipios As PaisesDS.MunicipiosDTDataTable
    Private ldtColonias As New BelvoVio.ActualizacionWS.ColoniasDS.ColoniasDTDataTable
    Private codigoPais As Integer = 0, codigoEstado As Integer, codigoMunicipio As String, codigoPostal As String
#Region "cnfFrmBase"
    Public ReadOnly Property prFormulario() As cnfFrmRegistroLicencia
        Get
            Return Me
        End Get
    End Property

#End Region

#Region "Tarea 1"

    Private Sub lblAvisoPrivacidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAvisoPrivacidad.Click
        Try
            pnlAvisoPrivacidad.Visible = True
            pnlRegistroYActivacion.Enabled = False
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub
    Private Sub btnRegistrarse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegistrarse.Click
        Try
            pnlActivarLicencia.Visible = False
            txtSRCorreo.Text = ""
            txtSRPassword.Text = ""
            txtSRSerial1.Text = ""
            txtSRSerial2.Text = ""
            txtSRSerial3.Text = ""
            txtSRSerial4.Text = ""
            cboDistribuidores.SelectedIndex = -1
            pnlActivarLicencia.Enabled = False
            pnlAvisoPrivacidad.Visible = False
            lblEncabezado.Text = "Registro de cliente y activación de licencia"
            pnlRegistroYActivacion.Location.Offset(7, 182)
            pnlRegistroYActivacion.Visible = True

            txtNRNombreUsuario.Text = ""
            txtNRPassword.Text = ""
            txtNRPassword2.Text = ""
            txtNRCorreo.Text = ""
            txtNRCorreo2.Text = ""
            txtNRNombreFarmacia.Text = ""
            txNRLada.Text = ""
            txtNRTelefono.Text = ""
            cboNRPaises.SelectedIndex = -1
            txtNRCodigoPostal.Text = ""
            cboNREstado.SelectedIndex = -1
            cboNREstado.Enabled = False
            cboNRCiudad.Enabled = False
            cboNRCiudad.SelectedIndex = -1
            chkNRAvisoPrivacidad.Checked = False
            txtNRNombreUsuario.Focus()
        Catch
        End Try
    End Sub
    Private Sub btnCerrarAviso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrarAviso.Click
        Try
            pnlAvisoPrivacidad.Visible = False
            pnlRegistroYActivacion.Enabled = True
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub
    Private Sub CambiarFoco(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSRSerial1.TextChanged, txtSRSerial2.TextChanged, txtSRSerial3.TextChanged, txtNRSerial3.TextChanged, txtNRSerial2.TextChanged, txtNRSerial1.TextChanged
        Dim txt As TextBox

        txt = sender
        If txt.Text.Length = 4 Then
            ProcessTabKey(True)
        End If
    End Sub
    Private Sub btnActivarLicencia_Click(sender As System.Object, e As System.EventArgs) Handles btnActivarLicencia.Click


        ErrorProvider1.Clear()
        Try


            If validarDatosActivacion() Then
                Select Case cnfFrmBase.mostrarMensaje("¿Desea activar su licencia?", cnfFrmMensajes.tipoBotones.YesNo, cnfFrmMensajes.tipoIcono.tipoPregunta)
                    Case Windows.Forms.DialogResult.Yes

                    Case Else
                        GoTo salida
                End Select

                ''ACTIVACION DEL PRODUCTO, VERIFICAR QUE NO HAY LICENCIA ACTIVA
                servicio.Url = lUrlServicioActivacion
                animarEnvioInformacion(False)
                Me.Cursor = Cursors.WaitCursor
                servicio.VerificarExisteProductoPorHuellaDigitalAsync(UtilCls.obtenerhuellaDigitalSha1, txtSRSerial1.Text.Trim + txtSRSerial2.Text.Trim + txtSRSerial3.Text.Trim + txtSRSerial4.Text.Trim)


            End If
salida:
        Catch ex As Exception
            desanimarEnvoInformacion()
            cnfFrmBase.mostrarMensaje(ex.Message & " Aviso", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)

            Me.ControlBox = True
        End Try
    End Sub
    Private Sub txtSRCorreo_TextChanged(sender As Object, e As System.EventArgs) Handles txtSRCorreo.TextChanged
        Try
            If Not lInicio Then
                txtSRCorreo.ForeColor = Color.Black
                Dim fontbuscarCotizacion As New Font("Segoe UI", 8, FontStyle.Regular)
                txtSRCorreo.Font = fontbuscarCotizacion

                RemoveHandler txtSRCorreo.TextChanged, AddressOf txtSRCorreo_TextChanged
                txtSRCorreo.Text = ""
                AddHandler txtSRCorreo.TextChanged, AddressOf txtSRCorreo_TextChanged

                lInicio = True
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub
    Private Sub txtSRCorreo_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSRCorreo.Validated
        Try
            If txtSRCorreo.Text = "" Then
                txtSRCorreo.ForeColor = Color.Silver
                Dim fuente As New Font("Segoe UI", 8, FontStyle.Bold)

                RemoveHandler txtSRCorreo.TextChanged, AddressOf txtSRCorreo_TextChanged
                txtSRCorreo.Text = "Proporcione el correo electrónico con el que se registró"
                txtSRCorreo.Font = fuente
                AddHandler txtSRCorreo.TextChanged, AddressOf txtSRCorreo_TextChanged
                lInicio = False
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub
#End Region

#Region "Tarea 2"
    Private Sub cboNRPaises_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboNRPaises.KeyPress
        Try
            e.Handled = True
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub cboNRPaises_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboNRPaises.SelectedIndexChanged
        'Manejando la selección del combo de País
        Try
            ''REGRESA SI ESTA EN LA MISMA SELECCION
            If codigoPais - 1 = cboNRPaises.SelectedIndex Then
                Return
            End If

            ''VACIA OBJETOS
            ldtEstados.Clear()
            ldtColonias.Clear()

            ''VALIDA PAIS MEXICO
            If cboNRPaises.SelectedIndex = 16 Then
                habilitarPorPais(True)
                codigoPais = 17

                Exit Sub
            End If

            ''RESETEA CONTROLES
            habilitarPorPais(False)

            ''COLOCA EL CODIGO DE PAIS
            codigoPais = cboNRPaises.SelectedIndex + 1

            ''CARGA ESTADOS

            ldtEstados = WSActualiza.RegresaEstados(codigoPais, 1)
            If ldtEstados.Rows.Count > 0 Then

                With cboNREstado
                    .DataSource = ldtEstados
                    .DisplayMember = ldtEstados.nombreEstadoColumn.ColumnName
                    .ValueMember = ldtEstados.codigoEstadoColumn.ColumnName
                End With

            End If


        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub
    Private Sub cboNRPaises_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboNRPaises.Validating
        Try
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub
    Private Sub cboNREstado_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboNREstado.KeyPress
        Try
            e.Handled = True
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub cboNRMunicipio_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboNRMunicipio.KeyPress
        Try
            e.Handled = True
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub cboNRCiudad_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboNRCiudad.KeyPress
        Try
            If codigoPais = 17 Then
                e.Handled = True
            Else
                e.Handled = False
            End If

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub
    Private Sub cboNRColonia_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboNRColonia.KeyPress
        Try
            e.Handled = True
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub btnNRCPVerificar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNRCPVerificar.Click
        Try
            codigoPais = 17
            If txtNRCodigoPostal.Text.Trim.Length = 0 Then
                cnfFrmBase.mostrarMensaje("Proporcione el código postal", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                lCPValido = False
                Exit Sub
            ElseIf txtNRCodigoPostal.Text.Trim.Length < 5 Then
                cnfFrmBase.mostrarMensaje("Proporcione un código postal válido", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                lCPValido = False
                Exit Sub
            End If

            ldtColonias = WSActualiza.RegresaColonias(codigoPais, 0, txtNRCodigoPostal.Text, 1)

            If ldtColonias.Rows.Count > 0 Then
                With cboNRColonia
                    .DataSource = ldtColonias
                    .DisplayMember = ldtColonias.coloniaColumn.ColumnName
                    .ValueMember = ldtColonias.codigoPostalColumn.ColumnName
                End With

                cboNREstado.Text = ldtColonias.Rows(0).Item("nombreEstado")
                cboNRCiudad.Text = ldtColonias.Rows(0).Item("ciudad")
                cboNRMunicipio.Text = ldtColonias.Rows(0).Item("municipio")
                lCPValido = True
            Else
                cnfFrmBase.mostrarMensaje("No se encontro información con el código postal proporcionado. Por favor intente con otro.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                lCPValido = False
            End If

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub txtNRCodigoPostal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNRCodigoPostal.KeyPress
        Try
            If Not IsNumeric(e.KeyChar) And e.KeyChar <> ControlChars.Back Then
                e.Handled = True
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub txtNRCodigoPostal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNRCodigoPostal.TextChanged
        Try
            If lCPValido Then
                If txtNRCodigoPostal.Text.Trim.Length < 5 Then
                    ldtColonias.Clear()
                    cboNREstado.Text = ""
                    cboNRCiudad.Text = ""
                    cboNRMunicipio.Text = ""
                    cboNRColonia.Text = ""
                    lCPValido = False
                End If
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

#End Region

#Region "Métodos generales"

    Private Sub cnfFrmRegistroLicencia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
            e.SuppressKeyPress = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

#End Region

#Region "Telefono"

    Private Sub txNRLada_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txNRLada.KeyPress
        Try
            If Not IsNumeric(e.KeyChar) And e.KeyChar <> ControlChars.Back Then
                e.Handled = True
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub txNRLada_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txNRLada.TextChanged
        Try
            Dim txt As TextBox

            txt = sender
            If txt.Text.Length = 3 Then
                ProcessTabKey(True)
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

#End Region

#Region "Registro y Activación"

    Private Sub btnNRCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNRCancelar.Click
        Try
            pnlActivarLicencia.Enabled = True
            pnlActivarLicencia.Visible = True

            txtSRCorreo.Text = ""
            txtSRPassword.Text = ""
            txtSRSerial1.Text = ""
            txtSRSerial2.Text = ""
            txtSRSerial3.Text = ""
            txtSRSerial4.Text = ""
            cboDistribuidores.SelectedIndex = -1
            pnlAvisoPrivacidad.Visible = False
            pnlRegistroYActivacion.Visible = False
            ErrorProvider1.Clear()
            lblEncabezado.Text = "Activación de licencia"
            txtSRCorreo.Focus()
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub
    Private Sub btnRegistrarseYActivar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegistrarseYActivar.Click
        Try
            guardar()
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub
    Private Sub txtNRTelefono_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNRTelefono.KeyPress
        Try
            If Not IsNumeric(e.KeyChar) And e.KeyChar <> ControlChars.Back Then
                e.Handled = True
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

#End Region
End Class
