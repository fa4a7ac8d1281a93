<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class segFrmAccesoSistema
    Inherits cnfFrmBase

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(segFrmAccesoSistema))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.pnlCapturaAbonos = New System.Windows.Forms.Panel()
        Me.txtContrasena = New C1.Win.C1Input.C1TextBox()
        Me.txtUsuario = New C1.Win.C1Input.C1TextBox()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.btnCancelar = New Janus.Windows.EditControls.UIButton()
        Me.btnF9OK = New Janus.Windows.EditControls.UIButton()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCapturaAbonos.SuspendLayout()
        CType(Me.txtContrasena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUsuario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblEncabezadoForma
        '
        Me.lblEncabezadoForma.Size = New System.Drawing.Size(880, 36)
        Me.lblEncabezadoForma.Text = "cnfFrmBase"
        '
        'btnCerrar
        '
        Me.btnCerrar.Location = New System.Drawing.Point(842, 0)
        Me.btnCerrar.Size = New System.Drawing.Size(38, 38)
        '
        'txtConsulta
        '
        Me.txtConsulta.Location = New System.Drawing.Point(267, 275)
        Me.txtConsulta.Size = New System.Drawing.Size(137, 25)
        Me.txtConsulta.TabIndex = 2
        '
        'pnlCapturaAbonos
        '
        Me.pnlCapturaAbonos.BackColor = System.Drawing.Color.White
        Me.pnlCapturaAbonos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlCapturaAbonos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlCapturaAbonos.Controls.Add(Me.txtContrasena)
        Me.pnlCapturaAbonos.Controls.Add(Me.txtUsuario)
        Me.pnlCapturaAbonos.Controls.Add(Me.UltraLabel3)
        Me.pnlCapturaAbonos.Controls.Add(Me.UltraLabel2)
        Me.pnlCapturaAbonos.Controls.Add(Me.btnCancelar)
        Me.pnlCapturaAbonos.Controls.Add(Me.btnF9OK)
        Me.pnlCapturaAbonos.Controls.Add(Me.UltraLabel1)
        Me.pnlCapturaAbonos.Location = New System.Drawing.Point(175, 152)
        Me.pnlCapturaAbonos.Name = "pnlCapturaAbonos"
        Me.pnlCapturaAbonos.Size = New System.Drawing.Size(530, 274)
        Me.pnlCapturaAbonos.TabIndex = 1
        '
        'txtContrasena
        '
        Me.txtContrasena.AcceptsTab = True
        Me.txtContrasena.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContrasena.ForeColor = System.Drawing.Color.Black
        Me.txtContrasena.Location = New System.Drawing.Point(197, 143)
        Me.txtContrasena.MaxLength = 30
        Me.txtContrasena.Name = "txtContrasena"
        Me.txtContrasena.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9632)
        Me.txtContrasena.Size = New System.Drawing.Size(255, 35)
        Me.txtContrasena.TabIndex = 4
        Me.txtContrasena.Tag = Nothing
        '
        'txtUsuario
        '
        Me.txtUsuario.AcceptsTab = True
        Me.txtUsuario.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUsuario.ForeColor = System.Drawing.Color.Black
        Me.txtUsuario.Location = New System.Drawing.Point(197, 92)
        Me.txtUsuario.MaxLength = 30
        Me.txtUsuario.Name = "txtUsuario"
        Me.txtUsuario.Size = New System.Drawing.Size(255, 35)
        Me.txtUsuario.TabIndex = 2
        Me.txtUsuario.Tag = Nothing
        '
        'UltraLabel3
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel3.Appearance = Appearance2
        Me.UltraLabel3.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(66, 151)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(200, 28)
        Me.UltraLabel3.TabIndex = 3
        Me.UltraLabel3.Text = "Contraseña"
        '
        'UltraLabel2
        '
        Appearance1.ForeColor = System.Drawing.Color.White
        Appearance1.ImageBackground = My.Resources.Resources.PHEBannerEncabezadoGridTinto
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance1
        Me.UltraLabel2.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(1, 1)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(526, 41)
        Me.UltraLabel2.TabIndex = 0
        Me.UltraLabel2.Text = "Acceso al Sistema"
        '
        'btnCancelar
        '
        Me.btnCancelar.ActiveFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCancelar.Appearance = Janus.Windows.UI.Appearance.Office2007
        Me.btnCancelar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnCancelar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnCancelar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = My.Resources.Resources._1258767295_button_cancel
        Me.btnCancelar.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnCancelar.Location = New System.Drawing.Point(267, 221)
        Me.btnCancelar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Custom
        Me.btnCancelar.Size = New System.Drawing.Size(159, 41)
        Me.btnCancelar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCancelar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCancelar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCancelar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCancelar.TabIndex = 6
        Me.btnCancelar.Text = "Salir <Esc>"
        Me.btnCancelar.UseThemes = False
        '
        'btnF9OK
        '
        Me.btnF9OK.ActiveFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnF9OK.Appearance = Janus.Windows.UI.Appearance.Office2007
        Me.btnF9OK.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnF9OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnF9OK.FlatBorderColor = System.Drawing.Color.Black
        Me.btnF9OK.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnF9OK.Image = My.Resources.Resources._1258767232_clean
        Me.btnF9OK.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnF9OK.Location = New System.Drawing.Point(107, 221)
        Me.btnF9OK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnF9OK.Name = "btnF9OK"
        Me.btnF9OK.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Custom
        Me.btnF9OK.Size = New System.Drawing.Size(159, 41)
        Me.btnF9OK.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnF9OK.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnF9OK.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnF9OK.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnF9OK.TabIndex = 5
        Me.btnF9OK.Text = "Ingresar <F9>"
        Me.btnF9OK.UseThemes = False
        '
        'UltraLabel1
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel1.Appearance = Appearance3
        Me.UltraLabel1.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(66, 96)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(200, 28)
        Me.UltraLabel1.TabIndex = 1
        Me.UltraLabel1.Text = "Usuario"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.Alpha_Dista_Icon_18
        Me.PictureBox1.Location = New System.Drawing.Point(10, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(80, 85)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 152
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'segFrmAccesoSistema
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.BackgroundImage = My.Resources.Resources.FondoSistema2
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CerrarPantallaEsc = False
        Me.ClientSize = New System.Drawing.Size(880, 611)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.pnlCapturaAbonos)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "segFrmAccesoSistema"
        Me.Text = ""
        Me.Controls.SetChildIndex(Me.lblEncabezadoForma, 0)
        Me.Controls.SetChildIndex(Me.txtConsulta, 0)
        Me.Controls.SetChildIndex(Me.btnCerrar, 0)
        Me.Controls.SetChildIndex(Me.grdConsultaRapida, 0)
        Me.Controls.SetChildIndex(Me.pnlCapturaAbonos, 0)
        Me.Controls.SetChildIndex(Me.PictureBox1, 0)
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCapturaAbonos.ResumeLayout(False)
        CType(Me.txtContrasena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUsuario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlCapturaAbonos As System.Windows.Forms.Panel
    Friend WithEvents txtContrasena As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtUsuario As C1.Win.C1Input.C1TextBox
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Public WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnCancelar As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnF9OK As Janus.Windows.EditControls.UIButton
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
