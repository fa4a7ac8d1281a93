Partial Class cajFrmRegistroFacturas
    Inherits BelvoVio.cnfFrmBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cajFrmRegistroFacturas))
        Dim UltraToolTipInfo4 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Guardar", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Buscar Factura", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo9 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Buscar Ventas", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo8 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Suprimir Venta", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo11 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Nuevo", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo3 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Capturar Factura", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo10 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Capture el folio de venta o presione F3 para buscar", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Proporcione algún comentario para mostrar en la factura", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo6 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Cancelar Factura", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo5 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Reimprimir Factura", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo7 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Factura Global", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Me.pnlListadoVentas = New System.Windows.Forms.Panel()
        Me.txtCliente = New C1.Win.C1Input.C1TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.rb3Meses = New Janus.Windows.EditControls.UIRadioButton()
        Me.rbMes = New Janus.Windows.EditControls.UIRadioButton()
        Me.rbSemana = New Janus.Windows.EditControls.UIRadioButton()
        Me.grdDetalleVenta = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.grdListadoVentas = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.lblCliente = New System.Windows.Forms.Label()
        Me.btnGuardar = New System.Windows.Forms.Button()
        Me.btnBuscarFactura = New System.Windows.Forms.Button()
        Me.btnBuscar = New System.Windows.Forms.Button()
        Me.btnSupr = New System.Windows.Forms.Button()
        Me.btnNuevo = New System.Windows.Forms.Button()
        Me.btnFacturar = New System.Windows.Forms.Button()
        Me.txtFiltro = New C1.Win.C1Input.C1TextBox()
        Me.VentasListadoDS1 = New ModuloVentas.VentasListadoDS()
        Me.pnlFacturacionVentas = New System.Windows.Forms.Panel()
        Me.lblObservaciones = New System.Windows.Forms.Label()
        Me.txtObservaciones = New C1.Win.C1Input.C1TextBox()
        Me.txtMunicipioDelegacion = New C1.Win.C1Input.C1TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblEstatus = New System.Windows.Forms.Label()
        Me.lblEtiquetaEstatus = New System.Windows.Forms.Label()
        Me.lblFechaFactura = New System.Windows.Forms.Label()
        Me.lblEtiquetaFecha = New System.Windows.Forms.Label()
        Me.lblFolioFactura = New System.Windows.Forms.Label()
        Me.lblEtiquetaFolio = New System.Windows.Forms.Label()
        Me.grdTotales = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.txtNombreCliente = New C1.Win.C1Input.C1TextBox()
        Me.txtCodigoPostal = New C1.Win.C1Input.C1TextBox()
        Me.txtEstado = New C1.Win.C1Input.C1TextBox()
        Me.txtCiudad = New C1.Win.C1Input.C1TextBox()
        Me.txtColonia = New C1.Win.C1Input.C1TextBox()
        Me.txtDireccion = New C1.Win.C1Input.C1TextBox()
        Me.txtRFC = New C1.Win.C1Input.C1TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.grdVentasFacturacion = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pnlFacturaGlobal = New System.Windows.Forms.Panel()
        Me.dtpFacturaGlobal = New System.Windows.Forms.DateTimePicker()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.btnFacturaGlobalCancelar = New Janus.Windows.EditControls.UIButton()
        Me.btnFacturaGlobalAceptar = New Janus.Windows.EditControls.UIButton()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ttmFacturas = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.btnCancelarFactura = New System.Windows.Forms.Button()
        Me.btnImprimir = New System.Windows.Forms.Button()
        Me.btnFacturaGlobal = New System.Windows.Forms.Button()
        Me.pnlListadoFacturas = New System.Windows.Forms.Panel()
        Me.rdbFactura3Meses = New Janus.Windows.EditControls.UIRadioButton()
        Me.grdDetalleFactura = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.txtFiltroFactura = New C1.Win.C1Input.C1TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.rdbFacturaMes = New Janus.Windows.EditControls.UIRadioButton()
        Me.rdbFacturaSemana = New Janus.Windows.EditControls.UIRadioButton()
        Me.grdListadoFacturas = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlListadoVentas.SuspendLayout()
        CType(Me.txtCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdDetalleVenta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdListadoVentas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFiltro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VentasListadoDS1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFacturacionVentas.SuspendLayout()
        CType(Me.txtObservaciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMunicipioDelegacion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdTotales, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombreCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoPostal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEstado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCiudad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtColonia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDireccion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRFC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdVentasFacturacion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFacturaGlobal.SuspendLayout()
        Me.pnlListadoFacturas.SuspendLayout()
        CType(Me.grdDetalleFactura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFiltroFactura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdListadoFacturas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.txtConsulta.Location = New System.Drawing.Point(596, 505)
        '
        'pnlListadoVentas
        '
        Me.pnlListadoVentas.Controls.Add(Me.txtCliente)
        Me.pnlListadoVentas.Controls.Add(Me.Label3)
        Me.pnlListadoVentas.Controls.Add(Me.rb3Meses)
        Me.pnlListadoVentas.Controls.Add(Me.rbMes)
        Me.pnlListadoVentas.Controls.Add(Me.rbSemana)
        Me.pnlListadoVentas.Controls.Add(Me.grdDetalleVenta)
        Me.pnlListadoVentas.Controls.Add(Me.grdListadoVentas)
        Me.pnlListadoVentas.Controls.Add(Me.lblCliente)
        Me.pnlListadoVentas.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlListadoVentas.Location = New System.Drawing.Point(49, 48)
        Me.pnlListadoVentas.Name = "pnlListadoVentas"
        Me.pnlListadoVentas.Size = New System.Drawing.Size(870, 500)
        Me.pnlListadoVentas.TabIndex = 0
        '
        'txtCliente
        '
        Me.txtCliente.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCliente.Enabled = False
        Me.txtCliente.Location = New System.Drawing.Point(80, 47)
        Me.txtCliente.MaxLength = 100
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.Size = New System.Drawing.Size(778, 25)
        Me.txtCliente.TabIndex = 165
        Me.txtCliente.Tag = Nothing
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkRed
        Me.Label3.Location = New System.Drawing.Point(647, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(212, 13)
        Me.Label3.TabIndex = 164
        Me.Label3.Text = "< F5 > Para cambiar el filtro del periodo"
        '
        'rb3Meses
        '
        Me.rb3Meses.AutoSize = True
        Me.rb3Meses.Location = New System.Drawing.Point(604, 6)
        Me.rb3Meses.Name = "rb3Meses"
        Me.rb3Meses.Size = New System.Drawing.Size(156, 22)
        Me.rb3Meses.TabIndex = 162
        Me.rb3Meses.Text = "De los últimos 3 meses"
        '
        'rbMes
        '
        Me.rbMes.AutoSize = True
        Me.rbMes.Location = New System.Drawing.Point(342, 6)
        Me.rbMes.Name = "rbMes"
        Me.rbMes.Size = New System.Drawing.Size(68, 22)
        Me.rbMes.TabIndex = 161
        Me.rbMes.Text = "Del mes"
        '
        'rbSemana
        '
        Me.rbSemana.AutoSize = True
        Me.rbSemana.Location = New System.Drawing.Point(29, 6)
        Me.rbSemana.Name = "rbSemana"
        Me.rbSemana.Size = New System.Drawing.Size(100, 22)
        Me.rbSemana.TabIndex = 0
        Me.rbSemana.Text = "De la semana"
        '
        'grdDetalleVenta
        '
        Me.grdDetalleVenta.AllowAddNew = True
        Me.grdDetalleVenta.AllowColMove = False
        Me.grdDetalleVenta.AllowColSelect = False
        Me.grdDetalleVenta.AllowDelete = True
        Me.grdDetalleVenta.AllowFilter = False
        Me.grdDetalleVenta.AllowRowSelect = False
        Me.grdDetalleVenta.AllowSort = False
        Me.grdDetalleVenta.AlternatingRows = True
        Me.grdDetalleVenta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdDetalleVenta.CaptionHeight = 22
        Me.grdDetalleVenta.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdDetalleVenta.DataMember = "ListadoVentasCab.ListadoVentasCab_ListadoVentasDet"
        Me.grdDetalleVenta.EmptyRows = True
        Me.grdDetalleVenta.ExtendRightColumn = True
        Me.grdDetalleVenta.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdDetalleVenta.Images.Add(CType(resources.GetObject("grdDetalleVenta.Images"), System.Drawing.Image))
        Me.grdDetalleVenta.Images.Add(CType(resources.GetObject("grdDetalleVenta.Images1"), System.Drawing.Image))
        Me.grdDetalleVenta.Images.Add(CType(resources.GetObject("grdDetalleVenta.Images2"), System.Drawing.Image))
        Me.grdDetalleVenta.Images.Add(CType(resources.GetObject("grdDetalleVenta.Images3"), System.Drawing.Image))
        Me.grdDetalleVenta.Images.Add(CType(resources.GetObject("grdDetalleVenta.Images4"), System.Drawing.Image))
        Me.grdDetalleVenta.Images.Add(CType(resources.GetObject("grdDetalleVenta.Images5"), System.Drawing.Image))
        Me.grdDetalleVenta.Images.Add(CType(resources.GetObject("grdDetalleVenta.Images6"), System.Drawing.Image))
        Me.grdDetalleVenta.LinesPerRow = 2
        Me.grdDetalleVenta.Location = New System.Drawing.Point(15, 324)
        Me.grdDetalleVenta.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdDetalleVenta.Name = "grdDetalleVenta"
        Me.grdDetalleVenta.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdDetalleVenta.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdDetalleVenta.PreviewInfo.ZoomFactor = 75
        Me.grdDetalleVenta.PrintInfo.PageSettings = CType(resources.GetObject("grdDetalleVenta.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdDetalleVenta.RecordSelectors = False
        Me.grdDetalleVenta.RecordSelectorWidth = 17
        Me.grdDetalleVenta.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdDetalleVenta.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdDetalleVenta.RowHeight = 24
        Me.grdDetalleVenta.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdDetalleVenta.Size = New System.Drawing.Size(843, 117)
        Me.grdDetalleVenta.TabIndex = 159
        Me.grdDetalleVenta.Text = "C1TrueDBGrid1"
        Me.grdDetalleVenta.PropBag = resources.GetString("grdDetalleVenta.PropBag")
        '
        'grdListadoVentas
        '
        Me.grdListadoVentas.AllowColMove = False
        Me.grdListadoVentas.AllowColSelect = False
        Me.grdListadoVentas.AllowDelete = True
        Me.grdListadoVentas.AllowFilter = False
        Me.grdListadoVentas.AllowRowSelect = False
        Me.grdListadoVentas.AllowSort = False
        Me.grdListadoVentas.AlternatingRows = True
        Me.grdListadoVentas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdListadoVentas.CaptionHeight = 22
        Me.grdListadoVentas.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdListadoVentas.DataMember = "ListadoVentasCab"
        Me.grdListadoVentas.EmptyRows = True
        Me.grdListadoVentas.ExtendRightColumn = True
        Me.grdListadoVentas.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdListadoVentas.Images.Add(CType(resources.GetObject("grdListadoVentas.Images"), System.Drawing.Image))
        Me.grdListadoVentas.Images.Add(CType(resources.GetObject("grdListadoVentas.Images1"), System.Drawing.Image))
        Me.grdListadoVentas.Images.Add(CType(resources.GetObject("grdListadoVentas.Images2"), System.Drawing.Image))
        Me.grdListadoVentas.Images.Add(CType(resources.GetObject("grdListadoVentas.Images3"), System.Drawing.Image))
        Me.grdListadoVentas.Images.Add(CType(resources.GetObject("grdListadoVentas.Images4"), System.Drawing.Image))
        Me.grdListadoVentas.Images.Add(CType(resources.GetObject("grdListadoVentas.Images5"), System.Drawing.Image))
        Me.grdListadoVentas.Images.Add(CType(resources.GetObject("grdListadoVentas.Images6"), System.Drawing.Image))
        Me.grdListadoVentas.LinesPerRow = 2
        Me.grdListadoVentas.Location = New System.Drawing.Point(15, 80)
        Me.grdListadoVentas.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdListadoVentas.Name = "grdListadoVentas"
        Me.grdListadoVentas.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdListadoVentas.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdListadoVentas.PreviewInfo.ZoomFactor = 75
        Me.grdListadoVentas.PrintInfo.PageSettings = CType(resources.GetObject("grdListadoVentas.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdListadoVentas.RecordSelectors = False
        Me.grdListadoVentas.RecordSelectorWidth = 17
        Me.grdListadoVentas.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdListadoVentas.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdListadoVentas.RowHeight = 24
        Me.grdListadoVentas.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdListadoVentas.Size = New System.Drawing.Size(843, 243)
        Me.grdListadoVentas.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.GridNavigation
        Me.grdListadoVentas.TabIndex = 158
        Me.grdListadoVentas.Text = "C1TrueDBGrid1"
        Me.grdListadoVentas.PropBag = resources.GetString("grdListadoVentas.PropBag")
        '
        'lblCliente
        '
        Me.lblCliente.AutoSize = True
        Me.lblCliente.Location = New System.Drawing.Point(26, 51)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(47, 17)
        Me.lblCliente.TabIndex = 121
        Me.lblCliente.Text = "Cliente"
        '
        'btnGuardar
        '
        Me.btnGuardar.BackColor = System.Drawing.Color.White
        Me.btnGuardar.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnGuardar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnGuardar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGuardar.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGuardar.Image = My.Resources.Resources.save1
        Me.btnGuardar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnGuardar.Location = New System.Drawing.Point(812, 488)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(60, 60)
        Me.btnGuardar.TabIndex = 7
        Me.btnGuardar.Text = "F12"
        Me.btnGuardar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo4.ToolTipText = "Guardar"
        Me.ttmFacturas.SetUltraToolTip(Me.btnGuardar, UltraToolTipInfo4)
        Me.btnGuardar.UseVisualStyleBackColor = False
        '
        'btnBuscarFactura
        '
        Me.btnBuscarFactura.BackColor = System.Drawing.Color.White
        Me.btnBuscarFactura.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnBuscarFactura.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnBuscarFactura.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnBuscarFactura.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBuscarFactura.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarFactura.Image = My.Resources.Resources.pencil2
        Me.btnBuscarFactura.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnBuscarFactura.Location = New System.Drawing.Point(690, 488)
        Me.btnBuscarFactura.Name = "btnBuscarFactura"
        Me.btnBuscarFactura.Size = New System.Drawing.Size(60, 60)
        Me.btnBuscarFactura.TabIndex = 5
        Me.btnBuscarFactura.Text = "F4"
        Me.btnBuscarFactura.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo2.ToolTipText = "Buscar Factura"
        Me.ttmFacturas.SetUltraToolTip(Me.btnBuscarFactura, UltraToolTipInfo2)
        Me.btnBuscarFactura.UseVisualStyleBackColor = False
        '
        'btnBuscar
        '
        Me.btnBuscar.BackColor = System.Drawing.Color.White
        Me.btnBuscar.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnBuscar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnBuscar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnBuscar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBuscar.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscar.Image = My.Resources.Resources.lupa
        Me.btnBuscar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnBuscar.Location = New System.Drawing.Point(629, 488)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(60, 60)
        Me.btnBuscar.TabIndex = 4
        Me.btnBuscar.Text = "F3"
        Me.btnBuscar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo9.ToolTipText = "Buscar Ventas"
        Me.ttmFacturas.SetUltraToolTip(Me.btnBuscar, UltraToolTipInfo9)
        Me.btnBuscar.UseVisualStyleBackColor = False
        '
        'btnSupr
        '
        Me.btnSupr.BackColor = System.Drawing.Color.White
        Me.btnSupr.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnSupr.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnSupr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnSupr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSupr.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSupr.Image = My.Resources.Resources.editdelete
        Me.btnSupr.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSupr.Location = New System.Drawing.Point(507, 488)
        Me.btnSupr.Name = "btnSupr"
        Me.btnSupr.Size = New System.Drawing.Size(60, 60)
        Me.btnSupr.TabIndex = 2
        Me.btnSupr.Text = "Supr"
        Me.btnSupr.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo8.ToolTipText = "Suprimir Venta"
        Me.ttmFacturas.SetUltraToolTip(Me.btnSupr, UltraToolTipInfo8)
        Me.btnSupr.UseVisualStyleBackColor = False
        '
        'btnNuevo
        '
        Me.btnNuevo.BackColor = System.Drawing.Color.White
        Me.btnNuevo.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnNuevo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnNuevo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnNuevo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNuevo.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuevo.Image = My.Resources.Resources.blankpage1
        Me.btnNuevo.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnNuevo.Location = New System.Drawing.Point(568, 488)
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(60, 60)
        Me.btnNuevo.TabIndex = 3
        Me.btnNuevo.Text = "F2"
        Me.btnNuevo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo11.ToolTipText = "Nuevo"
        Me.ttmFacturas.SetUltraToolTip(Me.btnNuevo, UltraToolTipInfo11)
        Me.btnNuevo.UseVisualStyleBackColor = False
        '
        'btnFacturar
        '
        Me.btnFacturar.BackColor = System.Drawing.Color.White
        Me.btnFacturar.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnFacturar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnFacturar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnFacturar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFacturar.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFacturar.Image = My.Resources.Resources.to_do_list_checked3
        Me.btnFacturar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnFacturar.Location = New System.Drawing.Point(751, 488)
        Me.btnFacturar.Name = "btnFacturar"
        Me.btnFacturar.Size = New System.Drawing.Size(60, 60)
        Me.btnFacturar.TabIndex = 6
        Me.btnFacturar.Text = "F6"
        Me.btnFacturar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo3.ToolTipText = "Capturar Factura"
        Me.ttmFacturas.SetUltraToolTip(Me.btnFacturar, UltraToolTipInfo3)
        Me.btnFacturar.UseVisualStyleBackColor = False
        '
        'txtFiltro
        '
        Me.txtFiltro.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtFiltro.Location = New System.Drawing.Point(13, 370)
        Me.txtFiltro.MaxLength = 10
        Me.txtFiltro.Name = "txtFiltro"
        Me.txtFiltro.Size = New System.Drawing.Size(838, 25)
        Me.txtFiltro.TabIndex = 9
        Me.txtFiltro.Tag = Nothing
        Me.txtFiltro.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        UltraToolTipInfo10.ToolTipText = "Capture el folio de venta o presione F3 para buscar"
        Me.ttmFacturas.SetUltraToolTip(Me.txtFiltro, UltraToolTipInfo10)
        '
        'VentasListadoDS1
        '
        Me.VentasListadoDS1.DataSetName = "VentasListadoDS"
        Me.VentasListadoDS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'pnlFacturacionVentas
        '
        Me.pnlFacturacionVentas.Controls.Add(Me.lblObservaciones)
        Me.pnlFacturacionVentas.Controls.Add(Me.txtObservaciones)
        Me.pnlFacturacionVentas.Controls.Add(Me.txtMunicipioDelegacion)
        Me.pnlFacturacionVentas.Controls.Add(Me.Label8)
        Me.pnlFacturacionVentas.Controls.Add(Me.lblEstatus)
        Me.pnlFacturacionVentas.Controls.Add(Me.lblEtiquetaEstatus)
        Me.pnlFacturacionVentas.Controls.Add(Me.lblFechaFactura)
        Me.pnlFacturacionVentas.Controls.Add(Me.lblEtiquetaFecha)
        Me.pnlFacturacionVentas.Controls.Add(Me.lblFolioFactura)
        Me.pnlFacturacionVentas.Controls.Add(Me.lblEtiquetaFolio)
        Me.pnlFacturacionVentas.Controls.Add(Me.grdTotales)
        Me.pnlFacturacionVentas.Controls.Add(Me.txtNombreCliente)
        Me.pnlFacturacionVentas.Controls.Add(Me.txtFiltro)
        Me.pnlFacturacionVentas.Controls.Add(Me.txtCodigoPostal)
        Me.pnlFacturacionVentas.Controls.Add(Me.txtEstado)
        Me.pnlFacturacionVentas.Controls.Add(Me.txtCiudad)
        Me.pnlFacturacionVentas.Controls.Add(Me.txtColonia)
        Me.pnlFacturacionVentas.Controls.Add(Me.txtDireccion)
        Me.pnlFacturacionVentas.Controls.Add(Me.txtRFC)
        Me.pnlFacturacionVentas.Controls.Add(Me.Label7)
        Me.pnlFacturacionVentas.Controls.Add(Me.Label6)
        Me.pnlFacturacionVentas.Controls.Add(Me.Label5)
        Me.pnlFacturacionVentas.Controls.Add(Me.Label4)
        Me.pnlFacturacionVentas.Controls.Add(Me.Label1)
        Me.pnlFacturacionVentas.Controls.Add(Me.Label9)
        Me.pnlFacturacionVentas.Controls.Add(Me.grdVentasFacturacion)
        Me.pnlFacturacionVentas.Controls.Add(Me.Label2)
        Me.pnlFacturacionVentas.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlFacturacionVentas.Location = New System.Drawing.Point(7, 42)
        Me.pnlFacturacionVentas.Name = "pnlFacturacionVentas"
        Me.pnlFacturacionVentas.Size = New System.Drawing.Size(875, 440)
        Me.pnlFacturacionVentas.TabIndex = 0
        '
        'lblObservaciones
        '
        Me.lblObservaciones.AutoSize = True
        Me.lblObservaciones.Location = New System.Drawing.Point(13, 404)
        Me.lblObservaciones.Name = "lblObservaciones"
        Me.lblObservaciones.Size = New System.Drawing.Size(94, 17)
        Me.lblObservaciones.TabIndex = 182
        Me.lblObservaciones.Text = "Observaciones"
        '
        'txtObservaciones
        '
        Me.txtObservaciones.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtObservaciones.Location = New System.Drawing.Point(113, 401)
        Me.txtObservaciones.MaxLength = 100
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.Size = New System.Drawing.Size(738, 25)
        Me.txtObservaciones.TabIndex = 181
        Me.txtObservaciones.Tag = Nothing
        UltraToolTipInfo1.ToolTipText = "Proporcione algún comentario para mostrar en la factura"
        Me.ttmFacturas.SetUltraToolTip(Me.txtObservaciones, UltraToolTipInfo1)
        '
        'txtMunicipioDelegacion
        '
        Me.txtMunicipioDelegacion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMunicipioDelegacion.Location = New System.Drawing.Point(79, 157)
        Me.txtMunicipioDelegacion.MaxLength = 40
        Me.txtMunicipioDelegacion.Name = "txtMunicipioDelegacion"
        Me.txtMunicipioDelegacion.Size = New System.Drawing.Size(168, 25)
        Me.txtMunicipioDelegacion.TabIndex = 6
        Me.txtMunicipioDelegacion.Tag = Nothing
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 159)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 17)
        Me.Label8.TabIndex = 180
        Me.Label8.Text = "Mun./Del."
        '
        'lblEstatus
        '
        Me.lblEstatus.BackColor = System.Drawing.Color.White
        Me.lblEstatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblEstatus.Location = New System.Drawing.Point(734, 58)
        Me.lblEstatus.Name = "lblEstatus"
        Me.lblEstatus.Size = New System.Drawing.Size(117, 22)
        Me.lblEstatus.TabIndex = 178
        Me.lblEstatus.Text = "CANCELADA"
        Me.lblEstatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblEstatus.Visible = False
        '
        'lblEtiquetaEstatus
        '
        Me.lblEtiquetaEstatus.AutoSize = True
        Me.lblEtiquetaEstatus.Location = New System.Drawing.Point(687, 61)
        Me.lblEtiquetaEstatus.Name = "lblEtiquetaEstatus"
        Me.lblEtiquetaEstatus.Size = New System.Drawing.Size(49, 17)
        Me.lblEtiquetaEstatus.TabIndex = 177
        Me.lblEtiquetaEstatus.Text = "Estatus"
        Me.lblEtiquetaEstatus.Visible = False
        '
        'lblFechaFactura
        '
        Me.lblFechaFactura.BackColor = System.Drawing.Color.White
        Me.lblFechaFactura.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFechaFactura.Location = New System.Drawing.Point(734, 27)
        Me.lblFechaFactura.Name = "lblFechaFactura"
        Me.lblFechaFactura.Size = New System.Drawing.Size(117, 22)
        Me.lblFechaFactura.TabIndex = 176
        Me.lblFechaFactura.Text = "12/DIC/2010"
        Me.lblFechaFactura.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblFechaFactura.Visible = False
        '
        'lblEtiquetaFecha
        '
        Me.lblEtiquetaFecha.AutoSize = True
        Me.lblEtiquetaFecha.Location = New System.Drawing.Point(687, 30)
        Me.lblEtiquetaFecha.Name = "lblEtiquetaFecha"
        Me.lblEtiquetaFecha.Size = New System.Drawing.Size(41, 17)
        Me.lblEtiquetaFecha.TabIndex = 175
        Me.lblEtiquetaFecha.Text = "Fecha"
        Me.lblEtiquetaFecha.Visible = False
        '
        'lblFolioFactura
        '
        Me.lblFolioFactura.BackColor = System.Drawing.Color.White
        Me.lblFolioFactura.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblFolioFactura.Location = New System.Drawing.Point(494, 30)
        Me.lblFolioFactura.Name = "lblFolioFactura"
        Me.lblFolioFactura.Size = New System.Drawing.Size(135, 22)
        Me.lblFolioFactura.TabIndex = 174
        Me.lblFolioFactura.Text = "ASF-10101010"
        Me.lblFolioFactura.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblFolioFactura.Visible = False
        '
        'lblEtiquetaFolio
        '
        Me.lblEtiquetaFolio.AutoSize = True
        Me.lblEtiquetaFolio.Location = New System.Drawing.Point(452, 33)
        Me.lblEtiquetaFolio.Name = "lblEtiquetaFolio"
        Me.lblEtiquetaFolio.Size = New System.Drawing.Size(36, 17)
        Me.lblEtiquetaFolio.TabIndex = 173
        Me.lblEtiquetaFolio.Text = "Folio"
        Me.lblEtiquetaFolio.Visible = False
        '
        'grdTotales
        '
        Me.grdTotales.AllowAddNew = True
        Me.grdTotales.AllowColMove = False
        Me.grdTotales.AllowColSelect = False
        Me.grdTotales.AllowDelete = True
        Me.grdTotales.AllowFilter = False
        Me.grdTotales.AllowRowSelect = False
        Me.grdTotales.AllowSort = False
        Me.grdTotales.AlternatingRows = True
        Me.grdTotales.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdTotales.CaptionHeight = 22
        Me.grdTotales.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdTotales.DataView = C1.Win.C1TrueDBGrid.DataViewEnum.Inverted
        Me.grdTotales.EmptyRows = True
        Me.grdTotales.ExtendRightColumn = True
        Me.grdTotales.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdTotales.Images.Add(CType(resources.GetObject("grdTotales.Images"), System.Drawing.Image))
        Me.grdTotales.LinesPerRow = 2
        Me.grdTotales.Location = New System.Drawing.Point(678, 95)
        Me.grdTotales.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.DottedCellBorder
        Me.grdTotales.Name = "grdTotales"
        Me.grdTotales.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdTotales.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdTotales.PreviewInfo.ZoomFactor = 75
        Me.grdTotales.PrintInfo.PageSettings = CType(resources.GetObject("grdTotales.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdTotales.RecordSelectors = False
        Me.grdTotales.RecordSelectorWidth = 17
        Me.grdTotales.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdTotales.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdTotales.RowHeight = 24
        Me.grdTotales.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdTotales.Size = New System.Drawing.Size(173, 87)
        Me.grdTotales.TabIndex = 172
        Me.grdTotales.TabStop = False
        Me.grdTotales.Text = "C1TrueDBGrid1"
        Me.grdTotales.PropBag = resources.GetString("grdTotales.PropBag")
        '
        'txtNombreCliente
        '
        Me.txtNombreCliente.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNombreCliente.Location = New System.Drawing.Point(79, 61)
        Me.txtNombreCliente.MaxLength = 100
        Me.txtNombreCliente.Name = "txtNombreCliente"
        Me.txtNombreCliente.Size = New System.Drawing.Size(550, 25)
        Me.txtNombreCliente.TabIndex = 1
        Me.txtNombreCliente.Tag = Nothing
        '
        'txtCodigoPostal
        '
        Me.txtCodigoPostal.EditMask = "99999"
        Me.txtCodigoPostal.Location = New System.Drawing.Point(560, 126)
        Me.txtCodigoPostal.MaskInfo.ShowLiterals = C1.Win.C1Input.ShowLiteralsEnum.WaitForInput
        Me.txtCodigoPostal.MaxLength = 5
        Me.txtCodigoPostal.Name = "txtCodigoPostal"
        Me.txtCodigoPostal.Size = New System.Drawing.Size(69, 25)
        Me.txtCodigoPostal.TabIndex = 5
        Me.txtCodigoPostal.Tag = Nothing
        '
        'txtEstado
        '
        Me.txtEstado.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEstado.Location = New System.Drawing.Point(323, 157)
        Me.txtEstado.MaxLength = 40
        Me.txtEstado.Name = "txtEstado"
        Me.txtEstado.Size = New System.Drawing.Size(168, 25)
        Me.txtEstado.TabIndex = 7
        Me.txtEstado.Tag = Nothing
        '
        'txtCiudad
        '
        Me.txtCiudad.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCiudad.Location = New System.Drawing.Point(323, 126)
        Me.txtCiudad.MaxLength = 40
        Me.txtCiudad.Name = "txtCiudad"
        Me.txtCiudad.Size = New System.Drawing.Size(168, 25)
        Me.txtCiudad.TabIndex = 4
        Me.txtCiudad.Tag = Nothing
        '
        'txtColonia
        '
        Me.txtColonia.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtColonia.Location = New System.Drawing.Point(79, 126)
        Me.txtColonia.MaxLength = 40
        Me.txtColonia.Name = "txtColonia"
        Me.txtColonia.Size = New System.Drawing.Size(168, 25)
        Me.txtColonia.TabIndex = 3
        Me.txtColonia.Tag = Nothing
        '
        'txtDireccion
        '
        Me.txtDireccion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDireccion.Location = New System.Drawing.Point(79, 92)
        Me.txtDireccion.MaxLength = 80
        Me.txtDireccion.Name = "txtDireccion"
        Me.txtDireccion.Size = New System.Drawing.Size(550, 25)
        Me.txtDireccion.TabIndex = 2
        Me.txtDireccion.Tag = Nothing
        '
        'txtRFC
        '
        Me.txtRFC.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRFC.Location = New System.Drawing.Point(79, 30)
        Me.txtRFC.MaskInfo.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtRFC.MaxLength = 13
        Me.txtRFC.Name = "txtRFC"
        Me.txtRFC.Size = New System.Drawing.Size(168, 25)
        Me.txtRFC.TabIndex = 0
        Me.txtRFC.Tag = Nothing
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(512, 128)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(42, 20)
        Me.Label7.TabIndex = 171
        Me.Label7.Text = "C. P."
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(268, 162)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 17)
        Me.Label6.TabIndex = 170
        Me.Label6.Text = "Estado"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(268, 130)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 17)
        Me.Label5.TabIndex = 169
        Me.Label5.Text = "Ciudad"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 128)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 17)
        Me.Label4.TabIndex = 168
        Me.Label4.Text = "Colonia"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 17)
        Me.Label1.TabIndex = 167
        Me.Label1.Text = "Calle y No."
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 30)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(39, 17)
        Me.Label9.TabIndex = 166
        Me.Label9.Text = "R.F.C."
        '
        'grdVentasFacturacion
        '
        Me.grdVentasFacturacion.AllowColMove = False
        Me.grdVentasFacturacion.AllowColSelect = False
        Me.grdVentasFacturacion.AllowDelete = True
        Me.grdVentasFacturacion.AllowFilter = False
        Me.grdVentasFacturacion.AllowRowSelect = False
        Me.grdVentasFacturacion.AllowSort = False
        Me.grdVentasFacturacion.AlternatingRows = True
        Me.grdVentasFacturacion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdVentasFacturacion.CaptionHeight = 22
        Me.grdVentasFacturacion.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdVentasFacturacion.EmptyRows = True
        Me.grdVentasFacturacion.ExtendRightColumn = True
        Me.grdVentasFacturacion.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdVentasFacturacion.Images.Add(CType(resources.GetObject("grdVentasFacturacion.Images"), System.Drawing.Image))
        Me.grdVentasFacturacion.Images.Add(CType(resources.GetObject("grdVentasFacturacion.Images1"), System.Drawing.Image))
        Me.grdVentasFacturacion.Images.Add(CType(resources.GetObject("grdVentasFacturacion.Images2"), System.Drawing.Image))
        Me.grdVentasFacturacion.Images.Add(CType(resources.GetObject("grdVentasFacturacion.Images3"), System.Drawing.Image))
        Me.grdVentasFacturacion.Images.Add(CType(resources.GetObject("grdVentasFacturacion.Images4"), System.Drawing.Image))
        Me.grdVentasFacturacion.Images.Add(CType(resources.GetObject("grdVentasFacturacion.Images5"), System.Drawing.Image))
        Me.grdVentasFacturacion.Images.Add(CType(resources.GetObject("grdVentasFacturacion.Images6"), System.Drawing.Image))
        Me.grdVentasFacturacion.LinesPerRow = 2
        Me.grdVentasFacturacion.Location = New System.Drawing.Point(13, 199)
        Me.grdVentasFacturacion.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdVentasFacturacion.Name = "grdVentasFacturacion"
        Me.grdVentasFacturacion.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdVentasFacturacion.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdVentasFacturacion.PreviewInfo.ZoomFactor = 75
        Me.grdVentasFacturacion.PrintInfo.PageSettings = CType(resources.GetObject("grdVentasFacturacion.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdVentasFacturacion.RecordSelectors = False
        Me.grdVentasFacturacion.RecordSelectorWidth = 17
        Me.grdVentasFacturacion.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdVentasFacturacion.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdVentasFacturacion.RowHeight = 24
        Me.grdVentasFacturacion.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdVentasFacturacion.Size = New System.Drawing.Size(838, 165)
        Me.grdVentasFacturacion.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.GridNavigation
        Me.grdVentasFacturacion.TabIndex = 8
        Me.grdVentasFacturacion.TabStop = False
        Me.grdVentasFacturacion.Text = "C1TrueDBGrid1"
        Me.grdVentasFacturacion.PropBag = resources.GetString("grdVentasFacturacion.PropBag")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 67)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 17)
        Me.Label2.TabIndex = 121
        Me.Label2.Text = "Nombre"
        '
        'pnlFacturaGlobal
        '
        Me.pnlFacturaGlobal.BackColor = System.Drawing.Color.White
        Me.pnlFacturaGlobal.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlFacturaGlobal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlFacturaGlobal.Controls.Add(Me.dtpFacturaGlobal)
        Me.pnlFacturaGlobal.Controls.Add(Me.UltraLabel2)
        Me.pnlFacturaGlobal.Controls.Add(Me.btnFacturaGlobalCancelar)
        Me.pnlFacturaGlobal.Controls.Add(Me.btnFacturaGlobalAceptar)
        Me.pnlFacturaGlobal.Controls.Add(Me.UltraLabel1)
        Me.pnlFacturaGlobal.Location = New System.Drawing.Point(220, 207)
        Me.pnlFacturaGlobal.Name = "pnlFacturaGlobal"
        Me.pnlFacturaGlobal.Size = New System.Drawing.Size(448, 152)
        Me.pnlFacturaGlobal.TabIndex = 185
        '
        'dtpFacturaGlobal
        '
        Me.dtpFacturaGlobal.CustomFormat = "MMM/yyyy"
        Me.dtpFacturaGlobal.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFacturaGlobal.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFacturaGlobal.Location = New System.Drawing.Point(218, 56)
        Me.dtpFacturaGlobal.Name = "dtpFacturaGlobal"
        Me.dtpFacturaGlobal.Size = New System.Drawing.Size(197, 35)
        Me.dtpFacturaGlobal.TabIndex = 0
        '
        'UltraLabel2
        '
        Appearance1.ForeColor = System.Drawing.Color.White
        Appearance1.ImageBackground = My.Resources.Resources.PHEBannerEncabezadoGridTinto
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance1
        Me.UltraLabel2.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(1, 1)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(444, 27)
        Me.UltraLabel2.TabIndex = 0
        Me.UltraLabel2.Text = "Factura Global"
        '
        'btnFacturaGlobalCancelar
        '
        Me.btnFacturaGlobalCancelar.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.btnFacturaGlobalCancelar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnFacturaGlobalCancelar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnFacturaGlobalCancelar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnFacturaGlobalCancelar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFacturaGlobalCancelar.Image = My.Resources.Resources._1258767295_button_cancel
        Me.btnFacturaGlobalCancelar.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnFacturaGlobalCancelar.Location = New System.Drawing.Point(221, 108)
        Me.btnFacturaGlobalCancelar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnFacturaGlobalCancelar.Name = "btnFacturaGlobalCancelar"
        Me.btnFacturaGlobalCancelar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Blue
        Me.btnFacturaGlobalCancelar.Size = New System.Drawing.Size(156, 32)
        Me.btnFacturaGlobalCancelar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnFacturaGlobalCancelar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnFacturaGlobalCancelar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnFacturaGlobalCancelar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnFacturaGlobalCancelar.TabIndex = 2
        Me.btnFacturaGlobalCancelar.Text = "Cancelar <Esc>"
        Me.btnFacturaGlobalCancelar.UseThemes = False
        '
        'btnFacturaGlobalAceptar
        '
        Me.btnFacturaGlobalAceptar.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.btnFacturaGlobalAceptar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnFacturaGlobalAceptar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnFacturaGlobalAceptar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnFacturaGlobalAceptar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFacturaGlobalAceptar.Image = My.Resources.Resources._1258767232_clean
        Me.btnFacturaGlobalAceptar.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnFacturaGlobalAceptar.Location = New System.Drawing.Point(64, 108)
        Me.btnFacturaGlobalAceptar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnFacturaGlobalAceptar.Name = "btnFacturaGlobalAceptar"
        Me.btnFacturaGlobalAceptar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Blue
        Me.btnFacturaGlobalAceptar.Size = New System.Drawing.Size(156, 32)
        Me.btnFacturaGlobalAceptar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnFacturaGlobalAceptar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnFacturaGlobalAceptar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnFacturaGlobalAceptar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnFacturaGlobalAceptar.TabIndex = 1
        Me.btnFacturaGlobalAceptar.Text = "OK <F9>"
        Me.btnFacturaGlobalAceptar.UseThemes = False
        '
        'UltraLabel1
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel1.Appearance = Appearance2
        Me.UltraLabel1.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(31, 56)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(201, 26)
        Me.UltraLabel1.TabIndex = 1
        Me.UltraLabel1.Text = "Seleccione el mes"
        '
        'ttmFacturas
        '
        Me.ttmFacturas.ContainingControl = Me
        '
        'btnCancelarFactura
        '
        Me.btnCancelarFactura.BackColor = System.Drawing.Color.White
        Me.btnCancelarFactura.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnCancelarFactura.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnCancelarFactura.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnCancelarFactura.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancelarFactura.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelarFactura.Image = My.Resources.Resources.cancel
        Me.btnCancelarFactura.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancelarFactura.Location = New System.Drawing.Point(61, 488)
        Me.btnCancelarFactura.Name = "btnCancelarFactura"
        Me.btnCancelarFactura.Size = New System.Drawing.Size(60, 60)
        Me.btnCancelarFactura.TabIndex = 9
        Me.btnCancelarFactura.Text = "F8"
        Me.btnCancelarFactura.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo6.ToolTipText = "Cancelar Factura"
        Me.ttmFacturas.SetUltraToolTip(Me.btnCancelarFactura, UltraToolTipInfo6)
        Me.btnCancelarFactura.UseVisualStyleBackColor = False
        '
        'btnImprimir
        '
        Me.btnImprimir.BackColor = System.Drawing.Color.White
        Me.btnImprimir.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnImprimir.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnImprimir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnImprimir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnImprimir.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimir.Image = My.Resources.Resources.impresora11
        Me.btnImprimir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnImprimir.Location = New System.Drawing.Point(122, 488)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(60, 60)
        Me.btnImprimir.TabIndex = 10
        Me.btnImprimir.Text = "F9"
        Me.btnImprimir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo5.ToolTipText = "Reimprimir Factura"
        Me.ttmFacturas.SetUltraToolTip(Me.btnImprimir, UltraToolTipInfo5)
        Me.btnImprimir.UseVisualStyleBackColor = False
        '
        'btnFacturaGlobal
        '
        Me.btnFacturaGlobal.BackColor = System.Drawing.Color.White
        Me.btnFacturaGlobal.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnFacturaGlobal.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnFacturaGlobal.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnFacturaGlobal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFacturaGlobal.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFacturaGlobal.Image = My.Resources.Resources.emblem_library
        Me.btnFacturaGlobal.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnFacturaGlobal.Location = New System.Drawing.Point(0, 488)
        Me.btnFacturaGlobal.Name = "btnFacturaGlobal"
        Me.btnFacturaGlobal.Size = New System.Drawing.Size(60, 60)
        Me.btnFacturaGlobal.TabIndex = 8
        Me.btnFacturaGlobal.Text = "F7"
        Me.btnFacturaGlobal.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo7.ToolTipText = "Factura Global"
        Me.ttmFacturas.SetUltraToolTip(Me.btnFacturaGlobal, UltraToolTipInfo7)
        Me.btnFacturaGlobal.UseVisualStyleBackColor = False
        '
        'pnlListadoFacturas
        '
        Me.pnlListadoFacturas.Controls.Add(Me.rdbFactura3Meses)
        Me.pnlListadoFacturas.Controls.Add(Me.grdDetalleFactura)
        Me.pnlListadoFacturas.Controls.Add(Me.txtFiltroFactura)
        Me.pnlListadoFacturas.Controls.Add(Me.Label14)
        Me.pnlListadoFacturas.Controls.Add(Me.rdbFacturaMes)
        Me.pnlListadoFacturas.Controls.Add(Me.rdbFacturaSemana)
        Me.pnlListadoFacturas.Controls.Add(Me.grdListadoFacturas)
        Me.pnlListadoFacturas.Controls.Add(Me.Label15)
        Me.pnlListadoFacturas.Location = New System.Drawing.Point(48, 71)
        Me.pnlListadoFacturas.Name = "pnlListadoFacturas"
        Me.pnlListadoFacturas.Size = New System.Drawing.Size(870, 565)
        Me.pnlListadoFacturas.TabIndex = 166
        '
        'rdbFactura3Meses
        '
        Me.rdbFactura3Meses.AutoSize = True
        Me.rdbFactura3Meses.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbFactura3Meses.Location = New System.Drawing.Point(604, 6)
        Me.rdbFactura3Meses.Name = "rdbFactura3Meses"
        Me.rdbFactura3Meses.Size = New System.Drawing.Size(156, 22)
        Me.rdbFactura3Meses.TabIndex = 162
        Me.rdbFactura3Meses.Text = "De los últimos 3 meses"
        '
        'grdDetalleFactura
        '
        Me.grdDetalleFactura.AllowAddNew = True
        Me.grdDetalleFactura.AllowColMove = False
        Me.grdDetalleFactura.AllowColSelect = False
        Me.grdDetalleFactura.AllowDelete = True
        Me.grdDetalleFactura.AllowFilter = False
        Me.grdDetalleFactura.AllowRowSelect = False
        Me.grdDetalleFactura.AllowSort = False
        Me.grdDetalleFactura.AlternatingRows = True
        Me.grdDetalleFactura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdDetalleFactura.CaptionHeight = 22
        Me.grdDetalleFactura.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdDetalleFactura.EmptyRows = True
        Me.grdDetalleFactura.ExtendRightColumn = True
        Me.grdDetalleFactura.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdDetalleFactura.Images.Add(CType(resources.GetObject("grdDetalleFactura.Images"), System.Drawing.Image))
        Me.grdDetalleFactura.Images.Add(CType(resources.GetObject("grdDetalleFactura.Images1"), System.Drawing.Image))
        Me.grdDetalleFactura.Images.Add(CType(resources.GetObject("grdDetalleFactura.Images2"), System.Drawing.Image))
        Me.grdDetalleFactura.Images.Add(CType(resources.GetObject("grdDetalleFactura.Images3"), System.Drawing.Image))
        Me.grdDetalleFactura.Images.Add(CType(resources.GetObject("grdDetalleFactura.Images4"), System.Drawing.Image))
        Me.grdDetalleFactura.Images.Add(CType(resources.GetObject("grdDetalleFactura.Images5"), System.Drawing.Image))
        Me.grdDetalleFactura.Images.Add(CType(resources.GetObject("grdDetalleFactura.Images6"), System.Drawing.Image))
        Me.grdDetalleFactura.LinesPerRow = 2
        Me.grdDetalleFactura.Location = New System.Drawing.Point(15, 324)
        Me.grdDetalleFactura.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdDetalleFactura.Name = "grdDetalleFactura"
        Me.grdDetalleFactura.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdDetalleFactura.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdDetalleFactura.PreviewInfo.ZoomFactor = 75
        Me.grdDetalleFactura.PrintInfo.PageSettings = CType(resources.GetObject("grdDetalleFactura.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdDetalleFactura.RecordSelectors = False
        Me.grdDetalleFactura.RecordSelectorWidth = 17
        Me.grdDetalleFactura.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdDetalleFactura.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdDetalleFactura.RowHeight = 24
        Me.grdDetalleFactura.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdDetalleFactura.Size = New System.Drawing.Size(843, 117)
        Me.grdDetalleFactura.TabIndex = 166
        Me.grdDetalleFactura.Text = "C1TrueDBGrid1"
        Me.grdDetalleFactura.PropBag = resources.GetString("grdDetalleFactura.PropBag")
        '
        'txtFiltroFactura
        '
        Me.txtFiltroFactura.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtFiltroFactura.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFiltroFactura.Location = New System.Drawing.Point(112, 47)
        Me.txtFiltroFactura.MaxLength = 100
        Me.txtFiltroFactura.Name = "txtFiltroFactura"
        Me.txtFiltroFactura.Size = New System.Drawing.Size(746, 25)
        Me.txtFiltroFactura.TabIndex = 165
        Me.txtFiltroFactura.Tag = Nothing
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.DarkRed
        Me.Label14.Location = New System.Drawing.Point(647, 34)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(212, 13)
        Me.Label14.TabIndex = 164
        Me.Label14.Text = "< F5 > Para cambiar el filtro del periodo"
        '
        'rdbFacturaMes
        '
        Me.rdbFacturaMes.AutoSize = True
        Me.rdbFacturaMes.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbFacturaMes.Location = New System.Drawing.Point(342, 6)
        Me.rdbFacturaMes.Name = "rdbFacturaMes"
        Me.rdbFacturaMes.Size = New System.Drawing.Size(68, 22)
        Me.rdbFacturaMes.TabIndex = 161
        Me.rdbFacturaMes.Text = "Del mes"
        '
        'rdbFacturaSemana
        '
        Me.rdbFacturaSemana.AutoSize = True
        Me.rdbFacturaSemana.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbFacturaSemana.Location = New System.Drawing.Point(29, 6)
        Me.rdbFacturaSemana.Name = "rdbFacturaSemana"
        Me.rdbFacturaSemana.Size = New System.Drawing.Size(100, 22)
        Me.rdbFacturaSemana.TabIndex = 0
        Me.rdbFacturaSemana.Text = "De la semana"
        '
        'grdListadoFacturas
        '
        Me.grdListadoFacturas.AllowColMove = False
        Me.grdListadoFacturas.AllowColSelect = False
        Me.grdListadoFacturas.AllowDelete = True
        Me.grdListadoFacturas.AllowFilter = False
        Me.grdListadoFacturas.AllowRowSelect = False
        Me.grdListadoFacturas.AllowSort = False
        Me.grdListadoFacturas.AlternatingRows = True
        Me.grdListadoFacturas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdListadoFacturas.CaptionHeight = 22
        Me.grdListadoFacturas.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdListadoFacturas.EmptyRows = True
        Me.grdListadoFacturas.ExtendRightColumn = True
        Me.grdListadoFacturas.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdListadoFacturas.Images.Add(CType(resources.GetObject("grdListadoFacturas.Images"), System.Drawing.Image))
        Me.grdListadoFacturas.Images.Add(CType(resources.GetObject("grdListadoFacturas.Images1"), System.Drawing.Image))
        Me.grdListadoFacturas.Images.Add(CType(resources.GetObject("grdListadoFacturas.Images2"), System.Drawing.Image))
        Me.grdListadoFacturas.Images.Add(CType(resources.GetObject("grdListadoFacturas.Images3"), System.Drawing.Image))
        Me.grdListadoFacturas.Images.Add(CType(resources.GetObject("grdListadoFacturas.Images4"), System.Drawing.Image))
        Me.grdListadoFacturas.Images.Add(CType(resources.GetObject("grdListadoFacturas.Images5"), System.Drawing.Image))
        Me.grdListadoFacturas.Images.Add(CType(resources.GetObject("grdListadoFacturas.Images6"), System.Drawing.Image))
        Me.grdListadoFacturas.LinesPerRow = 2
        Me.grdListadoFacturas.Location = New System.Drawing.Point(15, 80)
        Me.grdListadoFacturas.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdListadoFacturas.Name = "grdListadoFacturas"
        Me.grdListadoFacturas.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdListadoFacturas.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdListadoFacturas.PreviewInfo.ZoomFactor = 75
        Me.grdListadoFacturas.PrintInfo.PageSettings = CType(resources.GetObject("grdListadoFacturas.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdListadoFacturas.RecordSelectors = False
        Me.grdListadoFacturas.RecordSelectorWidth = 17
        Me.grdListadoFacturas.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdListadoFacturas.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdListadoFacturas.RowHeight = 24
        Me.grdListadoFacturas.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdListadoFacturas.Size = New System.Drawing.Size(843, 243)
        Me.grdListadoFacturas.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.GridNavigation
        Me.grdListadoFacturas.TabIndex = 158
        Me.grdListadoFacturas.Text = "C1TrueDBGrid1"
        Me.grdListadoFacturas.PropBag = resources.GetString("grdListadoFacturas.PropBag")
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(26, 51)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 17)
        Me.Label15.TabIndex = 121
        Me.Label15.Text = "Folio factura"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'cajFrmRegistroFacturas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.CerrarPantallaEsc = False
        Me.ClientSize = New System.Drawing.Size(880, 575)
        Me.Controls.Add(Me.pnlFacturacionVentas)
        Me.Controls.Add(Me.btnSupr)
        Me.Controls.Add(Me.btnNuevo)
        Me.Controls.Add(Me.btnImprimir)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.btnFacturar)
        Me.Controls.Add(Me.btnFacturaGlobal)
        Me.Controls.Add(Me.btnCancelarFactura)
        Me.Controls.Add(Me.btnBuscarFactura)
        Me.Controls.Add(Me.btnBuscar)
        Me.Controls.Add(Me.pnlListadoFacturas)
        Me.Controls.Add(Me.pnlListadoVentas)
        Me.Controls.Add(Me.pnlFacturaGlobal)
        Me.Name = "cajFrmRegistroFacturas"
        Me.Text = "Registro de Facturas"
        Me.Controls.SetChildIndex(Me.txtConsulta, 0)
        Me.Controls.SetChildIndex(Me.lblEncabezadoForma, 0)
        Me.Controls.SetChildIndex(Me.btnCerrar, 0)
        Me.Controls.SetChildIndex(Me.grdConsultaRapida, 0)
        Me.Controls.SetChildIndex(Me.pnlFacturaGlobal, 0)
        Me.Controls.SetChildIndex(Me.pnlListadoVentas, 0)
        Me.Controls.SetChildIndex(Me.pnlListadoFacturas, 0)
        Me.Controls.SetChildIndex(Me.btnBuscar, 0)
        Me.Controls.SetChildIndex(Me.btnBuscarFactura, 0)
        Me.Controls.SetChildIndex(Me.btnCancelarFactura, 0)
        Me.Controls.SetChildIndex(Me.btnFacturaGlobal, 0)
        Me.Controls.SetChildIndex(Me.btnFacturar, 0)
        Me.Controls.SetChildIndex(Me.btnGuardar, 0)
        Me.Controls.SetChildIndex(Me.btnImprimir, 0)
        Me.Controls.SetChildIndex(Me.btnNuevo, 0)
        Me.Controls.SetChildIndex(Me.btnSupr, 0)
        Me.Controls.SetChildIndex(Me.pnlFacturacionVentas, 0)
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlListadoVentas.ResumeLayout(False)
        Me.pnlListadoVentas.PerformLayout()
        CType(Me.txtCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdDetalleVenta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdListadoVentas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFiltro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VentasListadoDS1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFacturacionVentas.ResumeLayout(False)
        Me.pnlFacturacionVentas.PerformLayout()
        CType(Me.txtObservaciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMunicipioDelegacion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdTotales, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombreCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoPostal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEstado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCiudad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtColonia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDireccion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRFC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdVentasFacturacion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFacturaGlobal.ResumeLayout(False)
        Me.pnlListadoFacturas.ResumeLayout(False)
        Me.pnlListadoFacturas.PerformLayout()
        CType(Me.grdDetalleFactura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFiltroFactura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdListadoFacturas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
