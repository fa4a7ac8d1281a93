<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class segFrmCambioCajero
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(segFrmCambioCajero))
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtContrasena = New C1.Win.C1Input.C1TextBox()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.btnCancelar = New Janus.Windows.EditControls.UIButton()
        Me.btnF9OK = New Janus.Windows.EditControls.UIButton()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.grdUsuarios = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        CType(Me.txtContrasena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdUsuarios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraLabel2
        '
        Appearance1.ForeColor = System.Drawing.Color.White
        Appearance1.ImageBackground = My.Resources.Resources.PHEBannerEncabezadoGrid
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance1
        Me.UltraLabel2.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(530, 39)
        Me.UltraLabel2.TabIndex = 1
        Me.UltraLabel2.Text = "Cambio de Cajero"
        '
        'txtContrasena
        '
        Me.txtContrasena.AcceptsTab = True
        Me.txtContrasena.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContrasena.ForeColor = System.Drawing.Color.Navy
        Me.txtContrasena.Location = New System.Drawing.Point(142, 225)
        Me.txtContrasena.MaxLength = 30
        Me.txtContrasena.Name = "txtContrasena"
        Me.txtContrasena.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9632)
        Me.txtContrasena.Size = New System.Drawing.Size(376, 32)
        Me.txtContrasena.TabIndex = 10
        Me.txtContrasena.Tag = Nothing
        '
        'UltraLabel3
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel3.Appearance = Appearance2
        Me.UltraLabel3.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(12, 231)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(200, 26)
        Me.UltraLabel3.TabIndex = 9
        Me.UltraLabel3.Text = "Contraseña"
        '
        'btnCancelar
        '
        Me.btnCancelar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnCancelar.FlatBorderColor = System.Drawing.SystemColors.ControlDark
        Me.btnCancelar.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = My.Resources.Resources._1258767295_button_cancel
        Me.btnCancelar.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnCancelar.Location = New System.Drawing.Point(264, 274)
        Me.btnCancelar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Blue
        Me.btnCancelar.Size = New System.Drawing.Size(159, 39)
        Me.btnCancelar.TabIndex = 12
        Me.btnCancelar.Text = "Salir <Esc>"
        '
        'btnF9OK
        '
        Me.btnF9OK.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnF9OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnF9OK.FlatBorderColor = System.Drawing.SystemColors.ControlDark
        Me.btnF9OK.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnF9OK.Image = My.Resources.Resources._1258767232_clean
        Me.btnF9OK.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnF9OK.Location = New System.Drawing.Point(104, 274)
        Me.btnF9OK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnF9OK.Name = "btnF9OK"
        Me.btnF9OK.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Blue
        Me.btnF9OK.Size = New System.Drawing.Size(159, 39)
        Me.btnF9OK.TabIndex = 11
        Me.btnF9OK.Text = "Ingresar <F9>"
        '
        'UltraLabel4
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel4.Appearance = Appearance3
        Me.UltraLabel4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(9, 52)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(478, 23)
        Me.UltraLabel4.TabIndex = 13
        Me.UltraLabel4.Text = "NOTA:  El cambio de cajero solo afecta la venta actual."
        '
        'grdUsuarios
        '
        Me.grdUsuarios.CaptionHeight = 17
        Me.grdUsuarios.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdUsuarios.Images.Add(CType(resources.GetObject("grdUsuarios.Images"), System.Drawing.Image))
        Me.grdUsuarios.Location = New System.Drawing.Point(12, 81)
        Me.grdUsuarios.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.DottedCellBorder
        Me.grdUsuarios.Name = "grdUsuarios"
        Me.grdUsuarios.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdUsuarios.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdUsuarios.PreviewInfo.ZoomFactor = 75
        Me.grdUsuarios.PrintInfo.PageSettings = CType(resources.GetObject("grdUsuarios.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdUsuarios.RecordSelectorWidth = 17
        Me.grdUsuarios.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdUsuarios.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.Single
        Me.grdUsuarios.RowHeight = 15
        Me.grdUsuarios.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdUsuarios.Size = New System.Drawing.Size(506, 137)
        Me.grdUsuarios.TabIndex = 14
        Me.grdUsuarios.Text = "C1TrueDBGrid1"
        Me.grdUsuarios.PropBag = resources.GetString("grdUsuarios.PropBag")
        '
        'segFrmCambioCajero
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.PHEBannerEncabezadoGrid5
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(530, 325)
        Me.Controls.Add(Me.grdUsuarios)
        Me.Controls.Add(Me.UltraLabel4)
        Me.Controls.Add(Me.txtContrasena)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnF9OK)
        Me.Controls.Add(Me.UltraLabel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "segFrmCambioCajero"
        CType(Me.txtContrasena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdUsuarios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtContrasena As C1.Win.C1Input.C1TextBox
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnCancelar As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnF9OK As Janus.Windows.EditControls.UIButton
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grdUsuarios As C1.Win.C1TrueDBGrid.C1TrueDBGrid
End Class
