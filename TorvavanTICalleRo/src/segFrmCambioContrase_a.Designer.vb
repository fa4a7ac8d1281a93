<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class segFrmCambioContraseña
    Inherits Torvavan.TI.CalleRo.segFrmBase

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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtLogIn = New C1.Win.C1Input.C1TextBox
        Me.lblLogIn = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtPasswordConfirmar = New C1.Win.C1Input.C1TextBox
        Me.txtPasswordNuevo = New C1.Win.C1Input.C1TextBox
        Me.txtPassword = New C1.Win.C1Input.C1TextBox
        Me.lblPasswordConfirmar = New System.Windows.Forms.Label
        Me.lblPasswordNuevo = New System.Windows.Forms.Label
        Me.lblPasswordActual = New System.Windows.Forms.Label
        CType(Me.picBaseBarra, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBaseGeneral.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.txtLogIn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.txtPasswordConfirmar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPasswordNuevo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picBaseBarra
        '
        Me.picBaseBarra.Size = New System.Drawing.Size(321, 42)
        '
        'grpBaseGeneral
        '
        Me.grpBaseGeneral.Controls.Add(Me.GroupBox2)
        Me.grpBaseGeneral.Controls.Add(Me.GroupBox1)
        Me.grpBaseGeneral.Size = New System.Drawing.Size(306, 231)
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtLogIn)
        Me.GroupBox1.Controls.Add(Me.lblLogIn)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 19)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(287, 64)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'txtLogIn
        '
        Me.txtLogIn.Location = New System.Drawing.Point(74, 24)
        Me.txtLogIn.Name = "txtLogIn"
        Me.txtLogIn.ReadOnly = True
        Me.txtLogIn.Size = New System.Drawing.Size(205, 20)
        Me.txtLogIn.TabIndex = 1
        Me.txtLogIn.Tag = Nothing
        '
        'lblLogIn
        '
        Me.lblLogIn.AutoSize = True
        Me.lblLogIn.Location = New System.Drawing.Point(18, 28)
        Me.lblLogIn.Name = "lblLogIn"
        Me.lblLogIn.Size = New System.Drawing.Size(37, 13)
        Me.lblLogIn.TabIndex = 0
        Me.lblLogIn.Text = "LogIn:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtPasswordConfirmar)
        Me.GroupBox2.Controls.Add(Me.txtPasswordNuevo)
        Me.GroupBox2.Controls.Add(Me.txtPassword)
        Me.GroupBox2.Controls.Add(Me.lblPasswordConfirmar)
        Me.GroupBox2.Controls.Add(Me.lblPasswordNuevo)
        Me.GroupBox2.Controls.Add(Me.lblPasswordActual)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 94)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(286, 115)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'txtPasswordConfirmar
        '
        Me.txtPasswordConfirmar.Location = New System.Drawing.Point(124, 76)
        Me.txtPasswordConfirmar.Name = "txtPasswordConfirmar"
        Me.txtPasswordConfirmar.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPasswordConfirmar.Size = New System.Drawing.Size(151, 20)
        Me.txtPasswordConfirmar.TabIndex = 5
        Me.txtPasswordConfirmar.Tag = Nothing
        '
        'txtPasswordNuevo
        '
        Me.txtPasswordNuevo.Location = New System.Drawing.Point(124, 50)
        Me.txtPasswordNuevo.Name = "txtPasswordNuevo"
        Me.txtPasswordNuevo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPasswordNuevo.Size = New System.Drawing.Size(151, 20)
        Me.txtPasswordNuevo.TabIndex = 3
        Me.txtPasswordNuevo.Tag = Nothing
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(124, 26)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(151, 20)
        Me.txtPassword.TabIndex = 1
        Me.txtPassword.Tag = Nothing
        '
        'lblPasswordConfirmar
        '
        Me.lblPasswordConfirmar.AutoSize = True
        Me.lblPasswordConfirmar.Location = New System.Drawing.Point(14, 80)
        Me.lblPasswordConfirmar.Name = "lblPasswordConfirmar"
        Me.lblPasswordConfirmar.Size = New System.Drawing.Size(102, 13)
        Me.lblPasswordConfirmar.TabIndex = 4
        Me.lblPasswordConfirmar.Text = "Confirmar password:"
        '
        'lblPasswordNuevo
        '
        Me.lblPasswordNuevo.AutoSize = True
        Me.lblPasswordNuevo.Location = New System.Drawing.Point(14, 54)
        Me.lblPasswordNuevo.Name = "lblPasswordNuevo"
        Me.lblPasswordNuevo.Size = New System.Drawing.Size(90, 13)
        Me.lblPasswordNuevo.TabIndex = 2
        Me.lblPasswordNuevo.Text = "Nuevo password:"
        '
        'lblPasswordActual
        '
        Me.lblPasswordActual.AutoSize = True
        Me.lblPasswordActual.Location = New System.Drawing.Point(14, 30)
        Me.lblPasswordActual.Name = "lblPasswordActual"
        Me.lblPasswordActual.Size = New System.Drawing.Size(88, 13)
        Me.lblPasswordActual.TabIndex = 0
        Me.lblPasswordActual.Text = "Password actual:"
        '
        'segFrmCambioContraseña
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(315, 281)
        Me.Name = C_FormaCambioContraseña
        Me.Text = C_FuncionCambioContraseña
        CType(Me.picBaseBarra, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBaseGeneral.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.txtLogIn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.txtPasswordConfirmar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPasswordNuevo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPassword, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblLogIn As System.Windows.Forms.Label
    Friend WithEvents lblPasswordConfirmar As System.Windows.Forms.Label
    Friend WithEvents lblPasswordNuevo As System.Windows.Forms.Label
    Friend WithEvents lblPasswordActual As System.Windows.Forms.Label
    Friend WithEvents txtLogIn As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtPasswordConfirmar As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtPasswordNuevo As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtPassword As C1.Win.C1Input.C1TextBox
End Class
