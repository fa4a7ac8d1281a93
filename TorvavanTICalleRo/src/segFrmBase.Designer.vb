<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class segFrmBase
    Inherits Torvavan.TI.CalleRo.frmBase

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(segFrmBase))
        Me.grpBaseGeneral = New System.Windows.Forms.GroupBox
        Me.picBaseBarra = New System.Windows.Forms.PictureBox
        Me.picBaseLogo = New System.Windows.Forms.PictureBox
        CType(Me.picBaseBarra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBaseLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpBaseGeneral
        '
        Me.grpBaseGeneral.Location = New System.Drawing.Point(12, 72)
        Me.grpBaseGeneral.Name = "grpBaseGeneral"
        Me.grpBaseGeneral.Size = New System.Drawing.Size(367, 99)
        Me.grpBaseGeneral.TabIndex = 0
        Me.grpBaseGeneral.TabStop = False
        '
        'picBaseBarra
        '
        Me.picBaseBarra.ErrorImage = Nothing
        Me.picBaseBarra.Image = CType(resources.GetObject("picBaseBarra.Image"), System.Drawing.Image)
        Me.picBaseBarra.Location = New System.Drawing.Point(0, -3)
        Me.picBaseBarra.Name = "picBaseBarra"
        Me.picBaseBarra.Size = New System.Drawing.Size(390, 42)
        Me.picBaseBarra.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBaseBarra.TabIndex = 1
        Me.picBaseBarra.TabStop = False
        '
        'picBaseLogo
        '
        Me.picBaseLogo.ErrorImage = Nothing
        Me.picBaseLogo.Location = New System.Drawing.Point(83, 34)
        Me.picBaseLogo.Name = "picBaseLogo"
        Me.picBaseLogo.Size = New System.Drawing.Size(56, 32)
        Me.picBaseLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBaseLogo.TabIndex = 2
        Me.picBaseLogo.TabStop = False
        '
        'segFrmBase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(391, 183)
        Me.Controls.Add(Me.picBaseBarra)
        Me.Controls.Add(Me.grpBaseGeneral)
        Me.Controls.Add(Me.picBaseLogo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "segFrmBase"
        Me.Text = "segFrmBase"
        CType(Me.picBaseBarra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBaseLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents picBaseLogo As System.Windows.Forms.PictureBox
    Public WithEvents picBaseBarra As System.Windows.Forms.PictureBox
    Public WithEvents grpBaseGeneral As System.Windows.Forms.GroupBox
End Class
