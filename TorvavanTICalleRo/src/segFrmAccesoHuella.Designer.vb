<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class segFrmAccesoHuella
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(segFrmAccesoHuella))
        Me.tmrSalir = New System.Windows.Forms.Timer(Me.components)
        Me.tmrHora = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.picHuella = New System.Windows.Forms.PictureBox
        Me.picUser_Default = New System.Windows.Forms.PictureBox
        Me.lblHora = New System.Windows.Forms.Label
        Me.lblFecha = New System.Windows.Forms.Label
        Me.lblNombre = New System.Windows.Forms.Label
        Me.lblLogin = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.picFoto = New System.Windows.Forms.PictureBox
        Me.Panel1.SuspendLayout()
        CType(Me.picHuella, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picUser_Default, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tmrSalir
        '
        Me.tmrSalir.Enabled = True
        Me.tmrSalir.Interval = 3000
        '
        'tmrHora
        '
        Me.tmrHora.Enabled = True
        Me.tmrHora.Interval = 1000
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.picHuella)
        Me.Panel1.Controls.Add(Me.picUser_Default)
        Me.Panel1.Controls.Add(Me.lblHora)
        Me.Panel1.Controls.Add(Me.lblFecha)
        Me.Panel1.Controls.Add(Me.lblNombre)
        Me.Panel1.Controls.Add(Me.lblLogin)
        Me.Panel1.Controls.Add(Me.lblStatus)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.picFoto)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(592, 406)
        Me.Panel1.TabIndex = 0
        '
        'picHuella
        '
        Me.picHuella.BackColor = System.Drawing.SystemColors.Window
        Me.picHuella.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picHuella.Location = New System.Drawing.Point(150, 22)
        Me.picHuella.Name = "picHuella"
        Me.picHuella.Size = New System.Drawing.Size(116, 125)
        Me.picHuella.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picHuella.TabIndex = 14
        Me.picHuella.TabStop = False
        '
        'picUser_Default
        '
        Me.picUser_Default.Image = CType(resources.GetObject("picUser_Default.Image"), System.Drawing.Image)
        Me.picUser_Default.Location = New System.Drawing.Point(10, 3)
        Me.picUser_Default.Name = "picUser_Default"
        Me.picUser_Default.Size = New System.Drawing.Size(16, 15)
        Me.picUser_Default.TabIndex = 15
        Me.picUser_Default.TabStop = False
        Me.picUser_Default.Visible = False
        '
        'lblHora
        '
        Me.lblHora.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHora.Location = New System.Drawing.Point(286, 115)
        Me.lblHora.Name = "lblHora"
        Me.lblHora.Size = New System.Drawing.Size(289, 50)
        Me.lblHora.TabIndex = 4
        Me.lblHora.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblHora.UseCompatibleTextRendering = True
        '
        'lblFecha
        '
        Me.lblFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFecha.Location = New System.Drawing.Point(286, 22)
        Me.lblFecha.Name = "lblFecha"
        Me.lblFecha.Size = New System.Drawing.Size(289, 79)
        Me.lblFecha.TabIndex = 3
        Me.lblFecha.Tag = ""
        Me.lblFecha.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblFecha.UseCompatibleTextRendering = True
        '
        'lblNombre
        '
        Me.lblNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombre.Location = New System.Drawing.Point(10, 255)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(565, 94)
        Me.lblNombre.TabIndex = 6
        Me.lblNombre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNombre.UseCompatibleTextRendering = True
        '
        'lblLogin
        '
        Me.lblLogin.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLogin.Location = New System.Drawing.Point(10, 183)
        Me.lblLogin.Name = "lblLogin"
        Me.lblLogin.Size = New System.Drawing.Size(565, 56)
        Me.lblLogin.TabIndex = 5
        Me.lblLogin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblLogin.UseCompatibleTextRendering = True
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(0, 362)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(588, 40)
        Me.lblStatus.TabIndex = 0
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblStatus.UseCompatibleTextRendering = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Blue
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(150, 146)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(116, 19)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Huella"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Blue
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(23, 146)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 19)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Foto"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picFoto
        '
        Me.picFoto.BackColor = System.Drawing.SystemColors.Window
        Me.picFoto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picFoto.Image = Me.picUser_Default.Image
        Me.picFoto.Location = New System.Drawing.Point(23, 22)
        Me.picFoto.Name = "picFoto"
        Me.picFoto.Size = New System.Drawing.Size(116, 125)
        Me.picFoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picFoto.TabIndex = 12
        Me.picFoto.TabStop = False
        '
        'segFrmAccesoHuella
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(592, 406)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "segFrmAccesoHuella"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "segFrmAccesoHuella"
        Me.Panel1.ResumeLayout(False)
        CType(Me.picHuella, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picUser_Default, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents picFoto As System.Windows.Forms.PictureBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents picHuella As System.Windows.Forms.PictureBox
    Public WithEvents lblStatus As System.Windows.Forms.Label
    Public WithEvents lblLogin As System.Windows.Forms.Label
    Public WithEvents lblNombre As System.Windows.Forms.Label
    Public WithEvents lblFecha As System.Windows.Forms.Label
    Public WithEvents lblHora As System.Windows.Forms.Label
    Public WithEvents picUser_Default As System.Windows.Forms.PictureBox
    Public WithEvents tmrSalir As System.Windows.Forms.Timer
    Public WithEvents tmrHora As System.Windows.Forms.Timer
End Class
