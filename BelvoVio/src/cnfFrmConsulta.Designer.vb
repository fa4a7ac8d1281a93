<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cnfFrmConsulta
    Inherits cnfFrmBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents grdProductos As C1.Win.C1TrueDBGrid.C1TrueDBGrid

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cnfFrmConsulta))
        Me.grdProductos = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        CType(Me.grdProductos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdProductos
        '
        Me.grdProductos.AllowAddNew = True
        Me.grdProductos.AllowColMove = False
        Me.grdProductos.AllowColSelect = False
        Me.grdProductos.AllowDelete = True
        Me.grdProductos.AllowFilter = False
        Me.grdProductos.AllowRowSelect = False
        Me.grdProductos.AllowSort = False
        Me.grdProductos.AlternatingRows = True
        Me.grdProductos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdProductos.CaptionHeight = 22
        Me.grdProductos.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdProductos.EmptyRows = True
        Me.grdProductos.ExtendRightColumn = True
        Me.grdProductos.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdProductos.Images.Add(CType(resources.GetObject("grdProductos.Images"), System.Drawing.Image))
        Me.grdProductos.Images.Add(CType(resources.GetObject("grdProductos.Images1"), System.Drawing.Image))
        Me.grdProductos.Images.Add(CType(resources.GetObject("grdProductos.Images2"), System.Drawing.Image))
        Me.grdProductos.Images.Add(CType(resources.GetObject("grdProductos.Images3"), System.Drawing.Image))
        Me.grdProductos.LinesPerRow = 2
        Me.grdProductos.Location = New System.Drawing.Point(0, 3)
        Me.grdProductos.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.DottedCellBorder
        Me.grdProductos.Name = "grdProductos"
        Me.grdProductos.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdProductos.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdProductos.PreviewInfo.ZoomFactor = 75
        Me.grdProductos.PrintInfo.PageSettings = CType(resources.GetObject("grdProductos.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdProductos.RecordSelectors = False
        Me.grdProductos.RecordSelectorWidth = 17
        Me.grdProductos.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdProductos.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdProductos.RowHeight = 20
        Me.grdProductos.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdProductos.Size = New System.Drawing.Size(533, 222)
        Me.grdProductos.TabIndex = 43
        Me.grdProductos.Text = "C1TrueDBGrid1"
        Me.grdProductos.PropBag = resources.GetString("grdProductos.PropBag")
        '
        'cnfFrmConsulta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.ClientSize = New System.Drawing.Size(535, 225)
        Me.Controls.Add(Me.grdProductos)
        Me.Name = "cnfFrmConsulta"
        CType(Me.grdProductos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
