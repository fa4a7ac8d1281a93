Partial Class cajFrmRptVentas
    Inherits BelvoVio.cnfFrmBase

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cajFrmRptVentas))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonBarGroup1 As Janus.Windows.ButtonBar.ButtonBarGroup = New Janus.Windows.ButtonBar.ButtonBarGroup
        Dim ButtonBarItem1 As Janus.Windows.ButtonBar.ButtonBarItem = New Janus.Windows.ButtonBar.ButtonBarItem
        Dim ButtonBarItem2 As Janus.Windows.ButtonBar.ButtonBarItem = New Janus.Windows.ButtonBar.ButtonBarItem
        Dim ButtonBarItem4 As Janus.Windows.ButtonBar.ButtonBarItem = New Janus.Windows.ButtonBar.ButtonBarItem
        Dim ButtonBarItem5 As Janus.Windows.ButtonBar.ButtonBarItem = New Janus.Windows.ButtonBar.ButtonBarItem
        Dim ButtonBarItem6 As Janus.Windows.ButtonBar.ButtonBarItem = New Janus.Windows.ButtonBar.ButtonBarItem
        Dim ButtonBarItem7 As Janus.Windows.ButtonBar.ButtonBarItem = New Janus.Windows.ButtonBar.ButtonBarItem
        Dim ButtonBarItem8 As Janus.Windows.ButtonBar.ButtonBarItem = New Janus.Windows.ButtonBar.ButtonBarItem
        Dim ButtonBarItem9 As Janus.Windows.ButtonBar.ButtonBarItem = New Janus.Windows.ButtonBar.ButtonBarItem
        Dim ButtonBarItem10 As Janus.Windows.ButtonBar.ButtonBarItem = New Janus.Windows.ButtonBar.ButtonBarItem
        Dim ButtonBarItem11 As Janus.Windows.ButtonBar.ButtonBarItem = New Janus.Windows.ButtonBar.ButtonBarItem
        Dim ButtonBarItem3 As Janus.Windows.ButtonBar.ButtonBarItem = New Janus.Windows.ButtonBar.ButtonBarItem
        Dim Style9 As New C1.Win.C1List.Style()
        Dim Style10 As C1.Win.C1TrueDBGrid.Style
        Dim Style11 As C1.Win.C1TrueDBGrid.Style
        Dim Style12 As C1.Win.C1TrueDBGrid.Style
        Dim Style13 As C1.Win.C1TrueDBGrid.Style
        Dim Style14 As C1.Win.C1TrueDBGrid.Style
        Dim Style15 As C1.Win.C1TrueDBGrid.Style
        Dim Style16 As C1.Win.C1TrueDBGrid.Style
        Dim Style1 As New C1.Win.C1List.Style()
        Dim Style2 As New C1.Win.C1List.Style()
        Dim Style3 As New C1.Win.C1List.Style()
        Dim Style4 As New C1.Win.C1List.Style()
        Dim Style5 As New C1.Win.C1List.Style()
        Dim Style6 As New C1.Win.C1List.Style()
        Dim Style7 As New C1.Win.C1List.Style()
        Dim CaptionStyle2 As New C1.Win.C1TrueDBGrid.Style()
        Style10 = New C1.Win.C1TrueDBGrid.Style()
        Style11 = New C1.Win.C1TrueDBGrid.Style()
        Style12 = New C1.Win.C1TrueDBGrid.Style()
        Style13 = New C1.Win.C1TrueDBGrid.Style()
        Style14 = New C1.Win.C1TrueDBGrid.Style()
        Style15 = New C1.Win.C1TrueDBGrid.Style()
        Style16 = New C1.Win.C1TrueDBGrid.Style()
        Me.lblEncabezadoConfiguracion = New Infragistics.Win.Misc.UltraLabel
        Me.barraBotones = New Janus.Windows.ButtonBar.ButtonBar
        Me.pnlListadoVentas = New System.Windows.Forms.Panel
        Me.pnlAgrupacion = New System.Windows.Forms.Panel
        Me.cboGrupo3 = New System.Windows.Forms.ComboBox
        Me.cboGrupo1 = New System.Windows.Forms.ComboBox
        Me.cboGrupo2 = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.chkVentasNetas = New System.Windows.Forms.CheckBox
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
        Me.chkCambiarFiltros = New System.Windows.Forms.CheckBox
        Me.chkCambiarAgrupacion = New System.Windows.Forms.CheckBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.dtpVentasFechaFinal = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.dtpVentasFechaInicial = New System.Windows.Forms.DateTimePicker
        Me.pnlVentasUtilidad = New System.Windows.Forms.Panel
        Me.rdbReporteGastos = New System.Windows.Forms.RadioButton
        Me.groupReporteGastos = New System.Windows.Forms.GroupBox
        Me.optConcentradoGastos = New System.Windows.Forms.RadioButton
        Me.optDetalladoGastos = New System.Windows.Forms.RadioButton
        Me.Label285 = New System.Windows.Forms.Label
        Me.cboVUMes = New System.Windows.Forms.ComboBox
        Me.txtAnoConfiguracionGastos = New C1.Win.C1Input.C1TextBox
        Me.Label284 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.groupReporteVentasUtilidad = New System.Windows.Forms.GroupBox
        Me.dtpUtilFechaInicial = New System.Windows.Forms.DateTimePicker
        Me.Label6 = New System.Windows.Forms.Label
        Me.dtpUtilFechaFinal = New System.Windows.Forms.DateTimePicker
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.rdbReporteVentasUtilidad = New System.Windows.Forms.RadioButton
        Me.gpbProductosMasyMenosVentas = New System.Windows.Forms.GroupBox
        Me.Panel23 = New System.Windows.Forms.Panel
        Me.cboGrupo1Uti = New System.Windows.Forms.ComboBox
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.Panel24 = New System.Windows.Forms.Panel
        Me.cboFiltroDato1Uti = New System.Windows.Forms.ComboBox
        Me.cboFiltro1Uti = New System.Windows.Forms.ComboBox
        Me.gpbCantidadDeProductos = New System.Windows.Forms.GroupBox
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.chkCambiarFiltrosUti = New System.Windows.Forms.CheckBox
        Me.chkCambiarAgrupacionUti = New System.Windows.Forms.CheckBox
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.pnlVentasProgramasBeneficios = New System.Windows.Forms.Panel
        Me.cboFiltro2PB = New C1.Win.C1List.C1Combo
        Me.pnlFiltrosPB = New System.Windows.Forms.Panel
        Me.cboFiltro1PB = New System.Windows.Forms.ComboBox
        Me.chkFiltroBeneficios = New System.Windows.Forms.CheckBox
        Me.RadioButton15 = New System.Windows.Forms.RadioButton
        Me.RadioButton16 = New System.Windows.Forms.RadioButton
        Me.Label33 = New System.Windows.Forms.Label
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.ComboBox5 = New System.Windows.Forms.ComboBox
        Me.ComboBox6 = New System.Windows.Forms.ComboBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.pnlAgrupacionPB = New System.Windows.Forms.Panel
        Me.ComboBox7 = New System.Windows.Forms.ComboBox
        Me.cboAgrupador1PB = New System.Windows.Forms.ComboBox
        Me.cboAgrupador2PB = New System.Windows.Forms.ComboBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.chkAgrupadorPB = New System.Windows.Forms.CheckBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.Label39 = New System.Windows.Forms.Label
        Me.dtpVentasProgramaBeneficiosFinal = New System.Windows.Forms.DateTimePicker
        Me.Label40 = New System.Windows.Forms.Label
        Me.dtpVentasProgramaBeneficiosInicio = New System.Windows.Forms.DateTimePicker
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RadioButton9 = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.RadioButton10 = New System.Windows.Forms.RadioButton
        Me.RadioButton11 = New System.Windows.Forms.RadioButton
        Me.RadioButton12 = New System.Windows.Forms.RadioButton
        Me.RadioButton13 = New System.Windows.Forms.RadioButton
        Me.RadioButton14 = New System.Windows.Forms.RadioButton
        Me.Label31 = New System.Windows.Forms.Label
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.Label32 = New System.Windows.Forms.Label
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker
        Me.pnlListadoDevoluciones = New System.Windows.Forms.Panel
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Label22 = New System.Windows.Forms.Label
        Me.optDetalladoDev = New System.Windows.Forms.RadioButton
        Me.optConcentradoDev = New System.Windows.Forms.RadioButton
        Me.Label16 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.pnlFiltroDev = New System.Windows.Forms.Panel
        Me.cboFiltroDato3Dev = New System.Windows.Forms.ComboBox
        Me.cboFiltroDato1Dev = New System.Windows.Forms.ComboBox
        Me.cboFiltroDato2Dev = New System.Windows.Forms.ComboBox
        Me.cboFiltro3Dev = New System.Windows.Forms.ComboBox
        Me.cboFiltro1Dev = New System.Windows.Forms.ComboBox
        Me.cboFiltro2Dev = New System.Windows.Forms.ComboBox
        Me.lblFiltro1Dev = New System.Windows.Forms.Label
        Me.lblFiltro2Dev = New System.Windows.Forms.Label
        Me.pnlAgrupacionDev = New System.Windows.Forms.Panel
        Me.cboAgrupa3Dev = New System.Windows.Forms.ComboBox
        Me.cboAgrupa1Dev = New System.Windows.Forms.ComboBox
        Me.cboAgrupa2Dev = New System.Windows.Forms.ComboBox
        Me.lblAgrupacion1Dev = New System.Windows.Forms.Label
        Me.lblArupacion2Dev = New System.Windows.Forms.Label
        Me.chkCambiarFiltrosDev = New System.Windows.Forms.CheckBox
        Me.chkCambiarAgrupacionDev = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.dtpDevFechaFinal = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.dtpDevFechaInicial = New System.Windows.Forms.DateTimePicker
        Me.btnImprimir = New System.Windows.Forms.Button
        Me.picBotonSeleccionado = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.pnlCedula = New System.Windows.Forms.Panel
        Me.groupCofepris = New System.Windows.Forms.GroupBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.rdbAgrupadoSeguimiento = New System.Windows.Forms.RadioButton
        Me.groupAgrupadoPor = New System.Windows.Forms.GroupBox
        Me.opcOrdenarCedula = New System.Windows.Forms.RadioButton
        Me.opcOrdenarProducto = New System.Windows.Forms.RadioButton
        Me.rdbCofepris = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.dtpCedulaFechaFinal = New System.Windows.Forms.DateTimePicker
        Me.dtpCedulaFechaInicial = New System.Windows.Forms.DateTimePicker
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.pnlReporteMensualFacturasElectronicas = New System.Windows.Forms.Panel
        Me.lblMes = New System.Windows.Forms.Label
        Me.txtMes = New C1.Win.C1Input.C1TextBox
        Me.txtAnio = New C1.Win.C1Input.C1TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.C1TrueDBDropdown1 = New C1.Win.C1TrueDBGrid.C1TrueDBDropdown
        Me.pnlListadoFacturas = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Label18 = New System.Windows.Forms.Label
        Me.rdbDetalladoFac = New System.Windows.Forms.RadioButton
        Me.rdbConcentradoFac = New System.Windows.Forms.RadioButton
        Me.Label19 = New System.Windows.Forms.Label
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.cboFiltroDato3Fac = New System.Windows.Forms.ComboBox
        Me.cboFiltroDato1Fac = New System.Windows.Forms.ComboBox
        Me.cboFiltroDato2Fac = New System.Windows.Forms.ComboBox
        Me.cboFiltro3Fac = New System.Windows.Forms.ComboBox
        Me.cboFiltro1Fac = New System.Windows.Forms.ComboBox
        Me.cboFiltro2Fac = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.cbpGrupo3Fac = New System.Windows.Forms.ComboBox
        Me.cboGrupo1Fac = New System.Windows.Forms.ComboBox
        Me.cboGrupo2Fac = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.chkCambiarFiltrosFac = New System.Windows.Forms.CheckBox
        Me.chkCambiarAgrupacionFac = New System.Windows.Forms.CheckBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.dtpFacFechaFinal = New System.Windows.Forms.DateTimePicker
        Me.Label26 = New System.Windows.Forms.Label
        Me.dtpFacFechaInicial = New System.Windows.Forms.DateTimePicker
        Me.dtpListadoFacturasInicio = New System.Windows.Forms.DateTimePicker
        Me.Label48 = New System.Windows.Forms.Label
        Me.dtpListadoFacturasFinal = New System.Windows.Forms.DateTimePicker
        Me.Label47 = New System.Windows.Forms.Label
        Me.Panel25 = New System.Windows.Forms.Panel
        Me.Label46 = New System.Windows.Forms.Label
        Me.rbFacturasCanceladas = New System.Windows.Forms.RadioButton
        Me.rbFacturasVigentes = New System.Windows.Forms.RadioButton
        Me.pnlReporteListadoFacturas = New System.Windows.Forms.Panel
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.rbFacturasTodas = New System.Windows.Forms.RadioButton
        Me.pnlProductosMasVendidos = New System.Windows.Forms.Panel
        Me.dtpMasVendidosFechaFinal = New System.Windows.Forms.DateTimePicker
        Me.dtpMasVendidosFechaInicial = New System.Windows.Forms.DateTimePicker
        Me.Label42 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.rbProductos10 = New System.Windows.Forms.RadioButton
        Me.rbProductos50 = New System.Windows.Forms.RadioButton
        Me.rbProductos20 = New System.Windows.Forms.RadioButton
        Me.Label41 = New System.Windows.Forms.Label
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.Label43 = New System.Windows.Forms.Label
        Me.pnlServiciosElectronicos = New System.Windows.Forms.Panel
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.gbArchivoConciliacion = New System.Windows.Forms.GroupBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.btnServyTAEConciliacion = New System.Windows.Forms.Button
        Me.btn3VDigitalConciliacion = New System.Windows.Forms.Button
        Me.Label50 = New System.Windows.Forms.Label
        Me.btnConciliacionDatalogic = New System.Windows.Forms.Button
        Me.Label51 = New System.Windows.Forms.Label
        Me.dtpDLConciliacion = New System.Windows.Forms.DateTimePicker
        Me.Label45 = New System.Windows.Forms.Label
        Me.cboProveedoresTAE = New System.Windows.Forms.ComboBox
        Me.rbSEAmbos = New System.Windows.Forms.RadioButton
        Me.Label55 = New System.Windows.Forms.Label
        Me.rbSETAE = New System.Windows.Forms.RadioButton
        Me.rbSEPagoEmpresas = New System.Windows.Forms.RadioButton
        Me.Label44 = New System.Windows.Forms.Label
        Me.Panel22 = New System.Windows.Forms.Panel
        Me.Label52 = New System.Windows.Forms.Label
        Me.Panel26 = New System.Windows.Forms.Panel
        Me.Label53 = New System.Windows.Forms.Label
        Me.dtpSEFinal = New System.Windows.Forms.DateTimePicker
        Me.Label54 = New System.Windows.Forms.Label
        Me.dtpSEInicial = New System.Windows.Forms.DateTimePicker
        Me.pnlRitmoDeVentas = New System.Windows.Forms.Panel
        Me.Label59 = New System.Windows.Forms.Label
        Me.cboRVAnio = New System.Windows.Forms.ComboBox
        Me.cboRVMes = New System.Windows.Forms.ComboBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barraBotones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlListadoVentas.SuspendLayout()
        Me.pnlAgrupacion.SuspendLayout()
        Me.pnlFiltros.SuspendLayout()
        Me.pnlVentasUtilidad.SuspendLayout()
        Me.groupReporteGastos.SuspendLayout()
        CType(Me.txtAnoConfiguracionGastos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupReporteVentasUtilidad.SuspendLayout()
        Me.gpbProductosMasyMenosVentas.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.gpbCantidadDeProductos.SuspendLayout()
        Me.pnlVentasProgramasBeneficios.SuspendLayout()
        CType(Me.cboFiltro2PB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFiltrosPB.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.pnlAgrupacionPB.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.pnlListadoDevoluciones.SuspendLayout()
        Me.pnlFiltroDev.SuspendLayout()
        Me.pnlAgrupacionDev.SuspendLayout()
        Me.pnlCedula.SuspendLayout()
        Me.groupCofepris.SuspendLayout()
        Me.groupAgrupadoPor.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.pnlReporteMensualFacturasElectronicas.SuspendLayout()
        CType(Me.txtMes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAnio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1TrueDBDropdown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlListadoFacturas.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.pnlReporteListadoFacturas.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.pnlProductosMasVendidos.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.pnlServiciosElectronicos.SuspendLayout()
        Me.gbArchivoConciliacion.SuspendLayout()
        Me.pnlRitmoDeVentas.SuspendLayout()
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
        Appearance1.BorderColor = System.Drawing.Color.DarkRed
        Appearance1.ForeColor = System.Drawing.Color.DarkRed
        Appearance1.ImageBackground = My.Resources.Resources.PHEBannerEncabezadoGridAzul
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblEncabezadoConfiguracion.Appearance = Appearance1
        Me.lblEncabezadoConfiguracion.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblEncabezadoConfiguracion.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEncabezadoConfiguracion.Location = New System.Drawing.Point(129, 34)
        Me.lblEncabezadoConfiguracion.Name = "lblEncabezadoConfiguracion"
        Me.lblEncabezadoConfiguracion.Size = New System.Drawing.Size(750, 23)
        Me.lblEncabezadoConfiguracion.TabIndex = 170
        '
        'barraBotones
        '
        Me.barraBotones.AllowDragGroups = False
        Me.barraBotones.BackColor = System.Drawing.Color.DarkRed
        Me.barraBotones.DragMode = Janus.Windows.ButtonBar.DragMode.[Auto]
        Me.barraBotones.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonBarItem1.Icon = CType(resources.GetObject("barraBotones_Item_0_0.Icon"), System.Drawing.Icon)
        ButtonBarItem1.Key = "itemListadoVentas"
        ButtonBarItem1.Text = "Listado de Ventas"
        ButtonBarItem2.Icon = CType(resources.GetObject("barraBotones_Item_0_1.Icon"), System.Drawing.Icon)
        ButtonBarItem2.Key = "itemListadoDevoluciones"
        ButtonBarItem2.Text = "Listado de Devoluciones"
        ButtonBarItem4.Icon = CType(resources.GetObject("barraBotones_Item_0_2.Icon"), System.Drawing.Icon)
        ButtonBarItem4.Key = "itemVentasUtilidad"
        ButtonBarItem4.Text = "Ventas y Utilidad"
        ButtonBarItem5.Icon = CType(resources.GetObject("barraBotones_Item_0_3.Icon"), System.Drawing.Icon)
        ButtonBarItem5.Key = "itemRitmoDeVentas"
        ButtonBarItem5.Text = "Ritmo de Ventas"
        ButtonBarItem6.Icon = CType(resources.GetObject("barraBotones_Item_0_4.Icon"), System.Drawing.Icon)
        ButtonBarItem6.Key = "itemRecetas"
        ButtonBarItem6.Text = "Productos con Seguimiento"
        ButtonBarItem7.Icon = CType(resources.GetObject("barraBotones_Item_0_5.Icon"), System.Drawing.Icon)
        ButtonBarItem7.Key = "itemListadoFacturas"
        ButtonBarItem7.Text = "Listado de Facturas"
        ButtonBarItem7.Visible = False
        ButtonBarItem8.Icon = CType(resources.GetObject("barraBotones_Item_0_6.Icon"), System.Drawing.Icon)
        ButtonBarItem8.Key = "itemReporteMensualFacturasElectronicas"
        ButtonBarItem8.Text = "Archivo de Facturas Electrónicas"
        ButtonBarItem9.Icon = CType(resources.GetObject("barraBotones_Item_0_7.Icon"), System.Drawing.Icon)
        ButtonBarItem9.Key = "ItemProgramaBeneficios"
        ButtonBarItem9.Text = "Programas de Beneficios"
        ButtonBarItem10.Icon = CType(resources.GetObject("barraBotones_Item_0_8.Icon"), System.Drawing.Icon)
        ButtonBarItem10.Key = "ItemListadoFacturas"
        ButtonBarItem10.Text = "Listado de Facturas"
        ButtonBarItem11.Icon = CType(resources.GetObject("barraBotones_Item_0_9.Icon"), System.Drawing.Icon)
        ButtonBarItem11.Key = "ItemProductosMasVendidos"
        ButtonBarItem11.Text = "Productos Mas Vendidos"
        ButtonBarItem3.Icon = CType(resources.GetObject("barraBotones_Item_0_10.Icon"), System.Drawing.Icon)
        ButtonBarItem3.Key = "ItemServiciosElectronicos"
        ButtonBarItem3.Text = "Servicios Electrónicos"
        ButtonBarGroup1.Items.AddRange(New Janus.Windows.ButtonBar.ButtonBarItem() {ButtonBarItem1, ButtonBarItem2, ButtonBarItem4, ButtonBarItem5, ButtonBarItem6, ButtonBarItem7, ButtonBarItem8, ButtonBarItem9, ButtonBarItem10, ButtonBarItem11, ButtonBarItem3})
        ButtonBarGroup1.Key = "Group1"
        Me.barraBotones.Groups.AddRange(New Janus.Windows.ButtonBar.ButtonBarGroup() {ButtonBarGroup1})
        Me.barraBotones.LargeImageSize = New System.Drawing.Size(28, 28)
        Me.barraBotones.Location = New System.Drawing.Point(0, 34)
        Me.barraBotones.Name = "barraBotones"
        Me.barraBotones.Office2007ColorScheme = Janus.Windows.ButtonBar.Office2007ColorScheme.Custom
        Me.barraBotones.Office2007CustomColor = System.Drawing.Color.DarkRed
        Me.barraBotones.Size = New System.Drawing.Size(130, 550)
        Me.barraBotones.TabIndex = 169
        Me.barraBotones.Text = "ButtonBar1"
        Me.barraBotones.VisualStyle = Janus.Windows.ButtonBar.VisualStyle.Office2007
        '
        'pnlListadoVentas
        '
        Me.pnlListadoVentas.Controls.Add(Me.pnlAgrupacion)
        Me.pnlListadoVentas.Controls.Add(Me.chkVentasNetas)
        Me.pnlListadoVentas.Controls.Add(Me.optDetallado)
        Me.pnlListadoVentas.Controls.Add(Me.optConcentrado)
        Me.pnlListadoVentas.Controls.Add(Me.Label15)
        Me.pnlListadoVentas.Controls.Add(Me.Panel6)
        Me.pnlListadoVentas.Controls.Add(Me.pnlFiltros)
        Me.pnlListadoVentas.Controls.Add(Me.chkCambiarFiltros)
        Me.pnlListadoVentas.Controls.Add(Me.chkCambiarAgrupacion)
        Me.pnlListadoVentas.Controls.Add(Me.Label17)
        Me.pnlListadoVentas.Controls.Add(Me.Panel3)
        Me.pnlListadoVentas.Controls.Add(Me.Panel2)
        Me.pnlListadoVentas.Controls.Add(Me.Panel1)
        Me.pnlListadoVentas.Controls.Add(Me.Label1)
        Me.pnlListadoVentas.Controls.Add(Me.dtpVentasFechaFinal)
        Me.pnlListadoVentas.Controls.Add(Me.Label4)
        Me.pnlListadoVentas.Controls.Add(Me.dtpVentasFechaInicial)
        Me.pnlListadoVentas.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlListadoVentas.Location = New System.Drawing.Point(136, 57)
        Me.pnlListadoVentas.Name = "pnlListadoVentas"
        Me.pnlListadoVentas.Size = New System.Drawing.Size(750, 519)
        Me.pnlListadoVentas.TabIndex = 179
        Me.pnlListadoVentas.Visible = False
        '
        'pnlAgrupacion
        '
        Me.pnlAgrupacion.Controls.Add(Me.cboGrupo3)
        Me.pnlAgrupacion.Controls.Add(Me.cboGrupo1)
        Me.pnlAgrupacion.Controls.Add(Me.cboGrupo2)
        Me.pnlAgrupacion.Controls.Add(Me.Label13)
        Me.pnlAgrupacion.Controls.Add(Me.Label14)
        Me.pnlAgrupacion.Enabled = False
        Me.pnlAgrupacion.Location = New System.Drawing.Point(14, 157)
        Me.pnlAgrupacion.Name = "pnlAgrupacion"
        Me.pnlAgrupacion.Size = New System.Drawing.Size(665, 37)
        Me.pnlAgrupacion.TabIndex = 8
        '
        'cboGrupo3
        '
        Me.cboGrupo3.FormattingEnabled = True
        Me.cboGrupo3.Items.AddRange(New Object() {"Cliente", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Tipo Venta", "Usuario", "Caducidad"})
        Me.cboGrupo3.Location = New System.Drawing.Point(448, 7)
        Me.cboGrupo3.Name = "cboGrupo3"
        Me.cboGrupo3.Size = New System.Drawing.Size(200, 25)
        Me.cboGrupo3.TabIndex = 4
        '
        'cboGrupo1
        '
        Me.cboGrupo1.FormattingEnabled = True
        Me.cboGrupo1.Items.AddRange(New Object() {"Cliente", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Tipo Venta", "Usuario", "Caducidad"})
        Me.cboGrupo1.Location = New System.Drawing.Point(3, 7)
        Me.cboGrupo1.Name = "cboGrupo1"
        Me.cboGrupo1.Size = New System.Drawing.Size(200, 25)
        Me.cboGrupo1.TabIndex = 0
        '
        'cboGrupo2
        '
        Me.cboGrupo2.FormattingEnabled = True
        Me.cboGrupo2.Items.AddRange(New Object() {"Cliente", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Tipo Venta", "Usuario", "Caducidad"})
        Me.cboGrupo2.Location = New System.Drawing.Point(222, 6)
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
        'chkVentasNetas
        '
        Me.chkVentasNetas.AutoSize = True
        Me.chkVentasNetas.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVentasNetas.Location = New System.Drawing.Point(20, 94)
        Me.chkVentasNetas.Name = "chkVentasNetas"
        Me.chkVentasNetas.Size = New System.Drawing.Size(107, 21)
        Me.chkVentasNetas.TabIndex = 16
        Me.chkVentasNetas.Text = "Ventas Netas"
        Me.chkVentasNetas.UseVisualStyleBackColor = True
        '
        'optDetallado
        '
        Me.optDetallado.AutoSize = True
        Me.optDetallado.Location = New System.Drawing.Point(227, 354)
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
        Me.optConcentrado.Location = New System.Drawing.Point(389, 354)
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
        Me.Label15.Location = New System.Drawing.Point(18, 324)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(68, 17)
        Me.Label15.TabIndex = 12
        Me.Label15.Text = "Visualizar"
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Location = New System.Drawing.Point(73, 333)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(600, 1)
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
        Me.pnlFiltros.Location = New System.Drawing.Point(14, 236)
        Me.pnlFiltros.Name = "pnlFiltros"
        Me.pnlFiltros.Size = New System.Drawing.Size(665, 65)
        Me.pnlFiltros.TabIndex = 11
        '
        'cboFiltroDato3
        '
        Me.cboFiltroDato3.FormattingEnabled = True
        Me.cboFiltroDato3.Items.AddRange(New Object() {"Cliente", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Tipo Venta", "Usuario", "Caducidad"})
        Me.cboFiltroDato3.Location = New System.Drawing.Point(448, 32)
        Me.cboFiltroDato3.Name = "cboFiltroDato3"
        Me.cboFiltroDato3.Size = New System.Drawing.Size(200, 25)
        Me.cboFiltroDato3.TabIndex = 7
        '
        'cboFiltroDato1
        '
        Me.cboFiltroDato1.FormattingEnabled = True
        Me.cboFiltroDato1.Items.AddRange(New Object() {"Cliente", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Tipo Venta", "Usuario", "Caducidad"})
        Me.cboFiltroDato1.Location = New System.Drawing.Point(5, 32)
        Me.cboFiltroDato1.Name = "cboFiltroDato1"
        Me.cboFiltroDato1.Size = New System.Drawing.Size(200, 25)
        Me.cboFiltroDato1.TabIndex = 5
        '
        'cboFiltroDato2
        '
        Me.cboFiltroDato2.FormattingEnabled = True
        Me.cboFiltroDato2.Items.AddRange(New Object() {"Cliente", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Tipo Venta", "Usuario", "Caducidad"})
        Me.cboFiltroDato2.Location = New System.Drawing.Point(222, 32)
        Me.cboFiltroDato2.Name = "cboFiltroDato2"
        Me.cboFiltroDato2.Size = New System.Drawing.Size(200, 25)
        Me.cboFiltroDato2.TabIndex = 6
        '
        'cboFiltro3
        '
        Me.cboFiltro3.FormattingEnabled = True
        Me.cboFiltro3.Items.AddRange(New Object() {"Cliente", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Tipo Venta", "Usuario", "Caducidad"})
        Me.cboFiltro3.Location = New System.Drawing.Point(448, 7)
        Me.cboFiltro3.Name = "cboFiltro3"
        Me.cboFiltro3.Size = New System.Drawing.Size(200, 25)
        Me.cboFiltro3.TabIndex = 4
        '
        'cboFiltro1
        '
        Me.cboFiltro1.FormattingEnabled = True
        Me.cboFiltro1.Items.AddRange(New Object() {"Cliente", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Tipo Venta", "Usuario", "Caducidad"})
        Me.cboFiltro1.Location = New System.Drawing.Point(5, 7)
        Me.cboFiltro1.Name = "cboFiltro1"
        Me.cboFiltro1.Size = New System.Drawing.Size(200, 25)
        Me.cboFiltro1.TabIndex = 0
        '
        'cboFiltro2
        '
        Me.cboFiltro2.FormattingEnabled = True
        Me.cboFiltro2.Items.AddRange(New Object() {"Cliente", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Tipo Venta", "Usuario", "Caducidad"})
        Me.cboFiltro2.Location = New System.Drawing.Point(222, 7)
        Me.cboFiltro2.Name = "cboFiltro2"
        Me.cboFiltro2.Size = New System.Drawing.Size(200, 25)
        Me.cboFiltro2.TabIndex = 2
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(207, 22)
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
        'chkCambiarFiltros
        '
        Me.chkCambiarFiltros.AutoSize = True
        Me.chkCambiarFiltros.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCambiarFiltros.Location = New System.Drawing.Point(20, 210)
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
        Me.chkCambiarAgrupacion.Location = New System.Drawing.Point(20, 131)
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
        Me.Label17.Location = New System.Drawing.Point(18, 23)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(56, 17)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Periodo"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(73, 33)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(600, 1)
        Me.Panel3.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(85, 221)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(445, 1)
        Me.Panel2.TabIndex = 10
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(98, 141)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(575, 1)
        Me.Panel1.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(446, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 17)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Fecha Final"
        '
        'dtpVentasFechaFinal
        '
        Me.dtpVentasFechaFinal.CustomFormat = "dd/MMM/yyyy"
        Me.dtpVentasFechaFinal.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpVentasFechaFinal.Location = New System.Drawing.Point(529, 53)
        Me.dtpVentasFechaFinal.Name = "dtpVentasFechaFinal"
        Me.dtpVentasFechaFinal.Size = New System.Drawing.Size(121, 25)
        Me.dtpVentasFechaFinal.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(36, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 17)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Fecha Inicial"
        '
        'dtpVentasFechaInicial
        '
        Me.dtpVentasFechaInicial.CustomFormat = "dd/MMM/yyyy"
        Me.dtpVentasFechaInicial.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpVentasFechaInicial.Location = New System.Drawing.Point(119, 53)
        Me.dtpVentasFechaInicial.Name = "dtpVentasFechaInicial"
        Me.dtpVentasFechaInicial.Size = New System.Drawing.Size(121, 25)
        Me.dtpVentasFechaInicial.TabIndex = 3
        '
        'pnlVentasUtilidad
        '
        Me.pnlVentasUtilidad.Controls.Add(Me.rdbReporteGastos)
        Me.pnlVentasUtilidad.Controls.Add(Me.groupReporteGastos)
        Me.pnlVentasUtilidad.Controls.Add(Me.groupReporteVentasUtilidad)
        Me.pnlVentasUtilidad.Controls.Add(Me.rdbReporteVentasUtilidad)
        Me.pnlVentasUtilidad.Controls.Add(Me.gpbProductosMasyMenosVentas)
        Me.pnlVentasUtilidad.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlVentasUtilidad.Location = New System.Drawing.Point(141, 57)
        Me.pnlVentasUtilidad.Name = "pnlVentasUtilidad"
        Me.pnlVentasUtilidad.Size = New System.Drawing.Size(750, 519)
        Me.pnlVentasUtilidad.TabIndex = 181
        Me.pnlVentasUtilidad.Visible = False
        '
        'rdbReporteGastos
        '
        Me.rdbReporteGastos.AutoSize = True
        Me.rdbReporteGastos.Location = New System.Drawing.Point(15, 153)
        Me.rdbReporteGastos.Name = "rdbReporteGastos"
        Me.rdbReporteGastos.Size = New System.Drawing.Size(136, 21)
        Me.rdbReporteGastos.TabIndex = 184
        Me.rdbReporteGastos.TabStop = True
        Me.rdbReporteGastos.Text = "Reporte de Gastos"
        Me.rdbReporteGastos.UseVisualStyleBackColor = True
        '
        'groupReporteGastos
        '
        Me.groupReporteGastos.Controls.Add(Me.optConcentradoGastos)
        Me.groupReporteGastos.Controls.Add(Me.optDetalladoGastos)
        Me.groupReporteGastos.Controls.Add(Me.Label285)
        Me.groupReporteGastos.Controls.Add(Me.cboVUMes)
        Me.groupReporteGastos.Controls.Add(Me.txtAnoConfiguracionGastos)
        Me.groupReporteGastos.Controls.Add(Me.Label284)
        Me.groupReporteGastos.Controls.Add(Me.Label67)
        Me.groupReporteGastos.Controls.Add(Me.Label68)
        Me.groupReporteGastos.Controls.Add(Me.Label65)
        Me.groupReporteGastos.Controls.Add(Me.Label66)
        Me.groupReporteGastos.Enabled = False
        Me.groupReporteGastos.Location = New System.Drawing.Point(12, 176)
        Me.groupReporteGastos.Name = "groupReporteGastos"
        Me.groupReporteGastos.Size = New System.Drawing.Size(680, 160)
        Me.groupReporteGastos.TabIndex = 191
        Me.groupReporteGastos.TabStop = False
        '
        'optConcentradoGastos
        '
        Me.optConcentradoGastos.AutoSize = True
        Me.optConcentradoGastos.Location = New System.Drawing.Point(377, 129)
        Me.optConcentradoGastos.Name = "optConcentradoGastos"
        Me.optConcentradoGastos.Size = New System.Drawing.Size(101, 21)
        Me.optConcentradoGastos.TabIndex = 188
        Me.optConcentradoGastos.TabStop = True
        Me.optConcentradoGastos.Text = "Concentrado"
        Me.optConcentradoGastos.UseVisualStyleBackColor = True
        '
        'optDetalladoGastos
        '
        Me.optDetalladoGastos.AutoSize = True
        Me.optDetalladoGastos.Location = New System.Drawing.Point(215, 129)
        Me.optDetalladoGastos.Name = "optDetalladoGastos"
        Me.optDetalladoGastos.Size = New System.Drawing.Size(82, 21)
        Me.optDetalladoGastos.TabIndex = 187
        Me.optDetalladoGastos.TabStop = True
        Me.optDetalladoGastos.Text = "Detallado"
        Me.optDetalladoGastos.UseVisualStyleBackColor = True
        '
        'Label285
        '
        Me.Label285.AutoSize = True
        Me.Label285.Location = New System.Drawing.Point(332, 49)
        Me.Label285.Name = "Label285"
        Me.Label285.Size = New System.Drawing.Size(33, 17)
        Me.Label285.TabIndex = 196
        Me.Label285.Text = "Mes"
        '
        'cboVUMes
        '
        Me.cboVUMes.FormattingEnabled = True
        Me.cboVUMes.Items.AddRange(New Object() {"Enero", "Febrero", "Marzo", "Abril", "Mayo", "Junio", "Julio", "Agosto", "Septiembre", "Octubre", "Noviembre", "Diciembre"})
        Me.cboVUMes.Location = New System.Drawing.Point(381, 47)
        Me.cboVUMes.Name = "cboVUMes"
        Me.cboVUMes.Size = New System.Drawing.Size(182, 25)
        Me.cboVUMes.TabIndex = 186
        '
        'txtAnoConfiguracionGastos
        '
        Me.txtAnoConfiguracionGastos.AcceptsEscape = False
        Me.txtAnoConfiguracionGastos.CustomFormat = FORMATCantProductosUnidad
        Me.txtAnoConfiguracionGastos.DataType = GetType(Integer)
        Me.txtAnoConfiguracionGastos.EmptyAsNull = True
        Me.txtAnoConfiguracionGastos.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtAnoConfiguracionGastos.Location = New System.Drawing.Point(118, 47)
        Me.txtAnoConfiguracionGastos.MaxLength = 4
        Me.txtAnoConfiguracionGastos.Name = "txtAnoConfiguracionGastos"
        Me.txtAnoConfiguracionGastos.NumericInputKeys = CType(0, C1.Win.C1Input.NumericInputKeyFlags)
        Me.txtAnoConfiguracionGastos.Size = New System.Drawing.Size(52, 25)
        Me.txtAnoConfiguracionGastos.TabIndex = 185
        Me.txtAnoConfiguracionGastos.Tag = Nothing
        Me.txtAnoConfiguracionGastos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label284
        '
        Me.Label284.AutoSize = True
        Me.Label284.Location = New System.Drawing.Point(68, 49)
        Me.Label284.Name = "Label284"
        Me.Label284.Size = New System.Drawing.Size(31, 17)
        Me.Label284.TabIndex = 209
        Me.Label284.Text = "Año"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(68, 100)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(592, 16)
        Me.Label67.TabIndex = 192
        Me.Label67.Text = "_________________________________________________________________________"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(6, 99)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(68, 17)
        Me.Label68.TabIndex = 203
        Me.Label68.Text = "Visualizar"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(66, 16)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(600, 16)
        Me.Label65.TabIndex = 201
        Me.Label65.Text = "__________________________________________________________________________"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(12, 20)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(56, 17)
        Me.Label66.TabIndex = 189
        Me.Label66.Text = "Periodo"
        '
        'groupReporteVentasUtilidad
        '
        Me.groupReporteVentasUtilidad.Controls.Add(Me.dtpUtilFechaInicial)
        Me.groupReporteVentasUtilidad.Controls.Add(Me.Label6)
        Me.groupReporteVentasUtilidad.Controls.Add(Me.dtpUtilFechaFinal)
        Me.groupReporteVentasUtilidad.Controls.Add(Me.Label28)
        Me.groupReporteVentasUtilidad.Controls.Add(Me.Label5)
        Me.groupReporteVentasUtilidad.Controls.Add(Me.Label27)
        Me.groupReporteVentasUtilidad.Location = New System.Drawing.Point(12, 39)
        Me.groupReporteVentasUtilidad.Name = "groupReporteVentasUtilidad"
        Me.groupReporteVentasUtilidad.Size = New System.Drawing.Size(680, 102)
        Me.groupReporteVentasUtilidad.TabIndex = 212
        Me.groupReporteVentasUtilidad.TabStop = False
        '
        'dtpUtilFechaInicial
        '
        Me.dtpUtilFechaInicial.CustomFormat = "dd/MMM/yyyy"
        Me.dtpUtilFechaInicial.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpUtilFechaInicial.Location = New System.Drawing.Point(118, 45)
        Me.dtpUtilFechaInicial.Name = "dtpUtilFechaInicial"
        Me.dtpUtilFechaInicial.Size = New System.Drawing.Size(121, 25)
        Me.dtpUtilFechaInicial.TabIndex = 181
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(35, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(77, 17)
        Me.Label6.TabIndex = 182
        Me.Label6.Text = "Fecha Inicial"
        '
        'dtpUtilFechaFinal
        '
        Me.dtpUtilFechaFinal.CustomFormat = "dd/MMM/yyyy"
        Me.dtpUtilFechaFinal.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpUtilFechaFinal.Location = New System.Drawing.Point(528, 45)
        Me.dtpUtilFechaFinal.Name = "dtpUtilFechaFinal"
        Me.dtpUtilFechaFinal.Size = New System.Drawing.Size(121, 25)
        Me.dtpUtilFechaFinal.TabIndex = 183
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(71, 11)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(592, 16)
        Me.Label28.TabIndex = 188
        Me.Label28.Text = "_________________________________________________________________________"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(445, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 17)
        Me.Label5.TabIndex = 184
        Me.Label5.Text = "Fecha Final"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(17, 15)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(56, 17)
        Me.Label27.TabIndex = 187
        Me.Label27.Text = "Periodo"
        '
        'rdbReporteVentasUtilidad
        '
        Me.rdbReporteVentasUtilidad.AutoSize = True
        Me.rdbReporteVentasUtilidad.Location = New System.Drawing.Point(15, 18)
        Me.rdbReporteVentasUtilidad.Name = "rdbReporteVentasUtilidad"
        Me.rdbReporteVentasUtilidad.Size = New System.Drawing.Size(193, 21)
        Me.rdbReporteVentasUtilidad.TabIndex = 189
        Me.rdbReporteVentasUtilidad.TabStop = True
        Me.rdbReporteVentasUtilidad.Text = "Reporte de Ventas y Utilidad"
        Me.rdbReporteVentasUtilidad.UseVisualStyleBackColor = True
        '
        'gpbProductosMasyMenosVentas
        '
        Me.gpbProductosMasyMenosVentas.Controls.Add(Me.Panel23)
        Me.gpbProductosMasyMenosVentas.Controls.Add(Me.RadioButton6)
        Me.gpbProductosMasyMenosVentas.Controls.Add(Me.Panel24)
        Me.gpbProductosMasyMenosVentas.Controls.Add(Me.gpbCantidadDeProductos)
        Me.gpbProductosMasyMenosVentas.Controls.Add(Me.chkCambiarFiltrosUti)
        Me.gpbProductosMasyMenosVentas.Controls.Add(Me.chkCambiarAgrupacionUti)
        Me.gpbProductosMasyMenosVentas.Controls.Add(Me.RadioButton2)
        Me.gpbProductosMasyMenosVentas.Controls.Add(Me.RadioButton1)
        Me.gpbProductosMasyMenosVentas.Enabled = False
        Me.gpbProductosMasyMenosVentas.Location = New System.Drawing.Point(22, 378)
        Me.gpbProductosMasyMenosVentas.Name = "gpbProductosMasyMenosVentas"
        Me.gpbProductosMasyMenosVentas.Size = New System.Drawing.Size(677, 141)
        Me.gpbProductosMasyMenosVentas.TabIndex = 186
        Me.gpbProductosMasyMenosVentas.TabStop = False
        Me.gpbProductosMasyMenosVentas.Visible = False
        '
        'Panel23
        '
        Me.Panel23.Controls.Add(Me.cboGrupo1Uti)
        Me.Panel23.Enabled = False
        Me.Panel23.Location = New System.Drawing.Point(345, 38)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(285, 37)
        Me.Panel23.TabIndex = 192
        Me.Panel23.Visible = False
        '
        'cboGrupo1Uti
        '
        Me.cboGrupo1Uti.FormattingEnabled = True
        Me.cboGrupo1Uti.Items.AddRange(New Object() {"Departamento", "Grava IVA", "Seguimiento", "Tipo Producto", "Caducidad"})
        Me.cboGrupo1Uti.Location = New System.Drawing.Point(3, 7)
        Me.cboGrupo1Uti.Name = "cboGrupo1Uti"
        Me.cboGrupo1Uti.Size = New System.Drawing.Size(275, 25)
        Me.cboGrupo1Uti.TabIndex = 0
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(11, 0)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(179, 21)
        Me.RadioButton6.TabIndex = 188
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "Productos con mas ventas"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'Panel24
        '
        Me.Panel24.Controls.Add(Me.cboFiltroDato1Uti)
        Me.Panel24.Controls.Add(Me.cboFiltro1Uti)
        Me.Panel24.Enabled = False
        Me.Panel24.Location = New System.Drawing.Point(40, 38)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(286, 65)
        Me.Panel24.TabIndex = 195
        Me.Panel24.Visible = False
        '
        'cboFiltroDato1Uti
        '
        Me.cboFiltroDato1Uti.FormattingEnabled = True
        Me.cboFiltroDato1Uti.Items.AddRange(New Object() {"Departamento", "Grava IVA", "Seguimiento", "Tipo Producto", "Caducidad"})
        Me.cboFiltroDato1Uti.Location = New System.Drawing.Point(5, 32)
        Me.cboFiltroDato1Uti.Name = "cboFiltroDato1Uti"
        Me.cboFiltroDato1Uti.Size = New System.Drawing.Size(274, 25)
        Me.cboFiltroDato1Uti.TabIndex = 5
        '
        'cboFiltro1Uti
        '
        Me.cboFiltro1Uti.FormattingEnabled = True
        Me.cboFiltro1Uti.Items.AddRange(New Object() {"Cliente", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Tipo Venta", "Usuario", "Caducidad"})
        Me.cboFiltro1Uti.Location = New System.Drawing.Point(5, 7)
        Me.cboFiltro1Uti.Name = "cboFiltro1Uti"
        Me.cboFiltro1Uti.Size = New System.Drawing.Size(274, 25)
        Me.cboFiltro1Uti.TabIndex = 0
        '
        'gpbCantidadDeProductos
        '
        Me.gpbCantidadDeProductos.Controls.Add(Me.RadioButton5)
        Me.gpbCantidadDeProductos.Controls.Add(Me.RadioButton3)
        Me.gpbCantidadDeProductos.Controls.Add(Me.RadioButton4)
        Me.gpbCantidadDeProductos.Location = New System.Drawing.Point(29, 57)
        Me.gpbCantidadDeProductos.Name = "gpbCantidadDeProductos"
        Me.gpbCantidadDeProductos.Size = New System.Drawing.Size(622, 63)
        Me.gpbCantidadDeProductos.TabIndex = 187
        Me.gpbCantidadDeProductos.TabStop = False
        Me.gpbCantidadDeProductos.Text = "Cantidad de Productos a Mostrar"
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(564, 28)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(40, 21)
        Me.RadioButton5.TabIndex = 2
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "50"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(295, 28)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(40, 21)
        Me.RadioButton3.TabIndex = 1
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "20"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(19, 28)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(40, 21)
        Me.RadioButton4.TabIndex = 0
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "10"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'chkCambiarFiltrosUti
        '
        Me.chkCambiarFiltrosUti.AutoSize = True
        Me.chkCambiarFiltrosUti.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCambiarFiltrosUti.Location = New System.Drawing.Point(46, 12)
        Me.chkCambiarFiltrosUti.Name = "chkCambiarFiltrosUti"
        Me.chkCambiarFiltrosUti.Size = New System.Drawing.Size(89, 21)
        Me.chkCambiarFiltrosUti.TabIndex = 193
        Me.chkCambiarFiltrosUti.Text = "Filtrar por"
        Me.chkCambiarFiltrosUti.UseVisualStyleBackColor = True
        Me.chkCambiarFiltrosUti.Visible = False
        '
        'chkCambiarAgrupacionUti
        '
        Me.chkCambiarAgrupacionUti.AutoSize = True
        Me.chkCambiarAgrupacionUti.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCambiarAgrupacionUti.Location = New System.Drawing.Point(351, 12)
        Me.chkCambiarAgrupacionUti.Name = "chkCambiarAgrupacionUti"
        Me.chkCambiarAgrupacionUti.Size = New System.Drawing.Size(102, 21)
        Me.chkCambiarAgrupacionUti.TabIndex = 190
        Me.chkCambiarAgrupacionUti.Text = "Agrupar por"
        Me.chkCambiarAgrupacionUti.UseVisualStyleBackColor = True
        Me.chkCambiarAgrupacionUti.Visible = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(270, 28)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(194, 21)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Productos con menos ventas"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(29, 26)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(179, 21)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Productos con mas ventas"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'pnlVentasProgramasBeneficios
        '
        Me.pnlVentasProgramasBeneficios.Controls.Add(Me.cboFiltro2PB)
        Me.pnlVentasProgramasBeneficios.Controls.Add(Me.pnlFiltrosPB)
        Me.pnlVentasProgramasBeneficios.Controls.Add(Me.chkFiltroBeneficios)
        Me.pnlVentasProgramasBeneficios.Controls.Add(Me.RadioButton15)
        Me.pnlVentasProgramasBeneficios.Controls.Add(Me.RadioButton16)
        Me.pnlVentasProgramasBeneficios.Controls.Add(Me.Label33)
        Me.pnlVentasProgramasBeneficios.Controls.Add(Me.Panel15)
        Me.pnlVentasProgramasBeneficios.Controls.Add(Me.Panel16)
        Me.pnlVentasProgramasBeneficios.Controls.Add(Me.pnlAgrupacionPB)
        Me.pnlVentasProgramasBeneficios.Controls.Add(Me.CheckBox1)
        Me.pnlVentasProgramasBeneficios.Controls.Add(Me.chkAgrupadorPB)
        Me.pnlVentasProgramasBeneficios.Controls.Add(Me.Label38)
        Me.pnlVentasProgramasBeneficios.Controls.Add(Me.Panel18)
        Me.pnlVentasProgramasBeneficios.Controls.Add(Me.Panel19)
        Me.pnlVentasProgramasBeneficios.Controls.Add(Me.Panel20)
        Me.pnlVentasProgramasBeneficios.Controls.Add(Me.Label39)
        Me.pnlVentasProgramasBeneficios.Controls.Add(Me.dtpVentasProgramaBeneficiosFinal)
        Me.pnlVentasProgramasBeneficios.Controls.Add(Me.Label40)
        Me.pnlVentasProgramasBeneficios.Controls.Add(Me.dtpVentasProgramaBeneficiosInicio)
        Me.pnlVentasProgramasBeneficios.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlVentasProgramasBeneficios.Location = New System.Drawing.Point(139, 156)
        Me.pnlVentasProgramasBeneficios.Name = "pnlVentasProgramasBeneficios"
        Me.pnlVentasProgramasBeneficios.Size = New System.Drawing.Size(750, 519)
        Me.pnlVentasProgramasBeneficios.TabIndex = 182
        Me.pnlVentasProgramasBeneficios.Visible = False
        '
        'cboFiltro2PB
        '
        Me.cboFiltro2PB.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cboFiltro2PB.AllowColMove = False
        Me.cboFiltro2PB.AllowSort = False
        Me.cboFiltro2PB.AutoCompletion = True
        Me.cboFiltro2PB.Caption = ""
        Me.cboFiltro2PB.CaptionHeight = 17
        Me.cboFiltro2PB.CaptionStyle = Style9
        Me.cboFiltro2PB.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboFiltro2PB.ColumnCaptionHeight = 17
        Me.cboFiltro2PB.ColumnFooterHeight = 17
        Me.cboFiltro2PB.ColumnHeaders = False
        Me.cboFiltro2PB.ContentHeight = 17
        Me.cboFiltro2PB.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cboFiltro2PB.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cboFiltro2PB.EditorFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFiltro2PB.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cboFiltro2PB.EditorHeight = 17
        Me.cboFiltro2PB.EvenRowStyle = Style1
        Me.cboFiltro2PB.ExtendRightColumn = True
        Me.cboFiltro2PB.FlatStyle = C1.Win.C1List.FlatModeEnum.Flat
        Me.cboFiltro2PB.FooterStyle = Style2
        Me.cboFiltro2PB.GapHeight = 2
        Me.cboFiltro2PB.HeadingStyle = Style3
        Me.cboFiltro2PB.HighLightRowStyle = Style4
        Me.cboFiltro2PB.Images.Add(CType(resources.GetObject("cboFiltro2PB.Images"), System.Drawing.Image))
        Me.cboFiltro2PB.ItemHeight = 15
        Me.cboFiltro2PB.LimitToList = True
        Me.cboFiltro2PB.Location = New System.Drawing.Point(18, 240)
        Me.cboFiltro2PB.MatchEntryTimeout = CType(2000, Long)
        Me.cboFiltro2PB.MaxDropDownItems = CType(15, Short)
        Me.cboFiltro2PB.MaxLength = 32767
        Me.cboFiltro2PB.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cboFiltro2PB.Name = "cboFiltro2PB"
        Me.cboFiltro2PB.OddRowStyle = Style5
        Me.cboFiltro2PB.PartialRightColumn = False
        Me.cboFiltro2PB.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.cboFiltro2PB.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cboFiltro2PB.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cboFiltro2PB.SelectedStyle = Style6
        Me.cboFiltro2PB.Size = New System.Drawing.Size(510, 23)
        Me.cboFiltro2PB.Style = Style7
        Me.cboFiltro2PB.SuperBack = True
        Me.cboFiltro2PB.TabIndex = 17
        Me.cboFiltro2PB.Visible = False
        Me.cboFiltro2PB.PropBag = resources.GetString("cboFiltro2PB.PropBag")
        '
        'pnlFiltrosPB
        '
        Me.pnlFiltrosPB.Controls.Add(Me.cboFiltro1PB)
        Me.pnlFiltrosPB.Enabled = False
        Me.pnlFiltrosPB.Location = New System.Drawing.Point(19, 112)
        Me.pnlFiltrosPB.Name = "pnlFiltrosPB"
        Me.pnlFiltrosPB.Size = New System.Drawing.Size(655, 37)
        Me.pnlFiltrosPB.TabIndex = 9
        '
        'cboFiltro1PB
        '
        Me.cboFiltro1PB.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cboFiltro1PB.FormattingEnabled = True
        Me.cboFiltro1PB.Items.AddRange(New Object() {"Cliente", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Tipo Venta", "Usuario", "Caducidad"})
        Me.cboFiltro1PB.Location = New System.Drawing.Point(3, 7)
        Me.cboFiltro1PB.Name = "cboFiltro1PB"
        Me.cboFiltro1PB.Size = New System.Drawing.Size(628, 25)
        Me.cboFiltro1PB.TabIndex = 8
        '
        'chkFiltroBeneficios
        '
        Me.chkFiltroBeneficios.AutoSize = True
        Me.chkFiltroBeneficios.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFiltroBeneficios.Location = New System.Drawing.Point(24, 90)
        Me.chkFiltroBeneficios.Name = "chkFiltroBeneficios"
        Me.chkFiltroBeneficios.Size = New System.Drawing.Size(149, 21)
        Me.chkFiltroBeneficios.TabIndex = 16
        Me.chkFiltroBeneficios.Text = "Filtrar por producto"
        Me.chkFiltroBeneficios.UseVisualStyleBackColor = True
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Location = New System.Drawing.Point(147, 395)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(82, 21)
        Me.RadioButton15.TabIndex = 14
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.Text = "Detallado"
        Me.RadioButton15.UseVisualStyleBackColor = True
        Me.RadioButton15.Visible = False
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.Location = New System.Drawing.Point(309, 395)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(101, 21)
        Me.RadioButton16.TabIndex = 15
        Me.RadioButton16.TabStop = True
        Me.RadioButton16.Text = "Concentrado"
        Me.RadioButton16.UseVisualStyleBackColor = True
        Me.RadioButton16.Visible = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(18, 374)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(71, 16)
        Me.Label33.TabIndex = 12
        Me.Label33.Text = "Visualizar"
        Me.Label33.Visible = False
        '
        'Panel15
        '
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Location = New System.Drawing.Point(73, 360)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(457, 1)
        Me.Panel15.TabIndex = 13
        Me.Panel15.Visible = False
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.ComboBox1)
        Me.Panel16.Controls.Add(Me.ComboBox2)
        Me.Panel16.Controls.Add(Me.ComboBox3)
        Me.Panel16.Controls.Add(Me.ComboBox4)
        Me.Panel16.Controls.Add(Me.ComboBox5)
        Me.Panel16.Controls.Add(Me.ComboBox6)
        Me.Panel16.Controls.Add(Me.Label34)
        Me.Panel16.Controls.Add(Me.Label35)
        Me.Panel16.Enabled = False
        Me.Panel16.Location = New System.Drawing.Point(14, 286)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(516, 65)
        Me.Panel16.TabIndex = 11
        Me.Panel16.Visible = False
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Cliente", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Tipo Venta", "Usuario", "Caducidad"})
        Me.ComboBox1.Location = New System.Drawing.Point(351, 32)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(160, 25)
        Me.ComboBox1.TabIndex = 7
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"Cliente", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Tipo Venta", "Usuario", "Caducidad"})
        Me.ComboBox2.Location = New System.Drawing.Point(5, 32)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(160, 25)
        Me.ComboBox2.TabIndex = 5
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"Cliente", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Tipo Venta", "Usuario", "Caducidad"})
        Me.ComboBox3.Location = New System.Drawing.Point(178, 32)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(160, 25)
        Me.ComboBox3.TabIndex = 6
        '
        'ComboBox4
        '
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"Cliente", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Tipo Venta", "Usuario", "Caducidad"})
        Me.ComboBox4.Location = New System.Drawing.Point(351, 7)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(160, 25)
        Me.ComboBox4.TabIndex = 4
        '
        'ComboBox5
        '
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {"Cliente", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Tipo Venta", "Usuario", "Caducidad"})
        Me.ComboBox5.Location = New System.Drawing.Point(5, 7)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(160, 25)
        Me.ComboBox5.TabIndex = 0
        '
        'ComboBox6
        '
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {"Cliente", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Tipo Venta", "Usuario", "Caducidad"})
        Me.ComboBox6.Location = New System.Drawing.Point(178, 7)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(160, 25)
        Me.ComboBox6.TabIndex = 2
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(164, 22)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(14, 17)
        Me.Label34.TabIndex = 1
        Me.Label34.Text = "y"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(337, 22)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(14, 17)
        Me.Label35.TabIndex = 3
        Me.Label35.Text = "y"
        '
        'pnlAgrupacionPB
        '
        Me.pnlAgrupacionPB.Controls.Add(Me.ComboBox7)
        Me.pnlAgrupacionPB.Controls.Add(Me.cboAgrupador1PB)
        Me.pnlAgrupacionPB.Controls.Add(Me.cboAgrupador2PB)
        Me.pnlAgrupacionPB.Controls.Add(Me.Label36)
        Me.pnlAgrupacionPB.Controls.Add(Me.Label37)
        Me.pnlAgrupacionPB.Enabled = False
        Me.pnlAgrupacionPB.Location = New System.Drawing.Point(17, 194)
        Me.pnlAgrupacionPB.Name = "pnlAgrupacionPB"
        Me.pnlAgrupacionPB.Size = New System.Drawing.Size(516, 37)
        Me.pnlAgrupacionPB.TabIndex = 8
        Me.pnlAgrupacionPB.Visible = False
        '
        'ComboBox7
        '
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Items.AddRange(New Object() {"Cliente", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Tipo Venta", "Usuario", "Caducidad"})
        Me.ComboBox7.Location = New System.Drawing.Point(351, 7)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(160, 25)
        Me.ComboBox7.TabIndex = 4
        Me.ComboBox7.Visible = False
        '
        'cboAgrupador1PB
        '
        Me.cboAgrupador1PB.FormattingEnabled = True
        Me.cboAgrupador1PB.Items.AddRange(New Object() {"Tarjeta", "Producto"})
        Me.cboAgrupador1PB.Location = New System.Drawing.Point(5, 7)
        Me.cboAgrupador1PB.Name = "cboAgrupador1PB"
        Me.cboAgrupador1PB.Size = New System.Drawing.Size(160, 25)
        Me.cboAgrupador1PB.TabIndex = 0
        '
        'cboAgrupador2PB
        '
        Me.cboAgrupador2PB.FormattingEnabled = True
        Me.cboAgrupador2PB.Items.AddRange(New Object() {"Tarjeta", "Producto"})
        Me.cboAgrupador2PB.Location = New System.Drawing.Point(178, 7)
        Me.cboAgrupador2PB.Name = "cboAgrupador2PB"
        Me.cboAgrupador2PB.Size = New System.Drawing.Size(160, 25)
        Me.cboAgrupador2PB.TabIndex = 2
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(164, 10)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(14, 17)
        Me.Label36.TabIndex = 1
        Me.Label36.Text = "y"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(337, 10)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(14, 17)
        Me.Label37.TabIndex = 3
        Me.Label37.Text = "y"
        Me.Label37.Visible = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(20, 260)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(124, 20)
        Me.CheckBox1.TabIndex = 9
        Me.CheckBox1.Text = "Cambiar Filtros"
        Me.CheckBox1.UseVisualStyleBackColor = True
        Me.CheckBox1.Visible = False
        '
        'chkAgrupadorPB
        '
        Me.chkAgrupadorPB.AutoSize = True
        Me.chkAgrupadorPB.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAgrupadorPB.Location = New System.Drawing.Point(23, 168)
        Me.chkAgrupadorPB.Name = "chkAgrupadorPB"
        Me.chkAgrupadorPB.Size = New System.Drawing.Size(157, 20)
        Me.chkAgrupadorPB.TabIndex = 6
        Me.chkAgrupadorPB.Text = "Cambiar agrupación"
        Me.chkAgrupadorPB.UseVisualStyleBackColor = True
        Me.chkAgrupadorPB.Visible = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(19, 23)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(56, 17)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "Periodo"
        '
        'Panel18
        '
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Location = New System.Drawing.Point(74, 32)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(600, 1)
        Me.Panel18.TabIndex = 1
        '
        'Panel19
        '
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.Panel4)
        Me.Panel19.Location = New System.Drawing.Point(174, 100)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(500, 1)
        Me.Panel19.TabIndex = 10
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Location = New System.Drawing.Point(-1, -59)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(445, 1)
        Me.Panel4.TabIndex = 11
        '
        'Panel20
        '
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Location = New System.Drawing.Point(72, 123)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(431, 1)
        Me.Panel20.TabIndex = 7
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(446, 56)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(71, 17)
        Me.Label39.TabIndex = 4
        Me.Label39.Text = "Fecha Final"
        '
        'dtpVentasProgramaBeneficiosFinal
        '
        Me.dtpVentasProgramaBeneficiosFinal.CustomFormat = "dd/MMM/yyyy"
        Me.dtpVentasProgramaBeneficiosFinal.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpVentasProgramaBeneficiosFinal.Location = New System.Drawing.Point(529, 53)
        Me.dtpVentasProgramaBeneficiosFinal.Name = "dtpVentasProgramaBeneficiosFinal"
        Me.dtpVentasProgramaBeneficiosFinal.Size = New System.Drawing.Size(121, 25)
        Me.dtpVentasProgramaBeneficiosFinal.TabIndex = 5
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(36, 56)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(77, 17)
        Me.Label40.TabIndex = 2
        Me.Label40.Text = "Fecha Inicial"
        '
        'dtpVentasProgramaBeneficiosInicio
        '
        Me.dtpVentasProgramaBeneficiosInicio.CustomFormat = "dd/MMM/yyyy"
        Me.dtpVentasProgramaBeneficiosInicio.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpVentasProgramaBeneficiosInicio.Location = New System.Drawing.Point(119, 53)
        Me.dtpVentasProgramaBeneficiosInicio.Name = "dtpVentasProgramaBeneficiosInicio"
        Me.dtpVentasProgramaBeneficiosInicio.Size = New System.Drawing.Size(121, 25)
        Me.dtpVentasProgramaBeneficiosInicio.TabIndex = 3
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.RadioButton8)
        Me.Panel14.Controls.Add(Me.Label29)
        Me.Panel14.Controls.Add(Me.Label30)
        Me.Panel14.Controls.Add(Me.GroupBox1)
        Me.Panel14.Controls.Add(Me.Label31)
        Me.Panel14.Controls.Add(Me.DateTimePicker1)
        Me.Panel14.Controls.Add(Me.Label32)
        Me.Panel14.Controls.Add(Me.DateTimePicker2)
        Me.Panel14.Location = New System.Drawing.Point(134, 531)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(539, 410)
        Me.Panel14.TabIndex = 181
        Me.Panel14.Visible = False
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(39, 119)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(191, 20)
        Me.RadioButton8.TabIndex = 189
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Text = "Reporte de Ventas y Utilidad"
        Me.RadioButton8.UseVisualStyleBackColor = True
        Me.RadioButton8.Visible = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(81, 27)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(442, 16)
        Me.Label29.TabIndex = 188
        Me.Label29.Text = "______________________________________________________________"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(23, 31)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(58, 16)
        Me.Label30.TabIndex = 187
        Me.Label30.Text = "Periodo"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton9)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.RadioButton13)
        Me.GroupBox1.Controls.Add(Me.RadioButton14)
        Me.GroupBox1.Location = New System.Drawing.Point(28, 157)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(487, 141)
        Me.GroupBox1.TabIndex = 186
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Visible = False
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(11, 0)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(180, 20)
        Me.RadioButton9.TabIndex = 188
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.Text = "Productos con mas ventas"
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RadioButton10)
        Me.GroupBox3.Controls.Add(Me.RadioButton11)
        Me.GroupBox3.Controls.Add(Me.RadioButton12)
        Me.GroupBox3.Location = New System.Drawing.Point(29, 57)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(444, 63)
        Me.GroupBox3.TabIndex = 187
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Cantidad de Productos a Mostrar"
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Location = New System.Drawing.Point(369, 25)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(40, 20)
        Me.RadioButton10.TabIndex = 2
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.Text = "50"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(194, 28)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(40, 20)
        Me.RadioButton11.TabIndex = 1
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Text = "20"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Location = New System.Drawing.Point(19, 28)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(40, 20)
        Me.RadioButton12.TabIndex = 0
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Text = "10"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Location = New System.Drawing.Point(270, 28)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(194, 20)
        Me.RadioButton13.TabIndex = 1
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Text = "Productos con menos ventas"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Location = New System.Drawing.Point(29, 26)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(180, 20)
        Me.RadioButton14.TabIndex = 0
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Text = "Productos con mas ventas"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(311, 55)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(76, 16)
        Me.Label31.TabIndex = 184
        Me.Label31.Text = "Fecha Final"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = "dd/MMM/yyyy"
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(394, 52)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(121, 22)
        Me.DateTimePicker1.TabIndex = 183
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(41, 55)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(81, 16)
        Me.Label32.TabIndex = 182
        Me.Label32.Text = "Fecha Inicial"
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.CustomFormat = "dd/MMM/yyyy"
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker2.Location = New System.Drawing.Point(124, 52)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(121, 22)
        Me.DateTimePicker2.TabIndex = 181
        '
        'pnlListadoDevoluciones
        '
        Me.pnlListadoDevoluciones.Controls.Add(Me.Panel9)
        Me.pnlListadoDevoluciones.Controls.Add(Me.Panel8)
        Me.pnlListadoDevoluciones.Controls.Add(Me.Label22)
        Me.pnlListadoDevoluciones.Controls.Add(Me.optDetalladoDev)
        Me.pnlListadoDevoluciones.Controls.Add(Me.optConcentradoDev)
        Me.pnlListadoDevoluciones.Controls.Add(Me.Label16)
        Me.pnlListadoDevoluciones.Controls.Add(Me.Panel7)
        Me.pnlListadoDevoluciones.Controls.Add(Me.pnlFiltroDev)
        Me.pnlListadoDevoluciones.Controls.Add(Me.pnlAgrupacionDev)
        Me.pnlListadoDevoluciones.Controls.Add(Me.chkCambiarFiltrosDev)
        Me.pnlListadoDevoluciones.Controls.Add(Me.chkCambiarAgrupacionDev)
        Me.pnlListadoDevoluciones.Controls.Add(Me.Label2)
        Me.pnlListadoDevoluciones.Controls.Add(Me.dtpDevFechaFinal)
        Me.pnlListadoDevoluciones.Controls.Add(Me.Label3)
        Me.pnlListadoDevoluciones.Controls.Add(Me.dtpDevFechaInicial)
        Me.pnlListadoDevoluciones.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlListadoDevoluciones.Location = New System.Drawing.Point(150, 63)
        Me.pnlListadoDevoluciones.Name = "pnlListadoDevoluciones"
        Me.pnlListadoDevoluciones.Size = New System.Drawing.Size(750, 519)
        Me.pnlListadoDevoluciones.TabIndex = 180
        Me.pnlListadoDevoluciones.Visible = False
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Location = New System.Drawing.Point(170, 114)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(500, 1)
        Me.Panel9.TabIndex = 189
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Location = New System.Drawing.Point(73, 33)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(600, 1)
        Me.Panel8.TabIndex = 187
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(16, 23)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(56, 17)
        Me.Label22.TabIndex = 181
        Me.Label22.Text = "Periodo"
        '
        'optDetalladoDev
        '
        Me.optDetalladoDev.AutoSize = True
        Me.optDetalladoDev.Location = New System.Drawing.Point(227, 326)
        Me.optDetalladoDev.Name = "optDetalladoDev"
        Me.optDetalladoDev.Size = New System.Drawing.Size(82, 21)
        Me.optDetalladoDev.TabIndex = 187
        Me.optDetalladoDev.TabStop = True
        Me.optDetalladoDev.Text = "Detallado"
        Me.optDetalladoDev.UseVisualStyleBackColor = True
        '
        'optConcentradoDev
        '
        Me.optConcentradoDev.AutoSize = True
        Me.optConcentradoDev.Location = New System.Drawing.Point(389, 326)
        Me.optConcentradoDev.Name = "optConcentradoDev"
        Me.optConcentradoDev.Size = New System.Drawing.Size(101, 21)
        Me.optConcentradoDev.TabIndex = 188
        Me.optConcentradoDev.TabStop = True
        Me.optConcentradoDev.Text = "Concentrado"
        Me.optConcentradoDev.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(19, 305)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(68, 17)
        Me.Label16.TabIndex = 185
        Me.Label16.Text = "Visualizar"
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Location = New System.Drawing.Point(74, 314)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(590, 1)
        Me.Panel7.TabIndex = 186
        '
        'pnlFiltroDev
        '
        Me.pnlFiltroDev.Controls.Add(Me.cboFiltroDato3Dev)
        Me.pnlFiltroDev.Controls.Add(Me.cboFiltroDato1Dev)
        Me.pnlFiltroDev.Controls.Add(Me.cboFiltroDato2Dev)
        Me.pnlFiltroDev.Controls.Add(Me.cboFiltro3Dev)
        Me.pnlFiltroDev.Controls.Add(Me.cboFiltro1Dev)
        Me.pnlFiltroDev.Controls.Add(Me.cboFiltro2Dev)
        Me.pnlFiltroDev.Controls.Add(Me.lblFiltro1Dev)
        Me.pnlFiltroDev.Controls.Add(Me.lblFiltro2Dev)
        Me.pnlFiltroDev.Enabled = False
        Me.pnlFiltroDev.Location = New System.Drawing.Point(14, 212)
        Me.pnlFiltroDev.Name = "pnlFiltroDev"
        Me.pnlFiltroDev.Size = New System.Drawing.Size(665, 65)
        Me.pnlFiltroDev.TabIndex = 184
        '
        'cboFiltroDato3Dev
        '
        Me.cboFiltroDato3Dev.FormattingEnabled = True
        Me.cboFiltroDato3Dev.Items.AddRange(New Object() {"Cliente", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Tipo Venta", "Usuario", "Caducidad"})
        Me.cboFiltroDato3Dev.Location = New System.Drawing.Point(448, 32)
        Me.cboFiltroDato3Dev.Name = "cboFiltroDato3Dev"
        Me.cboFiltroDato3Dev.Size = New System.Drawing.Size(200, 25)
        Me.cboFiltroDato3Dev.TabIndex = 7
        '
        'cboFiltroDato1Dev
        '
        Me.cboFiltroDato1Dev.FormattingEnabled = True
        Me.cboFiltroDato1Dev.Items.AddRange(New Object() {"Cliente", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Tipo Venta", "Usuario", "Caducidad"})
        Me.cboFiltroDato1Dev.Location = New System.Drawing.Point(5, 32)
        Me.cboFiltroDato1Dev.Name = "cboFiltroDato1Dev"
        Me.cboFiltroDato1Dev.Size = New System.Drawing.Size(200, 25)
        Me.cboFiltroDato1Dev.TabIndex = 5
        '
        'cboFiltroDato2Dev
        '
        Me.cboFiltroDato2Dev.FormattingEnabled = True
        Me.cboFiltroDato2Dev.Items.AddRange(New Object() {"Cliente", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Tipo Venta", "Usuario", "Caducidad"})
        Me.cboFiltroDato2Dev.Location = New System.Drawing.Point(222, 32)
        Me.cboFiltroDato2Dev.Name = "cboFiltroDato2Dev"
        Me.cboFiltroDato2Dev.Size = New System.Drawing.Size(200, 25)
        Me.cboFiltroDato2Dev.TabIndex = 6
        '
        'cboFiltro3Dev
        '
        Me.cboFiltro3Dev.FormattingEnabled = True
        Me.cboFiltro3Dev.Items.AddRange(New Object() {"Cliente", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Tipo Venta", "Usuario", "Caducidad"})
        Me.cboFiltro3Dev.Location = New System.Drawing.Point(448, 7)
        Me.cboFiltro3Dev.Name = "cboFiltro3Dev"
        Me.cboFiltro3Dev.Size = New System.Drawing.Size(200, 25)
        Me.cboFiltro3Dev.TabIndex = 4
        '
        'cboFiltro1Dev
        '
        Me.cboFiltro1Dev.FormattingEnabled = True
        Me.cboFiltro1Dev.Items.AddRange(New Object() {"Cliente", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Tipo Venta", "Usuario", "Caducidad"})
        Me.cboFiltro1Dev.Location = New System.Drawing.Point(5, 7)
        Me.cboFiltro1Dev.Name = "cboFiltro1Dev"
        Me.cboFiltro1Dev.Size = New System.Drawing.Size(200, 25)
        Me.cboFiltro1Dev.TabIndex = 0
        '
        'cboFiltro2Dev
        '
        Me.cboFiltro2Dev.FormattingEnabled = True
        Me.cboFiltro2Dev.Items.AddRange(New Object() {"Cliente", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Tipo Venta", "Usuario", "Caducidad"})
        Me.cboFiltro2Dev.Location = New System.Drawing.Point(222, 7)
        Me.cboFiltro2Dev.Name = "cboFiltro2Dev"
        Me.cboFiltro2Dev.Size = New System.Drawing.Size(200, 25)
        Me.cboFiltro2Dev.TabIndex = 2
        '
        'lblFiltro1Dev
        '
        Me.lblFiltro1Dev.AutoSize = True
        Me.lblFiltro1Dev.Location = New System.Drawing.Point(207, 22)
        Me.lblFiltro1Dev.Name = "lblFiltro1Dev"
        Me.lblFiltro1Dev.Size = New System.Drawing.Size(14, 17)
        Me.lblFiltro1Dev.TabIndex = 1
        Me.lblFiltro1Dev.Text = "y"
        '
        'lblFiltro2Dev
        '
        Me.lblFiltro2Dev.AutoSize = True
        Me.lblFiltro2Dev.Location = New System.Drawing.Point(428, 22)
        Me.lblFiltro2Dev.Name = "lblFiltro2Dev"
        Me.lblFiltro2Dev.Size = New System.Drawing.Size(14, 17)
        Me.lblFiltro2Dev.TabIndex = 3
        Me.lblFiltro2Dev.Text = "y"
        '
        'pnlAgrupacionDev
        '
        Me.pnlAgrupacionDev.Controls.Add(Me.cboAgrupa3Dev)
        Me.pnlAgrupacionDev.Controls.Add(Me.cboAgrupa1Dev)
        Me.pnlAgrupacionDev.Controls.Add(Me.cboAgrupa2Dev)
        Me.pnlAgrupacionDev.Controls.Add(Me.lblAgrupacion1Dev)
        Me.pnlAgrupacionDev.Controls.Add(Me.lblArupacion2Dev)
        Me.pnlAgrupacionDev.Enabled = False
        Me.pnlAgrupacionDev.Location = New System.Drawing.Point(14, 132)
        Me.pnlAgrupacionDev.Name = "pnlAgrupacionDev"
        Me.pnlAgrupacionDev.Size = New System.Drawing.Size(665, 37)
        Me.pnlAgrupacionDev.TabIndex = 182
        '
        'cboAgrupa3Dev
        '
        Me.cboAgrupa3Dev.FormattingEnabled = True
        Me.cboAgrupa3Dev.Items.AddRange(New Object() {"Cliente", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Tipo Venta", "Usuario", "Caducidad"})
        Me.cboAgrupa3Dev.Location = New System.Drawing.Point(448, 7)
        Me.cboAgrupa3Dev.Name = "cboAgrupa3Dev"
        Me.cboAgrupa3Dev.Size = New System.Drawing.Size(200, 25)
        Me.cboAgrupa3Dev.TabIndex = 4
        '
        'cboAgrupa1Dev
        '
        Me.cboAgrupa1Dev.FormattingEnabled = True
        Me.cboAgrupa1Dev.Items.AddRange(New Object() {"Cliente", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Tipo Venta", "Usuario", "Caducidad"})
        Me.cboAgrupa1Dev.Location = New System.Drawing.Point(3, 7)
        Me.cboAgrupa1Dev.Name = "cboAgrupa1Dev"
        Me.cboAgrupa1Dev.Size = New System.Drawing.Size(200, 25)
        Me.cboAgrupa1Dev.TabIndex = 0
        '
        'cboAgrupa2Dev
        '
        Me.cboAgrupa2Dev.FormattingEnabled = True
        Me.cboAgrupa2Dev.Items.AddRange(New Object() {"Cliente", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Tipo Venta", "Usuario", "Caducidad"})
        Me.cboAgrupa2Dev.Location = New System.Drawing.Point(222, 7)
        Me.cboAgrupa2Dev.Name = "cboAgrupa2Dev"
        Me.cboAgrupa2Dev.Size = New System.Drawing.Size(200, 25)
        Me.cboAgrupa2Dev.TabIndex = 2
        '
        'lblAgrupacion1Dev
        '
        Me.lblAgrupacion1Dev.AutoSize = True
        Me.lblAgrupacion1Dev.Location = New System.Drawing.Point(207, 10)
        Me.lblAgrupacion1Dev.Name = "lblAgrupacion1Dev"
        Me.lblAgrupacion1Dev.Size = New System.Drawing.Size(14, 17)
        Me.lblAgrupacion1Dev.TabIndex = 1
        Me.lblAgrupacion1Dev.Text = "y"
        '
        'lblArupacion2Dev
        '
        Me.lblArupacion2Dev.AutoSize = True
        Me.lblArupacion2Dev.Location = New System.Drawing.Point(428, 10)
        Me.lblArupacion2Dev.Name = "lblArupacion2Dev"
        Me.lblArupacion2Dev.Size = New System.Drawing.Size(14, 17)
        Me.lblArupacion2Dev.TabIndex = 3
        Me.lblArupacion2Dev.Text = "y"
        '
        'chkCambiarFiltrosDev
        '
        Me.chkCambiarFiltrosDev.AutoSize = True
        Me.chkCambiarFiltrosDev.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCambiarFiltrosDev.Location = New System.Drawing.Point(20, 186)
        Me.chkCambiarFiltrosDev.Name = "chkCambiarFiltrosDev"
        Me.chkCambiarFiltrosDev.Size = New System.Drawing.Size(121, 21)
        Me.chkCambiarFiltrosDev.TabIndex = 183
        Me.chkCambiarFiltrosDev.Text = "Cambiar Filtros"
        Me.chkCambiarFiltrosDev.UseVisualStyleBackColor = True
        '
        'chkCambiarAgrupacionDev
        '
        Me.chkCambiarAgrupacionDev.AutoSize = True
        Me.chkCambiarAgrupacionDev.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCambiarAgrupacionDev.Location = New System.Drawing.Point(20, 106)
        Me.chkCambiarAgrupacionDev.Name = "chkCambiarAgrupacionDev"
        Me.chkCambiarAgrupacionDev.Size = New System.Drawing.Size(151, 21)
        Me.chkCambiarAgrupacionDev.TabIndex = 181
        Me.chkCambiarAgrupacionDev.Text = "Cambiar agrupación"
        Me.chkCambiarAgrupacionDev.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(446, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 17)
        Me.Label2.TabIndex = 180
        Me.Label2.Text = "Fecha Final"
        '
        'dtpDevFechaFinal
        '
        Me.dtpDevFechaFinal.CustomFormat = "dd/MMM/yyyy"
        Me.dtpDevFechaFinal.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDevFechaFinal.Location = New System.Drawing.Point(529, 53)
        Me.dtpDevFechaFinal.Name = "dtpDevFechaFinal"
        Me.dtpDevFechaFinal.Size = New System.Drawing.Size(121, 25)
        Me.dtpDevFechaFinal.TabIndex = 179
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(36, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 17)
        Me.Label3.TabIndex = 178
        Me.Label3.Text = "Fecha Inicial"
        '
        'dtpDevFechaInicial
        '
        Me.dtpDevFechaInicial.CustomFormat = "dd/MMM/yyyy"
        Me.dtpDevFechaInicial.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDevFechaInicial.Location = New System.Drawing.Point(119, 53)
        Me.dtpDevFechaInicial.Name = "dtpDevFechaInicial"
        Me.dtpDevFechaInicial.Size = New System.Drawing.Size(121, 25)
        Me.dtpDevFechaInicial.TabIndex = 177
        '
        'btnImprimir
        '
        Me.btnImprimir.BackColor = System.Drawing.Color.White
        Me.btnImprimir.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnImprimir.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnImprimir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnImprimir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnImprimir.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimir.ForeColor = System.Drawing.Color.Black
        Me.btnImprimir.Image = My.Resources.Resources.impresora11
        Me.btnImprimir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnImprimir.Location = New System.Drawing.Point(811, 497)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(60, 60)
        Me.btnImprimir.TabIndex = 182
        Me.btnImprimir.Text = "F5"
        Me.btnImprimir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnImprimir.UseVisualStyleBackColor = False
        '
        'picBotonSeleccionado
        '
        Me.picBotonSeleccionado.BackColor = System.Drawing.Color.SandyBrown
        Me.picBotonSeleccionado.BorderShadowColor = System.Drawing.Color.Empty
        Me.picBotonSeleccionado.Image = CType(resources.GetObject("picBotonSeleccionado.Image"), Object)
        Me.picBotonSeleccionado.Location = New System.Drawing.Point(326, 498)
        Me.picBotonSeleccionado.Name = "picBotonSeleccionado"
        Me.picBotonSeleccionado.Size = New System.Drawing.Size(30, 30)
        Me.picBotonSeleccionado.TabIndex = 183
        '
        'pnlCedula
        '
        Me.pnlCedula.Controls.Add(Me.groupCofepris)
        Me.pnlCedula.Controls.Add(Me.GroupBox2)
        Me.pnlCedula.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlCedula.Location = New System.Drawing.Point(131, 115)
        Me.pnlCedula.Name = "pnlCedula"
        Me.pnlCedula.Size = New System.Drawing.Size(750, 519)
        Me.pnlCedula.TabIndex = 185
        Me.pnlCedula.Visible = False
        '
        'groupCofepris
        '
        Me.groupCofepris.Controls.Add(Me.Label60)
        Me.groupCofepris.Controls.Add(Me.rdbAgrupadoSeguimiento)
        Me.groupCofepris.Controls.Add(Me.groupAgrupadoPor)
        Me.groupCofepris.Controls.Add(Me.rdbCofepris)
        Me.groupCofepris.Location = New System.Drawing.Point(9, 82)
        Me.groupCofepris.Name = "groupCofepris"
        Me.groupCofepris.Size = New System.Drawing.Size(680, 110)
        Me.groupCofepris.TabIndex = 187
        Me.groupCofepris.TabStop = False
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.DarkRed
        Me.Label60.Location = New System.Drawing.Point(153, 19)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(320, 13)
        Me.Label60.TabIndex = 190
        Me.Label60.Text = "Este reporte se recomienda imprimirlo en hoja tamaño oficio."
        '
        'rdbAgrupadoSeguimiento
        '
        Me.rdbAgrupadoSeguimiento.AutoSize = True
        Me.rdbAgrupadoSeguimiento.ForeColor = System.Drawing.Color.Black
        Me.rdbAgrupadoSeguimiento.Location = New System.Drawing.Point(14, 40)
        Me.rdbAgrupadoSeguimiento.Name = "rdbAgrupadoSeguimiento"
        Me.rdbAgrupadoSeguimiento.Size = New System.Drawing.Size(110, 21)
        Me.rdbAgrupadoSeguimiento.TabIndex = 186
        Me.rdbAgrupadoSeguimiento.TabStop = True
        Me.rdbAgrupadoSeguimiento.Text = "Agrupado por"
        Me.rdbAgrupadoSeguimiento.UseVisualStyleBackColor = True
        '
        'groupAgrupadoPor
        '
        Me.groupAgrupadoPor.Controls.Add(Me.opcOrdenarCedula)
        Me.groupAgrupadoPor.Controls.Add(Me.opcOrdenarProducto)
        Me.groupAgrupadoPor.ForeColor = System.Drawing.Color.Navy
        Me.groupAgrupadoPor.Location = New System.Drawing.Point(6, 43)
        Me.groupAgrupadoPor.Name = "groupAgrupadoPor"
        Me.groupAgrupadoPor.Size = New System.Drawing.Size(656, 53)
        Me.groupAgrupadoPor.TabIndex = 184
        Me.groupAgrupadoPor.TabStop = False
        '
        'opcOrdenarCedula
        '
        Me.opcOrdenarCedula.AutoSize = True
        Me.opcOrdenarCedula.ForeColor = System.Drawing.Color.Black
        Me.opcOrdenarCedula.Location = New System.Drawing.Point(389, 23)
        Me.opcOrdenarCedula.Name = "opcOrdenarCedula"
        Me.opcOrdenarCedula.Size = New System.Drawing.Size(66, 21)
        Me.opcOrdenarCedula.TabIndex = 1
        Me.opcOrdenarCedula.TabStop = True
        Me.opcOrdenarCedula.Text = "Cédula"
        Me.opcOrdenarCedula.UseVisualStyleBackColor = True
        '
        'opcOrdenarProducto
        '
        Me.opcOrdenarProducto.AutoSize = True
        Me.opcOrdenarProducto.ForeColor = System.Drawing.Color.Black
        Me.opcOrdenarProducto.Location = New System.Drawing.Point(227, 23)
        Me.opcOrdenarProducto.Name = "opcOrdenarProducto"
        Me.opcOrdenarProducto.Size = New System.Drawing.Size(79, 21)
        Me.opcOrdenarProducto.TabIndex = 0
        Me.opcOrdenarProducto.TabStop = True
        Me.opcOrdenarProducto.Text = "Producto"
        Me.opcOrdenarProducto.UseVisualStyleBackColor = True
        '
        'rdbCofepris
        '
        Me.rdbCofepris.AutoSize = True
        Me.rdbCofepris.Location = New System.Drawing.Point(14, 15)
        Me.rdbCofepris.Name = "rdbCofepris"
        Me.rdbCofepris.Size = New System.Drawing.Size(133, 21)
        Me.rdbCofepris.TabIndex = 185
        Me.rdbCofepris.TabStop = True
        Me.rdbCofepris.Text = "Reporte COFEPRIS"
        Me.rdbCofepris.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.dtpCedulaFechaFinal)
        Me.GroupBox2.Controls.Add(Me.dtpCedulaFechaInicial)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(9, 13)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(680, 66)
        Me.GroupBox2.TabIndex = 183
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Rango de Fechas"
        '
        'dtpCedulaFechaFinal
        '
        Me.dtpCedulaFechaFinal.CustomFormat = "dd/MMM/yyyy"
        Me.dtpCedulaFechaFinal.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpCedulaFechaFinal.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpCedulaFechaFinal.Location = New System.Drawing.Point(529, 28)
        Me.dtpCedulaFechaFinal.Name = "dtpCedulaFechaFinal"
        Me.dtpCedulaFechaFinal.Size = New System.Drawing.Size(130, 25)
        Me.dtpCedulaFechaFinal.TabIndex = 1
        '
        'dtpCedulaFechaInicial
        '
        Me.dtpCedulaFechaInicial.CustomFormat = "dd/MMM/yyyy"
        Me.dtpCedulaFechaInicial.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpCedulaFechaInicial.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpCedulaFechaInicial.Location = New System.Drawing.Point(112, 28)
        Me.dtpCedulaFechaInicial.Name = "dtpCedulaFechaInicial"
        Me.dtpCedulaFechaInicial.Size = New System.Drawing.Size(130, 25)
        Me.dtpCedulaFechaInicial.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(446, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(71, 17)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Fecha Final"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(14, 32)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(77, 17)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Fecha Inicial"
        '
        'pnlReporteMensualFacturasElectronicas
        '
        Me.pnlReporteMensualFacturasElectronicas.Controls.Add(Me.lblMes)
        Me.pnlReporteMensualFacturasElectronicas.Controls.Add(Me.txtMes)
        Me.pnlReporteMensualFacturasElectronicas.Controls.Add(Me.txtAnio)
        Me.pnlReporteMensualFacturasElectronicas.Controls.Add(Me.Label9)
        Me.pnlReporteMensualFacturasElectronicas.Controls.Add(Me.Label10)
        Me.pnlReporteMensualFacturasElectronicas.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlReporteMensualFacturasElectronicas.Location = New System.Drawing.Point(136, 93)
        Me.pnlReporteMensualFacturasElectronicas.Name = "pnlReporteMensualFacturasElectronicas"
        Me.pnlReporteMensualFacturasElectronicas.Size = New System.Drawing.Size(750, 519)
        Me.pnlReporteMensualFacturasElectronicas.TabIndex = 181
        Me.pnlReporteMensualFacturasElectronicas.Visible = False
        '
        'lblMes
        '
        Me.lblMes.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMes.Location = New System.Drawing.Point(312, 19)
        Me.lblMes.Name = "lblMes"
        Me.lblMes.Size = New System.Drawing.Size(130, 25)
        Me.lblMes.TabIndex = 183
        Me.lblMes.Text = "Mes"
        Me.lblMes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtMes
        '
        Me.txtMes.EditMask = "99"
        Me.txtMes.EmptyAsNull = True
        Me.txtMes.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMes.Location = New System.Drawing.Point(218, 19)
        Me.txtMes.MaskInfo.ShowLiterals = C1.Win.C1Input.ShowLiteralsEnum.All
        Me.txtMes.MaxLength = 2
        Me.txtMes.Name = "txtMes"
        Me.txtMes.Size = New System.Drawing.Size(80, 25)
        Me.txtMes.TabIndex = 2
        Me.txtMes.Tag = Nothing
        Me.txtMes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtMes.Value = " "
        '
        'txtAnio
        '
        Me.txtAnio.EditMask = "9999"
        Me.txtAnio.EmptyAsNull = True
        Me.txtAnio.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnio.Location = New System.Drawing.Point(58, 19)
        Me.txtAnio.MaskInfo.ShowLiterals = C1.Win.C1Input.ShowLiteralsEnum.All
        Me.txtAnio.MaxLength = 4
        Me.txtAnio.Name = "txtAnio"
        Me.txtAnio.Size = New System.Drawing.Size(80, 25)
        Me.txtAnio.TabIndex = 1
        Me.txtAnio.Tag = Nothing
        Me.txtAnio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtAnio.Value = " "
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(179, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(33, 17)
        Me.Label9.TabIndex = 180
        Me.Label9.Text = "Mes"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(25, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(31, 17)
        Me.Label10.TabIndex = 178
        Me.Label10.Text = "Año"
        '
        'C1TrueDBDropdown1
        '
        Me.C1TrueDBDropdown1.AllowColMove = True
        Me.C1TrueDBDropdown1.AllowColSelect = True
        Me.C1TrueDBDropdown1.AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.IndividualRows
        Me.C1TrueDBDropdown1.AlternatingRows = False
        Me.C1TrueDBDropdown1.CaptionHeight = 17
        Me.C1TrueDBDropdown1.CaptionStyle = CaptionStyle2
        Me.C1TrueDBDropdown1.ColumnCaptionHeight = 17
        Me.C1TrueDBDropdown1.ColumnFooterHeight = 17
        Me.C1TrueDBDropdown1.EvenRowStyle = Style10
        Me.C1TrueDBDropdown1.FetchRowStyles = False
        Me.C1TrueDBDropdown1.FooterStyle = Style11
        Me.C1TrueDBDropdown1.HeadingStyle = Style12
        Me.C1TrueDBDropdown1.HighLightRowStyle = Style13
        Me.C1TrueDBDropdown1.Images.Add(CType(resources.GetObject("C1TrueDBDropdown1.Images"), System.Drawing.Image))
        Me.C1TrueDBDropdown1.Location = New System.Drawing.Point(365, 273)
        Me.C1TrueDBDropdown1.Name = "C1TrueDBDropdown1"
        Me.C1TrueDBDropdown1.OddRowStyle = Style14
        Me.C1TrueDBDropdown1.RecordSelectorStyle = Style15
        Me.C1TrueDBDropdown1.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.C1TrueDBDropdown1.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.[Single]
        Me.C1TrueDBDropdown1.RowHeight = 15
        Me.C1TrueDBDropdown1.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.C1TrueDBDropdown1.ScrollTips = False
        Me.C1TrueDBDropdown1.Size = New System.Drawing.Size(75, 23)
        Me.C1TrueDBDropdown1.Style = Style16
        Me.C1TrueDBDropdown1.TabIndex = 186
        Me.C1TrueDBDropdown1.Text = "C1TrueDBDropdown1"
        Me.C1TrueDBDropdown1.Visible = False
        Me.C1TrueDBDropdown1.PropBag = resources.GetString("C1TrueDBDropdown1.PropBag")
        '
        'pnlListadoFacturas
        '
        Me.pnlListadoFacturas.Controls.Add(Me.Panel5)
        Me.pnlListadoFacturas.Controls.Add(Me.Panel10)
        Me.pnlListadoFacturas.Controls.Add(Me.Label18)
        Me.pnlListadoFacturas.Controls.Add(Me.rdbDetalladoFac)
        Me.pnlListadoFacturas.Controls.Add(Me.rdbConcentradoFac)
        Me.pnlListadoFacturas.Controls.Add(Me.Label19)
        Me.pnlListadoFacturas.Controls.Add(Me.Panel11)
        Me.pnlListadoFacturas.Controls.Add(Me.Panel12)
        Me.pnlListadoFacturas.Controls.Add(Me.Panel13)
        Me.pnlListadoFacturas.Controls.Add(Me.chkCambiarFiltrosFac)
        Me.pnlListadoFacturas.Controls.Add(Me.chkCambiarAgrupacionFac)
        Me.pnlListadoFacturas.Controls.Add(Me.Label25)
        Me.pnlListadoFacturas.Controls.Add(Me.dtpFacFechaFinal)
        Me.pnlListadoFacturas.Controls.Add(Me.Label26)
        Me.pnlListadoFacturas.Controls.Add(Me.dtpFacFechaInicial)
        Me.pnlListadoFacturas.Location = New System.Drawing.Point(134, 82)
        Me.pnlListadoFacturas.Name = "pnlListadoFacturas"
        Me.pnlListadoFacturas.Size = New System.Drawing.Size(539, 410)
        Me.pnlListadoFacturas.TabIndex = 187
        Me.pnlListadoFacturas.Visible = False
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Location = New System.Drawing.Point(170, 110)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(457, 1)
        Me.Panel5.TabIndex = 189
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Location = New System.Drawing.Point(79, 33)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(457, 1)
        Me.Panel10.TabIndex = 187
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(18, 23)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(58, 16)
        Me.Label18.TabIndex = 181
        Me.Label18.Text = "Periodo"
        '
        'rdbDetalladoFac
        '
        Me.rdbDetalladoFac.AutoSize = True
        Me.rdbDetalladoFac.Location = New System.Drawing.Point(148, 316)
        Me.rdbDetalladoFac.Name = "rdbDetalladoFac"
        Me.rdbDetalladoFac.Size = New System.Drawing.Size(80, 20)
        Me.rdbDetalladoFac.TabIndex = 187
        Me.rdbDetalladoFac.TabStop = True
        Me.rdbDetalladoFac.Text = "Detallado"
        Me.rdbDetalladoFac.UseVisualStyleBackColor = True
        '
        'rdbConcentradoFac
        '
        Me.rdbConcentradoFac.AutoSize = True
        Me.rdbConcentradoFac.Location = New System.Drawing.Point(310, 316)
        Me.rdbConcentradoFac.Name = "rdbConcentradoFac"
        Me.rdbConcentradoFac.Size = New System.Drawing.Size(99, 20)
        Me.rdbConcentradoFac.TabIndex = 188
        Me.rdbConcentradoFac.TabStop = True
        Me.rdbConcentradoFac.Text = "Concentrado"
        Me.rdbConcentradoFac.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(19, 295)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(71, 16)
        Me.Label19.TabIndex = 185
        Me.Label19.Text = "Visualizar"
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Location = New System.Drawing.Point(74, 304)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(457, 1)
        Me.Panel11.TabIndex = 186
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.cboFiltroDato3Fac)
        Me.Panel12.Controls.Add(Me.cboFiltroDato1Fac)
        Me.Panel12.Controls.Add(Me.cboFiltroDato2Fac)
        Me.Panel12.Controls.Add(Me.cboFiltro3Fac)
        Me.Panel12.Controls.Add(Me.cboFiltro1Fac)
        Me.Panel12.Controls.Add(Me.cboFiltro2Fac)
        Me.Panel12.Controls.Add(Me.Label20)
        Me.Panel12.Controls.Add(Me.Label21)
        Me.Panel12.Enabled = False
        Me.Panel12.Location = New System.Drawing.Point(14, 207)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(516, 65)
        Me.Panel12.TabIndex = 184
        '
        'cboFiltroDato3Fac
        '
        Me.cboFiltroDato3Fac.FormattingEnabled = True
        Me.cboFiltroDato3Fac.Items.AddRange(New Object() {"Cliente", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Tipo Venta", "Usuario", "Caducidad"})
        Me.cboFiltroDato3Fac.Location = New System.Drawing.Point(351, 32)
        Me.cboFiltroDato3Fac.Name = "cboFiltroDato3Fac"
        Me.cboFiltroDato3Fac.Size = New System.Drawing.Size(160, 24)
        Me.cboFiltroDato3Fac.TabIndex = 7
        '
        'cboFiltroDato1Fac
        '
        Me.cboFiltroDato1Fac.FormattingEnabled = True
        Me.cboFiltroDato1Fac.Items.AddRange(New Object() {"Cliente", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Tipo Venta", "Usuario", "Caducidad"})
        Me.cboFiltroDato1Fac.Location = New System.Drawing.Point(5, 32)
        Me.cboFiltroDato1Fac.Name = "cboFiltroDato1Fac"
        Me.cboFiltroDato1Fac.Size = New System.Drawing.Size(160, 24)
        Me.cboFiltroDato1Fac.TabIndex = 5
        '
        'cboFiltroDato2Fac
        '
        Me.cboFiltroDato2Fac.FormattingEnabled = True
        Me.cboFiltroDato2Fac.Items.AddRange(New Object() {"Cliente", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Tipo Venta", "Usuario", "Caducidad"})
        Me.cboFiltroDato2Fac.Location = New System.Drawing.Point(178, 32)
        Me.cboFiltroDato2Fac.Name = "cboFiltroDato2Fac"
        Me.cboFiltroDato2Fac.Size = New System.Drawing.Size(160, 24)
        Me.cboFiltroDato2Fac.TabIndex = 6
        '
        'cboFiltro3Fac
        '
        Me.cboFiltro3Fac.FormattingEnabled = True
        Me.cboFiltro3Fac.Items.AddRange(New Object() {"Cliente", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Tipo Venta", "Usuario", "Caducidad"})
        Me.cboFiltro3Fac.Location = New System.Drawing.Point(351, 7)
        Me.cboFiltro3Fac.Name = "cboFiltro3Fac"
        Me.cboFiltro3Fac.Size = New System.Drawing.Size(160, 24)
        Me.cboFiltro3Fac.TabIndex = 4
        '
        'cboFiltro1Fac
        '
        Me.cboFiltro1Fac.FormattingEnabled = True
        Me.cboFiltro1Fac.Items.AddRange(New Object() {"Cliente", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Tipo Venta", "Usuario", "Caducidad"})
        Me.cboFiltro1Fac.Location = New System.Drawing.Point(5, 7)
        Me.cboFiltro1Fac.Name = "cboFiltro1Fac"
        Me.cboFiltro1Fac.Size = New System.Drawing.Size(160, 24)
        Me.cboFiltro1Fac.TabIndex = 0
        '
        'cboFiltro2Fac
        '
        Me.cboFiltro2Fac.FormattingEnabled = True
        Me.cboFiltro2Fac.Items.AddRange(New Object() {"Cliente", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Tipo Venta", "Usuario", "Caducidad"})
        Me.cboFiltro2Fac.Location = New System.Drawing.Point(178, 7)
        Me.cboFiltro2Fac.Name = "cboFiltro2Fac"
        Me.cboFiltro2Fac.Size = New System.Drawing.Size(160, 24)
        Me.cboFiltro2Fac.TabIndex = 2
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(164, 22)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(15, 16)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "y"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(337, 22)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(15, 16)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "y"
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.cbpGrupo3Fac)
        Me.Panel13.Controls.Add(Me.cboGrupo1Fac)
        Me.Panel13.Controls.Add(Me.cboGrupo2Fac)
        Me.Panel13.Controls.Add(Me.Label23)
        Me.Panel13.Controls.Add(Me.Label24)
        Me.Panel13.Enabled = False
        Me.Panel13.Location = New System.Drawing.Point(14, 128)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(516, 37)
        Me.Panel13.TabIndex = 182
        '
        'cbpGrupo3Fac
        '
        Me.cbpGrupo3Fac.FormattingEnabled = True
        Me.cbpGrupo3Fac.Items.AddRange(New Object() {"Cliente", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Tipo Venta", "Usuario", "Caducidad"})
        Me.cbpGrupo3Fac.Location = New System.Drawing.Point(351, 7)
        Me.cbpGrupo3Fac.Name = "cbpGrupo3Fac"
        Me.cbpGrupo3Fac.Size = New System.Drawing.Size(160, 24)
        Me.cbpGrupo3Fac.TabIndex = 4
        '
        'cboGrupo1Fac
        '
        Me.cboGrupo1Fac.FormattingEnabled = True
        Me.cboGrupo1Fac.Items.AddRange(New Object() {"Cliente", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Tipo Venta", "Usuario", "Caducidad"})
        Me.cboGrupo1Fac.Location = New System.Drawing.Point(5, 7)
        Me.cboGrupo1Fac.Name = "cboGrupo1Fac"
        Me.cboGrupo1Fac.Size = New System.Drawing.Size(160, 24)
        Me.cboGrupo1Fac.TabIndex = 0
        '
        'cboGrupo2Fac
        '
        Me.cboGrupo2Fac.FormattingEnabled = True
        Me.cboGrupo2Fac.Items.AddRange(New Object() {"Cliente", "Departamento", "Grava IVA", "Producto", "Seguimiento", "Tipo Producto", "Tipo Venta", "Usuario", "Caducidad"})
        Me.cboGrupo2Fac.Location = New System.Drawing.Point(178, 7)
        Me.cboGrupo2Fac.Name = "cboGrupo2Fac"
        Me.cboGrupo2Fac.Size = New System.Drawing.Size(160, 24)
        Me.cboGrupo2Fac.TabIndex = 2
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(164, 10)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(15, 16)
        Me.Label23.TabIndex = 1
        Me.Label23.Text = "y"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(337, 10)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(15, 16)
        Me.Label24.TabIndex = 3
        Me.Label24.Text = "y"
        '
        'chkCambiarFiltrosFac
        '
        Me.chkCambiarFiltrosFac.AutoSize = True
        Me.chkCambiarFiltrosFac.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCambiarFiltrosFac.Location = New System.Drawing.Point(20, 181)
        Me.chkCambiarFiltrosFac.Name = "chkCambiarFiltrosFac"
        Me.chkCambiarFiltrosFac.Size = New System.Drawing.Size(124, 20)
        Me.chkCambiarFiltrosFac.TabIndex = 183
        Me.chkCambiarFiltrosFac.Text = "Cambiar Filtros"
        Me.chkCambiarFiltrosFac.UseVisualStyleBackColor = True
        '
        'chkCambiarAgrupacionFac
        '
        Me.chkCambiarAgrupacionFac.AutoSize = True
        Me.chkCambiarAgrupacionFac.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCambiarAgrupacionFac.Location = New System.Drawing.Point(20, 102)
        Me.chkCambiarAgrupacionFac.Name = "chkCambiarAgrupacionFac"
        Me.chkCambiarAgrupacionFac.Size = New System.Drawing.Size(157, 20)
        Me.chkCambiarAgrupacionFac.TabIndex = 181
        Me.chkCambiarAgrupacionFac.Text = "Cambiar agrupación"
        Me.chkCambiarAgrupacionFac.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(306, 55)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(76, 16)
        Me.Label25.TabIndex = 180
        Me.Label25.Text = "Fecha Final"
        '
        'dtpFacFechaFinal
        '
        Me.dtpFacFechaFinal.CustomFormat = "dd/MMM/yyyy"
        Me.dtpFacFechaFinal.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFacFechaFinal.Location = New System.Drawing.Point(383, 50)
        Me.dtpFacFechaFinal.Name = "dtpFacFechaFinal"
        Me.dtpFacFechaFinal.Size = New System.Drawing.Size(121, 22)
        Me.dtpFacFechaFinal.TabIndex = 179
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(36, 55)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(81, 16)
        Me.Label26.TabIndex = 178
        Me.Label26.Text = "Fecha Inicial"
        '
        'dtpFacFechaInicial
        '
        Me.dtpFacFechaInicial.CustomFormat = "dd/MMM/yyyy"
        Me.dtpFacFechaInicial.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFacFechaInicial.Location = New System.Drawing.Point(119, 52)
        Me.dtpFacFechaInicial.Name = "dtpFacFechaInicial"
        Me.dtpFacFechaInicial.Size = New System.Drawing.Size(121, 22)
        Me.dtpFacFechaInicial.TabIndex = 177
        '
        'dtpListadoFacturasInicio
        '
        Me.dtpListadoFacturasInicio.CustomFormat = "dd/MMM/yyyy"
        Me.dtpListadoFacturasInicio.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpListadoFacturasInicio.Location = New System.Drawing.Point(119, 53)
        Me.dtpListadoFacturasInicio.Name = "dtpListadoFacturasInicio"
        Me.dtpListadoFacturasInicio.Size = New System.Drawing.Size(121, 25)
        Me.dtpListadoFacturasInicio.TabIndex = 3
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(36, 56)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(77, 17)
        Me.Label48.TabIndex = 2
        Me.Label48.Text = "Fecha Inicial"
        '
        'dtpListadoFacturasFinal
        '
        Me.dtpListadoFacturasFinal.CustomFormat = "dd/MMM/yyyy"
        Me.dtpListadoFacturasFinal.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpListadoFacturasFinal.Location = New System.Drawing.Point(529, 53)
        Me.dtpListadoFacturasFinal.Name = "dtpListadoFacturasFinal"
        Me.dtpListadoFacturasFinal.Size = New System.Drawing.Size(121, 25)
        Me.dtpListadoFacturasFinal.TabIndex = 5
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(446, 56)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(71, 17)
        Me.Label47.TabIndex = 4
        Me.Label47.Text = "Fecha Final"
        '
        'Panel25
        '
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel25.Location = New System.Drawing.Point(74, 33)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(600, 1)
        Me.Panel25.TabIndex = 1
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(19, 23)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(56, 17)
        Me.Label46.TabIndex = 0
        Me.Label46.Text = "Periodo"
        '
        'rbFacturasCanceladas
        '
        Me.rbFacturasCanceladas.AutoSize = True
        Me.rbFacturasCanceladas.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbFacturasCanceladas.Location = New System.Drawing.Point(536, 19)
        Me.rbFacturasCanceladas.Name = "rbFacturasCanceladas"
        Me.rbFacturasCanceladas.Size = New System.Drawing.Size(92, 21)
        Me.rbFacturasCanceladas.TabIndex = 15
        Me.rbFacturasCanceladas.Text = "Canceladas"
        Me.rbFacturasCanceladas.UseVisualStyleBackColor = True
        '
        'rbFacturasVigentes
        '
        Me.rbFacturasVigentes.AutoSize = True
        Me.rbFacturasVigentes.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbFacturasVigentes.Location = New System.Drawing.Point(277, 19)
        Me.rbFacturasVigentes.Name = "rbFacturasVigentes"
        Me.rbFacturasVigentes.Size = New System.Drawing.Size(76, 21)
        Me.rbFacturasVigentes.TabIndex = 14
        Me.rbFacturasVigentes.Text = "Vigentes"
        Me.rbFacturasVigentes.UseVisualStyleBackColor = True
        '
        'pnlReporteListadoFacturas
        '
        Me.pnlReporteListadoFacturas.Controls.Add(Me.GroupBox4)
        Me.pnlReporteListadoFacturas.Controls.Add(Me.Label46)
        Me.pnlReporteListadoFacturas.Controls.Add(Me.Panel25)
        Me.pnlReporteListadoFacturas.Controls.Add(Me.Label47)
        Me.pnlReporteListadoFacturas.Controls.Add(Me.dtpListadoFacturasFinal)
        Me.pnlReporteListadoFacturas.Controls.Add(Me.Label48)
        Me.pnlReporteListadoFacturas.Controls.Add(Me.dtpListadoFacturasInicio)
        Me.pnlReporteListadoFacturas.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlReporteListadoFacturas.Location = New System.Drawing.Point(66, 65)
        Me.pnlReporteListadoFacturas.Name = "pnlReporteListadoFacturas"
        Me.pnlReporteListadoFacturas.Size = New System.Drawing.Size(750, 519)
        Me.pnlReporteListadoFacturas.TabIndex = 188
        Me.pnlReporteListadoFacturas.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rbFacturasTodas)
        Me.GroupBox4.Controls.Add(Me.rbFacturasCanceladas)
        Me.GroupBox4.Controls.Add(Me.rbFacturasVigentes)
        Me.GroupBox4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(40, 92)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(634, 47)
        Me.GroupBox4.TabIndex = 17
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Seleccione una opción"
        '
        'rbFacturasTodas
        '
        Me.rbFacturasTodas.AutoSize = True
        Me.rbFacturasTodas.Checked = True
        Me.rbFacturasTodas.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbFacturasTodas.Location = New System.Drawing.Point(11, 19)
        Me.rbFacturasTodas.Name = "rbFacturasTodas"
        Me.rbFacturasTodas.Size = New System.Drawing.Size(61, 21)
        Me.rbFacturasTodas.TabIndex = 16
        Me.rbFacturasTodas.TabStop = True
        Me.rbFacturasTodas.Text = "Todas"
        Me.rbFacturasTodas.UseVisualStyleBackColor = True
        '
        'pnlProductosMasVendidos
        '
        Me.pnlProductosMasVendidos.Controls.Add(Me.dtpMasVendidosFechaFinal)
        Me.pnlProductosMasVendidos.Controls.Add(Me.dtpMasVendidosFechaInicial)
        Me.pnlProductosMasVendidos.Controls.Add(Me.Label42)
        Me.pnlProductosMasVendidos.Controls.Add(Me.GroupBox5)
        Me.pnlProductosMasVendidos.Controls.Add(Me.Label41)
        Me.pnlProductosMasVendidos.Controls.Add(Me.Panel21)
        Me.pnlProductosMasVendidos.Controls.Add(Me.Label43)
        Me.pnlProductosMasVendidos.Location = New System.Drawing.Point(74, 73)
        Me.pnlProductosMasVendidos.Name = "pnlProductosMasVendidos"
        Me.pnlProductosMasVendidos.Size = New System.Drawing.Size(750, 519)
        Me.pnlProductosMasVendidos.TabIndex = 189
        Me.pnlProductosMasVendidos.Visible = False
        '
        'dtpMasVendidosFechaFinal
        '
        Me.dtpMasVendidosFechaFinal.CustomFormat = "dd/MMM/yyyy"
        Me.dtpMasVendidosFechaFinal.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpMasVendidosFechaFinal.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpMasVendidosFechaFinal.Location = New System.Drawing.Point(529, 53)
        Me.dtpMasVendidosFechaFinal.Name = "dtpMasVendidosFechaFinal"
        Me.dtpMasVendidosFechaFinal.Size = New System.Drawing.Size(121, 25)
        Me.dtpMasVendidosFechaFinal.TabIndex = 20
        '
        'dtpMasVendidosFechaInicial
        '
        Me.dtpMasVendidosFechaInicial.CustomFormat = "dd/MMM/yyyy"
        Me.dtpMasVendidosFechaInicial.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpMasVendidosFechaInicial.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpMasVendidosFechaInicial.Location = New System.Drawing.Point(119, 53)
        Me.dtpMasVendidosFechaInicial.Name = "dtpMasVendidosFechaInicial"
        Me.dtpMasVendidosFechaInicial.Size = New System.Drawing.Size(121, 25)
        Me.dtpMasVendidosFechaInicial.TabIndex = 19
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(446, 56)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(71, 17)
        Me.Label42.TabIndex = 18
        Me.Label42.Text = "Fecha Final"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.rbProductos10)
        Me.GroupBox5.Controls.Add(Me.rbProductos50)
        Me.GroupBox5.Controls.Add(Me.rbProductos20)
        Me.GroupBox5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(40, 92)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(634, 47)
        Me.GroupBox5.TabIndex = 17
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Seleccione el número de productos a mostrar"
        '
        'rbProductos10
        '
        Me.rbProductos10.AutoSize = True
        Me.rbProductos10.Checked = True
        Me.rbProductos10.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbProductos10.Location = New System.Drawing.Point(15, 22)
        Me.rbProductos10.Name = "rbProductos10"
        Me.rbProductos10.Size = New System.Drawing.Size(40, 21)
        Me.rbProductos10.TabIndex = 16
        Me.rbProductos10.TabStop = True
        Me.rbProductos10.Text = "10"
        Me.rbProductos10.UseVisualStyleBackColor = True
        '
        'rbProductos50
        '
        Me.rbProductos50.AutoSize = True
        Me.rbProductos50.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbProductos50.Location = New System.Drawing.Point(588, 22)
        Me.rbProductos50.Name = "rbProductos50"
        Me.rbProductos50.Size = New System.Drawing.Size(40, 21)
        Me.rbProductos50.TabIndex = 15
        Me.rbProductos50.Text = "50"
        Me.rbProductos50.UseVisualStyleBackColor = True
        '
        'rbProductos20
        '
        Me.rbProductos20.AutoSize = True
        Me.rbProductos20.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbProductos20.Location = New System.Drawing.Point(288, 22)
        Me.rbProductos20.Name = "rbProductos20"
        Me.rbProductos20.Size = New System.Drawing.Size(40, 21)
        Me.rbProductos20.TabIndex = 14
        Me.rbProductos20.Text = "20"
        Me.rbProductos20.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(19, 23)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(56, 17)
        Me.Label41.TabIndex = 0
        Me.Label41.Text = "Periodo"
        '
        'Panel21
        '
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.Location = New System.Drawing.Point(74, 32)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(600, 1)
        Me.Panel21.TabIndex = 1
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(36, 53)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(77, 17)
        Me.Label43.TabIndex = 2
        Me.Label43.Text = "Fecha Inicial"
        '
        'pnlServiciosElectronicos
        '
        Me.pnlServiciosElectronicos.Controls.Add(Me.Panel17)
        Me.pnlServiciosElectronicos.Controls.Add(Me.gbArchivoConciliacion)
        Me.pnlServiciosElectronicos.Controls.Add(Me.Label45)
        Me.pnlServiciosElectronicos.Controls.Add(Me.cboProveedoresTAE)
        Me.pnlServiciosElectronicos.Controls.Add(Me.rbSEAmbos)
        Me.pnlServiciosElectronicos.Controls.Add(Me.Label55)
        Me.pnlServiciosElectronicos.Controls.Add(Me.rbSETAE)
        Me.pnlServiciosElectronicos.Controls.Add(Me.rbSEPagoEmpresas)
        Me.pnlServiciosElectronicos.Controls.Add(Me.Label44)
        Me.pnlServiciosElectronicos.Controls.Add(Me.Panel22)
        Me.pnlServiciosElectronicos.Controls.Add(Me.Label52)
        Me.pnlServiciosElectronicos.Controls.Add(Me.Panel26)
        Me.pnlServiciosElectronicos.Controls.Add(Me.Label53)
        Me.pnlServiciosElectronicos.Controls.Add(Me.dtpSEFinal)
        Me.pnlServiciosElectronicos.Controls.Add(Me.Label54)
        Me.pnlServiciosElectronicos.Controls.Add(Me.dtpSEInicial)
        Me.pnlServiciosElectronicos.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlServiciosElectronicos.Location = New System.Drawing.Point(82, 81)
        Me.pnlServiciosElectronicos.Name = "pnlServiciosElectronicos"
        Me.pnlServiciosElectronicos.Size = New System.Drawing.Size(720, 519)
        Me.pnlServiciosElectronicos.TabIndex = 190
        Me.pnlServiciosElectronicos.Visible = False
        '
        'Panel17
        '
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Location = New System.Drawing.Point(17, 252)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(653, 1)
        Me.Panel17.TabIndex = 2
        '
        'gbArchivoConciliacion
        '
        Me.gbArchivoConciliacion.Controls.Add(Me.Label64)
        Me.gbArchivoConciliacion.Controls.Add(Me.Label63)
        Me.gbArchivoConciliacion.Controls.Add(Me.Label62)
        Me.gbArchivoConciliacion.Controls.Add(Me.Label61)
        Me.gbArchivoConciliacion.Controls.Add(Me.btnServyTAEConciliacion)
        Me.gbArchivoConciliacion.Controls.Add(Me.btn3VDigitalConciliacion)
        Me.gbArchivoConciliacion.Controls.Add(Me.Label50)
        Me.gbArchivoConciliacion.Controls.Add(Me.btnConciliacionDatalogic)
        Me.gbArchivoConciliacion.Controls.Add(Me.Label51)
        Me.gbArchivoConciliacion.Controls.Add(Me.dtpDLConciliacion)
        Me.gbArchivoConciliacion.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbArchivoConciliacion.Location = New System.Drawing.Point(11, 263)
        Me.gbArchivoConciliacion.Name = "gbArchivoConciliacion"
        Me.gbArchivoConciliacion.Size = New System.Drawing.Size(668, 197)
        Me.gbArchivoConciliacion.TabIndex = 28
        Me.gbArchivoConciliacion.TabStop = False
        Me.gbArchivoConciliacion.Text = "Archivos de Conciliación"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.DarkRed
        Me.Label64.Location = New System.Drawing.Point(6, 82)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(443, 13)
        Me.Label64.TabIndex = 171
        Me.Label64.Text = "Haga clic en el botón correspondiente al proveedor del cual desea generar el arch" & _
            "ivo"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.DarkRed
        Me.Label63.Location = New System.Drawing.Point(249, 107)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(65, 13)
        Me.Label63.TabIndex = 170
        Me.Label63.Text = "GERCO CEL"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.DarkRed
        Me.Label62.Location = New System.Drawing.Point(125, 107)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(55, 13)
        Me.Label62.TabIndex = 169
        Me.Label62.Text = "SERVYTAE"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.DarkRed
        Me.Label61.Location = New System.Drawing.Point(6, 107)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(85, 13)
        Me.Label61.TabIndex = 168
        Me.Label61.Text = "AKINET/DIESTEL"
        '
        'btnServyTAEConciliacion
        '
        Me.btnServyTAEConciliacion.BackColor = System.Drawing.Color.White
        Me.btnServyTAEConciliacion.BackgroundImage = My.Resources.Resources.Logo_Servytae
        Me.btnServyTAEConciliacion.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnServyTAEConciliacion.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnServyTAEConciliacion.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnServyTAEConciliacion.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnServyTAEConciliacion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnServyTAEConciliacion.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnServyTAEConciliacion.ForeColor = System.Drawing.Color.Black
        Me.btnServyTAEConciliacion.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnServyTAEConciliacion.Location = New System.Drawing.Point(128, 125)
        Me.btnServyTAEConciliacion.Name = "btnServyTAEConciliacion"
        Me.btnServyTAEConciliacion.Size = New System.Drawing.Size(80, 42)
        Me.btnServyTAEConciliacion.TabIndex = 167
        Me.btnServyTAEConciliacion.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnServyTAEConciliacion.UseVisualStyleBackColor = False
        '
        'btn3VDigitalConciliacion
        '
        Me.btn3VDigitalConciliacion.BackColor = System.Drawing.Color.White
        Me.btn3VDigitalConciliacion.BackgroundImage = My.Resources.Resources.LOGO_GERCO_CEL
        Me.btn3VDigitalConciliacion.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btn3VDigitalConciliacion.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btn3VDigitalConciliacion.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btn3VDigitalConciliacion.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btn3VDigitalConciliacion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn3VDigitalConciliacion.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3VDigitalConciliacion.ForeColor = System.Drawing.Color.Black
        Me.btn3VDigitalConciliacion.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn3VDigitalConciliacion.Location = New System.Drawing.Point(252, 125)
        Me.btn3VDigitalConciliacion.Name = "btn3VDigitalConciliacion"
        Me.btn3VDigitalConciliacion.Size = New System.Drawing.Size(80, 42)
        Me.btn3VDigitalConciliacion.TabIndex = 166
        Me.btn3VDigitalConciliacion.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn3VDigitalConciliacion.UseVisualStyleBackColor = False
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(7, 49)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(172, 17)
        Me.Label50.TabIndex = 26
        Me.Label50.Text = "Seleccione fecha del archivo"
        '
        'btnConciliacionDatalogic
        '
        Me.btnConciliacionDatalogic.BackColor = System.Drawing.Color.White
        Me.btnConciliacionDatalogic.BackgroundImage = My.Resources.Resources.akinet
        Me.btnConciliacionDatalogic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnConciliacionDatalogic.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnConciliacionDatalogic.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnConciliacionDatalogic.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnConciliacionDatalogic.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConciliacionDatalogic.Location = New System.Drawing.Point(9, 125)
        Me.btnConciliacionDatalogic.Name = "btnConciliacionDatalogic"
        Me.btnConciliacionDatalogic.Size = New System.Drawing.Size(80, 42)
        Me.btnConciliacionDatalogic.TabIndex = 22
        Me.btnConciliacionDatalogic.UseVisualStyleBackColor = False
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.DarkRed
        Me.Label51.Location = New System.Drawing.Point(6, 25)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(358, 13)
        Me.Label51.TabIndex = 27
        Me.Label51.Text = "Seleccione la fecha para la que desea crear el archivo de conciliación"
        '
        'dtpDLConciliacion
        '
        Me.dtpDLConciliacion.CustomFormat = "dd/MMM/yyyy"
        Me.dtpDLConciliacion.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDLConciliacion.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDLConciliacion.Location = New System.Drawing.Point(181, 46)
        Me.dtpDLConciliacion.Name = "dtpDLConciliacion"
        Me.dtpDLConciliacion.Size = New System.Drawing.Size(121, 25)
        Me.dtpDLConciliacion.TabIndex = 25
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(18, 102)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(149, 17)
        Me.Label45.TabIndex = 21
        Me.Label45.Text = "Proveedor de Servicios"
        '
        'cboProveedoresTAE
        '
        Me.cboProveedoresTAE.FormattingEnabled = True
        Me.cboProveedoresTAE.Items.AddRange(New Object() {"Pagatodo", "LDI", "Akinet", "Gerco Cel", "ServyTAE"})
        Me.cboProveedoresTAE.Location = New System.Drawing.Point(191, 133)
        Me.cboProveedoresTAE.Name = "cboProveedoresTAE"
        Me.cboProveedoresTAE.Size = New System.Drawing.Size(461, 25)
        Me.cboProveedoresTAE.TabIndex = 20
        Me.cboProveedoresTAE.Text = "Todos"
        '
        'rbSEAmbos
        '
        Me.rbSEAmbos.AutoSize = True
        Me.rbSEAmbos.Location = New System.Drawing.Point(590, 213)
        Me.rbSEAmbos.Name = "rbSEAmbos"
        Me.rbSEAmbos.Size = New System.Drawing.Size(67, 21)
        Me.rbSEAmbos.TabIndex = 19
        Me.rbSEAmbos.TabStop = True
        Me.rbSEAmbos.Text = "Ambos"
        Me.rbSEAmbos.UseVisualStyleBackColor = True
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(36, 136)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(153, 17)
        Me.Label55.TabIndex = 18
        Me.Label55.Text = "Seleccione un proveedor"
        '
        'rbSETAE
        '
        Me.rbSETAE.AutoSize = True
        Me.rbSETAE.Location = New System.Drawing.Point(36, 213)
        Me.rbSETAE.Name = "rbSETAE"
        Me.rbSETAE.Size = New System.Drawing.Size(47, 21)
        Me.rbSETAE.TabIndex = 14
        Me.rbSETAE.TabStop = True
        Me.rbSETAE.Text = "TAE"
        Me.rbSETAE.UseVisualStyleBackColor = True
        '
        'rbSEPagoEmpresas
        '
        Me.rbSEPagoEmpresas.AutoSize = True
        Me.rbSEPagoEmpresas.Location = New System.Drawing.Point(308, 213)
        Me.rbSEPagoEmpresas.Name = "rbSEPagoEmpresas"
        Me.rbSEPagoEmpresas.Size = New System.Drawing.Size(128, 21)
        Me.rbSEPagoEmpresas.TabIndex = 15
        Me.rbSEPagoEmpresas.TabStop = True
        Me.rbSEPagoEmpresas.Text = "Pago a Empresas"
        Me.rbSEPagoEmpresas.UseVisualStyleBackColor = True
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(18, 192)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(107, 17)
        Me.Label44.TabIndex = 12
        Me.Label44.Text = "Tipo de servicio"
        '
        'Panel22
        '
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel22.Location = New System.Drawing.Point(74, 201)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(595, 1)
        Me.Panel22.TabIndex = 13
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(18, 23)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(56, 17)
        Me.Label52.TabIndex = 0
        Me.Label52.Text = "Periodo"
        '
        'Panel26
        '
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel26.Location = New System.Drawing.Point(73, 33)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(600, 1)
        Me.Panel26.TabIndex = 1
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(446, 56)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(71, 17)
        Me.Label53.TabIndex = 4
        Me.Label53.Text = "Fecha Final"
        '
        'dtpSEFinal
        '
        Me.dtpSEFinal.CustomFormat = "dd/MMM/yyyy"
        Me.dtpSEFinal.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSEFinal.Location = New System.Drawing.Point(529, 53)
        Me.dtpSEFinal.Name = "dtpSEFinal"
        Me.dtpSEFinal.Size = New System.Drawing.Size(121, 25)
        Me.dtpSEFinal.TabIndex = 5
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(36, 55)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(77, 17)
        Me.Label54.TabIndex = 2
        Me.Label54.Text = "Fecha Inicial"
        '
        'dtpSEInicial
        '
        Me.dtpSEInicial.CustomFormat = "dd/MMM/yyyy"
        Me.dtpSEInicial.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSEInicial.Location = New System.Drawing.Point(119, 52)
        Me.dtpSEInicial.Name = "dtpSEInicial"
        Me.dtpSEInicial.Size = New System.Drawing.Size(121, 25)
        Me.dtpSEInicial.TabIndex = 3
        '
        'pnlRitmoDeVentas
        '
        Me.pnlRitmoDeVentas.Controls.Add(Me.Label59)
        Me.pnlRitmoDeVentas.Controls.Add(Me.cboRVAnio)
        Me.pnlRitmoDeVentas.Controls.Add(Me.cboRVMes)
        Me.pnlRitmoDeVentas.Controls.Add(Me.Label49)
        Me.pnlRitmoDeVentas.Controls.Add(Me.Label56)
        Me.pnlRitmoDeVentas.Controls.Add(Me.GroupBox6)
        Me.pnlRitmoDeVentas.Controls.Add(Me.Label57)
        Me.pnlRitmoDeVentas.Controls.Add(Me.Label58)
        Me.pnlRitmoDeVentas.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlRitmoDeVentas.Location = New System.Drawing.Point(65, 28)
        Me.pnlRitmoDeVentas.Name = "pnlRitmoDeVentas"
        Me.pnlRitmoDeVentas.Size = New System.Drawing.Size(750, 519)
        Me.pnlRitmoDeVentas.TabIndex = 191
        Me.pnlRitmoDeVentas.Visible = False
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.DarkRed
        Me.Label59.Location = New System.Drawing.Point(31, 123)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(330, 13)
        Me.Label59.TabIndex = 189
        Me.Label59.Text = "Seleccione el año y mes sobre el cuál  desea generar el reporte."
        '
        'cboRVAnio
        '
        Me.cboRVAnio.FormattingEnabled = True
        Me.cboRVAnio.Location = New System.Drawing.Point(83, 61)
        Me.cboRVAnio.Name = "cboRVAnio"
        Me.cboRVAnio.Size = New System.Drawing.Size(103, 25)
        Me.cboRVAnio.TabIndex = 0
        '
        'cboRVMes
        '
        Me.cboRVMes.FormattingEnabled = True
        Me.cboRVMes.Items.AddRange(New Object() {"Enero", "Febrero", "Marzo", "Abril", "Mayo", "Junio", "Julio", "Agosto", "Septiembre", "Octubre", "Noviembre", "Diciembre"})
        Me.cboRVMes.Location = New System.Drawing.Point(359, 62)
        Me.cboRVMes.Name = "cboRVMes"
        Me.cboRVMes.Size = New System.Drawing.Size(182, 25)
        Me.cboRVMes.TabIndex = 0
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(72, 19)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(792, 16)
        Me.Label49.TabIndex = 188
        Me.Label49.Text = "__________________________________________________________________________________________________"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(18, 23)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(56, 17)
        Me.Label56.TabIndex = 187
        Me.Label56.Text = "Periodo"
        '
        'GroupBox6
        '
        Me.GroupBox6.Location = New System.Drawing.Point(28, 349)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(677, 141)
        Me.GroupBox6.TabIndex = 186
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Visible = False
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(310, 64)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(33, 17)
        Me.Label57.TabIndex = 184
        Me.Label57.Text = "Mes"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(36, 64)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(31, 17)
        Me.Label58.TabIndex = 182
        Me.Label58.Text = "Año"
        '
        'cajFrmRptVentas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.CerrarPantallaEsc = False
        Me.ClientSize = New System.Drawing.Size(880, 575)
        Me.Controls.Add(Me.barraBotones)
        Me.Controls.Add(Me.lblEncabezadoConfiguracion)
        Me.Controls.Add(Me.btnImprimir)
        Me.Controls.Add(Me.pnlVentasUtilidad)
        Me.Controls.Add(Me.pnlServiciosElectronicos)
        Me.Controls.Add(Me.pnlCedula)
        Me.Controls.Add(Me.pnlRitmoDeVentas)
        Me.Controls.Add(Me.pnlListadoVentas)
        Me.Controls.Add(Me.pnlProductosMasVendidos)
        Me.Controls.Add(Me.pnlReporteListadoFacturas)
        Me.Controls.Add(Me.pnlListadoFacturas)
        Me.Controls.Add(Me.pnlVentasProgramasBeneficios)
        Me.Controls.Add(Me.pnlReporteMensualFacturasElectronicas)
        Me.Controls.Add(Me.pnlListadoDevoluciones)
        Me.Controls.Add(Me.Panel14)
        Me.Controls.Add(Me.C1TrueDBDropdown1)
        Me.Controls.Add(Me.picBotonSeleccionado)
        Me.Name = "cajFrmRptVentas"
        Me.Text = "Reporte de Ventas"
        Me.Controls.SetChildIndex(Me.picBotonSeleccionado, 0)
        Me.Controls.SetChildIndex(Me.C1TrueDBDropdown1, 0)
        Me.Controls.SetChildIndex(Me.Panel14, 0)
        Me.Controls.SetChildIndex(Me.txtConsulta, 0)
        Me.Controls.SetChildIndex(Me.grdConsultaRapida, 0)
        Me.Controls.SetChildIndex(Me.pnlListadoDevoluciones, 0)
        Me.Controls.SetChildIndex(Me.pnlReporteMensualFacturasElectronicas, 0)
        Me.Controls.SetChildIndex(Me.pnlVentasProgramasBeneficios, 0)
        Me.Controls.SetChildIndex(Me.pnlListadoFacturas, 0)
        Me.Controls.SetChildIndex(Me.pnlReporteListadoFacturas, 0)
        Me.Controls.SetChildIndex(Me.pnlProductosMasVendidos, 0)
        Me.Controls.SetChildIndex(Me.pnlListadoVentas, 0)
        Me.Controls.SetChildIndex(Me.pnlRitmoDeVentas, 0)
        Me.Controls.SetChildIndex(Me.pnlCedula, 0)
        Me.Controls.SetChildIndex(Me.pnlServiciosElectronicos, 0)
        Me.Controls.SetChildIndex(Me.pnlVentasUtilidad, 0)
        Me.Controls.SetChildIndex(Me.btnImprimir, 0)
        Me.Controls.SetChildIndex(Me.lblEncabezadoConfiguracion, 0)
        Me.Controls.SetChildIndex(Me.barraBotones, 0)
        Me.Controls.SetChildIndex(Me.lblEncabezadoForma, 0)
        Me.Controls.SetChildIndex(Me.btnCerrar, 0)
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barraBotones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlListadoVentas.ResumeLayout(False)
        Me.pnlListadoVentas.PerformLayout()
        Me.pnlAgrupacion.ResumeLayout(False)
        Me.pnlAgrupacion.PerformLayout()
        Me.pnlFiltros.ResumeLayout(False)
        Me.pnlFiltros.PerformLayout()
        Me.pnlVentasUtilidad.ResumeLayout(False)
        Me.pnlVentasUtilidad.PerformLayout()
        Me.groupReporteGastos.ResumeLayout(False)
        Me.groupReporteGastos.PerformLayout()
        CType(Me.txtAnoConfiguracionGastos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupReporteVentasUtilidad.ResumeLayout(False)
        Me.groupReporteVentasUtilidad.PerformLayout()
        Me.gpbProductosMasyMenosVentas.ResumeLayout(False)
        Me.gpbProductosMasyMenosVentas.PerformLayout()
        Me.Panel23.ResumeLayout(False)
        Me.Panel24.ResumeLayout(False)
        Me.gpbCantidadDeProductos.ResumeLayout(False)
        Me.gpbCantidadDeProductos.PerformLayout()
        Me.pnlVentasProgramasBeneficios.ResumeLayout(False)
        Me.pnlVentasProgramasBeneficios.PerformLayout()
        CType(Me.cboFiltro2PB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFiltrosPB.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.pnlAgrupacionPB.ResumeLayout(False)
        Me.pnlAgrupacionPB.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.pnlListadoDevoluciones.ResumeLayout(False)
        Me.pnlListadoDevoluciones.PerformLayout()
        Me.pnlFiltroDev.ResumeLayout(False)
        Me.pnlFiltroDev.PerformLayout()
        Me.pnlAgrupacionDev.ResumeLayout(False)
        Me.pnlAgrupacionDev.PerformLayout()
        Me.pnlCedula.ResumeLayout(False)
        Me.groupCofepris.ResumeLayout(False)
        Me.groupCofepris.PerformLayout()
        Me.groupAgrupadoPor.ResumeLayout(False)
        Me.groupAgrupadoPor.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.pnlReporteMensualFacturasElectronicas.ResumeLayout(False)
        Me.pnlReporteMensualFacturasElectronicas.PerformLayout()
        CType(Me.txtMes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAnio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1TrueDBDropdown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlListadoFacturas.ResumeLayout(False)
        Me.pnlListadoFacturas.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.pnlReporteListadoFacturas.ResumeLayout(False)
        Me.pnlReporteListadoFacturas.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.pnlProductosMasVendidos.ResumeLayout(False)
        Me.pnlProductosMasVendidos.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.pnlServiciosElectronicos.ResumeLayout(False)
        Me.pnlServiciosElectronicos.PerformLayout()
        Me.gbArchivoConciliacion.ResumeLayout(False)
        Me.gbArchivoConciliacion.PerformLayout()
        Me.pnlRitmoDeVentas.ResumeLayout(False)
        Me.pnlRitmoDeVentas.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
