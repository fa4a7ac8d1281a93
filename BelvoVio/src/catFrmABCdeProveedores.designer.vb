Partial Class catFrmABCdeProveedores
    Inherits BelvoVio.cnfFrmBaseCatalogos

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim UltraToolTipInfo5 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Buscar", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo6 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Guardar", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo7 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Nuevo", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo8 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Modificar", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo10 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Imprimir", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo9 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Seleccione los Retiros de Caja a Aplicar", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo13 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Seleccione las Notas de Crédito a Aplicar", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(catFrmABCdeProveedores))
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Detalle de Abonos", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Estado de Cuenta", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo3 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Abonar", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Style1 As C1.Win.C1List.Style = New C1.Win.C1List.Style()
        Dim Style2 As C1.Win.C1List.Style = New C1.Win.C1List.Style()
        Dim Style3 As C1.Win.C1List.Style = New C1.Win.C1List.Style()
        Dim Style4 As C1.Win.C1List.Style = New C1.Win.C1List.Style()
        Dim Style5 As C1.Win.C1List.Style = New C1.Win.C1List.Style()
        Dim Style6 As C1.Win.C1List.Style = New C1.Win.C1List.Style()
        Dim Style7 As C1.Win.C1List.Style = New C1.Win.C1List.Style()
        Dim Style8 As C1.Win.C1List.Style = New C1.Win.C1List.Style()
        Dim UltraToolTipInfo14 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Cancelar Pago", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo4 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Notas de Crédito", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Me.C1TrueDBGrid2 = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.C1TrueDBGrid1 = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblSaldoCliente = New Infragistics.Win.Misc.UltraLabel()
        Me.chkActivo = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.txtTelefono = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblTelefono = New System.Windows.Forms.Label()
        Me.txtDireccion = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblDireccion = New System.Windows.Forms.Label()
        Me.txtNombreProveedor = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblNomb = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnlDetalleAbonos = New System.Windows.Forms.Panel()
        Me.grdDetalleAbonos = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.pnlCabeceroProveedor = New System.Windows.Forms.Panel()
        Me.lblImporteSaldo = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblImporteNotasCredito = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel20 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblNombreProveedor = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel18 = New Infragistics.Win.Misc.UltraLabel()
        Me.pnlEstadoCuenta = New System.Windows.Forms.Panel()
        Me.grdDetalleEstadoCuenta = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.grdEstadoCuenta = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.pnlCapturaAbonos = New System.Windows.Forms.Panel()
        Me.lblFaltaPorPagar = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtImporteAbonar = New C1.Win.C1Input.C1TextBox()
        Me.btnRetirosCaja = New System.Windows.Forms.Button()
        Me.lblTotalRetirosCaja = New Infragistics.Win.Misc.UltraLabel()
        Me.btnNotasCredito = New System.Windows.Forms.Button()
        Me.btnObservacionesCancelar = New Janus.Windows.EditControls.UIButton()
        Me.btnObservacionesAceptar = New Janus.Windows.EditControls.UIButton()
        Me.lblTotalNotaCredito = New Infragistics.Win.Misc.UltraLabel()
        Me.grdAbonoCompras = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblRestaSobra = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTotalCompras = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel()
        Me.pnlNotasCredito = New System.Windows.Forms.Panel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.btnNotasCreditoCancelar = New Janus.Windows.EditControls.UIButton()
        Me.btnNotasCreditoOK = New Janus.Windows.EditControls.UIButton()
        Me.grdNotasCredito = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.grdListadoProveedores = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.btnDetalleAbonos = New System.Windows.Forms.Button()
        Me.btnEstadoCuenta = New System.Windows.Forms.Button()
        Me.btnAbonar = New System.Windows.Forms.Button()
        Me.cboTipoProveedor = New C1.Win.C1List.C1Combo()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.btnCancelarPago = New System.Windows.Forms.Button()
        Me.pnlRetirosCaja = New System.Windows.Forms.Panel()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.btnRetirosCajaCancelar = New Janus.Windows.EditControls.UIButton()
        Me.btnRetirosCajaOK = New Janus.Windows.EditControls.UIButton()
        Me.grdRetirosCaja = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDescuento = New C1.Win.C1Input.C1TextBox()
        Me.pnlRegNotasCredito = New System.Windows.Forms.Panel()
        Me.lblSelDiferencia = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel()
        Me.btnRegNCSeleccionar = New Janus.Windows.EditControls.UIButton()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btnRegNCCancel = New Janus.Windows.EditControls.UIButton()
        Me.btnRegNCOK = New Janus.Windows.EditControls.UIButton()
        Me.lblSelTotal = New System.Windows.Forms.Label()
        Me.lblSelIVA = New System.Windows.Forms.Label()
        Me.lblSelSubTotal = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtTotal = New C1.Win.C1Input.C1TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtIVA = New C1.Win.C1Input.C1TextBox()
        Me.dtpFechaDocumento = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtSubTotal = New C1.Win.C1Input.C1TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtFolioNota = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnRegNotasCredito = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtRFC = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblRFC = New System.Windows.Forms.Label()
        Me.pnlListadoCatalogo.SuspendLayout()
        Me.pnlDetalleCatalogo.SuspendLayout()
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1TrueDBGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1TrueDBGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelefono, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDireccion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombreProveedor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDetalleAbonos.SuspendLayout()
        CType(Me.grdDetalleAbonos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCabeceroProveedor.SuspendLayout()
        Me.pnlEstadoCuenta.SuspendLayout()
        CType(Me.grdDetalleEstadoCuenta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdEstadoCuenta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCapturaAbonos.SuspendLayout()
        CType(Me.txtImporteAbonar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAbonoCompras, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlNotasCredito.SuspendLayout()
        CType(Me.grdNotasCredito, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdListadoProveedores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTipoProveedor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRetirosCaja.SuspendLayout()
        CType(Me.grdRetirosCaja, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescuento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRegNotasCredito.SuspendLayout()
        CType(Me.TxtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIVA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFolioNota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRFC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlListadoCatalogo
        '
        Me.pnlListadoCatalogo.Controls.Add(Me.grdListadoProveedores)
        Me.pnlListadoCatalogo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlListadoCatalogo.Location = New System.Drawing.Point(513, 104)
        Me.pnlListadoCatalogo.Size = New System.Drawing.Size(870, 448)
        '
        'pnlDetalleCatalogo
        '
        Me.pnlDetalleCatalogo.Controls.Add(Me.txtRFC)
        Me.pnlDetalleCatalogo.Controls.Add(Me.lblRFC)
        Me.pnlDetalleCatalogo.Controls.Add(Me.Label8)
        Me.pnlDetalleCatalogo.Controls.Add(Me.txtDescuento)
        Me.pnlDetalleCatalogo.Controls.Add(Me.Label2)
        Me.pnlDetalleCatalogo.Controls.Add(Me.cboTipoProveedor)
        Me.pnlDetalleCatalogo.Controls.Add(Me.Label1)
        Me.pnlDetalleCatalogo.Controls.Add(Me.chkActivo)
        Me.pnlDetalleCatalogo.Controls.Add(Me.txtTelefono)
        Me.pnlDetalleCatalogo.Controls.Add(Me.lblTelefono)
        Me.pnlDetalleCatalogo.Controls.Add(Me.txtDireccion)
        Me.pnlDetalleCatalogo.Controls.Add(Me.lblDireccion)
        Me.pnlDetalleCatalogo.Controls.Add(Me.txtNombreProveedor)
        Me.pnlDetalleCatalogo.Controls.Add(Me.lblNomb)
        Me.pnlDetalleCatalogo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlDetalleCatalogo.Location = New System.Drawing.Point(11, 43)
        Me.pnlDetalleCatalogo.Size = New System.Drawing.Size(880, 448)
        '
        'btnBuscar
        '
        Me.btnBuscar.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnBuscar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnBuscar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnBuscar.TabIndex = 5
        UltraToolTipInfo5.ToolTipText = "Buscar"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnBuscar, UltraToolTipInfo5)
        '
        'btnGuardar
        '
        Me.btnGuardar.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnGuardar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnGuardar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnGuardar.TabIndex = 8
        UltraToolTipInfo6.ToolTipText = "Guardar"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnGuardar, UltraToolTipInfo6)
        '
        'btnNuevo
        '
        Me.btnNuevo.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnNuevo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnNuevo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnNuevo.TabIndex = 4
        UltraToolTipInfo7.ToolTipText = "Nuevo"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnNuevo, UltraToolTipInfo7)
        '
        'btnModificar
        '
        Me.btnModificar.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnModificar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnModificar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnModificar.TabIndex = 6
        UltraToolTipInfo8.ToolTipText = "Modificar"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnModificar, UltraToolTipInfo8)
        '
        'btnImprimir
        '
        Me.btnImprimir.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnImprimir.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnImprimir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnImprimir.TabIndex = 7
        UltraToolTipInfo10.ToolTipText = "Imprimir"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnImprimir, UltraToolTipInfo10)
        '
        'lblEncabezadoForma
        '
        Me.lblEncabezadoForma.Text = "cnfFrmBase - Listado"
        '
        'btnCerrar
        '
        Me.btnCerrar.Location = New System.Drawing.Point(843, 0)
        '
        'C1TrueDBGrid2
        '
        Me.C1TrueDBGrid2.AllowAddNew = True
        Me.C1TrueDBGrid2.AllowColMove = False
        Me.C1TrueDBGrid2.AllowColSelect = False
        Me.C1TrueDBGrid2.AllowDelete = True
        Me.C1TrueDBGrid2.AllowFilter = False
        Me.C1TrueDBGrid2.AllowRowSelect = False
        Me.C1TrueDBGrid2.AllowSort = False
        Me.C1TrueDBGrid2.AlternatingRows = True
        Me.C1TrueDBGrid2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.C1TrueDBGrid2.CaptionHeight = 22
        Me.C1TrueDBGrid2.Cursor = System.Windows.Forms.Cursors.Default
        Me.C1TrueDBGrid2.EmptyRows = True
        Me.C1TrueDBGrid2.ExtendRightColumn = True
        Me.C1TrueDBGrid2.GroupByCaption = "Drag a column header here to group by that column"
        Me.C1TrueDBGrid2.Images.Add(CType(resources.GetObject("C1TrueDBGrid2.Images"), System.Drawing.Image))
        Me.C1TrueDBGrid2.LinesPerRow = 2
        Me.C1TrueDBGrid2.Location = New System.Drawing.Point(7, 195)
        Me.C1TrueDBGrid2.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.DottedCellBorder
        Me.C1TrueDBGrid2.Name = "C1TrueDBGrid2"
        Me.C1TrueDBGrid2.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.C1TrueDBGrid2.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.C1TrueDBGrid2.PreviewInfo.ZoomFactor = 75.0R
        Me.C1TrueDBGrid2.PrintInfo.PageSettings = CType(resources.GetObject("C1TrueDBGrid2.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.C1TrueDBGrid2.RecordSelectors = False
        Me.C1TrueDBGrid2.RecordSelectorWidth = 17
        Me.C1TrueDBGrid2.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.C1TrueDBGrid2.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.C1TrueDBGrid2.RowHeight = 20
        Me.C1TrueDBGrid2.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.C1TrueDBGrid2.Size = New System.Drawing.Size(482, 103)
        Me.C1TrueDBGrid2.TabIndex = 129
        Me.C1TrueDBGrid2.Text = "C1TrueDBGrid2"
        Me.C1TrueDBGrid2.PropBag = resources.GetString("C1TrueDBGrid2.PropBag")
        '
        'C1TrueDBGrid1
        '
        Me.C1TrueDBGrid1.AllowAddNew = True
        Me.C1TrueDBGrid1.AllowColMove = False
        Me.C1TrueDBGrid1.AllowColSelect = False
        Me.C1TrueDBGrid1.AllowDelete = True
        Me.C1TrueDBGrid1.AllowFilter = False
        Me.C1TrueDBGrid1.AllowRowSelect = False
        Me.C1TrueDBGrid1.AllowSort = False
        Me.C1TrueDBGrid1.AlternatingRows = True
        Me.C1TrueDBGrid1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.C1TrueDBGrid1.CaptionHeight = 22
        Me.C1TrueDBGrid1.Cursor = System.Windows.Forms.Cursors.Default
        Me.C1TrueDBGrid1.EmptyRows = True
        Me.C1TrueDBGrid1.ExtendRightColumn = True
        Me.C1TrueDBGrid1.GroupByCaption = "Drag a column header here to group by that column"
        Me.C1TrueDBGrid1.Images.Add(CType(resources.GetObject("C1TrueDBGrid1.Images"), System.Drawing.Image))
        Me.C1TrueDBGrid1.LinesPerRow = 2
        Me.C1TrueDBGrid1.Location = New System.Drawing.Point(7, 10)
        Me.C1TrueDBGrid1.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.DottedCellBorder
        Me.C1TrueDBGrid1.Name = "C1TrueDBGrid1"
        Me.C1TrueDBGrid1.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.C1TrueDBGrid1.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.C1TrueDBGrid1.PreviewInfo.ZoomFactor = 75.0R
        Me.C1TrueDBGrid1.PrintInfo.PageSettings = CType(resources.GetObject("C1TrueDBGrid1.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.C1TrueDBGrid1.RecordSelectors = False
        Me.C1TrueDBGrid1.RecordSelectorWidth = 17
        Me.C1TrueDBGrid1.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.C1TrueDBGrid1.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.C1TrueDBGrid1.RowHeight = 20
        Me.C1TrueDBGrid1.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.C1TrueDBGrid1.Size = New System.Drawing.Size(633, 184)
        Me.C1TrueDBGrid1.TabIndex = 128
        Me.C1TrueDBGrid1.Text = "C1TrueDBGrid1"
        Me.C1TrueDBGrid1.PropBag = resources.GetString("C1TrueDBGrid1.PropBag")
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(501, 229)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(138, 23)
        Me.UltraLabel2.TabIndex = 127
        Me.UltraLabel2.Text = "Saldo"
        '
        'lblSaldoCliente
        '
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblSaldoCliente.Appearance = Appearance3
        Me.lblSaldoCliente.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Dashed
        Me.lblSaldoCliente.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSaldoCliente.Location = New System.Drawing.Point(501, 254)
        Me.lblSaldoCliente.Name = "lblSaldoCliente"
        Me.lblSaldoCliente.Size = New System.Drawing.Size(138, 43)
        Me.lblSaldoCliente.TabIndex = 126
        Me.lblSaldoCliente.Text = "$ 2,500.00"
        '
        'chkActivo
        '
        Me.chkActivo.Checked = True
        Me.chkActivo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkActivo.Location = New System.Drawing.Point(799, 23)
        Me.chkActivo.Name = "chkActivo"
        Me.chkActivo.Size = New System.Drawing.Size(69, 20)
        Me.chkActivo.TabIndex = 138
        Me.chkActivo.Text = "Activo"
        '
        'txtTelefono
        '
        Me.txtTelefono.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTelefono.Location = New System.Drawing.Point(131, 114)
        Me.txtTelefono.MaxLength = 40
        Me.txtTelefono.Name = "txtTelefono"
        Me.txtTelefono.Size = New System.Drawing.Size(280, 26)
        Me.txtTelefono.TabIndex = 3
        '
        'lblTelefono
        '
        Me.lblTelefono.AutoSize = True
        Me.lblTelefono.Location = New System.Drawing.Point(26, 118)
        Me.lblTelefono.Name = "lblTelefono"
        Me.lblTelefono.Size = New System.Drawing.Size(59, 17)
        Me.lblTelefono.TabIndex = 136
        Me.lblTelefono.Text = "Teléfono"
        '
        'txtDireccion
        '
        Me.txtDireccion.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDireccion.Location = New System.Drawing.Point(131, 51)
        Me.txtDireccion.MaxLength = 80
        Me.txtDireccion.Name = "txtDireccion"
        Me.txtDireccion.Size = New System.Drawing.Size(654, 26)
        Me.txtDireccion.TabIndex = 1
        '
        'lblDireccion
        '
        Me.lblDireccion.AutoSize = True
        Me.lblDireccion.Location = New System.Drawing.Point(26, 55)
        Me.lblDireccion.Name = "lblDireccion"
        Me.lblDireccion.Size = New System.Drawing.Size(62, 17)
        Me.lblDireccion.TabIndex = 134
        Me.lblDireccion.Text = "Dirección"
        '
        'txtNombreProveedor
        '
        Me.txtNombreProveedor.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNombreProveedor.Location = New System.Drawing.Point(131, 19)
        Me.txtNombreProveedor.MaxLength = 100
        Me.txtNombreProveedor.Name = "txtNombreProveedor"
        Me.txtNombreProveedor.Size = New System.Drawing.Size(654, 26)
        Me.txtNombreProveedor.TabIndex = 0
        '
        'lblNomb
        '
        Me.lblNomb.AutoSize = True
        Me.lblNomb.Location = New System.Drawing.Point(26, 23)
        Me.lblNomb.Name = "lblNomb"
        Me.lblNomb.Size = New System.Drawing.Size(57, 17)
        Me.lblNomb.TabIndex = 132
        Me.lblNomb.Text = "Nombre"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(26, 149)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 17)
        Me.Label1.TabIndex = 140
        Me.Label1.Text = "Tipo Proveedor"
        '
        'pnlDetalleAbonos
        '
        Me.pnlDetalleAbonos.Controls.Add(Me.grdDetalleAbonos)
        Me.pnlDetalleAbonos.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlDetalleAbonos.Location = New System.Drawing.Point(9, 48)
        Me.pnlDetalleAbonos.Name = "pnlDetalleAbonos"
        Me.pnlDetalleAbonos.Size = New System.Drawing.Size(870, 334)
        Me.pnlDetalleAbonos.TabIndex = 136
        '
        'grdDetalleAbonos
        '
        Me.grdDetalleAbonos.AllowAddNew = True
        Me.grdDetalleAbonos.AllowColMove = False
        Me.grdDetalleAbonos.AllowColSelect = False
        Me.grdDetalleAbonos.AllowDelete = True
        Me.grdDetalleAbonos.AllowFilter = False
        Me.grdDetalleAbonos.AllowRowSelect = False
        Me.grdDetalleAbonos.AllowSort = False
        Me.grdDetalleAbonos.AlternatingRows = True
        Me.grdDetalleAbonos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdDetalleAbonos.CaptionHeight = 22
        Me.grdDetalleAbonos.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdDetalleAbonos.EmptyRows = True
        Me.grdDetalleAbonos.ExtendRightColumn = True
        Me.grdDetalleAbonos.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdDetalleAbonos.Images.Add(CType(resources.GetObject("grdDetalleAbonos.Images"), System.Drawing.Image))
        Me.grdDetalleAbonos.Images.Add(CType(resources.GetObject("grdDetalleAbonos.Images1"), System.Drawing.Image))
        Me.grdDetalleAbonos.Images.Add(CType(resources.GetObject("grdDetalleAbonos.Images2"), System.Drawing.Image))
        Me.grdDetalleAbonos.Images.Add(CType(resources.GetObject("grdDetalleAbonos.Images3"), System.Drawing.Image))
        Me.grdDetalleAbonos.Images.Add(CType(resources.GetObject("grdDetalleAbonos.Images4"), System.Drawing.Image))
        Me.grdDetalleAbonos.Images.Add(CType(resources.GetObject("grdDetalleAbonos.Images5"), System.Drawing.Image))
        Me.grdDetalleAbonos.Images.Add(CType(resources.GetObject("grdDetalleAbonos.Images6"), System.Drawing.Image))
        Me.grdDetalleAbonos.LinesPerRow = 2
        Me.grdDetalleAbonos.Location = New System.Drawing.Point(277, 12)
        Me.grdDetalleAbonos.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdDetalleAbonos.Name = "grdDetalleAbonos"
        Me.grdDetalleAbonos.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdDetalleAbonos.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdDetalleAbonos.PreviewInfo.ZoomFactor = 75.0R
        Me.grdDetalleAbonos.PrintInfo.PageSettings = CType(resources.GetObject("grdDetalleAbonos.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdDetalleAbonos.RecordSelectors = False
        Me.grdDetalleAbonos.RecordSelectorWidth = 17
        Me.grdDetalleAbonos.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdDetalleAbonos.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdDetalleAbonos.RowHeight = 24
        Me.grdDetalleAbonos.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdDetalleAbonos.Size = New System.Drawing.Size(281, 303)
        Me.grdDetalleAbonos.TabIndex = 164
        Me.grdDetalleAbonos.Text = "C1TrueDBGrid1"
        Me.grdDetalleAbonos.PropBag = resources.GetString("grdDetalleAbonos.PropBag")
        '
        'pnlCabeceroProveedor
        '
        Me.pnlCabeceroProveedor.Controls.Add(Me.lblImporteSaldo)
        Me.pnlCabeceroProveedor.Controls.Add(Me.UltraLabel3)
        Me.pnlCabeceroProveedor.Controls.Add(Me.lblImporteNotasCredito)
        Me.pnlCabeceroProveedor.Controls.Add(Me.UltraLabel20)
        Me.pnlCabeceroProveedor.Controls.Add(Me.lblNombreProveedor)
        Me.pnlCabeceroProveedor.Controls.Add(Me.UltraLabel18)
        Me.pnlCabeceroProveedor.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlCabeceroProveedor.Location = New System.Drawing.Point(704, 42)
        Me.pnlCabeceroProveedor.Name = "pnlCabeceroProveedor"
        Me.pnlCabeceroProveedor.Size = New System.Drawing.Size(870, 115)
        Me.pnlCabeceroProveedor.TabIndex = 135
        '
        'lblImporteSaldo
        '
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblImporteSaldo.Appearance = Appearance4
        Me.lblImporteSaldo.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Dashed
        Me.lblImporteSaldo.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImporteSaldo.Location = New System.Drawing.Point(102, 57)
        Me.lblImporteSaldo.Name = "lblImporteSaldo"
        Me.lblImporteSaldo.Size = New System.Drawing.Size(236, 28)
        Me.lblImporteSaldo.TabIndex = 148
        Me.lblImporteSaldo.Text = "$ 2,800.00"
        '
        'UltraLabel3
        '
        Appearance9.ForeColor = System.Drawing.Color.DarkRed
        Me.UltraLabel3.Appearance = Appearance9
        Me.UltraLabel3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(21, 65)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(144, 23)
        Me.UltraLabel3.TabIndex = 149
        Me.UltraLabel3.Text = "Saldo"
        '
        'lblImporteNotasCredito
        '
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblImporteNotasCredito.Appearance = Appearance5
        Me.lblImporteNotasCredito.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Dashed
        Me.lblImporteNotasCredito.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImporteNotasCredito.Location = New System.Drawing.Point(616, 57)
        Me.lblImporteNotasCredito.Name = "lblImporteNotasCredito"
        Me.lblImporteNotasCredito.Size = New System.Drawing.Size(236, 28)
        Me.lblImporteNotasCredito.TabIndex = 146
        Me.lblImporteNotasCredito.Text = "$ 2,800.00"
        '
        'UltraLabel20
        '
        Appearance15.ForeColor = System.Drawing.Color.DarkRed
        Me.UltraLabel20.Appearance = Appearance15
        Me.UltraLabel20.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel20.Location = New System.Drawing.Point(450, 62)
        Me.UltraLabel20.Name = "UltraLabel20"
        Me.UltraLabel20.Size = New System.Drawing.Size(147, 23)
        Me.UltraLabel20.TabIndex = 147
        Me.UltraLabel20.Text = "Notas de Crédito"
        '
        'lblNombreProveedor
        '
        Appearance19.BackColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance19.TextHAlignAsString = "Left"
        Appearance19.TextVAlignAsString = "Middle"
        Me.lblNombreProveedor.Appearance = Appearance19
        Me.lblNombreProveedor.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Dashed
        Me.lblNombreProveedor.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombreProveedor.Location = New System.Drawing.Point(102, 16)
        Me.lblNombreProveedor.Name = "lblNombreProveedor"
        Me.lblNombreProveedor.Size = New System.Drawing.Size(750, 28)
        Me.lblNombreProveedor.TabIndex = 140
        Me.lblNombreProveedor.Text = "Laura Gómez"
        '
        'UltraLabel18
        '
        Appearance10.ForeColor = System.Drawing.Color.DarkRed
        Me.UltraLabel18.Appearance = Appearance10
        Me.UltraLabel18.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel18.Location = New System.Drawing.Point(21, 18)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.Size = New System.Drawing.Size(89, 23)
        Me.UltraLabel18.TabIndex = 141
        Me.UltraLabel18.Text = "Proveedor"
        '
        'pnlEstadoCuenta
        '
        Me.pnlEstadoCuenta.Controls.Add(Me.grdDetalleEstadoCuenta)
        Me.pnlEstadoCuenta.Controls.Add(Me.grdEstadoCuenta)
        Me.pnlEstadoCuenta.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlEstadoCuenta.Location = New System.Drawing.Point(593, 74)
        Me.pnlEstadoCuenta.Name = "pnlEstadoCuenta"
        Me.pnlEstadoCuenta.Size = New System.Drawing.Size(870, 334)
        Me.pnlEstadoCuenta.TabIndex = 137
        Me.pnlEstadoCuenta.Visible = False
        '
        'grdDetalleEstadoCuenta
        '
        Me.grdDetalleEstadoCuenta.AllowAddNew = True
        Me.grdDetalleEstadoCuenta.AllowColMove = False
        Me.grdDetalleEstadoCuenta.AllowColSelect = False
        Me.grdDetalleEstadoCuenta.AllowDelete = True
        Me.grdDetalleEstadoCuenta.AllowFilter = False
        Me.grdDetalleEstadoCuenta.AllowRowSelect = False
        Me.grdDetalleEstadoCuenta.AllowSort = False
        Me.grdDetalleEstadoCuenta.AlternatingRows = True
        Me.grdDetalleEstadoCuenta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdDetalleEstadoCuenta.CaptionHeight = 22
        Me.grdDetalleEstadoCuenta.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdDetalleEstadoCuenta.EmptyRows = True
        Me.grdDetalleEstadoCuenta.ExtendRightColumn = True
        Me.grdDetalleEstadoCuenta.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdDetalleEstadoCuenta.Images.Add(CType(resources.GetObject("grdDetalleEstadoCuenta.Images"), System.Drawing.Image))
        Me.grdDetalleEstadoCuenta.Images.Add(CType(resources.GetObject("grdDetalleEstadoCuenta.Images1"), System.Drawing.Image))
        Me.grdDetalleEstadoCuenta.Images.Add(CType(resources.GetObject("grdDetalleEstadoCuenta.Images2"), System.Drawing.Image))
        Me.grdDetalleEstadoCuenta.Images.Add(CType(resources.GetObject("grdDetalleEstadoCuenta.Images3"), System.Drawing.Image))
        Me.grdDetalleEstadoCuenta.Images.Add(CType(resources.GetObject("grdDetalleEstadoCuenta.Images4"), System.Drawing.Image))
        Me.grdDetalleEstadoCuenta.Images.Add(CType(resources.GetObject("grdDetalleEstadoCuenta.Images5"), System.Drawing.Image))
        Me.grdDetalleEstadoCuenta.Images.Add(CType(resources.GetObject("grdDetalleEstadoCuenta.Images6"), System.Drawing.Image))
        Me.grdDetalleEstadoCuenta.LinesPerRow = 2
        Me.grdDetalleEstadoCuenta.Location = New System.Drawing.Point(3, 233)
        Me.grdDetalleEstadoCuenta.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdDetalleEstadoCuenta.Name = "grdDetalleEstadoCuenta"
        Me.grdDetalleEstadoCuenta.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdDetalleEstadoCuenta.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdDetalleEstadoCuenta.PreviewInfo.ZoomFactor = 75.0R
        Me.grdDetalleEstadoCuenta.PrintInfo.PageSettings = CType(resources.GetObject("grdDetalleEstadoCuenta.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdDetalleEstadoCuenta.RecordSelectors = False
        Me.grdDetalleEstadoCuenta.RecordSelectorWidth = 17
        Me.grdDetalleEstadoCuenta.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdDetalleEstadoCuenta.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdDetalleEstadoCuenta.RowHeight = 24
        Me.grdDetalleEstadoCuenta.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdDetalleEstadoCuenta.Size = New System.Drawing.Size(864, 97)
        Me.grdDetalleEstadoCuenta.TabIndex = 163
        Me.grdDetalleEstadoCuenta.Text = "C1TrueDBGrid2"
        Me.grdDetalleEstadoCuenta.PropBag = resources.GetString("grdDetalleEstadoCuenta.PropBag")
        '
        'grdEstadoCuenta
        '
        Me.grdEstadoCuenta.AllowAddNew = True
        Me.grdEstadoCuenta.AllowColMove = False
        Me.grdEstadoCuenta.AllowColSelect = False
        Me.grdEstadoCuenta.AllowDelete = True
        Me.grdEstadoCuenta.AllowFilter = False
        Me.grdEstadoCuenta.AllowRowSelect = False
        Me.grdEstadoCuenta.AllowSort = False
        Me.grdEstadoCuenta.AlternatingRows = True
        Me.grdEstadoCuenta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdEstadoCuenta.CaptionHeight = 22
        Me.grdEstadoCuenta.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdEstadoCuenta.EmptyRows = True
        Me.grdEstadoCuenta.ExtendRightColumn = True
        Me.grdEstadoCuenta.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdEstadoCuenta.Images.Add(CType(resources.GetObject("grdEstadoCuenta.Images"), System.Drawing.Image))
        Me.grdEstadoCuenta.Images.Add(CType(resources.GetObject("grdEstadoCuenta.Images1"), System.Drawing.Image))
        Me.grdEstadoCuenta.Images.Add(CType(resources.GetObject("grdEstadoCuenta.Images2"), System.Drawing.Image))
        Me.grdEstadoCuenta.Images.Add(CType(resources.GetObject("grdEstadoCuenta.Images3"), System.Drawing.Image))
        Me.grdEstadoCuenta.Images.Add(CType(resources.GetObject("grdEstadoCuenta.Images4"), System.Drawing.Image))
        Me.grdEstadoCuenta.Images.Add(CType(resources.GetObject("grdEstadoCuenta.Images5"), System.Drawing.Image))
        Me.grdEstadoCuenta.Images.Add(CType(resources.GetObject("grdEstadoCuenta.Images6"), System.Drawing.Image))
        Me.grdEstadoCuenta.LinesPerRow = 2
        Me.grdEstadoCuenta.Location = New System.Drawing.Point(3, 0)
        Me.grdEstadoCuenta.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdEstadoCuenta.Name = "grdEstadoCuenta"
        Me.grdEstadoCuenta.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdEstadoCuenta.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdEstadoCuenta.PreviewInfo.ZoomFactor = 75.0R
        Me.grdEstadoCuenta.PrintInfo.PageSettings = CType(resources.GetObject("grdEstadoCuenta.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdEstadoCuenta.RecordSelectors = False
        Me.grdEstadoCuenta.RecordSelectorWidth = 17
        Me.grdEstadoCuenta.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdEstadoCuenta.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdEstadoCuenta.RowHeight = 24
        Me.grdEstadoCuenta.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdEstadoCuenta.Size = New System.Drawing.Size(864, 222)
        Me.grdEstadoCuenta.TabIndex = 162
        Me.grdEstadoCuenta.Text = "C1TrueDBGrid1"
        Me.grdEstadoCuenta.PropBag = resources.GetString("grdEstadoCuenta.PropBag")
        '
        'pnlCapturaAbonos
        '
        Me.pnlCapturaAbonos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlCapturaAbonos.Controls.Add(Me.lblFaltaPorPagar)
        Me.pnlCapturaAbonos.Controls.Add(Me.UltraLabel7)
        Me.pnlCapturaAbonos.Controls.Add(Me.txtImporteAbonar)
        Me.pnlCapturaAbonos.Controls.Add(Me.btnRetirosCaja)
        Me.pnlCapturaAbonos.Controls.Add(Me.lblTotalRetirosCaja)
        Me.pnlCapturaAbonos.Controls.Add(Me.btnNotasCredito)
        Me.pnlCapturaAbonos.Controls.Add(Me.btnObservacionesCancelar)
        Me.pnlCapturaAbonos.Controls.Add(Me.btnObservacionesAceptar)
        Me.pnlCapturaAbonos.Controls.Add(Me.lblTotalNotaCredito)
        Me.pnlCapturaAbonos.Controls.Add(Me.grdAbonoCompras)
        Me.pnlCapturaAbonos.Controls.Add(Me.UltraLabel5)
        Me.pnlCapturaAbonos.Controls.Add(Me.lblRestaSobra)
        Me.pnlCapturaAbonos.Controls.Add(Me.UltraLabel9)
        Me.pnlCapturaAbonos.Controls.Add(Me.UltraLabel8)
        Me.pnlCapturaAbonos.Controls.Add(Me.lblTotalCompras)
        Me.pnlCapturaAbonos.Controls.Add(Me.UltraLabel4)
        Me.pnlCapturaAbonos.Controls.Add(Me.UltraLabel10)
        Me.pnlCapturaAbonos.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlCapturaAbonos.Location = New System.Drawing.Point(1, 60)
        Me.pnlCapturaAbonos.Name = "pnlCapturaAbonos"
        Me.pnlCapturaAbonos.Size = New System.Drawing.Size(870, 334)
        Me.pnlCapturaAbonos.TabIndex = 10
        '
        'lblFaltaPorPagar
        '
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblFaltaPorPagar.Appearance = Appearance6
        Me.lblFaltaPorPagar.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Dashed
        Me.lblFaltaPorPagar.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFaltaPorPagar.Location = New System.Drawing.Point(654, 265)
        Me.lblFaltaPorPagar.Name = "lblFaltaPorPagar"
        Me.lblFaltaPorPagar.Size = New System.Drawing.Size(133, 28)
        Me.lblFaltaPorPagar.TabIndex = 171
        Me.lblFaltaPorPagar.Text = "0.00"
        '
        'UltraLabel7
        '
        Appearance13.BackColor = System.Drawing.Color.White
        Appearance13.BackColor2 = System.Drawing.Color.White
        Appearance13.BorderColor = System.Drawing.Color.Black
        Appearance13.BorderColor2 = System.Drawing.Color.Black
        Appearance13.ForeColor = System.Drawing.Color.Black
        Appearance13.TextHAlignAsString = "Center"
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance13
        Me.UltraLabel7.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Raised
        Me.UltraLabel7.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel7.Location = New System.Drawing.Point(829, 209)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(31, 31)
        Me.UltraLabel7.TabIndex = 184
        Me.UltraLabel7.Text = "I"
        '
        'txtImporteAbonar
        '
        Me.txtImporteAbonar.AcceptsEscape = False
        Me.txtImporteAbonar.AcceptsTab = True
        Me.txtImporteAbonar.CustomFormat = "##,###,##0.00"
        Me.txtImporteAbonar.DataType = GetType(Double)
        Me.txtImporteAbonar.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporteAbonar.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtImporteAbonar.Location = New System.Drawing.Point(693, 209)
        Me.txtImporteAbonar.Name = "txtImporteAbonar"
        Me.txtImporteAbonar.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None
        Me.txtImporteAbonar.Size = New System.Drawing.Size(114, 29)
        Me.txtImporteAbonar.TabIndex = 3
        Me.txtImporteAbonar.Tag = Nothing
        Me.txtImporteAbonar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnRetirosCaja
        '
        Me.btnRetirosCaja.BackColor = System.Drawing.Color.White
        Me.btnRetirosCaja.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnRetirosCaja.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnRetirosCaja.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRetirosCaja.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRetirosCaja.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRetirosCaja.Location = New System.Drawing.Point(829, 127)
        Me.btnRetirosCaja.Name = "btnRetirosCaja"
        Me.btnRetirosCaja.Size = New System.Drawing.Size(31, 31)
        Me.btnRetirosCaja.TabIndex = 1
        Me.btnRetirosCaja.Text = "R"
        UltraToolTipInfo9.ToolTipText = "Seleccione los Retiros de Caja a Aplicar"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnRetirosCaja, UltraToolTipInfo9)
        Me.btnRetirosCaja.UseVisualStyleBackColor = False
        '
        'lblTotalRetirosCaja
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblTotalRetirosCaja.Appearance = Appearance1
        Me.lblTotalRetirosCaja.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Raised
        Me.lblTotalRetirosCaja.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalRetirosCaja.Location = New System.Drawing.Point(693, 127)
        Me.lblTotalRetirosCaja.Name = "lblTotalRetirosCaja"
        Me.lblTotalRetirosCaja.Size = New System.Drawing.Size(114, 28)
        Me.lblTotalRetirosCaja.TabIndex = 181
        Me.lblTotalRetirosCaja.Text = "0.00"
        '
        'btnNotasCredito
        '
        Me.btnNotasCredito.BackColor = System.Drawing.Color.White
        Me.btnNotasCredito.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnNotasCredito.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnNotasCredito.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnNotasCredito.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNotasCredito.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNotasCredito.Location = New System.Drawing.Point(829, 167)
        Me.btnNotasCredito.Name = "btnNotasCredito"
        Me.btnNotasCredito.Size = New System.Drawing.Size(31, 31)
        Me.btnNotasCredito.TabIndex = 2
        Me.btnNotasCredito.Text = "N"
        UltraToolTipInfo13.ToolTipText = "Seleccione las Notas de Crédito a Aplicar"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnNotasCredito, UltraToolTipInfo13)
        Me.btnNotasCredito.UseVisualStyleBackColor = False
        '
        'btnObservacionesCancelar
        '
        Me.btnObservacionesCancelar.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.btnObservacionesCancelar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnObservacionesCancelar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnObservacionesCancelar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnObservacionesCancelar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnObservacionesCancelar.Image = My.Resources.Resources._1258767295_button_cancel
        Me.btnObservacionesCancelar.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnObservacionesCancelar.Location = New System.Drawing.Point(347, 293)
        Me.btnObservacionesCancelar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnObservacionesCancelar.Name = "btnObservacionesCancelar"
        Me.btnObservacionesCancelar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Blue
        Me.btnObservacionesCancelar.Size = New System.Drawing.Size(156, 32)
        Me.btnObservacionesCancelar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnObservacionesCancelar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnObservacionesCancelar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnObservacionesCancelar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnObservacionesCancelar.TabIndex = 5
        Me.btnObservacionesCancelar.Text = "Cancelar <Esc>"
        Me.btnObservacionesCancelar.UseThemes = False
        '
        'btnObservacionesAceptar
        '
        Me.btnObservacionesAceptar.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.btnObservacionesAceptar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnObservacionesAceptar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnObservacionesAceptar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnObservacionesAceptar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnObservacionesAceptar.Image = My.Resources.Resources._1258767232_clean
        Me.btnObservacionesAceptar.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnObservacionesAceptar.Location = New System.Drawing.Point(190, 293)
        Me.btnObservacionesAceptar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnObservacionesAceptar.Name = "btnObservacionesAceptar"
        Me.btnObservacionesAceptar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Blue
        Me.btnObservacionesAceptar.Size = New System.Drawing.Size(156, 32)
        Me.btnObservacionesAceptar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnObservacionesAceptar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnObservacionesAceptar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnObservacionesAceptar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnObservacionesAceptar.TabIndex = 4
        Me.btnObservacionesAceptar.Text = "OK <F9>"
        Me.btnObservacionesAceptar.UseThemes = False
        '
        'lblTotalNotaCredito
        '
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblTotalNotaCredito.Appearance = Appearance2
        Me.lblTotalNotaCredito.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Raised
        Me.lblTotalNotaCredito.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalNotaCredito.Location = New System.Drawing.Point(693, 167)
        Me.lblTotalNotaCredito.Name = "lblTotalNotaCredito"
        Me.lblTotalNotaCredito.Size = New System.Drawing.Size(114, 28)
        Me.lblTotalNotaCredito.TabIndex = 167
        Me.lblTotalNotaCredito.Text = "0.00"
        '
        'grdAbonoCompras
        '
        Me.grdAbonoCompras.AllowAddNew = True
        Me.grdAbonoCompras.AllowColMove = False
        Me.grdAbonoCompras.AllowColSelect = False
        Me.grdAbonoCompras.AllowDelete = True
        Me.grdAbonoCompras.AllowFilter = False
        Me.grdAbonoCompras.AllowRowSelect = False
        Me.grdAbonoCompras.AllowSort = False
        Me.grdAbonoCompras.AlternatingRows = True
        Me.grdAbonoCompras.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdAbonoCompras.CaptionHeight = 22
        Me.grdAbonoCompras.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdAbonoCompras.EmptyRows = True
        Me.grdAbonoCompras.ExtendRightColumn = True
        Me.grdAbonoCompras.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdAbonoCompras.Images.Add(CType(resources.GetObject("grdAbonoCompras.Images"), System.Drawing.Image))
        Me.grdAbonoCompras.Images.Add(CType(resources.GetObject("grdAbonoCompras.Images1"), System.Drawing.Image))
        Me.grdAbonoCompras.Images.Add(CType(resources.GetObject("grdAbonoCompras.Images2"), System.Drawing.Image))
        Me.grdAbonoCompras.Images.Add(CType(resources.GetObject("grdAbonoCompras.Images3"), System.Drawing.Image))
        Me.grdAbonoCompras.Images.Add(CType(resources.GetObject("grdAbonoCompras.Images4"), System.Drawing.Image))
        Me.grdAbonoCompras.Images.Add(CType(resources.GetObject("grdAbonoCompras.Images5"), System.Drawing.Image))
        Me.grdAbonoCompras.Images.Add(CType(resources.GetObject("grdAbonoCompras.Images6"), System.Drawing.Image))
        Me.grdAbonoCompras.LinesPerRow = 2
        Me.grdAbonoCompras.Location = New System.Drawing.Point(7, 26)
        Me.grdAbonoCompras.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdAbonoCompras.Name = "grdAbonoCompras"
        Me.grdAbonoCompras.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdAbonoCompras.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdAbonoCompras.PreviewInfo.ZoomFactor = 75.0R
        Me.grdAbonoCompras.PrintInfo.PageSettings = CType(resources.GetObject("grdAbonoCompras.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdAbonoCompras.RecordSelectors = False
        Me.grdAbonoCompras.RecordSelectorWidth = 17
        Me.grdAbonoCompras.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdAbonoCompras.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdAbonoCompras.RowHeight = 23
        Me.grdAbonoCompras.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdAbonoCompras.Size = New System.Drawing.Size(542, 259)
        Me.grdAbonoCompras.TabIndex = 0
        Me.grdAbonoCompras.Text = "C1TrueDBGrid2"
        Me.grdAbonoCompras.PropBag = resources.GetString("grdAbonoCompras.PropBag")
        '
        'UltraLabel5
        '
        Appearance14.ForeColor = System.Drawing.Color.White
        Appearance14.ForeColorDisabled = System.Drawing.Color.White
        Appearance14.ImageBackground = My.Resources.Resources.PHEBannerEncabezadoGridTinto
        Appearance14.TextHAlignAsString = "Center"
        Appearance14.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance14
        Me.UltraLabel5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(7, 6)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(542, 20)
        Me.UltraLabel5.TabIndex = 174
        Me.UltraLabel5.Text = "Compras con saldo"
        '
        'lblRestaSobra
        '
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Me.lblRestaSobra.Appearance = Appearance11
        Me.lblRestaSobra.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRestaSobra.Location = New System.Drawing.Point(585, 267)
        Me.lblRestaSobra.Name = "lblRestaSobra"
        Me.lblRestaSobra.Size = New System.Drawing.Size(90, 23)
        Me.lblRestaSobra.TabIndex = 172
        Me.lblRestaSobra.Text = "Restan"
        '
        'UltraLabel9
        '
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Appearance16.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance16
        Me.UltraLabel9.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel9.Location = New System.Drawing.Point(598, 170)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(107, 23)
        Me.UltraLabel9.TabIndex = 170
        Me.UltraLabel9.Text = "Notas Crédito"
        '
        'UltraLabel8
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel8.Appearance = Appearance8
        Me.UltraLabel8.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel8.Location = New System.Drawing.Point(666, 38)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(110, 27)
        Me.UltraLabel8.TabIndex = 169
        Me.UltraLabel8.Text = "Total a pagar"
        '
        'lblTotalCompras
        '
        Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance17.TextHAlignAsString = "Right"
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblTotalCompras.Appearance = Appearance17
        Me.lblTotalCompras.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Dashed
        Me.lblTotalCompras.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalCompras.Location = New System.Drawing.Point(654, 64)
        Me.lblTotalCompras.Name = "lblTotalCompras"
        Me.lblTotalCompras.Size = New System.Drawing.Size(133, 28)
        Me.lblTotalCompras.TabIndex = 168
        Me.lblTotalCompras.Text = "0.00"
        '
        'UltraLabel4
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel4.Appearance = Appearance7
        Me.UltraLabel4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(597, 130)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(150, 23)
        Me.UltraLabel4.TabIndex = 147
        Me.UltraLabel4.Text = "Retiros de Caja"
        '
        'UltraLabel10
        '
        Appearance12.BackColor = System.Drawing.Color.Transparent
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance12
        Me.UltraLabel10.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel10.Location = New System.Drawing.Point(598, 212)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(102, 23)
        Me.UltraLabel10.TabIndex = 144
        Me.UltraLabel10.Text = "Importe Pago"
        '
        'pnlNotasCredito
        '
        Me.pnlNotasCredito.BackColor = System.Drawing.Color.White
        Me.pnlNotasCredito.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlNotasCredito.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlNotasCredito.Controls.Add(Me.UltraLabel1)
        Me.pnlNotasCredito.Controls.Add(Me.btnNotasCreditoCancelar)
        Me.pnlNotasCredito.Controls.Add(Me.btnNotasCreditoOK)
        Me.pnlNotasCredito.Controls.Add(Me.grdNotasCredito)
        Me.pnlNotasCredito.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlNotasCredito.Location = New System.Drawing.Point(1, 191)
        Me.pnlNotasCredito.Name = "pnlNotasCredito"
        Me.pnlNotasCredito.Size = New System.Drawing.Size(408, 200)
        Me.pnlNotasCredito.TabIndex = 165
        '
        'UltraLabel1
        '
        Appearance20.ForeColor = System.Drawing.Color.White
        Appearance20.ImageBackground = My.Resources.Resources.PHEBannerEncabezadoGridTinto
        Appearance20.TextHAlignAsString = "Center"
        Appearance20.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance20
        Me.UltraLabel1.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(1, 1)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(404, 23)
        Me.UltraLabel1.TabIndex = 181
        Me.UltraLabel1.Text = "Seleccione notas de crédito..."
        '
        'btnNotasCreditoCancelar
        '
        Me.btnNotasCreditoCancelar.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.btnNotasCreditoCancelar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnNotasCreditoCancelar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnNotasCreditoCancelar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnNotasCreditoCancelar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNotasCreditoCancelar.Image = My.Resources.Resources._1258767295_button_cancel
        Me.btnNotasCreditoCancelar.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnNotasCreditoCancelar.Location = New System.Drawing.Point(199, 158)
        Me.btnNotasCreditoCancelar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnNotasCreditoCancelar.Name = "btnNotasCreditoCancelar"
        Me.btnNotasCreditoCancelar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Blue
        Me.btnNotasCreditoCancelar.Size = New System.Drawing.Size(156, 32)
        Me.btnNotasCreditoCancelar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnNotasCreditoCancelar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnNotasCreditoCancelar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnNotasCreditoCancelar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnNotasCreditoCancelar.TabIndex = 180
        Me.btnNotasCreditoCancelar.Text = "Cancelar <Esc>"
        Me.btnNotasCreditoCancelar.UseThemes = False
        '
        'btnNotasCreditoOK
        '
        Me.btnNotasCreditoOK.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.btnNotasCreditoOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnNotasCreditoOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnNotasCreditoOK.FlatBorderColor = System.Drawing.Color.Black
        Me.btnNotasCreditoOK.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNotasCreditoOK.Image = My.Resources.Resources._1258767232_clean
        Me.btnNotasCreditoOK.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnNotasCreditoOK.Location = New System.Drawing.Point(42, 158)
        Me.btnNotasCreditoOK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnNotasCreditoOK.Name = "btnNotasCreditoOK"
        Me.btnNotasCreditoOK.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Blue
        Me.btnNotasCreditoOK.Size = New System.Drawing.Size(156, 32)
        Me.btnNotasCreditoOK.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnNotasCreditoOK.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnNotasCreditoOK.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnNotasCreditoOK.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnNotasCreditoOK.TabIndex = 179
        Me.btnNotasCreditoOK.Text = "OK <F9>"
        Me.btnNotasCreditoOK.UseThemes = False
        '
        'grdNotasCredito
        '
        Me.grdNotasCredito.AllowAddNew = True
        Me.grdNotasCredito.AllowColMove = False
        Me.grdNotasCredito.AllowColSelect = False
        Me.grdNotasCredito.AllowDelete = True
        Me.grdNotasCredito.AllowFilter = False
        Me.grdNotasCredito.AllowRowSelect = False
        Me.grdNotasCredito.AllowSort = False
        Me.grdNotasCredito.AlternatingRows = True
        Me.grdNotasCredito.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdNotasCredito.CaptionHeight = 22
        Me.grdNotasCredito.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdNotasCredito.EmptyRows = True
        Me.grdNotasCredito.ExtendRightColumn = True
        Me.grdNotasCredito.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdNotasCredito.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdNotasCredito.Images.Add(CType(resources.GetObject("grdNotasCredito.Images"), System.Drawing.Image))
        Me.grdNotasCredito.Images.Add(CType(resources.GetObject("grdNotasCredito.Images1"), System.Drawing.Image))
        Me.grdNotasCredito.Images.Add(CType(resources.GetObject("grdNotasCredito.Images2"), System.Drawing.Image))
        Me.grdNotasCredito.Images.Add(CType(resources.GetObject("grdNotasCredito.Images3"), System.Drawing.Image))
        Me.grdNotasCredito.Images.Add(CType(resources.GetObject("grdNotasCredito.Images4"), System.Drawing.Image))
        Me.grdNotasCredito.Images.Add(CType(resources.GetObject("grdNotasCredito.Images5"), System.Drawing.Image))
        Me.grdNotasCredito.Images.Add(CType(resources.GetObject("grdNotasCredito.Images6"), System.Drawing.Image))
        Me.grdNotasCredito.LinesPerRow = 2
        Me.grdNotasCredito.Location = New System.Drawing.Point(1, 24)
        Me.grdNotasCredito.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdNotasCredito.Name = "grdNotasCredito"
        Me.grdNotasCredito.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdNotasCredito.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdNotasCredito.PreviewInfo.ZoomFactor = 75.0R
        Me.grdNotasCredito.PrintInfo.PageSettings = CType(resources.GetObject("grdNotasCredito.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdNotasCredito.RecordSelectors = False
        Me.grdNotasCredito.RecordSelectorWidth = 17
        Me.grdNotasCredito.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdNotasCredito.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdNotasCredito.RowHeight = 22
        Me.grdNotasCredito.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdNotasCredito.Size = New System.Drawing.Size(404, 131)
        Me.grdNotasCredito.TabIndex = 164
        Me.grdNotasCredito.Text = "C1TrueDBGrid2"
        Me.grdNotasCredito.PropBag = resources.GetString("grdNotasCredito.PropBag")
        '
        'grdListadoProveedores
        '
        Me.grdListadoProveedores.AllowAddNew = True
        Me.grdListadoProveedores.AllowColMove = False
        Me.grdListadoProveedores.AllowColSelect = False
        Me.grdListadoProveedores.AllowDelete = True
        Me.grdListadoProveedores.AllowFilter = False
        Me.grdListadoProveedores.AllowRowSelect = False
        Me.grdListadoProveedores.AllowSort = False
        Me.grdListadoProveedores.AlternatingRows = True
        Me.grdListadoProveedores.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdListadoProveedores.CaptionHeight = 22
        Me.grdListadoProveedores.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdListadoProveedores.EmptyRows = True
        Me.grdListadoProveedores.ExtendRightColumn = True
        Me.grdListadoProveedores.FilterBar = True
        Me.grdListadoProveedores.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdListadoProveedores.Images.Add(CType(resources.GetObject("grdListadoProveedores.Images"), System.Drawing.Image))
        Me.grdListadoProveedores.Images.Add(CType(resources.GetObject("grdListadoProveedores.Images1"), System.Drawing.Image))
        Me.grdListadoProveedores.Images.Add(CType(resources.GetObject("grdListadoProveedores.Images2"), System.Drawing.Image))
        Me.grdListadoProveedores.Images.Add(CType(resources.GetObject("grdListadoProveedores.Images3"), System.Drawing.Image))
        Me.grdListadoProveedores.Images.Add(CType(resources.GetObject("grdListadoProveedores.Images4"), System.Drawing.Image))
        Me.grdListadoProveedores.Images.Add(CType(resources.GetObject("grdListadoProveedores.Images5"), System.Drawing.Image))
        Me.grdListadoProveedores.Images.Add(CType(resources.GetObject("grdListadoProveedores.Images6"), System.Drawing.Image))
        Me.grdListadoProveedores.LinesPerRow = 2
        Me.grdListadoProveedores.Location = New System.Drawing.Point(3, 4)
        Me.grdListadoProveedores.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdListadoProveedores.Name = "grdListadoProveedores"
        Me.grdListadoProveedores.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdListadoProveedores.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdListadoProveedores.PreviewInfo.ZoomFactor = 75.0R
        Me.grdListadoProveedores.PrintInfo.PageSettings = CType(resources.GetObject("grdListadoProveedores.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdListadoProveedores.RecordSelectors = False
        Me.grdListadoProveedores.RecordSelectorWidth = 17
        Me.grdListadoProveedores.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdListadoProveedores.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdListadoProveedores.RowHeight = 24
        Me.grdListadoProveedores.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdListadoProveedores.Size = New System.Drawing.Size(862, 435)
        Me.grdListadoProveedores.TabIndex = 161
        Me.grdListadoProveedores.Text = "C1TrueDBGrid1"
        Me.grdListadoProveedores.PropBag = resources.GetString("grdListadoProveedores.PropBag")
        '
        'btnDetalleAbonos
        '
        Me.btnDetalleAbonos.BackColor = System.Drawing.Color.White
        Me.btnDetalleAbonos.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnDetalleAbonos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnDetalleAbonos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnDetalleAbonos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDetalleAbonos.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDetalleAbonos.Image = My.Resources.Resources.table_multiple
        Me.btnDetalleAbonos.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDetalleAbonos.Location = New System.Drawing.Point(73, 503)
        Me.btnDetalleAbonos.Name = "btnDetalleAbonos"
        Me.btnDetalleAbonos.Size = New System.Drawing.Size(60, 60)
        Me.btnDetalleAbonos.TabIndex = 1
        Me.btnDetalleAbonos.Text = "F7"
        Me.btnDetalleAbonos.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo1.ToolTipText = "Detalle de Abonos"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnDetalleAbonos, UltraToolTipInfo1)
        Me.btnDetalleAbonos.UseVisualStyleBackColor = False
        '
        'btnEstadoCuenta
        '
        Me.btnEstadoCuenta.BackColor = System.Drawing.Color.White
        Me.btnEstadoCuenta.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnEstadoCuenta.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnEstadoCuenta.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnEstadoCuenta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEstadoCuenta.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEstadoCuenta.Image = My.Resources.Resources.report_user
        Me.btnEstadoCuenta.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEstadoCuenta.Location = New System.Drawing.Point(12, 503)
        Me.btnEstadoCuenta.Name = "btnEstadoCuenta"
        Me.btnEstadoCuenta.Size = New System.Drawing.Size(60, 60)
        Me.btnEstadoCuenta.TabIndex = 0
        Me.btnEstadoCuenta.Text = "F6"
        Me.btnEstadoCuenta.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo2.ToolTipText = "Estado de Cuenta"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnEstadoCuenta, UltraToolTipInfo2)
        Me.btnEstadoCuenta.UseVisualStyleBackColor = False
        '
        'btnAbonar
        '
        Me.btnAbonar.BackColor = System.Drawing.Color.White
        Me.btnAbonar.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnAbonar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnAbonar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnAbonar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAbonar.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAbonar.Image = My.Resources.Resources.money_add
        Me.btnAbonar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAbonar.Location = New System.Drawing.Point(134, 503)
        Me.btnAbonar.Name = "btnAbonar"
        Me.btnAbonar.Size = New System.Drawing.Size(60, 60)
        Me.btnAbonar.TabIndex = 2
        Me.btnAbonar.Text = "F8"
        Me.btnAbonar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo3.ToolTipText = "Abonar"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnAbonar, UltraToolTipInfo3)
        Me.btnAbonar.UseVisualStyleBackColor = False
        '
        'cboTipoProveedor
        '
        Me.cboTipoProveedor.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cboTipoProveedor.AutoCompletion = True
        Me.cboTipoProveedor.Caption = ""
        Me.cboTipoProveedor.CaptionHeight = 17
        Me.cboTipoProveedor.CaptionStyle = Style1
        Me.cboTipoProveedor.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboTipoProveedor.ColumnCaptionHeight = 17
        Me.cboTipoProveedor.ColumnFooterHeight = 17
        Me.cboTipoProveedor.ContentHeight = 17
        Me.cboTipoProveedor.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cboTipoProveedor.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cboTipoProveedor.EditorFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTipoProveedor.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cboTipoProveedor.EditorHeight = 17
        Me.cboTipoProveedor.EvenRowStyle = Style2
        Me.cboTipoProveedor.FlatStyle = C1.Win.C1List.FlatModeEnum.System
        Me.cboTipoProveedor.FooterStyle = Style3
        Me.cboTipoProveedor.GapHeight = 2
        Me.cboTipoProveedor.HeadingStyle = Style4
        Me.cboTipoProveedor.HighLightRowStyle = Style5
        Me.cboTipoProveedor.Images.Add(CType(resources.GetObject("cboTipoProveedor.Images"), System.Drawing.Image))
        Me.cboTipoProveedor.ItemHeight = 15
        Me.cboTipoProveedor.LimitToList = True
        Me.cboTipoProveedor.Location = New System.Drawing.Point(131, 145)
        Me.cboTipoProveedor.MatchEntryTimeout = CType(2000, Long)
        Me.cboTipoProveedor.MaxDropDownItems = CType(5, Short)
        Me.cboTipoProveedor.MaxLength = 32767
        Me.cboTipoProveedor.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cboTipoProveedor.Name = "cboTipoProveedor"
        Me.cboTipoProveedor.OddRowStyle = Style6
        Me.cboTipoProveedor.PartialRightColumn = False
        Me.cboTipoProveedor.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.cboTipoProveedor.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cboTipoProveedor.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cboTipoProveedor.SelectedStyle = Style7
        Me.cboTipoProveedor.Size = New System.Drawing.Size(280, 23)
        Me.cboTipoProveedor.Style = Style8
        Me.cboTipoProveedor.SuperBack = True
        Me.cboTipoProveedor.TabIndex = 4
        Me.cboTipoProveedor.PropBag = resources.GetString("cboTipoProveedor.PropBag")
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'btnCancelarPago
        '
        Me.btnCancelarPago.BackColor = System.Drawing.Color.White
        Me.btnCancelarPago.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnCancelarPago.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnCancelarPago.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnCancelarPago.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancelarPago.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelarPago.Image = My.Resources.Resources.cancel
        Me.btnCancelarPago.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancelarPago.Location = New System.Drawing.Point(256, 503)
        Me.btnCancelarPago.Name = "btnCancelarPago"
        Me.btnCancelarPago.Size = New System.Drawing.Size(60, 60)
        Me.btnCancelarPago.TabIndex = 3
        Me.btnCancelarPago.Text = "Supr"
        Me.btnCancelarPago.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo14.ToolTipText = "Cancelar Pago"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnCancelarPago, UltraToolTipInfo14)
        Me.btnCancelarPago.UseVisualStyleBackColor = False
        '
        'pnlRetirosCaja
        '
        Me.pnlRetirosCaja.BackColor = System.Drawing.Color.White
        Me.pnlRetirosCaja.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlRetirosCaja.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlRetirosCaja.Controls.Add(Me.UltraLabel6)
        Me.pnlRetirosCaja.Controls.Add(Me.btnRetirosCajaCancelar)
        Me.pnlRetirosCaja.Controls.Add(Me.btnRetirosCajaOK)
        Me.pnlRetirosCaja.Controls.Add(Me.grdRetirosCaja)
        Me.pnlRetirosCaja.Location = New System.Drawing.Point(5, 300)
        Me.pnlRetirosCaja.Name = "pnlRetirosCaja"
        Me.pnlRetirosCaja.Size = New System.Drawing.Size(408, 200)
        Me.pnlRetirosCaja.TabIndex = 166
        Me.pnlRetirosCaja.Visible = False
        '
        'UltraLabel6
        '
        Appearance21.ForeColor = System.Drawing.Color.White
        Appearance21.ImageBackground = My.Resources.Resources.PHEBannerEncabezadoGridTinto
        Appearance21.TextHAlignAsString = "Center"
        Appearance21.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance21
        Me.UltraLabel6.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel6.Location = New System.Drawing.Point(1, 1)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(404, 23)
        Me.UltraLabel6.TabIndex = 181
        Me.UltraLabel6.Text = "Seleccione retiros de caja..."
        '
        'btnRetirosCajaCancelar
        '
        Me.btnRetirosCajaCancelar.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.btnRetirosCajaCancelar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnRetirosCajaCancelar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnRetirosCajaCancelar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnRetirosCajaCancelar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRetirosCajaCancelar.Image = My.Resources.Resources._1258767295_button_cancel
        Me.btnRetirosCajaCancelar.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnRetirosCajaCancelar.Location = New System.Drawing.Point(202, 158)
        Me.btnRetirosCajaCancelar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnRetirosCajaCancelar.Name = "btnRetirosCajaCancelar"
        Me.btnRetirosCajaCancelar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Blue
        Me.btnRetirosCajaCancelar.Size = New System.Drawing.Size(156, 32)
        Me.btnRetirosCajaCancelar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnRetirosCajaCancelar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnRetirosCajaCancelar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnRetirosCajaCancelar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnRetirosCajaCancelar.TabIndex = 180
        Me.btnRetirosCajaCancelar.Text = "Cancelar <Esc>"
        Me.btnRetirosCajaCancelar.UseThemes = False
        '
        'btnRetirosCajaOK
        '
        Me.btnRetirosCajaOK.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.btnRetirosCajaOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnRetirosCajaOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnRetirosCajaOK.FlatBorderColor = System.Drawing.Color.Black
        Me.btnRetirosCajaOK.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRetirosCajaOK.Image = My.Resources.Resources._1258767232_clean
        Me.btnRetirosCajaOK.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnRetirosCajaOK.Location = New System.Drawing.Point(45, 158)
        Me.btnRetirosCajaOK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnRetirosCajaOK.Name = "btnRetirosCajaOK"
        Me.btnRetirosCajaOK.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Blue
        Me.btnRetirosCajaOK.Size = New System.Drawing.Size(156, 32)
        Me.btnRetirosCajaOK.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnRetirosCajaOK.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnRetirosCajaOK.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnRetirosCajaOK.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnRetirosCajaOK.TabIndex = 179
        Me.btnRetirosCajaOK.Text = "OK <F9>"
        Me.btnRetirosCajaOK.UseThemes = False
        '
        'grdRetirosCaja
        '
        Me.grdRetirosCaja.AllowAddNew = True
        Me.grdRetirosCaja.AllowColMove = False
        Me.grdRetirosCaja.AllowColSelect = False
        Me.grdRetirosCaja.AllowDelete = True
        Me.grdRetirosCaja.AllowFilter = False
        Me.grdRetirosCaja.AllowRowSelect = False
        Me.grdRetirosCaja.AllowSort = False
        Me.grdRetirosCaja.AlternatingRows = True
        Me.grdRetirosCaja.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdRetirosCaja.CaptionHeight = 22
        Me.grdRetirosCaja.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdRetirosCaja.EmptyRows = True
        Me.grdRetirosCaja.ExtendRightColumn = True
        Me.grdRetirosCaja.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdRetirosCaja.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdRetirosCaja.Images.Add(CType(resources.GetObject("grdRetirosCaja.Images"), System.Drawing.Image))
        Me.grdRetirosCaja.Images.Add(CType(resources.GetObject("grdRetirosCaja.Images1"), System.Drawing.Image))
        Me.grdRetirosCaja.Images.Add(CType(resources.GetObject("grdRetirosCaja.Images2"), System.Drawing.Image))
        Me.grdRetirosCaja.Images.Add(CType(resources.GetObject("grdRetirosCaja.Images3"), System.Drawing.Image))
        Me.grdRetirosCaja.Images.Add(CType(resources.GetObject("grdRetirosCaja.Images4"), System.Drawing.Image))
        Me.grdRetirosCaja.Images.Add(CType(resources.GetObject("grdRetirosCaja.Images5"), System.Drawing.Image))
        Me.grdRetirosCaja.Images.Add(CType(resources.GetObject("grdRetirosCaja.Images6"), System.Drawing.Image))
        Me.grdRetirosCaja.LinesPerRow = 2
        Me.grdRetirosCaja.Location = New System.Drawing.Point(1, 24)
        Me.grdRetirosCaja.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdRetirosCaja.Name = "grdRetirosCaja"
        Me.grdRetirosCaja.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdRetirosCaja.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdRetirosCaja.PreviewInfo.ZoomFactor = 75.0R
        Me.grdRetirosCaja.PrintInfo.PageSettings = CType(resources.GetObject("grdRetirosCaja.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdRetirosCaja.RecordSelectors = False
        Me.grdRetirosCaja.RecordSelectorWidth = 17
        Me.grdRetirosCaja.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdRetirosCaja.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdRetirosCaja.RowHeight = 22
        Me.grdRetirosCaja.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdRetirosCaja.Size = New System.Drawing.Size(404, 131)
        Me.grdRetirosCaja.TabIndex = 0
        Me.grdRetirosCaja.Text = "C1TrueDBGrid2"
        Me.grdRetirosCaja.PropBag = resources.GetString("grdRetirosCaja.PropBag")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(26, 186)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 17)
        Me.Label2.TabIndex = 142
        Me.Label2.Text = "Descuento"
        '
        'txtDescuento
        '
        Me.txtDescuento.AcceptsTab = True
        Me.txtDescuento.CustomFormat = "##0.00"
        Me.txtDescuento.DataType = GetType(Double)
        Me.txtDescuento.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescuento.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtDescuento.Location = New System.Drawing.Point(131, 186)
        Me.txtDescuento.Name = "txtDescuento"
        Me.txtDescuento.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None
        Me.txtDescuento.Size = New System.Drawing.Size(86, 25)
        Me.txtDescuento.TabIndex = 5
        Me.txtDescuento.Tag = Nothing
        Me.txtDescuento.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'pnlRegNotasCredito
        '
        Me.pnlRegNotasCredito.BackColor = System.Drawing.Color.White
        Me.pnlRegNotasCredito.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlRegNotasCredito.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlRegNotasCredito.Controls.Add(Me.lblSelDiferencia)
        Me.pnlRegNotasCredito.Controls.Add(Me.Label14)
        Me.pnlRegNotasCredito.Controls.Add(Me.UltraLabel11)
        Me.pnlRegNotasCredito.Controls.Add(Me.btnRegNCSeleccionar)
        Me.pnlRegNotasCredito.Controls.Add(Me.Label12)
        Me.pnlRegNotasCredito.Controls.Add(Me.Label11)
        Me.pnlRegNotasCredito.Controls.Add(Me.btnRegNCCancel)
        Me.pnlRegNotasCredito.Controls.Add(Me.btnRegNCOK)
        Me.pnlRegNotasCredito.Controls.Add(Me.lblSelTotal)
        Me.pnlRegNotasCredito.Controls.Add(Me.lblSelIVA)
        Me.pnlRegNotasCredito.Controls.Add(Me.lblSelSubTotal)
        Me.pnlRegNotasCredito.Controls.Add(Me.Label7)
        Me.pnlRegNotasCredito.Controls.Add(Me.TxtTotal)
        Me.pnlRegNotasCredito.Controls.Add(Me.Label6)
        Me.pnlRegNotasCredito.Controls.Add(Me.txtIVA)
        Me.pnlRegNotasCredito.Controls.Add(Me.dtpFechaDocumento)
        Me.pnlRegNotasCredito.Controls.Add(Me.Label5)
        Me.pnlRegNotasCredito.Controls.Add(Me.txtSubTotal)
        Me.pnlRegNotasCredito.Controls.Add(Me.Label4)
        Me.pnlRegNotasCredito.Controls.Add(Me.txtFolioNota)
        Me.pnlRegNotasCredito.Controls.Add(Me.Label3)
        Me.pnlRegNotasCredito.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlRegNotasCredito.Location = New System.Drawing.Point(190, 158)
        Me.pnlRegNotasCredito.Name = "pnlRegNotasCredito"
        Me.pnlRegNotasCredito.Size = New System.Drawing.Size(548, 281)
        Me.pnlRegNotasCredito.TabIndex = 169
        Me.pnlRegNotasCredito.Visible = False
        '
        'lblSelDiferencia
        '
        Me.lblSelDiferencia.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblSelDiferencia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSelDiferencia.Location = New System.Drawing.Point(326, 201)
        Me.lblSelDiferencia.Name = "lblSelDiferencia"
        Me.lblSelDiferencia.Size = New System.Drawing.Size(139, 22)
        Me.lblSelDiferencia.TabIndex = 188
        Me.lblSelDiferencia.Text = "0.00"
        Me.lblSelDiferencia.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(254, 204)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(66, 17)
        Me.Label14.TabIndex = 187
        Me.Label14.Text = "Diferencia"
        '
        'UltraLabel11
        '
        Appearance18.ForeColor = System.Drawing.Color.White
        Appearance18.ImageBackground = My.Resources.Resources.PHEBannerEncabezadoGridTinto
        Appearance18.TextHAlignAsString = "Center"
        Appearance18.TextVAlignAsString = "Middle"
        Me.UltraLabel11.Appearance = Appearance18
        Me.UltraLabel11.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel11.Location = New System.Drawing.Point(1, 1)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(544, 25)
        Me.UltraLabel11.TabIndex = 186
        Me.UltraLabel11.Text = "Registro de Notas de Crédito"
        '
        'btnRegNCSeleccionar
        '
        Me.btnRegNCSeleccionar.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.btnRegNCSeleccionar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnRegNCSeleccionar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnRegNCSeleccionar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnRegNCSeleccionar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegNCSeleccionar.Image = My.Resources.Resources.notebook_accept
        Me.btnRegNCSeleccionar.ImageSize = New System.Drawing.Size(23, 23)
        Me.btnRegNCSeleccionar.Location = New System.Drawing.Point(355, 239)
        Me.btnRegNCSeleccionar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnRegNCSeleccionar.Name = "btnRegNCSeleccionar"
        Me.btnRegNCSeleccionar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Blue
        Me.btnRegNCSeleccionar.Size = New System.Drawing.Size(156, 32)
        Me.btnRegNCSeleccionar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnRegNCSeleccionar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnRegNCSeleccionar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnRegNCSeleccionar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnRegNCSeleccionar.TabIndex = 7
        Me.btnRegNCSeleccionar.Text = "Seleccionar <F8>"
        Me.btnRegNCSeleccionar.UseThemes = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label12.Location = New System.Drawing.Point(322, 97)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(145, 14)
        Me.Label12.TabIndex = 184
        Me.Label12.Text = "---- Importe Selección ----"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label11.Location = New System.Drawing.Point(149, 97)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(147, 14)
        Me.Label11.TabIndex = 183
        Me.Label11.Text = "--- Importe Documento ---"
        '
        'btnRegNCCancel
        '
        Me.btnRegNCCancel.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.btnRegNCCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnRegNCCancel.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnRegNCCancel.FlatBorderColor = System.Drawing.Color.Black
        Me.btnRegNCCancel.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegNCCancel.Image = My.Resources.Resources._1258767295_button_cancel
        Me.btnRegNCCancel.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnRegNCCancel.Location = New System.Drawing.Point(198, 239)
        Me.btnRegNCCancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnRegNCCancel.Name = "btnRegNCCancel"
        Me.btnRegNCCancel.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Blue
        Me.btnRegNCCancel.Size = New System.Drawing.Size(156, 32)
        Me.btnRegNCCancel.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnRegNCCancel.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnRegNCCancel.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnRegNCCancel.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnRegNCCancel.TabIndex = 6
        Me.btnRegNCCancel.Text = "Cancelar <Esc>"
        Me.btnRegNCCancel.UseThemes = False
        '
        'btnRegNCOK
        '
        Me.btnRegNCOK.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.btnRegNCOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnRegNCOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnRegNCOK.FlatBorderColor = System.Drawing.Color.Black
        Me.btnRegNCOK.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegNCOK.Image = My.Resources.Resources._1258767232_clean
        Me.btnRegNCOK.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnRegNCOK.Location = New System.Drawing.Point(41, 239)
        Me.btnRegNCOK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnRegNCOK.Name = "btnRegNCOK"
        Me.btnRegNCOK.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Blue
        Me.btnRegNCOK.Size = New System.Drawing.Size(156, 32)
        Me.btnRegNCOK.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnRegNCOK.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnRegNCOK.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnRegNCOK.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnRegNCOK.TabIndex = 5
        Me.btnRegNCOK.Text = "OK <F9>"
        Me.btnRegNCOK.UseThemes = False
        '
        'lblSelTotal
        '
        Me.lblSelTotal.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblSelTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSelTotal.Location = New System.Drawing.Point(326, 172)
        Me.lblSelTotal.Name = "lblSelTotal"
        Me.lblSelTotal.Size = New System.Drawing.Size(139, 22)
        Me.lblSelTotal.TabIndex = 173
        Me.lblSelTotal.Text = "0.00"
        Me.lblSelTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSelIVA
        '
        Me.lblSelIVA.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblSelIVA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSelIVA.Location = New System.Drawing.Point(326, 144)
        Me.lblSelIVA.Name = "lblSelIVA"
        Me.lblSelIVA.Size = New System.Drawing.Size(139, 22)
        Me.lblSelIVA.TabIndex = 172
        Me.lblSelIVA.Text = "0.00"
        Me.lblSelIVA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSelSubTotal
        '
        Me.lblSelSubTotal.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblSelSubTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSelSubTotal.Location = New System.Drawing.Point(326, 116)
        Me.lblSelSubTotal.Name = "lblSelSubTotal"
        Me.lblSelSubTotal.Size = New System.Drawing.Size(139, 22)
        Me.lblSelSubTotal.TabIndex = 171
        Me.lblSelSubTotal.Text = "0.00"
        Me.lblSelSubTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(73, 177)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 17)
        Me.Label7.TabIndex = 170
        Me.Label7.Text = "Total"
        '
        'TxtTotal
        '
        Me.TxtTotal.AcceptsTab = True
        Me.TxtTotal.CustomFormat = "##,###,##0.00"
        Me.TxtTotal.DataType = GetType(Double)
        Me.TxtTotal.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotal.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.TxtTotal.Location = New System.Drawing.Point(153, 173)
        Me.TxtTotal.Name = "TxtTotal"
        Me.TxtTotal.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None
        Me.TxtTotal.Size = New System.Drawing.Size(140, 25)
        Me.TxtTotal.TabIndex = 4
        Me.TxtTotal.Tag = Nothing
        Me.TxtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(73, 148)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(27, 17)
        Me.Label6.TabIndex = 168
        Me.Label6.Text = "IVA"
        '
        'txtIVA
        '
        Me.txtIVA.AcceptsTab = True
        Me.txtIVA.CustomFormat = "##,###,##0.00"
        Me.txtIVA.DataType = GetType(Double)
        Me.txtIVA.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIVA.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtIVA.Location = New System.Drawing.Point(153, 145)
        Me.txtIVA.Name = "txtIVA"
        Me.txtIVA.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None
        Me.txtIVA.Size = New System.Drawing.Size(140, 25)
        Me.txtIVA.TabIndex = 3
        Me.txtIVA.Tag = Nothing
        Me.txtIVA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dtpFechaDocumento
        '
        Me.dtpFechaDocumento.CustomFormat = "dd/MMM/yyyy"
        Me.dtpFechaDocumento.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaDocumento.Location = New System.Drawing.Point(389, 44)
        Me.dtpFechaDocumento.Name = "dtpFechaDocumento"
        Me.dtpFechaDocumento.Size = New System.Drawing.Size(122, 25)
        Me.dtpFechaDocumento.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(73, 117)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 17)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "SubTotal"
        '
        'txtSubTotal
        '
        Me.txtSubTotal.AcceptsTab = True
        Me.txtSubTotal.CustomFormat = "##,###,##0.00"
        Me.txtSubTotal.DataType = GetType(Double)
        Me.txtSubTotal.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubTotal.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtSubTotal.Location = New System.Drawing.Point(153, 116)
        Me.txtSubTotal.Name = "txtSubTotal"
        Me.txtSubTotal.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None
        Me.txtSubTotal.Size = New System.Drawing.Size(140, 25)
        Me.txtSubTotal.TabIndex = 2
        Me.txtSubTotal.Tag = Nothing
        Me.txtSubTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(332, 45)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 17)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Fecha"
        '
        'txtFolioNota
        '
        Me.txtFolioNota.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtFolioNota.Location = New System.Drawing.Point(114, 43)
        Me.txtFolioNota.MaxLength = 15
        Me.txtFolioNota.Name = "txtFolioNota"
        Me.txtFolioNota.Size = New System.Drawing.Size(129, 26)
        Me.txtFolioNota.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(36, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 17)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Documento"
        '
        'btnRegNotasCredito
        '
        Me.btnRegNotasCredito.BackColor = System.Drawing.Color.White
        Me.btnRegNotasCredito.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnRegNotasCredito.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnRegNotasCredito.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnRegNotasCredito.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRegNotasCredito.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegNotasCredito.Image = My.Resources.Resources.notebook_add
        Me.btnRegNotasCredito.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRegNotasCredito.Location = New System.Drawing.Point(195, 503)
        Me.btnRegNotasCredito.Name = "btnRegNotasCredito"
        Me.btnRegNotasCredito.Size = New System.Drawing.Size(60, 60)
        Me.btnRegNotasCredito.TabIndex = 170
        Me.btnRegNotasCredito.Text = "F9"
        Me.btnRegNotasCredito.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo4.ToolTipText = "Notas de Crédito"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnRegNotasCredito, UltraToolTipInfo4)
        Me.btnRegNotasCredito.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DarkRed
        Me.Label8.Location = New System.Drawing.Point(26, 226)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(251, 13)
        Me.Label8.TabIndex = 143
        Me.Label8.Text = "Descuento comercial ofrecido por el proveedor."
        '
        'txtRFC
        '
        Me.txtRFC.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRFC.Location = New System.Drawing.Point(131, 83)
        Me.txtRFC.MaxLength = 80
        Me.txtRFC.Name = "txtRFC"
        Me.txtRFC.Size = New System.Drawing.Size(280, 26)
        Me.txtRFC.TabIndex = 2
        '
        'lblRFC
        '
        Me.lblRFC.AutoSize = True
        Me.lblRFC.Location = New System.Drawing.Point(26, 87)
        Me.lblRFC.Name = "lblRFC"
        Me.lblRFC.Size = New System.Drawing.Size(30, 17)
        Me.lblRFC.TabIndex = 145
        Me.lblRFC.Text = "RFC"
        '
        'catFrmABCdeProveedores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.ClientSize = New System.Drawing.Size(880, 575)
        Me.Controls.Add(Me.pnlCapturaAbonos)
        Me.Controls.Add(Me.pnlNotasCredito)
        Me.Controls.Add(Me.btnCancelarPago)
        Me.Controls.Add(Me.btnEstadoCuenta)
        Me.Controls.Add(Me.btnDetalleAbonos)
        Me.Controls.Add(Me.btnAbonar)
        Me.Controls.Add(Me.btnRegNotasCredito)
        Me.Controls.Add(Me.pnlCabeceroProveedor)
        Me.Controls.Add(Me.pnlEstadoCuenta)
        Me.Controls.Add(Me.pnlDetalleAbonos)
        Me.Controls.Add(Me.pnlRegNotasCredito)
        Me.Controls.Add(Me.pnlRetirosCaja)
        Me.Name = "catFrmABCdeProveedores"
        Me.Text = "Catálogo de Proveedores"
        Me.Controls.SetChildIndex(Me.pnlRetirosCaja, 0)
        Me.Controls.SetChildIndex(Me.pnlRegNotasCredito, 0)
        Me.Controls.SetChildIndex(Me.pnlDetalleAbonos, 0)
        Me.Controls.SetChildIndex(Me.pnlEstadoCuenta, 0)
        Me.Controls.SetChildIndex(Me.pnlCabeceroProveedor, 0)
        Me.Controls.SetChildIndex(Me.btnRegNotasCredito, 0)
        Me.Controls.SetChildIndex(Me.btnAbonar, 0)
        Me.Controls.SetChildIndex(Me.btnDetalleAbonos, 0)
        Me.Controls.SetChildIndex(Me.btnEstadoCuenta, 0)
        Me.Controls.SetChildIndex(Me.btnCancelarPago, 0)
        Me.Controls.SetChildIndex(Me.pnlNotasCredito, 0)
        Me.Controls.SetChildIndex(Me.pnlCapturaAbonos, 0)
        Me.Controls.SetChildIndex(Me.txtConsulta, 0)
        Me.Controls.SetChildIndex(Me.lblEncabezadoForma, 0)
        Me.Controls.SetChildIndex(Me.btnCerrar, 0)
        Me.Controls.SetChildIndex(Me.grdConsultaRapida, 0)
        Me.Controls.SetChildIndex(Me.pnlListadoCatalogo, 0)
        Me.Controls.SetChildIndex(Me.btnNuevo, 0)
        Me.Controls.SetChildIndex(Me.btnModificar, 0)
        Me.Controls.SetChildIndex(Me.btnImprimir, 0)
        Me.Controls.SetChildIndex(Me.btnBuscar, 0)
        Me.Controls.SetChildIndex(Me.pnlDetalleCatalogo, 0)
        Me.Controls.SetChildIndex(Me.btnGuardar, 0)
        Me.pnlListadoCatalogo.ResumeLayout(False)
        Me.pnlDetalleCatalogo.ResumeLayout(False)
        Me.pnlDetalleCatalogo.PerformLayout()
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1TrueDBGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1TrueDBGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelefono, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDireccion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombreProveedor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDetalleAbonos.ResumeLayout(False)
        CType(Me.grdDetalleAbonos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCabeceroProveedor.ResumeLayout(False)
        Me.pnlEstadoCuenta.ResumeLayout(False)
        CType(Me.grdDetalleEstadoCuenta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdEstadoCuenta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCapturaAbonos.ResumeLayout(False)
        CType(Me.txtImporteAbonar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAbonoCompras, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlNotasCredito.ResumeLayout(False)
        CType(Me.grdNotasCredito, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdListadoProveedores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTipoProveedor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRetirosCaja.ResumeLayout(False)
        CType(Me.grdRetirosCaja, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescuento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRegNotasCredito.ResumeLayout(False)
        Me.pnlRegNotasCredito.PerformLayout()
        CType(Me.TxtTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIVA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFolioNota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRFC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
