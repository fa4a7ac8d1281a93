<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cnfFrmRevocarLicencia
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cnfFrmRevocarLicencia))
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.lblEncabezado = New Infragistics.Win.Misc.UltraLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtREVCorreo = New System.Windows.Forms.TextBox()
        Me.txtREVPassword = New System.Windows.Forms.TextBox()
        Me.txtREVSerial1 = New System.Windows.Forms.TextBox()
        Me.txtREVSerial2 = New System.Windows.Forms.TextBox()
        Me.txtREVSerial3 = New System.Windows.Forms.TextBox()
        Me.txtREVSerial4 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnRevocarLicencia = New Janus.Windows.EditControls.UIButton()
        Me.pnlActivarLicencia = New System.Windows.Forms.Panel()
        Me.txtREVMotivo = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlActivarLicencia.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'lblEncabezado
        '
        Appearance1.ForeColor = System.Drawing.Color.White
        Appearance1.ImageBackground = My.Resources.Resources.PHEBannerEncabezadoGridTinto
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblEncabezado.Appearance = Appearance1
        Me.lblEncabezado.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblEncabezado.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEncabezado.Location = New System.Drawing.Point(0, 0)
        Me.lblEncabezado.Name = "lblEncabezado"
        Me.lblEncabezado.Size = New System.Drawing.Size(801, 103)
        Me.lblEncabezado.TabIndex = 21
        Me.lblEncabezado.Text = "Revocación de licencia"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(29, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 17)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "Correo electrónico:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(29, 105)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 17)
        Me.Label5.TabIndex = 27
        Me.Label5.Text = "Contraseña:"
        '
        'txtREVCorreo
        '
        Me.txtREVCorreo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtREVCorreo.Location = New System.Drawing.Point(155, 67)
        Me.txtREVCorreo.MaxLength = 320
        Me.txtREVCorreo.Name = "txtREVCorreo"
        Me.txtREVCorreo.Size = New System.Drawing.Size(377, 25)
        Me.txtREVCorreo.TabIndex = 0
        '
        'txtREVPassword
        '
        Me.txtREVPassword.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtREVPassword.Location = New System.Drawing.Point(155, 102)
        Me.txtREVPassword.MaxLength = 28
        Me.txtREVPassword.Name = "txtREVPassword"
        Me.txtREVPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtREVPassword.Size = New System.Drawing.Size(377, 25)
        Me.txtREVPassword.TabIndex = 1
        '
        'txtREVSerial1
        '
        Me.txtREVSerial1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtREVSerial1.Location = New System.Drawing.Point(32, 187)
        Me.txtREVSerial1.MaxLength = 4
        Me.txtREVSerial1.Name = "txtREVSerial1"
        Me.txtREVSerial1.Size = New System.Drawing.Size(65, 25)
        Me.txtREVSerial1.TabIndex = 2
        '
        'txtREVSerial2
        '
        Me.txtREVSerial2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtREVSerial2.Location = New System.Drawing.Point(122, 187)
        Me.txtREVSerial2.MaxLength = 4
        Me.txtREVSerial2.Name = "txtREVSerial2"
        Me.txtREVSerial2.Size = New System.Drawing.Size(65, 25)
        Me.txtREVSerial2.TabIndex = 3
        '
        'txtREVSerial3
        '
        Me.txtREVSerial3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtREVSerial3.Location = New System.Drawing.Point(212, 187)
        Me.txtREVSerial3.MaxLength = 4
        Me.txtREVSerial3.Name = "txtREVSerial3"
        Me.txtREVSerial3.Size = New System.Drawing.Size(65, 25)
        Me.txtREVSerial3.TabIndex = 4
        '
        'txtREVSerial4
        '
        Me.txtREVSerial4.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtREVSerial4.Location = New System.Drawing.Point(302, 187)
        Me.txtREVSerial4.MaxLength = 4
        Me.txtREVSerial4.Name = "txtREVSerial4"
        Me.txtREVSerial4.Size = New System.Drawing.Size(65, 25)
        Me.txtREVSerial4.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(29, 39)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(552, 21)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "Proporcione el correo y contraseña con los que se activó la licencia en este equi" & _
    "po."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(29, 13)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(131, 17)
        Me.Label7.TabIndex = 33
        Me.Label7.Text = "Datos de revocación"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.Location = New System.Drawing.Point(29, 155)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(309, 19)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "Ingrese el serial activo en este equipo."
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Navy
        Me.Label8.Location = New System.Drawing.Point(29, 240)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(309, 15)
        Me.Label8.TabIndex = 35
        Me.Label8.Text = "Proporcione el motivo de la revocación de la licencia."
        '
        'btnRevocarLicencia
        '
        Me.btnRevocarLicencia.Appearance = Janus.Windows.UI.Appearance.Office2007
        Me.btnRevocarLicencia.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnRevocarLicencia.FlatBorderColor = System.Drawing.Color.Black
        Me.btnRevocarLicencia.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRevocarLicencia.Image = My.Resources.Resources._1258767232_clean
        Me.btnRevocarLicencia.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Far
        Me.btnRevocarLicencia.ImageSize = New System.Drawing.Size(38, 38)
        Me.btnRevocarLicencia.Location = New System.Drawing.Point(594, 298)
        Me.btnRevocarLicencia.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnRevocarLicencia.Name = "btnRevocarLicencia"
        Me.btnRevocarLicencia.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Silver
        Me.btnRevocarLicencia.Size = New System.Drawing.Size(166, 46)
        Me.btnRevocarLicencia.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnRevocarLicencia.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnRevocarLicencia.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnRevocarLicencia.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnRevocarLicencia.TabIndex = 7
        Me.btnRevocarLicencia.Text = "Revocar licencia"
        Me.btnRevocarLicencia.UseThemes = False
        '
        'pnlActivarLicencia
        '
        Me.pnlActivarLicencia.Controls.Add(Me.txtREVMotivo)
        Me.pnlActivarLicencia.Controls.Add(Me.btnRevocarLicencia)
        Me.pnlActivarLicencia.Controls.Add(Me.Label8)
        Me.pnlActivarLicencia.Controls.Add(Me.txtREVSerial4)
        Me.pnlActivarLicencia.Controls.Add(Me.txtREVSerial1)
        Me.pnlActivarLicencia.Controls.Add(Me.txtREVSerial2)
        Me.pnlActivarLicencia.Controls.Add(Me.txtREVSerial3)
        Me.pnlActivarLicencia.Controls.Add(Me.Label6)
        Me.pnlActivarLicencia.Controls.Add(Me.txtREVPassword)
        Me.pnlActivarLicencia.Controls.Add(Me.txtREVCorreo)
        Me.pnlActivarLicencia.Controls.Add(Me.Label5)
        Me.pnlActivarLicencia.Controls.Add(Me.Label2)
        Me.pnlActivarLicencia.Controls.Add(Me.Label4)
        Me.pnlActivarLicencia.Controls.Add(Me.Label7)
        Me.pnlActivarLicencia.Location = New System.Drawing.Point(7, 182)
        Me.pnlActivarLicencia.Name = "pnlActivarLicencia"
        Me.pnlActivarLicencia.Size = New System.Drawing.Size(778, 366)
        Me.pnlActivarLicencia.TabIndex = 74
        '
        'txtREVMotivo
        '
        Me.txtREVMotivo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtREVMotivo.Location = New System.Drawing.Point(32, 273)
        Me.txtREVMotivo.MaxLength = 30
        Me.txtREVMotivo.Name = "txtREVMotivo"
        Me.txtREVMotivo.Size = New System.Drawing.Size(500, 25)
        Me.txtREVMotivo.TabIndex = 6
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
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'cnfFrmRevocarLicencia
        '
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(801, 564)
        Me.Controls.Add(Me.PictureBox2)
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
        Me.Name = "cnfFrmRevocarLicencia"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registro y Activación de Licencia"
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlActivarLicencia.ResumeLayout(False)
        Me.pnlActivarLicencia.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents lblEncabezado As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtREVPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtREVCorreo As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtREVSerial4 As System.Windows.Forms.TextBox
    Friend WithEvents txtREVSerial3 As System.Windows.Forms.TextBox
    Friend WithEvents txtREVSerial2 As System.Windows.Forms.TextBox
    Friend WithEvents txtREVSerial1 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnRevocarLicencia As Janus.Windows.EditControls.UIButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents pnlActivarLicencia As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents txtREVMotivo As System.Windows.Forms.TextBox
End Class
