<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cnfFrmAsistenteConfiguracion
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cnfFrmAsistenteConfiguracion))
        Me.Label3 = New System.Windows.Forms.Label
        Me.chkBaseDatos = New System.Windows.Forms.CheckBox
        Me.chkLDI = New System.Windows.Forms.CheckBox
        Me.chkPagatodo = New System.Windows.Forms.CheckBox
        Me.chkCentroPagos = New System.Windows.Forms.CheckBox
        Me.lblMensaje = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboServidores = New System.Windows.Forms.ComboBox
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.Label2 = New System.Windows.Forms.Label
        Me.chkSentinel = New System.Windows.Forms.CheckBox
        Me.btnAceptar = New Janus.Windows.EditControls.UIButton
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(126, 270)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(317, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "A continuación se van a instalar los siguientes componentes"
        Me.Label3.Visible = False
        '
        'chkBaseDatos
        '
        Me.chkBaseDatos.AutoSize = True
        Me.chkBaseDatos.BackColor = System.Drawing.Color.Transparent
        Me.chkBaseDatos.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBaseDatos.Location = New System.Drawing.Point(21, 159)
        Me.chkBaseDatos.Name = "chkBaseDatos"
        Me.chkBaseDatos.Size = New System.Drawing.Size(114, 21)
        Me.chkBaseDatos.TabIndex = 10
        Me.chkBaseDatos.Text = "Base de Datos"
        Me.chkBaseDatos.UseVisualStyleBackColor = False
        '
        'chkLDI
        '
        Me.chkLDI.AutoSize = True
        Me.chkLDI.Location = New System.Drawing.Point(56, 115)
        Me.chkLDI.Name = "chkLDI"
        Me.chkLDI.Size = New System.Drawing.Size(97, 17)
        Me.chkLDI.TabIndex = 11
        Me.chkLDI.Text = "Proveedor LDI"
        Me.chkLDI.UseVisualStyleBackColor = True
        Me.chkLDI.Visible = False
        '
        'chkPagatodo
        '
        Me.chkPagatodo.AutoSize = True
        Me.chkPagatodo.BackColor = System.Drawing.Color.Transparent
        Me.chkPagatodo.Location = New System.Drawing.Point(189, 229)
        Me.chkPagatodo.Name = "chkPagatodo"
        Me.chkPagatodo.Size = New System.Drawing.Size(131, 17)
        Me.chkPagatodo.TabIndex = 12
        Me.chkPagatodo.Text = "Proveedor Pagatodo"
        Me.chkPagatodo.UseVisualStyleBackColor = False
        Me.chkPagatodo.Visible = False
        '
        'chkCentroPagos
        '
        Me.chkCentroPagos.AutoSize = True
        Me.chkCentroPagos.BackColor = System.Drawing.Color.Transparent
        Me.chkCentroPagos.Location = New System.Drawing.Point(189, 252)
        Me.chkCentroPagos.Name = "chkCentroPagos"
        Me.chkCentroPagos.Size = New System.Drawing.Size(166, 17)
        Me.chkCentroPagos.TabIndex = 13
        Me.chkCentroPagos.Text = "Proveedor Centro de Pagos"
        Me.chkCentroPagos.UseVisualStyleBackColor = False
        Me.chkCentroPagos.Visible = False
        '
        'lblMensaje
        '
        Me.lblMensaje.BackColor = System.Drawing.Color.Cornsilk
        Me.lblMensaje.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMensaje.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMensaje.Location = New System.Drawing.Point(249, 84)
        Me.lblMensaje.Name = "lblMensaje"
        Me.lblMensaje.Size = New System.Drawing.Size(240, 83)
        Me.lblMensaje.TabIndex = 14
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(53, 300)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(153, 34)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Seleccione si desea instalar la Base de Datos"
        Me.Label1.Visible = False
        '
        'cboServidores
        '
        Me.cboServidores.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboServidores.FormattingEnabled = True
        Me.cboServidores.Location = New System.Drawing.Point(21, 182)
        Me.cboServidores.Name = "cboServidores"
        Me.cboServidores.Size = New System.Drawing.Size(218, 25)
        Me.cboServidores.TabIndex = 16
        '
        'UltraLabel1
        '
        Appearance1.ForeColor = System.Drawing.Color.White
        Appearance1.ImageBackground = My.Resources.Resources.PHEBannerEncabezadoGridTinto
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(515, 62)
        Me.UltraLabel1.TabIndex = 17
        Me.UltraLabel1.Text = "Seleccione si desea instalar la Base de Datos"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkRed
        Me.Label2.Location = New System.Drawing.Point(21, 84)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(214, 53)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Si cuenta con varios equipos conectados en red, sólo uno deberá tener la Base de " & _
            "Datos"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkSentinel
        '
        Me.chkSentinel.AutoSize = True
        Me.chkSentinel.BackColor = System.Drawing.Color.Transparent
        Me.chkSentinel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSentinel.Location = New System.Drawing.Point(21, 218)
        Me.chkSentinel.Name = "chkSentinel"
        Me.chkSentinel.Size = New System.Drawing.Size(128, 20)
        Me.chkSentinel.TabIndex = 19
        Me.chkSentinel.Text = "Drivers Sentinel"
        Me.chkSentinel.UseVisualStyleBackColor = False
        Me.chkSentinel.Visible = False
        '
        'btnAceptar
        '
        Me.btnAceptar.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.btnAceptar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnAceptar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = My.Resources.Resources._1258767232_clean
        Me.btnAceptar.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnAceptar.Location = New System.Drawing.Point(356, 209)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(133, 32)
        Me.btnAceptar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnAceptar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnAceptar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnAceptar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnAceptar.TabIndex = 20
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.UseThemes = False
        '
        'cnfFrmAsistenteConfiguracion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(515, 250)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.chkSentinel)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.cboServidores)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblMensaje)
        Me.Controls.Add(Me.chkCentroPagos)
        Me.Controls.Add(Me.chkPagatodo)
        Me.Controls.Add(Me.chkLDI)
        Me.Controls.Add(Me.chkBaseDatos)
        Me.Controls.Add(Me.Label3)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "cnfFrmAsistenteConfiguracion"
        Me.Text = "Asistente de Configuración BelvoVio"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkBaseDatos As System.Windows.Forms.CheckBox
    Friend WithEvents chkLDI As System.Windows.Forms.CheckBox
    Friend WithEvents chkPagatodo As System.Windows.Forms.CheckBox
    Friend WithEvents chkCentroPagos As System.Windows.Forms.CheckBox
    Friend WithEvents lblMensaje As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboServidores As System.Windows.Forms.ComboBox
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkSentinel As System.Windows.Forms.CheckBox
    Friend WithEvents btnAceptar As Janus.Windows.EditControls.UIButton
End Class
