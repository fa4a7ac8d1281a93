<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class segFrmRegistroHuellaDactilar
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnInicializaRegistro = New System.Windows.Forms.Button
        Me.picImagenAviso4 = New System.Windows.Forms.PictureBox
        Me.picImagenAviso3 = New System.Windows.Forms.PictureBox
        Me.picImagenAviso2 = New System.Windows.Forms.PictureBox
        Me.picImagenAviso1 = New System.Windows.Forms.PictureBox
        Me.picHuella4 = New System.Windows.Forms.PictureBox
        Me.picHuella3 = New System.Windows.Forms.PictureBox
        Me.picHuella2 = New System.Windows.Forms.PictureBox
        Me.picHuella1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.picImagenAviso4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picImagenAviso3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picImagenAviso2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picImagenAviso1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHuella4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHuella3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHuella2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHuella1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(608, 359)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnInicializaRegistro)
        Me.GroupBox2.Controls.Add(Me.picImagenAviso4)
        Me.GroupBox2.Controls.Add(Me.picImagenAviso3)
        Me.GroupBox2.Controls.Add(Me.picImagenAviso2)
        Me.GroupBox2.Controls.Add(Me.picImagenAviso1)
        Me.GroupBox2.Controls.Add(Me.picHuella4)
        Me.GroupBox2.Controls.Add(Me.picHuella3)
        Me.GroupBox2.Controls.Add(Me.picHuella2)
        Me.GroupBox2.Controls.Add(Me.picHuella1)
        Me.GroupBox2.Location = New System.Drawing.Point(20, 78)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(568, 273)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'btnInicializaRegistro
        '
        Me.btnInicializaRegistro.Location = New System.Drawing.Point(413, 231)
        Me.btnInicializaRegistro.Name = "btnInicializaRegistro"
        Me.btnInicializaRegistro.Size = New System.Drawing.Size(113, 27)
        Me.btnInicializaRegistro.TabIndex = 20
        Me.btnInicializaRegistro.Text = "Inicializar registro"
        Me.btnInicializaRegistro.UseVisualStyleBackColor = True
        '
        'picImagenAviso4
        '
        Me.picImagenAviso4.BackColor = System.Drawing.Color.Transparent
        Me.picImagenAviso4.Location = New System.Drawing.Point(422, 153)
        Me.picImagenAviso4.Name = "picImagenAviso4"
        Me.picImagenAviso4.Size = New System.Drawing.Size(94, 62)
        Me.picImagenAviso4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picImagenAviso4.TabIndex = 19
        Me.picImagenAviso4.TabStop = False
        '
        'picImagenAviso3
        '
        Me.picImagenAviso3.BackColor = System.Drawing.Color.Transparent
        Me.picImagenAviso3.Location = New System.Drawing.Point(301, 153)
        Me.picImagenAviso3.Name = "picImagenAviso3"
        Me.picImagenAviso3.Size = New System.Drawing.Size(94, 62)
        Me.picImagenAviso3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picImagenAviso3.TabIndex = 18
        Me.picImagenAviso3.TabStop = False
        '
        'picImagenAviso2
        '
        Me.picImagenAviso2.BackColor = System.Drawing.Color.Transparent
        Me.picImagenAviso2.Location = New System.Drawing.Point(177, 153)
        Me.picImagenAviso2.Name = "picImagenAviso2"
        Me.picImagenAviso2.Size = New System.Drawing.Size(94, 62)
        Me.picImagenAviso2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picImagenAviso2.TabIndex = 17
        Me.picImagenAviso2.TabStop = False
        '
        'picImagenAviso1
        '
        Me.picImagenAviso1.BackColor = System.Drawing.Color.Transparent
        Me.picImagenAviso1.Location = New System.Drawing.Point(55, 153)
        Me.picImagenAviso1.Name = "picImagenAviso1"
        Me.picImagenAviso1.Size = New System.Drawing.Size(94, 62)
        Me.picImagenAviso1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picImagenAviso1.TabIndex = 16
        Me.picImagenAviso1.TabStop = False
        '
        'picHuella4
        '
        Me.picHuella4.BackColor = System.Drawing.SystemColors.Window
        Me.picHuella4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picHuella4.Location = New System.Drawing.Point(410, 22)
        Me.picHuella4.Name = "picHuella4"
        Me.picHuella4.Size = New System.Drawing.Size(116, 125)
        Me.picHuella4.TabIndex = 15
        Me.picHuella4.TabStop = False
        '
        'picHuella3
        '
        Me.picHuella3.BackColor = System.Drawing.SystemColors.Window
        Me.picHuella3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picHuella3.Location = New System.Drawing.Point(288, 22)
        Me.picHuella3.Name = "picHuella3"
        Me.picHuella3.Size = New System.Drawing.Size(116, 125)
        Me.picHuella3.TabIndex = 14
        Me.picHuella3.TabStop = False
        '
        'picHuella2
        '
        Me.picHuella2.BackColor = System.Drawing.SystemColors.Window
        Me.picHuella2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picHuella2.Location = New System.Drawing.Point(166, 22)
        Me.picHuella2.Name = "picHuella2"
        Me.picHuella2.Size = New System.Drawing.Size(116, 125)
        Me.picHuella2.TabIndex = 13
        Me.picHuella2.TabStop = False
        '
        'picHuella1
        '
        Me.picHuella1.BackColor = System.Drawing.SystemColors.Window
        Me.picHuella1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picHuella1.Location = New System.Drawing.Point(44, 22)
        Me.picHuella1.Name = "picHuella1"
        Me.picHuella1.Size = New System.Drawing.Size(116, 125)
        Me.picHuella1.TabIndex = 12
        Me.picHuella1.TabStop = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(17, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(571, 59)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Instrucciones:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Para registrar la huella dactilar, seleccione cualquier " & _
            "dedo de sus manos y pase este por el lector 4 veces"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'segFrmRegistroHuellaDactilar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(625, 375)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "segFrmRegistroHuellaDactilar"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registro de huella dactilar"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.picImagenAviso4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picImagenAviso3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picImagenAviso2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picImagenAviso1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHuella4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHuella3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHuella2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHuella1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnInicializaRegistro As System.Windows.Forms.Button
    Friend WithEvents picImagenAviso4 As System.Windows.Forms.PictureBox
    Friend WithEvents picImagenAviso3 As System.Windows.Forms.PictureBox
    Friend WithEvents picImagenAviso2 As System.Windows.Forms.PictureBox
    Friend WithEvents picImagenAviso1 As System.Windows.Forms.PictureBox
    Friend WithEvents picHuella4 As System.Windows.Forms.PictureBox
    Friend WithEvents picHuella3 As System.Windows.Forms.PictureBox
    Friend WithEvents picHuella2 As System.Windows.Forms.PictureBox
    Friend WithEvents picHuella1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
