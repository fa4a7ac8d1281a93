Partial Class comFrmRptCompras
    Inherits cnfFrmBase

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance
        Dim Group1 As Janus.Windows.ButtonBar.ButtonBarGroup
        Dim itemListadoCompras As Janus.Windows.ButtonBar.ButtonBarItem
        Dim itemListadoDevoluciones As Janus.Windows.ButtonBar.ButtonBarItem
        Dim itemListadoBonificacionesNC As Janus.Windows.ButtonBar.ButtonBarItem
        Dim itemListadoPedidos As Janus.Windows.ButtonBar.ButtonBarItem
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(comFrmRptCompras))
        Appearance1 = New Infragistics.Win.Appearance
        Group1 = New Janus.Windows.ButtonBar.ButtonBarGroup
        itemListadoCompras = New Janus.Windows.ButtonBar.ButtonBarItem
        itemListadoDevoluciones = New Janus.Windows.ButtonBar.ButtonBarItem
        itemListadoBonificacionesNC = New Janus.Windows.ButtonBar.ButtonBarItem
        itemListadoPedidos = New Janus.Windows.ButtonBar.ButtonBarItem
        Me.lblEncabezadoConfiguracion = New Infragistics.Win.Misc.UltraLabel
        Me.barraBotones = New Janus.Windows.ButtonBar.ButtonBar
        Me.pnlListadoCompras = New System.Windows.Forms.Panel
        Me.optDetalladoCompras = New System.Windows.Forms.RadioButton
        Me.optConcentradoCompras = New System.Windows.Forms.RadioButton
        Me.Label7 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.pnlFiltrosCompras = New System.Windows.Forms.Panel
        Me.cboFiltroDato3Compras = New System.Windows.Forms.ComboBox
        Me.cboFiltroDato1Compras = New System.Windows.Forms.ComboBox
        Me.cboFiltroDato2Compras = New System.Windows.Forms.ComboBox
        Me.cboFiltro3Compras = New System.Windows.Forms.ComboBox
        Me.cboFiltro1Compras = New System.Windows.Forms.ComboBox
        Me.cboFiltro2Compras = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.pnlAgrupacionCompras = New System.Windows.Forms.Panel
        Me.cboGrupo3Compras = New System.Windows.Forms.ComboBox
        Me.cboGrupo1Compras = New System.Windows.Forms.ComboBox
        Me.cboGrupo2Compras = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.chkCambiarFiltrosCompras = New System.Windows.Forms.CheckBox
        Me.chkCambiarAgrupacionCompras = New System.Windows.Forms.CheckBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Label19 = New System.Windows.Forms.Label
        Me.dtpComprasFechaFinal = New System.Windows.Forms.DateTimePicker
        Me.Label20 = New System.Windows.Forms.Label
        Me.dtpComprasFechaInicial = New System.Windows.Forms.DateTimePicker
        Me.pnlListadoDevoluciones = New System.Windows.Forms.Panel
        Me.optDetalladoDev = New System.Windows.Forms.RadioButton
        Me.optConcentradoDev = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.pnlFiltrosDevoluciones = New System.Windows.Forms.Panel
        Me.cboFiltroDato3Dev = New System.Windows.Forms.ComboBox
        Me.cboFiltroDato1Dev = New System.Windows.Forms.ComboBox
        Me.cboFiltroDato2Dev = New System.Windows.Forms.ComboBox
        Me.cboFiltro3Dev = New System.Windows.Forms.ComboBox
        Me.cboFiltro1Dev = New System.Windows.Forms.ComboBox
        Me.cboFiltro2Dev = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.pnlAgrupacionDevoluciones = New System.Windows.Forms.Panel
        Me.cboGrupo3Dev = New System.Windows.Forms.ComboBox
        Me.cboGrupo1Dev = New System.Windows.Forms.ComboBox
        Me.cboGrupo2Dev = New System.Windows.Forms.ComboBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.chkCambiarFiltrosDev = New System.Windows.Forms.CheckBox
        Me.chkCambiarAgrupacionDev = New System.Windows.Forms.CheckBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.Label25 = New System.Windows.Forms.Label
        Me.dtpDevolFechaFinal = New System.Windows.Forms.DateTimePicker
        Me.Label26 = New System.Windows.Forms.Label
        Me.dtpDevolFechaInicial = New System.Windows.Forms.DateTimePicker
        Me.btnImprimir = New System.Windows.Forms.Button
        Me.picBotonSeleccionado = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.pnlListadoBonificacionesNC = New System.Windows.Forms.Panel
        Me.optDetallado = New System.Windows.Forms.RadioButton
        Me.optConcentrado = New System.Windows.Forms.RadioButton
        Me.Label15 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.pnlFiltros = New System.Windows.Forms.Panel
        Me.cboFiltroDato3 = New System.Windows.Forms.ComboBox
        Me.cboFiltroDato1 = New System.Windows.Forms.ComboBox
        Me.cboFiltroDato2 = New System.Windows.Forms.ComboBox
        Me.cboFiltro3 = New System.Windows.Forms.ComboBox
        Me.cboFiltro1 = New System.Windows.Forms.ComboBox
        Me.cboFiltro2 = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.pnlAgrupacion = New System.Windows.Forms.Panel
        Me.cboGrupo3 = New System.Windows.Forms.ComboBox
        Me.cboGrupo1 = New System.Windows.Forms.ComboBox
        Me.cboGrupo2 = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.chkCambiarFiltros = New System.Windows.Forms.CheckBox
        Me.chkCambiarAgrupacion = New System.Windows.Forms.CheckBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.dtpBonificacionesNCFechaFinal = New System.Windows.Forms.DateTimePicker
        Me.Label6 = New System.Windows.Forms.Label
        Me.dtpBonificacionesNCFechaInicial = New System.Windows.Forms.DateTimePicker
        Me.pnlListadoPedidos = New System.Windows.Forms.Panel
        Me.chkAgruparPedidos = New System.Windows.Forms.CheckBox
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.rbPedidosAmbos = New System.Windows.Forms.RadioButton
        Me.rbPedidosSurtidos = New System.Windows.Forms.RadioButton
        Me.rbPedidosVigentes = New System.Windows.Forms.RadioButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.optDetalladoPedidos = New System.Windows.Forms.RadioButton
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.optConcentradoPedidos = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.pnlFiltrarProveedor = New System.Windows.Forms.Panel
        Me.cboPedidosProveedores = New System.Windows.Forms.ComboBox
        Me.chkFiltraPedidos = New System.Windows.Forms.CheckBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.Label31 = New System.Windows.Forms.Label
        Me.dtpPedidosFechaFinal = New System.Windows.Forms.DateTimePicker
        Me.Label32 = New System.Windows.Forms.Label
        Me.dtpPedidosFechaInicial = New System.Windows.Forms.DateTimePicker
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barraBotones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlListadoCompras.SuspendLayout()
        Me.pnlFiltrosCompras.SuspendLayout()
        Me.pnlAgrupacionCompras.SuspendLayout()
        Me.pnlListadoDevoluciones.SuspendLayout()
        Me.pnlFiltrosDevoluciones.SuspendLayout()
        Me.pnlAgrupacionDevoluciones.SuspendLayout()
        Me.pnlListadoBonificacionesNC.SuspendLayout()
        Me.pnlFiltros.SuspendLayout()
        Me.pnlAgrupacion.SuspendLayout()
        Me.pnlListadoPedidos.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.pnlFiltrarProveedor.SuspendLayout()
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
        'lblEncabezadoConfiguracion
        '
        Appearance1.BorderColor = System.Drawing.SystemColors.ActiveCaption
        Appearance1.ForeColor = System.Drawing.Color.DarkRed
        Appearance1.ImageBackground = My.Resources.Resources.PHEBannerEncabezadoGridAzul
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblEncabezadoConfiguracion.Appearance = Appearance1
        Me.lblEncabezadoConfiguracion.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblEncabezadoConfiguracion.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEncabezadoConfiguracion.Location = New System.Drawing.Point(129, 34)
        Me.lblEncabezadoConfiguracion.Name = "lblEncabezadoConfiguracion"
        Me.lblEncabezadoConfiguracion.Size = New System.Drawing.Size(751, 23)
        Me.lblEncabezadoConfiguracion.TabIndex = 172
        '
        'barraBotones
        '
        Me.barraBotones.AllowDragGroups = False
        Me.barraBotones.DragMode = Janus.Windows.ButtonBar.DragMode.DragGroupIcons
        Me.barraBotones.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        itemListadoCompras.Icon = CType(resources.GetObject("barraBotones_Item_0_0.Icon"), System.Drawing.Icon)
        itemListadoCompras.Key = "itemListadoCompras"
        itemListadoCompras.Text = "Listado de Compras"
        itemListadoDevoluciones.Icon = CType(resources.GetObject("barraBotones_Item_0_1.Icon"), System.Drawing.Icon)
        itemListadoDevoluciones.Key = "itemListadoDevoluciones"
        itemListadoDevoluciones.Text = "Listado de Devoluciones"
        itemListadoBonificacionesNC.Icon = CType(resources.GetObject("barraBotones_Item_0_2.Icon"), System.Drawing.Icon)
        itemListadoBonificacionesNC.Key = "itemListadoBonificacionesNC"
        itemListadoBonificacionesNC.Text = "Listado de Bonificaciones por Nota de Crédito"
        itemListadoPedidos.Icon = CType(resources.GetObject("barraBotones_Item_0_3.Icon"), System.Drawing.Icon)
        itemListadoPedidos.Key = "itemListadoPedidos"
        itemListadoPedidos.Text = "Listado de Pedidos"
        Group1.Items.AddRange(New Janus.Windows.ButtonBar.ButtonBarItem() {itemListadoCompras, itemListadoDevoluciones, itemListadoBonificacionesNC, itemListadoPedidos})
        Group1.Key = "Group1"
        Me.barraBotones.Groups.AddRange(New Janus.Windows.ButtonBar.ButtonBarGroup() {Group1})
        Me.barraBotones.KeepSelection = False
        Me.barraBotones.LargeImageSize = New System.Drawing.Size(28, 28)
        Me.barraBotones.Location = New System.Drawing.Point(0, 34)
        Me.barraBotones.Name = "barraBotones"
        Me.barraBotones.Office2007ColorScheme = Janus.Windows.ButtonBar.Office2007ColorScheme.Custom
        Me.barraBotones.Office2007CustomColor = System.Drawing.Color.DarkRed
        Me.barraBotones.Size = New System.Drawing.Size(130, 530)
        Me.barraBotones.TabIndex = 171
        Me.barraBotones.Text = "ButtonBar1"
        Me.barraBotones.VisualStyle = Janus.Windows.ButtonBar.VisualStyle.Office2007
        '
        'pnlListadoCompras
        '
        Me.pnlListadoCompras.Controls.Add(Me.optDetalladoCompras)
        Me.pnlListadoCompras.Controls.Add(Me.optConcentradoCompras)
        Me.pnlListadoCompras.Controls.Add(Me.Label7)
        Me.pnlListadoCompras.Controls.Add(Me.Panel4)
        Me.pnlListadoCompras.Controls.Add(Me.pnlFiltrosCompras)
        Me.pnlListadoCompras.Controls.Add(Me.pnlAgrupacionCompras)
        Me.pnlListadoCompras.Controls.Add(Me.chkCambiarFiltrosCompras)
        Me.pnlListadoCompras.Controls.Add(Me.chkCambiarAgrupacionCompras)
        Me.pnlListadoCompras.Controls.Add(Me.Label18)
        Me.pnlListadoCompras.Controls.Add(Me.Panel8)
        Me.pnlListadoCompras.Controls.Add(Me.Panel9)
        Me.pnlListadoCompras.Controls.Add(Me.Panel10)
        Me.pnlListadoCompras.Controls.Add(Me.Label19)
        Me.pnlListadoCompras.Controls.Add(Me.dtpComprasFechaFinal)
        Me.pnlListadoCompras.Controls.Add(Me.Label20)
        Me.pnlListadoCompras.Controls.Add(Me.dtpComprasFechaInicial)
        Me.pnlListadoCompras.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlListadoCompras.Location = New System.Drawing.Point(155, 65)
        Me.pnlListadoCompras.Name = "pnlListadoCompras"
        Me.pnlListadoCompras.Size = New System.Drawing.Size(750, 519)
        Me.pnlListadoCompras.TabIndex = 177
        Me.pnlListadoCompras.Visible = False
        '
        'optDetalladoCompras
        '
        Me.optDetalladoCompras.AutoSize = True
        Me.optDetalladoCompras.Location = New System.Drawing.Point(227, 327)
        Me.optDetalladoCompras.Name = "optDetalladoCompras"
        Me.optDetalladoCompras.Size = New System.Drawing.Size(82, 21)
        Me.optDetalladoCompras.TabIndex = 195
        Me.optDetalladoCompras.TabStop = True
        Me.optDetalladoCompras.Text = "Detallado"
        Me.optDetalladoCompras.UseVisualStyleBackColor = True
        '
        'optConcentradoCompras
        '
        Me.optConcentradoCompras.AutoSize = True
        Me.optConcentradoCompras.Location = New System.Drawing.Point(389, 327)
        Me.optConcentradoCompras.Name = "optConcentradoCompras"
        Me.optConcentradoCompras.Size = New System.Drawing.Size(101, 21)
        Me.optConcentradoCompras.TabIndex = 196
        Me.optConcentradoCompras.TabStop = True
        Me.optConcentradoCompras.Text = "Concentrado"
        Me.optConcentradoCompras.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(20, 295)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(68, 17)
        Me.Label7.TabIndex = 193
        Me.Label7.Text = "Visualizar"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Location = New System.Drawing.Point(75, 304)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(593, 1)
        Me.Panel4.TabIndex = 194
        '
        'pnlFiltrosCompras
        '
        Me.pnlFiltrosCompras.Controls.Add(Me.cboFiltroDato3Compras)
        Me.pnlFiltrosCompras.Controls.Add(Me.cboFiltroDato1Compras)
        Me.pnlFiltrosCompras.Controls.Add(Me.cboFiltroDato2Compras)
        Me.pnlFiltrosCompras.Controls.Add(Me.cboFiltro3Compras)
        Me.pnlFiltrosCompras.Controls.Add(Me.cboFiltro1Compras)
        Me.pnlFiltrosCompras.Controls.Add(Me.cboFiltro2Compras)
        Me.pnlFiltrosCompras.Controls.Add(Me.Label8)
        Me.pnlFiltrosCompras.Controls.Add(Me.Label9)
        Me.pnlFiltrosCompras.Enabled = False
        Me.pnlFiltrosCompras.Location = New System.Drawing.Point(16, 207)
        Me.pnlFiltrosCompras.Name = "pnlFiltrosCompras"
        Me.pnlFiltrosCompras.Size = New System.Drawing.Size(665, 65)
        Me.pnlFiltrosCompras.TabIndex = 192
        '
        'cboFiltroDato3Compras
        '
        Me.cboFiltroDato3Compras.FormattingEnabled = True
        Me.cboFiltroDato3Compras.Items.AddRange(New Object() {"Proveedor", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Usuario", "Caducable"})
        Me.cboFiltroDato3Compras.Location = New System.Drawing.Point(448, 32)
        Me.cboFiltroDato3Compras.Name = "cboFiltroDato3Compras"
        Me.cboFiltroDato3Compras.Size = New System.Drawing.Size(200, 25)
        Me.cboFiltroDato3Compras.TabIndex = 7
        '
        'cboFiltroDato1Compras
        '
        Me.cboFiltroDato1Compras.FormattingEnabled = True
        Me.cboFiltroDato1Compras.Items.AddRange(New Object() {"Proveedor", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Usuario", "Caducable"})
        Me.cboFiltroDato1Compras.Location = New System.Drawing.Point(5, 32)
        Me.cboFiltroDato1Compras.Name = "cboFiltroDato1Compras"
        Me.cboFiltroDato1Compras.Size = New System.Drawing.Size(200, 25)
        Me.cboFiltroDato1Compras.TabIndex = 5
        '
        'cboFiltroDato2Compras
        '
        Me.cboFiltroDato2Compras.FormattingEnabled = True
        Me.cboFiltroDato2Compras.Items.AddRange(New Object() {"Proveedor", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Usuario", "Caducable"})
        Me.cboFiltroDato2Compras.Location = New System.Drawing.Point(222, 32)
        Me.cboFiltroDato2Compras.Name = "cboFiltroDato2Compras"
        Me.cboFiltroDato2Compras.Size = New System.Drawing.Size(200, 25)
        Me.cboFiltroDato2Compras.TabIndex = 6
        '
        'cboFiltro3Compras
        '
        Me.cboFiltro3Compras.FormattingEnabled = True
        Me.cboFiltro3Compras.Items.AddRange(New Object() {"Proveedor", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Usuario", "Caducable"})
        Me.cboFiltro3Compras.Location = New System.Drawing.Point(448, 7)
        Me.cboFiltro3Compras.Name = "cboFiltro3Compras"
        Me.cboFiltro3Compras.Size = New System.Drawing.Size(200, 25)
        Me.cboFiltro3Compras.TabIndex = 4
        '
        'cboFiltro1Compras
        '
        Me.cboFiltro1Compras.FormattingEnabled = True
        Me.cboFiltro1Compras.Items.AddRange(New Object() {"Proveedor", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Usuario", "Caducable"})
        Me.cboFiltro1Compras.Location = New System.Drawing.Point(5, 7)
        Me.cboFiltro1Compras.Name = "cboFiltro1Compras"
        Me.cboFiltro1Compras.Size = New System.Drawing.Size(200, 25)
        Me.cboFiltro1Compras.TabIndex = 0
        '
        'cboFiltro2Compras
        '
        Me.cboFiltro2Compras.FormattingEnabled = True
        Me.cboFiltro2Compras.Items.AddRange(New Object() {"Proveedor", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Usuario", "Caducable"})
        Me.cboFiltro2Compras.Location = New System.Drawing.Point(222, 7)
        Me.cboFiltro2Compras.Name = "cboFiltro2Compras"
        Me.cboFiltro2Compras.Size = New System.Drawing.Size(200, 25)
        Me.cboFiltro2Compras.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(207, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(14, 17)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "y"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(428, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(14, 17)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "y"
        '
        'pnlAgrupacionCompras
        '
        Me.pnlAgrupacionCompras.Controls.Add(Me.cboGrupo3Compras)
        Me.pnlAgrupacionCompras.Controls.Add(Me.cboGrupo1Compras)
        Me.pnlAgrupacionCompras.Controls.Add(Me.cboGrupo2Compras)
        Me.pnlAgrupacionCompras.Controls.Add(Me.Label10)
        Me.pnlAgrupacionCompras.Controls.Add(Me.Label16)
        Me.pnlAgrupacionCompras.Enabled = False
        Me.pnlAgrupacionCompras.Location = New System.Drawing.Point(16, 128)
        Me.pnlAgrupacionCompras.Name = "pnlAgrupacionCompras"
        Me.pnlAgrupacionCompras.Size = New System.Drawing.Size(665, 37)
        Me.pnlAgrupacionCompras.TabIndex = 189
        '
        'cboGrupo3Compras
        '
        Me.cboGrupo3Compras.FormattingEnabled = True
        Me.cboGrupo3Compras.Items.AddRange(New Object() {"Proveedor", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Usuario", "Caducable"})
        Me.cboGrupo3Compras.Location = New System.Drawing.Point(448, 7)
        Me.cboGrupo3Compras.Name = "cboGrupo3Compras"
        Me.cboGrupo3Compras.Size = New System.Drawing.Size(200, 25)
        Me.cboGrupo3Compras.TabIndex = 4
        '
        'cboGrupo1Compras
        '
        Me.cboGrupo1Compras.FormattingEnabled = True
        Me.cboGrupo1Compras.Items.AddRange(New Object() {"Proveedor", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Usuario", "Caducable"})
        Me.cboGrupo1Compras.Location = New System.Drawing.Point(3, 7)
        Me.cboGrupo1Compras.Name = "cboGrupo1Compras"
        Me.cboGrupo1Compras.Size = New System.Drawing.Size(200, 25)
        Me.cboGrupo1Compras.TabIndex = 0
        '
        'cboGrupo2Compras
        '
        Me.cboGrupo2Compras.FormattingEnabled = True
        Me.cboGrupo2Compras.Items.AddRange(New Object() {"Proveedor", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Usuario", "Caducable"})
        Me.cboGrupo2Compras.Location = New System.Drawing.Point(222, 7)
        Me.cboGrupo2Compras.Name = "cboGrupo2Compras"
        Me.cboGrupo2Compras.Size = New System.Drawing.Size(200, 25)
        Me.cboGrupo2Compras.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(207, 10)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(14, 17)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "y"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(428, 10)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(14, 17)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "y"
        '
        'chkCambiarFiltrosCompras
        '
        Me.chkCambiarFiltrosCompras.AutoSize = True
        Me.chkCambiarFiltrosCompras.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCambiarFiltrosCompras.Location = New System.Drawing.Point(22, 181)
        Me.chkCambiarFiltrosCompras.Name = "chkCambiarFiltrosCompras"
        Me.chkCambiarFiltrosCompras.Size = New System.Drawing.Size(121, 21)
        Me.chkCambiarFiltrosCompras.TabIndex = 190
        Me.chkCambiarFiltrosCompras.Text = "Cambiar Filtros"
        Me.chkCambiarFiltrosCompras.UseVisualStyleBackColor = True
        '
        'chkCambiarAgrupacionCompras
        '
        Me.chkCambiarAgrupacionCompras.AutoSize = True
        Me.chkCambiarAgrupacionCompras.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCambiarAgrupacionCompras.Location = New System.Drawing.Point(22, 102)
        Me.chkCambiarAgrupacionCompras.Name = "chkCambiarAgrupacionCompras"
        Me.chkCambiarAgrupacionCompras.Size = New System.Drawing.Size(151, 21)
        Me.chkCambiarAgrupacionCompras.TabIndex = 187
        Me.chkCambiarAgrupacionCompras.Text = "Cambiar agrupación"
        Me.chkCambiarAgrupacionCompras.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(20, 23)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(56, 17)
        Me.Label18.TabIndex = 181
        Me.Label18.Text = "Periodo"
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Location = New System.Drawing.Point(75, 33)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(600, 1)
        Me.Panel8.TabIndex = 182
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Location = New System.Drawing.Point(87, 192)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(580, 1)
        Me.Panel9.TabIndex = 191
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Location = New System.Drawing.Point(100, 112)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(570, 1)
        Me.Panel10.TabIndex = 188
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(446, 56)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(71, 17)
        Me.Label19.TabIndex = 185
        Me.Label19.Text = "Fecha Final"
        '
        'dtpComprasFechaFinal
        '
        Me.dtpComprasFechaFinal.CustomFormat = "dd/MMM/yyyy"
        Me.dtpComprasFechaFinal.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpComprasFechaFinal.Location = New System.Drawing.Point(529, 53)
        Me.dtpComprasFechaFinal.Name = "dtpComprasFechaFinal"
        Me.dtpComprasFechaFinal.Size = New System.Drawing.Size(121, 25)
        Me.dtpComprasFechaFinal.TabIndex = 186
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(36, 56)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(77, 17)
        Me.Label20.TabIndex = 183
        Me.Label20.Text = "Fecha Inicial"
        '
        'dtpComprasFechaInicial
        '
        Me.dtpComprasFechaInicial.CustomFormat = "dd/MMM/yyyy"
        Me.dtpComprasFechaInicial.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpComprasFechaInicial.Location = New System.Drawing.Point(119, 53)
        Me.dtpComprasFechaInicial.Name = "dtpComprasFechaInicial"
        Me.dtpComprasFechaInicial.Size = New System.Drawing.Size(121, 25)
        Me.dtpComprasFechaInicial.TabIndex = 184
        '
        'pnlListadoDevoluciones
        '
        Me.pnlListadoDevoluciones.Controls.Add(Me.optDetalladoDev)
        Me.pnlListadoDevoluciones.Controls.Add(Me.optConcentradoDev)
        Me.pnlListadoDevoluciones.Controls.Add(Me.Label2)
        Me.pnlListadoDevoluciones.Controls.Add(Me.Panel11)
        Me.pnlListadoDevoluciones.Controls.Add(Me.pnlFiltrosDevoluciones)
        Me.pnlListadoDevoluciones.Controls.Add(Me.pnlAgrupacionDevoluciones)
        Me.pnlListadoDevoluciones.Controls.Add(Me.chkCambiarFiltrosDev)
        Me.pnlListadoDevoluciones.Controls.Add(Me.chkCambiarAgrupacionDev)
        Me.pnlListadoDevoluciones.Controls.Add(Me.Label24)
        Me.pnlListadoDevoluciones.Controls.Add(Me.Panel14)
        Me.pnlListadoDevoluciones.Controls.Add(Me.Panel15)
        Me.pnlListadoDevoluciones.Controls.Add(Me.Panel16)
        Me.pnlListadoDevoluciones.Controls.Add(Me.Label25)
        Me.pnlListadoDevoluciones.Controls.Add(Me.dtpDevolFechaFinal)
        Me.pnlListadoDevoluciones.Controls.Add(Me.Label26)
        Me.pnlListadoDevoluciones.Controls.Add(Me.dtpDevolFechaInicial)
        Me.pnlListadoDevoluciones.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlListadoDevoluciones.Location = New System.Drawing.Point(191, 103)
        Me.pnlListadoDevoluciones.Name = "pnlListadoDevoluciones"
        Me.pnlListadoDevoluciones.Size = New System.Drawing.Size(750, 519)
        Me.pnlListadoDevoluciones.TabIndex = 178
        Me.pnlListadoDevoluciones.Visible = False
        '
        'optDetalladoDev
        '
        Me.optDetalladoDev.AutoSize = True
        Me.optDetalladoDev.Location = New System.Drawing.Point(227, 327)
        Me.optDetalladoDev.Name = "optDetalladoDev"
        Me.optDetalladoDev.Size = New System.Drawing.Size(82, 21)
        Me.optDetalladoDev.TabIndex = 211
        Me.optDetalladoDev.TabStop = True
        Me.optDetalladoDev.Text = "Detallado"
        Me.optDetalladoDev.UseVisualStyleBackColor = True
        '
        'optConcentradoDev
        '
        Me.optConcentradoDev.AutoSize = True
        Me.optConcentradoDev.Location = New System.Drawing.Point(389, 327)
        Me.optConcentradoDev.Name = "optConcentradoDev"
        Me.optConcentradoDev.Size = New System.Drawing.Size(101, 21)
        Me.optConcentradoDev.TabIndex = 212
        Me.optConcentradoDev.TabStop = True
        Me.optConcentradoDev.Text = "Concentrado"
        Me.optConcentradoDev.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(20, 295)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 17)
        Me.Label2.TabIndex = 209
        Me.Label2.Text = "Visualizar"
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Location = New System.Drawing.Point(75, 304)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(590, 1)
        Me.Panel11.TabIndex = 210
        '
        'pnlFiltrosDevoluciones
        '
        Me.pnlFiltrosDevoluciones.Controls.Add(Me.cboFiltroDato3Dev)
        Me.pnlFiltrosDevoluciones.Controls.Add(Me.cboFiltroDato1Dev)
        Me.pnlFiltrosDevoluciones.Controls.Add(Me.cboFiltroDato2Dev)
        Me.pnlFiltrosDevoluciones.Controls.Add(Me.cboFiltro3Dev)
        Me.pnlFiltrosDevoluciones.Controls.Add(Me.cboFiltro1Dev)
        Me.pnlFiltrosDevoluciones.Controls.Add(Me.cboFiltro2Dev)
        Me.pnlFiltrosDevoluciones.Controls.Add(Me.Label3)
        Me.pnlFiltrosDevoluciones.Controls.Add(Me.Label21)
        Me.pnlFiltrosDevoluciones.Enabled = False
        Me.pnlFiltrosDevoluciones.Location = New System.Drawing.Point(16, 207)
        Me.pnlFiltrosDevoluciones.Name = "pnlFiltrosDevoluciones"
        Me.pnlFiltrosDevoluciones.Size = New System.Drawing.Size(665, 65)
        Me.pnlFiltrosDevoluciones.TabIndex = 208
        '
        'cboFiltroDato3Dev
        '
        Me.cboFiltroDato3Dev.FormattingEnabled = True
        Me.cboFiltroDato3Dev.Items.AddRange(New Object() {"Proveedor", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Usuario", "Caducable"})
        Me.cboFiltroDato3Dev.Location = New System.Drawing.Point(448, 32)
        Me.cboFiltroDato3Dev.Name = "cboFiltroDato3Dev"
        Me.cboFiltroDato3Dev.Size = New System.Drawing.Size(200, 25)
        Me.cboFiltroDato3Dev.TabIndex = 7
        '
        'cboFiltroDato1Dev
        '
        Me.cboFiltroDato1Dev.FormattingEnabled = True
        Me.cboFiltroDato1Dev.Items.AddRange(New Object() {"Proveedor", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Usuario", "Caducable"})
        Me.cboFiltroDato1Dev.Location = New System.Drawing.Point(5, 32)
        Me.cboFiltroDato1Dev.Name = "cboFiltroDato1Dev"
        Me.cboFiltroDato1Dev.Size = New System.Drawing.Size(200, 25)
        Me.cboFiltroDato1Dev.TabIndex = 5
        '
        'cboFiltroDato2Dev
        '
        Me.cboFiltroDato2Dev.FormattingEnabled = True
        Me.cboFiltroDato2Dev.Items.AddRange(New Object() {"Proveedor", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Usuario", "Caducable"})
        Me.cboFiltroDato2Dev.Location = New System.Drawing.Point(222, 32)
        Me.cboFiltroDato2Dev.Name = "cboFiltroDato2Dev"
        Me.cboFiltroDato2Dev.Size = New System.Drawing.Size(200, 25)
        Me.cboFiltroDato2Dev.TabIndex = 6
        '
        'cboFiltro3Dev
        '
        Me.cboFiltro3Dev.FormattingEnabled = True
        Me.cboFiltro3Dev.Items.AddRange(New Object() {"Proveedor", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Usuario", "Caducable"})
        Me.cboFiltro3Dev.Location = New System.Drawing.Point(448, 7)
        Me.cboFiltro3Dev.Name = "cboFiltro3Dev"
        Me.cboFiltro3Dev.Size = New System.Drawing.Size(200, 25)
        Me.cboFiltro3Dev.TabIndex = 4
        '
        'cboFiltro1Dev
        '
        Me.cboFiltro1Dev.FormattingEnabled = True
        Me.cboFiltro1Dev.Items.AddRange(New Object() {"Proveedor", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Usuario", "Caducable"})
        Me.cboFiltro1Dev.Location = New System.Drawing.Point(5, 7)
        Me.cboFiltro1Dev.Name = "cboFiltro1Dev"
        Me.cboFiltro1Dev.Size = New System.Drawing.Size(200, 25)
        Me.cboFiltro1Dev.TabIndex = 0
        '
        'cboFiltro2Dev
        '
        Me.cboFiltro2Dev.FormattingEnabled = True
        Me.cboFiltro2Dev.Items.AddRange(New Object() {"Proveedor", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Usuario", "Caducable"})
        Me.cboFiltro2Dev.Location = New System.Drawing.Point(222, 7)
        Me.cboFiltro2Dev.Name = "cboFiltro2Dev"
        Me.cboFiltro2Dev.Size = New System.Drawing.Size(200, 25)
        Me.cboFiltro2Dev.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(207, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(14, 17)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "y"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(428, 22)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(14, 17)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "y"
        '
        'pnlAgrupacionDevoluciones
        '
        Me.pnlAgrupacionDevoluciones.Controls.Add(Me.cboGrupo3Dev)
        Me.pnlAgrupacionDevoluciones.Controls.Add(Me.cboGrupo1Dev)
        Me.pnlAgrupacionDevoluciones.Controls.Add(Me.cboGrupo2Dev)
        Me.pnlAgrupacionDevoluciones.Controls.Add(Me.Label22)
        Me.pnlAgrupacionDevoluciones.Controls.Add(Me.Label23)
        Me.pnlAgrupacionDevoluciones.Enabled = False
        Me.pnlAgrupacionDevoluciones.Location = New System.Drawing.Point(16, 128)
        Me.pnlAgrupacionDevoluciones.Name = "pnlAgrupacionDevoluciones"
        Me.pnlAgrupacionDevoluciones.Size = New System.Drawing.Size(665, 37)
        Me.pnlAgrupacionDevoluciones.TabIndex = 205
        '
        'cboGrupo3Dev
        '
        Me.cboGrupo3Dev.FormattingEnabled = True
        Me.cboGrupo3Dev.Items.AddRange(New Object() {"Proveedor", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Usuario", "Caducable"})
        Me.cboGrupo3Dev.Location = New System.Drawing.Point(448, 7)
        Me.cboGrupo3Dev.Name = "cboGrupo3Dev"
        Me.cboGrupo3Dev.Size = New System.Drawing.Size(200, 25)
        Me.cboGrupo3Dev.TabIndex = 4
        '
        'cboGrupo1Dev
        '
        Me.cboGrupo1Dev.FormattingEnabled = True
        Me.cboGrupo1Dev.Items.AddRange(New Object() {"Proveedor", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Usuario", "Caducable"})
        Me.cboGrupo1Dev.Location = New System.Drawing.Point(3, 7)
        Me.cboGrupo1Dev.Name = "cboGrupo1Dev"
        Me.cboGrupo1Dev.Size = New System.Drawing.Size(200, 25)
        Me.cboGrupo1Dev.TabIndex = 0
        '
        'cboGrupo2Dev
        '
        Me.cboGrupo2Dev.FormattingEnabled = True
        Me.cboGrupo2Dev.Items.AddRange(New Object() {"Proveedor", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Usuario", "Caducable"})
        Me.cboGrupo2Dev.Location = New System.Drawing.Point(222, 7)
        Me.cboGrupo2Dev.Name = "cboGrupo2Dev"
        Me.cboGrupo2Dev.Size = New System.Drawing.Size(200, 25)
        Me.cboGrupo2Dev.TabIndex = 2
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(207, 10)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(14, 17)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "y"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(428, 10)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(14, 17)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "y"
        '
        'chkCambiarFiltrosDev
        '
        Me.chkCambiarFiltrosDev.AutoSize = True
        Me.chkCambiarFiltrosDev.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCambiarFiltrosDev.Location = New System.Drawing.Point(22, 181)
        Me.chkCambiarFiltrosDev.Name = "chkCambiarFiltrosDev"
        Me.chkCambiarFiltrosDev.Size = New System.Drawing.Size(121, 21)
        Me.chkCambiarFiltrosDev.TabIndex = 206
        Me.chkCambiarFiltrosDev.Text = "Cambiar Filtros"
        Me.chkCambiarFiltrosDev.UseVisualStyleBackColor = True
        '
        'chkCambiarAgrupacionDev
        '
        Me.chkCambiarAgrupacionDev.AutoSize = True
        Me.chkCambiarAgrupacionDev.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCambiarAgrupacionDev.Location = New System.Drawing.Point(22, 102)
        Me.chkCambiarAgrupacionDev.Name = "chkCambiarAgrupacionDev"
        Me.chkCambiarAgrupacionDev.Size = New System.Drawing.Size(151, 21)
        Me.chkCambiarAgrupacionDev.TabIndex = 203
        Me.chkCambiarAgrupacionDev.Text = "Cambiar agrupación"
        Me.chkCambiarAgrupacionDev.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(20, 23)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(56, 17)
        Me.Label24.TabIndex = 197
        Me.Label24.Text = "Periodo"
        '
        'Panel14
        '
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Location = New System.Drawing.Point(75, 33)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(600, 1)
        Me.Panel14.TabIndex = 198
        '
        'Panel15
        '
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Location = New System.Drawing.Point(87, 192)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(580, 1)
        Me.Panel15.TabIndex = 207
        '
        'Panel16
        '
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Location = New System.Drawing.Point(100, 112)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(570, 1)
        Me.Panel16.TabIndex = 204
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(446, 56)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(71, 17)
        Me.Label25.TabIndex = 201
        Me.Label25.Text = "Fecha Final"
        '
        'dtpDevolFechaFinal
        '
        Me.dtpDevolFechaFinal.CustomFormat = "dd/MMM/yyyy"
        Me.dtpDevolFechaFinal.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDevolFechaFinal.Location = New System.Drawing.Point(529, 53)
        Me.dtpDevolFechaFinal.Name = "dtpDevolFechaFinal"
        Me.dtpDevolFechaFinal.Size = New System.Drawing.Size(121, 25)
        Me.dtpDevolFechaFinal.TabIndex = 202
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(36, 56)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(77, 17)
        Me.Label26.TabIndex = 199
        Me.Label26.Text = "Fecha Inicial"
        '
        'dtpDevolFechaInicial
        '
        Me.dtpDevolFechaInicial.CustomFormat = "dd/MMM/yyyy"
        Me.dtpDevolFechaInicial.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDevolFechaInicial.Location = New System.Drawing.Point(119, 53)
        Me.dtpDevolFechaInicial.Name = "dtpDevolFechaInicial"
        Me.dtpDevolFechaInicial.Size = New System.Drawing.Size(121, 25)
        Me.dtpDevolFechaInicial.TabIndex = 200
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
        Me.btnImprimir.Location = New System.Drawing.Point(808, 503)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(60, 60)
        Me.btnImprimir.TabIndex = 184
        Me.btnImprimir.Text = "F5"
        Me.btnImprimir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnImprimir.UseVisualStyleBackColor = False
        '
        'picBotonSeleccionado
        '
        Me.picBotonSeleccionado.BackColor = System.Drawing.Color.SandyBrown
        Me.picBotonSeleccionado.BorderShadowColor = System.Drawing.Color.Empty
        Me.picBotonSeleccionado.Image = resources.GetObject("picBotonSeleccionado.Image")
        Me.picBotonSeleccionado.Location = New System.Drawing.Point(331, 478)
        Me.picBotonSeleccionado.Name = "picBotonSeleccionado"
        Me.picBotonSeleccionado.Size = New System.Drawing.Size(30, 30)
        Me.picBotonSeleccionado.TabIndex = 185
        '
        'pnlListadoBonificacionesNC
        '
        Me.pnlListadoBonificacionesNC.Controls.Add(Me.optDetallado)
        Me.pnlListadoBonificacionesNC.Controls.Add(Me.optConcentrado)
        Me.pnlListadoBonificacionesNC.Controls.Add(Me.Label15)
        Me.pnlListadoBonificacionesNC.Controls.Add(Me.Panel6)
        Me.pnlListadoBonificacionesNC.Controls.Add(Me.pnlFiltros)
        Me.pnlListadoBonificacionesNC.Controls.Add(Me.pnlAgrupacion)
        Me.pnlListadoBonificacionesNC.Controls.Add(Me.chkCambiarFiltros)
        Me.pnlListadoBonificacionesNC.Controls.Add(Me.chkCambiarAgrupacion)
        Me.pnlListadoBonificacionesNC.Controls.Add(Me.Label17)
        Me.pnlListadoBonificacionesNC.Controls.Add(Me.Panel3)
        Me.pnlListadoBonificacionesNC.Controls.Add(Me.Panel2)
        Me.pnlListadoBonificacionesNC.Controls.Add(Me.Panel1)
        Me.pnlListadoBonificacionesNC.Controls.Add(Me.Label5)
        Me.pnlListadoBonificacionesNC.Controls.Add(Me.dtpBonificacionesNCFechaFinal)
        Me.pnlListadoBonificacionesNC.Controls.Add(Me.Label6)
        Me.pnlListadoBonificacionesNC.Controls.Add(Me.dtpBonificacionesNCFechaInicial)
        Me.pnlListadoBonificacionesNC.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlListadoBonificacionesNC.Location = New System.Drawing.Point(132, 99)
        Me.pnlListadoBonificacionesNC.Name = "pnlListadoBonificacionesNC"
        Me.pnlListadoBonificacionesNC.Size = New System.Drawing.Size(750, 519)
        Me.pnlListadoBonificacionesNC.TabIndex = 186
        Me.pnlListadoBonificacionesNC.Visible = False
        '
        'optDetallado
        '
        Me.optDetallado.AutoSize = True
        Me.optDetallado.Location = New System.Drawing.Point(227, 327)
        Me.optDetallado.Name = "optDetallado"
        Me.optDetallado.Size = New System.Drawing.Size(82, 21)
        Me.optDetallado.TabIndex = 14
        Me.optDetallado.TabStop = True
        Me.optDetallado.Text = "Detallado"
        Me.optDetallado.UseVisualStyleBackColor = True
        '
        'optConcentrado
        '
        Me.optConcentrado.AutoSize = True
        Me.optConcentrado.Location = New System.Drawing.Point(389, 327)
        Me.optConcentrado.Name = "optConcentrado"
        Me.optConcentrado.Size = New System.Drawing.Size(101, 21)
        Me.optConcentrado.TabIndex = 15
        Me.optConcentrado.TabStop = True
        Me.optConcentrado.Text = "Concentrado"
        Me.optConcentrado.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(20, 295)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(68, 17)
        Me.Label15.TabIndex = 12
        Me.Label15.Text = "Visualizar"
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Location = New System.Drawing.Point(75, 304)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(595, 1)
        Me.Panel6.TabIndex = 13
        '
        'pnlFiltros
        '
        Me.pnlFiltros.Controls.Add(Me.cboFiltroDato3)
        Me.pnlFiltros.Controls.Add(Me.cboFiltroDato1)
        Me.pnlFiltros.Controls.Add(Me.cboFiltroDato2)
        Me.pnlFiltros.Controls.Add(Me.cboFiltro3)
        Me.pnlFiltros.Controls.Add(Me.cboFiltro1)
        Me.pnlFiltros.Controls.Add(Me.cboFiltro2)
        Me.pnlFiltros.Controls.Add(Me.Label11)
        Me.pnlFiltros.Controls.Add(Me.Label12)
        Me.pnlFiltros.Enabled = False
        Me.pnlFiltros.Location = New System.Drawing.Point(16, 207)
        Me.pnlFiltros.Name = "pnlFiltros"
        Me.pnlFiltros.Size = New System.Drawing.Size(665, 65)
        Me.pnlFiltros.TabIndex = 11
        '
        'cboFiltroDato3
        '
        Me.cboFiltroDato3.FormattingEnabled = True
        Me.cboFiltroDato3.Items.AddRange(New Object() {"Proveedor", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Usuario", "Caducable"})
        Me.cboFiltroDato3.Location = New System.Drawing.Point(448, 32)
        Me.cboFiltroDato3.Name = "cboFiltroDato3"
        Me.cboFiltroDato3.Size = New System.Drawing.Size(200, 25)
        Me.cboFiltroDato3.TabIndex = 7
        '
        'cboFiltroDato1
        '
        Me.cboFiltroDato1.FormattingEnabled = True
        Me.cboFiltroDato1.Items.AddRange(New Object() {"Proveedor", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Usuario", "Caducable"})
        Me.cboFiltroDato1.Location = New System.Drawing.Point(5, 32)
        Me.cboFiltroDato1.Name = "cboFiltroDato1"
        Me.cboFiltroDato1.Size = New System.Drawing.Size(200, 25)
        Me.cboFiltroDato1.TabIndex = 5
        '
        'cboFiltroDato2
        '
        Me.cboFiltroDato2.FormattingEnabled = True
        Me.cboFiltroDato2.Items.AddRange(New Object() {"Proveedor", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Usuario", "Caducable"})
        Me.cboFiltroDato2.Location = New System.Drawing.Point(222, 32)
        Me.cboFiltroDato2.Name = "cboFiltroDato2"
        Me.cboFiltroDato2.Size = New System.Drawing.Size(200, 25)
        Me.cboFiltroDato2.TabIndex = 6
        '
        'cboFiltro3
        '
        Me.cboFiltro3.FormattingEnabled = True
        Me.cboFiltro3.Items.AddRange(New Object() {"Proveedor", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Usuario", "Caducable"})
        Me.cboFiltro3.Location = New System.Drawing.Point(448, 7)
        Me.cboFiltro3.Name = "cboFiltro3"
        Me.cboFiltro3.Size = New System.Drawing.Size(200, 25)
        Me.cboFiltro3.TabIndex = 4
        '
        'cboFiltro1
        '
        Me.cboFiltro1.FormattingEnabled = True
        Me.cboFiltro1.Items.AddRange(New Object() {"Proveedor", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Usuario", "Caducable"})
        Me.cboFiltro1.Location = New System.Drawing.Point(5, 7)
        Me.cboFiltro1.Name = "cboFiltro1"
        Me.cboFiltro1.Size = New System.Drawing.Size(200, 25)
        Me.cboFiltro1.TabIndex = 0
        '
        'cboFiltro2
        '
        Me.cboFiltro2.FormattingEnabled = True
        Me.cboFiltro2.Items.AddRange(New Object() {"Proveedor", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Usuario", "Caducable"})
        Me.cboFiltro2.Location = New System.Drawing.Point(222, 7)
        Me.cboFiltro2.Name = "cboFiltro2"
        Me.cboFiltro2.Size = New System.Drawing.Size(200, 25)
        Me.cboFiltro2.TabIndex = 2
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(207, 19)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(14, 17)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "y"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(428, 22)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(14, 17)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "y"
        '
        'pnlAgrupacion
        '
        Me.pnlAgrupacion.Controls.Add(Me.cboGrupo3)
        Me.pnlAgrupacion.Controls.Add(Me.cboGrupo1)
        Me.pnlAgrupacion.Controls.Add(Me.cboGrupo2)
        Me.pnlAgrupacion.Controls.Add(Me.Label13)
        Me.pnlAgrupacion.Controls.Add(Me.Label14)
        Me.pnlAgrupacion.Enabled = False
        Me.pnlAgrupacion.Location = New System.Drawing.Point(16, 128)
        Me.pnlAgrupacion.Name = "pnlAgrupacion"
        Me.pnlAgrupacion.Size = New System.Drawing.Size(665, 37)
        Me.pnlAgrupacion.TabIndex = 8
        '
        'cboGrupo3
        '
        Me.cboGrupo3.FormattingEnabled = True
        Me.cboGrupo3.Items.AddRange(New Object() {"Proveedor", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Usuario", "Caducable"})
        Me.cboGrupo3.Location = New System.Drawing.Point(448, 7)
        Me.cboGrupo3.Name = "cboGrupo3"
        Me.cboGrupo3.Size = New System.Drawing.Size(200, 25)
        Me.cboGrupo3.TabIndex = 4
        '
        'cboGrupo1
        '
        Me.cboGrupo1.FormattingEnabled = True
        Me.cboGrupo1.Items.AddRange(New Object() {"Proveedor", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Usuario", "Caducable"})
        Me.cboGrupo1.Location = New System.Drawing.Point(3, 7)
        Me.cboGrupo1.Name = "cboGrupo1"
        Me.cboGrupo1.Size = New System.Drawing.Size(200, 25)
        Me.cboGrupo1.TabIndex = 0
        '
        'cboGrupo2
        '
        Me.cboGrupo2.FormattingEnabled = True
        Me.cboGrupo2.Items.AddRange(New Object() {"Proveedor", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Usuario", "Caducable"})
        Me.cboGrupo2.Location = New System.Drawing.Point(222, 7)
        Me.cboGrupo2.Name = "cboGrupo2"
        Me.cboGrupo2.Size = New System.Drawing.Size(200, 25)
        Me.cboGrupo2.TabIndex = 2
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(207, 10)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(14, 17)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "y"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(428, 10)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(14, 17)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "y"
        '
        'chkCambiarFiltros
        '
        Me.chkCambiarFiltros.AutoSize = True
        Me.chkCambiarFiltros.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCambiarFiltros.Location = New System.Drawing.Point(22, 181)
        Me.chkCambiarFiltros.Name = "chkCambiarFiltros"
        Me.chkCambiarFiltros.Size = New System.Drawing.Size(121, 21)
        Me.chkCambiarFiltros.TabIndex = 9
        Me.chkCambiarFiltros.Text = "Cambiar Filtros"
        Me.chkCambiarFiltros.UseVisualStyleBackColor = True
        '
        'chkCambiarAgrupacion
        '
        Me.chkCambiarAgrupacion.AutoSize = True
        Me.chkCambiarAgrupacion.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCambiarAgrupacion.Location = New System.Drawing.Point(22, 102)
        Me.chkCambiarAgrupacion.Name = "chkCambiarAgrupacion"
        Me.chkCambiarAgrupacion.Size = New System.Drawing.Size(151, 21)
        Me.chkCambiarAgrupacion.TabIndex = 6
        Me.chkCambiarAgrupacion.Text = "Cambiar agrupación"
        Me.chkCambiarAgrupacion.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(20, 23)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(56, 17)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Periodo"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(75, 33)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(600, 1)
        Me.Panel3.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(87, 192)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(588, 1)
        Me.Panel2.TabIndex = 10
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(100, 112)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(575, 1)
        Me.Panel1.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(446, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 17)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Fecha Final"
        '
        'dtpBonificacionesNCFechaFinal
        '
        Me.dtpBonificacionesNCFechaFinal.CustomFormat = "dd/MMM/yyyy"
        Me.dtpBonificacionesNCFechaFinal.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpBonificacionesNCFechaFinal.Location = New System.Drawing.Point(529, 53)
        Me.dtpBonificacionesNCFechaFinal.Name = "dtpBonificacionesNCFechaFinal"
        Me.dtpBonificacionesNCFechaFinal.Size = New System.Drawing.Size(121, 25)
        Me.dtpBonificacionesNCFechaFinal.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(36, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(77, 17)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Fecha Inicial"
        '
        'dtpBonificacionesNCFechaInicial
        '
        Me.dtpBonificacionesNCFechaInicial.CustomFormat = "dd/MMM/yyyy"
        Me.dtpBonificacionesNCFechaInicial.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpBonificacionesNCFechaInicial.Location = New System.Drawing.Point(119, 53)
        Me.dtpBonificacionesNCFechaInicial.Name = "dtpBonificacionesNCFechaInicial"
        Me.dtpBonificacionesNCFechaInicial.Size = New System.Drawing.Size(121, 25)
        Me.dtpBonificacionesNCFechaInicial.TabIndex = 3
        '
        'pnlListadoPedidos
        '
        Me.pnlListadoPedidos.Controls.Add(Me.chkAgruparPedidos)
        Me.pnlListadoPedidos.Controls.Add(Me.Panel12)
        Me.pnlListadoPedidos.Controls.Add(Me.Label4)
        Me.pnlListadoPedidos.Controls.Add(Me.optDetalladoPedidos)
        Me.pnlListadoPedidos.Controls.Add(Me.Panel5)
        Me.pnlListadoPedidos.Controls.Add(Me.optConcentradoPedidos)
        Me.pnlListadoPedidos.Controls.Add(Me.Label1)
        Me.pnlListadoPedidos.Controls.Add(Me.Panel7)
        Me.pnlListadoPedidos.Controls.Add(Me.pnlFiltrarProveedor)
        Me.pnlListadoPedidos.Controls.Add(Me.chkFiltraPedidos)
        Me.pnlListadoPedidos.Controls.Add(Me.Label30)
        Me.pnlListadoPedidos.Controls.Add(Me.Panel17)
        Me.pnlListadoPedidos.Controls.Add(Me.Panel19)
        Me.pnlListadoPedidos.Controls.Add(Me.Label31)
        Me.pnlListadoPedidos.Controls.Add(Me.dtpPedidosFechaFinal)
        Me.pnlListadoPedidos.Controls.Add(Me.Label32)
        Me.pnlListadoPedidos.Controls.Add(Me.dtpPedidosFechaInicial)
        Me.pnlListadoPedidos.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlListadoPedidos.Location = New System.Drawing.Point(137, 65)
        Me.pnlListadoPedidos.Name = "pnlListadoPedidos"
        Me.pnlListadoPedidos.Size = New System.Drawing.Size(750, 519)
        Me.pnlListadoPedidos.TabIndex = 187
        Me.pnlListadoPedidos.Visible = False
        '
        'chkAgruparPedidos
        '
        Me.chkAgruparPedidos.AutoSize = True
        Me.chkAgruparPedidos.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAgruparPedidos.Location = New System.Drawing.Point(22, 184)
        Me.chkAgruparPedidos.Name = "chkAgruparPedidos"
        Me.chkAgruparPedidos.Size = New System.Drawing.Size(169, 21)
        Me.chkAgruparPedidos.TabIndex = 197
        Me.chkAgruparPedidos.Text = "Agrupar por proveedor"
        Me.chkAgruparPedidos.UseVisualStyleBackColor = True
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.rbPedidosAmbos)
        Me.Panel12.Controls.Add(Me.rbPedidosSurtidos)
        Me.Panel12.Controls.Add(Me.rbPedidosVigentes)
        Me.Panel12.Location = New System.Drawing.Point(16, 250)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(665, 37)
        Me.Panel12.TabIndex = 190
        '
        'rbPedidosAmbos
        '
        Me.rbPedidosAmbos.AutoSize = True
        Me.rbPedidosAmbos.Location = New System.Drawing.Point(567, 8)
        Me.rbPedidosAmbos.Name = "rbPedidosAmbos"
        Me.rbPedidosAmbos.Size = New System.Drawing.Size(67, 21)
        Me.rbPedidosAmbos.TabIndex = 199
        Me.rbPedidosAmbos.TabStop = True
        Me.rbPedidosAmbos.Text = "Ambos"
        Me.rbPedidosAmbos.UseVisualStyleBackColor = True
        '
        'rbPedidosSurtidos
        '
        Me.rbPedidosSurtidos.AutoSize = True
        Me.rbPedidosSurtidos.Location = New System.Drawing.Point(291, 8)
        Me.rbPedidosSurtidos.Name = "rbPedidosSurtidos"
        Me.rbPedidosSurtidos.Size = New System.Drawing.Size(74, 21)
        Me.rbPedidosSurtidos.TabIndex = 198
        Me.rbPedidosSurtidos.TabStop = True
        Me.rbPedidosSurtidos.Text = "Surtidos"
        Me.rbPedidosSurtidos.UseVisualStyleBackColor = True
        '
        'rbPedidosVigentes
        '
        Me.rbPedidosVigentes.AutoSize = True
        Me.rbPedidosVigentes.Location = New System.Drawing.Point(18, 8)
        Me.rbPedidosVigentes.Name = "rbPedidosVigentes"
        Me.rbPedidosVigentes.Size = New System.Drawing.Size(76, 21)
        Me.rbPedidosVigentes.TabIndex = 197
        Me.rbPedidosVigentes.TabStop = True
        Me.rbPedidosVigentes.Text = "Vigentes"
        Me.rbPedidosVigentes.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(19, 223)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(109, 17)
        Me.Label4.TabIndex = 195
        Me.Label4.Text = "Mostrar Pedidos"
        '
        'optDetalladoPedidos
        '
        Me.optDetalladoPedidos.AutoSize = True
        Me.optDetalladoPedidos.Location = New System.Drawing.Point(227, 358)
        Me.optDetalladoPedidos.Name = "optDetalladoPedidos"
        Me.optDetalladoPedidos.Size = New System.Drawing.Size(82, 21)
        Me.optDetalladoPedidos.TabIndex = 195
        Me.optDetalladoPedidos.TabStop = True
        Me.optDetalladoPedidos.Text = "Detallado"
        Me.optDetalladoPedidos.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Location = New System.Drawing.Point(74, 232)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(593, 1)
        Me.Panel5.TabIndex = 196
        '
        'optConcentradoPedidos
        '
        Me.optConcentradoPedidos.AutoSize = True
        Me.optConcentradoPedidos.Location = New System.Drawing.Point(389, 358)
        Me.optConcentradoPedidos.Name = "optConcentradoPedidos"
        Me.optConcentradoPedidos.Size = New System.Drawing.Size(101, 21)
        Me.optConcentradoPedidos.TabIndex = 196
        Me.optConcentradoPedidos.TabStop = True
        Me.optConcentradoPedidos.Text = "Concentrado"
        Me.optConcentradoPedidos.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 326)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 17)
        Me.Label1.TabIndex = 193
        Me.Label1.Text = "Visualizar"
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Location = New System.Drawing.Point(75, 335)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(593, 1)
        Me.Panel7.TabIndex = 194
        '
        'pnlFiltrarProveedor
        '
        Me.pnlFiltrarProveedor.Controls.Add(Me.cboPedidosProveedores)
        Me.pnlFiltrarProveedor.Enabled = False
        Me.pnlFiltrarProveedor.Location = New System.Drawing.Point(16, 128)
        Me.pnlFiltrarProveedor.Name = "pnlFiltrarProveedor"
        Me.pnlFiltrarProveedor.Size = New System.Drawing.Size(665, 37)
        Me.pnlFiltrarProveedor.TabIndex = 189
        '
        'cboPedidosProveedores
        '
        Me.cboPedidosProveedores.FormattingEnabled = True
        Me.cboPedidosProveedores.Location = New System.Drawing.Point(3, 7)
        Me.cboPedidosProveedores.Name = "cboPedidosProveedores"
        Me.cboPedidosProveedores.Size = New System.Drawing.Size(371, 25)
        Me.cboPedidosProveedores.TabIndex = 0
        '
        'chkFiltraPedidos
        '
        Me.chkFiltraPedidos.AutoSize = True
        Me.chkFiltraPedidos.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFiltraPedidos.Location = New System.Drawing.Point(22, 102)
        Me.chkFiltraPedidos.Name = "chkFiltraPedidos"
        Me.chkFiltraPedidos.Size = New System.Drawing.Size(156, 21)
        Me.chkFiltraPedidos.TabIndex = 187
        Me.chkFiltraPedidos.Text = "Filtrar por proveedor"
        Me.chkFiltraPedidos.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(20, 23)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(56, 17)
        Me.Label30.TabIndex = 181
        Me.Label30.Text = "Periodo"
        '
        'Panel17
        '
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Location = New System.Drawing.Point(75, 33)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(600, 1)
        Me.Panel17.TabIndex = 182
        '
        'Panel19
        '
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Location = New System.Drawing.Point(100, 112)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(570, 1)
        Me.Panel19.TabIndex = 188
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(446, 56)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(71, 17)
        Me.Label31.TabIndex = 185
        Me.Label31.Text = "Fecha Final"
        '
        'dtpPedidosFechaFinal
        '
        Me.dtpPedidosFechaFinal.CustomFormat = "dd/MMM/yyyy"
        Me.dtpPedidosFechaFinal.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpPedidosFechaFinal.Location = New System.Drawing.Point(529, 53)
        Me.dtpPedidosFechaFinal.Name = "dtpPedidosFechaFinal"
        Me.dtpPedidosFechaFinal.Size = New System.Drawing.Size(121, 25)
        Me.dtpPedidosFechaFinal.TabIndex = 186
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(36, 56)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(77, 17)
        Me.Label32.TabIndex = 183
        Me.Label32.Text = "Fecha Inicial"
        '
        'dtpPedidosFechaInicial
        '
        Me.dtpPedidosFechaInicial.CustomFormat = "dd/MMM/yyyy"
        Me.dtpPedidosFechaInicial.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpPedidosFechaInicial.Location = New System.Drawing.Point(119, 53)
        Me.dtpPedidosFechaInicial.Name = "dtpPedidosFechaInicial"
        Me.dtpPedidosFechaInicial.Size = New System.Drawing.Size(121, 25)
        Me.dtpPedidosFechaInicial.TabIndex = 184
        '
        'comFrmRptCompras
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.CerrarPantallaEsc = False
        Me.ClientSize = New System.Drawing.Size(880, 575)
        Me.Controls.Add(Me.btnImprimir)
        Me.Controls.Add(Me.pnlListadoPedidos)
        Me.Controls.Add(Me.pnlListadoBonificacionesNC)
        Me.Controls.Add(Me.pnlListadoDevoluciones)
        Me.Controls.Add(Me.pnlListadoCompras)
        Me.Controls.Add(Me.picBotonSeleccionado)
        Me.Controls.Add(Me.lblEncabezadoConfiguracion)
        Me.Controls.Add(Me.barraBotones)
        Me.Name = "comFrmRptCompras"
        Me.Text = "Reporte de Compras"
        Me.Controls.SetChildIndex(Me.lblEncabezadoForma, 0)
        Me.Controls.SetChildIndex(Me.txtConsulta, 0)
        Me.Controls.SetChildIndex(Me.btnCerrar, 0)
        Me.Controls.SetChildIndex(Me.grdConsultaRapida, 0)
        Me.Controls.SetChildIndex(Me.barraBotones, 0)
        Me.Controls.SetChildIndex(Me.lblEncabezadoConfiguracion, 0)
        Me.Controls.SetChildIndex(Me.picBotonSeleccionado, 0)
        Me.Controls.SetChildIndex(Me.pnlListadoCompras, 0)
        Me.Controls.SetChildIndex(Me.pnlListadoDevoluciones, 0)
        Me.Controls.SetChildIndex(Me.pnlListadoBonificacionesNC, 0)
        Me.Controls.SetChildIndex(Me.pnlListadoPedidos, 0)
        Me.Controls.SetChildIndex(Me.btnImprimir, 0)
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barraBotones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlListadoCompras.ResumeLayout(False)
        Me.pnlListadoCompras.PerformLayout()
        Me.pnlFiltrosCompras.ResumeLayout(False)
        Me.pnlFiltrosCompras.PerformLayout()
        Me.pnlAgrupacionCompras.ResumeLayout(False)
        Me.pnlAgrupacionCompras.PerformLayout()
        Me.pnlListadoDevoluciones.ResumeLayout(False)
        Me.pnlListadoDevoluciones.PerformLayout()
        Me.pnlFiltrosDevoluciones.ResumeLayout(False)
        Me.pnlFiltrosDevoluciones.PerformLayout()
        Me.pnlAgrupacionDevoluciones.ResumeLayout(False)
        Me.pnlAgrupacionDevoluciones.PerformLayout()
        Me.pnlListadoBonificacionesNC.ResumeLayout(False)
        Me.pnlListadoBonificacionesNC.PerformLayout()
        Me.pnlFiltros.ResumeLayout(False)
        Me.pnlFiltros.PerformLayout()
        Me.pnlAgrupacion.ResumeLayout(False)
        Me.pnlAgrupacion.PerformLayout()
        Me.pnlListadoPedidos.ResumeLayout(False)
        Me.pnlListadoPedidos.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.pnlFiltrarProveedor.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
