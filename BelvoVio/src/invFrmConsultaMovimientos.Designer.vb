<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class invFrmConsultaMovimientos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(invFrmConsultaMovimientos))
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Buscar", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Imprimir", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo3 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Nuevo", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo4 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Existencias por Lote", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lblCodigoBarras = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.grdMovimientos = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblProducto = New Infragistics.Win.Misc.UltraLabel()
        Me.lblExistenciaInicial = New Infragistics.Win.Misc.UltraLabel()
        Me.lblExistenciaFinal = New Infragistics.Win.Misc.UltraLabel()
        Me.btnConsultar = New System.Windows.Forms.Button()
        Me.btnImprimir = New System.Windows.Forms.Button()
        Me.btnNuevo = New System.Windows.Forms.Button()
        Me.tooltipConsultaInventarios = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.btnConsultaExistenciasPorLote = New System.Windows.Forms.Button()
        Me.dtFechaInicial = New System.Windows.Forms.DateTimePicker()
        Me.dtFechaFinal = New System.Windows.Forms.DateTimePicker()
        Me.grdMovimientosLote = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.pnlExistenciasPorLote = New System.Windows.Forms.Panel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.btnCancelar = New Janus.Windows.EditControls.UIButton()
        Me.grdDetalle = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMovimientos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMovimientosLote, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlExistenciasPorLote.SuspendLayout()
        CType(Me.grdDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'txtConsulta
        '
        Me.txtConsulta.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConsulta.Location = New System.Drawing.Point(66, 51)
        Me.txtConsulta.Size = New System.Drawing.Size(137, 25)
        Me.txtConsulta.TabIndex = 0
        Me.txtConsulta.Visible = True
        '
        'lblCodigoBarras
        '
        Me.lblCodigoBarras.AutoSize = True
        Me.lblCodigoBarras.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoBarras.Location = New System.Drawing.Point(6, 54)
        Me.lblCodigoBarras.Name = "lblCodigoBarras"
        Me.lblCodigoBarras.Size = New System.Drawing.Size(61, 17)
        Me.lblCodigoBarras.TabIndex = 1
        Me.lblCodigoBarras.Text = "Producto"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 89)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 17)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Fecha Inicial"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(241, 89)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(71, 17)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Fecha Final"
        '
        'grdMovimientos
        '
        Me.grdMovimientos.AllowAddNew = True
        Me.grdMovimientos.AllowColMove = False
        Me.grdMovimientos.AllowColSelect = False
        Me.grdMovimientos.AllowDelete = True
        Me.grdMovimientos.AllowFilter = False
        Me.grdMovimientos.AllowRowSelect = False
        Me.grdMovimientos.AllowSort = False
        Me.grdMovimientos.AlternatingRows = True
        Me.grdMovimientos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdMovimientos.CaptionHeight = 22
        Me.grdMovimientos.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdMovimientos.EmptyRows = True
        Me.grdMovimientos.ExtendRightColumn = True
        Me.grdMovimientos.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdMovimientos.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdMovimientos.Images.Add(CType(resources.GetObject("grdMovimientos.Images"), System.Drawing.Image))
        Me.grdMovimientos.Images.Add(CType(resources.GetObject("grdMovimientos.Images1"), System.Drawing.Image))
        Me.grdMovimientos.Images.Add(CType(resources.GetObject("grdMovimientos.Images2"), System.Drawing.Image))
        Me.grdMovimientos.Images.Add(CType(resources.GetObject("grdMovimientos.Images3"), System.Drawing.Image))
        Me.grdMovimientos.Images.Add(My.Resources.Resources.PHEBannerEncabezadoGrid31)
        Me.grdMovimientos.Images.Add(CType(resources.GetObject("grdMovimientos.Images4"), System.Drawing.Image))
        Me.grdMovimientos.Images.Add(CType(resources.GetObject("grdMovimientos.Images5"), System.Drawing.Image))
        Me.grdMovimientos.LinesPerRow = 2
        Me.grdMovimientos.Location = New System.Drawing.Point(4, 125)
        Me.grdMovimientos.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdMovimientos.Name = "grdMovimientos"
        Me.grdMovimientos.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdMovimientos.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdMovimientos.PreviewInfo.ZoomFactor = 75.0R
        Me.grdMovimientos.PrintInfo.PageSettings = CType(resources.GetObject("grdMovimientos.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdMovimientos.RecordSelectors = False
        Me.grdMovimientos.RecordSelectorWidth = 17
        Me.grdMovimientos.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdMovimientos.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdMovimientos.RowHeight = 24
        Me.grdMovimientos.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdMovimientos.Size = New System.Drawing.Size(870, 195)
        Me.grdMovimientos.TabIndex = 10
        Me.grdMovimientos.TabStop = False
        Me.grdMovimientos.Text = "C1TrueDBGrid1"
        Me.grdMovimientos.PropBag = resources.GetString("grdMovimientos.PropBag")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(669, 95)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 17)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Existencia Inicial"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(681, 465)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(94, 17)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "Existencia Final"
        '
        'lblProducto
        '
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(223, Byte), Integer))
        Appearance5.TextHAlignAsString = "Left"
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblProducto.Appearance = Appearance5
        Me.lblProducto.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblProducto.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProducto.Location = New System.Drawing.Point(225, 46)
        Me.lblProducto.Name = "lblProducto"
        Me.lblProducto.Size = New System.Drawing.Size(645, 32)
        Me.lblProducto.TabIndex = 3
        Me.lblProducto.Text = "PAMPERS EXTRA PROTEC M C/48"
        '
        'lblExistenciaInicial
        '
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(253, Byte), Integer))
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblExistenciaInicial.Appearance = Appearance6
        Me.lblExistenciaInicial.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblExistenciaInicial.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExistenciaInicial.Location = New System.Drawing.Point(775, 85)
        Me.lblExistenciaInicial.Name = "lblExistenciaInicial"
        Me.lblExistenciaInicial.Size = New System.Drawing.Size(95, 34)
        Me.lblExistenciaInicial.TabIndex = 9
        Me.lblExistenciaInicial.Text = "2"
        '
        'lblExistenciaFinal
        '
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(253, Byte), Integer))
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblExistenciaFinal.Appearance = Appearance4
        Me.lblExistenciaFinal.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblExistenciaFinal.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExistenciaFinal.Location = New System.Drawing.Point(775, 456)
        Me.lblExistenciaFinal.Name = "lblExistenciaFinal"
        Me.lblExistenciaFinal.Size = New System.Drawing.Size(95, 34)
        Me.lblExistenciaFinal.TabIndex = 11
        Me.lblExistenciaFinal.Text = "2"
        '
        'btnConsultar
        '
        Me.btnConsultar.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConsultar.Image = My.Resources.Resources.Library
        Me.btnConsultar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnConsultar.Location = New System.Drawing.Point(696, 502)
        Me.btnConsultar.Name = "btnConsultar"
        Me.btnConsultar.Size = New System.Drawing.Size(60, 60)
        Me.btnConsultar.TabIndex = 3
        Me.btnConsultar.Text = "F3"
        Me.btnConsultar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo1.ToolTipText = "Buscar"
        Me.tooltipConsultaInventarios.SetUltraToolTip(Me.btnConsultar, UltraToolTipInfo1)
        Me.btnConsultar.UseVisualStyleBackColor = True
        '
        'btnImprimir
        '
        Me.btnImprimir.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimir.Image = My.Resources.Resources.impresora11
        Me.btnImprimir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnImprimir.Location = New System.Drawing.Point(814, 502)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(60, 60)
        Me.btnImprimir.TabIndex = 5
        Me.btnImprimir.Text = "F5"
        Me.btnImprimir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo2.ToolTipText = "Imprimir"
        Me.tooltipConsultaInventarios.SetUltraToolTip(Me.btnImprimir, UltraToolTipInfo2)
        Me.btnImprimir.UseVisualStyleBackColor = True
        '
        'btnNuevo
        '
        Me.btnNuevo.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuevo.Image = My.Resources.Resources.blankpage1
        Me.btnNuevo.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnNuevo.Location = New System.Drawing.Point(637, 502)
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(60, 60)
        Me.btnNuevo.TabIndex = 6
        Me.btnNuevo.Text = "F2"
        Me.btnNuevo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo3.ToolTipText = "Nuevo"
        Me.tooltipConsultaInventarios.SetUltraToolTip(Me.btnNuevo, UltraToolTipInfo3)
        Me.btnNuevo.UseVisualStyleBackColor = True
        '
        'tooltipConsultaInventarios
        '
        Me.tooltipConsultaInventarios.ContainingControl = Me
        '
        'btnConsultaExistenciasPorLote
        '
        Me.btnConsultaExistenciasPorLote.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConsultaExistenciasPorLote.Image = My.Resources.Resources.kchart1
        Me.btnConsultaExistenciasPorLote.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnConsultaExistenciasPorLote.Location = New System.Drawing.Point(755, 502)
        Me.btnConsultaExistenciasPorLote.Name = "btnConsultaExistenciasPorLote"
        Me.btnConsultaExistenciasPorLote.Size = New System.Drawing.Size(60, 60)
        Me.btnConsultaExistenciasPorLote.TabIndex = 4
        Me.btnConsultaExistenciasPorLote.Text = "F4"
        Me.btnConsultaExistenciasPorLote.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo4.ToolTipText = "Existencias por Lote"
        Me.tooltipConsultaInventarios.SetUltraToolTip(Me.btnConsultaExistenciasPorLote, UltraToolTipInfo4)
        Me.btnConsultaExistenciasPorLote.UseVisualStyleBackColor = True
        '
        'dtFechaInicial
        '
        Me.dtFechaInicial.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaInicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaInicial.Location = New System.Drawing.Point(93, 87)
        Me.dtFechaInicial.Name = "dtFechaInicial"
        Me.dtFechaInicial.Size = New System.Drawing.Size(123, 25)
        Me.dtFechaInicial.TabIndex = 1
        '
        'dtFechaFinal
        '
        Me.dtFechaFinal.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaFinal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaFinal.Location = New System.Drawing.Point(320, 87)
        Me.dtFechaFinal.Name = "dtFechaFinal"
        Me.dtFechaFinal.Size = New System.Drawing.Size(123, 25)
        Me.dtFechaFinal.TabIndex = 2
        '
        'grdMovimientosLote
        '
        Me.grdMovimientosLote.AllowAddNew = True
        Me.grdMovimientosLote.AllowColMove = False
        Me.grdMovimientosLote.AllowColSelect = False
        Me.grdMovimientosLote.AllowDelete = True
        Me.grdMovimientosLote.AllowFilter = False
        Me.grdMovimientosLote.AllowRowSelect = False
        Me.grdMovimientosLote.AllowSort = False
        Me.grdMovimientosLote.AlternatingRows = True
        Me.grdMovimientosLote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdMovimientosLote.CaptionHeight = 22
        Me.grdMovimientosLote.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdMovimientosLote.EmptyRows = True
        Me.grdMovimientosLote.ExtendRightColumn = True
        Me.grdMovimientosLote.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdMovimientosLote.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdMovimientosLote.Images.Add(CType(resources.GetObject("grdMovimientosLote.Images"), System.Drawing.Image))
        Me.grdMovimientosLote.Images.Add(CType(resources.GetObject("grdMovimientosLote.Images1"), System.Drawing.Image))
        Me.grdMovimientosLote.Images.Add(CType(resources.GetObject("grdMovimientosLote.Images2"), System.Drawing.Image))
        Me.grdMovimientosLote.Images.Add(CType(resources.GetObject("grdMovimientosLote.Images3"), System.Drawing.Image))
        Me.grdMovimientosLote.Images.Add(My.Resources.Resources.PHEBannerEncabezadoGrid31)
        Me.grdMovimientosLote.Images.Add(CType(resources.GetObject("grdMovimientosLote.Images4"), System.Drawing.Image))
        Me.grdMovimientosLote.Images.Add(CType(resources.GetObject("grdMovimientosLote.Images5"), System.Drawing.Image))
        Me.grdMovimientosLote.LinesPerRow = 2
        Me.grdMovimientosLote.Location = New System.Drawing.Point(4, 322)
        Me.grdMovimientosLote.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdMovimientosLote.Name = "grdMovimientosLote"
        Me.grdMovimientosLote.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdMovimientosLote.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdMovimientosLote.PreviewInfo.ZoomFactor = 75.0R
        Me.grdMovimientosLote.PrintInfo.PageSettings = CType(resources.GetObject("grdMovimientosLote.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdMovimientosLote.RecordSelectors = False
        Me.grdMovimientosLote.RecordSelectorWidth = 17
        Me.grdMovimientosLote.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdMovimientosLote.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdMovimientosLote.RowHeight = 24
        Me.grdMovimientosLote.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdMovimientosLote.Size = New System.Drawing.Size(870, 122)
        Me.grdMovimientosLote.TabIndex = 123
        Me.grdMovimientosLote.TabStop = False
        Me.grdMovimientosLote.Text = "C1TrueDBGrid1"
        Me.grdMovimientosLote.PropBag = resources.GetString("grdMovimientosLote.PropBag")
        '
        'pnlExistenciasPorLote
        '
        Me.pnlExistenciasPorLote.BackColor = System.Drawing.Color.White
        Me.pnlExistenciasPorLote.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlExistenciasPorLote.Controls.Add(Me.UltraLabel1)
        Me.pnlExistenciasPorLote.Controls.Add(Me.btnCancelar)
        Me.pnlExistenciasPorLote.Controls.Add(Me.grdDetalle)
        Me.pnlExistenciasPorLote.Location = New System.Drawing.Point(207, 173)
        Me.pnlExistenciasPorLote.Name = "pnlExistenciasPorLote"
        Me.pnlExistenciasPorLote.Size = New System.Drawing.Size(465, 235)
        Me.pnlExistenciasPorLote.TabIndex = 124
        Me.pnlExistenciasPorLote.Visible = False
        '
        'UltraLabel1
        '
        Appearance1.ForeColor = System.Drawing.Color.White
        Appearance1.ImageBackground = My.Resources.Resources.PHEBannerEncabezadoGridTinto
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(465, 27)
        Me.UltraLabel1.TabIndex = 136
        Me.UltraLabel1.Text = "Detalle de Lotes y Caducidad"
        '
        'btnCancelar
        '
        Me.btnCancelar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnCancelar.FlatBorderColor = System.Drawing.SystemColors.ControlDark
        Me.btnCancelar.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = My.Resources.Resources._1258767295_button_cancel
        Me.btnCancelar.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnCancelar.Location = New System.Drawing.Point(302, 193)
        Me.btnCancelar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Custom
        Me.btnCancelar.Size = New System.Drawing.Size(156, 32)
        Me.btnCancelar.TabIndex = 1
        Me.btnCancelar.Text = "Cerrar <Esc>"
        '
        'grdDetalle
        '
        Me.grdDetalle.AllowAddNew = True
        Me.grdDetalle.AllowColMove = False
        Me.grdDetalle.AllowColSelect = False
        Me.grdDetalle.AllowDelete = True
        Me.grdDetalle.AllowFilter = False
        Me.grdDetalle.AllowRowSelect = False
        Me.grdDetalle.AllowSort = False
        Me.grdDetalle.AlternatingRows = True
        Me.grdDetalle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdDetalle.CaptionHeight = 22
        Me.grdDetalle.EmptyRows = True
        Me.grdDetalle.ExtendRightColumn = True
        Me.grdDetalle.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdDetalle.Images.Add(CType(resources.GetObject("grdDetalle.Images"), System.Drawing.Image))
        Me.grdDetalle.Images.Add(My.Resources.Resources.PHEBannerEncabezadoGrid31)
        Me.grdDetalle.LinesPerRow = 2
        Me.grdDetalle.Location = New System.Drawing.Point(7, 33)
        Me.grdDetalle.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.DottedCellBorder
        Me.grdDetalle.Name = "grdDetalle"
        Me.grdDetalle.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdDetalle.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdDetalle.PreviewInfo.ZoomFactor = 75.0R
        Me.grdDetalle.PrintInfo.PageSettings = CType(resources.GetObject("grdDetalle.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdDetalle.RecordSelectors = False
        Me.grdDetalle.RecordSelectorWidth = 17
        Me.grdDetalle.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdDetalle.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdDetalle.RowHeight = 24
        Me.grdDetalle.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdDetalle.Size = New System.Drawing.Size(451, 145)
        Me.grdDetalle.TabIndex = 0
        Me.grdDetalle.Text = "C1TrueDBGrid1"
        Me.grdDetalle.PropBag = resources.GetString("grdDetalle.PropBag")
        '
        'invFrmConsultaMovimientos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.CerrarPantallaEsc = False
        Me.ClientSize = New System.Drawing.Size(880, 575)
        Me.Controls.Add(Me.pnlExistenciasPorLote)
        Me.Controls.Add(Me.btnConsultaExistenciasPorLote)
        Me.Controls.Add(Me.grdMovimientosLote)
        Me.Controls.Add(Me.btnNuevo)
        Me.Controls.Add(Me.btnImprimir)
        Me.Controls.Add(Me.btnConsultar)
        Me.Controls.Add(Me.lblExistenciaFinal)
        Me.Controls.Add(Me.dtFechaInicial)
        Me.Controls.Add(Me.lblExistenciaInicial)
        Me.Controls.Add(Me.lblProducto)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.grdMovimientos)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblCodigoBarras)
        Me.Controls.Add(Me.dtFechaFinal)
        Me.Name = "invFrmConsultaMovimientos"
        Me.Text = "Consulta Individual de Movimientos"
        Me.Controls.SetChildIndex(Me.dtFechaFinal, 0)
        Me.Controls.SetChildIndex(Me.lblCodigoBarras, 0)
        Me.Controls.SetChildIndex(Me.Label3, 0)
        Me.Controls.SetChildIndex(Me.Label6, 0)
        Me.Controls.SetChildIndex(Me.grdMovimientos, 0)
        Me.Controls.SetChildIndex(Me.Label8, 0)
        Me.Controls.SetChildIndex(Me.Label10, 0)
        Me.Controls.SetChildIndex(Me.lblProducto, 0)
        Me.Controls.SetChildIndex(Me.lblExistenciaInicial, 0)
        Me.Controls.SetChildIndex(Me.dtFechaInicial, 0)
        Me.Controls.SetChildIndex(Me.lblExistenciaFinal, 0)
        Me.Controls.SetChildIndex(Me.btnConsultar, 0)
        Me.Controls.SetChildIndex(Me.btnImprimir, 0)
        Me.Controls.SetChildIndex(Me.btnNuevo, 0)
        Me.Controls.SetChildIndex(Me.txtConsulta, 0)
        Me.Controls.SetChildIndex(Me.lblEncabezadoForma, 0)
        Me.Controls.SetChildIndex(Me.btnCerrar, 0)
        Me.Controls.SetChildIndex(Me.grdConsultaRapida, 0)
        Me.Controls.SetChildIndex(Me.grdMovimientosLote, 0)
        Me.Controls.SetChildIndex(Me.btnConsultaExistenciasPorLote, 0)
        Me.Controls.SetChildIndex(Me.pnlExistenciasPorLote, 0)
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMovimientos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMovimientosLote, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlExistenciasPorLote.ResumeLayout(False)
        CType(Me.grdDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblCodigoBarras As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents grdMovimientos As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblProducto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblExistenciaInicial As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblExistenciaFinal As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnConsultar As System.Windows.Forms.Button
    Friend WithEvents btnImprimir As System.Windows.Forms.Button
    Friend WithEvents btnNuevo As System.Windows.Forms.Button
    Friend WithEvents tooltipConsultaInventarios As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents dtFechaInicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtFechaFinal As System.Windows.Forms.DateTimePicker
    Friend WithEvents grdMovimientosLote As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents btnConsultaExistenciasPorLote As System.Windows.Forms.Button
    Friend WithEvents pnlExistenciasPorLote As System.Windows.Forms.Panel
    Friend WithEvents btnCancelar As Janus.Windows.EditControls.UIButton
    Friend WithEvents grdDetalle As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Public WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
End Class
