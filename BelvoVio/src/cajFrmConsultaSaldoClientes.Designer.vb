<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cajFrmConsultaSaldoClientes
    Inherits cnfFrmBase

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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cajFrmConsultaSaldoClientes))
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Imprimir", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.btnImprimir = New System.Windows.Forms.Button
        Me.tooltipSaldosCtes = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.lblImporteTotal = New Infragistics.Win.Misc.UltraLabel
        Me.lblTotal = New Infragistics.Win.Misc.UltraLabel
        Me.grdSaldoClientes = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdSaldoClientes, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.btnImprimir.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimir.Image = Global.BelvoVio.My.Resources.Resources.impresora11
        Me.btnImprimir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnImprimir.Location = New System.Drawing.Point(811, 497)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(60, 60)
        Me.btnImprimir.TabIndex = 122
        Me.btnImprimir.Text = "F5"
        Me.btnImprimir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo1.ToolTipText = "Imprimir"
        Me.tooltipSaldosCtes.SetUltraToolTip(Me.btnImprimir, UltraToolTipInfo1)
        Me.btnImprimir.UseVisualStyleBackColor = True
        '
        'tooltipSaldosCtes
        '
        Me.tooltipSaldosCtes.ContainingControl = Me
        '
        'lblImporteTotal
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblImporteTotal.Appearance = Appearance1
        Me.lblImporteTotal.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblImporteTotal.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImporteTotal.Location = New System.Drawing.Point(94, 493)
        Me.lblImporteTotal.Name = "lblImporteTotal"
        Me.lblImporteTotal.Size = New System.Drawing.Size(150, 28)
        Me.lblImporteTotal.TabIndex = 144
        Me.lblImporteTotal.Text = "$ 0.00"
        '
        'lblTotal
        '
        Me.lblTotal.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.Location = New System.Drawing.Point(3, 497)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(112, 23)
        Me.lblTotal.TabIndex = 145
        Me.lblTotal.Text = "Por Cobrar"
        '
        'grdSaldoClientes
        '
        Me.grdSaldoClientes.AllowAddNew = True
        Me.grdSaldoClientes.AllowColMove = False
        Me.grdSaldoClientes.AllowColSelect = False
        Me.grdSaldoClientes.AllowDelete = True
        Me.grdSaldoClientes.AllowFilter = False
        Me.grdSaldoClientes.AllowRowSelect = False
        Me.grdSaldoClientes.AllowSort = False
        Me.grdSaldoClientes.AlternatingRows = True
        Me.grdSaldoClientes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdSaldoClientes.CaptionHeight = 22
        Me.grdSaldoClientes.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdSaldoClientes.EmptyRows = True
        Me.grdSaldoClientes.ExtendRightColumn = True
        Me.grdSaldoClientes.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdSaldoClientes.Images.Add(CType(resources.GetObject("grdSaldoClientes.Images"), System.Drawing.Image))
        Me.grdSaldoClientes.Images.Add(CType(resources.GetObject("grdSaldoClientes.Images1"), System.Drawing.Image))
        Me.grdSaldoClientes.Images.Add(CType(resources.GetObject("grdSaldoClientes.Images2"), System.Drawing.Image))
        Me.grdSaldoClientes.Images.Add(CType(resources.GetObject("grdSaldoClientes.Images3"), System.Drawing.Image))
        Me.grdSaldoClientes.Images.Add(Global.BelvoVio.My.Resources.Resources.PHEBannerEncabezadoGrid2)
        Me.grdSaldoClientes.Images.Add(CType(resources.GetObject("grdSaldoClientes.Images4"), System.Drawing.Image))
        Me.grdSaldoClientes.Images.Add(CType(resources.GetObject("grdSaldoClientes.Images5"), System.Drawing.Image))
        Me.grdSaldoClientes.LinesPerRow = 2
        Me.grdSaldoClientes.Location = New System.Drawing.Point(1, 39)
        Me.grdSaldoClientes.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdSaldoClientes.Name = "grdSaldoClientes"
        Me.grdSaldoClientes.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdSaldoClientes.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdSaldoClientes.PreviewInfo.ZoomFactor = 75
        Me.grdSaldoClientes.PrintInfo.PageSettings = CType(resources.GetObject("grdSaldoClientes.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdSaldoClientes.RecordSelectors = False
        Me.grdSaldoClientes.RecordSelectorWidth = 17
        Me.grdSaldoClientes.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdSaldoClientes.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdSaldoClientes.RowHeight = 24
        Me.grdSaldoClientes.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdSaldoClientes.Size = New System.Drawing.Size(870, 437)
        Me.grdSaldoClientes.TabIndex = 146
        Me.grdSaldoClientes.Text = "C1TrueDBGrid1"
        Me.grdSaldoClientes.PropBag = resources.GetString("grdSaldoClientes.PropBag")
        '
        'cajFrmConsultaSaldoClientes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.CerrarPantallaEsc = False
        Me.ClientSize = New System.Drawing.Size(880, 575)
        Me.Controls.Add(Me.grdSaldoClientes)
        Me.Controls.Add(Me.lblImporteTotal)
        Me.Controls.Add(Me.lblTotal)
        Me.Controls.Add(Me.btnImprimir)
        Me.Name = "cajFrmConsultaSaldoClientes"
        Me.Text = "Consulta Saldo de Clientes"
        Me.Controls.SetChildIndex(Me.btnImprimir, 0)
        Me.Controls.SetChildIndex(Me.lblTotal, 0)
        Me.Controls.SetChildIndex(Me.lblImporteTotal, 0)
        Me.Controls.SetChildIndex(Me.grdSaldoClientes, 0)
        Me.Controls.SetChildIndex(Me.grdConsultaRapida, 0)
        Me.Controls.SetChildIndex(Me.txtConsulta, 0)
        Me.Controls.SetChildIndex(Me.lblEncabezadoForma, 0)
        Me.Controls.SetChildIndex(Me.btnCerrar, 0)
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdSaldoClientes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnImprimir As System.Windows.Forms.Button
    Friend WithEvents tooltipSaldosCtes As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents lblImporteTotal As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblTotal As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grdSaldoClientes As C1.Win.C1TrueDBGrid.C1TrueDBGrid

End Class
