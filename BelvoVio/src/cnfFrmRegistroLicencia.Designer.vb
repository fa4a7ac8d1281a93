<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cnfFrmRegistroLicencia
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cnfFrmRegistroLicencia))
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.cboNRPaises = New System.Windows.Forms.ComboBox
        Me.lblEncabezado = New Infragistics.Win.Misc.UltraLabel
        Me.btnRegistrarseYActivar = New Janus.Windows.EditControls.UIButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtSRCorreo = New System.Windows.Forms.TextBox
        Me.txtSRPassword = New System.Windows.Forms.TextBox
        Me.txtSRSerial1 = New System.Windows.Forms.TextBox
        Me.txtSRSerial2 = New System.Windows.Forms.TextBox
        Me.txtSRSerial3 = New System.Windows.Forms.TextBox
        Me.txtSRSerial4 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.cboDistribuidores = New System.Windows.Forms.ComboBox
        Me.btnActivarLicencia = New Janus.Windows.EditControls.UIButton
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtNRPassword = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtNRPassword2 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtNRNombreUsuario = New System.Windows.Forms.TextBox
        Me.txtNRCodigoPostal = New System.Windows.Forms.TextBox
        Me.txtNRCorreo = New System.Windows.Forms.TextBox
        Me.txtNRCorreo2 = New System.Windows.Forms.TextBox
        Me.txtNRNombreFarmacia = New System.Windows.Forms.TextBox
        Me.txNRLada = New System.Windows.Forms.TextBox
        Me.txtNRTelefono = New System.Windows.Forms.TextBox
        Me.cboNREstado = New System.Windows.Forms.ComboBox
        Me.cboNRCiudad = New System.Windows.Forms.ComboBox
        Me.chkNRAvisoPrivacidad = New System.Windows.Forms.CheckBox
        Me.lblAvisoPrivacidad = New System.Windows.Forms.LinkLabel
        Me.cboNRDistribuidores = New System.Windows.Forms.ComboBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtNRSerial4 = New System.Windows.Forms.TextBox
        Me.txtNRSerial3 = New System.Windows.Forms.TextBox
        Me.txtNRSerial2 = New System.Windows.Forms.TextBox
        Me.txtNRSerial1 = New System.Windows.Forms.TextBox
        Me.pnlActivarLicencia = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnRegistrarse = New Janus.Windows.EditControls.UIButton
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.pnlRegistroYActivacion = New System.Windows.Forms.Panel
        Me.btnNRCPVerificar = New Janus.Windows.EditControls.UIButton
        Me.lblColonia = New System.Windows.Forms.Label
        Me.lblMunicipio = New System.Windows.Forms.Label
        Me.cboNRColonia = New System.Windows.Forms.ComboBox
        Me.cboNRMunicipio = New System.Windows.Forms.ComboBox
        Me.btnNRCancelar = New Janus.Windows.EditControls.UIButton
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.pnlAvisoPrivacidad = New System.Windows.Forms.Panel
        Me.btnCerrarAviso = New Janus.Windows.EditControls.UIButton
        Me.rtxAvisoPrivacidad = New System.Windows.Forms.RichTextBox
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlActivarLicencia.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRegistroYActivacion.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAvisoPrivacidad.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.Office2007CustomColor = System.Drawing.Color.Empty
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        '
        'cboNRPaises
        '
        Me.cboNRPaises.FormattingEnabled = True
        Me.cboNRPaises.Items.AddRange(New Object() {"Argentina", "Bolivia", "Belice", "Brasil", "Canadá", "Chile", "Colombia", "Costa Rica", "Cuba", "Ecuador", "El Salvador", "España", "Estados Unidos", "Guatemala", "Honduras", "Jamaica", "México", "Nicaragua", "Panamá", "Paraguay", "Perú", "Puerto Rico", "República Dominicana", "Surinam", "Uruguay", "Venezuela"})
        Me.cboNRPaises.Location = New System.Drawing.Point(530, 124)
        Me.cboNRPaises.Name = "cboNRPaises"
        Me.cboNRPaises.Size = New System.Drawing.Size(227, 25)
        Me.cboNRPaises.TabIndex = 8
        '
        'lblEncabezado
        '
        Appearance2.ForeColor = System.Drawing.Color.White
        Appearance2.ImageBackground = My.Resources.Resources.PHEBannerEncabezadoGridTinto
        Appearance2.TextHAlignAsString = "Center"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblEncabezado.Appearance = Appearance2
        Me.lblEncabezado.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblEncabezado.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEncabezado.Location = New System.Drawing.Point(0, 0)
        Me.lblEncabezado.Name = "lblEncabezado"
        Me.lblEncabezado.Size = New System.Drawing.Size(801, 103)
        Me.lblEncabezado.TabIndex = 21
        Me.lblEncabezado.Text = "Activación de licencia"
        '
        'btnRegistrarseYActivar
        '
        Me.btnRegistrarseYActivar.Appearance = Janus.Windows.UI.Appearance.Office2007
        Me.btnRegistrarseYActivar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnRegistrarseYActivar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnRegistrarseYActivar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegistrarseYActivar.Image = My.Resources.Resources._1258767232_clean
        Me.btnRegistrarseYActivar.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Far
        Me.btnRegistrarseYActivar.ImageSize = New System.Drawing.Size(38, 38)
        Me.btnRegistrarseYActivar.Location = New System.Drawing.Point(591, 340)
        Me.btnRegistrarseYActivar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnRegistrarseYActivar.Name = "btnRegistrarseYActivar"
        Me.btnRegistrarseYActivar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.btnRegistrarseYActivar.Size = New System.Drawing.Size(166, 46)
        Me.btnRegistrarseYActivar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnRegistrarseYActivar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnRegistrarseYActivar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnRegistrarseYActivar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnRegistrarseYActivar.TabIndex = 21
        Me.btnRegistrarseYActivar.Text = "Registrarse y activar licencia"
        Me.btnRegistrarseYActivar.UseThemes = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(10, 93)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 17)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "Correo electrónico:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(10, 128)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 17)
        Me.Label5.TabIndex = 27
        Me.Label5.Text = "Contraseña:"
        '
        'txtSRCorreo
        '
        Me.txtSRCorreo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSRCorreo.Location = New System.Drawing.Point(136, 90)
        Me.txtSRCorreo.MaxLength = 320
        Me.txtSRCorreo.Name = "txtSRCorreo"
        Me.txtSRCorreo.Size = New System.Drawing.Size(377, 25)
        Me.txtSRCorreo.TabIndex = 0
        '
        'txtSRPassword
        '
        Me.txtSRPassword.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSRPassword.Location = New System.Drawing.Point(136, 125)
        Me.txtSRPassword.MaxLength = 28
        Me.txtSRPassword.Name = "txtSRPassword"
        Me.txtSRPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtSRPassword.Size = New System.Drawing.Size(377, 25)
        Me.txtSRPassword.TabIndex = 1
        '
        'txtSRSerial1
        '
        Me.txtSRSerial1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSRSerial1.Location = New System.Drawing.Point(13, 208)
        Me.txtSRSerial1.MaxLength = 4
        Me.txtSRSerial1.Name = "txtSRSerial1"
        Me.txtSRSerial1.Size = New System.Drawing.Size(65, 25)
        Me.txtSRSerial1.TabIndex = 2
        '
        'txtSRSerial2
        '
        Me.txtSRSerial2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSRSerial2.Location = New System.Drawing.Point(103, 208)
        Me.txtSRSerial2.MaxLength = 4
        Me.txtSRSerial2.Name = "txtSRSerial2"
        Me.txtSRSerial2.Size = New System.Drawing.Size(65, 25)
        Me.txtSRSerial2.TabIndex = 3
        '
        'txtSRSerial3
        '
        Me.txtSRSerial3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSRSerial3.Location = New System.Drawing.Point(193, 208)
        Me.txtSRSerial3.MaxLength = 4
        Me.txtSRSerial3.Name = "txtSRSerial3"
        Me.txtSRSerial3.Size = New System.Drawing.Size(65, 25)
        Me.txtSRSerial3.TabIndex = 4
        '
        'txtSRSerial4
        '
        Me.txtSRSerial4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSRSerial4.Location = New System.Drawing.Point(283, 208)
        Me.txtSRSerial4.MaxLength = 4
        Me.txtSRSerial4.Name = "txtSRSerial4"
        Me.txtSRSerial4.Size = New System.Drawing.Size(65, 25)
        Me.txtSRSerial4.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(10, 39)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(552, 32)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "Proporcione el correo y contraseña con los que se registró anteriormente. Si no s" & _
            "e ha registrado," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "haga clic en el botón Registrase    y proporcione la informac" & _
            "ión solicitada para poder registrarse."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(10, 13)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(126, 17)
        Me.Label7.TabIndex = 33
        Me.Label7.Text = "Datos de activación"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.Location = New System.Drawing.Point(10, 176)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(309, 19)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "Ingrese la clave serial proporcionada por su distribuidor."
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Navy
        Me.Label8.Location = New System.Drawing.Point(10, 280)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(309, 15)
        Me.Label8.TabIndex = 35
        Me.Label8.Text = "Seleccione el distribuidor con quien adquirió la licencia."
        Me.Label8.Visible = False
        '
        'cboDistribuidores
        '
        Me.cboDistribuidores.FormattingEnabled = True
        Me.cboDistribuidores.Location = New System.Drawing.Point(13, 298)
        Me.cboDistribuidores.Name = "cboDistribuidores"
        Me.cboDistribuidores.Size = New System.Drawing.Size(346, 25)
        Me.cboDistribuidores.TabIndex = 36
        Me.cboDistribuidores.Visible = False
        '
        'btnActivarLicencia
        '
        Me.btnActivarLicencia.Appearance = Janus.Windows.UI.Appearance.Office2007
        Me.btnActivarLicencia.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnActivarLicencia.FlatBorderColor = System.Drawing.Color.Black
        Me.btnActivarLicencia.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnActivarLicencia.Image = My.Resources.Resources._1258767232_clean
        Me.btnActivarLicencia.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Far
        Me.btnActivarLicencia.ImageSize = New System.Drawing.Size(38, 38)
        Me.btnActivarLicencia.Location = New System.Drawing.Point(568, 199)
        Me.btnActivarLicencia.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnActivarLicencia.Name = "btnActivarLicencia"
        Me.btnActivarLicencia.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.btnActivarLicencia.Size = New System.Drawing.Size(166, 46)
        Me.btnActivarLicencia.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnActivarLicencia.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnActivarLicencia.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnActivarLicencia.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnActivarLicencia.TabIndex = 6
        Me.btnActivarLicencia.Text = "Activar licencia"
        Me.btnActivarLicencia.UseThemes = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(10, 15)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(112, 17)
        Me.Label9.TabIndex = 39
        Me.Label9.Text = "Datos personales"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(404, 15)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(131, 17)
        Me.Label10.TabIndex = 40
        Me.Label10.Text = "Datos de la farmacia"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Navy
        Me.Label11.Location = New System.Drawing.Point(10, 37)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(216, 17)
        Me.Label11.TabIndex = 41
        Me.Label11.Text = "Proporcione su información de registro."
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(16, 65)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(119, 17)
        Me.Label12.TabIndex = 42
        Me.Label12.Text = "Nombre completo:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(16, 97)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(42, 17)
        Me.Label13.TabIndex = 43
        Me.Label13.Text = "Email:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(16, 127)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(88, 17)
        Me.Label14.TabIndex = 44
        Me.Label14.Text = "Repetir email:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(16, 158)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(77, 17)
        Me.Label15.TabIndex = 45
        Me.Label15.Text = "Contraseña:"
        '
        'txtNRPassword
        '
        Me.txtNRPassword.Location = New System.Drawing.Point(141, 155)
        Me.txtNRPassword.MaxLength = 28
        Me.txtNRPassword.Name = "txtNRPassword"
        Me.txtNRPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtNRPassword.Size = New System.Drawing.Size(245, 25)
        Me.txtNRPassword.TabIndex = 3
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(16, 189)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(121, 17)
        Me.Label16.TabIndex = 47
        Me.Label16.Text = "Repetir contraseña:"
        '
        'txtNRPassword2
        '
        Me.txtNRPassword2.Location = New System.Drawing.Point(141, 186)
        Me.txtNRPassword2.MaxLength = 28
        Me.txtNRPassword2.Name = "txtNRPassword2"
        Me.txtNRPassword2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtNRPassword2.Size = New System.Drawing.Size(245, 25)
        Me.txtNRPassword2.TabIndex = 4
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(404, 65)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(120, 17)
        Me.Label17.TabIndex = 49
        Me.Label17.Text = "Nombre comercial:"
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Navy
        Me.Label18.Location = New System.Drawing.Point(404, 37)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(216, 17)
        Me.Label18.TabIndex = 50
        Me.Label18.Text = "Proporcione información de su farmacia."
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(404, 97)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(107, 17)
        Me.Label19.TabIndex = 51
        Me.Label19.Text = "Lada + Teléfono:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(404, 127)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(34, 17)
        Me.Label20.TabIndex = 52
        Me.Label20.Text = "País:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(404, 158)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(94, 17)
        Me.Label21.TabIndex = 53
        Me.Label21.Text = "Código postal:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(404, 189)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(51, 17)
        Me.Label22.TabIndex = 54
        Me.Label22.Text = "Estado:"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(404, 220)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(52, 17)
        Me.Label23.TabIndex = 55
        Me.Label23.Text = "Ciudad:"
        '
        'txtNRNombreUsuario
        '
        Me.txtNRNombreUsuario.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNRNombreUsuario.Location = New System.Drawing.Point(141, 62)
        Me.txtNRNombreUsuario.MaxLength = 30
        Me.txtNRNombreUsuario.Name = "txtNRNombreUsuario"
        Me.txtNRNombreUsuario.Size = New System.Drawing.Size(245, 25)
        Me.txtNRNombreUsuario.TabIndex = 0
        '
        'txtNRCodigoPostal
        '
        Me.txtNRCodigoPostal.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNRCodigoPostal.Location = New System.Drawing.Point(530, 155)
        Me.txtNRCodigoPostal.MaxLength = 5
        Me.txtNRCodigoPostal.Name = "txtNRCodigoPostal"
        Me.txtNRCodigoPostal.Size = New System.Drawing.Size(90, 25)
        Me.txtNRCodigoPostal.TabIndex = 9
        '
        'txtNRCorreo
        '
        Me.txtNRCorreo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNRCorreo.Location = New System.Drawing.Point(141, 94)
        Me.txtNRCorreo.MaxLength = 320
        Me.txtNRCorreo.Name = "txtNRCorreo"
        Me.txtNRCorreo.Size = New System.Drawing.Size(245, 25)
        Me.txtNRCorreo.TabIndex = 1
        '
        'txtNRCorreo2
        '
        Me.txtNRCorreo2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNRCorreo2.Location = New System.Drawing.Point(141, 124)
        Me.txtNRCorreo2.MaxLength = 320
        Me.txtNRCorreo2.Name = "txtNRCorreo2"
        Me.txtNRCorreo2.Size = New System.Drawing.Size(245, 25)
        Me.txtNRCorreo2.TabIndex = 2
        '
        'txtNRNombreFarmacia
        '
        Me.txtNRNombreFarmacia.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNRNombreFarmacia.Location = New System.Drawing.Point(530, 62)
        Me.txtNRNombreFarmacia.MaxLength = 100
        Me.txtNRNombreFarmacia.Name = "txtNRNombreFarmacia"
        Me.txtNRNombreFarmacia.Size = New System.Drawing.Size(227, 25)
        Me.txtNRNombreFarmacia.TabIndex = 5
        '
        'txNRLada
        '
        Me.txNRLada.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txNRLada.Location = New System.Drawing.Point(530, 94)
        Me.txNRLada.MaxLength = 3
        Me.txNRLada.Name = "txNRLada"
        Me.txNRLada.Size = New System.Drawing.Size(37, 25)
        Me.txNRLada.TabIndex = 6
        '
        'txtNRTelefono
        '
        Me.txtNRTelefono.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNRTelefono.Location = New System.Drawing.Point(573, 94)
        Me.txtNRTelefono.MaxLength = 17
        Me.txtNRTelefono.Name = "txtNRTelefono"
        Me.txtNRTelefono.Size = New System.Drawing.Size(184, 25)
        Me.txtNRTelefono.TabIndex = 7
        '
        'cboNREstado
        '
        Me.cboNREstado.FormattingEnabled = True
        Me.cboNREstado.Location = New System.Drawing.Point(530, 186)
        Me.cboNREstado.Name = "cboNREstado"
        Me.cboNREstado.Size = New System.Drawing.Size(227, 25)
        Me.cboNREstado.TabIndex = 11
        '
        'cboNRCiudad
        '
        Me.cboNRCiudad.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cboNRCiudad.FormattingEnabled = True
        Me.cboNRCiudad.Location = New System.Drawing.Point(530, 217)
        Me.cboNRCiudad.MaxLength = 100
        Me.cboNRCiudad.Name = "cboNRCiudad"
        Me.cboNRCiudad.Size = New System.Drawing.Size(227, 25)
        Me.cboNRCiudad.TabIndex = 12
        '
        'chkNRAvisoPrivacidad
        '
        Me.chkNRAvisoPrivacidad.AutoSize = True
        Me.chkNRAvisoPrivacidad.Location = New System.Drawing.Point(19, 339)
        Me.chkNRAvisoPrivacidad.Name = "chkNRAvisoPrivacidad"
        Me.chkNRAvisoPrivacidad.Size = New System.Drawing.Size(90, 21)
        Me.chkNRAvisoPrivacidad.TabIndex = 19
        Me.chkNRAvisoPrivacidad.Text = "He leído el"
        Me.chkNRAvisoPrivacidad.UseVisualStyleBackColor = True
        '
        'lblAvisoPrivacidad
        '
        Me.lblAvisoPrivacidad.ActiveLinkColor = System.Drawing.Color.Black
        Me.lblAvisoPrivacidad.AutoSize = True
        Me.lblAvisoPrivacidad.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvisoPrivacidad.LinkColor = System.Drawing.Color.Black
        Me.lblAvisoPrivacidad.Location = New System.Drawing.Point(103, 340)
        Me.lblAvisoPrivacidad.Name = "lblAvisoPrivacidad"
        Me.lblAvisoPrivacidad.Size = New System.Drawing.Size(126, 17)
        Me.lblAvisoPrivacidad.TabIndex = 20
        Me.lblAvisoPrivacidad.TabStop = True
        Me.lblAvisoPrivacidad.Text = "Aviso de Privacidad"
        Me.lblAvisoPrivacidad.VisitedLinkColor = System.Drawing.Color.Black
        '
        'cboNRDistribuidores
        '
        Me.cboNRDistribuidores.FormattingEnabled = True
        Me.cboNRDistribuidores.Location = New System.Drawing.Point(299, 237)
        Me.cboNRDistribuidores.Name = "cboNRDistribuidores"
        Me.cboNRDistribuidores.Size = New System.Drawing.Size(87, 25)
        Me.cboNRDistribuidores.TabIndex = 18
        Me.cboNRDistribuidores.Visible = False
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Navy
        Me.Label24.Location = New System.Drawing.Point(90, 219)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(296, 15)
        Me.Label24.TabIndex = 67
        Me.Label24.Text = "Seleccione el distribuidor con quien adquirió la licencia."
        Me.Label24.Visible = False
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Navy
        Me.Label25.Location = New System.Drawing.Point(16, 259)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(309, 19)
        Me.Label25.TabIndex = 73
        Me.Label25.Text = "Ingrese la clave serial proporcionada por su distribuidor."
        '
        'txtNRSerial4
        '
        Me.txtNRSerial4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNRSerial4.Location = New System.Drawing.Point(274, 289)
        Me.txtNRSerial4.MaxLength = 4
        Me.txtNRSerial4.Name = "txtNRSerial4"
        Me.txtNRSerial4.Size = New System.Drawing.Size(65, 25)
        Me.txtNRSerial4.TabIndex = 18
        '
        'txtNRSerial3
        '
        Me.txtNRSerial3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNRSerial3.Location = New System.Drawing.Point(189, 289)
        Me.txtNRSerial3.MaxLength = 4
        Me.txtNRSerial3.Name = "txtNRSerial3"
        Me.txtNRSerial3.Size = New System.Drawing.Size(65, 25)
        Me.txtNRSerial3.TabIndex = 17
        '
        'txtNRSerial2
        '
        Me.txtNRSerial2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNRSerial2.Location = New System.Drawing.Point(104, 289)
        Me.txtNRSerial2.MaxLength = 4
        Me.txtNRSerial2.Name = "txtNRSerial2"
        Me.txtNRSerial2.Size = New System.Drawing.Size(65, 25)
        Me.txtNRSerial2.TabIndex = 16
        '
        'txtNRSerial1
        '
        Me.txtNRSerial1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNRSerial1.Location = New System.Drawing.Point(19, 289)
        Me.txtNRSerial1.MaxLength = 4
        Me.txtNRSerial1.Name = "txtNRSerial1"
        Me.txtNRSerial1.Size = New System.Drawing.Size(65, 25)
        Me.txtNRSerial1.TabIndex = 15
        '
        'pnlActivarLicencia
        '
        Me.pnlActivarLicencia.Controls.Add(Me.Label1)
        Me.pnlActivarLicencia.Controls.Add(Me.btnRegistrarse)
        Me.pnlActivarLicencia.Controls.Add(Me.btnActivarLicencia)
        Me.pnlActivarLicencia.Controls.Add(Me.cboDistribuidores)
        Me.pnlActivarLicencia.Controls.Add(Me.Label8)
        Me.pnlActivarLicencia.Controls.Add(Me.txtSRSerial4)
        Me.pnlActivarLicencia.Controls.Add(Me.txtSRSerial1)
        Me.pnlActivarLicencia.Controls.Add(Me.txtSRSerial2)
        Me.pnlActivarLicencia.Controls.Add(Me.txtSRSerial3)
        Me.pnlActivarLicencia.Controls.Add(Me.Label6)
        Me.pnlActivarLicencia.Controls.Add(Me.txtSRPassword)
        Me.pnlActivarLicencia.Controls.Add(Me.txtSRCorreo)
        Me.pnlActivarLicencia.Controls.Add(Me.Label5)
        Me.pnlActivarLicencia.Controls.Add(Me.Label2)
        Me.pnlActivarLicencia.Controls.Add(Me.Label4)
        Me.pnlActivarLicencia.Controls.Add(Me.Label7)
        Me.pnlActivarLicencia.Location = New System.Drawing.Point(7, 182)
        Me.pnlActivarLicencia.Name = "pnlActivarLicencia"
        Me.pnlActivarLicencia.Size = New System.Drawing.Size(778, 366)
        Me.pnlActivarLicencia.TabIndex = 74
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(123, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 16)
        Me.Label1.TabIndex = 37
        Me.Label1.Text = "Registrarse"
        '
        'btnRegistrarse
        '
        Me.btnRegistrarse.Appearance = Janus.Windows.UI.Appearance.Office2007
        Me.btnRegistrarse.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnRegistrarse.FlatBorderColor = System.Drawing.Color.Black
        Me.btnRegistrarse.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegistrarse.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Far
        Me.btnRegistrarse.ImageSize = New System.Drawing.Size(38, 38)
        Me.btnRegistrarse.Location = New System.Drawing.Point(568, 39)
        Me.btnRegistrarse.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnRegistrarse.Name = "btnRegistrarse"
        Me.btnRegistrarse.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.btnRegistrarse.Size = New System.Drawing.Size(166, 32)
        Me.btnRegistrarse.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnRegistrarse.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnRegistrarse.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnRegistrarse.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnRegistrarse.TabIndex = 7
        Me.btnRegistrarse.Text = "Registrarse"
        Me.btnRegistrarse.UseThemes = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.logoPharmacy
        Me.PictureBox1.Location = New System.Drawing.Point(7, 109)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(450, 72)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 75
        Me.PictureBox1.TabStop = False
        '
        'pnlRegistroYActivacion
        '
        Me.pnlRegistroYActivacion.Controls.Add(Me.btnNRCPVerificar)
        Me.pnlRegistroYActivacion.Controls.Add(Me.lblColonia)
        Me.pnlRegistroYActivacion.Controls.Add(Me.lblMunicipio)
        Me.pnlRegistroYActivacion.Controls.Add(Me.cboNRColonia)
        Me.pnlRegistroYActivacion.Controls.Add(Me.cboNRMunicipio)
        Me.pnlRegistroYActivacion.Controls.Add(Me.btnNRCancelar)
        Me.pnlRegistroYActivacion.Controls.Add(Me.Label9)
        Me.pnlRegistroYActivacion.Controls.Add(Me.Label11)
        Me.pnlRegistroYActivacion.Controls.Add(Me.Label16)
        Me.pnlRegistroYActivacion.Controls.Add(Me.btnRegistrarseYActivar)
        Me.pnlRegistroYActivacion.Controls.Add(Me.cboNRCiudad)
        Me.pnlRegistroYActivacion.Controls.Add(Me.cboNREstado)
        Me.pnlRegistroYActivacion.Controls.Add(Me.cboNRDistribuidores)
        Me.pnlRegistroYActivacion.Controls.Add(Me.txtNRTelefono)
        Me.pnlRegistroYActivacion.Controls.Add(Me.lblAvisoPrivacidad)
        Me.pnlRegistroYActivacion.Controls.Add(Me.txNRLada)
        Me.pnlRegistroYActivacion.Controls.Add(Me.txtNRSerial4)
        Me.pnlRegistroYActivacion.Controls.Add(Me.txtNRNombreFarmacia)
        Me.pnlRegistroYActivacion.Controls.Add(Me.chkNRAvisoPrivacidad)
        Me.pnlRegistroYActivacion.Controls.Add(Me.txtNRCodigoPostal)
        Me.pnlRegistroYActivacion.Controls.Add(Me.Label25)
        Me.pnlRegistroYActivacion.Controls.Add(Me.Label23)
        Me.pnlRegistroYActivacion.Controls.Add(Me.txtNRSerial3)
        Me.pnlRegistroYActivacion.Controls.Add(Me.Label22)
        Me.pnlRegistroYActivacion.Controls.Add(Me.Label12)
        Me.pnlRegistroYActivacion.Controls.Add(Me.Label21)
        Me.pnlRegistroYActivacion.Controls.Add(Me.txtNRSerial2)
        Me.pnlRegistroYActivacion.Controls.Add(Me.Label20)
        Me.pnlRegistroYActivacion.Controls.Add(Me.Label13)
        Me.pnlRegistroYActivacion.Controls.Add(Me.Label19)
        Me.pnlRegistroYActivacion.Controls.Add(Me.txtNRSerial1)
        Me.pnlRegistroYActivacion.Controls.Add(Me.Label17)
        Me.pnlRegistroYActivacion.Controls.Add(Me.Label14)
        Me.pnlRegistroYActivacion.Controls.Add(Me.cboNRPaises)
        Me.pnlRegistroYActivacion.Controls.Add(Me.Label18)
        Me.pnlRegistroYActivacion.Controls.Add(Me.Label24)
        Me.pnlRegistroYActivacion.Controls.Add(Me.Label10)
        Me.pnlRegistroYActivacion.Controls.Add(Me.Label15)
        Me.pnlRegistroYActivacion.Controls.Add(Me.txtNRPassword)
        Me.pnlRegistroYActivacion.Controls.Add(Me.txtNRPassword2)
        Me.pnlRegistroYActivacion.Controls.Add(Me.txtNRNombreUsuario)
        Me.pnlRegistroYActivacion.Controls.Add(Me.txtNRCorreo)
        Me.pnlRegistroYActivacion.Controls.Add(Me.txtNRCorreo2)
        Me.pnlRegistroYActivacion.Location = New System.Drawing.Point(8, 181)
        Me.pnlRegistroYActivacion.Name = "pnlRegistroYActivacion"
        Me.pnlRegistroYActivacion.Size = New System.Drawing.Size(770, 401)
        Me.pnlRegistroYActivacion.TabIndex = 76
        Me.pnlRegistroYActivacion.Visible = False
        '
        'btnNRCPVerificar
        '
        Me.btnNRCPVerificar.Appearance = Janus.Windows.UI.Appearance.Office2007
        Me.btnNRCPVerificar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnNRCPVerificar.FlatBorderColor = System.Drawing.Color.DarkRed
        Me.btnNRCPVerificar.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNRCPVerificar.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Far
        Me.btnNRCPVerificar.ImageSize = New System.Drawing.Size(38, 38)
        Me.btnNRCPVerificar.Location = New System.Drawing.Point(626, 155)
        Me.btnNRCPVerificar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnNRCPVerificar.Name = "btnNRCPVerificar"
        Me.btnNRCPVerificar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.btnNRCPVerificar.Size = New System.Drawing.Size(80, 24)
        Me.btnNRCPVerificar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnNRCPVerificar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnNRCPVerificar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnNRCPVerificar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnNRCPVerificar.TabIndex = 10
        Me.btnNRCPVerificar.Text = "Verificar C.P."
        Me.btnNRCPVerificar.UseThemes = False
        Me.btnNRCPVerificar.Visible = False
        '
        'lblColonia
        '
        Me.lblColonia.AutoSize = True
        Me.lblColonia.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblColonia.Location = New System.Drawing.Point(404, 282)
        Me.lblColonia.Name = "lblColonia"
        Me.lblColonia.Size = New System.Drawing.Size(55, 17)
        Me.lblColonia.TabIndex = 78
        Me.lblColonia.Text = "Colonia:"
        Me.lblColonia.Visible = False
        '
        'lblMunicipio
        '
        Me.lblMunicipio.AutoSize = True
        Me.lblMunicipio.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMunicipio.Location = New System.Drawing.Point(404, 251)
        Me.lblMunicipio.Name = "lblMunicipio"
        Me.lblMunicipio.Size = New System.Drawing.Size(68, 17)
        Me.lblMunicipio.TabIndex = 77
        Me.lblMunicipio.Text = "Municipio:"
        Me.lblMunicipio.Visible = False
        '
        'cboNRColonia
        '
        Me.cboNRColonia.FormattingEnabled = True
        Me.cboNRColonia.Location = New System.Drawing.Point(530, 279)
        Me.cboNRColonia.Name = "cboNRColonia"
        Me.cboNRColonia.Size = New System.Drawing.Size(227, 25)
        Me.cboNRColonia.TabIndex = 14
        Me.cboNRColonia.Visible = False
        '
        'cboNRMunicipio
        '
        Me.cboNRMunicipio.FormattingEnabled = True
        Me.cboNRMunicipio.Location = New System.Drawing.Point(530, 248)
        Me.cboNRMunicipio.Name = "cboNRMunicipio"
        Me.cboNRMunicipio.Size = New System.Drawing.Size(227, 25)
        Me.cboNRMunicipio.TabIndex = 13
        Me.cboNRMunicipio.Visible = False
        '
        'btnNRCancelar
        '
        Me.btnNRCancelar.Appearance = Janus.Windows.UI.Appearance.Office2007
        Me.btnNRCancelar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnNRCancelar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnNRCancelar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNRCancelar.Image = My.Resources.Resources._1258767295_button_cancel
        Me.btnNRCancelar.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Far
        Me.btnNRCancelar.ImageSize = New System.Drawing.Size(38, 38)
        Me.btnNRCancelar.Location = New System.Drawing.Point(419, 340)
        Me.btnNRCancelar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnNRCancelar.Name = "btnNRCancelar"
        Me.btnNRCancelar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.btnNRCancelar.Size = New System.Drawing.Size(166, 46)
        Me.btnNRCancelar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnNRCancelar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnNRCancelar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnNRCancelar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnNRCancelar.TabIndex = 22
        Me.btnNRCancelar.Text = "Cancelar"
        Me.btnNRCancelar.UseThemes = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.LogoTorvavan
        Me.PictureBox2.Location = New System.Drawing.Point(678, 109)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(100, 72)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 77
        Me.PictureBox2.TabStop = False
        '
        'pnlAvisoPrivacidad
        '
        Me.pnlAvisoPrivacidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlAvisoPrivacidad.Controls.Add(Me.btnCerrarAviso)
        Me.pnlAvisoPrivacidad.Controls.Add(Me.rtxAvisoPrivacidad)
        Me.pnlAvisoPrivacidad.Controls.Add(Me.UltraLabel1)
        Me.pnlAvisoPrivacidad.Location = New System.Drawing.Point(144, 185)
        Me.pnlAvisoPrivacidad.Name = "pnlAvisoPrivacidad"
        Me.pnlAvisoPrivacidad.Size = New System.Drawing.Size(519, 339)
        Me.pnlAvisoPrivacidad.TabIndex = 78
        Me.pnlAvisoPrivacidad.Visible = False
        '
        'btnCerrarAviso
        '
        Me.btnCerrarAviso.Appearance = Janus.Windows.UI.Appearance.Office2007
        Me.btnCerrarAviso.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCerrarAviso.FlatBorderColor = System.Drawing.Color.Black
        Me.btnCerrarAviso.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCerrarAviso.Image = My.Resources.Resources._1258767232_clean
        Me.btnCerrarAviso.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Far
        Me.btnCerrarAviso.ImageSize = New System.Drawing.Size(38, 38)
        Me.btnCerrarAviso.Location = New System.Drawing.Point(333, 282)
        Me.btnCerrarAviso.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCerrarAviso.Name = "btnCerrarAviso"
        Me.btnCerrarAviso.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.btnCerrarAviso.Size = New System.Drawing.Size(166, 46)
        Me.btnCerrarAviso.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCerrarAviso.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCerrarAviso.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCerrarAviso.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCerrarAviso.TabIndex = 25
        Me.btnCerrarAviso.Text = "Cerrar ventana"
        Me.btnCerrarAviso.UseThemes = False
        '
        'rtxAvisoPrivacidad
        '
        Me.rtxAvisoPrivacidad.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtxAvisoPrivacidad.ForeColor = System.Drawing.Color.Black
        Me.rtxAvisoPrivacidad.Location = New System.Drawing.Point(3, 59)
        Me.rtxAvisoPrivacidad.Name = "rtxAvisoPrivacidad"
        Me.rtxAvisoPrivacidad.ReadOnly = True
        Me.rtxAvisoPrivacidad.Size = New System.Drawing.Size(513, 203)
        Me.rtxAvisoPrivacidad.TabIndex = 24
        Me.rtxAvisoPrivacidad.Text = resources.GetString("rtxAvisoPrivacidad.Text")
        '
        'UltraLabel1
        '
        Appearance4.ForeColor = System.Drawing.Color.White
        Appearance4.ImageBackground = My.Resources.Resources.PHEBannerEncabezadoGridTinto
        Appearance4.TextHAlignAsString = "Center"
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance4
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(517, 59)
        Me.UltraLabel1.TabIndex = 22
        Me.UltraLabel1.Text = "Aviso de privacidad"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'cnfFrmRegistroLicencia
        '
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(801, 595)
        Me.Controls.Add(Me.pnlAvisoPrivacidad)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.pnlRegistroYActivacion)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.pnlActivarLicencia)
        Me.Controls.Add(Me.lblEncabezado)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1000, 800)
        Me.MinimumSize = New System.Drawing.Size(530, 420)
        Me.Name = "cnfFrmRegistroLicencia"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registro y Activación de Licencia"
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlActivarLicencia.ResumeLayout(False)
        Me.pnlActivarLicencia.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRegistroYActivacion.ResumeLayout(False)
        Me.pnlRegistroYActivacion.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAvisoPrivacidad.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents lblEncabezado As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnRegistrarseYActivar As Janus.Windows.EditControls.UIButton
    Friend WithEvents cboNRPaises As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtSRPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtSRCorreo As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtSRSerial4 As System.Windows.Forms.TextBox
    Friend WithEvents txtSRSerial3 As System.Windows.Forms.TextBox
    Friend WithEvents txtSRSerial2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSRSerial1 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboDistribuidores As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnActivarLicencia As Janus.Windows.EditControls.UIButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtNRPassword2 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtNRPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtNRNombreUsuario As System.Windows.Forms.TextBox
    Friend WithEvents txtNRCodigoPostal As System.Windows.Forms.TextBox
    Friend WithEvents txtNRCorreo As System.Windows.Forms.TextBox
    Friend WithEvents txtNRCorreo2 As System.Windows.Forms.TextBox
    Friend WithEvents cboNRCiudad As System.Windows.Forms.ComboBox
    Friend WithEvents cboNREstado As System.Windows.Forms.ComboBox
    Friend WithEvents txtNRTelefono As System.Windows.Forms.TextBox
    Friend WithEvents txNRLada As System.Windows.Forms.TextBox
    Friend WithEvents txtNRNombreFarmacia As System.Windows.Forms.TextBox
    Friend WithEvents lblAvisoPrivacidad As System.Windows.Forms.LinkLabel
    Friend WithEvents chkNRAvisoPrivacidad As System.Windows.Forms.CheckBox
    Friend WithEvents cboNRDistribuidores As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtNRSerial4 As System.Windows.Forms.TextBox
    Friend WithEvents txtNRSerial3 As System.Windows.Forms.TextBox
    Friend WithEvents txtNRSerial2 As System.Windows.Forms.TextBox
    Friend WithEvents txtNRSerial1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents pnlActivarLicencia As System.Windows.Forms.Panel
    Friend WithEvents pnlRegistroYActivacion As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents pnlAvisoPrivacidad As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnCerrarAviso As Janus.Windows.EditControls.UIButton
    Friend WithEvents rtxAvisoPrivacidad As System.Windows.Forms.RichTextBox
    Friend WithEvents btnNRCancelar As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnRegistrarse As Janus.Windows.EditControls.UIButton
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblColonia As System.Windows.Forms.Label
    Friend WithEvents lblMunicipio As System.Windows.Forms.Label
    Friend WithEvents cboNRColonia As System.Windows.Forms.ComboBox
    Friend WithEvents cboNRMunicipio As System.Windows.Forms.ComboBox
    Friend WithEvents btnNRCPVerificar As Janus.Windows.EditControls.UIButton
End Class
