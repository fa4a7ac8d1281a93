<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class segFrmConfiguracionConexionBD
    Inherits segFrmBase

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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtBDActual = New C1.Win.C1Input.C1TextBox
        Me.txtServidorActual = New C1.Win.C1Input.C1TextBox
        Me.txtPasswordActual = New C1.Win.C1Input.C1TextBox
        Me.txtUsuarioActual = New C1.Win.C1Input.C1TextBox
        Me.txtAutenticacionActual = New C1.Win.C1Input.C1TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cboServidor = New System.Windows.Forms.ComboBox
        Me.cboBD = New System.Windows.Forms.ComboBox
        Me.txtServidor = New C1.Win.C1Input.C1TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtPassword = New C1.Win.C1Input.C1TextBox
        Me.txtUsuario = New C1.Win.C1Input.C1TextBox
        Me.radAutenticacionSQL = New System.Windows.Forms.RadioButton
        Me.radAutenticacionWin = New System.Windows.Forms.RadioButton
        Me.lblPassword = New System.Windows.Forms.Label
        Me.lblUsuario = New System.Windows.Forms.Label
        Me.lblLeyendaGuardar = New System.Windows.Forms.Label
        CType(Me.picBaseBarra, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBaseGeneral.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.txtBDActual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtServidorActual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPasswordActual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUsuarioActual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAutenticacionActual, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.txtServidor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.txtPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUsuario, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picBaseBarra
        '
        Me.picBaseBarra.Size = New System.Drawing.Size(363, 42)
        '
        'grpBaseGeneral
        '
        Me.grpBaseGeneral.Controls.Add(Me.lblLeyendaGuardar)
        Me.grpBaseGeneral.Controls.Add(Me.GroupBox2)
        Me.grpBaseGeneral.Controls.Add(Me.GroupBox1)
        Me.grpBaseGeneral.Size = New System.Drawing.Size(348, 378)
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtBDActual)
        Me.GroupBox1.Controls.Add(Me.txtServidorActual)
        Me.GroupBox1.Controls.Add(Me.txtPasswordActual)
        Me.GroupBox1.Controls.Add(Me.txtUsuarioActual)
        Me.GroupBox1.Controls.Add(Me.txtAutenticacionActual)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(336, 157)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Configuración actual"
        '
        'txtBDActual
        '
        Me.txtBDActual.Location = New System.Drawing.Point(104, 129)
        Me.txtBDActual.Name = "txtBDActual"
        Me.txtBDActual.ReadOnly = True
        Me.txtBDActual.Size = New System.Drawing.Size(226, 20)
        Me.txtBDActual.TabIndex = 9
        Me.txtBDActual.Tag = Nothing
        '
        'txtServidorActual
        '
        Me.txtServidorActual.Location = New System.Drawing.Point(104, 104)
        Me.txtServidorActual.Name = "txtServidorActual"
        Me.txtServidorActual.ReadOnly = True
        Me.txtServidorActual.Size = New System.Drawing.Size(226, 20)
        Me.txtServidorActual.TabIndex = 7
        Me.txtServidorActual.Tag = Nothing
        '
        'txtPasswordActual
        '
        Me.txtPasswordActual.Location = New System.Drawing.Point(81, 79)
        Me.txtPasswordActual.Name = "txtPasswordActual"
        Me.txtPasswordActual.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPasswordActual.ReadOnly = True
        Me.txtPasswordActual.Size = New System.Drawing.Size(249, 20)
        Me.txtPasswordActual.TabIndex = 5
        Me.txtPasswordActual.Tag = Nothing
        '
        'txtUsuarioActual
        '
        Me.txtUsuarioActual.Location = New System.Drawing.Point(81, 54)
        Me.txtUsuarioActual.Name = "txtUsuarioActual"
        Me.txtUsuarioActual.ReadOnly = True
        Me.txtUsuarioActual.Size = New System.Drawing.Size(249, 20)
        Me.txtUsuarioActual.TabIndex = 3
        Me.txtUsuarioActual.Tag = Nothing
        '
        'txtAutenticacionActual
        '
        Me.txtAutenticacionActual.Location = New System.Drawing.Point(138, 29)
        Me.txtAutenticacionActual.Name = "txtAutenticacionActual"
        Me.txtAutenticacionActual.ReadOnly = True
        Me.txtAutenticacionActual.Size = New System.Drawing.Size(192, 20)
        Me.txtAutenticacionActual.TabIndex = 1
        Me.txtAutenticacionActual.Tag = Nothing
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Servidor:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 130)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Base de datos:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Password:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Usuario:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(113, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Tipo de autenticación:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cboServidor)
        Me.GroupBox2.Controls.Add(Me.cboBD)
        Me.GroupBox2.Controls.Add(Me.txtServidor)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 182)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(336, 192)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Configuración nueva"
        '
        'cboServidor
        '
        Me.cboServidor.FormattingEnabled = True
        Me.cboServidor.Location = New System.Drawing.Point(104, 134)
        Me.cboServidor.Name = "cboServidor"
        Me.cboServidor.Size = New System.Drawing.Size(226, 21)
        Me.cboServidor.TabIndex = 2
        '
        'cboBD
        '
        Me.cboBD.FormattingEnabled = True
        Me.cboBD.Location = New System.Drawing.Point(104, 160)
        Me.cboBD.Name = "cboBD"
        Me.cboBD.Size = New System.Drawing.Size(226, 21)
        Me.cboBD.TabIndex = 4
        '
        'txtServidor
        '
        Me.txtServidor.Location = New System.Drawing.Point(104, 134)
        Me.txtServidor.Name = "txtServidor"
        Me.txtServidor.Size = New System.Drawing.Size(226, 20)
        Me.txtServidor.TabIndex = 8
        Me.txtServidor.Tag = Nothing
        Me.txtServidor.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 163)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(78, 13)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Base de datos:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 138)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 13)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Servidor:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtPassword)
        Me.GroupBox3.Controls.Add(Me.txtUsuario)
        Me.GroupBox3.Controls.Add(Me.radAutenticacionSQL)
        Me.GroupBox3.Controls.Add(Me.radAutenticacionWin)
        Me.GroupBox3.Controls.Add(Me.lblPassword)
        Me.GroupBox3.Controls.Add(Me.lblUsuario)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 20)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(323, 100)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Tipo de autenticación al servidor de bases de datos"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(74, 73)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(243, 20)
        Me.txtPassword.TabIndex = 5
        Me.txtPassword.Tag = Nothing
        '
        'txtUsuario
        '
        Me.txtUsuario.Location = New System.Drawing.Point(74, 48)
        Me.txtUsuario.Name = "txtUsuario"
        Me.txtUsuario.Size = New System.Drawing.Size(243, 20)
        Me.txtUsuario.TabIndex = 3
        Me.txtUsuario.Tag = Nothing
        '
        'radAutenticacionSQL
        '
        Me.radAutenticacionSQL.AutoSize = True
        Me.radAutenticacionSQL.Checked = True
        Me.radAutenticacionSQL.Location = New System.Drawing.Point(170, 19)
        Me.radAutenticacionSQL.Name = "radAutenticacionSQL"
        Me.radAutenticacionSQL.Size = New System.Drawing.Size(99, 17)
        Me.radAutenticacionSQL.TabIndex = 1
        Me.radAutenticacionSQL.TabStop = True
        Me.radAutenticacionSQL.Text = "MS-SQL Server"
        Me.radAutenticacionSQL.UseVisualStyleBackColor = True
        '
        'radAutenticacionWin
        '
        Me.radAutenticacionWin.AutoSize = True
        Me.radAutenticacionWin.Location = New System.Drawing.Point(9, 19)
        Me.radAutenticacionWin.Name = "radAutenticacionWin"
        Me.radAutenticacionWin.Size = New System.Drawing.Size(88, 17)
        Me.radAutenticacionWin.TabIndex = 0
        Me.radAutenticacionWin.Text = "MS-Windows"
        Me.radAutenticacionWin.UseVisualStyleBackColor = True
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Location = New System.Drawing.Point(6, 74)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(56, 13)
        Me.lblPassword.TabIndex = 4
        Me.lblPassword.Text = "Password:"
        '
        'lblUsuario
        '
        Me.lblUsuario.AutoSize = True
        Me.lblUsuario.Location = New System.Drawing.Point(6, 48)
        Me.lblUsuario.Name = "lblUsuario"
        Me.lblUsuario.Size = New System.Drawing.Size(46, 13)
        Me.lblUsuario.TabIndex = 2
        Me.lblUsuario.Text = "Usuario:"
        '
        'lblLeyendaGuardar
        '
        Me.lblLeyendaGuardar.AutoSize = True
        Me.lblLeyendaGuardar.Location = New System.Drawing.Point(155, 377)
        Me.lblLeyendaGuardar.Name = "lblLeyendaGuardar"
        Me.lblLeyendaGuardar.Size = New System.Drawing.Size(39, 13)
        Me.lblLeyendaGuardar.TabIndex = 2
        Me.lblLeyendaGuardar.Text = "Label6"
        Me.lblLeyendaGuardar.Visible = False
        '
        'segFrmConfiguracionConexionBD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(357, 428)
        Me.Name = C_FormaConfiguracionConexionBD
        Me.Text = C_FuncionConfiguracionConexionBD
        CType(Me.picBaseBarra, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBaseGeneral.ResumeLayout(False)
        Me.grpBaseGeneral.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.txtBDActual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtServidorActual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPasswordActual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUsuarioActual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAutenticacionActual, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.txtServidor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.txtPassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUsuario, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
        Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
        Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
        Friend WithEvents Label9 As System.Windows.Forms.Label
        Friend WithEvents Label8 As System.Windows.Forms.Label
        Friend WithEvents radAutenticacionSQL As System.Windows.Forms.RadioButton
        Friend WithEvents radAutenticacionWin As System.Windows.Forms.RadioButton
        Friend WithEvents lblPassword As System.Windows.Forms.Label
        Friend WithEvents lblUsuario As System.Windows.Forms.Label
        Friend WithEvents Label5 As System.Windows.Forms.Label
        Friend WithEvents Label4 As System.Windows.Forms.Label
        Friend WithEvents Label3 As System.Windows.Forms.Label
        Friend WithEvents Label2 As System.Windows.Forms.Label
        Friend WithEvents Label1 As System.Windows.Forms.Label
        Friend WithEvents txtAutenticacionActual As C1.Win.C1Input.C1TextBox
        Friend WithEvents txtPassword As C1.Win.C1Input.C1TextBox
        Friend WithEvents txtUsuario As C1.Win.C1Input.C1TextBox
        Friend WithEvents txtBDActual As C1.Win.C1Input.C1TextBox
        Friend WithEvents txtServidorActual As C1.Win.C1Input.C1TextBox
        Friend WithEvents txtPasswordActual As C1.Win.C1Input.C1TextBox
        Friend WithEvents txtUsuarioActual As C1.Win.C1Input.C1TextBox
        Friend WithEvents txtServidor As C1.Win.C1Input.C1TextBox
        Friend WithEvents cboBD As System.Windows.Forms.ComboBox
        Friend WithEvents lblLeyendaGuardar As System.Windows.Forms.Label
        Friend WithEvents cboServidor As System.Windows.Forms.ComboBox
End Class
