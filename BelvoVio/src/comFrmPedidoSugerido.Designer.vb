<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class comFrmPedidoSugerido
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(comFrmPedidoSugerido))
        Dim cboProveedores_Props As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim cboProveedores_EvenRowStyle As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim cboProveedores_FooterStyle As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim cboProveedores_HeadingStyle As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim cboProveedores_HighLightRowStyle As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim cboProveedores_OddRowStyle As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim cboProveedores_SelectedStyle As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim cboProveedores_Style As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim UltraToolTipInfo4 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Guardar", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Generar Pedido", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Pedir sugerido", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo3 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Traer Pedido Sugerido", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Me.grdInformacionProducto = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.btnGuardarPrePedido = New System.Windows.Forms.Button
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.btnGenerarPedido = New System.Windows.Forms.Button
        Me.btnCantidadSugerida = New System.Windows.Forms.Button
        Me.btnTraerPedidoSugerido = New System.Windows.Forms.Button
        Me.grdDetallePedido = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmTodos = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmVacios = New System.Windows.Forms.ToolStripMenuItem
        Me.cboProveedores = New C1.Win.C1List.C1Combo
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblInformacion = New System.Windows.Forms.Label
        Me.pnlSeleccionarProveedores = New System.Windows.Forms.Panel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.grdSeleccionaProveedores = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.btnProveedoresCancelar = New Janus.Windows.EditControls.UIButton
        Me.btnProveedoresAceptar = New Janus.Windows.EditControls.UIButton
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdInformacionProducto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdDetallePedido, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.cboProveedores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSeleccionarProveedores.SuspendLayout()
        CType(Me.grdSeleccionaProveedores, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.txtConsulta.Location = New System.Drawing.Point(0, 459)
        Me.txtConsulta.Size = New System.Drawing.Size(880, 25)
        Me.txtConsulta.TabIndex = 0
        Me.txtConsulta.Visible = True
        '
        'grdInformacionProducto
        '
        Me.grdInformacionProducto.AllowAddNew = True
        Me.grdInformacionProducto.AllowColMove = False
        Me.grdInformacionProducto.AllowColSelect = False
        Me.grdInformacionProducto.AllowDelete = True
        Me.grdInformacionProducto.AllowFilter = False
        Me.grdInformacionProducto.AllowRowSelect = False
        Me.grdInformacionProducto.AllowSort = False
        Me.grdInformacionProducto.AlternatingRows = True
        Me.grdInformacionProducto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdInformacionProducto.CaptionHeight = 22
        Me.grdInformacionProducto.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdInformacionProducto.EmptyRows = True
        Me.grdInformacionProducto.ExtendRightColumn = True
        Me.grdInformacionProducto.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdInformacionProducto.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdInformacionProducto.Images.Add(CType(resources.GetObject("grdInformacionProducto.Images"), System.Drawing.Image))
        Me.grdInformacionProducto.Images.Add(CType(resources.GetObject("grdInformacionProducto.Images1"), System.Drawing.Image))
        Me.grdInformacionProducto.Images.Add(CType(resources.GetObject("grdInformacionProducto.Images2"), System.Drawing.Image))
        Me.grdInformacionProducto.Images.Add(My.Resources.Resources.PHEBannerEncabezadoGrid)
        Me.grdInformacionProducto.Images.Add(CType(resources.GetObject("grdInformacionProducto.Images3"), System.Drawing.Image))
        Me.grdInformacionProducto.LinesPerRow = 2
        Me.grdInformacionProducto.Location = New System.Drawing.Point(1, 488)
        Me.grdInformacionProducto.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.DottedCellBorder
        Me.grdInformacionProducto.Name = "grdInformacionProducto"
        Me.grdInformacionProducto.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdInformacionProducto.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdInformacionProducto.PreviewInfo.ZoomFactor = 75
        Me.grdInformacionProducto.PrintInfo.PageSettings = CType(resources.GetObject("grdInformacionProducto.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdInformacionProducto.RecordSelectors = False
        Me.grdInformacionProducto.RecordSelectorWidth = 17
        Me.grdInformacionProducto.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdInformacionProducto.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.[Single]
        Me.grdInformacionProducto.RowHeight = 20
        Me.grdInformacionProducto.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdInformacionProducto.Size = New System.Drawing.Size(252, 50)
        Me.grdInformacionProducto.TabIndex = 122
        Me.grdInformacionProducto.Text = "C1TrueDBGrid2"
        Me.grdInformacionProducto.PropBag = resources.GetString("grdInformacionProducto.PropBag")
        '
        'btnGuardarPrePedido
        '
        Me.btnGuardarPrePedido.BackColor = System.Drawing.Color.White
        Me.btnGuardarPrePedido.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnGuardarPrePedido.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnGuardarPrePedido.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnGuardarPrePedido.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGuardarPrePedido.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGuardarPrePedido.Image = My.Resources.Resources.save1
        Me.btnGuardarPrePedido.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnGuardarPrePedido.Location = New System.Drawing.Point(808, 503)
        Me.btnGuardarPrePedido.Name = "btnGuardarPrePedido"
        Me.btnGuardarPrePedido.Size = New System.Drawing.Size(60, 60)
        Me.btnGuardarPrePedido.TabIndex = 126
        Me.btnGuardarPrePedido.Text = "F12"
        Me.btnGuardarPrePedido.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo4.ToolTipText = "Guardar"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnGuardarPrePedido, UltraToolTipInfo4)
        Me.btnGuardarPrePedido.UseVisualStyleBackColor = False
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        '
        'btnGenerarPedido
        '
        Me.btnGenerarPedido.BackColor = System.Drawing.Color.White
        Me.btnGenerarPedido.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnGenerarPedido.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnGenerarPedido.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnGenerarPedido.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGenerarPedido.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGenerarPedido.Image = My.Resources.Resources.kontact_todo
        Me.btnGenerarPedido.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnGenerarPedido.Location = New System.Drawing.Point(747, 503)
        Me.btnGenerarPedido.Name = "btnGenerarPedido"
        Me.btnGenerarPedido.Size = New System.Drawing.Size(60, 60)
        Me.btnGenerarPedido.TabIndex = 170
        Me.btnGenerarPedido.Text = "F8"
        Me.btnGenerarPedido.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo1.ToolTipText = "Generar Pedido"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnGenerarPedido, UltraToolTipInfo1)
        Me.btnGenerarPedido.UseVisualStyleBackColor = False
        '
        'btnCantidadSugerida
        '
        Me.btnCantidadSugerida.BackColor = System.Drawing.Color.White
        Me.btnCantidadSugerida.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnCantidadSugerida.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnCantidadSugerida.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnCantidadSugerida.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCantidadSugerida.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCantidadSugerida.Image = My.Resources.Resources.to_do_list_checked3
        Me.btnCantidadSugerida.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCantidadSugerida.Location = New System.Drawing.Point(686, 503)
        Me.btnCantidadSugerida.Name = "btnCantidadSugerida"
        Me.btnCantidadSugerida.Size = New System.Drawing.Size(60, 60)
        Me.btnCantidadSugerida.TabIndex = 171
        Me.btnCantidadSugerida.Text = "F7"
        Me.btnCantidadSugerida.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo2.ToolTipText = "Pedir sugerido"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnCantidadSugerida, UltraToolTipInfo2)
        Me.btnCantidadSugerida.UseVisualStyleBackColor = False
        '
        'btnTraerPedidoSugerido
        '
        Me.btnTraerPedidoSugerido.BackColor = System.Drawing.Color.White
        Me.btnTraerPedidoSugerido.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnTraerPedidoSugerido.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnTraerPedidoSugerido.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnTraerPedidoSugerido.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTraerPedidoSugerido.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTraerPedidoSugerido.Image = My.Resources.Resources.emblem_library
        Me.btnTraerPedidoSugerido.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnTraerPedidoSugerido.Location = New System.Drawing.Point(625, 503)
        Me.btnTraerPedidoSugerido.Name = "btnTraerPedidoSugerido"
        Me.btnTraerPedidoSugerido.Size = New System.Drawing.Size(60, 60)
        Me.btnTraerPedidoSugerido.TabIndex = 173
        Me.btnTraerPedidoSugerido.Text = "F6"
        Me.btnTraerPedidoSugerido.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo3.ToolTipText = "Traer Pedido Sugerido"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnTraerPedidoSugerido, UltraToolTipInfo3)
        Me.btnTraerPedidoSugerido.UseVisualStyleBackColor = False
        '
        'grdDetallePedido
        '
        Me.grdDetallePedido.AllowAddNew = True
        Me.grdDetallePedido.AllowColSelect = False
        Me.grdDetallePedido.AllowDelete = True
        Me.grdDetallePedido.AllowFilter = False
        Me.grdDetallePedido.AllowRowSelect = False
        Me.grdDetallePedido.AllowSort = False
        Me.grdDetallePedido.AlternatingRows = True
        Me.grdDetallePedido.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdDetallePedido.CaptionHeight = 22
        Me.grdDetallePedido.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdDetallePedido.EmptyRows = True
        Me.grdDetallePedido.ExtendRightColumn = True
        Me.grdDetallePedido.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdDetallePedido.Images.Add(CType(resources.GetObject("grdDetallePedido.Images"), System.Drawing.Image))
        Me.grdDetallePedido.Images.Add(CType(resources.GetObject("grdDetallePedido.Images1"), System.Drawing.Image))
        Me.grdDetallePedido.Images.Add(CType(resources.GetObject("grdDetallePedido.Images2"), System.Drawing.Image))
        Me.grdDetallePedido.Images.Add(CType(resources.GetObject("grdDetallePedido.Images3"), System.Drawing.Image))
        Me.grdDetallePedido.Images.Add(CType(resources.GetObject("grdDetallePedido.Images4"), System.Drawing.Image))
        Me.grdDetallePedido.Images.Add(CType(resources.GetObject("grdDetallePedido.Images5"), System.Drawing.Image))
        Me.grdDetallePedido.Images.Add(CType(resources.GetObject("grdDetallePedido.Images6"), System.Drawing.Image))
        Me.grdDetallePedido.LinesPerRow = 2
        Me.grdDetallePedido.Location = New System.Drawing.Point(0, 38)
        Me.grdDetallePedido.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdDetallePedido.Name = "grdDetallePedido"
        Me.grdDetallePedido.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdDetallePedido.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdDetallePedido.PreviewInfo.ZoomFactor = 75
        Me.grdDetallePedido.PrintInfo.PageSettings = CType(resources.GetObject("grdDetallePedido.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdDetallePedido.RecordSelectors = False
        Me.grdDetallePedido.RecordSelectorWidth = 17
        Me.grdDetallePedido.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdDetallePedido.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.[Single]
        Me.grdDetallePedido.RowHeight = 23
        Me.grdDetallePedido.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdDetallePedido.Size = New System.Drawing.Size(880, 420)
        Me.grdDetallePedido.TabIndex = 160
        Me.grdDetallePedido.Text = "C1TrueDBGrid1"
        Me.grdDetallePedido.PropBag = resources.GetString("grdDetallePedido.PropBag")
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmTodos, Me.tsmVacios})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(109, 48)
        '
        'tsmTodos
        '
        Me.tsmTodos.Name = "tsmTodos"
        Me.tsmTodos.Size = New System.Drawing.Size(108, 22)
        Me.tsmTodos.Text = "Todos"
        '
        'tsmVacios
        '
        Me.tsmVacios.Name = "tsmVacios"
        Me.tsmVacios.Size = New System.Drawing.Size(108, 22)
        Me.tsmVacios.Text = "Vacios"
        '
        'cboProveedores
        '
        Me.cboProveedores.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cboProveedores.Caption = ""
        Me.cboProveedores.CaptionHeight = 17
        Me.cboProveedores.CaptionStyle = cboProveedores_Props
        Me.cboProveedores.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboProveedores.ColumnCaptionHeight = 17
        Me.cboProveedores.ColumnFooterHeight = 17
        Me.cboProveedores.ContentHeight = 17
        Me.cboProveedores.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cboProveedores.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cboProveedores.EditorFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboProveedores.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cboProveedores.EditorHeight = 17
        Me.cboProveedores.EvenRowStyle = cboProveedores_EvenRowStyle
        Me.cboProveedores.FooterStyle = cboProveedores_FooterStyle
        Me.cboProveedores.GapHeight = 2
        Me.cboProveedores.HeadingStyle = cboProveedores_HeadingStyle
        Me.cboProveedores.HighLightRowStyle = cboProveedores_HighLightRowStyle
        Me.cboProveedores.Images.Add(CType(resources.GetObject("cboProveedores.Images"), System.Drawing.Image))
        Me.cboProveedores.ItemHeight = 15
        Me.cboProveedores.Location = New System.Drawing.Point(467, 84)
        Me.cboProveedores.MatchEntryTimeout = CType(2000, Long)
        Me.cboProveedores.MaxDropDownItems = CType(5, Short)
        Me.cboProveedores.MaxLength = 32767
        Me.cboProveedores.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cboProveedores.Name = "cboProveedores"
        Me.cboProveedores.OddRowStyle = cboProveedores_OddRowStyle
        Me.cboProveedores.PartialRightColumn = False
        Me.cboProveedores.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.cboProveedores.RowDivider.Style = C1.Win.C1List.LineStyleEnum.[Single]
        Me.cboProveedores.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cboProveedores.SelectedStyle = cboProveedores_SelectedStyle
        Me.cboProveedores.Size = New System.Drawing.Size(121, 23)
        Me.cboProveedores.Style = cboProveedores_Style
        Me.cboProveedores.TabIndex = 174
        Me.cboProveedores.PropBag = resources.GetString("cboProveedores.PropBag")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkRed
        Me.Label1.Location = New System.Drawing.Point(256, 489)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 13)
        Me.Label1.TabIndex = 175
        Me.Label1.Text = "F2 Repetir en todos"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkRed
        Me.Label2.Location = New System.Drawing.Point(256, 506)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 13)
        Me.Label2.TabIndex = 176
        Me.Label2.Text = "F3 Repetir en vacíos"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkRed
        Me.Label3.Location = New System.Drawing.Point(256, 524)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(171, 13)
        Me.Label3.TabIndex = 177
        Me.Label3.Text = "F4 Repetir en vacíos inmediatos"
        '
        'lblInformacion
        '
        Me.lblInformacion.BackColor = System.Drawing.Color.Transparent
        Me.lblInformacion.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInformacion.ForeColor = System.Drawing.Color.Maroon
        Me.lblInformacion.Location = New System.Drawing.Point(386, 489)
        Me.lblInformacion.Name = "lblInformacion"
        Me.lblInformacion.Size = New System.Drawing.Size(211, 50)
        Me.lblInformacion.TabIndex = 178
        Me.lblInformacion.Text = "Actualizando Óptimos  Espere ..."
        Me.lblInformacion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblInformacion.Visible = False
        '
        'pnlSeleccionarProveedores
        '
        Me.pnlSeleccionarProveedores.BackColor = System.Drawing.Color.White
        Me.pnlSeleccionarProveedores.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlSeleccionarProveedores.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSeleccionarProveedores.Controls.Add(Me.UltraLabel3)
        Me.pnlSeleccionarProveedores.Controls.Add(Me.grdSeleccionaProveedores)
        Me.pnlSeleccionarProveedores.Controls.Add(Me.btnProveedoresCancelar)
        Me.pnlSeleccionarProveedores.Controls.Add(Me.btnProveedoresAceptar)
        Me.pnlSeleccionarProveedores.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlSeleccionarProveedores.Location = New System.Drawing.Point(150, 90)
        Me.pnlSeleccionarProveedores.Name = "pnlSeleccionarProveedores"
        Me.pnlSeleccionarProveedores.Size = New System.Drawing.Size(559, 318)
        Me.pnlSeleccionarProveedores.TabIndex = 180
        Me.pnlSeleccionarProveedores.Visible = False
        '
        'UltraLabel3
        '
        Appearance1.ForeColor = System.Drawing.Color.White
        Appearance1.ImageBackground = My.Resources.Resources.PHEBannerEncabezadoGridTinto
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance1
        Me.UltraLabel3.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(1, 1)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(555, 27)
        Me.UltraLabel3.TabIndex = 150
        Me.UltraLabel3.Text = "Generar pedido de los proveedores..."
        '
        'grdSeleccionaProveedores
        '
        Me.grdSeleccionaProveedores.AllowAddNew = True
        Me.grdSeleccionaProveedores.AllowColMove = False
        Me.grdSeleccionaProveedores.AllowColSelect = False
        Me.grdSeleccionaProveedores.AllowFilter = False
        Me.grdSeleccionaProveedores.AllowRowSelect = False
        Me.grdSeleccionaProveedores.AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.None
        Me.grdSeleccionaProveedores.AllowSort = False
        Me.grdSeleccionaProveedores.AlternatingRows = True
        Me.grdSeleccionaProveedores.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdSeleccionaProveedores.CaptionHeight = 22
        Me.grdSeleccionaProveedores.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdSeleccionaProveedores.EmptyRows = True
        Me.grdSeleccionaProveedores.ExtendRightColumn = True
        Me.grdSeleccionaProveedores.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdSeleccionaProveedores.Images.Add(CType(resources.GetObject("grdSeleccionaProveedores.Images"), System.Drawing.Image))
        Me.grdSeleccionaProveedores.Images.Add(CType(resources.GetObject("grdSeleccionaProveedores.Images1"), System.Drawing.Image))
        Me.grdSeleccionaProveedores.Images.Add(CType(resources.GetObject("grdSeleccionaProveedores.Images2"), System.Drawing.Image))
        Me.grdSeleccionaProveedores.Images.Add(CType(resources.GetObject("grdSeleccionaProveedores.Images3"), System.Drawing.Image))
        Me.grdSeleccionaProveedores.Images.Add(CType(resources.GetObject("grdSeleccionaProveedores.Images4"), System.Drawing.Image))
        Me.grdSeleccionaProveedores.Images.Add(CType(resources.GetObject("grdSeleccionaProveedores.Images5"), System.Drawing.Image))
        Me.grdSeleccionaProveedores.Images.Add(CType(resources.GetObject("grdSeleccionaProveedores.Images6"), System.Drawing.Image))
        Me.grdSeleccionaProveedores.LinesPerRow = 2
        Me.grdSeleccionaProveedores.Location = New System.Drawing.Point(1, 28)
        Me.grdSeleccionaProveedores.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdSeleccionaProveedores.Name = "grdSeleccionaProveedores"
        Me.grdSeleccionaProveedores.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdSeleccionaProveedores.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdSeleccionaProveedores.PreviewInfo.ZoomFactor = 75
        Me.grdSeleccionaProveedores.PrintInfo.PageSettings = CType(resources.GetObject("grdSeleccionaProveedores.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdSeleccionaProveedores.RecordSelectors = False
        Me.grdSeleccionaProveedores.RecordSelectorWidth = 17
        Me.grdSeleccionaProveedores.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdSeleccionaProveedores.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.[Single]
        Me.grdSeleccionaProveedores.RowHeight = 24
        Me.grdSeleccionaProveedores.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdSeleccionaProveedores.Size = New System.Drawing.Size(555, 229)
        Me.grdSeleccionaProveedores.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.GridNavigation
        Me.grdSeleccionaProveedores.TabIndex = 173
        Me.grdSeleccionaProveedores.Text = "C1TrueDBGrid1"
        Me.grdSeleccionaProveedores.PropBag = resources.GetString("grdSeleccionaProveedores.PropBag")
        '
        'btnProveedoresCancelar
        '
        Me.btnProveedoresCancelar.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.btnProveedoresCancelar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnProveedoresCancelar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnProveedoresCancelar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnProveedoresCancelar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProveedoresCancelar.Image = My.Resources.Resources._1258767295_button_cancel
        Me.btnProveedoresCancelar.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnProveedoresCancelar.Location = New System.Drawing.Point(275, 273)
        Me.btnProveedoresCancelar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnProveedoresCancelar.Name = "btnProveedoresCancelar"
        Me.btnProveedoresCancelar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Blue
        Me.btnProveedoresCancelar.Size = New System.Drawing.Size(156, 32)
        Me.btnProveedoresCancelar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnProveedoresCancelar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnProveedoresCancelar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnProveedoresCancelar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnProveedoresCancelar.TabIndex = 147
        Me.btnProveedoresCancelar.Text = "Cancelar <Esc>"
        Me.btnProveedoresCancelar.UseThemes = False
        '
        'btnProveedoresAceptar
        '
        Me.btnProveedoresAceptar.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.btnProveedoresAceptar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnProveedoresAceptar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnProveedoresAceptar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnProveedoresAceptar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProveedoresAceptar.Image = My.Resources.Resources._1258767232_clean
        Me.btnProveedoresAceptar.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnProveedoresAceptar.Location = New System.Drawing.Point(118, 273)
        Me.btnProveedoresAceptar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnProveedoresAceptar.Name = "btnProveedoresAceptar"
        Me.btnProveedoresAceptar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Blue
        Me.btnProveedoresAceptar.Size = New System.Drawing.Size(156, 32)
        Me.btnProveedoresAceptar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnProveedoresAceptar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnProveedoresAceptar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnProveedoresAceptar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnProveedoresAceptar.TabIndex = 146
        Me.btnProveedoresAceptar.Text = "OK <F9>"
        Me.btnProveedoresAceptar.UseThemes = False
        '
        'comFrmPedidoSugerido
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.CerrarPantallaEsc = False
        Me.ClientSize = New System.Drawing.Size(880, 575)
        Me.Controls.Add(Me.pnlSeleccionarProveedores)
        Me.Controls.Add(Me.lblInformacion)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboProveedores)
        Me.Controls.Add(Me.btnTraerPedidoSugerido)
        Me.Controls.Add(Me.btnCantidadSugerida)
        Me.Controls.Add(Me.btnGenerarPedido)
        Me.Controls.Add(Me.btnGuardarPrePedido)
        Me.Controls.Add(Me.grdInformacionProducto)
        Me.Controls.Add(Me.grdDetallePedido)
        Me.Name = "comFrmPedidoSugerido"
        Me.Text = "Pedido"
        Me.Controls.SetChildIndex(Me.txtConsulta, 0)
        Me.Controls.SetChildIndex(Me.grdDetallePedido, 0)
        Me.Controls.SetChildIndex(Me.grdInformacionProducto, 0)
        Me.Controls.SetChildIndex(Me.btnGuardarPrePedido, 0)
        Me.Controls.SetChildIndex(Me.btnGenerarPedido, 0)
        Me.Controls.SetChildIndex(Me.btnCantidadSugerida, 0)
        Me.Controls.SetChildIndex(Me.lblEncabezadoForma, 0)
        Me.Controls.SetChildIndex(Me.btnCerrar, 0)
        Me.Controls.SetChildIndex(Me.grdConsultaRapida, 0)
        Me.Controls.SetChildIndex(Me.btnTraerPedidoSugerido, 0)
        Me.Controls.SetChildIndex(Me.cboProveedores, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.Label3, 0)
        Me.Controls.SetChildIndex(Me.lblInformacion, 0)
        Me.Controls.SetChildIndex(Me.pnlSeleccionarProveedores, 0)
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdInformacionProducto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdDetallePedido, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.cboProveedores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSeleccionarProveedores.ResumeLayout(False)
        CType(Me.grdSeleccionaProveedores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grdInformacionProducto As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents btnGuardarPrePedido As System.Windows.Forms.Button
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents grdDetallePedido As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents btnCantidadSugerida As System.Windows.Forms.Button
    Friend WithEvents btnGenerarPedido As System.Windows.Forms.Button
    Friend WithEvents btnTraerPedidoSugerido As System.Windows.Forms.Button
    Friend WithEvents cboProveedores As C1.Win.C1List.C1Combo
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmTodos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmVacios As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblInformacion As System.Windows.Forms.Label
    Friend WithEvents pnlSeleccionarProveedores As System.Windows.Forms.Panel
    Public WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grdSeleccionaProveedores As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents btnProveedoresCancelar As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnProveedoresAceptar As Janus.Windows.EditControls.UIButton
End Class
