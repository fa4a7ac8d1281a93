' Windows form for keeping user and role records: it loads a record by ID into its controls,
' checks the edits and saves them through a UsuariosRoles object that holds the current record,
' together with a photo, a fingerprint image and a fingerprint template. Leaving the ID box with
' an ID typed calls TraeDatos, which fills the controls. Guardar runs ValidaDatosGuardar, copies
' the controls into the record, stores it (inside a transaction on lConexionSQL when asked) and
' then calls Nuevo to reset the form. The flag lComponentesInicializados coordinates the ID box
' events, so a cleared form accepts a lookup and editing the ID of a loaded form clears it. The
' fingerprint tab is added or removed to follow the user/role choice and the Administrador login.
Imports System.IO

Public Class segFrmCatalogoUsuariosRoles
    Inherits segFrmBase
    ''' <summary>
    ''' Record holder for the user or role being edited; every load, validation lookup and save goes
    ''' through it.
    ''' </summary>
    Friend lUsuRol As UsuariosRoles
    ''' <summary>
    ''' True while the form is cleared and ready for an ID lookup. Limpiar sets it, a successful
    ''' TraeDatos and the ID box Leave handler reset it, and TextChanged clears a loaded form only
    ''' while it is False.
    ''' </summary>
    Private lComponentesInicializados As Boolean
    Private lAplicaColorRenglonGrid As Boolean = False
    Private lBackColorRenglonAlternado As System.Drawing.Color
    Private lSensor As String
    ''' <summary>
    ''' Fingerprint template bytes and their length for the current record, filled by TraeDatos and
    ''' sent by Guardar; Limpiar resets them to Nothing and 0.
    ''' </summary>
    Friend templateActual As Byte()
    Friend tamañoTemplate As Integer

    '''<seder>New</seder> 
    Public Sub New()
        Try
            InitializeComponent()
        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar el formulario de Catalogo de usuarios roles.", ex)
        End Try

    End Sub

    '''<seder>New</seder> 
    Public Sub New(ByRef cn As Torvavan.ConexionSQL.Conexion, ByRef SegUsuarioLogueado As UsuarioLogueado, ByVal passkey As String)
        MyBase.New(cn, SegUsuarioLogueado)
        Dim lIdSucursal As Integer = 0

        Try
            InitializeComponent()
            ' The passkey is handed to the record object as given; Nuevo then starts the form
            ' blank and ready for an ID.
            lUsuRol = New UsuariosRoles(cn, passkey)

            Nuevo()

        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar el formulario de Catalogo de usuarios roles.", ex)
        End Try

    End Sub

    '''<seder>prAplicarColorRenglonConsultaRapida</seder> 
    Public Property prAplicarColorRenglonConsultaRapida() As Boolean
        Set(ByVal value As Boolean)
            lAplicaColorRenglonGrid = value
        End Set
        Get
            Return lAplicaColorRenglonGrid
        End Get
    End Property

    '''<seder>prBackColorRenglonConsultaRapida</seder> 
    Public Property prBackColorRenglonConsultaRapida() As System.Drawing.Color
        Set(ByVal value As System.Drawing.Color)
            lBackColorRenglonAlternado = value
        End Set
        Get
            Return lBackColorRenglonAlternado
        End Get
    End Property

    '''<seder>Buscar</seder> 
    Public Overridable Sub Buscar()
        Dim lId As Integer
        Try
            ' The search acts only when the ID box has focus; from any other control it does
            ' nothing.
            Dim lControlName As String = Me.ActiveControl.Name

            If lControlName = txtIDUsuario.Name Then
                lId = lUsuRol.ConsultaRapida(lAplicaColorRenglonGrid, lBackColorRenglonAlternado)
                ' A positive ID means a row was picked. Setting the box and tabbing forward fires
                ' the ID box Leave handler, which loads the record through TraeDatos.
                If lId > 0 Then
                    txtIDUsuario.Value = lId

                    Me.ProcessTabKey(True)
                End If
            End If

        Catch ex As Exception
            Throw New Exception("Error al buscar.", ex)
        End Try
    End Sub

    '''<seder>Guardar</seder> 
    Public Overridable Function Guardar() As Boolean
        Try
            ' Save run with the form's own transaction: begin, then commit or roll back here.
            Return Me.Guardar(True)
        Catch ex As Exception
            Throw
        End Try
    End Function

    '''<seder>Guardar(ByVal bUtilizaTransaccionInterna As Boolean) As Boolean</seder> 
    Public Overridable Function Guardar(ByVal bUtilizaTransaccionInterna As Boolean) As Boolean
        Try
            Dim lResultado As Boolean = False
            Dim lHayError As Boolean = True
            Dim bufferImagenOri() As Byte = {}
            Dim bufferImagenHuella() As Byte = {}

            If Me.ValidaDatosGuardar = True Then
                ' When no record is loaded, an empty row is seeded (0 as its first value, today's
                ' dates) so that UpdateData has a row to write the control values into.
                If Not lUsuRol.HayDatos Then
                    lUsuRol.AddItem(0, "", "", "", False, False, Now.Date, False, Now.Date, "")
                End If

                lUsuRol.UpdateData(txtLogIn.Text, txtPassword.Text, Me.txtNombUsuario.Text, Me.radRolRol.Checked, Me.chkExpiraPassword.Checked, dtpFechaExpiracionPassword.Value.Date, Me.chkExpiraVigencia.Checked, dtpFechaVigencia.Value.Date, Me.chkEstatus.Checked)

                ' The transaction starts only after validation and UpdateData, so a rejected entry
                ' never opens one.
                If bUtilizaTransaccionInterna Then lConexionSQL.BeginTran()

                ' The photo and the fingerprint image are saved as JPEG into memory. An empty
                ' picture leaves its buffer as an empty array, so the record receives zero bytes.
                If Not (picFoto.Image Is Nothing) Then
                    Dim mss As New MemoryStream
                    picFoto.Image.Save(mss, System.Drawing.Imaging.ImageFormat.Jpeg)
                    bufferImagenOri = mss.GetBuffer
                End If

                If Not (picHuella.Image Is Nothing) Then
                    Dim mss As New MemoryStream
                    picHuella.Image.Save(mss, System.Drawing.Imaging.ImageFormat.Jpeg)
                    bufferImagenHuella = mss.GetBuffer
                End If

                ' With no template loaded, a one-element array (ReDim x(0) gives index 0) is sent
                ' together with a size of 0, so the record never receives Nothing.
                If templateActual Is Nothing Then
                    ReDim templateActual(0)
                    tamañoTemplate = 0
                End If

                ' The record's own save gets the opposite of bUtilizaTransaccionInterna, and the
                ' form's flag decides who commits. For example, Guardar() passes True here, so
                ' False goes down and the form commits or rolls back itself.
                lResultado = lUsuRol.Guardar(Not bUtilizaTransaccionInterna, bufferImagenOri, templateActual, tamañoTemplate, bufferImagenHuella)

                If lResultado Then
                    If bUtilizaTransaccionInterna Then lConexionSQL.CommitTran()

                    MessageBox.Show("Se guardo satisfactoriamente", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                ElseIf bUtilizaTransaccionInterna Then
                    lConexionSQL.RollbackTran()
                End If

                ' Only a successful save resets the form through Nuevo. A failed one keeps the
                ' entered values so they can be corrected.
                If lResultado Then
                    Nuevo()
                End If

            End If
            Return lResultado

        Catch ex As Exception
            ' Any exception after BeginTran rolls back when the transaction is internal, then it
            ' is rethrown wrapped.
            If bUtilizaTransaccionInterna Then lConexionSQL.RollbackTran()
            Throw New Exception("Error al intentar guardar en el catalogó.", ex)
        End Try
    End Function

    '''<seder>Nuevo</seder> 
    Public Overridable Sub Nuevo()
        Try
            ' The ID box is cleared and focused before Limpiar runs, so the user starts at the ID
            ' field with an empty form.
            txtIDUsuario.Focus()
            txtIDUsuario.Value = ""
            Limpiar()
        Catch ex As Exception
            Throw New Exception("Error al en el procediemiento nuevo.", ex)
        End Try
    End Sub

    '''<seder>Cancelar</seder> 
    Public Sub Cancelar()
    End Sub

    '''<seder>Eliminar</seder> 
    Public Sub Eliminar()
    End Sub

    '''<seder>Imprimir</seder> 
    Public Sub Imprimir()
    End Sub

    '''<seder>Limpiar</seder> 
    Public Overridable Sub Limpiar()
        Try
            ' Clears the record holder as well as the controls, so a later Guardar sees no data
            ' and seeds a new row.
            lUsuRol.LimpiarDatos()
            Me.picUser.Image = Me.picUser_Default.Image
            Me.txtLogIn.Value = ""
            Me.txtNombUsuario.Value = ""
            Me.radRolUsuario.Checked = True
            Me.radRolRol.Checked = False
            chkExpiraPassword.Checked = False
            Me.dtpFechaExpiracionPassword.Value = Now.Date
            Me.chkEstatus.Checked = False
            Me.txtPassword.Value = ""
            Me.txtPasswordConfirma.Value = ""
            Me.chkExpiraVigencia.Checked = False
            Me.dtpFechaVigencia.Value = Now.Date
            Me.txtLogIn.ReadOnly = False
            Me.txtNombUsuario.ReadOnly = False
            Me.GroupBox2.Enabled = True
            ' Marks the form as ready, so the next Leave of the ID box triggers a lookup.
            lComponentesInicializados = True

            Me.picHuella.Image = Nothing
            Me.picFoto.Image = Nothing
            Me.templateActual = Nothing
            Me.tamañoTemplate = 0

            ' Puts the fingerprint tab back if a role or the Administrador record removed it, then
            ' shows the first tab.
            If Me.tabUsuarios.TabCount = 1 Then Me.tabUsuarios.TabPages.Add(tabRegistroHuella)
            tabUsuarios.SelectTab(0)

            Me.btnRegModHuella.Enabled = False
            Me.btnEliminarHuella.Enabled = False

        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar los controles.", ex)
        End Try
    End Sub

    '''<seder>TraeDatos</seder> 
    Public Overloads Function TraeDatos(ByVal IDUsuario As Integer) As Boolean
        Try
            Dim lTraeDatos As Boolean = False

            ' The parameterless TraeDatos inherited from the base form runs first; if it returns
            ' False, nothing is loaded.
            If Not Me.TraeDatos() Then
                Return False
            End If

            lUsuRol.FillData(IDUsuario)

            If lUsuRol.HayDatos Then
                Me.txtLogIn.Value = lUsuRol.LogIn
                Me.txtNombUsuario.Value = lUsuRol.NombUsuario

                Me.templateActual = Nothing
                Me.tamañoTemplate = 0
                ' For a role only the role radio is set, and its CheckedChanged handler removes
                ' the fingerprint tab. Password, dates, status and images are loaded only for
                ' users.
                If lUsuRol.Rol Then
                    Me.radRolRol.Checked = lUsuRol.Rol
                Else
                    Me.radRolUsuario.Checked = Not lUsuRol.Rol
                    Me.chkExpiraPassword.Checked = lUsuRol.ExpiraPassword
                    Me.dtpFechaExpiracionPassword.Value = lUsuRol.FechaExpiracionPassword
                    Me.chkEstatus.Checked = lUsuRol.EstatusActivo
                    Me.txtPassword.Value = lUsuRol.Password
                    Me.txtPasswordConfirma.Value = lUsuRol.Password
                    Me.chkExpiraVigencia.Checked = lUsuRol.ExpiraVigencia
                    Me.dtpFechaVigencia.Value = lUsuRol.FechaVigencia

                    ' Images are rebuilt from the stored bytes. An empty array leaves the picture
                    ' blank, and picUser shows the photo only when one exists.
                    If lUsuRol.FotoUsuario.Length > 0 Then
                        Dim mss As New MemoryStream(lUsuRol.FotoUsuario)
                        Me.picFoto.Image = Image.FromStream(mss)
                        Me.picUser.Image = Me.picFoto.Image
                    Else
                        Me.picFoto.Image = Nothing
                    End If

                    ' The stored fingerprint template becomes the current one, and its length
                    ' becomes the size that Guardar sends back.
                    If lUsuRol.HuellaUsuario.Length > 0 Then
                        Me.templateActual = lUsuRol.HuellaUsuario
                        Me.tamañoTemplate = lUsuRol.HuellaUsuario.Length
                    End If

                    If lUsuRol.ImagenHuella.Length > 0 Then
                        Dim mss As New MemoryStream(lUsuRol.ImagenHuella)
                        Dim lImagen As Image

                        lImagen = Image.FromStream(mss)
                        Me.picHuella.Image = lImagen
                        Me.picHuella.SizeMode = PictureBoxSizeMode.CenterImage
                        Me.picHuella.Update()
                    Else
                        Me.picHuella.Image = Nothing
                    End If
                End If

                lTraeDatos = True

                ' The built-in Administrador login is shown read-only, with the group and the
                ' fingerprint tab taken away; ValidaDatosGuardar also refuses to save it.
                If Me.txtLogIn.Text = "Administrador" Then
                    Me.txtLogIn.ReadOnly = True
                    Me.txtNombUsuario.ReadOnly = True
                    Me.GroupBox2.Enabled = False
                    If Me.tabUsuarios.TabCount > 1 Then Me.tabUsuarios.TabPages.Remove(tabRegistroHuella)
                Else
                    If Me.radRolUsuario.Checked Then
                        If Me.tabUsuarios.TabCount = 1 Then Me.tabUsuarios.TabPages.Add(tabRegistroHuella)
                    End If
                End If
            Else
                MessageBox.Show("No se encontro la información", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            'Disponible para el formulario
            lComponentesInicializados = Not lTraeDatos

            Return lTraeDatos
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar la informacion del catálogo de funciones", ex)
        End Try
    End Function


    '''<seder>ValidaDatosGuardar</seder> 
    Public Overridable Function ValidaDatosGuardar() As Boolean
        Try
            Dim lId As Long

            ' A blank ID box counts as 0, meaning a new record.
            If txtIDUsuario.Value.ToString.Trim = "" Then
                lId = 0
            Else
                lId = txtIDUsuario.Value
            End If

            ' The login is compared trimmed and without regard to case. A new record with it shows
            ' a message; an existing one is refused without a message, so the Administrador record
            ' is never saved from this form.
            If txtLogIn.Text.Trim.ToUpper = "Administrador".Trim.ToUpper And lId = 0 Then
                MessageBox.Show("No es posible agregar un usuario con el login de Administrador." & vbCrLf & "El login Administrador es nativo del sistema y no se permite repetirlo.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            ElseIf txtLogIn.Text.Trim.ToUpper = "Administrador".Trim.ToUpper And lId > 0 Then
                Return False
            End If

            If Me.txtLogIn.Text.Trim.Length = 0 Then
                ' The message names a "usuario" or a "rol" according to the radio selected.
                MessageBox.Show("Debe de capturar el login del " & IIf(Me.radRolUsuario.Checked, "usuario", "rol") & ".", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            If Me.txtNombUsuario.Text.Trim.Length = 0 Then
                MessageBox.Show("Debe de capturar el nombre del " & IIf(Me.radRolUsuario.Checked, "usuario", "rol") & ".", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If

            ' Password and date checks apply to users only. Roles need just a login and a name.
            If Me.radRolUsuario.Checked Then
                If Me.chkExpiraPassword.Checked Then
                    ' Dates are compared without time. For example, an expiration set to yesterday
                    ' is rejected and one set to today is accepted; the same rule holds for the
                    ' validity date below.
                    If Me.dtpFechaExpiracionPassword.Value.Date < Date.Now.Date Then
                        MessageBox.Show("La fecha de expiración de password no puede ser menor a la fecha actual.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return False
                    End If
                End If

                If Me.txtPassword.Text.Trim.Length = 0 Then
                    MessageBox.Show("Debe de capturar el pasword.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If

                If Me.txtPasswordConfirma.Text.Trim.Length = 0 Then
                    MessageBox.Show("Debe de capturar la confirmación del pasword.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If

                ' Both password entries are compared after trimming, so surrounding spaces do not
                ' count as a mismatch.
                If Me.txtPasswordConfirma.Text.Trim <> Me.txtPassword.Text.Trim Then
                    MessageBox.Show("El password no corresponde con la confirmación.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If

                If Me.chkExpiraVigencia.Checked Then
                    If Me.dtpFechaVigencia.Value.Date < Date.Now.Date Then
                        MessageBox.Show("La fecha de vigencia del usuario no puede ser menor a la fecha actual.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return False
                    End If
                End If
            End If

            '*************************************************************
            'VALIDAR EXISTENCIA POR LOGIN
            lId = lUsuRol.BuscaNombre(CLng(Val(Me.txtIDUsuario.Text)), Me.txtLogIn.Text)
            If lId > 0 Then
                MessageBox.Show("Ya existe un Usuario/Rol con el LogIn '" & Me.txtLogIn.Text & "' con el código: " & lId.ToString & ".", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.txtLogIn.Focus()
                Me.txtLogIn.SelectAll()
                Return False
            End If
            '*************************************************************

            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de validar la información de la pantalla de captura", ex)
        End Try
    End Function

    ''' <summary>
    ''' One handler serves both checkboxes and enables the date picker that belongs to whichever one
    ''' changed.
    ''' </summary>
    Private Sub chkFechas_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkExpiraPassword.CheckedChanged, chkExpiraVigencia.CheckedChanged
        Try
            Dim lCtl As CheckBox = sender

            Select Case lCtl.Name
                Case chkExpiraPassword.Name
                    dtpFechaExpiracionPassword.Enabled = lCtl.Checked
                Case chkExpiraVigencia.Name
                    dtpFechaVigencia.Enabled = lCtl.Checked
            End Select

            lCtl = Nothing
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub radRolRol_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radRolRol.CheckedChanged
        Try
            If Me.radRolRol.Checked Then
                ' The count check keeps the tab from being removed when it is already gone.
                If Me.tabUsuarios.TabPages.Count = 2 Then Me.tabUsuarios.TabPages.Remove(Me.tabRegistroHuella)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub radRolUsuario_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radRolUsuario.CheckedChanged
        Try
            ' Fires on both check and uncheck, so the user group follows this radio. Choosing a
            ' role disables the group because this radio becomes unchecked.
            Me.grpUsuario.Enabled = CType(sender, RadioButton).Checked
            If Me.radRolUsuario.Checked Then
                ' When the fingerprint tab is re-added, the photo and fingerprint pictures are
                ' cleared.
                If Me.tabUsuarios.TabPages.Count < 2 Then
                    Me.tabUsuarios.TabPages.Add(Me.tabRegistroHuella)

                    Me.picFoto.Image = Nothing
                    Me.picHuella.Image = Nothing
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub txtIDUsuario_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIDUsuario.Leave
        Try
            Dim lCtl As C1.Win.C1Input.C1TextBox = sender

            ' A lookup runs only when an ID was typed, the login is still empty and the form is in
            ' its ready state. A failed lookup empties the ID and keeps focus there.
            If lCtl.Text.Trim.Length > 0 AndAlso Me.txtLogIn.Text.Trim.Length = 0 AndAlso lComponentesInicializados Then
                If Not TraeDatos(CInt(lCtl.Text)) Then
                    lCtl.Focus()
                    lCtl.Text = ""
                End If
                lCtl.Select(0, lCtl.Text.Length)
            End If

            lCtl = Nothing

        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Runs on every exit, loaded or not, so edits to the ID after this point go through
            ' TextChanged, which clears the form.
            lComponentesInicializados = False
        End Try
    End Sub

    Private Sub txtIDUsuario_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIDUsuario.TextChanged
        Try
            ' Only typing into the focused box clears the form, and only when it holds a loaded
            ' record. Values set from code while the flag is True leave the form alone.
            If CType(sender, C1.Win.C1Input.C1TextBox).Focused AndAlso Not lComponentesInicializados Then
                Limpiar()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub segFrmCatalogoUsuariosRoles_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            Me.Dispose()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub segFrmCatalogoUsuariosRoles_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Enter moves focus forward and Escape moves it backward through the tab order.
            If e.KeyCode = Keys.Return Then
                Me.ProcessTabKey(True)
            ElseIf e.KeyCode = Keys.Escape Then
                Me.ProcessTabKey(False)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Handles Shown, not Load, so focus reaches the ID box after the form is visible.
    ''' </summary>
    Private Sub segFrmCatalogoUsuariosRoles_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            Me.txtIDUsuario.Focus()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub btnRegModFoto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRegModFoto.Click
        Dim lImage As Image = Nothing
        Try
            If OpenFileDialogCtl.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The chosen picture is only shown here. It is written to the record when Guardar
                ' encodes picFoto.
                lImage = System.Drawing.Image.FromFile(OpenFileDialogCtl.FileName)
                picFoto.Image = lImage
                lImage = Nothing
            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub btnEliminarHuella_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminarHuella.Click
        Try
            ' Clears only the displayed fingerprint image; templateActual and tamañoTemplate keep
            ' their values.
            picHuella.Image = Nothing
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnRegModHuella_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRegModHuella.Click
        Try

        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnEliminarFoto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminarFoto.Click
        Try
            ' With the photo cleared, the next Guardar sends an empty photo buffer.
            picFoto.Image = Nothing
        Catch ex As Exception
            MessageBox.Show(ex.ToString, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
