Partial Class comFrmComprasDevoluciones
    Inherits BelvoVio.cnfFrmBase

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(comFrmComprasDevoluciones))
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Devolver", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo8 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Buscar", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo7 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Guardar", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo6 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Suprimir producto", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo5 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Capturar Cantidad de Productos", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.btnDevolver = New System.Windows.Forms.Button
        Me.btnBuscar = New System.Windows.Forms.Button
        Me.btnGuardar = New System.Windows.Forms.Button
        Me.pnlListadoDevoluciones = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtFiltro = New C1.Win.C1Input.C1TextBox
        Me.rb3Meses = New Janus.Windows.EditControls.UIRadioButton
        Me.rbMes = New Janus.Windows.EditControls.UIRadioButton
        Me.rbSemana = New Janus.Windows.EditControls.UIRadioButton
        Me.grdDetalleCompra = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.ComprasDS = New ModuloCompras.ComprasDS
        Me.grdListadoCompras = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.lblProveedorFolio = New System.Windows.Forms.Label
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.btnSupr = New System.Windows.Forms.Button
        Me.btnF4 = New System.Windows.Forms.Button
        Me.pnlCapturaDevolucion = New System.Windows.Forms.Panel
        Me.lblImporteBonificacionPorProductoNC = New System.Windows.Forms.Label
        Me.lblImporteBonificacionTotalNC = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblTotalPiezas = New Infragistics.Win.Misc.UltraLabel
        Me.lblImporteTotal = New Infragistics.Win.Misc.UltraLabel
        Me.lblPiezas = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblIVA = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblDescuento = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblOferta = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblSubTotal = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtConsultaProducto = New C1.Win.C1Input.C1TextBox
        Me.grdDetalleCompraSeleccionada = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.DevolucionesDS = New ModuloCompras.DevolucionesDS
        Me.lblPedido = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.lblFecha = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.lblProveedor = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.lblDocumento = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlListadoDevoluciones.SuspendLayout()
        CType(Me.txtFiltro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdDetalleCompra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComprasDS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdListadoCompras, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCapturaDevolucion.SuspendLayout()
        CType(Me.txtConsultaProducto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdDetalleCompraSeleccionada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DevolucionesDS, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.btnDevolver.TabIndex = 133
        Me.btnDevolver.Text = "F6"
        Me.btnDevolver.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo1.ToolTipText = "Devolver"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnDevolver, UltraToolTipInfo1)
        Me.btnDevolver.UseVisualStyleBackColor = False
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
        Me.btnBuscar.TabIndex = 132
        Me.btnBuscar.Text = "F3"
        Me.btnBuscar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo8.ToolTipText = "Buscar"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnBuscar, UltraToolTipInfo8)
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
        Me.btnGuardar.TabIndex = 131
        Me.btnGuardar.Text = "F12"
        Me.btnGuardar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo7.ToolTipText = "Guardar"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnGuardar, UltraToolTipInfo7)
        Me.btnGuardar.UseVisualStyleBackColor = False
        '
        'pnlListadoDevoluciones
        '
        Me.pnlListadoDevoluciones.Controls.Add(Me.Label1)
        Me.pnlListadoDevoluciones.Controls.Add(Me.Label2)
        Me.pnlListadoDevoluciones.Controls.Add(Me.txtFiltro)
        Me.pnlListadoDevoluciones.Controls.Add(Me.rb3Meses)
        Me.pnlListadoDevoluciones.Controls.Add(Me.rbMes)
        Me.pnlListadoDevoluciones.Controls.Add(Me.rbSemana)
        Me.pnlListadoDevoluciones.Controls.Add(Me.grdDetalleCompra)
        Me.pnlListadoDevoluciones.Controls.Add(Me.grdListadoCompras)
        Me.pnlListadoDevoluciones.Controls.Add(Me.lblProveedorFolio)
        Me.pnlListadoDevoluciones.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlListadoDevoluciones.Location = New System.Drawing.Point(2, 48)
        Me.pnlListadoDevoluciones.Name = "pnlListadoDevoluciones"
        Me.pnlListadoDevoluciones.Size = New System.Drawing.Size(870, 565)
        Me.pnlListadoDevoluciones.TabIndex = 130
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkRed
        Me.Label1.Location = New System.Drawing.Point(654, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(212, 13)
        Me.Label1.TabIndex = 167
        Me.Label1.Text = "< F5 > Para cambiar el filtro del periodo"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkRed
        Me.Label2.Location = New System.Drawing.Point(14, 438)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(457, 26)
        Me.Label2.TabIndex = 168
        Me.Label2.Text = "* Puede realizar devoluciones de compras más antiguas proporcionando el Documento " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "d" & _
            "irectamente en el área de búsqueda."
        '
        'txtFiltro
        '
        Me.txtFiltro.Location = New System.Drawing.Point(124, 51)
        Me.txtFiltro.Name = "txtFiltro"
        Me.txtFiltro.Size = New System.Drawing.Size(742, 25)
        Me.txtFiltro.TabIndex = 0
        Me.txtFiltro.Tag = Nothing
        '
        'rb3Meses
        '
        Me.rb3Meses.AutoSize = True
        Me.rb3Meses.Location = New System.Drawing.Point(589, 10)
        Me.rb3Meses.Name = "rb3Meses"
        Me.rb3Meses.Size = New System.Drawing.Size(156, 22)
        Me.rb3Meses.TabIndex = 165
        Me.rb3Meses.Text = "De los últimos 3 meses"
        '
        'rbMes
        '
        Me.rbMes.AutoSize = True
        Me.rbMes.Location = New System.Drawing.Point(363, 10)
        Me.rbMes.Name = "rbMes"
        Me.rbMes.Size = New System.Drawing.Size(68, 22)
        Me.rbMes.TabIndex = 164
        Me.rbMes.Text = "Del mes"
        '
        'rbSemana
        '
        Me.rbSemana.AutoSize = True
        Me.rbSemana.Location = New System.Drawing.Point(51, 10)
        Me.rbSemana.Name = "rbSemana"
        Me.rbSemana.Size = New System.Drawing.Size(100, 22)
        Me.rbSemana.TabIndex = 163
        Me.rbSemana.Text = "De la semana"
        '
        'grdDetalleCompra
        '
        Me.grdDetalleCompra.AllowColMove = False
        Me.grdDetalleCompra.AllowColSelect = False
        Me.grdDetalleCompra.AllowDelete = True
        Me.grdDetalleCompra.AllowFilter = False
        Me.grdDetalleCompra.AllowRowSelect = False
        Me.grdDetalleCompra.AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.None
        Me.grdDetalleCompra.AllowSort = False
        Me.grdDetalleCompra.AlternatingRows = True
        Me.grdDetalleCompra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdDetalleCompra.CaptionHeight = 22
        Me.grdDetalleCompra.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdDetalleCompra.DataMember = "ListadoComprasCab.ListadoComprasCab_ListadoComprasDet"
        Me.grdDetalleCompra.DataSource = Me.ComprasDS
        Me.grdDetalleCompra.EmptyRows = True
        Me.grdDetalleCompra.ExtendRightColumn = True
        Me.grdDetalleCompra.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdDetalleCompra.Images.Add(CType(resources.GetObject("grdDetalleCompra.Images"), System.Drawing.Image))
        Me.grdDetalleCompra.Images.Add(CType(resources.GetObject("grdDetalleCompra.Images1"), System.Drawing.Image))
        Me.grdDetalleCompra.Images.Add(CType(resources.GetObject("grdDetalleCompra.Images2"), System.Drawing.Image))
        Me.grdDetalleCompra.Images.Add(CType(resources.GetObject("grdDetalleCompra.Images3"), System.Drawing.Image))
        Me.grdDetalleCompra.Images.Add(CType(resources.GetObject("grdDetalleCompra.Images4"), System.Drawing.Image))
        Me.grdDetalleCompra.Images.Add(CType(resources.GetObject("grdDetalleCompra.Images5"), System.Drawing.Image))
        Me.grdDetalleCompra.Images.Add(CType(resources.GetObject("grdDetalleCompra.Images6"), System.Drawing.Image))
        Me.grdDetalleCompra.LinesPerRow = 2
        Me.grdDetalleCompra.Location = New System.Drawing.Point(15, 318)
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
        Me.grdDetalleCompra.Size = New System.Drawing.Size(851, 117)
        Me.grdDetalleCompra.TabIndex = 160
        Me.grdDetalleCompra.Text = "C1TrueDBGrid1"
        Me.grdDetalleCompra.PropBag = resources.GetString("grdDetalleCompra.PropBag")
        '
        'ComprasDS
        '
        Me.ComprasDS.DataSetName = "ComprasDS"
        Me.ComprasDS.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'grdListadoCompras
        '
        Me.grdListadoCompras.AllowColMove = False
        Me.grdListadoCompras.AllowColSelect = False
        Me.grdListadoCompras.AllowDelete = True
        Me.grdListadoCompras.AllowFilter = False
        Me.grdListadoCompras.AllowRowSelect = False
        Me.grdListadoCompras.AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.None
        Me.grdListadoCompras.AllowSort = False
        Me.grdListadoCompras.AlternatingRows = True
        Me.grdListadoCompras.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdListadoCompras.CaptionHeight = 22
        Me.grdListadoCompras.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdListadoCompras.DataMember = "ListadoComprasCab"
        Me.grdListadoCompras.DataSource = Me.ComprasDS
        Me.grdListadoCompras.EmptyRows = True
        Me.grdListadoCompras.ExtendRightColumn = True
        Me.grdListadoCompras.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdListadoCompras.Images.Add(CType(resources.GetObject("grdListadoCompras.Images"), System.Drawing.Image))
        Me.grdListadoCompras.Images.Add(CType(resources.GetObject("grdListadoCompras.Images1"), System.Drawing.Image))
        Me.grdListadoCompras.Images.Add(CType(resources.GetObject("grdListadoCompras.Images2"), System.Drawing.Image))
        Me.grdListadoCompras.Images.Add(CType(resources.GetObject("grdListadoCompras.Images3"), System.Drawing.Image))
        Me.grdListadoCompras.Images.Add(CType(resources.GetObject("grdListadoCompras.Images4"), System.Drawing.Image))
        Me.grdListadoCompras.Images.Add(CType(resources.GetObject("grdListadoCompras.Images5"), System.Drawing.Image))
        Me.grdListadoCompras.Images.Add(CType(resources.GetObject("grdListadoCompras.Images6"), System.Drawing.Image))
        Me.grdListadoCompras.LinesPerRow = 2
        Me.grdListadoCompras.Location = New System.Drawing.Point(15, 80)
        Me.grdListadoCompras.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdListadoCompras.Name = "grdListadoCompras"
        Me.grdListadoCompras.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdListadoCompras.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdListadoCompras.PreviewInfo.ZoomFactor = 75
        Me.grdListadoCompras.PrintInfo.PageSettings = CType(resources.GetObject("grdListadoCompras.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdListadoCompras.RecordSelectors = False
        Me.grdListadoCompras.RecordSelectorWidth = 17
        Me.grdListadoCompras.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdListadoCompras.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdListadoCompras.RowHeight = 24
        Me.grdListadoCompras.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdListadoCompras.Size = New System.Drawing.Size(851, 238)
        Me.grdListadoCompras.TabIndex = 159
        Me.grdListadoCompras.Text = "C1TrueDBGrid1"
        Me.grdListadoCompras.PropBag = resources.GetString("grdListadoCompras.PropBag")
        '
        'lblProveedorFolio
        '
        Me.lblProveedorFolio.AutoSize = True
        Me.lblProveedorFolio.Location = New System.Drawing.Point(14, 54)
        Me.lblProveedorFolio.Name = "lblProveedorFolio"
        Me.lblProveedorFolio.Size = New System.Drawing.Size(110, 17)
        Me.lblProveedorFolio.TabIndex = 121
        Me.lblProveedorFolio.Text = "Proveedor / Folio"
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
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
        Me.btnSupr.TabIndex = 138
        Me.btnSupr.Text = "Supr"
        Me.btnSupr.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo6.ToolTipText = "Suprimir producto"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnSupr, UltraToolTipInfo6)
        Me.btnSupr.UseVisualStyleBackColor = False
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
        Me.btnF4.TabIndex = 137
        Me.btnF4.Text = "F4"
        Me.btnF4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo5.ToolTipText = "Capturar Cantidad de Productos"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnF4, UltraToolTipInfo5)
        Me.btnF4.UseVisualStyleBackColor = False
        '
        'pnlCapturaDevolucion
        '
        Me.pnlCapturaDevolucion.Controls.Add(Me.lblImporteBonificacionPorProductoNC)
        Me.pnlCapturaDevolucion.Controls.Add(Me.lblImporteBonificacionTotalNC)
        Me.pnlCapturaDevolucion.Controls.Add(Me.Label12)
        Me.pnlCapturaDevolucion.Controls.Add(Me.Label3)
        Me.pnlCapturaDevolucion.Controls.Add(Me.lblTotalPiezas)
        Me.pnlCapturaDevolucion.Controls.Add(Me.lblImporteTotal)
        Me.pnlCapturaDevolucion.Controls.Add(Me.lblPiezas)
        Me.pnlCapturaDevolucion.Controls.Add(Me.Label10)
        Me.pnlCapturaDevolucion.Controls.Add(Me.lblIVA)
        Me.pnlCapturaDevolucion.Controls.Add(Me.Label11)
        Me.pnlCapturaDevolucion.Controls.Add(Me.lblDescuento)
        Me.pnlCapturaDevolucion.Controls.Add(Me.Label8)
        Me.pnlCapturaDevolucion.Controls.Add(Me.lblOferta)
        Me.pnlCapturaDevolucion.Controls.Add(Me.Label6)
        Me.pnlCapturaDevolucion.Controls.Add(Me.lblSubTotal)
        Me.pnlCapturaDevolucion.Controls.Add(Me.Label4)
        Me.pnlCapturaDevolucion.Controls.Add(Me.txtConsultaProducto)
        Me.pnlCapturaDevolucion.Controls.Add(Me.grdDetalleCompraSeleccionada)
        Me.pnlCapturaDevolucion.Controls.Add(Me.lblPedido)
        Me.pnlCapturaDevolucion.Controls.Add(Me.UltraLabel4)
        Me.pnlCapturaDevolucion.Controls.Add(Me.lblFecha)
        Me.pnlCapturaDevolucion.Controls.Add(Me.UltraLabel5)
        Me.pnlCapturaDevolucion.Controls.Add(Me.lblProveedor)
        Me.pnlCapturaDevolucion.Controls.Add(Me.UltraLabel3)
        Me.pnlCapturaDevolucion.Controls.Add(Me.lblDocumento)
        Me.pnlCapturaDevolucion.Controls.Add(Me.UltraLabel1)
        Me.pnlCapturaDevolucion.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlCapturaDevolucion.Location = New System.Drawing.Point(12, 32)
        Me.pnlCapturaDevolucion.Name = "pnlCapturaDevolucion"
        Me.pnlCapturaDevolucion.Size = New System.Drawing.Size(870, 565)
        Me.pnlCapturaDevolucion.TabIndex = 134
        '
        'lblImporteBonificacionPorProductoNC
        '
        Me.lblImporteBonificacionPorProductoNC.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lblImporteBonificacionPorProductoNC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblImporteBonificacionPorProductoNC.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImporteBonificacionPorProductoNC.Location = New System.Drawing.Point(347, 381)
        Me.lblImporteBonificacionPorProductoNC.Name = "lblImporteBonificacionPorProductoNC"
        Me.lblImporteBonificacionPorProductoNC.Size = New System.Drawing.Size(100, 25)
        Me.lblImporteBonificacionPorProductoNC.TabIndex = 187
        Me.lblImporteBonificacionPorProductoNC.Text = "$ 0.00"
        Me.lblImporteBonificacionPorProductoNC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblImporteBonificacionTotalNC
        '
        Me.lblImporteBonificacionTotalNC.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lblImporteBonificacionTotalNC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblImporteBonificacionTotalNC.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImporteBonificacionTotalNC.Location = New System.Drawing.Point(347, 413)
        Me.lblImporteBonificacionTotalNC.Name = "lblImporteBonificacionTotalNC"
        Me.lblImporteBonificacionTotalNC.Size = New System.Drawing.Size(100, 25)
        Me.lblImporteBonificacionTotalNC.TabIndex = 191
        Me.lblImporteBonificacionTotalNC.Text = "$ 0.00"
        Me.lblImporteBonificacionTotalNC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(200, 381)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(141, 32)
        Me.Label12.TabIndex = 190
        Me.Label12.Text = "Bonificación Unitaria Nota Crédito"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(200, 413)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 41)
        Me.Label3.TabIndex = 186
        Me.Label3.Text = "Bonificación Total Nota Crédito"
        '
        'lblTotalPiezas
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(254, Byte), Integer))
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblTotalPiezas.Appearance = Appearance1
        Me.lblTotalPiezas.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblTotalPiezas.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalPiezas.Location = New System.Drawing.Point(764, 408)
        Me.lblTotalPiezas.Name = "lblTotalPiezas"
        Me.lblTotalPiezas.Size = New System.Drawing.Size(103, 25)
        Me.lblTotalPiezas.TabIndex = 185
        Me.lblTotalPiezas.Text = "2"
        '
        'lblImporteTotal
        '
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(254, Byte), Integer))
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblImporteTotal.Appearance = Appearance3
        Me.lblImporteTotal.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblImporteTotal.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImporteTotal.Location = New System.Drawing.Point(722, 379)
        Me.lblImporteTotal.Name = "lblImporteTotal"
        Me.lblImporteTotal.Size = New System.Drawing.Size(145, 25)
        Me.lblImporteTotal.TabIndex = 184
        Me.lblImporteTotal.Text = "$ 100.00"
        '
        'lblPiezas
        '
        Me.lblPiezas.AutoSize = True
        Me.lblPiezas.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPiezas.Location = New System.Drawing.Point(676, 410)
        Me.lblPiezas.Name = "lblPiezas"
        Me.lblPiezas.Size = New System.Drawing.Size(81, 17)
        Me.lblPiezas.TabIndex = 183
        Me.lblPiezas.Text = "Total Piezas"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(676, 381)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(39, 17)
        Me.Label10.TabIndex = 182
        Me.Label10.Text = "Total"
        '
        'lblIVA
        '
        Me.lblIVA.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lblIVA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblIVA.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIVA.Location = New System.Drawing.Point(69, 406)
        Me.lblIVA.Name = "lblIVA"
        Me.lblIVA.Size = New System.Drawing.Size(100, 25)
        Me.lblIVA.TabIndex = 181
        Me.lblIVA.Text = "$ 0.00"
        Me.lblIVA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(7, 411)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(36, 17)
        Me.Label11.TabIndex = 180
        Me.Label11.Text = "I.V.A."
        '
        'lblDescuento
        '
        Me.lblDescuento.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lblDescuento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDescuento.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescuento.Location = New System.Drawing.Point(69, 462)
        Me.lblDescuento.Name = "lblDescuento"
        Me.lblDescuento.Size = New System.Drawing.Size(100, 25)
        Me.lblDescuento.TabIndex = 179
        Me.lblDescuento.Text = "$ 0.00"
        Me.lblDescuento.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(7, 469)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(51, 17)
        Me.Label8.TabIndex = 178
        Me.Label8.Text = "Descto."
        '
        'lblOferta
        '
        Me.lblOferta.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lblOferta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOferta.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOferta.Location = New System.Drawing.Point(69, 434)
        Me.lblOferta.Name = "lblOferta"
        Me.lblOferta.Size = New System.Drawing.Size(100, 25)
        Me.lblOferta.TabIndex = 177
        Me.lblOferta.Text = "$ 0.00"
        Me.lblOferta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(7, 440)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(45, 17)
        Me.Label6.TabIndex = 176
        Me.Label6.Text = "Oferta"
        '
        'lblSubTotal
        '
        Me.lblSubTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lblSubTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSubTotal.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubTotal.Location = New System.Drawing.Point(69, 378)
        Me.lblSubTotal.Name = "lblSubTotal"
        Me.lblSubTotal.Size = New System.Drawing.Size(100, 25)
        Me.lblSubTotal.TabIndex = 175
        Me.lblSubTotal.Text = "$ 0.00"
        Me.lblSubTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 381)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 17)
        Me.Label4.TabIndex = 174
        Me.Label4.Text = "SubTotal"
        '
        'txtConsultaProducto
        '
        Me.txtConsultaProducto.Location = New System.Drawing.Point(5, 349)
        Me.txtConsultaProducto.Name = "txtConsultaProducto"
        Me.txtConsultaProducto.Size = New System.Drawing.Size(862, 25)
        Me.txtConsultaProducto.TabIndex = 159
        Me.txtConsultaProducto.Tag = Nothing
        Me.txtConsultaProducto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'grdDetalleCompraSeleccionada
        '
        Me.grdDetalleCompraSeleccionada.AllowColMove = False
        Me.grdDetalleCompraSeleccionada.AllowColSelect = False
        Me.grdDetalleCompraSeleccionada.AllowFilter = False
        Me.grdDetalleCompraSeleccionada.AllowRowSelect = False
        Me.grdDetalleCompraSeleccionada.AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.None
        Me.grdDetalleCompraSeleccionada.AllowSort = False
        Me.grdDetalleCompraSeleccionada.AlternatingRows = True
        Me.grdDetalleCompraSeleccionada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdDetalleCompraSeleccionada.CaptionHeight = 22
        Me.grdDetalleCompraSeleccionada.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdDetalleCompraSeleccionada.DataMember = "comDevolucionesDet"
        Me.grdDetalleCompraSeleccionada.DataSource = Me.DevolucionesDS
        Me.grdDetalleCompraSeleccionada.EmptyRows = True
        Me.grdDetalleCompraSeleccionada.ExtendRightColumn = True
        Me.grdDetalleCompraSeleccionada.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdDetalleCompraSeleccionada.Images.Add(CType(resources.GetObject("grdDetalleCompraSeleccionada.Images"), System.Drawing.Image))
        Me.grdDetalleCompraSeleccionada.Images.Add(CType(resources.GetObject("grdDetalleCompraSeleccionada.Images1"), System.Drawing.Image))
        Me.grdDetalleCompraSeleccionada.Images.Add(CType(resources.GetObject("grdDetalleCompraSeleccionada.Images2"), System.Drawing.Image))
        Me.grdDetalleCompraSeleccionada.Images.Add(CType(resources.GetObject("grdDetalleCompraSeleccionada.Images3"), System.Drawing.Image))
        Me.grdDetalleCompraSeleccionada.Images.Add(CType(resources.GetObject("grdDetalleCompraSeleccionada.Images4"), System.Drawing.Image))
        Me.grdDetalleCompraSeleccionada.Images.Add(CType(resources.GetObject("grdDetalleCompraSeleccionada.Images5"), System.Drawing.Image))
        Me.grdDetalleCompraSeleccionada.Images.Add(CType(resources.GetObject("grdDetalleCompraSeleccionada.Images6"), System.Drawing.Image))
        Me.grdDetalleCompraSeleccionada.LinesPerRow = 2
        Me.grdDetalleCompraSeleccionada.Location = New System.Drawing.Point(5, 79)
        Me.grdDetalleCompraSeleccionada.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdDetalleCompraSeleccionada.Name = "grdDetalleCompraSeleccionada"
        Me.grdDetalleCompraSeleccionada.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdDetalleCompraSeleccionada.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdDetalleCompraSeleccionada.PreviewInfo.ZoomFactor = 75
        Me.grdDetalleCompraSeleccionada.PrintInfo.PageSettings = CType(resources.GetObject("grdDetalleCompraSeleccionada.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdDetalleCompraSeleccionada.RecordSelectors = False
        Me.grdDetalleCompraSeleccionada.RecordSelectorWidth = 17
        Me.grdDetalleCompraSeleccionada.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdDetalleCompraSeleccionada.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdDetalleCompraSeleccionada.RowHeight = 24
        Me.grdDetalleCompraSeleccionada.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdDetalleCompraSeleccionada.Size = New System.Drawing.Size(862, 268)
        Me.grdDetalleCompraSeleccionada.TabIndex = 158
        Me.grdDetalleCompraSeleccionada.Text = "C1TrueDBGrid1"
        Me.grdDetalleCompraSeleccionada.PropBag = resources.GetString("grdDetalleCompraSeleccionada.PropBag")
        '
        'DevolucionesDS
        '
        Me.DevolucionesDS.DataSetName = "DevolucionesDS"
        Me.DevolucionesDS.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lblPedido
        '
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance5.TextHAlignAsString = "Left"
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblPedido.Appearance = Appearance5
        Me.lblPedido.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblPedido.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPedido.Location = New System.Drawing.Point(727, 15)
        Me.lblPedido.Name = "lblPedido"
        Me.lblPedido.Size = New System.Drawing.Size(140, 24)
        Me.lblPedido.TabIndex = 157
        Me.lblPedido.Text = "P00000001"
        '
        'UltraLabel4
        '
        Me.UltraLabel4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(679, 16)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(70, 23)
        Me.UltraLabel4.TabIndex = 156
        Me.UltraLabel4.Text = "Pedido"
        '
        'lblFecha
        '
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance9.TextHAlignAsString = "Center"
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblFecha.Appearance = Appearance9
        Me.lblFecha.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblFecha.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFecha.Location = New System.Drawing.Point(421, 15)
        Me.lblFecha.Name = "lblFecha"
        Me.lblFecha.Size = New System.Drawing.Size(129, 24)
        Me.lblFecha.TabIndex = 149
        Me.lblFecha.Text = "10/Oct/2009"
        '
        'UltraLabel5
        '
        Me.UltraLabel5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(378, 16)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(43, 23)
        Me.UltraLabel5.TabIndex = 148
        Me.UltraLabel5.Text = "Fecha"
        '
        'lblProveedor
        '
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance10.TextHAlignAsString = "Left"
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblProveedor.Appearance = Appearance10
        Me.lblProveedor.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblProveedor.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProveedor.Location = New System.Drawing.Point(96, 46)
        Me.lblProveedor.Name = "lblProveedor"
        Me.lblProveedor.Size = New System.Drawing.Size(771, 24)
        Me.lblProveedor.TabIndex = 147
        Me.lblProveedor.Text = "Laura Pérez Ruiz"
        '
        'UltraLabel3
        '
        Me.UltraLabel3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(18, 47)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(70, 23)
        Me.UltraLabel3.TabIndex = 146
        Me.UltraLabel3.Text = "Proveedor"
        '
        'lblDocumento
        '
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance8.TextHAlignAsString = "Left"
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblDocumento.Appearance = Appearance8
        Me.lblDocumento.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblDocumento.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDocumento.Location = New System.Drawing.Point(96, 15)
        Me.lblDocumento.Name = "lblDocumento"
        Me.lblDocumento.Size = New System.Drawing.Size(160, 24)
        Me.lblDocumento.TabIndex = 145
        Me.lblDocumento.Text = "A0000984"
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(18, 16)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(79, 23)
        Me.UltraLabel1.TabIndex = 124
        Me.UltraLabel1.Text = "Documento"
        '
        'comFrmComprasDevoluciones
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.CerrarPantallaEsc = False
        Me.ClientSize = New System.Drawing.Size(880, 575)
        Me.Controls.Add(Me.btnSupr)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.btnF4)
        Me.Controls.Add(Me.btnDevolver)
        Me.Controls.Add(Me.btnBuscar)
        Me.Controls.Add(Me.pnlListadoDevoluciones)
        Me.Controls.Add(Me.pnlCapturaDevolucion)
        Me.Name = "comFrmComprasDevoluciones"
        Me.Text = "Devoluciones de Compra"
        Me.Controls.SetChildIndex(Me.txtConsulta, 0)
        Me.Controls.SetChildIndex(Me.lblEncabezadoForma, 0)
        Me.Controls.SetChildIndex(Me.grdConsultaRapida, 0)
        Me.Controls.SetChildIndex(Me.btnCerrar, 0)
        Me.Controls.SetChildIndex(Me.pnlCapturaDevolucion, 0)
        Me.Controls.SetChildIndex(Me.pnlListadoDevoluciones, 0)
        Me.Controls.SetChildIndex(Me.btnBuscar, 0)
        Me.Controls.SetChildIndex(Me.btnDevolver, 0)
        Me.Controls.SetChildIndex(Me.btnF4, 0)
        Me.Controls.SetChildIndex(Me.btnGuardar, 0)
        Me.Controls.SetChildIndex(Me.btnSupr, 0)
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlListadoDevoluciones.ResumeLayout(False)
        Me.pnlListadoDevoluciones.PerformLayout()
        CType(Me.txtFiltro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdDetalleCompra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComprasDS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdListadoCompras, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCapturaDevolucion.ResumeLayout(False)
        Me.pnlCapturaDevolucion.PerformLayout()
        CType(Me.txtConsultaProducto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdDetalleCompraSeleccionada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DevolucionesDS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
