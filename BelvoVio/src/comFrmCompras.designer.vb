Partial Class comFrmCompras
    Inherits cnfFrmBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(comFrmCompras))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Nuevo", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.Default)
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Guardar", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.Default)
        Dim UltraToolTipInfo3 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Nuevo", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.Default)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtDocumento = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblSubTotal = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblImporteOferta = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblImporteDescuento = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblPiezas = New System.Windows.Forms.Label
        Me.lblDescripcionProducto = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.btnNuevo = New System.Windows.Forms.Button
        Me.btnGuardar = New System.Windows.Forms.Button
        Me.tooltipCompras = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.Button1 = New System.Windows.Forms.Button
        Me.grdDetalleCompra = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.lblImporteTotal = New Infragistics.Win.Misc.UltraLabel
        Me.lblTotalPiezas = New Infragistics.Win.Misc.UltraLabel
        Me.txtNombreProveedor = New C1.Win.C1Input.C1TextBox
        Me.lblImporteIVA = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtFolioPedido = New C1.Win.C1Input.C1TextBox
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.grdProductosPrecios = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.pnlActualizarPrecioEspecial = New System.Windows.Forms.Panel
        Me.btnCancelar = New Janus.Windows.EditControls.UIButton
        Me.btnF9OK = New Janus.Windows.EditControls.UIButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblImporteBonificacionPorProductoNC = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblImporteBonificacionTotalNC = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.lblAplicaIVA = New System.Windows.Forms.Label
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDocumento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdDetalleCompra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombreProveedor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFolioPedido, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdProductosPrecios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlActualizarPrecioEspecial.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblEncabezadoForma
        '
        Me.lblEncabezadoForma.Text = "cnfFrmBase"
        '
        'btnCerrar
        '
        Me.btnCerrar.Location = New System.Drawing.Point(629, 0)
        '
        'txtConsulta
        '
        Me.txtConsulta.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConsulta.Location = New System.Drawing.Point(3, 358)
        Me.txtConsulta.Size = New System.Drawing.Size(877, 25)
        Me.txtConsulta.TabIndex = 4
        Me.txtConsulta.Visible = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 17)
        Me.Label1.TabIndex = 129
        Me.Label1.Text = "Documento"
        '
        'txtDocumento
        '
        Appearance1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextVAlignAsString = "Middle"
        Me.txtDocumento.Appearance = Appearance1
        Me.txtDocumento.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDocumento.Location = New System.Drawing.Point(86, 45)
        Me.txtDocumento.MaxLength = 12
        Me.txtDocumento.Name = "txtDocumento"
        Me.txtDocumento.Size = New System.Drawing.Size(175, 26)
        Me.txtDocumento.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(363, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 17)
        Me.Label2.TabIndex = 131
        Me.Label2.Text = "Pedido"
        '
        'lblSubTotal
        '
        Me.lblSubTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lblSubTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSubTotal.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubTotal.Location = New System.Drawing.Point(128, 420)
        Me.lblSubTotal.Name = "lblSubTotal"
        Me.lblSubTotal.Size = New System.Drawing.Size(171, 25)
        Me.lblSubTotal.TabIndex = 151
        Me.lblSubTotal.Text = "$ 0.00"
        Me.lblSubTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(63, 424)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 17)
        Me.Label4.TabIndex = 150
        Me.Label4.Text = "SubTotal"
        '
        'lblImporteOferta
        '
        Me.lblImporteOferta.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lblImporteOferta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblImporteOferta.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImporteOferta.Location = New System.Drawing.Point(128, 447)
        Me.lblImporteOferta.Name = "lblImporteOferta"
        Me.lblImporteOferta.Size = New System.Drawing.Size(171, 25)
        Me.lblImporteOferta.TabIndex = 153
        Me.lblImporteOferta.Text = "$ 0.00"
        Me.lblImporteOferta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(63, 451)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(45, 17)
        Me.Label6.TabIndex = 152
        Me.Label6.Text = "Oferta"
        '
        'lblImporteDescuento
        '
        Me.lblImporteDescuento.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lblImporteDescuento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblImporteDescuento.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImporteDescuento.Location = New System.Drawing.Point(128, 474)
        Me.lblImporteDescuento.Name = "lblImporteDescuento"
        Me.lblImporteDescuento.Size = New System.Drawing.Size(171, 25)
        Me.lblImporteDescuento.TabIndex = 155
        Me.lblImporteDescuento.Text = "$ 0.00"
        Me.lblImporteDescuento.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(63, 478)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(51, 17)
        Me.Label8.TabIndex = 154
        Me.Label8.Text = "Descto."
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(678, 394)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(39, 17)
        Me.Label10.TabIndex = 156
        Me.Label10.Text = "Total"
        '
        'lblPiezas
        '
        Me.lblPiezas.AutoSize = True
        Me.lblPiezas.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPiezas.Location = New System.Drawing.Point(678, 430)
        Me.lblPiezas.Name = "lblPiezas"
        Me.lblPiezas.Size = New System.Drawing.Size(81, 17)
        Me.lblPiezas.TabIndex = 158
        Me.lblPiezas.Text = "Total Piezas"
        '
        'lblDescripcionProducto
        '
        Me.lblDescripcionProducto.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lblDescripcionProducto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDescripcionProducto.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescripcionProducto.Location = New System.Drawing.Point(62, 385)
        Me.lblDescripcionProducto.Name = "lblDescripcionProducto"
        Me.lblDescripcionProducto.Size = New System.Drawing.Size(483, 25)
        Me.lblDescripcionProducto.TabIndex = 161
        Me.lblDescripcionProducto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(0, 389)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(61, 17)
        Me.Label14.TabIndex = 160
        Me.Label14.Text = "Producto"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(7, 82)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(69, 17)
        Me.Label16.TabIndex = 162
        Me.Label16.Text = "Proveedor"
        '
        'btnNuevo
        '
        Me.btnNuevo.BackColor = System.Drawing.Color.White
        Me.btnNuevo.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnNuevo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnNuevo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnNuevo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNuevo.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuevo.Image = Global.BelvoVio.My.Resources.Resources.blankpage1
        Me.btnNuevo.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnNuevo.Location = New System.Drawing.Point(747, 501)
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(60, 60)
        Me.btnNuevo.TabIndex = 5
        Me.btnNuevo.Text = "F2"
        Me.btnNuevo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo1.ToolTipText = "Nuevo"
        Me.tooltipCompras.SetUltraToolTip(Me.btnNuevo, UltraToolTipInfo1)
        Me.btnNuevo.UseVisualStyleBackColor = False
        '
        'btnGuardar
        '
        Me.btnGuardar.BackColor = System.Drawing.Color.White
        Me.btnGuardar.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnGuardar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnGuardar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGuardar.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGuardar.Image = Global.BelvoVio.My.Resources.Resources.save1
        Me.btnGuardar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnGuardar.Location = New System.Drawing.Point(808, 501)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(60, 60)
        Me.btnGuardar.TabIndex = 6
        Me.btnGuardar.Text = "F12"
        Me.btnGuardar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo2.ToolTipText = "Guardar"
        Me.tooltipCompras.SetUltraToolTip(Me.btnGuardar, UltraToolTipInfo2)
        Me.btnGuardar.UseVisualStyleBackColor = False
        '
        'tooltipCompras
        '
        Me.tooltipCompras.ContainingControl = Me
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = Global.BelvoVio.My.Resources.Resources.impresora11
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.Location = New System.Drawing.Point(686, 501)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(60, 60)
        Me.Button1.TabIndex = 175
        Me.Button1.Text = "F5"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo3.ToolTipText = "Nuevo"
        Me.tooltipCompras.SetUltraToolTip(Me.Button1, UltraToolTipInfo3)
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'grdDetalleCompra
        '
        Me.grdDetalleCompra.AllowAddNew = True
        Me.grdDetalleCompra.AllowColMove = False
        Me.grdDetalleCompra.AllowColSelect = False
        Me.grdDetalleCompra.AllowDelete = True
        Me.grdDetalleCompra.AllowFilter = False
        Me.grdDetalleCompra.AllowRowSelect = False
        Me.grdDetalleCompra.AllowSort = False
        Me.grdDetalleCompra.AlternatingRows = True
        Me.grdDetalleCompra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdDetalleCompra.CaptionHeight = 22
        Me.grdDetalleCompra.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdDetalleCompra.EmptyRows = True
        Me.grdDetalleCompra.ExtendRightColumn = True
        Me.grdDetalleCompra.FetchRowStyles = True
        Me.grdDetalleCompra.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdDetalleCompra.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdDetalleCompra.Images.Add(CType(resources.GetObject("grdDetalleCompra.Images"), System.Drawing.Image))
        Me.grdDetalleCompra.Images.Add(CType(resources.GetObject("grdDetalleCompra.Images1"), System.Drawing.Image))
        Me.grdDetalleCompra.Images.Add(CType(resources.GetObject("grdDetalleCompra.Images2"), System.Drawing.Image))
        Me.grdDetalleCompra.Images.Add(CType(resources.GetObject("grdDetalleCompra.Images3"), System.Drawing.Image))
        Me.grdDetalleCompra.Images.Add(CType(resources.GetObject("grdDetalleCompra.Images4"), System.Drawing.Image))
        Me.grdDetalleCompra.Images.Add(CType(resources.GetObject("grdDetalleCompra.Images5"), System.Drawing.Image))
        Me.grdDetalleCompra.Images.Add(CType(resources.GetObject("grdDetalleCompra.Images6"), System.Drawing.Image))
        Me.grdDetalleCompra.LinesPerRow = 2
        Me.grdDetalleCompra.Location = New System.Drawing.Point(3, 109)
        Me.grdDetalleCompra.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdDetalleCompra.Name = "grdDetalleCompra"
        Me.grdDetalleCompra.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdDetalleCompra.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdDetalleCompra.PreviewInfo.ZoomFactor = 75
        Me.grdDetalleCompra.PrintInfo.PageSettings = CType(resources.GetObject("grdDetalleCompra.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdDetalleCompra.RecordSelectors = False
        Me.grdDetalleCompra.RecordSelectorWidth = 17
        Me.grdDetalleCompra.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdDetalleCompra.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdDetalleCompra.RowHeight = 24
        Me.grdDetalleCompra.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdDetalleCompra.Size = New System.Drawing.Size(877, 248)
        Me.grdDetalleCompra.TabIndex = 3
        Me.grdDetalleCompra.Text = "C1TrueDBGrid1"
        Me.grdDetalleCompra.PropBag = resources.GetString("grdDetalleCompra.PropBag")
        '
        'lblImporteTotal
        '
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(254, Byte), Integer))
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblImporteTotal.Appearance = Appearance2
        Me.lblImporteTotal.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblImporteTotal.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImporteTotal.Location = New System.Drawing.Point(736, 388)
        Me.lblImporteTotal.Name = "lblImporteTotal"
        Me.lblImporteTotal.Size = New System.Drawing.Size(133, 25)
        Me.lblImporteTotal.TabIndex = 169
        Me.lblImporteTotal.Text = "$ 100.00"
        '
        'lblTotalPiezas
        '
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(254, Byte), Integer))
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblTotalPiezas.Appearance = Appearance3
        Me.lblTotalPiezas.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblTotalPiezas.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalPiezas.Location = New System.Drawing.Point(767, 426)
        Me.lblTotalPiezas.Name = "lblTotalPiezas"
        Me.lblTotalPiezas.Size = New System.Drawing.Size(102, 25)
        Me.lblTotalPiezas.TabIndex = 170
        Me.lblTotalPiezas.Text = "2"
        '
        'txtNombreProveedor
        '
        Me.txtNombreProveedor.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombreProveedor.Location = New System.Drawing.Point(86, 80)
        Me.txtNombreProveedor.MaxLength = 100
        Me.txtNombreProveedor.Name = "txtNombreProveedor"
        Me.txtNombreProveedor.Size = New System.Drawing.Size(488, 25)
        Me.txtNombreProveedor.TabIndex = 2
        Me.txtNombreProveedor.Tag = Nothing
        '
        'lblImporteIVA
        '
        Me.lblImporteIVA.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lblImporteIVA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblImporteIVA.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImporteIVA.Location = New System.Drawing.Point(128, 501)
        Me.lblImporteIVA.Name = "lblImporteIVA"
        Me.lblImporteIVA.Size = New System.Drawing.Size(171, 25)
        Me.lblImporteIVA.TabIndex = 173
        Me.lblImporteIVA.Text = "$ 0.00"
        Me.lblImporteIVA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(63, 505)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(36, 17)
        Me.Label11.TabIndex = 172
        Me.Label11.Text = "I.V.A."
        '
        'txtFolioPedido
        '
        Me.txtFolioPedido.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFolioPedido.Location = New System.Drawing.Point(418, 46)
        Me.txtFolioPedido.MaxLength = 10
        Me.txtFolioPedido.Name = "txtFolioPedido"
        Me.txtFolioPedido.Size = New System.Drawing.Size(156, 25)
        Me.txtFolioPedido.TabIndex = 1
        Me.txtFolioPedido.Tag = Nothing
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'grdProductosPrecios
        '
        Me.grdProductosPrecios.AllowAddNew = True
        Me.grdProductosPrecios.AllowColMove = False
        Me.grdProductosPrecios.AllowColSelect = False
        Me.grdProductosPrecios.AllowDelete = True
        Me.grdProductosPrecios.AllowFilter = False
        Me.grdProductosPrecios.AllowRowSelect = False
        Me.grdProductosPrecios.AllowSort = False
        Me.grdProductosPrecios.AlternatingRows = True
        Me.grdProductosPrecios.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdProductosPrecios.CaptionHeight = 22
        Me.grdProductosPrecios.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdProductosPrecios.EmptyRows = True
        Me.grdProductosPrecios.ExtendRightColumn = True
        Me.grdProductosPrecios.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdProductosPrecios.Images.Add(CType(resources.GetObject("grdProductosPrecios.Images"), System.Drawing.Image))
        Me.grdProductosPrecios.Images.Add(CType(resources.GetObject("grdProductosPrecios.Images1"), System.Drawing.Image))
        Me.grdProductosPrecios.Images.Add(CType(resources.GetObject("grdProductosPrecios.Images2"), System.Drawing.Image))
        Me.grdProductosPrecios.Images.Add(CType(resources.GetObject("grdProductosPrecios.Images3"), System.Drawing.Image))
        Me.grdProductosPrecios.Images.Add(CType(resources.GetObject("grdProductosPrecios.Images4"), System.Drawing.Image))
        Me.grdProductosPrecios.Images.Add(CType(resources.GetObject("grdProductosPrecios.Images5"), System.Drawing.Image))
        Me.grdProductosPrecios.Images.Add(CType(resources.GetObject("grdProductosPrecios.Images6"), System.Drawing.Image))
        Me.grdProductosPrecios.LinesPerRow = 2
        Me.grdProductosPrecios.Location = New System.Drawing.Point(2, 4)
        Me.grdProductosPrecios.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdProductosPrecios.Name = "grdProductosPrecios"
        Me.grdProductosPrecios.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdProductosPrecios.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdProductosPrecios.PreviewInfo.ZoomFactor = 75
        Me.grdProductosPrecios.PrintInfo.PageSettings = CType(resources.GetObject("grdProductosPrecios.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdProductosPrecios.RecordSelectors = False
        Me.grdProductosPrecios.RecordSelectorWidth = 17
        Me.grdProductosPrecios.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdProductosPrecios.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdProductosPrecios.RowHeight = 24
        Me.grdProductosPrecios.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdProductosPrecios.Size = New System.Drawing.Size(627, 224)
        Me.grdProductosPrecios.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.GridNavigation
        Me.grdProductosPrecios.TabIndex = 174
        Me.grdProductosPrecios.Text = "C1TrueDBGrid1"
        Me.grdProductosPrecios.PropBag = resources.GetString("grdProductosPrecios.PropBag")
        '
        'pnlActualizarPrecioEspecial
        '
        Me.pnlActualizarPrecioEspecial.BackColor = System.Drawing.Color.White
        Me.pnlActualizarPrecioEspecial.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlActualizarPrecioEspecial.Controls.Add(Me.btnCancelar)
        Me.pnlActualizarPrecioEspecial.Controls.Add(Me.btnF9OK)
        Me.pnlActualizarPrecioEspecial.Controls.Add(Me.grdProductosPrecios)
        Me.pnlActualizarPrecioEspecial.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlActualizarPrecioEspecial.Location = New System.Drawing.Point(180, 96)
        Me.pnlActualizarPrecioEspecial.Name = "pnlActualizarPrecioEspecial"
        Me.pnlActualizarPrecioEspecial.Size = New System.Drawing.Size(632, 285)
        Me.pnlActualizarPrecioEspecial.TabIndex = 176
        Me.pnlActualizarPrecioEspecial.Visible = False
        '
        'btnCancelar
        '
        Me.btnCancelar.ActiveFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCancelar.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.btnCancelar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnCancelar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnCancelar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = Global.BelvoVio.My.Resources.Resources._1258767295_button_cancel
        Me.btnCancelar.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnCancelar.Location = New System.Drawing.Point(312, 238)
        Me.btnCancelar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Blue
        Me.btnCancelar.Size = New System.Drawing.Size(159, 39)
        Me.btnCancelar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCancelar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCancelar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCancelar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCancelar.TabIndex = 176
        Me.btnCancelar.Text = "Cancelar <Esc>"
        Me.btnCancelar.UseThemes = False
        '
        'btnF9OK
        '
        Me.btnF9OK.ActiveFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnF9OK.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.btnF9OK.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnF9OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnF9OK.FlatBorderColor = System.Drawing.Color.Black
        Me.btnF9OK.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnF9OK.Image = Global.BelvoVio.My.Resources.Resources._1258767232_clean
        Me.btnF9OK.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnF9OK.Location = New System.Drawing.Point(152, 238)
        Me.btnF9OK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnF9OK.Name = "btnF9OK"
        Me.btnF9OK.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Blue
        Me.btnF9OK.Size = New System.Drawing.Size(159, 39)
        Me.btnF9OK.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnF9OK.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnF9OK.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnF9OK.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnF9OK.TabIndex = 175
        Me.btnF9OK.Text = "OK <F9>"
        Me.btnF9OK.UseThemes = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(316, 500)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(113, 41)
        Me.Label3.TabIndex = 177
        Me.Label3.Text = "Bonificación Total Nota Crédito"
        '
        'lblImporteBonificacionPorProductoNC
        '
        Me.lblImporteBonificacionPorProductoNC.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lblImporteBonificacionPorProductoNC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblImporteBonificacionPorProductoNC.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImporteBonificacionPorProductoNC.Location = New System.Drawing.Point(420, 447)
        Me.lblImporteBonificacionPorProductoNC.Name = "lblImporteBonificacionPorProductoNC"
        Me.lblImporteBonificacionPorProductoNC.Size = New System.Drawing.Size(125, 25)
        Me.lblImporteBonificacionPorProductoNC.TabIndex = 178
        Me.lblImporteBonificacionPorProductoNC.Text = "$ 0.00"
        Me.lblImporteBonificacionPorProductoNC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(345, 421)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(189, 15)
        Me.Label7.TabIndex = 179
        Me.Label7.Text = "Productos con Bonificación en NC"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Blue
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Location = New System.Drawing.Point(319, 420)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(15, 15)
        Me.Label9.TabIndex = 180
        '
        'lblImporteBonificacionTotalNC
        '
        Me.lblImporteBonificacionTotalNC.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lblImporteBonificacionTotalNC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblImporteBonificacionTotalNC.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImporteBonificacionTotalNC.Location = New System.Drawing.Point(420, 501)
        Me.lblImporteBonificacionTotalNC.Name = "lblImporteBonificacionTotalNC"
        Me.lblImporteBonificacionTotalNC.Size = New System.Drawing.Size(125, 25)
        Me.lblImporteBonificacionTotalNC.TabIndex = 182
        Me.lblImporteBonificacionTotalNC.Text = "$ 0.00"
        Me.lblImporteBonificacionTotalNC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(316, 443)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(113, 32)
        Me.Label12.TabIndex = 181
        Me.Label12.Text = "Bonificación Unitaria Nota Crédito"
        '
        'lblAplicaIVA
        '
        Me.lblAplicaIVA.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lblAplicaIVA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAplicaIVA.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAplicaIVA.Location = New System.Drawing.Point(551, 385)
        Me.lblAplicaIVA.Name = "lblAplicaIVA"
        Me.lblAplicaIVA.Size = New System.Drawing.Size(116, 25)
        Me.lblAplicaIVA.TabIndex = 183
        Me.lblAplicaIVA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblAplicaIVA.Visible = False
        '
        'comFrmCompras
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.CerrarPantallaEsc = False
        Me.ClientSize = New System.Drawing.Size(880, 575)
        Me.Controls.Add(Me.lblAplicaIVA)
        Me.Controls.Add(Me.lblImporteBonificacionPorProductoNC)
        Me.Controls.Add(Me.lblImporteBonificacionTotalNC)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.pnlActualizarPrecioEspecial)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txtFolioPedido)
        Me.Controls.Add(Me.lblImporteIVA)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtNombreProveedor)
        Me.Controls.Add(Me.lblTotalPiezas)
        Me.Controls.Add(Me.lblImporteTotal)
        Me.Controls.Add(Me.grdDetalleCompra)
        Me.Controls.Add(Me.btnNuevo)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.lblDescripcionProducto)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.lblPiezas)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblImporteDescuento)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lblImporteOferta)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblSubTotal)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtDocumento)
        Me.Name = "comFrmCompras"
        Me.Text = ModCompras
        Me.Controls.SetChildIndex(Me.txtConsulta, 0)
        Me.Controls.SetChildIndex(Me.lblEncabezadoForma, 0)
        Me.Controls.SetChildIndex(Me.btnCerrar, 0)
        Me.Controls.SetChildIndex(Me.txtDocumento, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.Label4, 0)
        Me.Controls.SetChildIndex(Me.lblSubTotal, 0)
        Me.Controls.SetChildIndex(Me.Label6, 0)
        Me.Controls.SetChildIndex(Me.lblImporteOferta, 0)
        Me.Controls.SetChildIndex(Me.Label8, 0)
        Me.Controls.SetChildIndex(Me.lblImporteDescuento, 0)
        Me.Controls.SetChildIndex(Me.Label10, 0)
        Me.Controls.SetChildIndex(Me.lblPiezas, 0)
        Me.Controls.SetChildIndex(Me.Label14, 0)
        Me.Controls.SetChildIndex(Me.lblDescripcionProducto, 0)
        Me.Controls.SetChildIndex(Me.Label16, 0)
        Me.Controls.SetChildIndex(Me.btnGuardar, 0)
        Me.Controls.SetChildIndex(Me.btnNuevo, 0)
        Me.Controls.SetChildIndex(Me.grdDetalleCompra, 0)
        Me.Controls.SetChildIndex(Me.lblImporteTotal, 0)
        Me.Controls.SetChildIndex(Me.lblTotalPiezas, 0)
        Me.Controls.SetChildIndex(Me.grdConsultaRapida, 0)
        Me.Controls.SetChildIndex(Me.txtNombreProveedor, 0)
        Me.Controls.SetChildIndex(Me.Label11, 0)
        Me.Controls.SetChildIndex(Me.lblImporteIVA, 0)
        Me.Controls.SetChildIndex(Me.txtFolioPedido, 0)
        Me.Controls.SetChildIndex(Me.Button1, 0)
        Me.Controls.SetChildIndex(Me.pnlActualizarPrecioEspecial, 0)
        Me.Controls.SetChildIndex(Me.Label3, 0)
        Me.Controls.SetChildIndex(Me.Label7, 0)
        Me.Controls.SetChildIndex(Me.Label9, 0)
        Me.Controls.SetChildIndex(Me.Label12, 0)
        Me.Controls.SetChildIndex(Me.lblImporteBonificacionTotalNC, 0)
        Me.Controls.SetChildIndex(Me.lblImporteBonificacionPorProductoNC, 0)
        Me.Controls.SetChildIndex(Me.lblAplicaIVA, 0)
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDocumento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdDetalleCompra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombreProveedor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFolioPedido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdProductosPrecios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlActualizarPrecioEspecial.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
