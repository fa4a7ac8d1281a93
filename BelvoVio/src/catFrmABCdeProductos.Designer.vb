Partial Class catFrmABCdeProductos
    Inherits BelvoVio.cnfFrmBaseCatalogos

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ToolTip22 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Buscar", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim ToolTip24 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Guardar", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim ToolTip25 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Nuevo", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim ToolTip26 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Modificar", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim ToolTip27 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Imprimir", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ToolTip15 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Departamentos", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim cboDepartamento_Style1 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style11 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style12 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style13 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style14 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style15 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style16 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style17 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim ToolTip28 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Mensajes", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim ToolTip29 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Cambio de Precios", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim ToolTip16 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Importar y Exportar Catálogo", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim ToolTip30 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Laboratorios", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(catFrmABCdeProductos))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim cboProveedores_Style1 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style18 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style19 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style20 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style21 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style22 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style23 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style24 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim cboMensajes_Style4 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style27 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style28 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style29 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style30 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style31 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style32 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style33 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim cboLaboratorios_Style1 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style1 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style2 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style3 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style7 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style8 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style9 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style10 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblDepartamento = New System.Windows.Forms.Label
        Me.txtDescripcion = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblDescripcion = New System.Windows.Forms.Label
        Me.txtCodigoBarras = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblCodigoBarras = New System.Windows.Forms.Label
        Me.gpbTipoProducto = New Janus.Windows.EditControls.UIGroupBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.rdbServicio = New Janus.Windows.EditControls.UIRadioButton
        Me.rdbGranel = New Janus.Windows.EditControls.UIRadioButton
        Me.rdbUnidad = New Janus.Windows.EditControls.UIRadioButton
        Me.chkGravaIVA = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chkActivo = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.btnDepartamentos = New System.Windows.Forms.Button
        Me.cboDepartamento = New C1.Win.C1List.C1Combo
        Me.tooltipABCProductos = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.btnMensajes = New System.Windows.Forms.Button
        Me.btnCambioPrecios = New System.Windows.Forms.Button
        Me.btnImpExpCatalogo = New System.Windows.Forms.Button
        Me.btnLaboratorios = New System.Windows.Forms.Button
        Me.grdListadoProductos = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.grdCodigoBarras = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.grdCodigosProveedor = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.txtMargenPrecioDos = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtMargenPrecioUno = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.DepartamentosDS1 = New ModuloCatalogos.DepartamentosDS
        Me.grdDepartamentos = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.txtDepartamento = New C1.Win.C1Input.C1TextBox
        Me.txtCosto = New C1.Win.C1Input.C1TextBox
        Me.txtPrecioUno = New C1.Win.C1Input.C1TextBox
        Me.txtPrecioDos = New C1.Win.C1Input.C1TextBox
        Me.txtExistencia = New C1.Win.C1Input.C1TextBox
        Me.pnlDepartamentos = New System.Windows.Forms.Panel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.btnDepartamentosCancelar = New Janus.Windows.EditControls.UIButton
        Me.btnDepartamentosAceptar = New Janus.Windows.EditControls.UIButton
        Me.cboProveedores = New C1.Win.C1List.C1Combo
        Me.btnPruebas = New System.Windows.Forms.Button
        Me.txtPrecioMaximoPublico = New C1.Win.C1Input.C1TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtDescuento1 = New C1.Win.C1Input.C1TextBox
        Me.txtDescuento2 = New C1.Win.C1Input.C1TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.pnlMensajes = New System.Windows.Forms.Panel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.grdMensajes = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.ProductosDS1 = New ModuloCatalogos.ProductosDS
        Me.btnESCMensajes = New Janus.Windows.EditControls.UIButton
        Me.btnF9Mensajes = New Janus.Windows.EditControls.UIButton
        Me.chkSeguimiento = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.cboMensajes = New C1.Win.C1List.C1Combo
        Me.Label10 = New System.Windows.Forms.Label
        Me.pnlCambioPrecios = New System.Windows.Forms.Panel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.grdCambioPrecios = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.btnCambioPreciosCancelar = New Janus.Windows.EditControls.UIButton
        Me.btnCambioPreciosAceptar = New Janus.Windows.EditControls.UIButton
        Me.lblCostoPromedio = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.chkCaducidad = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.lblLaboratorio = New System.Windows.Forms.Label
        Me.cboLaboratorio = New C1.Win.C1List.C1Combo
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.pnlLaboratorios = New System.Windows.Forms.Panel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.grdLaboratorios = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.LaboratoriosDS1 = New ModuloCatalogos.LaboratoriosDS
        Me.btnLaboratoriosCancelar = New Janus.Windows.EditControls.UIButton
        Me.btnLaboratoriosAceptar = New Janus.Windows.EditControls.UIButton
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtLaboratorio = New C1.Win.C1Input.C1TextBox
        Me.chkPreciosTodos = New System.Windows.Forms.CheckBox
        Me.pnlListadoCatalogo.SuspendLayout()
        Me.pnlDetalleCatalogo.SuspendLayout()
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescripcion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoBarras, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbTipoProducto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbTipoProducto.SuspendLayout()
        CType(Me.cboDepartamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdListadoProductos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdCodigoBarras, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdCodigosProveedor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMargenPrecioDos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMargenPrecioUno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DepartamentosDS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdDepartamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDepartamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCosto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrecioUno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrecioDos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtExistencia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDepartamentos.SuspendLayout()
        CType(Me.cboProveedores, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrecioMaximoPublico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescuento1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescuento2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMensajes.SuspendLayout()
        CType(Me.grdMensajes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductosDS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMensajes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCambioPrecios.SuspendLayout()
        CType(Me.grdCambioPrecios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboLaboratorio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLaboratorios.SuspendLayout()
        CType(Me.grdLaboratorios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LaboratoriosDS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLaboratorio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlListadoCatalogo
        '
        Me.pnlListadoCatalogo.Controls.Add(Me.grdListadoProductos)
        Me.pnlListadoCatalogo.Location = New System.Drawing.Point(529, 549)
        Me.pnlListadoCatalogo.Size = New System.Drawing.Size(880, 463)
        Me.pnlListadoCatalogo.TabIndex = 0
        '
        'pnlDetalleCatalogo
        '
        Me.pnlDetalleCatalogo.Controls.Add(Me.Label26)
        Me.pnlDetalleCatalogo.Controls.Add(Me.Label22)
        Me.pnlDetalleCatalogo.Controls.Add(Me.Label25)
        Me.pnlDetalleCatalogo.Controls.Add(Me.txtPrecioMaximoPublico)
        Me.pnlDetalleCatalogo.Controls.Add(Me.Label7)
        Me.pnlDetalleCatalogo.Controls.Add(Me.Label21)
        Me.pnlDetalleCatalogo.Controls.Add(Me.Label20)
        Me.pnlDetalleCatalogo.Controls.Add(Me.Label17)
        Me.pnlDetalleCatalogo.Controls.Add(Me.Label11)
        Me.pnlDetalleCatalogo.Controls.Add(Me.lblCostoPromedio)
        Me.pnlDetalleCatalogo.Controls.Add(Me.Label16)
        Me.pnlDetalleCatalogo.Controls.Add(Me.Label14)
        Me.pnlDetalleCatalogo.Controls.Add(Me.Label13)
        Me.pnlDetalleCatalogo.Controls.Add(Me.Label12)
        Me.pnlDetalleCatalogo.Controls.Add(Me.cboLaboratorio)
        Me.pnlDetalleCatalogo.Controls.Add(Me.lblLaboratorio)
        Me.pnlDetalleCatalogo.Controls.Add(Me.chkCaducidad)
        Me.pnlDetalleCatalogo.Controls.Add(Me.cboMensajes)
        Me.pnlDetalleCatalogo.Controls.Add(Me.Label10)
        Me.pnlDetalleCatalogo.Controls.Add(Me.chkSeguimiento)
        Me.pnlDetalleCatalogo.Controls.Add(Me.txtDescuento2)
        Me.pnlDetalleCatalogo.Controls.Add(Me.Label9)
        Me.pnlDetalleCatalogo.Controls.Add(Me.txtDescuento1)
        Me.pnlDetalleCatalogo.Controls.Add(Me.Label8)
        Me.pnlDetalleCatalogo.Controls.Add(Me.cboProveedores)
        Me.pnlDetalleCatalogo.Controls.Add(Me.txtExistencia)
        Me.pnlDetalleCatalogo.Controls.Add(Me.txtPrecioDos)
        Me.pnlDetalleCatalogo.Controls.Add(Me.txtPrecioUno)
        Me.pnlDetalleCatalogo.Controls.Add(Me.txtCosto)
        Me.pnlDetalleCatalogo.Controls.Add(Me.txtMargenPrecioUno)
        Me.pnlDetalleCatalogo.Controls.Add(Me.txtMargenPrecioDos)
        Me.pnlDetalleCatalogo.Controls.Add(Me.grdCodigosProveedor)
        Me.pnlDetalleCatalogo.Controls.Add(Me.grdCodigoBarras)
        Me.pnlDetalleCatalogo.Controls.Add(Me.cboDepartamento)
        Me.pnlDetalleCatalogo.Controls.Add(Me.lblCodigoBarras)
        Me.pnlDetalleCatalogo.Controls.Add(Me.txtCodigoBarras)
        Me.pnlDetalleCatalogo.Controls.Add(Me.lblDescripcion)
        Me.pnlDetalleCatalogo.Controls.Add(Me.txtDescripcion)
        Me.pnlDetalleCatalogo.Controls.Add(Me.chkActivo)
        Me.pnlDetalleCatalogo.Controls.Add(Me.gpbTipoProducto)
        Me.pnlDetalleCatalogo.Controls.Add(Me.lblDepartamento)
        Me.pnlDetalleCatalogo.Controls.Add(Me.chkGravaIVA)
        Me.pnlDetalleCatalogo.Controls.Add(Me.Label1)
        Me.pnlDetalleCatalogo.Controls.Add(Me.Label2)
        Me.pnlDetalleCatalogo.Controls.Add(Me.Label6)
        Me.pnlDetalleCatalogo.Controls.Add(Me.Label3)
        Me.pnlDetalleCatalogo.Controls.Add(Me.Label5)
        Me.pnlDetalleCatalogo.Controls.Add(Me.Label4)
        Me.pnlDetalleCatalogo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlDetalleCatalogo.Location = New System.Drawing.Point(12, 42)
        Me.pnlDetalleCatalogo.Size = New System.Drawing.Size(880, 450)
        Me.pnlDetalleCatalogo.TabIndex = 0
        '
        'btnBuscar
        '
        Me.btnBuscar.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnBuscar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnBuscar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnBuscar.TabIndex = 7
        ToolTip22.ToolTipText = "Buscar"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnBuscar, ToolTip22)
        '
        'btnGuardar
        '
        Me.btnGuardar.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnGuardar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnGuardar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnGuardar.TabIndex = 10
        ToolTip24.ToolTipText = "Guardar"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnGuardar, ToolTip24)
        '
        'btnNuevo
        '
        Me.btnNuevo.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnNuevo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnNuevo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnNuevo.TabIndex = 6
        ToolTip25.ToolTipText = "Nuevo"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnNuevo, ToolTip25)
        '
        'btnModificar
        '
        Me.btnModificar.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnModificar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnModificar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnModificar.TabIndex = 8
        ToolTip26.ToolTipText = "Modificar"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnModificar, ToolTip26)
        '
        'btnImprimir
        '
        Me.btnImprimir.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnImprimir.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnImprimir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnImprimir.TabIndex = 9
        ToolTip27.ToolTipText = "Imprimir"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnImprimir, ToolTip27)
        '
        'lblEncabezadoForma
        '
        Me.lblEncabezadoForma.Text = "cnfFrmBase - Listado"
        '
        'btnCerrar
        '
        Me.btnCerrar.Location = New System.Drawing.Point(843, 0)
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(626, 237)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 17)
        Me.Label6.TabIndex = 28
        Me.Label6.Text = "Existencia"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(382, 274)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(95, 17)
        Me.Label5.TabIndex = 26
        Me.Label5.Text = "Precio Especial"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(382, 245)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(81, 17)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "Precio Venta"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(25, 272)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(126, 17)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Margen s/P.Especial"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(25, 248)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 17)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Margen s/P.Venta"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(25, 214)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 17)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Costo"
        '
        'lblDepartamento
        '
        Me.lblDepartamento.AutoSize = True
        Me.lblDepartamento.Location = New System.Drawing.Point(25, 77)
        Me.lblDepartamento.Name = "lblDepartamento"
        Me.lblDepartamento.Size = New System.Drawing.Size(92, 17)
        Me.lblDepartamento.TabIndex = 7
        Me.lblDepartamento.Text = "Departamento"
        '
        'txtDescripcion
        '
        Me.txtDescripcion.Location = New System.Drawing.Point(154, 46)
        Me.txtDescripcion.MaxLength = 100
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.Size = New System.Drawing.Size(706, 26)
        Me.txtDescripcion.TabIndex = 6
        '
        'lblDescripcion
        '
        Me.lblDescripcion.AutoSize = True
        Me.lblDescripcion.Location = New System.Drawing.Point(25, 50)
        Me.lblDescripcion.Name = "lblDescripcion"
        Me.lblDescripcion.Size = New System.Drawing.Size(76, 17)
        Me.lblDescripcion.TabIndex = 5
        Me.lblDescripcion.Text = "Descripción"
        '
        'txtCodigoBarras
        '
        Me.txtCodigoBarras.Location = New System.Drawing.Point(154, 16)
        Me.txtCodigoBarras.MaxLength = 13
        Me.txtCodigoBarras.Name = "txtCodigoBarras"
        Me.txtCodigoBarras.Size = New System.Drawing.Size(209, 26)
        Me.txtCodigoBarras.TabIndex = 1
        '
        'lblCodigoBarras
        '
        Me.lblCodigoBarras.AutoSize = True
        Me.lblCodigoBarras.Location = New System.Drawing.Point(25, 20)
        Me.lblCodigoBarras.Name = "lblCodigoBarras"
        Me.lblCodigoBarras.Size = New System.Drawing.Size(111, 17)
        Me.lblCodigoBarras.TabIndex = 0
        Me.lblCodigoBarras.Text = "Código de Barras"
        '
        'gpbTipoProducto
        '
        Me.gpbTipoProducto.Controls.Add(Me.Label18)
        Me.gpbTipoProducto.Controls.Add(Me.rdbServicio)
        Me.gpbTipoProducto.Controls.Add(Me.rdbGranel)
        Me.gpbTipoProducto.Controls.Add(Me.rdbUnidad)
        Me.gpbTipoProducto.Location = New System.Drawing.Point(629, 80)
        Me.gpbTipoProducto.Name = "gpbTipoProducto"
        Me.gpbTipoProducto.Size = New System.Drawing.Size(231, 122)
        Me.gpbTipoProducto.TabIndex = 12
        Me.gpbTipoProducto.Text = "Tipo Producto"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.DarkRed
        Me.Label18.Location = New System.Drawing.Point(33, 107)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(114, 13)
        Me.Label18.TabIndex = 45
        Me.Label18.Text = "No afecta inventario."
        '
        'rdbServicio
        '
        Me.rdbServicio.AutoSize = True
        Me.rdbServicio.Location = New System.Drawing.Point(20, 83)
        Me.rdbServicio.Name = "rdbServicio"
        Me.rdbServicio.Size = New System.Drawing.Size(66, 22)
        Me.rdbServicio.TabIndex = 2
        Me.rdbServicio.Text = "Servicio"
        '
        'rdbGranel
        '
        Me.rdbGranel.AutoSize = True
        Me.rdbGranel.Location = New System.Drawing.Point(20, 53)
        Me.rdbGranel.Name = "rdbGranel"
        Me.rdbGranel.Size = New System.Drawing.Size(140, 22)
        Me.rdbGranel.TabIndex = 1
        Me.rdbGranel.Text = "Granel (3 decimales)"
        '
        'rdbUnidad
        '
        Me.rdbUnidad.AutoSize = True
        Me.rdbUnidad.Location = New System.Drawing.Point(20, 23)
        Me.rdbUnidad.Name = "rdbUnidad"
        Me.rdbUnidad.Size = New System.Drawing.Size(63, 22)
        Me.rdbUnidad.TabIndex = 0
        Me.rdbUnidad.Text = "Unidad"
        '
        'chkGravaIVA
        '
        Me.chkGravaIVA.BackColor = System.Drawing.Color.Transparent
        Me.chkGravaIVA.BackColorInternal = System.Drawing.Color.Transparent
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.FontData.BoldAsString = "True"
        Me.chkGravaIVA.CheckedAppearance = Appearance3
        Me.chkGravaIVA.Location = New System.Drawing.Point(410, 3)
        Me.chkGravaIVA.Name = "chkGravaIVA"
        Me.chkGravaIVA.Size = New System.Drawing.Size(97, 20)
        Me.chkGravaIVA.TabIndex = 2
        Me.chkGravaIVA.Text = "Grava IVA"
        '
        'chkActivo
        '
        Me.chkActivo.Checked = True
        Me.chkActivo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkActivo.Location = New System.Drawing.Point(782, 3)
        Me.chkActivo.Name = "chkActivo"
        Me.chkActivo.Size = New System.Drawing.Size(69, 20)
        Me.chkActivo.TabIndex = 5
        Me.chkActivo.Text = "Activo"
        '
        'btnDepartamentos
        '
        Me.btnDepartamentos.BackColor = System.Drawing.Color.White
        Me.btnDepartamentos.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnDepartamentos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnDepartamentos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnDepartamentos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDepartamentos.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDepartamentos.Image = My.Resources.Resources.sitemap_color4
        Me.btnDepartamentos.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDepartamentos.Location = New System.Drawing.Point(15, 503)
        Me.btnDepartamentos.Name = "btnDepartamentos"
        Me.btnDepartamentos.Size = New System.Drawing.Size(60, 60)
        Me.btnDepartamentos.TabIndex = 2
        Me.btnDepartamentos.Text = "F6"
        Me.btnDepartamentos.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        ToolTip15.ToolTipText = "Departamentos"
        Me.tooltipABCProductos.SetUltraToolTip(Me.btnDepartamentos, ToolTip15)
        Me.btnDepartamentos.UseVisualStyleBackColor = False
        '
        'cboDepartamento
        '
        Me.cboDepartamento.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cboDepartamento.Caption = ""
        Me.cboDepartamento.CaptionHeight = 17
        Me.cboDepartamento.CaptionStyle = cboDepartamento_Style1
        Me.cboDepartamento.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboDepartamento.ColumnCaptionHeight = 17
        Me.cboDepartamento.ColumnFooterHeight = 17
        Me.cboDepartamento.ContentHeight = 17
        Me.cboDepartamento.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cboDepartamento.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cboDepartamento.EditorFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDepartamento.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cboDepartamento.EditorHeight = 17
        Me.cboDepartamento.EvenRowStyle = Style11
        Me.cboDepartamento.FlatStyle = C1.Win.C1List.FlatModeEnum.System
        Me.cboDepartamento.FooterStyle = Style12
        Me.cboDepartamento.GapHeight = 2
        Me.cboDepartamento.HeadingStyle = Style13
        Me.cboDepartamento.HighLightRowStyle = Style14
        Me.cboDepartamento.Images.Add(CType(resources.GetObject("cboDepartamento.Images"), System.Drawing.Image))
        Me.cboDepartamento.ItemHeight = 15
        Me.cboDepartamento.Location = New System.Drawing.Point(154, 75)
        Me.cboDepartamento.MatchEntryTimeout = CType(2000, Long)
        Me.cboDepartamento.MaxDropDownItems = CType(5, Short)
        Me.cboDepartamento.MaxLength = 32767
        Me.cboDepartamento.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cboDepartamento.Name = "cboDepartamento"
        Me.cboDepartamento.OddRowStyle = Style15
        Me.cboDepartamento.PartialRightColumn = False
        Me.cboDepartamento.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.cboDepartamento.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cboDepartamento.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cboDepartamento.SelectedStyle = Style16
        Me.cboDepartamento.Size = New System.Drawing.Size(469, 23)
        Me.cboDepartamento.Style = Style17
        Me.cboDepartamento.TabIndex = 8
        Me.cboDepartamento.PropBag = resources.GetString("cboDepartamento.PropBag")
        '
        'tooltipABCProductos
        '
        Me.tooltipABCProductos.ContainingControl = Me
        '
        'btnMensajes
        '
        Me.btnMensajes.BackColor = System.Drawing.Color.White
        Me.btnMensajes.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnMensajes.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnMensajes.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnMensajes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMensajes.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMensajes.Image = My.Resources.Resources.new_mail
        Me.btnMensajes.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMensajes.Location = New System.Drawing.Point(76, 503)
        Me.btnMensajes.Name = "btnMensajes"
        Me.btnMensajes.Size = New System.Drawing.Size(60, 60)
        Me.btnMensajes.TabIndex = 3
        Me.btnMensajes.Text = "F7"
        Me.btnMensajes.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        ToolTip28.ToolTipText = "Mensajes"
        Me.tooltipABCProductos.SetUltraToolTip(Me.btnMensajes, ToolTip28)
        Me.btnMensajes.UseVisualStyleBackColor = False
        '
        'btnCambioPrecios
        '
        Me.btnCambioPrecios.BackColor = System.Drawing.Color.White
        Me.btnCambioPrecios.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnCambioPrecios.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnCambioPrecios.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnCambioPrecios.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCambioPrecios.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCambioPrecios.Image = My.Resources.Resources.taxes
        Me.btnCambioPrecios.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCambioPrecios.Location = New System.Drawing.Point(137, 503)
        Me.btnCambioPrecios.Name = "btnCambioPrecios"
        Me.btnCambioPrecios.Size = New System.Drawing.Size(60, 60)
        Me.btnCambioPrecios.TabIndex = 4
        Me.btnCambioPrecios.Text = "F8"
        Me.btnCambioPrecios.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        ToolTip29.ToolTipText = "Cambio de Precios"
        Me.tooltipABCProductos.SetUltraToolTip(Me.btnCambioPrecios, ToolTip29)
        Me.btnCambioPrecios.UseVisualStyleBackColor = False
        '
        'btnImpExpCatalogo
        '
        Me.btnImpExpCatalogo.BackColor = System.Drawing.Color.White
        Me.btnImpExpCatalogo.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnImpExpCatalogo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnImpExpCatalogo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnImpExpCatalogo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnImpExpCatalogo.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImpExpCatalogo.Image = My.Resources.Resources.BeOS_Folder_downloads1
        Me.btnImpExpCatalogo.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnImpExpCatalogo.Location = New System.Drawing.Point(198, 503)
        Me.btnImpExpCatalogo.Name = "btnImpExpCatalogo"
        Me.btnImpExpCatalogo.Size = New System.Drawing.Size(60, 60)
        Me.btnImpExpCatalogo.TabIndex = 5
        Me.btnImpExpCatalogo.Text = "F9"
        Me.btnImpExpCatalogo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        ToolTip16.ToolTipText = "Importar y Exportar Catálogo"
        Me.tooltipABCProductos.SetUltraToolTip(Me.btnImpExpCatalogo, ToolTip16)
        Me.btnImpExpCatalogo.UseVisualStyleBackColor = False
        '
        'btnLaboratorios
        '
        Me.btnLaboratorios.BackColor = System.Drawing.Color.White
        Me.btnLaboratorios.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnLaboratorios.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnLaboratorios.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnLaboratorios.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLaboratorios.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLaboratorios.Image = My.Resources.Resources.flask
        Me.btnLaboratorios.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnLaboratorios.Location = New System.Drawing.Point(259, 503)
        Me.btnLaboratorios.Name = "btnLaboratorios"
        Me.btnLaboratorios.Size = New System.Drawing.Size(60, 60)
        Me.btnLaboratorios.TabIndex = 180
        Me.btnLaboratorios.Text = "F10"
        Me.btnLaboratorios.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        ToolTip30.ToolTipText = "Laboratorios"
        Me.tooltipABCProductos.SetUltraToolTip(Me.btnLaboratorios, ToolTip30)
        Me.btnLaboratorios.UseVisualStyleBackColor = False
        '
        'grdListadoProductos
        '
        Me.grdListadoProductos.AllowAddNew = True
        Me.grdListadoProductos.AllowColMove = False
        Me.grdListadoProductos.AllowColSelect = False
        Me.grdListadoProductos.AllowDelete = True
        Me.grdListadoProductos.AllowFilter = False
        Me.grdListadoProductos.AllowRowSelect = False
        Me.grdListadoProductos.AllowSort = False
        Me.grdListadoProductos.AlternatingRows = True
        Me.grdListadoProductos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdListadoProductos.CaptionHeight = 22
        Me.grdListadoProductos.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdListadoProductos.EmptyRows = True
        Me.grdListadoProductos.ExtendRightColumn = True
        Me.grdListadoProductos.FilterBar = True
        Me.grdListadoProductos.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdListadoProductos.Images.Add(CType(resources.GetObject("grdListadoProductos.Images"), System.Drawing.Image))
        Me.grdListadoProductos.Images.Add(CType(resources.GetObject("grdListadoProductos.Images1"), System.Drawing.Image))
        Me.grdListadoProductos.Images.Add(CType(resources.GetObject("grdListadoProductos.Images2"), System.Drawing.Image))
        Me.grdListadoProductos.Images.Add(CType(resources.GetObject("grdListadoProductos.Images3"), System.Drawing.Image))
        Me.grdListadoProductos.Images.Add(CType(resources.GetObject("grdListadoProductos.Images4"), System.Drawing.Image))
        Me.grdListadoProductos.Images.Add(CType(resources.GetObject("grdListadoProductos.Images5"), System.Drawing.Image))
        Me.grdListadoProductos.Images.Add(CType(resources.GetObject("grdListadoProductos.Images6"), System.Drawing.Image))
        Me.grdListadoProductos.LinesPerRow = 2
        Me.grdListadoProductos.Location = New System.Drawing.Point(0, 4)
        Me.grdListadoProductos.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdListadoProductos.Name = "grdListadoProductos"
        Me.grdListadoProductos.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdListadoProductos.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdListadoProductos.PreviewInfo.ZoomFactor = 75
        Me.grdListadoProductos.PrintInfo.PageSettings = CType(resources.GetObject("grdListadoProductos.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdListadoProductos.RecordSelectors = False
        Me.grdListadoProductos.RecordSelectorWidth = 17
        Me.grdListadoProductos.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdListadoProductos.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdListadoProductos.RowHeight = 24
        Me.grdListadoProductos.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdListadoProductos.Size = New System.Drawing.Size(880, 435)
        Me.grdListadoProductos.TabIndex = 0
        Me.grdListadoProductos.Text = "C1TrueDBGrid1"
        Me.grdListadoProductos.PropBag = resources.GetString("grdListadoProductos.PropBag")
        '
        'grdCodigoBarras
        '
        Me.grdCodigoBarras.AllowAddNew = True
        Me.grdCodigoBarras.AllowColMove = False
        Me.grdCodigoBarras.AllowColSelect = False
        Me.grdCodigoBarras.AllowDelete = True
        Me.grdCodigoBarras.AllowFilter = False
        Me.grdCodigoBarras.AllowRowSelect = False
        Me.grdCodigoBarras.AllowSort = False
        Me.grdCodigoBarras.AlternatingRows = True
        Me.grdCodigoBarras.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdCodigoBarras.CaptionHeight = 22
        Me.grdCodigoBarras.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdCodigoBarras.EmptyRows = True
        Me.grdCodigoBarras.ExtendRightColumn = True
        Me.grdCodigoBarras.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdCodigoBarras.Images.Add(CType(resources.GetObject("grdCodigoBarras.Images"), System.Drawing.Image))
        Me.grdCodigoBarras.Images.Add(CType(resources.GetObject("grdCodigoBarras.Images1"), System.Drawing.Image))
        Me.grdCodigoBarras.Images.Add(CType(resources.GetObject("grdCodigoBarras.Images2"), System.Drawing.Image))
        Me.grdCodigoBarras.Images.Add(CType(resources.GetObject("grdCodigoBarras.Images3"), System.Drawing.Image))
        Me.grdCodigoBarras.Images.Add(CType(resources.GetObject("grdCodigoBarras.Images4"), System.Drawing.Image))
        Me.grdCodigoBarras.Images.Add(CType(resources.GetObject("grdCodigoBarras.Images5"), System.Drawing.Image))
        Me.grdCodigoBarras.Images.Add(CType(resources.GetObject("grdCodigoBarras.Images6"), System.Drawing.Image))
        Me.grdCodigoBarras.LinesPerRow = 2
        Me.grdCodigoBarras.Location = New System.Drawing.Point(29, 331)
        Me.grdCodigoBarras.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdCodigoBarras.Name = "grdCodigoBarras"
        Me.grdCodigoBarras.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdCodigoBarras.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdCodigoBarras.PreviewInfo.ZoomFactor = 75
        Me.grdCodigoBarras.PrintInfo.PageSettings = CType(resources.GetObject("grdCodigoBarras.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdCodigoBarras.RecordSelectors = False
        Me.grdCodigoBarras.RecordSelectorWidth = 17
        Me.grdCodigoBarras.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdCodigoBarras.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdCodigoBarras.RowHeight = 24
        Me.grdCodigoBarras.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdCodigoBarras.Size = New System.Drawing.Size(231, 104)
        Me.grdCodigoBarras.TabIndex = 30
        Me.grdCodigoBarras.Text = "C1TrueDBGrid1"
        Me.grdCodigoBarras.PropBag = resources.GetString("grdCodigoBarras.PropBag")
        '
        'grdCodigosProveedor
        '
        Me.grdCodigosProveedor.AllowAddNew = True
        Me.grdCodigosProveedor.AllowColMove = False
        Me.grdCodigosProveedor.AllowColSelect = False
        Me.grdCodigosProveedor.AllowDelete = True
        Me.grdCodigosProveedor.AllowFilter = False
        Me.grdCodigosProveedor.AllowRowSelect = False
        Me.grdCodigosProveedor.AllowSort = False
        Me.grdCodigosProveedor.AlternatingRows = True
        Me.grdCodigosProveedor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdCodigosProveedor.CaptionHeight = 22
        Me.grdCodigosProveedor.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdCodigosProveedor.EmptyRows = True
        Me.grdCodigosProveedor.ExtendRightColumn = True
        Me.grdCodigosProveedor.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdCodigosProveedor.Images.Add(CType(resources.GetObject("grdCodigosProveedor.Images"), System.Drawing.Image))
        Me.grdCodigosProveedor.Images.Add(CType(resources.GetObject("grdCodigosProveedor.Images1"), System.Drawing.Image))
        Me.grdCodigosProveedor.Images.Add(CType(resources.GetObject("grdCodigosProveedor.Images2"), System.Drawing.Image))
        Me.grdCodigosProveedor.Images.Add(CType(resources.GetObject("grdCodigosProveedor.Images3"), System.Drawing.Image))
        Me.grdCodigosProveedor.Images.Add(CType(resources.GetObject("grdCodigosProveedor.Images4"), System.Drawing.Image))
        Me.grdCodigosProveedor.Images.Add(CType(resources.GetObject("grdCodigosProveedor.Images5"), System.Drawing.Image))
        Me.grdCodigosProveedor.Images.Add(CType(resources.GetObject("grdCodigosProveedor.Images6"), System.Drawing.Image))
        Me.grdCodigosProveedor.LinesPerRow = 2
        Me.grdCodigosProveedor.Location = New System.Drawing.Point(375, 331)
        Me.grdCodigosProveedor.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdCodigosProveedor.Name = "grdCodigosProveedor"
        Me.grdCodigosProveedor.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdCodigosProveedor.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdCodigosProveedor.PreviewInfo.ZoomFactor = 75
        Me.grdCodigosProveedor.PrintInfo.PageSettings = CType(resources.GetObject("grdCodigosProveedor.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdCodigosProveedor.RecordSelectors = False
        Me.grdCodigosProveedor.RecordSelectorWidth = 17
        Me.grdCodigosProveedor.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdCodigosProveedor.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdCodigosProveedor.RowHeight = 24
        Me.grdCodigosProveedor.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdCodigosProveedor.Size = New System.Drawing.Size(485, 104)
        Me.grdCodigosProveedor.TabIndex = 31
        Me.grdCodigosProveedor.Text = "C1TrueDBGrid1"
        Me.grdCodigosProveedor.PropBag = resources.GetString("grdCodigosProveedor.PropBag")
        '
        'txtMargenPrecioDos
        '
        Me.txtMargenPrecioDos.Enabled = False
        Me.txtMargenPrecioDos.Location = New System.Drawing.Point(148, 270)
        Me.txtMargenPrecioDos.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.txtMargenPrecioDos.MaskInput = "{LOC}-nnnnnnnnnn.nn"
        Me.txtMargenPrecioDos.Name = "txtMargenPrecioDos"
        Me.txtMargenPrecioDos.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtMargenPrecioDos.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMargenPrecioDos.Size = New System.Drawing.Size(98, 26)
        Me.txtMargenPrecioDos.TabIndex = 17
        '
        'txtMargenPrecioUno
        '
        Me.txtMargenPrecioUno.Enabled = False
        Me.txtMargenPrecioUno.Location = New System.Drawing.Point(148, 243)
        Me.txtMargenPrecioUno.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
        Me.txtMargenPrecioUno.MaskInput = "{LOC}-nnnnnnnnnn.nn"
        Me.txtMargenPrecioUno.Name = "txtMargenPrecioUno"
        Me.txtMargenPrecioUno.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtMargenPrecioUno.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMargenPrecioUno.Size = New System.Drawing.Size(98, 26)
        Me.txtMargenPrecioUno.TabIndex = 15
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'DepartamentosDS1
        '
        Me.DepartamentosDS1.DataSetName = "DepartamentosDS"
        Me.DepartamentosDS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'grdDepartamentos
        '
        Me.grdDepartamentos.AllowAddNew = True
        Me.grdDepartamentos.AllowColMove = False
        Me.grdDepartamentos.AllowColSelect = False
        Me.grdDepartamentos.AllowFilter = False
        Me.grdDepartamentos.AllowRowSelect = False
        Me.grdDepartamentos.AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.None
        Me.grdDepartamentos.AllowSort = False
        Me.grdDepartamentos.AlternatingRows = True
        Me.grdDepartamentos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdDepartamentos.CaptionHeight = 22
        Me.grdDepartamentos.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdDepartamentos.DataMember = "DepartamentoGridDT"
        Me.grdDepartamentos.DataSource = Me.DepartamentosDS1
        Me.grdDepartamentos.EmptyRows = True
        Me.grdDepartamentos.ExtendRightColumn = True
        Me.grdDepartamentos.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdDepartamentos.Images.Add(CType(resources.GetObject("grdDepartamentos.Images"), System.Drawing.Image))
        Me.grdDepartamentos.Images.Add(CType(resources.GetObject("grdDepartamentos.Images1"), System.Drawing.Image))
        Me.grdDepartamentos.Images.Add(CType(resources.GetObject("grdDepartamentos.Images2"), System.Drawing.Image))
        Me.grdDepartamentos.Images.Add(CType(resources.GetObject("grdDepartamentos.Images3"), System.Drawing.Image))
        Me.grdDepartamentos.Images.Add(CType(resources.GetObject("grdDepartamentos.Images4"), System.Drawing.Image))
        Me.grdDepartamentos.Images.Add(CType(resources.GetObject("grdDepartamentos.Images5"), System.Drawing.Image))
        Me.grdDepartamentos.Images.Add(CType(resources.GetObject("grdDepartamentos.Images6"), System.Drawing.Image))
        Me.grdDepartamentos.LinesPerRow = 2
        Me.grdDepartamentos.Location = New System.Drawing.Point(1, 28)
        Me.grdDepartamentos.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdDepartamentos.Name = "grdDepartamentos"
        Me.grdDepartamentos.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdDepartamentos.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdDepartamentos.PreviewInfo.ZoomFactor = 75
        Me.grdDepartamentos.PrintInfo.PageSettings = CType(resources.GetObject("grdDepartamentos.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdDepartamentos.RecordSelectors = False
        Me.grdDepartamentos.RecordSelectorWidth = 17
        Me.grdDepartamentos.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdDepartamentos.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdDepartamentos.RowHeight = 24
        Me.grdDepartamentos.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdDepartamentos.Size = New System.Drawing.Size(477, 305)
        Me.grdDepartamentos.TabIndex = 173
        Me.grdDepartamentos.Text = "C1TrueDBGrid1"
        Me.grdDepartamentos.Visible = False
        Me.grdDepartamentos.PropBag = resources.GetString("grdDepartamentos.PropBag")
        '
        'txtDepartamento
        '
        Me.txtDepartamento.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDepartamento.Location = New System.Drawing.Point(12, 323)
        Me.txtDepartamento.Name = "txtDepartamento"
        Me.txtDepartamento.Size = New System.Drawing.Size(100, 22)
        Me.txtDepartamento.TabIndex = 8
        Me.txtDepartamento.Tag = Nothing
        Me.txtDepartamento.Visible = False
        '
        'txtCosto
        '
        Me.txtCosto.AcceptsTab = True
        Me.txtCosto.CustomFormat = "##,###,##0.00"
        Me.txtCosto.DataType = GetType(Double)
        Me.txtCosto.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCosto.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtCosto.Location = New System.Drawing.Point(148, 210)
        Me.txtCosto.Name = "txtCosto"
        Me.txtCosto.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None
        Me.txtCosto.Size = New System.Drawing.Size(98, 25)
        Me.txtCosto.TabIndex = 13
        Me.txtCosto.Tag = Nothing
        Me.txtCosto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPrecioUno
        '
        Me.txtPrecioUno.AcceptsTab = True
        Me.txtPrecioUno.CustomFormat = "##,###,##0.00"
        Me.txtPrecioUno.DataType = GetType(Double)
        Me.txtPrecioUno.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecioUno.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtPrecioUno.Location = New System.Drawing.Point(476, 243)
        Me.txtPrecioUno.Name = "txtPrecioUno"
        Me.txtPrecioUno.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None
        Me.txtPrecioUno.Size = New System.Drawing.Size(117, 25)
        Me.txtPrecioUno.TabIndex = 23
        Me.txtPrecioUno.Tag = Nothing
        Me.txtPrecioUno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPrecioDos
        '
        Me.txtPrecioDos.AcceptsTab = True
        Me.txtPrecioDos.CustomFormat = "##,###,##0.00"
        Me.txtPrecioDos.DataType = GetType(Double)
        Me.txtPrecioDos.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecioDos.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtPrecioDos.Location = New System.Drawing.Point(476, 270)
        Me.txtPrecioDos.Name = "txtPrecioDos"
        Me.txtPrecioDos.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None
        Me.txtPrecioDos.Size = New System.Drawing.Size(117, 25)
        Me.txtPrecioDos.TabIndex = 27
        Me.txtPrecioDos.Tag = Nothing
        Me.txtPrecioDos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExistencia
        '
        Me.txtExistencia.AcceptsTab = True
        Me.txtExistencia.CustomFormat = FORMATCantProductosUnidad
        Me.txtExistencia.DataType = GetType(Double)
        Me.txtExistencia.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExistencia.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtExistencia.Location = New System.Drawing.Point(696, 232)
        Me.txtExistencia.Name = "txtExistencia"
        Me.txtExistencia.Size = New System.Drawing.Size(117, 25)
        Me.txtExistencia.TabIndex = 29
        Me.txtExistencia.Tag = Nothing
        Me.txtExistencia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'pnlDepartamentos
        '
        Me.pnlDepartamentos.BackColor = System.Drawing.Color.White
        Me.pnlDepartamentos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlDepartamentos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlDepartamentos.Controls.Add(Me.UltraLabel2)
        Me.pnlDepartamentos.Controls.Add(Me.grdDepartamentos)
        Me.pnlDepartamentos.Controls.Add(Me.btnDepartamentosCancelar)
        Me.pnlDepartamentos.Controls.Add(Me.btnDepartamentosAceptar)
        Me.pnlDepartamentos.Location = New System.Drawing.Point(326, 100)
        Me.pnlDepartamentos.Name = "pnlDepartamentos"
        Me.pnlDepartamentos.Size = New System.Drawing.Size(481, 383)
        Me.pnlDepartamentos.TabIndex = 175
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
        Me.UltraLabel2.Size = New System.Drawing.Size(477, 27)
        Me.UltraLabel2.TabIndex = 150
        Me.UltraLabel2.Text = "Catálogo de Departamentos"
        '
        'btnDepartamentosCancelar
        '
        Me.btnDepartamentosCancelar.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.btnDepartamentosCancelar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnDepartamentosCancelar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnDepartamentosCancelar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnDepartamentosCancelar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDepartamentosCancelar.Image = My.Resources.Resources._1258767295_button_cancel
        Me.btnDepartamentosCancelar.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnDepartamentosCancelar.Location = New System.Drawing.Point(240, 340)
        Me.btnDepartamentosCancelar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnDepartamentosCancelar.Name = "btnDepartamentosCancelar"
        Me.btnDepartamentosCancelar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Blue
        Me.btnDepartamentosCancelar.Size = New System.Drawing.Size(156, 32)
        Me.btnDepartamentosCancelar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnDepartamentosCancelar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnDepartamentosCancelar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnDepartamentosCancelar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnDepartamentosCancelar.TabIndex = 147
        Me.btnDepartamentosCancelar.Text = "Cancelar <Esc>"
        Me.btnDepartamentosCancelar.UseThemes = False
        '
        'btnDepartamentosAceptar
        '
        Me.btnDepartamentosAceptar.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.btnDepartamentosAceptar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnDepartamentosAceptar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnDepartamentosAceptar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnDepartamentosAceptar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDepartamentosAceptar.Image = My.Resources.Resources._1258767232_clean
        Me.btnDepartamentosAceptar.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnDepartamentosAceptar.Location = New System.Drawing.Point(83, 340)
        Me.btnDepartamentosAceptar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnDepartamentosAceptar.Name = "btnDepartamentosAceptar"
        Me.btnDepartamentosAceptar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Blue
        Me.btnDepartamentosAceptar.Size = New System.Drawing.Size(156, 32)
        Me.btnDepartamentosAceptar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnDepartamentosAceptar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnDepartamentosAceptar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnDepartamentosAceptar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnDepartamentosAceptar.TabIndex = 146
        Me.btnDepartamentosAceptar.Text = "OK <F9>"
        Me.btnDepartamentosAceptar.UseThemes = False
        '
        'cboProveedores
        '
        Me.cboProveedores.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cboProveedores.Caption = ""
        Me.cboProveedores.CaptionHeight = 17
        Me.cboProveedores.CaptionStyle = cboProveedores_Style1
        Me.cboProveedores.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboProveedores.ColumnCaptionHeight = 17
        Me.cboProveedores.ColumnFooterHeight = 17
        Me.cboProveedores.ContentHeight = 17
        Me.cboProveedores.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cboProveedores.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cboProveedores.EditorFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboProveedores.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cboProveedores.EditorHeight = 17
        Me.cboProveedores.EvenRowStyle = Style18
        Me.cboProveedores.FooterStyle = Style19
        Me.cboProveedores.GapHeight = 2
        Me.cboProveedores.HeadingStyle = Style20
        Me.cboProveedores.HighLightRowStyle = Style21
        Me.cboProveedores.Images.Add(CType(resources.GetObject("cboProveedores.Images"), System.Drawing.Image))
        Me.cboProveedores.ItemHeight = 15
        Me.cboProveedores.Location = New System.Drawing.Point(375, 410)
        Me.cboProveedores.MatchEntryTimeout = CType(2000, Long)
        Me.cboProveedores.MaxDropDownItems = CType(5, Short)
        Me.cboProveedores.MaxLength = 32767
        Me.cboProveedores.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cboProveedores.Name = "cboProveedores"
        Me.cboProveedores.OddRowStyle = Style22
        Me.cboProveedores.PartialRightColumn = False
        Me.cboProveedores.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.cboProveedores.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cboProveedores.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cboProveedores.SelectedStyle = Style23
        Me.cboProveedores.Size = New System.Drawing.Size(121, 23)
        Me.cboProveedores.Style = Style24
        Me.cboProveedores.TabIndex = 32
        Me.cboProveedores.PropBag = resources.GetString("cboProveedores.PropBag")
        '
        'btnPruebas
        '
        Me.btnPruebas.Location = New System.Drawing.Point(267, 505)
        Me.btnPruebas.Name = "btnPruebas"
        Me.btnPruebas.Size = New System.Drawing.Size(128, 23)
        Me.btnPruebas.TabIndex = 176
        Me.btnPruebas.Text = "Pruebas"
        Me.btnPruebas.UseVisualStyleBackColor = True
        '
        'txtPrecioMaximoPublico
        '
        Me.txtPrecioMaximoPublico.AcceptsTab = True
        Me.txtPrecioMaximoPublico.CustomFormat = "##,###,##0.00"
        Me.txtPrecioMaximoPublico.DataType = GetType(Double)
        Me.txtPrecioMaximoPublico.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecioMaximoPublico.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtPrecioMaximoPublico.Location = New System.Drawing.Point(457, 178)
        Me.txtPrecioMaximoPublico.Name = "txtPrecioMaximoPublico"
        Me.txtPrecioMaximoPublico.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None
        Me.txtPrecioMaximoPublico.Size = New System.Drawing.Size(136, 25)
        Me.txtPrecioMaximoPublico.TabIndex = 19
        Me.txtPrecioMaximoPublico.Tag = Nothing
        Me.txtPrecioMaximoPublico.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(295, 182)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(156, 16)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Precio Máximo Público"
        '
        'txtDescuento1
        '
        Me.txtDescuento1.AcceptsTab = True
        Me.txtDescuento1.CustomFormat = "#0.00"
        Me.txtDescuento1.DataType = GetType(Double)
        Me.txtDescuento1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescuento1.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtDescuento1.Location = New System.Drawing.Point(324, 244)
        Me.txtDescuento1.Name = "txtDescuento1"
        Me.txtDescuento1.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None
        Me.txtDescuento1.Size = New System.Drawing.Size(52, 25)
        Me.txtDescuento1.TabIndex = 21
        Me.txtDescuento1.Tag = Nothing
        Me.txtDescuento1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDescuento2
        '
        Me.txtDescuento2.AcceptsTab = True
        Me.txtDescuento2.CustomFormat = "#0.00"
        Me.txtDescuento2.DataType = GetType(Double)
        Me.txtDescuento2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescuento2.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtDescuento2.Location = New System.Drawing.Point(324, 271)
        Me.txtDescuento2.Name = "txtDescuento2"
        Me.txtDescuento2.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None
        Me.txtDescuento2.Size = New System.Drawing.Size(52, 25)
        Me.txtDescuento2.TabIndex = 25
        Me.txtDescuento2.Tag = Nothing
        Me.txtDescuento2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(263, 245)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 17)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "Descto 1"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(263, 274)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(59, 17)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "Descto 2"
        '
        'pnlMensajes
        '
        Me.pnlMensajes.BackColor = System.Drawing.Color.White
        Me.pnlMensajes.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlMensajes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlMensajes.Controls.Add(Me.UltraLabel1)
        Me.pnlMensajes.Controls.Add(Me.grdMensajes)
        Me.pnlMensajes.Controls.Add(Me.btnESCMensajes)
        Me.pnlMensajes.Controls.Add(Me.btnF9Mensajes)
        Me.pnlMensajes.Location = New System.Drawing.Point(200, 100)
        Me.pnlMensajes.Name = "pnlMensajes"
        Me.pnlMensajes.Size = New System.Drawing.Size(616, 383)
        Me.pnlMensajes.TabIndex = 178
        Me.pnlMensajes.Visible = False
        '
        'UltraLabel1
        '
        Appearance4.ForeColor = System.Drawing.Color.White
        Appearance4.ImageBackground = My.Resources.Resources.PHEBannerEncabezadoGridTinto
        Appearance4.TextHAlignAsString = "Center"
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance4
        Me.UltraLabel1.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(1, 1)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(612, 27)
        Me.UltraLabel1.TabIndex = 150
        Me.UltraLabel1.Text = "Catálogo de Mensajes"
        '
        'grdMensajes
        '
        Me.grdMensajes.AllowAddNew = True
        Me.grdMensajes.AllowColMove = False
        Me.grdMensajes.AllowColSelect = False
        Me.grdMensajes.AllowFilter = False
        Me.grdMensajes.AllowRowSelect = False
        Me.grdMensajes.AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.None
        Me.grdMensajes.AllowSort = False
        Me.grdMensajes.AlternatingRows = True
        Me.grdMensajes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdMensajes.CaptionHeight = 22
        Me.grdMensajes.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdMensajes.DataMember = "MensajesGridDT"
        Me.grdMensajes.DataSource = Me.ProductosDS1
        Me.grdMensajes.EmptyRows = True
        Me.grdMensajes.ExtendRightColumn = True
        Me.grdMensajes.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdMensajes.Images.Add(CType(resources.GetObject("grdMensajes.Images"), System.Drawing.Image))
        Me.grdMensajes.Images.Add(CType(resources.GetObject("grdMensajes.Images1"), System.Drawing.Image))
        Me.grdMensajes.Images.Add(CType(resources.GetObject("grdMensajes.Images2"), System.Drawing.Image))
        Me.grdMensajes.Images.Add(CType(resources.GetObject("grdMensajes.Images3"), System.Drawing.Image))
        Me.grdMensajes.Images.Add(CType(resources.GetObject("grdMensajes.Images4"), System.Drawing.Image))
        Me.grdMensajes.Images.Add(CType(resources.GetObject("grdMensajes.Images5"), System.Drawing.Image))
        Me.grdMensajes.Images.Add(CType(resources.GetObject("grdMensajes.Images6"), System.Drawing.Image))
        Me.grdMensajes.LinesPerRow = 2
        Me.grdMensajes.Location = New System.Drawing.Point(1, 28)
        Me.grdMensajes.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdMensajes.Name = "grdMensajes"
        Me.grdMensajes.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdMensajes.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdMensajes.PreviewInfo.ZoomFactor = 75
        Me.grdMensajes.PrintInfo.PageSettings = CType(resources.GetObject("grdMensajes.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdMensajes.RecordSelectors = False
        Me.grdMensajes.RecordSelectorWidth = 17
        Me.grdMensajes.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdMensajes.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdMensajes.RowHeight = 24
        Me.grdMensajes.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdMensajes.Size = New System.Drawing.Size(612, 305)
        Me.grdMensajes.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.GridNavigation
        Me.grdMensajes.TabIndex = 173
        Me.grdMensajes.Text = "C1TrueDBGrid1"
        Me.grdMensajes.Visible = False
        Me.grdMensajes.PropBag = resources.GetString("grdMensajes.PropBag")
        '
        'ProductosDS1
        '
        Me.ProductosDS1.DataSetName = "ProductosDS"
        Me.ProductosDS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'btnESCMensajes
        '
        Me.btnESCMensajes.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.btnESCMensajes.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnESCMensajes.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnESCMensajes.FlatBorderColor = System.Drawing.Color.Black
        Me.btnESCMensajes.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnESCMensajes.Image = My.Resources.Resources._1258767295_button_cancel
        Me.btnESCMensajes.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnESCMensajes.Location = New System.Drawing.Point(303, 340)
        Me.btnESCMensajes.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnESCMensajes.Name = "btnESCMensajes"
        Me.btnESCMensajes.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Blue
        Me.btnESCMensajes.Size = New System.Drawing.Size(156, 32)
        Me.btnESCMensajes.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnESCMensajes.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnESCMensajes.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnESCMensajes.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnESCMensajes.TabIndex = 147
        Me.btnESCMensajes.Text = "Cancelar <Esc>"
        Me.btnESCMensajes.UseThemes = False
        '
        'btnF9Mensajes
        '
        Me.btnF9Mensajes.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.btnF9Mensajes.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnF9Mensajes.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnF9Mensajes.FlatBorderColor = System.Drawing.Color.Black
        Me.btnF9Mensajes.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnF9Mensajes.Image = My.Resources.Resources._1258767232_clean
        Me.btnF9Mensajes.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnF9Mensajes.Location = New System.Drawing.Point(146, 340)
        Me.btnF9Mensajes.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnF9Mensajes.Name = "btnF9Mensajes"
        Me.btnF9Mensajes.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Blue
        Me.btnF9Mensajes.Size = New System.Drawing.Size(156, 32)
        Me.btnF9Mensajes.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnF9Mensajes.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnF9Mensajes.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnF9Mensajes.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnF9Mensajes.TabIndex = 146
        Me.btnF9Mensajes.Text = "OK <F9>"
        Me.btnF9Mensajes.UseThemes = False
        '
        'chkSeguimiento
        '
        Me.chkSeguimiento.BackColor = System.Drawing.Color.Transparent
        Me.chkSeguimiento.BackColorInternal = System.Drawing.Color.Transparent
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.FontData.BoldAsString = "True"
        Me.chkSeguimiento.CheckedAppearance = Appearance5
        Me.chkSeguimiento.Location = New System.Drawing.Point(519, 3)
        Me.chkSeguimiento.Name = "chkSeguimiento"
        Me.chkSeguimiento.Size = New System.Drawing.Size(109, 20)
        Me.chkSeguimiento.TabIndex = 3
        Me.chkSeguimiento.Text = "Seguimiento"
        '
        'cboMensajes
        '
        Me.cboMensajes.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cboMensajes.Caption = ""
        Me.cboMensajes.CaptionHeight = 17
        Me.cboMensajes.CaptionStyle = cboMensajes_Style4
        Me.cboMensajes.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboMensajes.ColumnCaptionHeight = 17
        Me.cboMensajes.ColumnFooterHeight = 17
        Me.cboMensajes.ContentHeight = 17
        Me.cboMensajes.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cboMensajes.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cboMensajes.EditorFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMensajes.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cboMensajes.EditorHeight = 17
        Me.cboMensajes.EvenRowStyle = Style27
        Me.cboMensajes.FlatStyle = C1.Win.C1List.FlatModeEnum.System
        Me.cboMensajes.FooterStyle = Style28
        Me.cboMensajes.GapHeight = 2
        Me.cboMensajes.HeadingStyle = Style29
        Me.cboMensajes.HighLightRowStyle = Style30
        Me.cboMensajes.Images.Add(CType(resources.GetObject("cboMensajes.Images"), System.Drawing.Image))
        Me.cboMensajes.ItemHeight = 15
        Me.cboMensajes.Location = New System.Drawing.Point(154, 129)
        Me.cboMensajes.MatchEntryTimeout = CType(2000, Long)
        Me.cboMensajes.MaxDropDownItems = CType(5, Short)
        Me.cboMensajes.MaxLength = 32767
        Me.cboMensajes.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cboMensajes.Name = "cboMensajes"
        Me.cboMensajes.OddRowStyle = Style31
        Me.cboMensajes.PartialRightColumn = False
        Me.cboMensajes.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.cboMensajes.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cboMensajes.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cboMensajes.SelectedStyle = Style32
        Me.cboMensajes.Size = New System.Drawing.Size(469, 23)
        Me.cboMensajes.Style = Style33
        Me.cboMensajes.TabIndex = 11
        Me.cboMensajes.PropBag = resources.GetString("cboMensajes.PropBag")
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(25, 129)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(129, 17)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "Mensaje para ventas"
        '
        'pnlCambioPrecios
        '
        Me.pnlCambioPrecios.BackColor = System.Drawing.Color.White
        Me.pnlCambioPrecios.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlCambioPrecios.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlCambioPrecios.Controls.Add(Me.btnCambioPreciosAceptar)
        Me.pnlCambioPrecios.Controls.Add(Me.chkPreciosTodos)
        Me.pnlCambioPrecios.Controls.Add(Me.UltraLabel3)
        Me.pnlCambioPrecios.Controls.Add(Me.grdCambioPrecios)
        Me.pnlCambioPrecios.Controls.Add(Me.btnCambioPreciosCancelar)
        Me.pnlCambioPrecios.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlCambioPrecios.Location = New System.Drawing.Point(68, 66)
        Me.pnlCambioPrecios.Name = "pnlCambioPrecios"
        Me.pnlCambioPrecios.Size = New System.Drawing.Size(756, 383)
        Me.pnlCambioPrecios.TabIndex = 179
        Me.pnlCambioPrecios.Visible = False
        '
        'UltraLabel3
        '
        Appearance6.ForeColor = System.Drawing.Color.White
        Appearance6.ImageBackground = My.Resources.Resources.PHEBannerEncabezadoGridTinto
        Appearance6.TextHAlignAsString = "Center"
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance6
        Me.UltraLabel3.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(1, 1)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(754, 27)
        Me.UltraLabel3.TabIndex = 150
        Me.UltraLabel3.Text = "Cambio de Precios"
        '
        'grdCambioPrecios
        '
        Me.grdCambioPrecios.AllowAddNew = True
        Me.grdCambioPrecios.AllowColMove = False
        Me.grdCambioPrecios.AllowColSelect = False
        Me.grdCambioPrecios.AllowFilter = False
        Me.grdCambioPrecios.AllowRowSelect = False
        Me.grdCambioPrecios.AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.None
        Me.grdCambioPrecios.AllowSort = False
        Me.grdCambioPrecios.AlternatingRows = True
        Me.grdCambioPrecios.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdCambioPrecios.CaptionHeight = 22
        Me.grdCambioPrecios.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdCambioPrecios.DataMember = "CambioPreciosGridDT"
        Me.grdCambioPrecios.DataSource = Me.ProductosDS1
        Me.grdCambioPrecios.EmptyRows = True
        Me.grdCambioPrecios.ExtendRightColumn = True
        Me.grdCambioPrecios.FilterBar = True
        Me.grdCambioPrecios.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdCambioPrecios.Images.Add(CType(resources.GetObject("grdCambioPrecios.Images"), System.Drawing.Image))
        Me.grdCambioPrecios.Images.Add(CType(resources.GetObject("grdCambioPrecios.Images1"), System.Drawing.Image))
        Me.grdCambioPrecios.Images.Add(CType(resources.GetObject("grdCambioPrecios.Images2"), System.Drawing.Image))
        Me.grdCambioPrecios.Images.Add(CType(resources.GetObject("grdCambioPrecios.Images3"), System.Drawing.Image))
        Me.grdCambioPrecios.Images.Add(CType(resources.GetObject("grdCambioPrecios.Images4"), System.Drawing.Image))
        Me.grdCambioPrecios.Images.Add(CType(resources.GetObject("grdCambioPrecios.Images5"), System.Drawing.Image))
        Me.grdCambioPrecios.Images.Add(CType(resources.GetObject("grdCambioPrecios.Images6"), System.Drawing.Image))
        Me.grdCambioPrecios.LinesPerRow = 2
        Me.grdCambioPrecios.Location = New System.Drawing.Point(1, 28)
        Me.grdCambioPrecios.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdCambioPrecios.Name = "grdCambioPrecios"
        Me.grdCambioPrecios.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdCambioPrecios.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdCambioPrecios.PreviewInfo.ZoomFactor = 75
        Me.grdCambioPrecios.PrintInfo.PageSettings = CType(resources.GetObject("grdCambioPrecios.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdCambioPrecios.RecordSelectors = False
        Me.grdCambioPrecios.RecordSelectorWidth = 17
        Me.grdCambioPrecios.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdCambioPrecios.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdCambioPrecios.RowHeight = 24
        Me.grdCambioPrecios.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdCambioPrecios.Size = New System.Drawing.Size(754, 305)
        Me.grdCambioPrecios.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.GridNavigation
        Me.grdCambioPrecios.TabIndex = 173
        Me.grdCambioPrecios.Text = "C1TrueDBGrid1"
        Me.grdCambioPrecios.Visible = False
        Me.grdCambioPrecios.PropBag = resources.GetString("grdCambioPrecios.PropBag")
        '
        'btnCambioPreciosCancelar
        '
        Me.btnCambioPreciosCancelar.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.btnCambioPreciosCancelar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCambioPreciosCancelar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnCambioPreciosCancelar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnCambioPreciosCancelar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCambioPreciosCancelar.Image = My.Resources.Resources._1258767295_button_cancel
        Me.btnCambioPreciosCancelar.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnCambioPreciosCancelar.Location = New System.Drawing.Point(370, 340)
        Me.btnCambioPreciosCancelar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCambioPreciosCancelar.Name = "btnCambioPreciosCancelar"
        Me.btnCambioPreciosCancelar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Blue
        Me.btnCambioPreciosCancelar.Size = New System.Drawing.Size(156, 32)
        Me.btnCambioPreciosCancelar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCambioPreciosCancelar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCambioPreciosCancelar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCambioPreciosCancelar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCambioPreciosCancelar.TabIndex = 147
        Me.btnCambioPreciosCancelar.Text = "Cancelar <Esc>"
        Me.btnCambioPreciosCancelar.UseThemes = False
        '
        'btnCambioPreciosAceptar
        '
        Me.btnCambioPreciosAceptar.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.btnCambioPreciosAceptar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCambioPreciosAceptar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnCambioPreciosAceptar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnCambioPreciosAceptar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCambioPreciosAceptar.Image = My.Resources.Resources._1258767232_clean
        Me.btnCambioPreciosAceptar.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnCambioPreciosAceptar.Location = New System.Drawing.Point(213, 340)
        Me.btnCambioPreciosAceptar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCambioPreciosAceptar.Name = "btnCambioPreciosAceptar"
        Me.btnCambioPreciosAceptar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Blue
        Me.btnCambioPreciosAceptar.Size = New System.Drawing.Size(156, 32)
        Me.btnCambioPreciosAceptar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCambioPreciosAceptar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCambioPreciosAceptar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCambioPreciosAceptar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCambioPreciosAceptar.TabIndex = 146
        Me.btnCambioPreciosAceptar.Text = "OK <F9>"
        Me.btnCambioPreciosAceptar.UseThemes = False
        '
        'lblCostoPromedio
        '
        Me.lblCostoPromedio.BackColor = System.Drawing.SystemColors.ControlLight
        Me.lblCostoPromedio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCostoPromedio.Location = New System.Drawing.Point(148, 183)
        Me.lblCostoPromedio.Name = "lblCostoPromedio"
        Me.lblCostoPromedio.Size = New System.Drawing.Size(98, 24)
        Me.lblCostoPromedio.TabIndex = 36
        Me.lblCostoPromedio.Text = "0.00"
        Me.lblCostoPromedio.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(25, 185)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(103, 17)
        Me.Label11.TabIndex = 35
        Me.Label11.Text = "Costo Promedio"
        '
        'chkCaducidad
        '
        Me.chkCaducidad.BackColor = System.Drawing.Color.Transparent
        Me.chkCaducidad.BackColorInternal = System.Drawing.Color.Transparent
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.FontData.BoldAsString = "True"
        Me.chkCaducidad.CheckedAppearance = Appearance7
        Me.chkCaducidad.Location = New System.Drawing.Point(653, 3)
        Me.chkCaducidad.Name = "chkCaducidad"
        Me.chkCaducidad.Size = New System.Drawing.Size(98, 20)
        Me.chkCaducidad.TabIndex = 4
        Me.chkCaducidad.Text = "Caducidad"
        '
        'lblLaboratorio
        '
        Me.lblLaboratorio.AutoSize = True
        Me.lblLaboratorio.Location = New System.Drawing.Point(25, 104)
        Me.lblLaboratorio.Name = "lblLaboratorio"
        Me.lblLaboratorio.Size = New System.Drawing.Size(77, 17)
        Me.lblLaboratorio.TabIndex = 37
        Me.lblLaboratorio.Text = "Laboratorio"
        '
        'cboLaboratorio
        '
        Me.cboLaboratorio.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cboLaboratorio.AutoCompletion = True
        Me.cboLaboratorio.Caption = ""
        Me.cboLaboratorio.CaptionHeight = 17
        Me.cboLaboratorio.CaptionStyle = cboLaboratorios_Style1
        Me.cboLaboratorio.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboLaboratorio.ColumnCaptionHeight = 17
        Me.cboLaboratorio.ColumnFooterHeight = 17
        Me.cboLaboratorio.ContentHeight = 20
        Me.cboLaboratorio.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cboLaboratorio.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cboLaboratorio.EditorFont = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLaboratorio.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cboLaboratorio.EditorHeight = 20
        Me.cboLaboratorio.EvenRowStyle = Style1
        Me.cboLaboratorio.FlatStyle = C1.Win.C1List.FlatModeEnum.System
        Me.cboLaboratorio.FooterStyle = Style2
        Me.cboLaboratorio.GapHeight = 2
        Me.cboLaboratorio.HeadingStyle = Style3
        Me.cboLaboratorio.HighLightRowStyle = Style7
        Me.cboLaboratorio.Images.Add(CType(resources.GetObject("cboLaboratorio.Images"), System.Drawing.Image))
        Me.cboLaboratorio.ItemHeight = 15
        Me.cboLaboratorio.LimitToList = True
        Me.cboLaboratorio.Location = New System.Drawing.Point(154, 101)
        Me.cboLaboratorio.MatchEntryTimeout = CType(2000, Long)
        Me.cboLaboratorio.MaxDropDownItems = CType(5, Short)
        Me.cboLaboratorio.MaxLength = 32767
        Me.cboLaboratorio.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cboLaboratorio.Name = "cboLaboratorio"
        Me.cboLaboratorio.OddRowStyle = Style8
        Me.cboLaboratorio.PartialRightColumn = False
        Me.cboLaboratorio.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.cboLaboratorio.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cboLaboratorio.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cboLaboratorio.SelectedStyle = Style9
        Me.cboLaboratorio.Size = New System.Drawing.Size(469, 26)
        Me.cboLaboratorio.Style = Style10
        Me.cboLaboratorio.TabIndex = 9
        Me.cboLaboratorio.PropBag = resources.GetString("cboLaboratorio.PropBag")
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DarkRed
        Me.Label12.Location = New System.Drawing.Point(405, 25)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(101, 13)
        Me.Label12.TabIndex = 39
        Me.Label12.Text = "Indica si causa IVA"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.DarkRed
        Me.Label13.Location = New System.Drawing.Point(516, 25)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(114, 13)
        Me.Label13.TabIndex = 40
        Me.Label13.Text = "Antibióticos y Receta"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.DarkRed
        Me.Label14.Location = New System.Drawing.Point(650, 25)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(124, 13)
        Me.Label14.TabIndex = 41
        Me.Label14.Text = "Pedir Lote y Caducidad"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.DarkRed
        Me.Label16.Location = New System.Drawing.Point(26, 435)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(310, 13)
        Me.Label16.TabIndex = 43
        Me.Label16.Text = "Asignar otro código de barras. Unidad = Piezas contenidas"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.DarkRed
        Me.Label17.Location = New System.Drawing.Point(372, 435)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(299, 13)
        Me.Label17.TabIndex = 44
        Me.Label17.Text = "Asigne uno o más proveedores para solo pedir a el/ellos." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.DarkRed
        Me.Label20.Location = New System.Drawing.Point(376, 212)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(217, 13)
        Me.Label20.TabIndex = 46
        Me.Label20.Text = "Precio máximo sugerido por el mayorista."
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.DarkRed
        Me.Label21.Location = New System.Drawing.Point(58, 299)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(188, 13)
        Me.Label21.TabIndex = 47
        Me.Label21.Text = "Margen de ganancia costo/precios."
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.DarkRed
        Me.Label25.Location = New System.Drawing.Point(626, 260)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(173, 39)
        Me.Label25.TabIndex = 51
        Me.Label25.Text = "Existencia actual del producto." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Solo pue" & _
            "de modificarse cuando " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "es un producto nuev" & _
            "o."
        '
        'pnlLaboratorios
        '
        Me.pnlLaboratorios.BackColor = System.Drawing.Color.White
        Me.pnlLaboratorios.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlLaboratorios.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlLaboratorios.Controls.Add(Me.UltraLabel4)
        Me.pnlLaboratorios.Controls.Add(Me.grdLaboratorios)
        Me.pnlLaboratorios.Controls.Add(Me.btnLaboratoriosCancelar)
        Me.pnlLaboratorios.Controls.Add(Me.btnLaboratoriosAceptar)
        Me.pnlLaboratorios.Location = New System.Drawing.Point(11, 96)
        Me.pnlLaboratorios.Name = "pnlLaboratorios"
        Me.pnlLaboratorios.Size = New System.Drawing.Size(481, 383)
        Me.pnlLaboratorios.TabIndex = 176
        Me.pnlLaboratorios.Visible = False
        '
        'UltraLabel4
        '
        Appearance8.ForeColor = System.Drawing.Color.White
        Appearance8.ImageBackground = My.Resources.Resources.PHEBannerEncabezadoGridTinto
        Appearance8.TextHAlignAsString = "Center"
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance8
        Me.UltraLabel4.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(1, 1)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(477, 27)
        Me.UltraLabel4.TabIndex = 150
        Me.UltraLabel4.Text = "Catálogo de Laboratorios"
        '
        'grdLaboratorios
        '
        Me.grdLaboratorios.AllowAddNew = True
        Me.grdLaboratorios.AllowColMove = False
        Me.grdLaboratorios.AllowColSelect = False
        Me.grdLaboratorios.AllowFilter = False
        Me.grdLaboratorios.AllowRowSelect = False
        Me.grdLaboratorios.AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.None
        Me.grdLaboratorios.AllowSort = False
        Me.grdLaboratorios.AlternatingRows = True
        Me.grdLaboratorios.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdLaboratorios.CaptionHeight = 22
        Me.grdLaboratorios.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdLaboratorios.DataMember = "LaboratoriosGridDT"
        Me.grdLaboratorios.DataSource = Me.LaboratoriosDS1
        Me.grdLaboratorios.EmptyRows = True
        Me.grdLaboratorios.ExtendRightColumn = True
        Me.grdLaboratorios.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdLaboratorios.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdLaboratorios.Images.Add(CType(resources.GetObject("grdLaboratorios.Images"), System.Drawing.Image))
        Me.grdLaboratorios.Images.Add(CType(resources.GetObject("grdLaboratorios.Images1"), System.Drawing.Image))
        Me.grdLaboratorios.Images.Add(CType(resources.GetObject("grdLaboratorios.Images2"), System.Drawing.Image))
        Me.grdLaboratorios.Images.Add(CType(resources.GetObject("grdLaboratorios.Images3"), System.Drawing.Image))
        Me.grdLaboratorios.Images.Add(CType(resources.GetObject("grdLaboratorios.Images4"), System.Drawing.Image))
        Me.grdLaboratorios.Images.Add(CType(resources.GetObject("grdLaboratorios.Images5"), System.Drawing.Image))
        Me.grdLaboratorios.Images.Add(CType(resources.GetObject("grdLaboratorios.Images6"), System.Drawing.Image))
        Me.grdLaboratorios.LinesPerRow = 2
        Me.grdLaboratorios.Location = New System.Drawing.Point(1, 28)
        Me.grdLaboratorios.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdLaboratorios.Name = "grdLaboratorios"
        Me.grdLaboratorios.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdLaboratorios.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdLaboratorios.PreviewInfo.ZoomFactor = 75
        Me.grdLaboratorios.PrintInfo.PageSettings = CType(resources.GetObject("grdLaboratorios.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdLaboratorios.RecordSelectors = False
        Me.grdLaboratorios.RecordSelectorWidth = 17
        Me.grdLaboratorios.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdLaboratorios.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdLaboratorios.RowHeight = 24
        Me.grdLaboratorios.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdLaboratorios.Size = New System.Drawing.Size(477, 305)
        Me.grdLaboratorios.TabIndex = 173
        Me.grdLaboratorios.Text = "C1TrueDBGrid1"
        Me.grdLaboratorios.Visible = False
        Me.grdLaboratorios.PropBag = resources.GetString("grdLaboratorios.PropBag")
        '
        'LaboratoriosDS1
        '
        Me.LaboratoriosDS1.DataSetName = "LaboratoriosDS"
        Me.LaboratoriosDS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'btnLaboratoriosCancelar
        '
        Me.btnLaboratoriosCancelar.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.btnLaboratoriosCancelar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnLaboratoriosCancelar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnLaboratoriosCancelar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnLaboratoriosCancelar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLaboratoriosCancelar.Image = My.Resources.Resources._1258767295_button_cancel
        Me.btnLaboratoriosCancelar.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnLaboratoriosCancelar.Location = New System.Drawing.Point(240, 340)
        Me.btnLaboratoriosCancelar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnLaboratoriosCancelar.Name = "btnLaboratoriosCancelar"
        Me.btnLaboratoriosCancelar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Blue
        Me.btnLaboratoriosCancelar.Size = New System.Drawing.Size(156, 32)
        Me.btnLaboratoriosCancelar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnLaboratoriosCancelar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnLaboratoriosCancelar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnLaboratoriosCancelar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnLaboratoriosCancelar.TabIndex = 147
        Me.btnLaboratoriosCancelar.Text = "Cancelar <Esc>"
        Me.btnLaboratoriosCancelar.UseThemes = False
        '
        'btnLaboratoriosAceptar
        '
        Me.btnLaboratoriosAceptar.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.btnLaboratoriosAceptar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnLaboratoriosAceptar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnLaboratoriosAceptar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnLaboratoriosAceptar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLaboratoriosAceptar.Image = My.Resources.Resources._1258767232_clean
        Me.btnLaboratoriosAceptar.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnLaboratoriosAceptar.Location = New System.Drawing.Point(83, 340)
        Me.btnLaboratoriosAceptar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnLaboratoriosAceptar.Name = "btnLaboratoriosAceptar"
        Me.btnLaboratoriosAceptar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Blue
        Me.btnLaboratoriosAceptar.Size = New System.Drawing.Size(156, 32)
        Me.btnLaboratoriosAceptar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnLaboratoriosAceptar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnLaboratoriosAceptar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnLaboratoriosAceptar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnLaboratoriosAceptar.TabIndex = 146
        Me.btnLaboratoriosAceptar.Text = "OK <F9>"
        Me.btnLaboratoriosAceptar.UseThemes = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.DarkRed
        Me.Label22.Location = New System.Drawing.Point(26, 161)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(226, 13)
        Me.Label22.TabIndex = 52
        Me.Label22.Text = "Configure el Costo y Precios del producto."
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.DarkRed
        Me.Label26.Location = New System.Drawing.Point(328, 301)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(265, 13)
        Me.Label26.TabIndex = 53
        Me.Label26.Text = "Los precios deben incluir IVA si el producto aplica."
        '
        'txtLaboratorio
        '
        Me.txtLaboratorio.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtLaboratorio.Location = New System.Drawing.Point(390, 276)
        Me.txtLaboratorio.Name = "txtLaboratorio"
        Me.txtLaboratorio.Size = New System.Drawing.Size(100, 22)
        Me.txtLaboratorio.TabIndex = 181
        Me.txtLaboratorio.Tag = Nothing
        Me.txtLaboratorio.Visible = False
        '
        'chkPreciosTodos
        '
        Me.chkPreciosTodos.AutoSize = True
        Me.chkPreciosTodos.Location = New System.Drawing.Point(12, 344)
        Me.chkPreciosTodos.Name = "chkPreciosTodos"
        Me.chkPreciosTodos.Size = New System.Drawing.Size(202, 21)
        Me.chkPreciosTodos.TabIndex = 174
        Me.chkPreciosTodos.Text = "Seleccionar/Desmarcar Todos"
        Me.chkPreciosTodos.UseVisualStyleBackColor = True
        '
        'catFrmABCdeProductos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.ClientSize = New System.Drawing.Size(880, 575)
        Me.Controls.Add(Me.pnlCambioPrecios)
        Me.Controls.Add(Me.pnlLaboratorios)
        Me.Controls.Add(Me.txtLaboratorio)
        Me.Controls.Add(Me.pnlMensajes)
        Me.Controls.Add(Me.pnlDepartamentos)
        Me.Controls.Add(Me.btnLaboratorios)
        Me.Controls.Add(Me.btnMensajes)
        Me.Controls.Add(Me.btnImpExpCatalogo)
        Me.Controls.Add(Me.btnDepartamentos)
        Me.Controls.Add(Me.btnCambioPrecios)
        Me.Controls.Add(Me.btnPruebas)
        Me.Controls.Add(Me.txtDepartamento)
        Me.Name = "catFrmABCdeProductos"
        Me.Text = "Catálogo de Productos"
        Me.Controls.SetChildIndex(Me.pnlListadoCatalogo, 0)
        Me.Controls.SetChildIndex(Me.txtDepartamento, 0)
        Me.Controls.SetChildIndex(Me.btnPruebas, 0)
        Me.Controls.SetChildIndex(Me.txtConsulta, 0)
        Me.Controls.SetChildIndex(Me.lblEncabezadoForma, 0)
        Me.Controls.SetChildIndex(Me.grdConsultaRapida, 0)
        Me.Controls.SetChildIndex(Me.btnBuscar, 0)
        Me.Controls.SetChildIndex(Me.btnCerrar, 0)
        Me.Controls.SetChildIndex(Me.btnCambioPrecios, 0)
        Me.Controls.SetChildIndex(Me.btnDepartamentos, 0)
        Me.Controls.SetChildIndex(Me.btnGuardar, 0)
        Me.Controls.SetChildIndex(Me.btnImpExpCatalogo, 0)
        Me.Controls.SetChildIndex(Me.btnImprimir, 0)
        Me.Controls.SetChildIndex(Me.btnMensajes, 0)
        Me.Controls.SetChildIndex(Me.btnModificar, 0)
        Me.Controls.SetChildIndex(Me.btnNuevo, 0)
        Me.Controls.SetChildIndex(Me.btnLaboratorios, 0)
        Me.Controls.SetChildIndex(Me.pnlDepartamentos, 0)
        Me.Controls.SetChildIndex(Me.pnlMensajes, 0)
        Me.Controls.SetChildIndex(Me.pnlDetalleCatalogo, 0)
        Me.Controls.SetChildIndex(Me.txtLaboratorio, 0)
        Me.Controls.SetChildIndex(Me.pnlLaboratorios, 0)
        Me.Controls.SetChildIndex(Me.pnlCambioPrecios, 0)
        Me.pnlListadoCatalogo.ResumeLayout(False)
        Me.pnlDetalleCatalogo.ResumeLayout(False)
        Me.pnlDetalleCatalogo.PerformLayout()
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescripcion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoBarras, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbTipoProducto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbTipoProducto.ResumeLayout(False)
        Me.gpbTipoProducto.PerformLayout()
        CType(Me.cboDepartamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdListadoProductos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdCodigoBarras, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdCodigosProveedor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMargenPrecioDos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMargenPrecioUno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DepartamentosDS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdDepartamentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDepartamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCosto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrecioUno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrecioDos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtExistencia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDepartamentos.ResumeLayout(False)
        CType(Me.cboProveedores, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrecioMaximoPublico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescuento1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescuento2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMensajes.ResumeLayout(False)
        CType(Me.grdMensajes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductosDS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMensajes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCambioPrecios.ResumeLayout(False)
        Me.pnlCambioPrecios.PerformLayout()
        CType(Me.grdCambioPrecios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboLaboratorio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLaboratorios.ResumeLayout(False)
        CType(Me.grdLaboratorios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LaboratoriosDS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLaboratorio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
