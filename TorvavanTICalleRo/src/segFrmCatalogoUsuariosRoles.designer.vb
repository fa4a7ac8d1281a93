<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class segFrmCatalogoUsuariosRoles
    Inherits Torvavan.TI.CalleRo.segFrmBase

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(segFrmCatalogoUsuariosRoles))
        Me.picUser_Default = New System.Windows.Forms.PictureBox
        Me.OpenFileDialogCtl = New System.Windows.Forms.OpenFileDialog
        Me.tabUsuarios = New System.Windows.Forms.TabControl
        Me.tabDatosGenerales = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.radRolUsuario = New System.Windows.Forms.RadioButton
        Me.radRolRol = New System.Windows.Forms.RadioButton
        Me.grpUsuario = New System.Windows.Forms.GroupBox
        Me.dtpFechaVigencia = New System.Windows.Forms.DateTimePicker
        Me.dtpFechaExpiracionPassword = New System.Windows.Forms.DateTimePicker
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtPasswordConfirma = New C1.Win.C1Input.C1TextBox
        Me.txtPassword = New C1.Win.C1Input.C1TextBox
        Me.chkExpiraVigencia = New System.Windows.Forms.CheckBox
        Me.chkEstatus = New System.Windows.Forms.CheckBox
        Me.chkExpiraPassword = New System.Windows.Forms.CheckBox
        Me.txtNombUsuario = New C1.Win.C1Input.C1TextBox
        Me.txtLogIn = New C1.Win.C1Input.C1TextBox
        Me.txtIDUsuario = New C1.Win.C1Input.C1TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.picUser = New System.Windows.Forms.PictureBox
        Me.tabRegistroHuella = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.btnEliminarFoto = New System.Windows.Forms.Button
        Me.btnRegModFoto = New System.Windows.Forms.Button
        Me.picFoto = New System.Windows.Forms.PictureBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnEliminarHuella = New System.Windows.Forms.Button
        Me.btnRegModHuella = New System.Windows.Forms.Button
        Me.picHuella = New System.Windows.Forms.PictureBox
        CType(Me.picBaseLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBaseBarra, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBaseGeneral.SuspendLayout()
        CType(Me.picUser_Default, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabUsuarios.SuspendLayout()
        Me.tabDatosGenerales.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.grpUsuario.SuspendLayout()
        CType(Me.txtPasswordConfirma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombUsuario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLogIn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIDUsuario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picUser, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabRegistroHuella.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.picFoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.picHuella, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picBaseBarra
        '
        Me.picBaseBarra.Size = New System.Drawing.Size(590, 42)
        '
        'grpBaseGeneral
        '
        Me.grpBaseGeneral.Controls.Add(Me.picUser_Default)
        Me.grpBaseGeneral.Size = New System.Drawing.Size(575, 305)
        Me.grpBaseGeneral.Visible = False
        '
        'picUser_Default
        '
        Me.picUser_Default.Image = CType(resources.GetObject("picUser_Default.Image"), System.Drawing.Image)
        Me.picUser_Default.Location = New System.Drawing.Point(546, 4)
        Me.picUser_Default.Name = "picUser_Default"
        Me.picUser_Default.Size = New System.Drawing.Size(16, 15)
        Me.picUser_Default.TabIndex = 1
        Me.picUser_Default.TabStop = False
        Me.picUser_Default.Visible = False
        '
        'OpenFileDialogCtl
        '
        Me.OpenFileDialogCtl.Filter = "*.jpg|*.jpg"
        '
        'tabUsuarios
        '
        Me.tabUsuarios.Controls.Add(Me.tabDatosGenerales)
        Me.tabUsuarios.Controls.Add(Me.tabRegistroHuella)
        Me.tabUsuarios.Location = New System.Drawing.Point(8, 47)
        Me.tabUsuarios.Name = "tabUsuarios"
        Me.tabUsuarios.SelectedIndex = 0
        Me.tabUsuarios.Size = New System.Drawing.Size(570, 311)
        Me.tabUsuarios.TabIndex = 0
        '
        'tabDatosGenerales
        '
        Me.tabDatosGenerales.Controls.Add(Me.GroupBox2)
        Me.tabDatosGenerales.Controls.Add(Me.txtNombUsuario)
        Me.tabDatosGenerales.Controls.Add(Me.txtLogIn)
        Me.tabDatosGenerales.Controls.Add(Me.txtIDUsuario)
        Me.tabDatosGenerales.Controls.Add(Me.Label3)
        Me.tabDatosGenerales.Controls.Add(Me.Label2)
        Me.tabDatosGenerales.Controls.Add(Me.Label1)
        Me.tabDatosGenerales.Controls.Add(Me.picUser)
        Me.tabDatosGenerales.Location = New System.Drawing.Point(4, 22)
        Me.tabDatosGenerales.Name = "tabDatosGenerales"
        Me.tabDatosGenerales.Padding = New System.Windows.Forms.Padding(3)
        Me.tabDatosGenerales.Size = New System.Drawing.Size(562, 285)
        Me.tabDatosGenerales.TabIndex = 0
        Me.tabDatosGenerales.Text = "Datos generales"
        Me.tabDatosGenerales.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.radRolUsuario)
        Me.GroupBox2.Controls.Add(Me.radRolRol)
        Me.GroupBox2.Controls.Add(Me.grpUsuario)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 101)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(550, 176)
        Me.GroupBox2.TabIndex = 14
        Me.GroupBox2.TabStop = False
        '
        'radRolUsuario
        '
        Me.radRolUsuario.AutoSize = True
        Me.radRolUsuario.Location = New System.Drawing.Point(18, 19)
        Me.radRolUsuario.Name = "radRolUsuario"
        Me.radRolUsuario.Size = New System.Drawing.Size(74, 17)
        Me.radRolUsuario.TabIndex = 0
        Me.radRolUsuario.Text = "Es usuario"
        Me.radRolUsuario.UseVisualStyleBackColor = True
        '
        'radRolRol
        '
        Me.radRolRol.AutoSize = True
        Me.radRolRol.Location = New System.Drawing.Point(18, 151)
        Me.radRolRol.Name = "radRolRol"
        Me.radRolRol.Size = New System.Drawing.Size(51, 17)
        Me.radRolRol.TabIndex = 1
        Me.radRolRol.Text = "Es rol"
        Me.radRolRol.UseVisualStyleBackColor = True
        '
        'grpUsuario
        '
        Me.grpUsuario.Controls.Add(Me.dtpFechaVigencia)
        Me.grpUsuario.Controls.Add(Me.dtpFechaExpiracionPassword)
        Me.grpUsuario.Controls.Add(Me.Label5)
        Me.grpUsuario.Controls.Add(Me.Label4)
        Me.grpUsuario.Controls.Add(Me.txtPasswordConfirma)
        Me.grpUsuario.Controls.Add(Me.txtPassword)
        Me.grpUsuario.Controls.Add(Me.chkExpiraVigencia)
        Me.grpUsuario.Controls.Add(Me.chkEstatus)
        Me.grpUsuario.Controls.Add(Me.chkExpiraPassword)
        Me.grpUsuario.Location = New System.Drawing.Point(35, 42)
        Me.grpUsuario.Name = "grpUsuario"
        Me.grpUsuario.Size = New System.Drawing.Size(509, 103)
        Me.grpUsuario.TabIndex = 2
        Me.grpUsuario.TabStop = False
        Me.grpUsuario.Text = "Datos del usuario"
        '
        'dtpFechaVigencia
        '
        Me.dtpFechaVigencia.CustomFormat = "dd/MMM/yyyy"
        Me.dtpFechaVigencia.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaVigencia.Location = New System.Drawing.Point(352, 72)
        Me.dtpFechaVigencia.Name = "dtpFechaVigencia"
        Me.dtpFechaVigencia.Size = New System.Drawing.Size(101, 20)
        Me.dtpFechaVigencia.TabIndex = 8
        '
        'dtpFechaExpiracionPassword
        '
        Me.dtpFechaExpiracionPassword.CustomFormat = "dd/MMM/yyyy"
        Me.dtpFechaExpiracionPassword.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaExpiracionPassword.Location = New System.Drawing.Point(87, 29)
        Me.dtpFechaExpiracionPassword.Name = "dtpFechaExpiracionPassword"
        Me.dtpFechaExpiracionPassword.Size = New System.Drawing.Size(101, 20)
        Me.dtpFechaExpiracionPassword.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(248, 41)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(102, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Confirmar password:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(248, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Password:"
        '
        'txtPasswordConfirma
        '
        Me.txtPasswordConfirma.Location = New System.Drawing.Point(352, 41)
        Me.txtPasswordConfirma.Name = "txtPasswordConfirma"
        Me.txtPasswordConfirma.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPasswordConfirma.Size = New System.Drawing.Size(151, 20)
        Me.txtPasswordConfirma.TabIndex = 6
        Me.txtPasswordConfirma.Tag = Nothing
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(352, 15)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(151, 20)
        Me.txtPassword.TabIndex = 4
        Me.txtPassword.Tag = Nothing
        '
        'chkExpiraVigencia
        '
        Me.chkExpiraVigencia.AutoSize = True
        Me.chkExpiraVigencia.Checked = True
        Me.chkExpiraVigencia.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkExpiraVigencia.Location = New System.Drawing.Point(251, 72)
        Me.chkExpiraVigencia.Name = "chkExpiraVigencia"
        Me.chkExpiraVigencia.Size = New System.Drawing.Size(67, 17)
        Me.chkExpiraVigencia.TabIndex = 7
        Me.chkExpiraVigencia.Text = "Vigencia"
        Me.chkExpiraVigencia.UseVisualStyleBackColor = True
        '
        'chkEstatus
        '
        Me.chkEstatus.AutoSize = True
        Me.chkEstatus.Checked = True
        Me.chkEstatus.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEstatus.Location = New System.Drawing.Point(10, 72)
        Me.chkEstatus.Name = "chkEstatus"
        Me.chkEstatus.Size = New System.Drawing.Size(94, 17)
        Me.chkEstatus.TabIndex = 2
        Me.chkEstatus.Text = "Usuario activo"
        Me.chkEstatus.UseVisualStyleBackColor = True
        '
        'chkExpiraPassword
        '
        Me.chkExpiraPassword.AutoSize = True
        Me.chkExpiraPassword.Checked = True
        Me.chkExpiraPassword.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkExpiraPassword.Location = New System.Drawing.Point(10, 19)
        Me.chkExpiraPassword.Name = "chkExpiraPassword"
        Me.chkExpiraPassword.Size = New System.Drawing.Size(71, 30)
        Me.chkExpiraPassword.TabIndex = 0
        Me.chkExpiraPassword.Text = "Expira " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "password"
        Me.chkExpiraPassword.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkExpiraPassword.UseVisualStyleBackColor = True
        '
        'txtNombUsuario
        '
        Me.txtNombUsuario.Location = New System.Drawing.Point(167, 67)
        Me.txtNombUsuario.Name = "txtNombUsuario"
        Me.txtNombUsuario.Size = New System.Drawing.Size(389, 20)
        Me.txtNombUsuario.TabIndex = 13
        Me.txtNombUsuario.Tag = Nothing
        '
        'txtLogIn
        '
        Me.txtLogIn.Location = New System.Drawing.Point(167, 41)
        Me.txtLogIn.Name = "txtLogIn"
        Me.txtLogIn.Size = New System.Drawing.Size(161, 20)
        Me.txtLogIn.TabIndex = 11
        Me.txtLogIn.Tag = Nothing
        '
        'txtIDUsuario
        '
        Me.txtIDUsuario.EditMask = "99999"
        Me.txtIDUsuario.EmptyAsNull = True
        Me.txtIDUsuario.Location = New System.Drawing.Point(167, 14)
        Me.txtIDUsuario.MaskInfo.ShowLiterals = C1.Win.C1Input.ShowLiteralsEnum.All
        Me.txtIDUsuario.Name = "txtIDUsuario"
        Me.txtIDUsuario.Size = New System.Drawing.Size(42, 20)
        Me.txtIDUsuario.TabIndex = 0
        Me.txtIDUsuario.Tag = Nothing
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(110, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Nombre:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(109, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "LogIn:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(109, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Código:"
        '
        'picUser
        '
        Me.picUser.Location = New System.Drawing.Point(6, 7)
        Me.picUser.Name = "picUser"
        Me.picUser.Size = New System.Drawing.Size(96, 88)
        Me.picUser.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picUser.TabIndex = 8
        Me.picUser.TabStop = False
        '
        'tabRegistroHuella
        '
        Me.tabRegistroHuella.Controls.Add(Me.GroupBox3)
        Me.tabRegistroHuella.Controls.Add(Me.GroupBox1)
        Me.tabRegistroHuella.Location = New System.Drawing.Point(4, 22)
        Me.tabRegistroHuella.Name = "tabRegistroHuella"
        Me.tabRegistroHuella.Padding = New System.Windows.Forms.Padding(3)
        Me.tabRegistroHuella.Size = New System.Drawing.Size(562, 285)
        Me.tabRegistroHuella.TabIndex = 1
        Me.tabRegistroHuella.Text = "Registro de huella dactilar y foto      "
        Me.tabRegistroHuella.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnEliminarFoto)
        Me.GroupBox3.Controls.Add(Me.btnRegModFoto)
        Me.GroupBox3.Controls.Add(Me.picFoto)
        Me.GroupBox3.Location = New System.Drawing.Point(284, 7)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(270, 268)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Fotografia"
        '
        'btnEliminarFoto
        '
        Me.btnEliminarFoto.Location = New System.Drawing.Point(77, 206)
        Me.btnEliminarFoto.Name = "btnEliminarFoto"
        Me.btnEliminarFoto.Size = New System.Drawing.Size(116, 35)
        Me.btnEliminarFoto.TabIndex = 15
        Me.btnEliminarFoto.Text = "Eliminar Fotografia"
        Me.btnEliminarFoto.UseVisualStyleBackColor = True
        '
        'btnRegModFoto
        '
        Me.btnRegModFoto.Location = New System.Drawing.Point(77, 165)
        Me.btnRegModFoto.Name = "btnRegModFoto"
        Me.btnRegModFoto.Size = New System.Drawing.Size(116, 35)
        Me.btnRegModFoto.TabIndex = 14
        Me.btnRegModFoto.Text = "Registrar/Modificar Fotografia"
        Me.btnRegModFoto.UseVisualStyleBackColor = True
        '
        'picFoto
        '
        Me.picFoto.BackColor = System.Drawing.SystemColors.Window
        Me.picFoto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picFoto.Location = New System.Drawing.Point(77, 34)
        Me.picFoto.Name = "picFoto"
        Me.picFoto.Size = New System.Drawing.Size(116, 125)
        Me.picFoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picFoto.TabIndex = 13
        Me.picFoto.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnEliminarHuella)
        Me.GroupBox1.Controls.Add(Me.btnRegModHuella)
        Me.GroupBox1.Controls.Add(Me.picHuella)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(270, 268)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Huella dactilar"
        '
        'btnEliminarHuella
        '
        Me.btnEliminarHuella.Location = New System.Drawing.Point(76, 206)
        Me.btnEliminarHuella.Name = "btnEliminarHuella"
        Me.btnEliminarHuella.Size = New System.Drawing.Size(116, 35)
        Me.btnEliminarHuella.TabIndex = 13
        Me.btnEliminarHuella.Text = "Eliminar Huella"
        Me.btnEliminarHuella.UseVisualStyleBackColor = True
        '
        'btnRegModHuella
        '
        Me.btnRegModHuella.Location = New System.Drawing.Point(76, 165)
        Me.btnRegModHuella.Name = "btnRegModHuella"
        Me.btnRegModHuella.Size = New System.Drawing.Size(116, 35)
        Me.btnRegModHuella.TabIndex = 12
        Me.btnRegModHuella.Text = "Registrar/Modificar Huella"
        Me.btnRegModHuella.UseVisualStyleBackColor = True
        '
        'picHuella
        '
        Me.picHuella.BackColor = System.Drawing.SystemColors.Window
        Me.picHuella.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picHuella.Location = New System.Drawing.Point(76, 34)
        Me.picHuella.Name = "picHuella"
        Me.picHuella.Size = New System.Drawing.Size(116, 125)
        Me.picHuella.TabIndex = 11
        Me.picHuella.TabStop = False
        '
        'segFrmCatalogoUsuariosRoles
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(584, 362)
        Me.Controls.Add(Me.tabUsuarios)
        Me.Name = C_FormaCatalogoUsuarioRoles
        Me.Text = C_FuncionCatalogoUsuarioRoles
        Me.Controls.SetChildIndex(Me.picBaseLogo, 0)
        Me.Controls.SetChildIndex(Me.picBaseBarra, 0)
        Me.Controls.SetChildIndex(Me.grpBaseGeneral, 0)
        Me.Controls.SetChildIndex(Me.tabUsuarios, 0)
        CType(Me.picBaseLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBaseBarra, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBaseGeneral.ResumeLayout(False)
        CType(Me.picUser_Default, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabUsuarios.ResumeLayout(False)
        Me.tabDatosGenerales.ResumeLayout(False)
        Me.tabDatosGenerales.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.grpUsuario.ResumeLayout(False)
        Me.grpUsuario.PerformLayout()
        CType(Me.txtPasswordConfirma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombUsuario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLogIn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIDUsuario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picUser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabRegistroHuella.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.picFoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.picHuella, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents picUser_Default As System.Windows.Forms.PictureBox
    Friend WithEvents OpenFileDialogCtl As System.Windows.Forms.OpenFileDialog
    Friend WithEvents tabDatosGenerales As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Public WithEvents radRolUsuario As System.Windows.Forms.RadioButton
    Public WithEvents radRolRol As System.Windows.Forms.RadioButton
    Friend WithEvents grpUsuario As System.Windows.Forms.GroupBox
    Public WithEvents dtpFechaVigencia As System.Windows.Forms.DateTimePicker
    Public WithEvents dtpFechaExpiracionPassword As System.Windows.Forms.DateTimePicker
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents txtPasswordConfirma As C1.Win.C1Input.C1TextBox
    Public WithEvents txtPassword As C1.Win.C1Input.C1TextBox
    Public WithEvents chkExpiraVigencia As System.Windows.Forms.CheckBox
    Public WithEvents chkEstatus As System.Windows.Forms.CheckBox
    Public WithEvents chkExpiraPassword As System.Windows.Forms.CheckBox
    Public WithEvents txtNombUsuario As C1.Win.C1Input.C1TextBox
    Public WithEvents txtLogIn As C1.Win.C1Input.C1TextBox
    Public WithEvents txtIDUsuario As C1.Win.C1Input.C1TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents picUser As System.Windows.Forms.PictureBox
    Friend WithEvents tabRegistroHuella As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnEliminarFoto As System.Windows.Forms.Button
    Friend WithEvents btnRegModFoto As System.Windows.Forms.Button
    Friend WithEvents picFoto As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnEliminarHuella As System.Windows.Forms.Button
    Friend WithEvents btnRegModHuella As System.Windows.Forms.Button
    Friend WithEvents picHuella As System.Windows.Forms.PictureBox
    Public WithEvents tabUsuarios As System.Windows.Forms.TabControl

End Class
