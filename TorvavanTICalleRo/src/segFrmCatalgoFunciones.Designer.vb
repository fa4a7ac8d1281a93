<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class segFrmCatalgoFunciones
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtNombForma = New C1.Win.C1Input.C1TextBox
        Me.txtNombMenu = New C1.Win.C1Input.C1TextBox
        Me.chkElementoMenu = New System.Windows.Forms.CheckBox
        Me.lblNombForma = New System.Windows.Forms.Label
        Me.lblNombMenu = New System.Windows.Forms.Label
        Me.cboModulos = New System.Windows.Forms.ComboBox
        Me.txtIDFuncion = New C1.Win.C1Input.C1TextBox
        Me.txtNombFuncion = New C1.Win.C1Input.C1TextBox
        Me.cboAplicacion = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.grpBaseGeneral.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.txtNombForma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIDFuncion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombFuncion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpBaseGeneral
        '
        Me.grpBaseGeneral.Controls.Add(Me.cboAplicacion)
        Me.grpBaseGeneral.Controls.Add(Me.Label4)
        Me.grpBaseGeneral.Controls.Add(Me.txtNombFuncion)
        Me.grpBaseGeneral.Controls.Add(Me.txtIDFuncion)
        Me.grpBaseGeneral.Controls.Add(Me.cboModulos)
        Me.grpBaseGeneral.Controls.Add(Me.GroupBox1)
        Me.grpBaseGeneral.Controls.Add(Me.Label3)
        Me.grpBaseGeneral.Controls.Add(Me.Label2)
        Me.grpBaseGeneral.Controls.Add(Me.Label1)
        Me.grpBaseGeneral.Size = New System.Drawing.Size(360, 215)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Módulo:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Código:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 97)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Nombre:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtNombForma)
        Me.GroupBox1.Controls.Add(Me.txtNombMenu)
        Me.GroupBox1.Controls.Add(Me.chkElementoMenu)
        Me.GroupBox1.Controls.Add(Me.lblNombForma)
        Me.GroupBox1.Controls.Add(Me.lblNombMenu)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 125)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(338, 74)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        '
        'txtNombForma
        '
        Me.txtNombForma.Location = New System.Drawing.Point(102, 46)
        Me.txtNombForma.Name = "txtNombForma"
        Me.txtNombForma.ReadOnly = True
        Me.txtNombForma.Size = New System.Drawing.Size(230, 20)
        Me.txtNombForma.TabIndex = 4
        Me.txtNombForma.Tag = Nothing
        '
        'txtNombMenu
        '
        Me.txtNombMenu.Location = New System.Drawing.Point(102, 19)
        Me.txtNombMenu.Name = "txtNombMenu"
        Me.txtNombMenu.Size = New System.Drawing.Size(230, 20)
        Me.txtNombMenu.TabIndex = 2
        Me.txtNombMenu.Tag = Nothing
        '
        'chkElementoMenu
        '
        Me.chkElementoMenu.AutoSize = True
        Me.chkElementoMenu.Checked = True
        Me.chkElementoMenu.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkElementoMenu.Location = New System.Drawing.Point(8, 0)
        Me.chkElementoMenu.Name = "chkElementoMenu"
        Me.chkElementoMenu.Size = New System.Drawing.Size(116, 17)
        Me.chkElementoMenu.TabIndex = 0
        Me.chkElementoMenu.Text = "Elemento del menú"
        Me.chkElementoMenu.UseVisualStyleBackColor = True
        '
        'lblNombForma
        '
        Me.lblNombForma.AutoSize = True
        Me.lblNombForma.Location = New System.Drawing.Point(10, 46)
        Me.lblNombForma.Name = "lblNombForma"
        Me.lblNombForma.Size = New System.Drawing.Size(79, 13)
        Me.lblNombForma.TabIndex = 3
        Me.lblNombForma.Text = "Nombre Forma:"
        '
        'lblNombMenu
        '
        Me.lblNombMenu.AutoSize = True
        Me.lblNombMenu.Location = New System.Drawing.Point(10, 20)
        Me.lblNombMenu.Name = "lblNombMenu"
        Me.lblNombMenu.Size = New System.Drawing.Size(76, 13)
        Me.lblNombMenu.TabIndex = 1
        Me.lblNombMenu.Text = "Nombre menú:"
        '
        'cboModulos
        '
        Me.cboModulos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboModulos.FormattingEnabled = True
        Me.cboModulos.Location = New System.Drawing.Point(103, 47)
        Me.cboModulos.Name = "cboModulos"
        Me.cboModulos.Size = New System.Drawing.Size(248, 21)
        Me.cboModulos.TabIndex = 3
        '
        'txtIDFuncion
        '
        Me.txtIDFuncion.EditMask = "99999"
        Me.txtIDFuncion.EmptyAsNull = True
        Me.txtIDFuncion.Location = New System.Drawing.Point(103, 71)
        Me.txtIDFuncion.MaskInfo.ShowLiterals = CType(2, C1.Win.C1Input.ShowLiteralsEnum)
        Me.txtIDFuncion.Name = "txtIDFuncion"
        Me.txtIDFuncion.Size = New System.Drawing.Size(58, 20)
        Me.txtIDFuncion.TabIndex = 5
        Me.txtIDFuncion.Tag = Nothing
        '
        'txtNombFuncion
        '
        Me.txtNombFuncion.Location = New System.Drawing.Point(103, 97)
        Me.txtNombFuncion.Name = "txtNombFuncion"
        Me.txtNombFuncion.ReadOnly = True
        Me.txtNombFuncion.Size = New System.Drawing.Size(248, 20)
        Me.txtNombFuncion.TabIndex = 7
        Me.txtNombFuncion.Tag = Nothing
        '
        'cboAplicacion
        '
        Me.cboAplicacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAplicacion.FormattingEnabled = True
        Me.cboAplicacion.Location = New System.Drawing.Point(103, 22)
        Me.cboAplicacion.Name = "cboAplicacion"
        Me.cboAplicacion.Size = New System.Drawing.Size(248, 21)
        Me.cboAplicacion.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Aplicación:"
        '
        'segFrmCatalgoFunciones
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(369, 270)
        Me.Name = C_FormaCatalogoFunciones
        Me.Text = C_FuncionCatalogoFunciones
        Me.grpBaseGeneral.ResumeLayout(False)
        Me.grpBaseGeneral.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.txtNombForma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIDFuncion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombFuncion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboModulos As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblNombForma As System.Windows.Forms.Label
    Friend WithEvents lblNombMenu As System.Windows.Forms.Label
    Friend WithEvents chkElementoMenu As System.Windows.Forms.CheckBox
    Friend WithEvents txtIDFuncion As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtNombFuncion As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtNombForma As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtNombMenu As C1.Win.C1Input.C1TextBox
    Friend WithEvents cboAplicacion As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label

End Class
