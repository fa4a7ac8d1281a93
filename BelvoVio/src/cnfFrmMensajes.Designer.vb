<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cnfFrmMensajes
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lblMensaje = New Infragistics.Win.Misc.UltraLabel
        Me.btnReintentar = New Janus.Windows.EditControls.UIButton
        Me.btnIgnorar = New Janus.Windows.EditControls.UIButton
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblEtiqueta = New Infragistics.Win.Misc.UltraLabel
        Me.btnSi = New Janus.Windows.EditControls.UIButton
        Me.btnNo = New Janus.Windows.EditControls.UIButton
        Me.btnCancelar = New Janus.Windows.EditControls.UIButton
        Me.btnOk = New Janus.Windows.EditControls.UIButton
        Me.picIcono = New System.Windows.Forms.PictureBox
        CType(Me.picIcono, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblMensaje
        '
        Appearance2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance2.ForeColor = System.Drawing.Color.Navy
        Appearance2.ImageBackground = My.Resources.Resources.BannerMensajeGeneral
        Appearance2.TextHAlignAsString = "Center"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblMensaje.Appearance = Appearance2
        Me.lblMensaje.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblMensaje.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblMensaje.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMensaje.Location = New System.Drawing.Point(0, 0)
        Me.lblMensaje.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblMensaje.Name = "lblMensaje"
        Me.lblMensaje.Size = New System.Drawing.Size(677, 135)
        Me.lblMensaje.TabIndex = 0
        Me.lblMensaje.Text = "Producto No Encontrado"
        '
        'btnReintentar
        '
        Me.btnReintentar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnReintentar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnReintentar.FlatBorderColor = System.Drawing.SystemColors.ControlDark
        Me.btnReintentar.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReintentar.ImageSize = New System.Drawing.Size(25, 25)
        Me.btnReintentar.Location = New System.Drawing.Point(450, 145)
        Me.btnReintentar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnReintentar.Name = "btnReintentar"
        Me.btnReintentar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.btnReintentar.Size = New System.Drawing.Size(110, 44)
        Me.btnReintentar.TabIndex = 5
        Me.btnReintentar.Text = "Reintentar"
        Me.btnReintentar.Visible = False
        Me.btnReintentar.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'btnIgnorar
        '
        Me.btnIgnorar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnIgnorar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnIgnorar.FlatBorderColor = System.Drawing.SystemColors.ControlDark
        Me.btnIgnorar.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIgnorar.ImageSize = New System.Drawing.Size(25, 25)
        Me.btnIgnorar.Location = New System.Drawing.Point(561, 145)
        Me.btnIgnorar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnIgnorar.Name = "btnIgnorar"
        Me.btnIgnorar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.btnIgnorar.Size = New System.Drawing.Size(110, 44)
        Me.btnIgnorar.TabIndex = 6
        Me.btnIgnorar.Text = "Ignorar"
        Me.btnIgnorar.Visible = False
        Me.btnIgnorar.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'Timer1
        '
        Me.Timer1.Interval = 10
        '
        'lblEtiqueta
        '
        Appearance1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance1.ForeColor = System.Drawing.Color.DarkOliveGreen
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblEtiqueta.Appearance = Appearance1
        Me.lblEtiqueta.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblEtiqueta.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblEtiqueta.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEtiqueta.Location = New System.Drawing.Point(0, 136)
        Me.lblEtiqueta.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblEtiqueta.Name = "lblEtiqueta"
        Me.lblEtiqueta.Size = New System.Drawing.Size(677, 62)
        Me.lblEtiqueta.TabIndex = 8
        '
        'btnSi
        '
        Me.btnSi.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnSi.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnSi.FlatBorderColor = System.Drawing.SystemColors.ControlDark
        Me.btnSi.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSi.Image = My.Resources.Resources._1258767232_clean
        Me.btnSi.ImageSize = New System.Drawing.Size(25, 25)
        Me.btnSi.Location = New System.Drawing.Point(6, 145)
        Me.btnSi.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSi.Name = "btnSi"
        Me.btnSi.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.btnSi.Size = New System.Drawing.Size(110, 44)
        Me.btnSi.TabIndex = 7
        Me.btnSi.Text = "SI"
        Me.btnSi.Visible = False
        Me.btnSi.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'btnNo
        '
        Me.btnNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnNo.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnNo.FlatBorderColor = System.Drawing.SystemColors.ControlDark
        Me.btnNo.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNo.Image = My.Resources.Resources._1258767532_no
        Me.btnNo.ImageSize = New System.Drawing.Size(25, 25)
        Me.btnNo.Location = New System.Drawing.Point(117, 145)
        Me.btnNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnNo.Name = "btnNo"
        Me.btnNo.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.btnNo.Size = New System.Drawing.Size(110, 44)
        Me.btnNo.TabIndex = 4
        Me.btnNo.Text = "NO"
        Me.btnNo.Visible = False
        Me.btnNo.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'btnCancelar
        '
        Me.btnCancelar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnCancelar.FlatBorderColor = System.Drawing.SystemColors.ControlDark
        Me.btnCancelar.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = My.Resources.Resources._1258767295_button_cancel
        Me.btnCancelar.ImageSize = New System.Drawing.Size(25, 25)
        Me.btnCancelar.Location = New System.Drawing.Point(339, 145)
        Me.btnCancelar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.btnCancelar.Size = New System.Drawing.Size(110, 44)
        Me.btnCancelar.TabIndex = 3
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.Visible = False
        Me.btnCancelar.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'btnOk
        '
        Me.btnOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOk.FlatBorderColor = System.Drawing.SystemColors.ControlDark
        Me.btnOk.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOk.Image = My.Resources.Resources._1258767232_clean
        Me.btnOk.ImageSize = New System.Drawing.Size(25, 25)
        Me.btnOk.Location = New System.Drawing.Point(228, 145)
        Me.btnOk.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.btnOk.Size = New System.Drawing.Size(110, 44)
        Me.btnOk.TabIndex = 2
        Me.btnOk.Text = "OK"
        Me.btnOk.Visible = False
        Me.btnOk.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'picIcono
        '
        Me.picIcono.Image = My.Resources.Resources._1258768292_filetypes
        Me.picIcono.Location = New System.Drawing.Point(617, 138)
        Me.picIcono.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.picIcono.Name = "picIcono"
        Me.picIcono.Size = New System.Drawing.Size(58, 58)
        Me.picIcono.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picIcono.TabIndex = 1
        Me.picIcono.TabStop = False
        '
        'cnfFrmMensajes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(677, 198)
        Me.Controls.Add(Me.btnSi)
        Me.Controls.Add(Me.btnIgnorar)
        Me.Controls.Add(Me.btnReintentar)
        Me.Controls.Add(Me.btnNo)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.picIcono)
        Me.Controls.Add(Me.lblMensaje)
        Me.Controls.Add(Me.lblEtiqueta)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "cnfFrmMensajes"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "cnfFrmMensajes"
        CType(Me.picIcono, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblMensaje As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents picIcono As System.Windows.Forms.PictureBox
    Friend WithEvents btnOk As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnCancelar As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnNo As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnReintentar As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnIgnorar As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnSi As Janus.Windows.EditControls.UIButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblEtiqueta As Infragistics.Win.Misc.UltraLabel
End Class
