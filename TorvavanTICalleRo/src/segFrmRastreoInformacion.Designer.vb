Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class segFrmRastreoInformacion
    Inherits segFrmBase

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
        Me.lblFormName = New System.Windows.Forms.Label
        Me.lblFormCaption = New System.Windows.Forms.Label
        Me.prbForms = New System.Windows.Forms.ProgressBar
        Me.btnInicio = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        CType(Me.picBaseBarra, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBaseGeneral.SuspendLayout()
        Me.SuspendLayout()
        '
        'picBaseBarra
        '
        Me.picBaseBarra.Size = New System.Drawing.Size(404, 42)
        '
        'grpBaseGeneral
        '
        Me.grpBaseGeneral.Controls.Add(Me.Label1)
        Me.grpBaseGeneral.Controls.Add(Me.Label2)
        Me.grpBaseGeneral.Controls.Add(Me.btnInicio)
        Me.grpBaseGeneral.Controls.Add(Me.prbForms)
        Me.grpBaseGeneral.Controls.Add(Me.lblFormCaption)
        Me.grpBaseGeneral.Controls.Add(Me.lblFormName)
        Me.grpBaseGeneral.Size = New System.Drawing.Size(389, 153)
        '
        'lblFormName
        '
        Me.lblFormName.AutoSize = True
        Me.lblFormName.Location = New System.Drawing.Point(88, 28)
        Me.lblFormName.Name = "lblFormName"
        Me.lblFormName.Size = New System.Drawing.Size(39, 13)
        Me.lblFormName.TabIndex = 0
        Me.lblFormName.Text = "Label1"
        Me.lblFormName.Visible = False
        '
        'lblFormCaption
        '
        Me.lblFormCaption.AutoSize = True
        Me.lblFormCaption.Location = New System.Drawing.Point(88, 50)
        Me.lblFormCaption.Name = "lblFormCaption"
        Me.lblFormCaption.Size = New System.Drawing.Size(39, 13)
        Me.lblFormCaption.TabIndex = 1
        Me.lblFormCaption.Text = "Label2"
        Me.lblFormCaption.Visible = False
        '
        'prbForms
        '
        Me.prbForms.Location = New System.Drawing.Point(12, 78)
        Me.prbForms.Name = "prbForms"
        Me.prbForms.Size = New System.Drawing.Size(365, 23)
        Me.prbForms.TabIndex = 2
        Me.prbForms.Value = 33
        Me.prbForms.Visible = False
        '
        'btnInicio
        '
        Me.btnInicio.Location = New System.Drawing.Point(13, 113)
        Me.btnInicio.Name = "btnInicio"
        Me.btnInicio.Size = New System.Drawing.Size(363, 33)
        Me.btnInicio.TabIndex = 3
        Me.btnInicio.Text = "&Iniciar"
        Me.btnInicio.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Caption Form:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Name Form:"
        '
        'segFrmRastreoInformacion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(398, 203)
        Me.Name = C_FormaRastreoInformacion
        Me.ShowInTaskbar = False
        Me.Text = C_FuncionRastreoInformacion
        CType(Me.picBaseBarra, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBaseGeneral.ResumeLayout(False)
        Me.grpBaseGeneral.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnInicio As System.Windows.Forms.Button
    Friend WithEvents prbForms As System.Windows.Forms.ProgressBar
    Friend WithEvents lblFormCaption As System.Windows.Forms.Label
    Friend WithEvents lblFormName As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
