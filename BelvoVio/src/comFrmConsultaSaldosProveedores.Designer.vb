<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class comFrmConsultaSaldosProveedores
    Inherits BelvoVio.cnfFrmBase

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
        Me.components = New System.ComponentModel.Container()
        Dim appearance2 As Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(comFrmConsultaSaldosProveedores))
        Dim TooltipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Imprimir", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        appearance2 = New Infragistics.Win.Appearance()
        Me.btnImprimir = New System.Windows.Forms.Button()
        Me.tooltipSaldosProv = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.grdSaldoProveedores = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.lblImporteTotal = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTotal = New Infragistics.Win.Misc.UltraLabel()
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdSaldoProveedores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblEncabezadoForma
        '
        Me.lblEncabezadoForma.Text = "cnfFrmBase"
        '
        'btnCerrar
        '
        Me.btnCerrar.Location = New System.Drawing.Point(842, 0)
        '
        'btnImprimir
        '
        Me.btnImprimir.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimir.Image = My.Resources.impresora11
        Me.btnImprimir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnImprimir.Location = New System.Drawing.Point(811, 494)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(60, 60)
        Me.btnImprimir.TabIndex = 124
        Me.btnImprimir.Text = "F5"
        Me.btnImprimir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        TooltipInfo1.ToolTipText = "Imprimir"
        Me.tooltipSaldosProv.SetUltraToolTip(Me.btnImprimir, TooltipInfo1)
        Me.btnImprimir.UseVisualStyleBackColor = True
        '
        'tooltipSaldosProv
        '
        Me.tooltipSaldosProv.ContainingControl = Me
        '
        'grdSaldoProveedores
        '
        Me.grdSaldoProveedores.AllowAddNew = True
        Me.grdSaldoProveedores.AllowColMove = False
        Me.grdSaldoProveedores.AllowColSelect = False
        Me.grdSaldoProveedores.AllowDelete = True
        Me.grdSaldoProveedores.AllowFilter = False
        Me.grdSaldoProveedores.AllowRowSelect = False
        Me.grdSaldoProveedores.AllowSort = False
        Me.grdSaldoProveedores.AlternatingRows = True
        Me.grdSaldoProveedores.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdSaldoProveedores.CaptionHeight = 22
        Me.grdSaldoProveedores.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdSaldoProveedores.EmptyRows = True
        Me.grdSaldoProveedores.ExtendRightColumn = True
        Me.grdSaldoProveedores.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdSaldoProveedores.Images.Add(CType(resources.GetObject("grdSaldoProveedores.Images"), System.Drawing.Image))
        Me.grdSaldoProveedores.Images.Add(CType(resources.GetObject("grdSaldoProveedores.Images1"), System.Drawing.Image))
        Me.grdSaldoProveedores.Images.Add(CType(resources.GetObject("grdSaldoProveedores.Images2"), System.Drawing.Image))
        Me.grdSaldoProveedores.Images.Add(CType(resources.GetObject("grdSaldoProveedores.Images3"), System.Drawing.Image))
        Me.grdSaldoProveedores.Images.Add(CType(resources.GetObject("grdSaldoProveedores.Images4"), System.Drawing.Image))
        Me.grdSaldoProveedores.Images.Add(My.Resources.PHEBannerEncabezadoGrid2)
        Me.grdSaldoProveedores.Images.Add(CType(resources.GetObject("grdSaldoProveedores.Images5"), System.Drawing.Image))
        Me.grdSaldoProveedores.LinesPerRow = 2
        Me.grdSaldoProveedores.Location = New System.Drawing.Point(1, 39)
        Me.grdSaldoProveedores.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdSaldoProveedores.Name = "grdSaldoProveedores"
        Me.grdSaldoProveedores.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdSaldoProveedores.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdSaldoProveedores.PreviewInfo.ZoomFactor = 75.0R
        Me.grdSaldoProveedores.PrintInfo.PageSettings = CType(resources.GetObject("grdSaldoProveedores.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdSaldoProveedores.RecordSelectors = False
        Me.grdSaldoProveedores.RecordSelectorWidth = 17
        Me.grdSaldoProveedores.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdSaldoProveedores.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdSaldoProveedores.RowHeight = 24
        Me.grdSaldoProveedores.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdSaldoProveedores.Size = New System.Drawing.Size(870, 437)
        Me.grdSaldoProveedores.TabIndex = 147
        Me.grdSaldoProveedores.Text = "C1TrueDBGrid1"
        Me.grdSaldoProveedores.PropBag = resources.GetString("grdSaldoProveedores.PropBag")
        '
        'lblImporteTotal
        '
        appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(250, Byte), Integer))
        appearance2.TextHAlignAsString = "Right"
        appearance2.TextVAlignAsString = "Middle"
        Me.lblImporteTotal.Appearance = appearance2
        Me.lblImporteTotal.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblImporteTotal.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImporteTotal.Location = New System.Drawing.Point(96, 490)
        Me.lblImporteTotal.Name = "lblImporteTotal"
        Me.lblImporteTotal.Size = New System.Drawing.Size(150, 28)
        Me.lblImporteTotal.TabIndex = 149
        Me.lblImporteTotal.Text = "$ 5,000.00"
        '
        'lblTotal
        '
        Me.lblTotal.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.Location = New System.Drawing.Point(5, 494)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(112, 23)
        Me.lblTotal.TabIndex = 150
        Me.lblTotal.Text = "Por Pagar"
        '
        'comFrmConsultaSaldosProveedores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.CerrarPantallaEsc = False
        Me.ClientSize = New System.Drawing.Size(880, 575)
        Me.Controls.Add(Me.lblImporteTotal)
        Me.Controls.Add(Me.lblTotal)
        Me.Controls.Add(Me.grdSaldoProveedores)
        Me.Controls.Add(Me.btnImprimir)
        Me.Name = "comFrmConsultaSaldosProveedores"
        Me.Text = "Consulta Saldos de Proveedores"
        Me.Controls.SetChildIndex(Me.grdConsultaRapida, 0)
        Me.Controls.SetChildIndex(Me.txtConsulta, 0)
        Me.Controls.SetChildIndex(Me.lblEncabezadoForma, 0)
        Me.Controls.SetChildIndex(Me.btnCerrar, 0)
        Me.Controls.SetChildIndex(Me.btnImprimir, 0)
        Me.Controls.SetChildIndex(Me.grdSaldoProveedores, 0)
        Me.Controls.SetChildIndex(Me.lblTotal, 0)
        Me.Controls.SetChildIndex(Me.lblImporteTotal, 0)
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdSaldoProveedores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnImprimir As System.Windows.Forms.Button
    Friend WithEvents tooltipSaldosProv As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents grdSaldoProveedores As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents lblImporteTotal As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblTotal As Infragistics.Win.Misc.UltraLabel
End Class
