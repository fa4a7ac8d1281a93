<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class segFrmCambioContraseña
    Inherits BelvoVio.cnfFrmBase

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(segFrmCambioContraseña))
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Repetir Contraseña Nueva", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.Default)
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Contraseña Nueva", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.Default)
        Dim UltraToolTipInfo3 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Escriba la contraseña Actual", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.Default)
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.txtContraseñaRepetir = New C1.Win.C1Input.C1TextBox
        Me.txtContraseñaNueva = New C1.Win.C1Input.C1TextBox
        Me.txtContraseñaActual = New C1.Win.C1Input.C1TextBox
        Me.pnlCambioContraseña = New System.Windows.Forms.Panel
        Me.lblUsuario = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.btnCancelar = New Janus.Windows.EditControls.UIButton
        Me.btnF9Aceptar = New Janus.Windows.EditControls.UIButton
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContraseñaRepetir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContraseñaNueva, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContraseñaActual, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCambioContraseña.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblEncabezadoForma
        '
        Me.lblEncabezadoForma.Text = "Cambio de Contraseña"
        '
        'btnCerrar
        '
        Me.btnCerrar.Location = New System.Drawing.Point(842, 0)
        '
        'txtConsulta
        '
        Me.txtConsulta.Location = New System.Drawing.Point(396, 506)
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        '
        'txtContraseñaRepetir
        '
        Me.txtContraseñaRepetir.AcceptsTab = True
        Me.txtContraseñaRepetir.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContraseñaRepetir.ForeColor = System.Drawing.Color.Navy
        Me.txtContraseñaRepetir.Location = New System.Drawing.Point(249, 228)
        Me.txtContraseñaRepetir.MaxLength = 30
        Me.txtContraseñaRepetir.Name = "txtContraseñaRepetir"
        Me.txtContraseñaRepetir.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9632)
        Me.txtContraseñaRepetir.Size = New System.Drawing.Size(255, 35)
        Me.txtContraseñaRepetir.TabIndex = 2
        Me.txtContraseñaRepetir.Tag = Nothing
        UltraToolTipInfo1.ToolTipText = "Repetir Contraseña Nueva"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.txtContraseñaRepetir, UltraToolTipInfo1)
        '
        'txtContraseñaNueva
        '
        Me.txtContraseñaNueva.AcceptsTab = True
        Me.txtContraseñaNueva.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContraseñaNueva.ForeColor = System.Drawing.Color.Navy
        Me.txtContraseñaNueva.Location = New System.Drawing.Point(249, 181)
        Me.txtContraseñaNueva.MaxLength = 30
        Me.txtContraseñaNueva.Name = "txtContraseñaNueva"
        Me.txtContraseñaNueva.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9632)
        Me.txtContraseñaNueva.Size = New System.Drawing.Size(255, 35)
        Me.txtContraseñaNueva.TabIndex = 1
        Me.txtContraseñaNueva.Tag = Nothing
        UltraToolTipInfo2.ToolTipText = "Contraseña Nueva"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.txtContraseñaNueva, UltraToolTipInfo2)
        '
        'txtContraseñaActual
        '
        Me.txtContraseñaActual.AcceptsTab = True
        Me.txtContraseñaActual.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContraseñaActual.ForeColor = System.Drawing.Color.Navy
        Me.txtContraseñaActual.Location = New System.Drawing.Point(249, 134)
        Me.txtContraseñaActual.MaxLength = 30
        Me.txtContraseñaActual.Name = "txtContraseñaActual"
        Me.txtContraseñaActual.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9632)
        Me.txtContraseñaActual.Size = New System.Drawing.Size(255, 35)
        Me.txtContraseñaActual.TabIndex = 0
        Me.txtContraseñaActual.Tag = Nothing
        UltraToolTipInfo3.ToolTipText = "Escriba la contraseña Actual"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.txtContraseñaActual, UltraToolTipInfo3)
        '
        'pnlCambioContraseña
        '
        Me.pnlCambioContraseña.BackColor = System.Drawing.Color.White
        Me.pnlCambioContraseña.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlCambioContraseña.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlCambioContraseña.Controls.Add(Me.lblUsuario)
        Me.pnlCambioContraseña.Controls.Add(Me.UltraLabel5)
        Me.pnlCambioContraseña.Controls.Add(Me.UltraLabel4)
        Me.pnlCambioContraseña.Controls.Add(Me.txtContraseñaRepetir)
        Me.pnlCambioContraseña.Controls.Add(Me.txtContraseñaNueva)
        Me.pnlCambioContraseña.Controls.Add(Me.txtContraseñaActual)
        Me.pnlCambioContraseña.Controls.Add(Me.UltraLabel3)
        Me.pnlCambioContraseña.Controls.Add(Me.UltraLabel2)
        Me.pnlCambioContraseña.Controls.Add(Me.btnCancelar)
        Me.pnlCambioContraseña.Controls.Add(Me.btnF9Aceptar)
        Me.pnlCambioContraseña.Controls.Add(Me.UltraLabel1)
        Me.pnlCambioContraseña.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlCambioContraseña.Location = New System.Drawing.Point(161, 104)
        Me.pnlCambioContraseña.Name = "pnlCambioContraseña"
        Me.pnlCambioContraseña.Size = New System.Drawing.Size(558, 353)
        Me.pnlCambioContraseña.TabIndex = 0
        '
        'lblUsuario
        '
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblUsuario.Appearance = Appearance4
        Me.lblUsuario.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblUsuario.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUsuario.Location = New System.Drawing.Point(249, 78)
        Me.lblUsuario.Name = "lblUsuario"
        Me.lblUsuario.Size = New System.Drawing.Size(255, 28)
        Me.lblUsuario.TabIndex = 169
        '
        'UltraLabel5
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel5.Appearance = Appearance3
        Me.UltraLabel5.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(151, 78)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(94, 26)
        Me.UltraLabel5.TabIndex = 9
        Me.UltraLabel5.Text = "Usuario"
        '
        'UltraLabel4
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.TextHAlignAsString = "Left"
        Me.UltraLabel4.Appearance = Appearance5
        Me.UltraLabel4.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance8.TextHAlignAsString = "Left"
        Me.UltraLabel4.HotTrackAppearance = Appearance8
        Me.UltraLabel4.Location = New System.Drawing.Point(27, 230)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(218, 26)
        Me.UltraLabel4.TabIndex = 8
        Me.UltraLabel4.Text = "Repetir Contraseña"
        '
        'UltraLabel3
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.TextHAlignAsString = "Left"
        Me.UltraLabel3.Appearance = Appearance2
        Me.UltraLabel3.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance6.TextHAlignAsString = "Left"
        Me.UltraLabel3.HotTrackAppearance = Appearance6
        Me.UltraLabel3.Location = New System.Drawing.Point(45, 183)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(200, 26)
        Me.UltraLabel3.TabIndex = 3
        Me.UltraLabel3.Text = "Contraseña Nueva"
        '
        'UltraLabel2
        '
        Appearance1.ForeColor = System.Drawing.Color.White
        Appearance1.ImageBackground = Global.BelvoVio.My.Resources.Resources.PHEBannerEncabezadoGridTinto
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance1
        Me.UltraLabel2.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(1, 1)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(554, 27)
        Me.UltraLabel2.TabIndex = 0
        Me.UltraLabel2.Text = "Cambio de Contraseña"
        '
        'btnCancelar
        '
        Me.btnCancelar.Appearance = Janus.Windows.UI.Appearance.FlatBlack
        Me.btnCancelar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnCancelar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnCancelar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = Global.BelvoVio.My.Resources.Resources._1258767295_button_cancel
        Me.btnCancelar.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnCancelar.Location = New System.Drawing.Point(275, 297)
        Me.btnCancelar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.btnCancelar.Size = New System.Drawing.Size(159, 39)
        Me.btnCancelar.StateStyles.DisabledFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCancelar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCancelar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCancelar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCancelar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCancelar.TabIndex = 4
        Me.btnCancelar.Text = "Cancelar <Esc>"
        Me.btnCancelar.UseThemes = False
        '
        'btnF9Aceptar
        '
        Me.btnF9Aceptar.Appearance = Janus.Windows.UI.Appearance.FlatBlack
        Me.btnF9Aceptar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnF9Aceptar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnF9Aceptar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnF9Aceptar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnF9Aceptar.Image = Global.BelvoVio.My.Resources.Resources._1258767232_clean
        Me.btnF9Aceptar.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnF9Aceptar.Location = New System.Drawing.Point(115, 297)
        Me.btnF9Aceptar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnF9Aceptar.Name = "btnF9Aceptar"
        Me.btnF9Aceptar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.btnF9Aceptar.Size = New System.Drawing.Size(159, 39)
        Me.btnF9Aceptar.StateStyles.DisabledFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnF9Aceptar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnF9Aceptar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnF9Aceptar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnF9Aceptar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnF9Aceptar.TabIndex = 3
        Me.btnF9Aceptar.Text = "Aceptar <F9>"
        Me.btnF9Aceptar.UseThemes = False
        '
        'UltraLabel1
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel1.Appearance = Appearance7
        Me.UltraLabel1.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance9.TextHAlignAsString = "Left"
        Me.UltraLabel1.HotTrackAppearance = Appearance9
        Me.UltraLabel1.Location = New System.Drawing.Point(45, 136)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(200, 26)
        Me.UltraLabel1.TabIndex = 1
        Me.UltraLabel1.Text = "Contraseña Actual"
        '
        'segFrmCambioContraseña
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.CerrarPantallaEsc = False
        Me.ClientSize = New System.Drawing.Size(880, 575)
        Me.Controls.Add(Me.pnlCambioContraseña)
        Me.Name = "segFrmCambioContraseña"
        Me.Text = "Cambio de Contraseña"
        Me.Controls.SetChildIndex(Me.txtConsulta, 0)
        Me.Controls.SetChildIndex(Me.lblEncabezadoForma, 0)
        Me.Controls.SetChildIndex(Me.btnCerrar, 0)
        Me.Controls.SetChildIndex(Me.grdConsultaRapida, 0)
        Me.Controls.SetChildIndex(Me.pnlCambioContraseña, 0)
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContraseñaRepetir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContraseñaNueva, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContraseñaActual, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCambioContraseña.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents pnlCambioContraseña As System.Windows.Forms.Panel
    Friend WithEvents txtContraseñaNueva As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtContraseñaActual As C1.Win.C1Input.C1TextBox
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Public WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnCancelar As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnF9Aceptar As Janus.Windows.EditControls.UIButton
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtContraseñaRepetir As C1.Win.C1Input.C1TextBox
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblUsuario As Infragistics.Win.Misc.UltraLabel
End Class
