Partial Class cajFrmCapturaDevoluciones
    Inherits BelvoVio.cnfFrmBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance46 As Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cajFrmCapturaDevoluciones))
        Dim ToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
        Dim ToolTipInfo8 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
        Dim ToolTipInfo4 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
        Dim ToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
        Dim ToolTipInfo7 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Buscar", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.Default)
        ToolTipInfo2 = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Guardar", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.Default)
        Appearance45 = New Infragistics.Win.Appearance()
        Appearance47 = New Infragistics.Win.Appearance()
        Appearance46 = New Infragistics.Win.Appearance()
        Appearance51 = New Infragistics.Win.Appearance()
        Appearance4 = New Infragistics.Win.Appearance()
        Appearance54 = New Infragistics.Win.Appearance()
        Appearance57 = New Infragistics.Win.Appearance()
        Appearance35 = New Infragistics.Win.Appearance()
        Appearance1 = New Infragistics.Win.Appearance()
        Appearance52 = New Infragistics.Win.Appearance()
        Appearance53 = New Infragistics.Win.Appearance()
        ToolTipInfo1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Devolver", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.Default)
        ToolTipInfo8 = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Capturar Cantidad de Productos", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.Default)
        ToolTipInfo4 = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Suprimir producto", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.Default)
        Me.pnlListadoDevoluciones = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtFiltro = New C1.Win.C1Input.C1TextBox()
        Me.rb3Meses = New Janus.Windows.EditControls.UIRadioButton()
        Me.rbMes = New Janus.Windows.EditControls.UIRadioButton()
        Me.rbSemana = New Janus.Windows.EditControls.UIRadioButton()
        Me.grdDetalleVenta = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.VentasListadoDS1 = New ModuloVentas.VentasListadoDS()
        Me.grdListadoVentas = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.lblClienteFolio = New System.Windows.Forms.Label()
        Me.btnBuscar = New System.Windows.Forms.Button()
        Me.btnGuardar = New System.Windows.Forms.Button()
        Me.pnlCapturaDevolucion = New System.Windows.Forms.Panel()
        Me.txtConsultaProducto = New C1.Win.C1Input.C1TextBox()
        Me.grdDetalleVentaSeleccionada = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.DevolucionesDS1 = New ModuloVentas.DevolucionesDS()
        Me.lblTipoVenta = New Infragistics.Win.Misc.UltraLabel()
        Me.lblCajero = New Infragistics.Win.Misc.UltraLabel()
        Me.lblImporteTotalVenta = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTotalVenta = New Infragistics.Win.Misc.UltraLabel()
        Me.lblCantidadArticulos = New Infragistics.Win.Misc.UltraLabel()
        Me.lblArticulos = New Infragistics.Win.Misc.UltraLabel()
        Me.lblFecha = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblCliente = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblFolio = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.pnlFormasPago = New System.Windows.Forms.Panel()
        Me.pnlNoMasTickets = New System.Windows.Forms.Panel()
        Me.lblNMTImprimirTicket = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.UltraLabel21 = New Infragistics.Win.Misc.UltraLabel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.pbNMT = New System.Windows.Forms.PictureBox()
        Me.chkNMTImprimirTicket = New System.Windows.Forms.CheckBox()
        Me.btnNMTAceptar = New Janus.Windows.EditControls.UIButton()
        Me.lblNMTCorreo = New System.Windows.Forms.Label()
        Me.txtNMTCorreoCliente = New C1.Win.C1Input.C1TextBox()
        Me.picCredito = New System.Windows.Forms.PictureBox()
        Me.picTD = New System.Windows.Forms.PictureBox()
        Me.picTC = New System.Windows.Forms.PictureBox()
        Me.picEfectivo = New System.Windows.Forms.PictureBox()
        Me.grdFormasPago = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.lblCambio = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTotalPago = New Infragistics.Win.Misc.UltraLabel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnDevolver = New System.Windows.Forms.Button()
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.btnF4 = New System.Windows.Forms.Button()
        Me.btnSupr = New System.Windows.Forms.Button()
        Me.FormasPagoDS1 = New ModuloCatalogos.FormasPagoDS()
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlListadoDevoluciones.SuspendLayout()
        CType(Me.txtFiltro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdDetalleVenta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VentasListadoDS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdListadoVentas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCapturaDevolucion.SuspendLayout()
        CType(Me.txtConsultaProducto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdDetalleVentaSeleccionada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DevolucionesDS1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFormasPago.SuspendLayout()
        Me.pnlNoMasTickets.SuspendLayout()
        CType(Me.pbNMT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNMTCorreoCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCredito, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEfectivo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdFormasPago, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FormasPagoDS1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.txtConsulta.Location = New System.Drawing.Point(141, 516)
        '
        'pnlListadoDevoluciones
        '
        Me.pnlListadoDevoluciones.Controls.Add(Me.Label2)
        Me.pnlListadoDevoluciones.Controls.Add(Me.Label3)
        Me.pnlListadoDevoluciones.Controls.Add(Me.txtFiltro)
        Me.pnlListadoDevoluciones.Controls.Add(Me.rb3Meses)
        Me.pnlListadoDevoluciones.Controls.Add(Me.rbMes)
        Me.pnlListadoDevoluciones.Controls.Add(Me.rbSemana)
        Me.pnlListadoDevoluciones.Controls.Add(Me.grdDetalleVenta)
        Me.pnlListadoDevoluciones.Controls.Add(Me.grdListadoVentas)
        Me.pnlListadoDevoluciones.Controls.Add(Me.lblClienteFolio)
        Me.pnlListadoDevoluciones.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlListadoDevoluciones.Location = New System.Drawing.Point(30, 91)
        Me.pnlListadoDevoluciones.Name = "pnlListadoDevoluciones"
        Me.pnlListadoDevoluciones.Size = New System.Drawing.Size(870, 480)
        Me.pnlListadoDevoluciones.TabIndex = 121
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkRed
        Me.Label2.Location = New System.Drawing.Point(12, 444)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(462, 26)
        Me.Label2.TabIndex = 169
        Me.Label2.Text = "* Puede realizar devoluciones de ventas más antiguas proporcionando el Folio de Ve" & _
            "nta " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "directamente en el área de búsqueda."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkRed
        Me.Label3.Location = New System.Drawing.Point(626, 33)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(212, 13)
        Me.Label3.TabIndex = 164
        Me.Label3.Text = "< F5 > Para cambiar el filtro del periodo"
        '
        'txtFiltro
        '
        Me.txtFiltro.Location = New System.Drawing.Point(123, 49)
        Me.txtFiltro.Name = "txtFiltro"
        Me.txtFiltro.Size = New System.Drawing.Size(727, 25)
        Me.txtFiltro.TabIndex = 0
        Me.txtFiltro.Tag = Nothing
        '
        'rb3Meses
        '
        Me.rb3Meses.AutoSize = True
        Me.rb3Meses.Location = New System.Drawing.Point(650, 10)
        Me.rb3Meses.Name = "rb3Meses"
        Me.rb3Meses.Size = New System.Drawing.Size(156, 22)
        Me.rb3Meses.TabIndex = 162
        Me.rb3Meses.Text = "De los últimos 3 meses"
        '
        'rbMes
        '
        Me.rbMes.AutoSize = True
        Me.rbMes.Location = New System.Drawing.Point(355, 10)
        Me.rbMes.Name = "rbMes"
        Me.rbMes.Size = New System.Drawing.Size(68, 22)
        Me.rbMes.TabIndex = 161
        Me.rbMes.Text = "Del mes"
        '
        'rbSemana
        '
        Me.rbSemana.AutoSize = True
        Me.rbSemana.Location = New System.Drawing.Point(29, 10)
        Me.rbSemana.Name = "rbSemana"
        Me.rbSemana.Size = New System.Drawing.Size(100, 22)
        Me.rbSemana.TabIndex = 160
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
        Me.grdDetalleVenta.DataSource = Me.VentasListadoDS1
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
        Me.grdDetalleVenta.PreviewInfo.ZoomFactor = 75.0R
        Me.grdDetalleVenta.PrintInfo.PageSettings = CType(resources.GetObject("grdDetalleVenta.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdDetalleVenta.RecordSelectors = False
        Me.grdDetalleVenta.RecordSelectorWidth = 17
        Me.grdDetalleVenta.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdDetalleVenta.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdDetalleVenta.RowHeight = 24
        Me.grdDetalleVenta.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdDetalleVenta.Size = New System.Drawing.Size(823, 117)
        Me.grdDetalleVenta.TabIndex = 159
        Me.grdDetalleVenta.Text = "C1TrueDBGrid1"
        Me.grdDetalleVenta.PropBag = resources.GetString("grdDetalleVenta.PropBag")
        '
        'VentasListadoDS1
        '
        Me.VentasListadoDS1.DataSetName = "VentasListadoDS"
        Me.VentasListadoDS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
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
        Me.grdListadoVentas.DataSource = Me.VentasListadoDS1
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
        Me.grdListadoVentas.PreviewInfo.ZoomFactor = 75.0R
        Me.grdListadoVentas.PrintInfo.PageSettings = CType(resources.GetObject("grdListadoVentas.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdListadoVentas.RecordSelectors = False
        Me.grdListadoVentas.RecordSelectorWidth = 17
        Me.grdListadoVentas.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdListadoVentas.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdListadoVentas.RowHeight = 24
        Me.grdListadoVentas.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdListadoVentas.Size = New System.Drawing.Size(823, 243)
        Me.grdListadoVentas.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.GridNavigation
        Me.grdListadoVentas.TabIndex = 158
        Me.grdListadoVentas.Text = "C1TrueDBGrid1"
        Me.grdListadoVentas.PropBag = resources.GetString("grdListadoVentas.PropBag")
        '
        'lblClienteFolio
        '
        Me.lblClienteFolio.AutoSize = True
        Me.lblClienteFolio.Location = New System.Drawing.Point(26, 51)
        Me.lblClienteFolio.Name = "lblClienteFolio"
        Me.lblClienteFolio.Size = New System.Drawing.Size(88, 17)
        Me.lblClienteFolio.TabIndex = 121
        Me.lblClienteFolio.Text = "Cliente / Folio"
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
        Me.btnBuscar.Location = New System.Drawing.Point(739, 488)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(60, 60)
        Me.btnBuscar.TabIndex = 0
        Me.btnBuscar.Text = "F3"
        Me.btnBuscar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        ToolTipInfo7.ToolTipText = "Buscar"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnBuscar, ToolTipInfo7)
        Me.btnBuscar.UseVisualStyleBackColor = False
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
        Me.btnGuardar.Location = New System.Drawing.Point(800, 488)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(60, 60)
        Me.btnGuardar.TabIndex = 1
        Me.btnGuardar.Text = "F12"
        Me.btnGuardar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        ToolTipInfo2.ToolTipText = "Guardar"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnGuardar, ToolTipInfo2)
        Me.btnGuardar.UseVisualStyleBackColor = False
        '
        'pnlCapturaDevolucion
        '
        Me.pnlCapturaDevolucion.Controls.Add(Me.txtConsultaProducto)
        Me.pnlCapturaDevolucion.Controls.Add(Me.grdDetalleVentaSeleccionada)
        Me.pnlCapturaDevolucion.Controls.Add(Me.lblTipoVenta)
        Me.pnlCapturaDevolucion.Controls.Add(Me.lblCajero)
        Me.pnlCapturaDevolucion.Controls.Add(Me.lblImporteTotalVenta)
        Me.pnlCapturaDevolucion.Controls.Add(Me.lblTotalVenta)
        Me.pnlCapturaDevolucion.Controls.Add(Me.lblCantidadArticulos)
        Me.pnlCapturaDevolucion.Controls.Add(Me.lblArticulos)
        Me.pnlCapturaDevolucion.Controls.Add(Me.lblFecha)
        Me.pnlCapturaDevolucion.Controls.Add(Me.UltraLabel5)
        Me.pnlCapturaDevolucion.Controls.Add(Me.lblCliente)
        Me.pnlCapturaDevolucion.Controls.Add(Me.UltraLabel3)
        Me.pnlCapturaDevolucion.Controls.Add(Me.lblFolio)
        Me.pnlCapturaDevolucion.Controls.Add(Me.UltraLabel1)
        Me.pnlCapturaDevolucion.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlCapturaDevolucion.Location = New System.Drawing.Point(20, 32)
        Me.pnlCapturaDevolucion.Name = "pnlCapturaDevolucion"
        Me.pnlCapturaDevolucion.Size = New System.Drawing.Size(870, 450)
        Me.pnlCapturaDevolucion.TabIndex = 128
        '
        'txtConsultaProducto
        '
        Me.txtConsultaProducto.Location = New System.Drawing.Point(5, 346)
        Me.txtConsultaProducto.Name = "txtConsultaProducto"
        Me.txtConsultaProducto.Size = New System.Drawing.Size(850, 25)
        Me.txtConsultaProducto.TabIndex = 158
        Me.txtConsultaProducto.Tag = Nothing
        Me.txtConsultaProducto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'grdDetalleVentaSeleccionada
        '
        Me.grdDetalleVentaSeleccionada.AllowAddNew = True
        Me.grdDetalleVentaSeleccionada.AllowColMove = False
        Me.grdDetalleVentaSeleccionada.AllowColSelect = False
        Me.grdDetalleVentaSeleccionada.AllowDelete = True
        Me.grdDetalleVentaSeleccionada.AllowFilter = False
        Me.grdDetalleVentaSeleccionada.AllowRowSelect = False
        Me.grdDetalleVentaSeleccionada.AllowSort = False
        Me.grdDetalleVentaSeleccionada.AlternatingRows = True
        Me.grdDetalleVentaSeleccionada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdDetalleVentaSeleccionada.CaptionHeight = 22
        Me.grdDetalleVentaSeleccionada.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdDetalleVentaSeleccionada.DataMember = "venDevolucionesDet"
        Me.grdDetalleVentaSeleccionada.DataSource = Me.DevolucionesDS1
        Me.grdDetalleVentaSeleccionada.EmptyRows = True
        Me.grdDetalleVentaSeleccionada.ExtendRightColumn = True
        Me.grdDetalleVentaSeleccionada.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdDetalleVentaSeleccionada.Images.Add(CType(resources.GetObject("grdDetalleVentaSeleccionada.Images"), System.Drawing.Image))
        Me.grdDetalleVentaSeleccionada.Images.Add(CType(resources.GetObject("grdDetalleVentaSeleccionada.Images1"), System.Drawing.Image))
        Me.grdDetalleVentaSeleccionada.Images.Add(CType(resources.GetObject("grdDetalleVentaSeleccionada.Images2"), System.Drawing.Image))
        Me.grdDetalleVentaSeleccionada.Images.Add(CType(resources.GetObject("grdDetalleVentaSeleccionada.Images3"), System.Drawing.Image))
        Me.grdDetalleVentaSeleccionada.Images.Add(CType(resources.GetObject("grdDetalleVentaSeleccionada.Images4"), System.Drawing.Image))
        Me.grdDetalleVentaSeleccionada.Images.Add(CType(resources.GetObject("grdDetalleVentaSeleccionada.Images5"), System.Drawing.Image))
        Me.grdDetalleVentaSeleccionada.Images.Add(CType(resources.GetObject("grdDetalleVentaSeleccionada.Images6"), System.Drawing.Image))
        Me.grdDetalleVentaSeleccionada.LinesPerRow = 2
        Me.grdDetalleVentaSeleccionada.Location = New System.Drawing.Point(5, 107)
        Me.grdDetalleVentaSeleccionada.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdDetalleVentaSeleccionada.Name = "grdDetalleVentaSeleccionada"
        Me.grdDetalleVentaSeleccionada.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdDetalleVentaSeleccionada.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdDetalleVentaSeleccionada.PreviewInfo.ZoomFactor = 75.0R
        Me.grdDetalleVentaSeleccionada.PrintInfo.PageSettings = CType(resources.GetObject("grdDetalleVentaSeleccionada.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdDetalleVentaSeleccionada.RecordSelectors = False
        Me.grdDetalleVentaSeleccionada.RecordSelectorWidth = 17
        Me.grdDetalleVentaSeleccionada.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdDetalleVentaSeleccionada.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdDetalleVentaSeleccionada.RowHeight = 24
        Me.grdDetalleVentaSeleccionada.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdDetalleVentaSeleccionada.Size = New System.Drawing.Size(850, 238)
        Me.grdDetalleVentaSeleccionada.TabIndex = 157
        Me.grdDetalleVentaSeleccionada.Text = "C1TrueDBGrid1"
        Me.grdDetalleVentaSeleccionada.PropBag = resources.GetString("grdDetalleVentaSeleccionada.PropBag")
        '
        'DevolucionesDS1
        '
        Me.DevolucionesDS1.DataSetName = "DevolucionesDS"
        Me.DevolucionesDS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lblTipoVenta
        '
        Appearance45.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(226, Byte), Integer))
        Appearance45.TextHAlignAsString = "Center"
        Appearance45.TextVAlignAsString = "Middle"
        Me.lblTipoVenta.Appearance = Appearance45
        Me.lblTipoVenta.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblTipoVenta.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoVenta.Location = New System.Drawing.Point(743, 27)
        Me.lblTipoVenta.Name = "lblTipoVenta"
        Me.lblTipoVenta.Size = New System.Drawing.Size(112, 24)
        Me.lblTipoVenta.TabIndex = 156
        Me.lblTipoVenta.Text = "Crédito"
        '
        'lblCajero
        '
        Me.lblCajero.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCajero.Location = New System.Drawing.Point(10, 419)
        Me.lblCajero.Name = "lblCajero"
        Me.lblCajero.Size = New System.Drawing.Size(488, 23)
        Me.lblCajero.TabIndex = 154
        Me.lblCajero.Text = "Le atiende: Lucía"
        '
        'lblImporteTotalVenta
        '
        Appearance47.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance47.BorderColor3DBase = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance47.ForeColor = System.Drawing.Color.White
        Appearance47.TextHAlignAsString = "Right"
        Appearance47.TextVAlignAsString = "Middle"
        Me.lblImporteTotalVenta.Appearance = Appearance47
        Me.lblImporteTotalVenta.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblImporteTotalVenta.Font = New System.Drawing.Font("Segoe UI", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImporteTotalVenta.Location = New System.Drawing.Point(632, 377)
        Me.lblImporteTotalVenta.Name = "lblImporteTotalVenta"
        Me.lblImporteTotalVenta.Size = New System.Drawing.Size(223, 60)
        Me.lblImporteTotalVenta.TabIndex = 153
        Me.lblImporteTotalVenta.Text = "$  99,999.99"
        '
        'lblTotalVenta
        '
        Appearance46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance46.TextHAlignAsString = "Center"
        Appearance46.TextVAlignAsString = "Middle"
        Me.lblTotalVenta.Appearance = Appearance46
        Me.lblTotalVenta.Font = New System.Drawing.Font("Segoe UI", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalVenta.Location = New System.Drawing.Point(546, 377)
        Me.lblTotalVenta.Name = "lblTotalVenta"
        Me.lblTotalVenta.Size = New System.Drawing.Size(82, 58)
        Me.lblTotalVenta.TabIndex = 152
        Me.lblTotalVenta.Text = "Total"
        '
        'lblCantidadArticulos
        '
        Appearance51.BackColor = System.Drawing.Color.Green
        Appearance51.ForeColor = System.Drawing.Color.White
        Appearance51.TextHAlignAsString = "Right"
        Appearance51.TextVAlignAsString = "Middle"
        Me.lblCantidadArticulos.Appearance = Appearance51
        Me.lblCantidadArticulos.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.lblCantidadArticulos.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCantidadArticulos.Location = New System.Drawing.Point(116, 380)
        Me.lblCantidadArticulos.Name = "lblCantidadArticulos"
        Me.lblCantidadArticulos.Size = New System.Drawing.Size(141, 30)
        Me.lblCantidadArticulos.TabIndex = 151
        Me.lblCantidadArticulos.Text = "99"
        '
        'lblArticulos
        '
        Appearance4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblArticulos.Appearance = Appearance4
        Me.lblArticulos.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArticulos.Location = New System.Drawing.Point(10, 380)
        Me.lblArticulos.Name = "lblArticulos"
        Me.lblArticulos.Size = New System.Drawing.Size(100, 30)
        Me.lblArticulos.TabIndex = 150
        Me.lblArticulos.Text = "Artículos"
        '
        'lblFecha
        '
        Appearance54.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance54.TextHAlignAsString = "Center"
        Appearance54.TextVAlignAsString = "Middle"
        Me.lblFecha.Appearance = Appearance54
        Me.lblFecha.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblFecha.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFecha.Location = New System.Drawing.Point(418, 27)
        Me.lblFecha.Name = "lblFecha"
        Me.lblFecha.Size = New System.Drawing.Size(112, 24)
        Me.lblFecha.TabIndex = 149
        Me.lblFecha.Text = "10/Oct/2009"
        '
        'UltraLabel5
        '
        Me.UltraLabel5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(365, 27)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(70, 23)
        Me.UltraLabel5.TabIndex = 148
        Me.UltraLabel5.Text = "Fecha"
        '
        'lblCliente
        '
        Appearance57.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance57.TextHAlignAsString = "Left"
        Appearance57.TextVAlignAsString = "Middle"
        Me.lblCliente.Appearance = Appearance57
        Me.lblCliente.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblCliente.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCliente.Location = New System.Drawing.Point(64, 61)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(466, 24)
        Me.lblCliente.TabIndex = 147
        Me.lblCliente.Text = "Rosa Elena Pérez"
        '
        'UltraLabel3
        '
        Me.UltraLabel3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(12, 62)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(70, 23)
        Me.UltraLabel3.TabIndex = 146
        Me.UltraLabel3.Text = "Cliente"
        '
        'lblFolio
        '
        Appearance35.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance35.TextHAlignAsString = "Left"
        Appearance35.TextVAlignAsString = "Middle"
        Me.lblFolio.Appearance = Appearance35
        Me.lblFolio.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblFolio.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFolio.Location = New System.Drawing.Point(64, 27)
        Me.lblFolio.Name = "lblFolio"
        Me.lblFolio.Size = New System.Drawing.Size(112, 24)
        Me.lblFolio.TabIndex = 145
        Me.lblFolio.Text = "V0000001"
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(12, 27)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(70, 23)
        Me.UltraLabel1.TabIndex = 124
        Me.UltraLabel1.Text = "Folio"
        '
        'pnlFormasPago
        '
        Me.pnlFormasPago.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlFormasPago.Controls.Add(Me.picCredito)
        Me.pnlFormasPago.Controls.Add(Me.picTD)
        Me.pnlFormasPago.Controls.Add(Me.picTC)
        Me.pnlFormasPago.Controls.Add(Me.picEfectivo)
        Me.pnlFormasPago.Controls.Add(Me.grdFormasPago)
        Me.pnlFormasPago.Controls.Add(Me.lblCambio)
        Me.pnlFormasPago.Controls.Add(Me.lblTotalPago)
        Me.pnlFormasPago.Controls.Add(Me.Label6)
        Me.pnlFormasPago.Controls.Add(Me.Label4)
        Me.pnlFormasPago.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlFormasPago.Location = New System.Drawing.Point(5, 140)
        Me.pnlFormasPago.Name = "pnlFormasPago"
        Me.pnlFormasPago.Size = New System.Drawing.Size(870, 259)
        Me.pnlFormasPago.TabIndex = 163
        Me.pnlFormasPago.Visible = False
        '
        'pnlNoMasTickets
        '
        Me.pnlNoMasTickets.BackColor = System.Drawing.Color.White
        Me.pnlNoMasTickets.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlNoMasTickets.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlNoMasTickets.Controls.Add(Me.lblNMTImprimirTicket)
        Me.pnlNoMasTickets.Controls.Add(Me.Label1)
        Me.pnlNoMasTickets.Controls.Add(Me.UltraLabel21)
        Me.pnlNoMasTickets.Controls.Add(Me.Label7)
        Me.pnlNoMasTickets.Controls.Add(Me.pbNMT)
        Me.pnlNoMasTickets.Controls.Add(Me.chkNMTImprimirTicket)
        Me.pnlNoMasTickets.Controls.Add(Me.btnNMTAceptar)
        Me.pnlNoMasTickets.Controls.Add(Me.lblNMTCorreo)
        Me.pnlNoMasTickets.Controls.Add(Me.txtNMTCorreoCliente)
        Me.pnlNoMasTickets.Location = New System.Drawing.Point(182, 148)
        Me.pnlNoMasTickets.Name = "pnlNoMasTickets"
        Me.pnlNoMasTickets.Size = New System.Drawing.Size(517, 245)
        Me.pnlNoMasTickets.TabIndex = 187
        Me.pnlNoMasTickets.Visible = False
        '
        'lblNMTImprimirTicket
        '
        Me.lblNMTImprimirTicket.AutoSize = True
        Me.lblNMTImprimirTicket.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNMTImprimirTicket.ForeColor = System.Drawing.Color.DarkRed
        Me.lblNMTImprimirTicket.Location = New System.Drawing.Point(4, 176)
        Me.lblNMTImprimirTicket.Name = "lblNMTImprimirTicket"
        Me.lblNMTImprimirTicket.Size = New System.Drawing.Size(350, 13)
        Me.lblNMTImprimirTicket.TabIndex = 183
        Me.lblNMTImprimirTicket.Text = "Imprimir ticket en papel además de enviarlo por correo electrónico."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkRed
        Me.Label1.Location = New System.Drawing.Point(100, 90)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(327, 39)
        Me.Label1.TabIndex = 182
        Me.Label1.Text = "* Solo ventas que hayan sido enviadas a No Más Tickets." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Si no desea enviar la devo" & _
            "lución, no proporcione ningún dato" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "y haga clic en Aceptar para finalizar la Devolu" & _
            "ción."
        '
        'UltraLabel21
        '
        Appearance1.ForeColor = System.Drawing.Color.White
        Appearance1.ImageBackground = My.Resources.Resources.PHEBannerEncabezadoGridTinto
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel21.Appearance = Appearance1
        Me.UltraLabel21.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel21.Location = New System.Drawing.Point(1, 1)
        Me.UltraLabel21.Name = "UltraLabel21"
        Me.UltraLabel21.Size = New System.Drawing.Size(515, 27)
        Me.UltraLabel21.TabIndex = 149
        Me.UltraLabel21.Text = "No Más Tickets"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DarkRed
        Me.Label7.Location = New System.Drawing.Point(100, 68)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(294, 13)
        Me.Label7.TabIndex = 180
        Me.Label7.Text = "Solicite al cliente su usuario o correo de No Más Tickets."
        '
        'pbNMT
        '
        Me.pbNMT.Image = My.Resources.Resources.logoNMT
        Me.pbNMT.InitialImage = Nothing
        Me.pbNMT.Location = New System.Drawing.Point(7, 36)
        Me.pbNMT.Name = "pbNMT"
        Me.pbNMT.Size = New System.Drawing.Size(88, 88)
        Me.pbNMT.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbNMT.TabIndex = 178
        Me.pbNMT.TabStop = False
        '
        'chkNMTImprimirTicket
        '
        Me.chkNMTImprimirTicket.AutoSize = True
        Me.chkNMTImprimirTicket.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNMTImprimirTicket.Location = New System.Drawing.Point(7, 152)
        Me.chkNMTImprimirTicket.Name = "chkNMTImprimirTicket"
        Me.chkNMTImprimirTicket.Size = New System.Drawing.Size(76, 21)
        Me.chkNMTImprimirTicket.TabIndex = 1
        Me.chkNMTImprimirTicket.Text = "Imprimir"
        Me.chkNMTImprimirTicket.UseVisualStyleBackColor = True
        '
        'btnNMTAceptar
        '
        Me.btnNMTAceptar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnNMTAceptar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnNMTAceptar.FlatBorderColor = System.Drawing.SystemColors.ControlDark
        Me.btnNMTAceptar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNMTAceptar.Image = My.Resources.Resources._1258767232_clean
        Me.btnNMTAceptar.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnNMTAceptar.Location = New System.Drawing.Point(343, 199)
        Me.btnNMTAceptar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnNMTAceptar.Name = "btnNMTAceptar"
        Me.btnNMTAceptar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Blue
        Me.btnNMTAceptar.Size = New System.Drawing.Size(160, 32)
        Me.btnNMTAceptar.TabIndex = 2
        Me.btnNMTAceptar.Text = "Aceptar"
        '
        'lblNMTCorreo
        '
        Me.lblNMTCorreo.AutoSize = True
        Me.lblNMTCorreo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNMTCorreo.Location = New System.Drawing.Point(100, 42)
        Me.lblNMTCorreo.Name = "lblNMTCorreo"
        Me.lblNMTCorreo.Size = New System.Drawing.Size(102, 17)
        Me.lblNMTCorreo.TabIndex = 174
        Me.lblNMTCorreo.Text = "Email - Usuario"
        '
        'txtNMTCorreoCliente
        '
        Me.txtNMTCorreoCliente.AcceptsTab = True
        Me.txtNMTCorreoCliente.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNMTCorreoCliente.Location = New System.Drawing.Point(203, 39)
        Me.txtNMTCorreoCliente.MaxLength = 100
        Me.txtNMTCorreoCliente.Name = "txtNMTCorreoCliente"
        Me.txtNMTCorreoCliente.Size = New System.Drawing.Size(298, 25)
        Me.txtNMTCorreoCliente.TabIndex = 0
        Me.txtNMTCorreoCliente.Tag = Nothing
        '
        'picCredito
        '
        Me.picCredito.Image = My.Resources.Resources.creditoadd
        Me.picCredito.Location = New System.Drawing.Point(200, 57)
        Me.picCredito.Name = "picCredito"
        Me.picCredito.Size = New System.Drawing.Size(32, 32)
        Me.picCredito.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCredito.TabIndex = 168
        Me.picCredito.TabStop = False
        Me.picCredito.Visible = False
        '
        'picTD
        '
        Me.picTD.Image = My.Resources.Resources.credit_card
        Me.picTD.Location = New System.Drawing.Point(200, 138)
        Me.picTD.Name = "picTD"
        Me.picTD.Size = New System.Drawing.Size(32, 32)
        Me.picTD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picTD.TabIndex = 154
        Me.picTD.TabStop = False
        '
        'picTC
        '
        Me.picTC.Image = My.Resources.Resources.creditcards
        Me.picTC.Location = New System.Drawing.Point(200, 97)
        Me.picTC.Name = "picTC"
        Me.picTC.Size = New System.Drawing.Size(32, 32)
        Me.picTC.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picTC.TabIndex = 153
        Me.picTC.TabStop = False
        '
        'picEfectivo
        '
        Me.picEfectivo.Image = My.Resources.Resources.coins
        Me.picEfectivo.Location = New System.Drawing.Point(200, 57)
        Me.picEfectivo.Name = "picEfectivo"
        Me.picEfectivo.Size = New System.Drawing.Size(32, 32)
        Me.picEfectivo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picEfectivo.TabIndex = 152
        Me.picEfectivo.TabStop = False
        '
        'grdFormasPago
        '
        Me.grdFormasPago.AllowColMove = False
        Me.grdFormasPago.AllowColSelect = False
        Me.grdFormasPago.AllowFilter = False
        Me.grdFormasPago.AllowRowSelect = False
        Me.grdFormasPago.AllowSort = False
        Me.grdFormasPago.AlternatingRows = True
        Me.grdFormasPago.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdFormasPago.CaptionHeight = 22
        Me.grdFormasPago.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdFormasPago.DirectionAfterEnter = C1.Win.C1TrueDBGrid.DirectionAfterEnterEnum.MoveNone
        Me.grdFormasPago.EmptyRows = True
        Me.grdFormasPago.ExtendRightColumn = True
        Me.grdFormasPago.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdFormasPago.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdFormasPago.Images.Add(CType(resources.GetObject("grdFormasPago.Images"), System.Drawing.Image))
        Me.grdFormasPago.Images.Add(CType(resources.GetObject("grdFormasPago.Images1"), System.Drawing.Image))
        Me.grdFormasPago.Images.Add(CType(resources.GetObject("grdFormasPago.Images2"), System.Drawing.Image))
        Me.grdFormasPago.Images.Add(CType(resources.GetObject("grdFormasPago.Images3"), System.Drawing.Image))
        Me.grdFormasPago.Images.Add(CType(resources.GetObject("grdFormasPago.Images4"), System.Drawing.Image))
        Me.grdFormasPago.Images.Add(CType(resources.GetObject("grdFormasPago.Images5"), System.Drawing.Image))
        Me.grdFormasPago.Images.Add(CType(resources.GetObject("grdFormasPago.Images6"), System.Drawing.Image))
        Me.grdFormasPago.LinesPerRow = 2
        Me.grdFormasPago.Location = New System.Drawing.Point(184, 18)
        Me.grdFormasPago.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdFormasPago.Name = "grdFormasPago"
        Me.grdFormasPago.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdFormasPago.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdFormasPago.PreviewInfo.ZoomFactor = 75.0R
        Me.grdFormasPago.PrintInfo.PageSettings = CType(resources.GetObject("grdFormasPago.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdFormasPago.RecordSelectors = False
        Me.grdFormasPago.RecordSelectorWidth = 17
        Me.grdFormasPago.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdFormasPago.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdFormasPago.RowHeight = 40
        Me.grdFormasPago.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdFormasPago.Size = New System.Drawing.Size(502, 156)
        Me.grdFormasPago.TabIndex = 167
        Me.grdFormasPago.Text = "C1TrueDBGrid1"
        Me.grdFormasPago.PropBag = resources.GetString("grdFormasPago.PropBag")
        '
        'lblCambio
        '
        Appearance52.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(72, Byte), Integer))
        Appearance52.TextHAlignAsString = "Right"
        Appearance52.TextVAlignAsString = "Middle"
        Me.lblCambio.Appearance = Appearance52
        Me.lblCambio.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblCambio.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCambio.Location = New System.Drawing.Point(547, 201)
        Me.lblCambio.Name = "lblCambio"
        Me.lblCambio.Size = New System.Drawing.Size(138, 35)
        Me.lblCambio.TabIndex = 151
        Me.lblCambio.Text = "$ 180.00"
        '
        'lblTotalPago
        '
        Appearance53.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance53.TextHAlignAsString = "Right"
        Appearance53.TextVAlignAsString = "Middle"
        Me.lblTotalPago.Appearance = Appearance53
        Me.lblTotalPago.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblTotalPago.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalPago.Location = New System.Drawing.Point(282, 201)
        Me.lblTotalPago.Name = "lblTotalPago"
        Me.lblTotalPago.Size = New System.Drawing.Size(138, 35)
        Me.lblTotalPago.TabIndex = 150
        Me.lblTotalPago.Text = "$ 500.00"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(475, 210)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 21)
        Me.Label6.TabIndex = 149
        Me.Label6.Text = "Cambio"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(179, 210)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(91, 21)
        Me.Label4.TabIndex = 148
        Me.Label4.Text = "Total Pago"
        '
        'btnDevolver
        '
        Me.btnDevolver.BackColor = System.Drawing.Color.White
        Me.btnDevolver.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnDevolver.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnDevolver.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnDevolver.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDevolver.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDevolver.Image = My.Resources.Resources.cart_delete
        Me.btnDevolver.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDevolver.Location = New System.Drawing.Point(678, 488)
        Me.btnDevolver.Name = "btnDevolver"
        Me.btnDevolver.Size = New System.Drawing.Size(60, 60)
        Me.btnDevolver.TabIndex = 2
        Me.btnDevolver.Text = "F6"
        Me.btnDevolver.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        ToolTipInfo1.ToolTipText = "Devolver"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnDevolver, ToolTipInfo1)
        Me.btnDevolver.UseVisualStyleBackColor = False
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        '
        'btnF4
        '
        Me.btnF4.BackColor = System.Drawing.Color.White
        Me.btnF4.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnF4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnF4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnF4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnF4.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnF4.Image = My.Resources.Resources.asterisco
        Me.btnF4.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnF4.Location = New System.Drawing.Point(617, 488)
        Me.btnF4.Name = "btnF4"
        Me.btnF4.Size = New System.Drawing.Size(60, 60)
        Me.btnF4.TabIndex = 3
        Me.btnF4.Text = "F4"
        Me.btnF4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        ToolTipInfo8.ToolTipText = "Capturar Cantidad de Productos"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnF4, ToolTipInfo8)
        Me.btnF4.UseVisualStyleBackColor = False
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
        Me.btnSupr.Location = New System.Drawing.Point(556, 488)
        Me.btnSupr.Name = "btnSupr"
        Me.btnSupr.Size = New System.Drawing.Size(60, 60)
        Me.btnSupr.TabIndex = 4
        Me.btnSupr.Text = "Supr"
        Me.btnSupr.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        ToolTipInfo4.ToolTipText = "Suprimir producto"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnSupr, ToolTipInfo4)
        Me.btnSupr.UseVisualStyleBackColor = False
        '
        'FormasPagoDS1
        '
        Me.FormasPagoDS1.DataSetName = "FormasPagoDS"
        Me.FormasPagoDS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'cajFrmCapturaDevoluciones
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.CerrarPantallaEsc = False
        Me.ClientSize = New System.Drawing.Size(880, 575)
        Me.Controls.Add(Me.pnlNoMasTickets)
        Me.Controls.Add(Me.pnlFormasPago)
        Me.Controls.Add(Me.btnBuscar)
        Me.Controls.Add(Me.btnDevolver)
        Me.Controls.Add(Me.btnF4)
        Me.Controls.Add(Me.btnSupr)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.pnlListadoDevoluciones)
        Me.Controls.Add(Me.pnlCapturaDevolucion)
        Me.Name = "cajFrmCapturaDevoluciones"
        Me.Text = "Devoluciones de Venta"
        Me.Controls.SetChildIndex(Me.lblEncabezadoForma, 0)
        Me.Controls.SetChildIndex(Me.btnCerrar, 0)
        Me.Controls.SetChildIndex(Me.txtConsulta, 0)
        Me.Controls.SetChildIndex(Me.grdConsultaRapida, 0)
        Me.Controls.SetChildIndex(Me.pnlCapturaDevolucion, 0)
        Me.Controls.SetChildIndex(Me.pnlListadoDevoluciones, 0)
        Me.Controls.SetChildIndex(Me.btnGuardar, 0)
        Me.Controls.SetChildIndex(Me.btnSupr, 0)
        Me.Controls.SetChildIndex(Me.btnF4, 0)
        Me.Controls.SetChildIndex(Me.btnDevolver, 0)
        Me.Controls.SetChildIndex(Me.btnBuscar, 0)
        Me.Controls.SetChildIndex(Me.pnlFormasPago, 0)
        Me.Controls.SetChildIndex(Me.pnlNoMasTickets, 0)
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlListadoDevoluciones.ResumeLayout(False)
        Me.pnlListadoDevoluciones.PerformLayout()
        CType(Me.txtFiltro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdDetalleVenta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VentasListadoDS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdListadoVentas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCapturaDevolucion.ResumeLayout(False)
        CType(Me.txtConsultaProducto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdDetalleVentaSeleccionada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DevolucionesDS1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFormasPago.ResumeLayout(False)
        Me.pnlFormasPago.PerformLayout()
        Me.pnlNoMasTickets.ResumeLayout(False)
        Me.pnlNoMasTickets.PerformLayout()
        CType(Me.pbNMT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNMTCorreoCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCredito, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEfectivo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFormasPago, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FormasPagoDS1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
