<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cajFrmResumenDiario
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cajFrmResumenDiario))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Imprimir", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Conciliación Pagatodo", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Style41 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style42 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style43 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style44 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style45 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style46 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style47 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style48 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.lblDineroCaja = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel
        Me.btnImprimir = New System.Windows.Forms.Button
        Me.tooltipResumenCaja = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.btnPagatodo = New System.Windows.Forms.Button
        Me.grdResumenVentas = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.DTFecha = New System.Windows.Forms.DateTimePicker
        Me.Label12 = New System.Windows.Forms.Label
        Me.btnConsultar = New System.Windows.Forms.Button
        Me.grdIngresos = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.grdEgresos = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.Label37 = New System.Windows.Forms.Label
        Me.txtPagosConTarjeta = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.cboUsuarios = New C1.Win.C1List.C1Combo
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblCheque = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdResumenVentas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdIngresos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdEgresos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboUsuarios, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'UltraLabel1
        '
        Appearance1.BorderColor = System.Drawing.Color.Black
        Appearance1.BorderColor2 = System.Drawing.Color.Black
        Appearance1.ForeColor = System.Drawing.Color.DarkRed
        Appearance1.ImageBackground = My.Resources.Resources.PHEBannerEncabezadoGridAzul
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraLabel1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(16, 187)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(350, 25)
        Me.UltraLabel1.TabIndex = 127
        Me.UltraLabel1.Text = "Ingresos"
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Appearance2.BorderColor = System.Drawing.Color.Black
        Appearance2.BorderColor2 = System.Drawing.Color.Black
        Appearance2.ForeColor = System.Drawing.Color.DarkRed
        Appearance2.ImageBackground = My.Resources.Resources.PHEBannerEncabezadoGridAzul
        Appearance2.TextHAlignAsString = "Center"
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance2
        Me.UltraLabel2.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraLabel2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(518, 187)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(350, 25)
        Me.UltraLabel2.TabIndex = 128
        Me.UltraLabel2.Text = "Egresos"
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblDineroCaja
        '
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblDineroCaja.Appearance = Appearance3
        Me.lblDineroCaja.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblDineroCaja.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDineroCaja.Location = New System.Drawing.Point(123, 383)
        Me.lblDineroCaja.Name = "lblDineroCaja"
        Me.lblDineroCaja.Size = New System.Drawing.Size(174, 28)
        Me.lblDineroCaja.TabIndex = 146
        Me.lblDineroCaja.Text = "$ 890.00"
        '
        'UltraLabel13
        '
        Me.UltraLabel13.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel13.Location = New System.Drawing.Point(9, 387)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(138, 23)
        Me.UltraLabel13.TabIndex = 147
        Me.UltraLabel13.Text = "Dinero en Caja"
        '
        'btnImprimir
        '
        Me.btnImprimir.BackColor = System.Drawing.Color.White
        Me.btnImprimir.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnImprimir.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnImprimir.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.btnImprimir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnImprimir.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimir.Image = My.Resources.Resources.impresora11
        Me.btnImprimir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnImprimir.Location = New System.Drawing.Point(747, 488)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(60, 60)
        Me.btnImprimir.TabIndex = 1
        Me.btnImprimir.Text = "F5"
        Me.btnImprimir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo1.ToolTipText = "Imprimir"
        Me.tooltipResumenCaja.SetUltraToolTip(Me.btnImprimir, UltraToolTipInfo1)
        Me.btnImprimir.UseVisualStyleBackColor = False
        '
        'tooltipResumenCaja
        '
        Me.tooltipResumenCaja.ContainingControl = Me
        '
        'btnPagatodo
        '
        Me.btnPagatodo.BackColor = System.Drawing.Color.White
        Me.btnPagatodo.BackgroundImage = My.Resources.Resources.pagatodo
        Me.btnPagatodo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPagatodo.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnPagatodo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnPagatodo.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.btnPagatodo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPagatodo.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPagatodo.ForeColor = System.Drawing.Color.White
        Me.btnPagatodo.Location = New System.Drawing.Point(686, 488)
        Me.btnPagatodo.Name = "btnPagatodo"
        Me.btnPagatodo.Size = New System.Drawing.Size(60, 60)
        Me.btnPagatodo.TabIndex = 172
        Me.btnPagatodo.Text = "F2"
        Me.btnPagatodo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo2.ToolTipText = "Conciliación Pagatodo"
        Me.tooltipResumenCaja.SetUltraToolTip(Me.btnPagatodo, UltraToolTipInfo2)
        Me.btnPagatodo.UseVisualStyleBackColor = False
        '
        'grdResumenVentas
        '
        Me.grdResumenVentas.AllowAddNew = True
        Me.grdResumenVentas.AllowColMove = False
        Me.grdResumenVentas.AllowColSelect = False
        Me.grdResumenVentas.AllowDelete = True
        Me.grdResumenVentas.AllowFilter = False
        Me.grdResumenVentas.AllowRowSelect = False
        Me.grdResumenVentas.AllowSort = False
        Me.grdResumenVentas.AlternatingRows = True
        Me.grdResumenVentas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdResumenVentas.CaptionHeight = 22
        Me.grdResumenVentas.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdResumenVentas.EmptyRows = True
        Me.grdResumenVentas.ExtendRightColumn = True
        Me.grdResumenVentas.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdResumenVentas.Images.Add(CType(resources.GetObject("grdResumenVentas.Images"), System.Drawing.Image))
        Me.grdResumenVentas.Images.Add(CType(resources.GetObject("grdResumenVentas.Images1"), System.Drawing.Image))
        Me.grdResumenVentas.Images.Add(CType(resources.GetObject("grdResumenVentas.Images2"), System.Drawing.Image))
        Me.grdResumenVentas.Images.Add(CType(resources.GetObject("grdResumenVentas.Images3"), System.Drawing.Image))
        Me.grdResumenVentas.Images.Add(CType(resources.GetObject("grdResumenVentas.Images4"), System.Drawing.Image))
        Me.grdResumenVentas.Images.Add(CType(resources.GetObject("grdResumenVentas.Images5"), System.Drawing.Image))
        Me.grdResumenVentas.Images.Add(CType(resources.GetObject("grdResumenVentas.Images6"), System.Drawing.Image))
        Me.grdResumenVentas.LinesPerRow = 2
        Me.grdResumenVentas.Location = New System.Drawing.Point(16, 56)
        Me.grdResumenVentas.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdResumenVentas.Name = "grdResumenVentas"
        Me.grdResumenVentas.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdResumenVentas.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdResumenVentas.PreviewInfo.ZoomFactor = 75.0R
        Me.grdResumenVentas.PrintInfo.PageSettings = CType(resources.GetObject("grdResumenVentas.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdResumenVentas.RecordSelectors = False
        Me.grdResumenVentas.RecordSelectorWidth = 17
        Me.grdResumenVentas.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdResumenVentas.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdResumenVentas.RowHeight = 24
        Me.grdResumenVentas.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdResumenVentas.Size = New System.Drawing.Size(852, 101)
        Me.grdResumenVentas.TabIndex = 158
        Me.grdResumenVentas.Text = "C1TrueDBGrid1"
        Me.grdResumenVentas.PropBag = resources.GetString("grdResumenVentas.PropBag")
        '
        'DTFecha
        '
        Me.DTFecha.CalendarFont = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTFecha.CustomFormat = "dd/MMM/yyyy"
        Me.DTFecha.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTFecha.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTFecha.Location = New System.Drawing.Point(141, 480)
        Me.DTFecha.Name = "DTFecha"
        Me.DTFecha.Size = New System.Drawing.Size(140, 25)
        Me.DTFecha.TabIndex = 0
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(14, 483)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(96, 17)
        Me.Label12.TabIndex = 165
        Me.Label12.Text = "Seleccionar día"
        '
        'btnConsultar
        '
        Me.btnConsultar.BackColor = System.Drawing.Color.White
        Me.btnConsultar.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnConsultar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnConsultar.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.btnConsultar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConsultar.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConsultar.Image = My.Resources.Resources.Library
        Me.btnConsultar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnConsultar.Location = New System.Drawing.Point(808, 488)
        Me.btnConsultar.Name = "btnConsultar"
        Me.btnConsultar.Size = New System.Drawing.Size(60, 60)
        Me.btnConsultar.TabIndex = 166
        Me.btnConsultar.Text = "F3"
        Me.btnConsultar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnConsultar.UseVisualStyleBackColor = False
        '
        'grdIngresos
        '
        Me.grdIngresos.AllowAddNew = True
        Me.grdIngresos.AllowColMove = False
        Me.grdIngresos.AllowColSelect = False
        Me.grdIngresos.AllowDelete = True
        Me.grdIngresos.AllowFilter = False
        Me.grdIngresos.AllowRowSelect = False
        Me.grdIngresos.AllowSort = False
        Me.grdIngresos.AlternatingRows = True
        Me.grdIngresos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdIngresos.CaptionHeight = 22
        Me.grdIngresos.ColumnHeaders = False
        Me.grdIngresos.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdIngresos.EmptyRows = True
        Me.grdIngresos.ExtendRightColumn = True
        Me.grdIngresos.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdIngresos.Images.Add(CType(resources.GetObject("grdIngresos.Images"), System.Drawing.Image))
        Me.grdIngresos.Images.Add(CType(resources.GetObject("grdIngresos.Images1"), System.Drawing.Image))
        Me.grdIngresos.Images.Add(CType(resources.GetObject("grdIngresos.Images2"), System.Drawing.Image))
        Me.grdIngresos.Images.Add(CType(resources.GetObject("grdIngresos.Images3"), System.Drawing.Image))
        Me.grdIngresos.Images.Add(CType(resources.GetObject("grdIngresos.Images4"), System.Drawing.Image))
        Me.grdIngresos.Images.Add(CType(resources.GetObject("grdIngresos.Images5"), System.Drawing.Image))
        Me.grdIngresos.Images.Add(CType(resources.GetObject("grdIngresos.Images6"), System.Drawing.Image))
        Me.grdIngresos.LinesPerRow = 2
        Me.grdIngresos.Location = New System.Drawing.Point(16, 212)
        Me.grdIngresos.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdIngresos.Name = "grdIngresos"
        Me.grdIngresos.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdIngresos.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdIngresos.PreviewInfo.ZoomFactor = 75.0R
        Me.grdIngresos.PrintInfo.PageSettings = CType(resources.GetObject("grdIngresos.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdIngresos.RecordSelectors = False
        Me.grdIngresos.RecordSelectorWidth = 17
        Me.grdIngresos.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdIngresos.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdIngresos.RowHeight = 24
        Me.grdIngresos.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdIngresos.Size = New System.Drawing.Size(350, 125)
        Me.grdIngresos.TabIndex = 167
        Me.grdIngresos.Text = "C1TrueDBGrid1"
        Me.grdIngresos.PropBag = resources.GetString("grdIngresos.PropBag")
        '
        'grdEgresos
        '
        Me.grdEgresos.AllowAddNew = True
        Me.grdEgresos.AllowColMove = False
        Me.grdEgresos.AllowColSelect = False
        Me.grdEgresos.AllowDelete = True
        Me.grdEgresos.AllowFilter = False
        Me.grdEgresos.AllowRowSelect = False
        Me.grdEgresos.AllowSort = False
        Me.grdEgresos.AlternatingRows = True
        Me.grdEgresos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdEgresos.CaptionHeight = 22
        Me.grdEgresos.ColumnHeaders = False
        Me.grdEgresos.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdEgresos.EmptyRows = True
        Me.grdEgresos.ExtendRightColumn = True
        Me.grdEgresos.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdEgresos.Images.Add(CType(resources.GetObject("grdEgresos.Images"), System.Drawing.Image))
        Me.grdEgresos.Images.Add(CType(resources.GetObject("grdEgresos.Images1"), System.Drawing.Image))
        Me.grdEgresos.Images.Add(CType(resources.GetObject("grdEgresos.Images2"), System.Drawing.Image))
        Me.grdEgresos.Images.Add(CType(resources.GetObject("grdEgresos.Images3"), System.Drawing.Image))
        Me.grdEgresos.Images.Add(CType(resources.GetObject("grdEgresos.Images4"), System.Drawing.Image))
        Me.grdEgresos.Images.Add(CType(resources.GetObject("grdEgresos.Images5"), System.Drawing.Image))
        Me.grdEgresos.Images.Add(CType(resources.GetObject("grdEgresos.Images6"), System.Drawing.Image))
        Me.grdEgresos.LinesPerRow = 2
        Me.grdEgresos.Location = New System.Drawing.Point(518, 212)
        Me.grdEgresos.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdEgresos.Name = "grdEgresos"
        Me.grdEgresos.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdEgresos.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdEgresos.PreviewInfo.ZoomFactor = 75.0R
        Me.grdEgresos.PrintInfo.PageSettings = CType(resources.GetObject("grdEgresos.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdEgresos.RecordSelectors = False
        Me.grdEgresos.RecordSelectorWidth = 17
        Me.grdEgresos.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdEgresos.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdEgresos.RowHeight = 24
        Me.grdEgresos.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdEgresos.Size = New System.Drawing.Size(350, 125)
        Me.grdEgresos.TabIndex = 168
        Me.grdEgresos.Text = "C1TrueDBGrid1"
        Me.grdEgresos.PropBag = resources.GetString("grdEgresos.PropBag")
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.DarkRed
        Me.Label37.Location = New System.Drawing.Point(13, 155)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(634, 13)
        Me.Label37.TabIndex = 169
        Me.Label37.Text = "Estos importes NO incluyen impuesto."
        '
        'txtPagosConTarjeta
        '
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.txtPagosConTarjeta.Appearance = Appearance6
        Me.txtPagosConTarjeta.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.txtPagosConTarjeta.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPagosConTarjeta.Location = New System.Drawing.Point(444, 383)
        Me.txtPagosConTarjeta.Name = "txtPagosConTarjeta"
        Me.txtPagosConTarjeta.Size = New System.Drawing.Size(174, 28)
        Me.txtPagosConTarjeta.TabIndex = 170
        Me.txtPagosConTarjeta.Text = "$ 890.00"
        '
        'UltraLabel4
        '
        Me.UltraLabel4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(309, 387)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(142, 23)
        Me.UltraLabel4.TabIndex = 171
        Me.UltraLabel4.Text = "Pagos con Tarjeta"
        '
        'cboUsuarios
        '
        Me.cboUsuarios.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cboUsuarios.Caption = ""
        Me.cboUsuarios.CaptionHeight = 17
        Me.cboUsuarios.CaptionStyle = Style41
        Me.cboUsuarios.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboUsuarios.ColumnCaptionHeight = 17
        Me.cboUsuarios.ColumnFooterHeight = 17
        Me.cboUsuarios.ContentHeight = 20
        Me.cboUsuarios.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cboUsuarios.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cboUsuarios.EditorFont = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboUsuarios.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cboUsuarios.EditorHeight = 20
        Me.cboUsuarios.EvenRowStyle = Style42
        Me.cboUsuarios.FlatStyle = C1.Win.C1List.FlatModeEnum.System
        Me.cboUsuarios.FooterStyle = Style43
        Me.cboUsuarios.GapHeight = 2
        Me.cboUsuarios.HeadingStyle = Style44
        Me.cboUsuarios.HighLightRowStyle = Style45
        Me.cboUsuarios.Images.Add(CType(resources.GetObject("cboUsuarios.Images"), System.Drawing.Image))
        Me.cboUsuarios.ItemHeight = 15
        Me.cboUsuarios.Location = New System.Drawing.Point(141, 527)
        Me.cboUsuarios.MatchEntryTimeout = CType(2000, Long)
        Me.cboUsuarios.MaxDropDownItems = CType(5, Short)
        Me.cboUsuarios.MaxLength = 32767
        Me.cboUsuarios.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cboUsuarios.Name = "cboUsuarios"
        Me.cboUsuarios.OddRowStyle = Style46
        Me.cboUsuarios.PartialRightColumn = False
        Me.cboUsuarios.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.cboUsuarios.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cboUsuarios.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cboUsuarios.SelectedStyle = Style47
        Me.cboUsuarios.Size = New System.Drawing.Size(359, 26)
        Me.cboUsuarios.Style = Style48
        Me.cboUsuarios.TabIndex = 184
        Me.cboUsuarios.PropBag = resources.GetString("cboUsuarios.PropBag")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(14, 531)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(121, 17)
        Me.Label1.TabIndex = 185
        Me.Label1.Text = "Seleccionar usuario"
        '
        'lblCheque
        '
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblCheque.Appearance = Appearance7
        Me.lblCheque.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblCheque.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCheque.Location = New System.Drawing.Point(697, 383)
        Me.lblCheque.Name = "lblCheque"
        Me.lblCheque.Size = New System.Drawing.Size(174, 28)
        Me.lblCheque.TabIndex = 186
        Me.lblCheque.Text = "$ 890.00"
        '
        'UltraLabel5
        '
        Me.UltraLabel5.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(629, 387)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(64, 23)
        Me.UltraLabel5.TabIndex = 187
        Me.UltraLabel5.Text = "Cheque"
        '
        'cajFrmResumenDiario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.CerrarPantallaEsc = False
        Me.ClientSize = New System.Drawing.Size(880, 575)
        Me.Controls.Add(Me.lblCheque)
        Me.Controls.Add(Me.UltraLabel5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboUsuarios)
        Me.Controls.Add(Me.btnPagatodo)
        Me.Controls.Add(Me.txtPagosConTarjeta)
        Me.Controls.Add(Me.UltraLabel4)
        Me.Controls.Add(Me.grdEgresos)
        Me.Controls.Add(Me.grdIngresos)
        Me.Controls.Add(Me.btnConsultar)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.DTFecha)
        Me.Controls.Add(Me.btnImprimir)
        Me.Controls.Add(Me.lblDineroCaja)
        Me.Controls.Add(Me.UltraLabel13)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.grdResumenVentas)
        Me.Controls.Add(Me.Label37)
        Me.Name = "cajFrmResumenDiario"
        Me.Text = "Resumen diario de caja"
        Me.Controls.SetChildIndex(Me.Label37, 0)
        Me.Controls.SetChildIndex(Me.grdConsultaRapida, 0)
        Me.Controls.SetChildIndex(Me.txtConsulta, 0)
        Me.Controls.SetChildIndex(Me.grdResumenVentas, 0)
        Me.Controls.SetChildIndex(Me.lblEncabezadoForma, 0)
        Me.Controls.SetChildIndex(Me.btnCerrar, 0)
        Me.Controls.SetChildIndex(Me.UltraLabel1, 0)
        Me.Controls.SetChildIndex(Me.UltraLabel2, 0)
        Me.Controls.SetChildIndex(Me.UltraLabel13, 0)
        Me.Controls.SetChildIndex(Me.lblDineroCaja, 0)
        Me.Controls.SetChildIndex(Me.btnImprimir, 0)
        Me.Controls.SetChildIndex(Me.DTFecha, 0)
        Me.Controls.SetChildIndex(Me.Label12, 0)
        Me.Controls.SetChildIndex(Me.btnConsultar, 0)
        Me.Controls.SetChildIndex(Me.grdIngresos, 0)
        Me.Controls.SetChildIndex(Me.grdEgresos, 0)
        Me.Controls.SetChildIndex(Me.UltraLabel4, 0)
        Me.Controls.SetChildIndex(Me.txtPagosConTarjeta, 0)
        Me.Controls.SetChildIndex(Me.btnPagatodo, 0)
        Me.Controls.SetChildIndex(Me.cboUsuarios, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.UltraLabel5, 0)
        Me.Controls.SetChildIndex(Me.lblCheque, 0)
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdResumenVentas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdIngresos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdEgresos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboUsuarios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Public WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblDineroCaja As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel13 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnImprimir As System.Windows.Forms.Button
    Friend WithEvents tooltipResumenCaja As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents grdResumenVentas As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents DTFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnConsultar As System.Windows.Forms.Button
    Friend WithEvents grdEgresos As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents grdIngresos As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txtPagosConTarjeta As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnPagatodo As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboUsuarios As C1.Win.C1List.C1Combo
    Friend WithEvents lblCheque As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
End Class
