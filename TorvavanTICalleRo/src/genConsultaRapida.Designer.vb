<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class genConsultaRapida
    Inherits Torvavan.TI.CalleRo.frmBase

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(genConsultaRapida))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GrdDetalles = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdDetalles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(290, 36)
        Me.PictureBox1.TabIndex = 23
        Me.PictureBox1.TabStop = False
        '
        'GrdDetalles
        '
        Me.GrdDetalles.AllowFilter = False
        Me.GrdDetalles.AllowRowSelect = False
        Me.GrdDetalles.AlternatingRows = True
        Me.GrdDetalles.CaptionHeight = 17
        Me.GrdDetalles.EmptyRows = True
        Me.GrdDetalles.ExtendRightColumn = True
        Me.GrdDetalles.FilterBar = True
        Me.GrdDetalles.GroupByCaption = "Drag a column header here to group by that column"
        Me.GrdDetalles.Images.Add(CType(resources.GetObject("GrdDetalles.Images"), System.Drawing.Image))
        Me.GrdDetalles.Location = New System.Drawing.Point(0, 38)
        Me.GrdDetalles.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.GrdDetalles.Name = "GrdDetalles"
        Me.GrdDetalles.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.GrdDetalles.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.GrdDetalles.PreviewInfo.ZoomFactor = 75
        Me.GrdDetalles.PrintInfo.PageSettings = CType(resources.GetObject("GrdDetalles.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.GrdDetalles.RecordSelectorWidth = 17
        Me.GrdDetalles.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.GrdDetalles.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.Single
        Me.GrdDetalles.RowHeight = 15
        Me.GrdDetalles.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.GrdDetalles.Size = New System.Drawing.Size(290, 38)
        Me.GrdDetalles.TabIndex = 26
        Me.GrdDetalles.Text = "C1TrueDBGrid1"
        Me.GrdDetalles.PropBag = resources.GetString("GrdDetalles.PropBag")
        '
        'genConsultaRapida
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(292, 81)
        Me.Controls.Add(Me.GrdDetalles)
        Me.Controls.Add(Me.PictureBox1)
        Me.MaximizeBox = False
        Me.Name = "genConsultaRapida"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdDetalles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GrdDetalles As C1.Win.C1TrueDBGrid.C1TrueDBGrid
End Class
