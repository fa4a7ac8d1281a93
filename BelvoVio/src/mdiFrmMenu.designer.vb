Partial Class mdiFrmMenu
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mdiFrmMenu))
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.rbtMenu = New Janus.Windows.Ribbon.Ribbon()
        Me.rbtInicio = New Janus.Windows.Ribbon.RibbonTab()
        Me.gpoCaja = New Janus.Windows.Ribbon.RibbonGroup()
        Me.btnCapturaVentas = New Janus.Windows.Ribbon.ButtonCommand()
        Me.btnDevolucionVenta = New Janus.Windows.Ribbon.ButtonCommand()
        Me.btnReporteVentas = New Janus.Windows.Ribbon.ButtonCommand()
        Me.btnResumenDiario = New Janus.Windows.Ribbon.ButtonCommand()
        Me.btnFacturacion = New Janus.Windows.Ribbon.ButtonCommand()
        Me.gpoInventarios = New Janus.Windows.Ribbon.RibbonGroup()
        Me.btnInventarioIndividual = New Janus.Windows.Ribbon.ButtonCommand()
        Me.btnTomaInventario = New Janus.Windows.Ribbon.ButtonCommand()
        Me.btnAjustesInventario = New Janus.Windows.Ribbon.ButtonCommand()
        Me.btnReporteMovimientos = New Janus.Windows.Ribbon.ButtonCommand()
        Me.gpoCompras = New Janus.Windows.Ribbon.RibbonGroup()
        Me.btnPedidoSugerido = New Janus.Windows.Ribbon.ButtonCommand()
        Me.btnCompra = New Janus.Windows.Ribbon.ButtonCommand()
        Me.btnDevolucionCompra = New Janus.Windows.Ribbon.ButtonCommand()
        Me.btnReporteCompras = New Janus.Windows.Ribbon.ButtonCommand()
        Me.gpoCatalogos = New Janus.Windows.Ribbon.RibbonGroup()
        Me.btnABCProductos = New Janus.Windows.Ribbon.ButtonCommand()
        Me.btnABCClientes = New Janus.Windows.Ribbon.ButtonCommand()
        Me.btnABCProveedores = New Janus.Windows.Ribbon.ButtonCommand()
        Me.gpoSeguridad = New Janus.Windows.Ribbon.RibbonGroup()
        Me.btnUsuarios = New Janus.Windows.Ribbon.ButtonCommand()
        Me.btnCambioContraseña = New Janus.Windows.Ribbon.ButtonCommand()
        Me.btnConfiguracionGeneral = New Janus.Windows.Ribbon.ButtonCommand()
        Me.timMensajes = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pbAvance = New System.Windows.Forms.ProgressBar()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblAvanceRespaldo = New Infragistics.Win.Misc.UltraLabel()
        Me.lblRespaldo = New Infragistics.Win.Misc.UltraLabel()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.pnlReimprimirTicket = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.txtTicket = New C1.Win.C1Input.C1TextBox()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.pnlNoMasTickets = New System.Windows.Forms.Panel()
        Me.lblNMTImprimirTicket = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtNMTCodigoPostal = New C1.Win.C1Input.C1TextBox()
        Me.UltraLabel21 = New Infragistics.Win.Misc.UltraLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pbNMT = New System.Windows.Forms.PictureBox()
        Me.chkNMTImprimirTicket = New System.Windows.Forms.CheckBox()
        Me.btnNMTAceptar = New Janus.Windows.EditControls.UIButton()
        Me.lblNMTCorreo = New System.Windows.Forms.Label()
        Me.txtNMTCorreoCliente = New C1.Win.C1Input.C1TextBox()
        Me.lblNMTCP = New System.Windows.Forms.Label()
        Me.pnlNMTDevoluciones = New System.Windows.Forms.Panel()
        Me.lblNMTImprimirTicketDevoluciones = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.chkNMTImprimirTicketDevoluciones = New System.Windows.Forms.CheckBox()
        Me.btnNMTAceptarDevoluciones = New Janus.Windows.EditControls.UIButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtNMTCorreoClienteDevoluciones = New C1.Win.C1Input.C1TextBox()
        CType(Me.rbtMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlReimprimirTicket.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTicket, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlNoMasTickets.SuspendLayout()
        CType(Me.txtNMTCodigoPostal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbNMT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNMTCorreoCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlNMTDevoluciones.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNMTCorreoClienteDevoluciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rbtMenu
        '
        Me.rbtMenu.BackColor = System.Drawing.Color.White
        Me.rbtMenu.ControlBoxIcon = CType(resources.GetObject("rbtMenu.ControlBoxIcon"), System.Drawing.Icon)
        '
        '
        '
        Me.rbtMenu.ControlBoxMenu.SuperTipSettings.ImageListProvider = Me.rbtMenu.ControlBoxMenu
        Me.rbtMenu.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtMenu.Location = New System.Drawing.Point(0, 0)
        Me.rbtMenu.Name = "rbtMenu"
        Me.rbtMenu.Office2007ColorScheme = Janus.Windows.Ribbon.Office2007ColorScheme.Silver
        Me.rbtMenu.Office2007CustomColor = System.Drawing.Color.White
        Me.rbtMenu.ShowShortcutInToolTips = True
        Me.rbtMenu.Size = New System.Drawing.Size(847, 146)
        '
        '
        '
        Me.rbtMenu.SuperTipComponent.AutoPopDelay = 2000
        Me.rbtMenu.SuperTipComponent.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtMenu.SuperTipComponent.FooterForeColor = System.Drawing.Color.Black
        Me.rbtMenu.SuperTipComponent.ForeColor = System.Drawing.Color.Black
        Me.rbtMenu.SuperTipComponent.ImageList = Nothing
        Me.rbtMenu.TabIndex = 1
        Me.rbtMenu.Tabs.AddRange(New Janus.Windows.Ribbon.RibbonTab() {Me.rbtInicio})
        Me.rbtMenu.TitleBarFont = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'rbtInicio
        '
        Me.rbtInicio.ForegroundStyle.ForeColor = System.Drawing.Color.DarkRed
        Me.rbtInicio.Groups.AddRange(New Janus.Windows.Ribbon.RibbonGroup() {Me.gpoCaja, Me.gpoInventarios, Me.gpoCompras, Me.gpoCatalogos, Me.gpoSeguridad})
        Me.rbtInicio.Key = "RibbonTab1"
        Me.rbtInicio.KeyTip = "I"
        Me.rbtInicio.Name = "rbtInicio"
        Me.rbtInicio.Text = "Inicio"
        '
        'gpoCaja
        '
        Me.gpoCaja.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.btnCapturaVentas, Me.btnDevolucionVenta, Me.btnReporteVentas, Me.btnResumenDiario, Me.btnFacturacion})
        Me.gpoCaja.DialogButtonSuperTipSettings.ImageListProvider = Me.gpoCaja
        Me.gpoCaja.ForegroundStyle.ForeColor = System.Drawing.Color.DarkRed
        Me.gpoCaja.ImageKey = ""
        Me.gpoCaja.Key = "RibbonGroup1"
        Me.gpoCaja.Name = "gpoCaja"
        Me.gpoCaja.SuperTipSettings.ImageListProvider = Me.gpoCaja
        Me.gpoCaja.Text = "Caja"
        '
        'btnCapturaVentas
        '
        Me.btnCapturaVentas.Image = CType(resources.GetObject("btnCapturaVentas.Image"), System.Drawing.Image)
        Me.btnCapturaVentas.Key = "ButtonCommand1"
        Me.btnCapturaVentas.KeyTip = "A"
        Me.btnCapturaVentas.Name = "btnCapturaVentas"
        Me.btnCapturaVentas.Shortcut = System.Windows.Forms.Shortcut.CtrlA
        Me.btnCapturaVentas.SuperTipSettings.ImageListProvider = Me.btnCapturaVentas
        Me.btnCapturaVentas.Text = "   Ventas   "
        '
        'btnDevolucionVenta
        '
        Me.btnDevolucionVenta.Image = CType(resources.GetObject("btnDevolucionVenta.Image"), System.Drawing.Image)
        Me.btnDevolucionVenta.Key = "ButtonCommand2"
        Me.btnDevolucionVenta.Name = "btnDevolucionVenta"
        Me.btnDevolucionVenta.Style = Janus.Windows.Ribbon.CommandStyle.ImageAndText
        Me.btnDevolucionVenta.SuperTipSettings.ImageListProvider = Me.btnDevolucionVenta
        Me.btnDevolucionVenta.Text = "Devoluciones"
        '
        'btnReporteVentas
        '
        Me.btnReporteVentas.Icon = CType(resources.GetObject("btnReporteVentas.Icon"), System.Drawing.Icon)
        Me.btnReporteVentas.Key = "ButtonCommand3"
        Me.btnReporteVentas.Name = "btnReporteVentas"
        Me.btnReporteVentas.SuperTipSettings.ImageListProvider = Me.btnReporteVentas
        Me.btnReporteVentas.Text = "Reporte de Ventas"
        '
        'btnResumenDiario
        '
        Me.btnResumenDiario.Icon = CType(resources.GetObject("btnResumenDiario.Icon"), System.Drawing.Icon)
        Me.btnResumenDiario.Key = "ButtonCommand4"
        Me.btnResumenDiario.Name = "btnResumenDiario"
        Me.btnResumenDiario.Shortcut = System.Windows.Forms.Shortcut.CtrlD
        Me.btnResumenDiario.SuperTipSettings.ImageListProvider = Me.btnResumenDiario
        Me.btnResumenDiario.Text = "Resumen Diario"
        '
        'btnFacturacion
        '
        Me.btnFacturacion.Icon = CType(resources.GetObject("btnFacturacion.Icon"), System.Drawing.Icon)
        Me.btnFacturacion.Key = "ButtonCommand1"
        Me.btnFacturacion.Name = "btnFacturacion"
        Me.btnFacturacion.SuperTipSettings.ImageListProvider = Me.btnFacturacion
        Me.btnFacturacion.Text = "Facturación"
        '
        'gpoInventarios
        '
        Me.gpoInventarios.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.btnInventarioIndividual, Me.btnTomaInventario, Me.btnAjustesInventario, Me.btnReporteMovimientos})
        Me.gpoInventarios.DialogButtonSuperTipSettings.ImageListProvider = Me.gpoInventarios
        Me.gpoInventarios.ForegroundStyle.ForeColor = System.Drawing.Color.DarkRed
        Me.gpoInventarios.ImageKey = ""
        Me.gpoInventarios.Key = "RibbonGroup3"
        Me.gpoInventarios.Name = "gpoInventarios"
        Me.gpoInventarios.SuperTipSettings.ImageListProvider = Me.gpoInventarios
        Me.gpoInventarios.Text = "Inventarios"
        '
        'btnInventarioIndividual
        '
        Me.btnInventarioIndividual.Icon = CType(resources.GetObject("btnInventarioIndividual.Icon"), System.Drawing.Icon)
        Me.btnInventarioIndividual.Key = "btnInventarioIndividual"
        Me.btnInventarioIndividual.Name = "btnInventarioIndividual"
        Me.btnInventarioIndividual.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        Me.btnInventarioIndividual.SuperTipSettings.ImageListProvider = Me.btnInventarioIndividual
        Me.btnInventarioIndividual.Text = "Inventario Individual"
        '
        'btnTomaInventario
        '
        Me.btnTomaInventario.Icon = CType(resources.GetObject("btnTomaInventario.Icon"), System.Drawing.Icon)
        Me.btnTomaInventario.Key = "ButtonCommand1"
        Me.btnTomaInventario.Name = "btnTomaInventario"
        Me.btnTomaInventario.Shortcut = System.Windows.Forms.Shortcut.CtrlF
        Me.btnTomaInventario.SuperTipSettings.ImageListProvider = Me.btnTomaInventario
        Me.btnTomaInventario.Text = "Toma de Inventario"
        '
        'btnAjustesInventario
        '
        Me.btnAjustesInventario.Image = CType(resources.GetObject("btnAjustesInventario.Image"), System.Drawing.Image)
        Me.btnAjustesInventario.Key = "ButtonCommand2"
        Me.btnAjustesInventario.Name = "btnAjustesInventario"
        Me.btnAjustesInventario.Shortcut = System.Windows.Forms.Shortcut.CtrlG
        Me.btnAjustesInventario.SuperTipSettings.ImageListProvider = Me.btnAjustesInventario
        Me.btnAjustesInventario.Text = "Ajustes"
        '
        'btnReporteMovimientos
        '
        Me.btnReporteMovimientos.Image = CType(resources.GetObject("btnReporteMovimientos.Image"), System.Drawing.Image)
        Me.btnReporteMovimientos.Key = "ButtonCommand3"
        Me.btnReporteMovimientos.Name = "btnReporteMovimientos"
        Me.btnReporteMovimientos.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        Me.btnReporteMovimientos.SuperTipSettings.ImageListProvider = Me.btnReporteMovimientos
        Me.btnReporteMovimientos.Text = "Reporte de Movimientos"
        '
        'gpoCompras
        '
        Me.gpoCompras.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.btnPedidoSugerido, Me.btnCompra, Me.btnDevolucionCompra, Me.btnReporteCompras})
        Me.gpoCompras.DialogButtonSuperTipSettings.ImageListProvider = Me.gpoCompras
        Me.gpoCompras.ForegroundStyle.ForeColor = System.Drawing.Color.DarkRed
        Me.gpoCompras.ImageKey = ""
        Me.gpoCompras.Key = "RibbonGroup4"
        Me.gpoCompras.Name = "gpoCompras"
        Me.gpoCompras.SuperTipSettings.ImageListProvider = Me.gpoCompras
        Me.gpoCompras.Text = "Compras"
        '
        'btnPedidoSugerido
        '
        Me.btnPedidoSugerido.Icon = CType(resources.GetObject("btnPedidoSugerido.Icon"), System.Drawing.Icon)
        Me.btnPedidoSugerido.Key = "ButtonCommand1"
        Me.btnPedidoSugerido.Name = "btnPedidoSugerido"
        Me.btnPedidoSugerido.Shortcut = System.Windows.Forms.Shortcut.CtrlI
        Me.btnPedidoSugerido.SuperTipSettings.ImageListProvider = Me.btnPedidoSugerido
        Me.btnPedidoSugerido.Text = "Pedido"
        '
        'btnCompra
        '
        Me.btnCompra.Icon = CType(resources.GetObject("btnCompra.Icon"), System.Drawing.Icon)
        Me.btnCompra.Key = "ButtonCommand2"
        Me.btnCompra.Name = "btnCompra"
        Me.btnCompra.Shortcut = System.Windows.Forms.Shortcut.CtrlJ
        Me.btnCompra.SuperTipSettings.ImageListProvider = Me.btnCompra
        Me.btnCompra.Text = "Compra"
        '
        'btnDevolucionCompra
        '
        Me.btnDevolucionCompra.Icon = CType(resources.GetObject("btnDevolucionCompra.Icon"), System.Drawing.Icon)
        Me.btnDevolucionCompra.Key = "ButtonCommand3"
        Me.btnDevolucionCompra.Name = "btnDevolucionCompra"
        Me.btnDevolucionCompra.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        Me.btnDevolucionCompra.SuperTipSettings.ImageListProvider = Me.btnDevolucionCompra
        Me.btnDevolucionCompra.Text = "Devoluciones"
        '
        'btnReporteCompras
        '
        Me.btnReporteCompras.Image = CType(resources.GetObject("btnReporteCompras.Image"), System.Drawing.Image)
        Me.btnReporteCompras.Key = "ButtonCommand4"
        Me.btnReporteCompras.Name = "btnReporteCompras"
        Me.btnReporteCompras.Shortcut = System.Windows.Forms.Shortcut.CtrlL
        Me.btnReporteCompras.SuperTipSettings.ImageListProvider = Me.btnReporteCompras
        Me.btnReporteCompras.Text = "Reporte"
        '
        'gpoCatalogos
        '
        Me.gpoCatalogos.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.btnABCProductos, Me.btnABCClientes, Me.btnABCProveedores})
        Me.gpoCatalogos.DialogButtonSuperTipSettings.ImageListProvider = Me.gpoCatalogos
        Me.gpoCatalogos.ForegroundStyle.ForeColor = System.Drawing.Color.DarkRed
        Me.gpoCatalogos.ImageKey = ""
        Me.gpoCatalogos.Key = "RibbonGroup2"
        Me.gpoCatalogos.Name = "gpoCatalogos"
        Me.gpoCatalogos.SuperTipSettings.ImageListProvider = Me.gpoCatalogos
        Me.gpoCatalogos.Text = "Catálogos"
        '
        'btnABCProductos
        '
        Me.btnABCProductos.Image = CType(resources.GetObject("btnABCProductos.Image"), System.Drawing.Image)
        Me.btnABCProductos.Key = "ButtonCommand1"
        Me.btnABCProductos.Name = "btnABCProductos"
        Me.btnABCProductos.Shortcut = System.Windows.Forms.Shortcut.CtrlM
        Me.btnABCProductos.SuperTipSettings.ImageListProvider = Me.btnABCProductos
        Me.btnABCProductos.Text = "Productos"
        '
        'btnABCClientes
        '
        Me.btnABCClientes.Image = CType(resources.GetObject("btnABCClientes.Image"), System.Drawing.Image)
        Me.btnABCClientes.Key = "ButtonCommand3"
        Me.btnABCClientes.Name = "btnABCClientes"
        Me.btnABCClientes.Shortcut = System.Windows.Forms.Shortcut.CtrlN
        Me.btnABCClientes.SuperTipSettings.ImageListProvider = Me.btnABCClientes
        Me.btnABCClientes.Text = "Clientes"
        '
        'btnABCProveedores
        '
        Me.btnABCProveedores.Image = CType(resources.GetObject("btnABCProveedores.Image"), System.Drawing.Image)
        Me.btnABCProveedores.Key = "ButtonCommand4"
        Me.btnABCProveedores.Name = "btnABCProveedores"
        Me.btnABCProveedores.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        Me.btnABCProveedores.SuperTipSettings.ImageListProvider = Me.btnABCProveedores
        Me.btnABCProveedores.Text = "Proveedores"
        '
        'gpoSeguridad
        '
        Me.gpoSeguridad.Commands.AddRange(New Janus.Windows.Ribbon.CommandBase() {Me.btnUsuarios, Me.btnCambioContraseña, Me.btnConfiguracionGeneral})
        Me.gpoSeguridad.DialogButtonSuperTipSettings.ImageListProvider = Me.gpoSeguridad
        Me.gpoSeguridad.ForegroundStyle.FontBold = CType(False, System.Nullable(Of Boolean))
        Me.gpoSeguridad.ForegroundStyle.ForeColor = System.Drawing.Color.DarkRed
        Me.gpoSeguridad.ImageKey = ""
        Me.gpoSeguridad.Key = "RibbonGroup5"
        Me.gpoSeguridad.Name = "gpoSeguridad"
        Me.gpoSeguridad.SuperTipSettings.ImageListProvider = Me.gpoSeguridad
        Me.gpoSeguridad.Text = "Seguridad"
        '
        'btnUsuarios
        '
        Me.btnUsuarios.Image = CType(resources.GetObject("btnUsuarios.Image"), System.Drawing.Image)
        Me.btnUsuarios.Key = "ButtonCommand1"
        Me.btnUsuarios.Name = "btnUsuarios"
        Me.btnUsuarios.Shortcut = System.Windows.Forms.Shortcut.CtrlQ
        Me.btnUsuarios.SuperTipSettings.ImageListProvider = Me.btnUsuarios
        Me.btnUsuarios.Text = "Usuarios"
        '
        'btnCambioContraseña
        '
        Me.btnCambioContraseña.Image = CType(resources.GetObject("btnCambioContraseña.Image"), System.Drawing.Image)
        Me.btnCambioContraseña.Key = "ButtonCommand1"
        Me.btnCambioContraseña.Name = "btnCambioContraseña"
        Me.btnCambioContraseña.SuperTipSettings.ImageListProvider = Me.btnCambioContraseña
        Me.btnCambioContraseña.Text = "Cambio de Contraseña"
        '
        'btnConfiguracionGeneral
        '
        Me.btnConfiguracionGeneral.Icon = CType(resources.GetObject("btnConfiguracionGeneral.Icon"), System.Drawing.Icon)
        Me.btnConfiguracionGeneral.Key = "ButtonCommand2"
        Me.btnConfiguracionGeneral.Name = "btnConfiguracionGeneral"
        Me.btnConfiguracionGeneral.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        Me.btnConfiguracionGeneral.SuperTipSettings.ImageListProvider = Me.btnConfiguracionGeneral
        Me.btnConfiguracionGeneral.Text = "Configuraciones"
        '
        'timMensajes
        '
        Me.timMensajes.Interval = 2500
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.pbAvance)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.lblAvanceRespaldo)
        Me.Panel1.Controls.Add(Me.lblRespaldo)
        Me.Panel1.Location = New System.Drawing.Point(17, 325)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(635, 173)
        Me.Panel1.TabIndex = 5
        Me.Panel1.Visible = False
        '
        'pbAvance
        '
        Me.pbAvance.Location = New System.Drawing.Point(130, 3)
        Me.pbAvance.Name = "pbAvance"
        Me.pbAvance.Size = New System.Drawing.Size(100, 23)
        Me.pbAvance.TabIndex = 7
        Me.pbAvance.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = Global.BelvoVio.My.Resources.Resources.Download1
        Me.PictureBox1.Location = New System.Drawing.Point(545, 95)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(81, 74)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'lblAvanceRespaldo
        '
        Appearance13.BackColor = System.Drawing.Color.Transparent
        Appearance13.ForeColor = System.Drawing.Color.Green
        Appearance13.TextHAlignAsString = "Center"
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblAvanceRespaldo.Appearance = Appearance13
        Me.lblAvanceRespaldo.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.lblAvanceRespaldo.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvanceRespaldo.Location = New System.Drawing.Point(3, 99)
        Me.lblAvanceRespaldo.Name = "lblAvanceRespaldo"
        Me.lblAvanceRespaldo.Size = New System.Drawing.Size(627, 65)
        Me.lblAvanceRespaldo.TabIndex = 5
        Me.lblAvanceRespaldo.Text = "¡Espere por favor!"
        '
        'lblRespaldo
        '
        Appearance14.BackColor = System.Drawing.Color.Transparent
        Appearance14.ForeColor = System.Drawing.Color.DarkRed
        Appearance14.TextHAlignAsString = "Center"
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblRespaldo.Appearance = Appearance14
        Me.lblRespaldo.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.lblRespaldo.Font = New System.Drawing.Font("Segoe UI", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRespaldo.Location = New System.Drawing.Point(3, 32)
        Me.lblRespaldo.Name = "lblRespaldo"
        Me.lblRespaldo.Size = New System.Drawing.Size(627, 77)
        Me.lblRespaldo.TabIndex = 4
        Me.lblRespaldo.Text = "Se esta respaldando la información . . ."
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        '
        'pnlReimprimirTicket
        '
        Me.pnlReimprimirTicket.BackColor = System.Drawing.Color.White
        Me.pnlReimprimirTicket.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlReimprimirTicket.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlReimprimirTicket.Controls.Add(Me.PictureBox2)
        Me.pnlReimprimirTicket.Controls.Add(Me.txtTicket)
        Me.pnlReimprimirTicket.Controls.Add(Me.UltraLabel2)
        Me.pnlReimprimirTicket.Location = New System.Drawing.Point(122, 295)
        Me.pnlReimprimirTicket.Name = "pnlReimprimirTicket"
        Me.pnlReimprimirTicket.Size = New System.Drawing.Size(402, 130)
        Me.pnlReimprimirTicket.TabIndex = 7
        Me.pnlReimprimirTicket.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Image = Global.BelvoVio.My.Resources.Resources.print
        Me.PictureBox2.Location = New System.Drawing.Point(337, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(60, 50)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 6
        Me.PictureBox2.TabStop = False
        '
        'txtTicket
        '
        Me.txtTicket.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTicket.Font = New System.Drawing.Font("Segoe UI", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTicket.Location = New System.Drawing.Point(56, 72)
        Me.txtTicket.MaxLength = 10
        Me.txtTicket.Name = "txtTicket"
        Me.txtTicket.Size = New System.Drawing.Size(289, 43)
        Me.txtTicket.TabIndex = 5
        Me.txtTicket.Tag = Nothing
        Me.txtTicket.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'UltraLabel2
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.ForeColor = System.Drawing.Color.DarkRed
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance3
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Font = New System.Drawing.Font("Segoe UI", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(8, 3)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(392, 77)
        Me.UltraLabel2.TabIndex = 4
        Me.UltraLabel2.Text = "Proporcione ticket"
        '
        'pnlNoMasTickets
        '
        Me.pnlNoMasTickets.BackColor = System.Drawing.Color.White
        Me.pnlNoMasTickets.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlNoMasTickets.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlNoMasTickets.Controls.Add(Me.lblNMTImprimirTicket)
        Me.pnlNoMasTickets.Controls.Add(Me.Label3)
        Me.pnlNoMasTickets.Controls.Add(Me.Label2)
        Me.pnlNoMasTickets.Controls.Add(Me.txtNMTCodigoPostal)
        Me.pnlNoMasTickets.Controls.Add(Me.UltraLabel21)
        Me.pnlNoMasTickets.Controls.Add(Me.Label1)
        Me.pnlNoMasTickets.Controls.Add(Me.pbNMT)
        Me.pnlNoMasTickets.Controls.Add(Me.chkNMTImprimirTicket)
        Me.pnlNoMasTickets.Controls.Add(Me.btnNMTAceptar)
        Me.pnlNoMasTickets.Controls.Add(Me.lblNMTCorreo)
        Me.pnlNoMasTickets.Controls.Add(Me.txtNMTCorreoCliente)
        Me.pnlNoMasTickets.Controls.Add(Me.lblNMTCP)
        Me.pnlNoMasTickets.Location = New System.Drawing.Point(176, 295)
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
        Me.lblNMTImprimirTicket.Location = New System.Drawing.Point(373, 91)
        Me.lblNMTImprimirTicket.Name = "lblNMTImprimirTicket"
        Me.lblNMTImprimirTicket.Size = New System.Drawing.Size(128, 39)
        Me.lblNMTImprimirTicket.TabIndex = 183
        Me.lblNMTImprimirTicket.Text = "Imprimir ticket en papel" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "además de enviarlo por" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "correo electrónico."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkRed
        Me.Label3.Location = New System.Drawing.Point(8, 150)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(365, 26)
        Me.Label3.TabIndex = 182
        Me.Label3.Text = "* Si el cliente no desea el servicio de NoMasTickets, no proporcione " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ningún dato y haga clic en el botón de Aceptar para fi" & _
    "nalizar la venta."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkRed
        Me.Label2.Location = New System.Drawing.Point(100, 122)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(219, 13)
        Me.Label2.TabIndex = 181
        Me.Label2.Text = "Requerido para el envío de promociones."
        '
        'txtNMTCodigoPostal
        '
        Me.txtNMTCodigoPostal.AcceptsTab = True
        Me.txtNMTCodigoPostal.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNMTCodigoPostal.Location = New System.Drawing.Point(203, 92)
        Me.txtNMTCodigoPostal.MaxLength = 5
        Me.txtNMTCodigoPostal.Name = "txtNMTCodigoPostal"
        Me.txtNMTCodigoPostal.Size = New System.Drawing.Size(83, 25)
        Me.txtNMTCodigoPostal.TabIndex = 176
        Me.txtNMTCodigoPostal.Tag = Nothing
        '
        'UltraLabel21
        '
        Appearance15.ForeColor = System.Drawing.Color.White
        Appearance15.ImageBackground = Global.BelvoVio.My.Resources.Resources.PHEBannerEncabezadoGridTinto
        Appearance15.TextHAlignAsString = "Center"
        Appearance15.TextVAlignAsString = "Middle"
        Me.UltraLabel21.Appearance = Appearance15
        Me.UltraLabel21.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel21.Location = New System.Drawing.Point(1, 1)
        Me.UltraLabel21.Name = "UltraLabel21"
        Me.UltraLabel21.Size = New System.Drawing.Size(515, 27)
        Me.UltraLabel21.TabIndex = 149
        Me.UltraLabel21.Text = "No Más Tickets"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkRed
        Me.Label1.Location = New System.Drawing.Point(100, 67)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(294, 13)
        Me.Label1.TabIndex = 180
        Me.Label1.Text = "Solicite al cliente su usuario o correo de No Más Tickets."
        '
        'pbNMT
        '
        Me.pbNMT.Image = Global.BelvoVio.My.Resources.Resources.logoNMT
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
        Me.chkNMTImprimirTicket.Location = New System.Drawing.Point(425, 67)
        Me.chkNMTImprimirTicket.Name = "chkNMTImprimirTicket"
        Me.chkNMTImprimirTicket.Size = New System.Drawing.Size(76, 21)
        Me.chkNMTImprimirTicket.TabIndex = 177
        Me.chkNMTImprimirTicket.Text = "Imprimir"
        Me.chkNMTImprimirTicket.UseVisualStyleBackColor = True
        '
        'btnNMTAceptar
        '
        Me.btnNMTAceptar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnNMTAceptar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnNMTAceptar.FlatBorderColor = System.Drawing.SystemColors.ControlDark
        Me.btnNMTAceptar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNMTAceptar.Image = Global.BelvoVio.My.Resources.Resources._1258767232_clean
        Me.btnNMTAceptar.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnNMTAceptar.Location = New System.Drawing.Point(341, 193)
        Me.btnNMTAceptar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnNMTAceptar.Name = "btnNMTAceptar"
        Me.btnNMTAceptar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.btnNMTAceptar.Size = New System.Drawing.Size(160, 32)
        Me.btnNMTAceptar.TabIndex = 3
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
        Me.txtNMTCorreoCliente.TabIndex = 173
        Me.txtNMTCorreoCliente.Tag = Nothing
        '
        'lblNMTCP
        '
        Me.lblNMTCP.AutoSize = True
        Me.lblNMTCP.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNMTCP.Location = New System.Drawing.Point(100, 94)
        Me.lblNMTCP.Name = "lblNMTCP"
        Me.lblNMTCP.Size = New System.Drawing.Size(94, 17)
        Me.lblNMTCP.TabIndex = 175
        Me.lblNMTCP.Text = "Código Postal"
        '
        'pnlNMTDevoluciones
        '
        Me.pnlNMTDevoluciones.BackColor = System.Drawing.Color.White
        Me.pnlNMTDevoluciones.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlNMTDevoluciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlNMTDevoluciones.Controls.Add(Me.lblNMTImprimirTicketDevoluciones)
        Me.pnlNMTDevoluciones.Controls.Add(Me.Label5)
        Me.pnlNMTDevoluciones.Controls.Add(Me.UltraLabel1)
        Me.pnlNMTDevoluciones.Controls.Add(Me.Label7)
        Me.pnlNMTDevoluciones.Controls.Add(Me.PictureBox3)
        Me.pnlNMTDevoluciones.Controls.Add(Me.chkNMTImprimirTicketDevoluciones)
        Me.pnlNMTDevoluciones.Controls.Add(Me.btnNMTAceptarDevoluciones)
        Me.pnlNMTDevoluciones.Controls.Add(Me.Label6)
        Me.pnlNMTDevoluciones.Controls.Add(Me.txtNMTCorreoClienteDevoluciones)
        Me.pnlNMTDevoluciones.Location = New System.Drawing.Point(176, 295)
        Me.pnlNMTDevoluciones.Name = "pnlNMTDevoluciones"
        Me.pnlNMTDevoluciones.Size = New System.Drawing.Size(517, 245)
        Me.pnlNMTDevoluciones.TabIndex = 189
        Me.pnlNMTDevoluciones.Visible = False
        '
        'lblNMTImprimirTicketDevoluciones
        '
        Me.lblNMTImprimirTicketDevoluciones.AutoSize = True
        Me.lblNMTImprimirTicketDevoluciones.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNMTImprimirTicketDevoluciones.ForeColor = System.Drawing.Color.DarkRed
        Me.lblNMTImprimirTicketDevoluciones.Location = New System.Drawing.Point(4, 176)
        Me.lblNMTImprimirTicketDevoluciones.Name = "lblNMTImprimirTicketDevoluciones"
        Me.lblNMTImprimirTicketDevoluciones.Size = New System.Drawing.Size(350, 13)
        Me.lblNMTImprimirTicketDevoluciones.TabIndex = 183
        Me.lblNMTImprimirTicketDevoluciones.Text = "Imprimir ticket en papel además de enviarlo por correo electrónico."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkRed
        Me.Label5.Location = New System.Drawing.Point(100, 90)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(327, 39)
        Me.Label5.TabIndex = 182
        Me.Label5.Text = "* Solo ventas que hayan sido enviadas a No Más Tickets." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Si no desea enviar la devolución, n" & _
    "o proporcione ningún dato" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "y haga clic en Aceptar para finalizar la " & _
    "Devolución."
        '
        'UltraLabel1
        '
        Appearance16.ForeColor = System.Drawing.Color.White
        Appearance16.ImageBackground = Global.BelvoVio.My.Resources.Resources.PHEBannerEncabezadoGridTinto
        Appearance16.TextHAlignAsString = "Center"
        Appearance16.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance16
        Me.UltraLabel1.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(1, 1)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(515, 27)
        Me.UltraLabel1.TabIndex = 149
        Me.UltraLabel1.Text = "No Más Tickets"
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
        'PictureBox3
        '
        Me.PictureBox3.Image = Global.BelvoVio.My.Resources.Resources.logoNMT
        Me.PictureBox3.InitialImage = Nothing
        Me.PictureBox3.Location = New System.Drawing.Point(7, 36)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(88, 88)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 178
        Me.PictureBox3.TabStop = False
        '
        'chkNMTImprimirTicketDevoluciones
        '
        Me.chkNMTImprimirTicketDevoluciones.AutoSize = True
        Me.chkNMTImprimirTicketDevoluciones.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNMTImprimirTicketDevoluciones.Location = New System.Drawing.Point(7, 152)
        Me.chkNMTImprimirTicketDevoluciones.Name = "chkNMTImprimirTicketDevoluciones"
        Me.chkNMTImprimirTicketDevoluciones.Size = New System.Drawing.Size(76, 21)
        Me.chkNMTImprimirTicketDevoluciones.TabIndex = 1
        Me.chkNMTImprimirTicketDevoluciones.Text = "Imprimir"
        Me.chkNMTImprimirTicketDevoluciones.UseVisualStyleBackColor = True
        '
        'btnNMTAceptarDevoluciones
        '
        Me.btnNMTAceptarDevoluciones.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnNMTAceptarDevoluciones.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnNMTAceptarDevoluciones.FlatBorderColor = System.Drawing.SystemColors.ControlDark
        Me.btnNMTAceptarDevoluciones.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNMTAceptarDevoluciones.Image = Global.BelvoVio.My.Resources.Resources._1258767232_clean
        Me.btnNMTAceptarDevoluciones.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnNMTAceptarDevoluciones.Location = New System.Drawing.Point(343, 199)
        Me.btnNMTAceptarDevoluciones.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnNMTAceptarDevoluciones.Name = "btnNMTAceptarDevoluciones"
        Me.btnNMTAceptarDevoluciones.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.btnNMTAceptarDevoluciones.Size = New System.Drawing.Size(160, 32)
        Me.btnNMTAceptarDevoluciones.TabIndex = 2
        Me.btnNMTAceptarDevoluciones.Text = "Aceptar"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(100, 42)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(102, 17)
        Me.Label6.TabIndex = 174
        Me.Label6.Text = "Email - Usuario"
        '
        'txtNMTCorreoClienteDevoluciones
        '
        Me.txtNMTCorreoClienteDevoluciones.AcceptsTab = True
        Me.txtNMTCorreoClienteDevoluciones.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNMTCorreoClienteDevoluciones.Location = New System.Drawing.Point(203, 39)
        Me.txtNMTCorreoClienteDevoluciones.MaxLength = 100
        Me.txtNMTCorreoClienteDevoluciones.Name = "txtNMTCorreoClienteDevoluciones"
        Me.txtNMTCorreoClienteDevoluciones.Size = New System.Drawing.Size(298, 25)
        Me.txtNMTCorreoClienteDevoluciones.TabIndex = 0
        Me.txtNMTCorreoClienteDevoluciones.Tag = Nothing
        '
        'mdiFrmMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = False
        Me.ClientSize = New System.Drawing.Size(847, 449)
        Me.Controls.Add(Me.pnlNoMasTickets)
        Me.Controls.Add(Me.pnlNMTDevoluciones)
        Me.Controls.Add(Me.pnlReimprimirTicket)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.rbtMenu)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "mdiFrmMenu"
        Me.Text = "Botica Modelo - BelvoVio"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.rbtMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlReimprimirTicket.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTicket, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlNoMasTickets.ResumeLayout(False)
        Me.pnlNoMasTickets.PerformLayout()
        CType(Me.txtNMTCodigoPostal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbNMT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNMTCorreoCliente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlNMTDevoluciones.ResumeLayout(False)
        Me.pnlNMTDevoluciones.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNMTCorreoClienteDevoluciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
