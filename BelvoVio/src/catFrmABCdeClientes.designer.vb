Partial Class catFrmABCdeClientes
    Inherits BelvoVio.cnfFrmBaseCatalogos

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Buscar", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Guardar", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo3 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Nuevo", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo4 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Modificar", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo5 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Imprimir", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo6 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Abonar", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo7 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Estado de Cuenta", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo8 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Detalle de Abonos", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo9 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Aplicar Saldo a Favor", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo10 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Cancelar Pago", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(catFrmABCdeClientes))
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Me.btnAbonar = New System.Windows.Forms.Button
        Me.txtDireccion = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.chkActivo = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.lblTelefono = New System.Windows.Forms.Label
        Me.txtTelefono = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnEstadoCuenta = New System.Windows.Forms.Button
        Me.ttmClientes = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.btnDetalleAbonos = New System.Windows.Forms.Button
        Me.btnAplicarSaldoAFavor = New System.Windows.Forms.Button
        Me.btnCancelarPago = New System.Windows.Forms.Button
        Me.pnlEstadoCuenta = New System.Windows.Forms.Panel
        Me.grdDetalleEstadoCuenta = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.grdEstadoCuenta = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.pnlCapturaAbonos = New System.Windows.Forms.Panel
        Me.txtImporteAbonar = New C1.Win.C1Input.C1TextBox
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.btnObservacionesCancelar = New Janus.Windows.EditControls.UIButton
        Me.btnObservacionesAceptar = New Janus.Windows.EditControls.UIButton
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.pnlCabeceroCliente = New System.Windows.Forms.Panel
        Me.pnlDetalleAbonos = New System.Windows.Forms.Panel
        Me.grdDetalleAbonos = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.lblSaldoAFavor = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.lblSaldo = New Infragistics.Win.Misc.UltraLabel
        Me.lblDisponible = New Infragistics.Win.Misc.UltraLabel
        Me.lblLimiteCredito = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel20 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel
        Me.lblNombreCliente = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel17 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel18 = New Infragistics.Win.Misc.UltraLabel
        Me.grpTipoPrecio = New System.Windows.Forms.GroupBox
        Me.rdbPrecioPublico = New Janus.Windows.EditControls.UIRadioButton
        Me.rdbPrecioDos = New Janus.Windows.EditControls.UIRadioButton
        Me.rdbPrecioUno = New Janus.Windows.EditControls.UIRadioButton
        Me.lblDireccion = New System.Windows.Forms.Label
        Me.lblNombCliente = New System.Windows.Forms.Label
        Me.txtNombreCliente = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtCorreoElectronico = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtLimiteCredito = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.grdListadoClientes = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtRFC = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtColonia = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtCodigoPostal = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtCiudad = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtMunicipioDelegacion = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtEstado = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.grpDireccion = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.cboMetodoPagoFactura = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.pnlListadoCatalogo.SuspendLayout()
        Me.pnlDetalleCatalogo.SuspendLayout()
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDireccion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelefono, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlEstadoCuenta.SuspendLayout()
        CType(Me.grdDetalleEstadoCuenta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdEstadoCuenta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCapturaAbonos.SuspendLayout()
        CType(Me.txtImporteAbonar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCabeceroCliente.SuspendLayout()
        Me.pnlDetalleAbonos.SuspendLayout()
        CType(Me.grdDetalleAbonos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpTipoPrecio.SuspendLayout()
        CType(Me.txtNombreCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCorreoElectronico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLimiteCredito, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdListadoClientes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRFC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtColonia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoPostal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCiudad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMunicipioDelegacion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEstado, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDireccion.SuspendLayout()
        CType(Me.cboMetodoPagoFactura, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlListadoCatalogo
        '
        Me.pnlListadoCatalogo.Controls.Add(Me.grdListadoClientes)
        Me.pnlListadoCatalogo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlListadoCatalogo.Location = New System.Drawing.Point(12, 49)
        Me.pnlListadoCatalogo.Size = New System.Drawing.Size(870, 565)
        '
        'pnlDetalleCatalogo
        '
        Me.pnlDetalleCatalogo.Controls.Add(Me.Label13)
        Me.pnlDetalleCatalogo.Controls.Add(Me.Label12)
        Me.pnlDetalleCatalogo.Controls.Add(Me.cboMetodoPagoFactura)
        Me.pnlDetalleCatalogo.Controls.Add(Me.Label11)
        Me.pnlDetalleCatalogo.Controls.Add(Me.Label10)
        Me.pnlDetalleCatalogo.Controls.Add(Me.Label9)
        Me.pnlDetalleCatalogo.Controls.Add(Me.grpDireccion)
        Me.pnlDetalleCatalogo.Controls.Add(Me.Label3)
        Me.pnlDetalleCatalogo.Controls.Add(Me.txtRFC)
        Me.pnlDetalleCatalogo.Controls.Add(Me.lblNombCliente)
        Me.pnlDetalleCatalogo.Controls.Add(Me.txtLimiteCredito)
        Me.pnlDetalleCatalogo.Controls.Add(Me.Label2)
        Me.pnlDetalleCatalogo.Controls.Add(Me.txtCorreoElectronico)
        Me.pnlDetalleCatalogo.Controls.Add(Me.txtNombreCliente)
        Me.pnlDetalleCatalogo.Controls.Add(Me.grpTipoPrecio)
        Me.pnlDetalleCatalogo.Controls.Add(Me.chkActivo)
        Me.pnlDetalleCatalogo.Controls.Add(Me.lblTelefono)
        Me.pnlDetalleCatalogo.Controls.Add(Me.txtTelefono)
        Me.pnlDetalleCatalogo.Controls.Add(Me.Label1)
        Me.pnlDetalleCatalogo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlDetalleCatalogo.Location = New System.Drawing.Point(12, 40)
        Me.pnlDetalleCatalogo.Size = New System.Drawing.Size(870, 446)
        Me.pnlDetalleCatalogo.TabIndex = 0
        '
        'btnBuscar
        '
        Me.btnBuscar.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnBuscar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnBuscar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        UltraToolTipInfo1.ToolTipText = "Buscar"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnBuscar, UltraToolTipInfo1)
        '
        'btnGuardar
        '
        Me.btnGuardar.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnGuardar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnGuardar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        UltraToolTipInfo2.ToolTipText = "Guardar"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnGuardar, UltraToolTipInfo2)
        '
        'btnNuevo
        '
        Me.btnNuevo.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnNuevo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnNuevo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        UltraToolTipInfo3.ToolTipText = "Nuevo"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnNuevo, UltraToolTipInfo3)
        '
        'btnModificar
        '
        Me.btnModificar.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnModificar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnModificar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        UltraToolTipInfo4.ToolTipText = "Modificar"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnModificar, UltraToolTipInfo4)
        '
        'btnImprimir
        '
        Me.btnImprimir.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnImprimir.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnImprimir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        UltraToolTipInfo5.ToolTipText = "Imprimir"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnImprimir, UltraToolTipInfo5)
        '
        'lblEncabezadoForma
        '
        Me.lblEncabezadoForma.Text = "cnfFrmBase - Listado"
        '
        'btnCerrar
        '
        Me.btnCerrar.Location = New System.Drawing.Point(843, 0)
        '
        'btnAbonar
        '
        Me.btnAbonar.BackColor = System.Drawing.Color.White
        Me.btnAbonar.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnAbonar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnAbonar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnAbonar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAbonar.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAbonar.Image = Global.BelvoVio.My.Resources.Resources.money_add
        Me.btnAbonar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAbonar.Location = New System.Drawing.Point(134, 503)
        Me.btnAbonar.Name = "btnAbonar"
        Me.btnAbonar.Size = New System.Drawing.Size(60, 60)
        Me.btnAbonar.TabIndex = 127
        Me.btnAbonar.Text = "F8"
        Me.btnAbonar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo6.ToolTipText = "Abonar"
        Me.ttmClientes.SetUltraToolTip(Me.btnAbonar, UltraToolTipInfo6)
        Me.btnAbonar.UseVisualStyleBackColor = False
        '
        'txtDireccion
        '
        Me.txtDireccion.Location = New System.Drawing.Point(89, 22)
        Me.txtDireccion.MaxLength = 80
        Me.txtDireccion.Name = "txtDireccion"
        Me.txtDireccion.Size = New System.Drawing.Size(659, 26)
        Me.txtDireccion.TabIndex = 0
        '
        'chkActivo
        '
        Me.chkActivo.Checked = True
        Me.chkActivo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkActivo.Location = New System.Drawing.Point(796, 30)
        Me.chkActivo.Name = "chkActivo"
        Me.chkActivo.Size = New System.Drawing.Size(69, 20)
        Me.chkActivo.TabIndex = 1
        Me.chkActivo.Text = "Activo"
        '
        'lblTelefono
        '
        Me.lblTelefono.AutoSize = True
        Me.lblTelefono.Location = New System.Drawing.Point(467, 63)
        Me.lblTelefono.Name = "lblTelefono"
        Me.lblTelefono.Size = New System.Drawing.Size(59, 17)
        Me.lblTelefono.TabIndex = 5
        Me.lblTelefono.Text = "Teléfono"
        '
        'txtTelefono
        '
        Me.txtTelefono.Location = New System.Drawing.Point(537, 59)
        Me.txtTelefono.MaxLength = 40
        Me.txtTelefono.Name = "txtTelefono"
        Me.txtTelefono.Size = New System.Drawing.Size(244, 26)
        Me.txtTelefono.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(30, 324)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 17)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Límite de Crédito"
        '
        'btnEstadoCuenta
        '
        Me.btnEstadoCuenta.BackColor = System.Drawing.Color.White
        Me.btnEstadoCuenta.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnEstadoCuenta.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnEstadoCuenta.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnEstadoCuenta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEstadoCuenta.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEstadoCuenta.Image = Global.BelvoVio.My.Resources.Resources.report_user
        Me.btnEstadoCuenta.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEstadoCuenta.Location = New System.Drawing.Point(12, 503)
        Me.btnEstadoCuenta.Name = "btnEstadoCuenta"
        Me.btnEstadoCuenta.Size = New System.Drawing.Size(60, 60)
        Me.btnEstadoCuenta.TabIndex = 128
        Me.btnEstadoCuenta.Text = "F6"
        Me.btnEstadoCuenta.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo7.ToolTipText = "Estado de Cuenta"
        Me.ttmClientes.SetUltraToolTip(Me.btnEstadoCuenta, UltraToolTipInfo7)
        Me.btnEstadoCuenta.UseVisualStyleBackColor = False
        '
        'ttmClientes
        '
        Me.ttmClientes.ContainingControl = Me
        '
        'btnDetalleAbonos
        '
        Me.btnDetalleAbonos.BackColor = System.Drawing.Color.White
        Me.btnDetalleAbonos.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnDetalleAbonos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnDetalleAbonos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnDetalleAbonos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDetalleAbonos.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDetalleAbonos.Image = Global.BelvoVio.My.Resources.Resources.table_multiple
        Me.btnDetalleAbonos.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDetalleAbonos.Location = New System.Drawing.Point(73, 503)
        Me.btnDetalleAbonos.Name = "btnDetalleAbonos"
        Me.btnDetalleAbonos.Size = New System.Drawing.Size(60, 60)
        Me.btnDetalleAbonos.TabIndex = 132
        Me.btnDetalleAbonos.Text = "F7"
        Me.btnDetalleAbonos.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo8.ToolTipText = "Detalle de Abonos"
        Me.ttmClientes.SetUltraToolTip(Me.btnDetalleAbonos, UltraToolTipInfo8)
        Me.btnDetalleAbonos.UseVisualStyleBackColor = False
        '
        'btnAplicarSaldoAFavor
        '
        Me.btnAplicarSaldoAFavor.BackColor = System.Drawing.Color.White
        Me.btnAplicarSaldoAFavor.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnAplicarSaldoAFavor.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnAplicarSaldoAFavor.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnAplicarSaldoAFavor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAplicarSaldoAFavor.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAplicarSaldoAFavor.Image = Global.BelvoVio.My.Resources.Resources.ok
        Me.btnAplicarSaldoAFavor.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAplicarSaldoAFavor.Location = New System.Drawing.Point(195, 503)
        Me.btnAplicarSaldoAFavor.Name = "btnAplicarSaldoAFavor"
        Me.btnAplicarSaldoAFavor.Size = New System.Drawing.Size(60, 60)
        Me.btnAplicarSaldoAFavor.TabIndex = 150
        Me.btnAplicarSaldoAFavor.Text = "F9"
        Me.btnAplicarSaldoAFavor.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo9.ToolTipText = "Aplicar Saldo a Favor"
        Me.ttmClientes.SetUltraToolTip(Me.btnAplicarSaldoAFavor, UltraToolTipInfo9)
        Me.btnAplicarSaldoAFavor.UseVisualStyleBackColor = False
        '
        'btnCancelarPago
        '
        Me.btnCancelarPago.BackColor = System.Drawing.Color.White
        Me.btnCancelarPago.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnCancelarPago.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnCancelarPago.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnCancelarPago.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancelarPago.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelarPago.Image = Global.BelvoVio.My.Resources.Resources.cancel
        Me.btnCancelarPago.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancelarPago.Location = New System.Drawing.Point(256, 503)
        Me.btnCancelarPago.Name = "btnCancelarPago"
        Me.btnCancelarPago.Size = New System.Drawing.Size(60, 60)
        Me.btnCancelarPago.TabIndex = 151
        Me.btnCancelarPago.Text = "Supr"
        Me.btnCancelarPago.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo10.ToolTipText = "Cancelar Pago"
        Me.ttmClientes.SetUltraToolTip(Me.btnCancelarPago, UltraToolTipInfo10)
        Me.btnCancelarPago.UseVisualStyleBackColor = False
        '
        'pnlEstadoCuenta
        '
        Me.pnlEstadoCuenta.Controls.Add(Me.grdDetalleEstadoCuenta)
        Me.pnlEstadoCuenta.Controls.Add(Me.grdEstadoCuenta)
        Me.pnlEstadoCuenta.Location = New System.Drawing.Point(1, 49)
        Me.pnlEstadoCuenta.Name = "pnlEstadoCuenta"
        Me.pnlEstadoCuenta.Size = New System.Drawing.Size(870, 338)
        Me.pnlEstadoCuenta.TabIndex = 129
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
        Me.grdDetalleEstadoCuenta.Location = New System.Drawing.Point(18, 228)
        Me.grdDetalleEstadoCuenta.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdDetalleEstadoCuenta.Name = "grdDetalleEstadoCuenta"
        Me.grdDetalleEstadoCuenta.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdDetalleEstadoCuenta.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdDetalleEstadoCuenta.PreviewInfo.ZoomFactor = 75
        Me.grdDetalleEstadoCuenta.PrintInfo.PageSettings = CType(resources.GetObject("grdDetalleEstadoCuenta.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdDetalleEstadoCuenta.RecordSelectors = False
        Me.grdDetalleEstadoCuenta.RecordSelectorWidth = 17
        Me.grdDetalleEstadoCuenta.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdDetalleEstadoCuenta.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdDetalleEstadoCuenta.RowHeight = 24
        Me.grdDetalleEstadoCuenta.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdDetalleEstadoCuenta.Size = New System.Drawing.Size(849, 97)
        Me.grdDetalleEstadoCuenta.TabIndex = 162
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
        Me.grdEstadoCuenta.Location = New System.Drawing.Point(18, 4)
        Me.grdEstadoCuenta.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdEstadoCuenta.Name = "grdEstadoCuenta"
        Me.grdEstadoCuenta.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdEstadoCuenta.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdEstadoCuenta.PreviewInfo.ZoomFactor = 75
        Me.grdEstadoCuenta.PrintInfo.PageSettings = CType(resources.GetObject("grdEstadoCuenta.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdEstadoCuenta.RecordSelectors = False
        Me.grdEstadoCuenta.RecordSelectorWidth = 17
        Me.grdEstadoCuenta.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdEstadoCuenta.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdEstadoCuenta.RowHeight = 24
        Me.grdEstadoCuenta.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdEstadoCuenta.Size = New System.Drawing.Size(849, 222)
        Me.grdEstadoCuenta.TabIndex = 161
        Me.grdEstadoCuenta.Text = "C1TrueDBGrid1"
        Me.grdEstadoCuenta.PropBag = resources.GetString("grdEstadoCuenta.PropBag")
        '
        'pnlCapturaAbonos
        '
        Me.pnlCapturaAbonos.BackColor = System.Drawing.Color.White
        Me.pnlCapturaAbonos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlCapturaAbonos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlCapturaAbonos.Controls.Add(Me.txtImporteAbonar)
        Me.pnlCapturaAbonos.Controls.Add(Me.UltraLabel2)
        Me.pnlCapturaAbonos.Controls.Add(Me.btnObservacionesCancelar)
        Me.pnlCapturaAbonos.Controls.Add(Me.btnObservacionesAceptar)
        Me.pnlCapturaAbonos.Controls.Add(Me.UltraLabel1)
        Me.pnlCapturaAbonos.Location = New System.Drawing.Point(45, 172)
        Me.pnlCapturaAbonos.Name = "pnlCapturaAbonos"
        Me.pnlCapturaAbonos.Size = New System.Drawing.Size(530, 152)
        Me.pnlCapturaAbonos.TabIndex = 131
        '
        'txtImporteAbonar
        '
        Me.txtImporteAbonar.AcceptsTab = True
        Me.txtImporteAbonar.CustomFormat = "##,###,##0.00"
        Me.txtImporteAbonar.DataType = GetType(Double)
        Me.txtImporteAbonar.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporteAbonar.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtImporteAbonar.Location = New System.Drawing.Point(263, 51)
        Me.txtImporteAbonar.Name = "txtImporteAbonar"
        Me.txtImporteAbonar.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None
        Me.txtImporteAbonar.Size = New System.Drawing.Size(180, 35)
        Me.txtImporteAbonar.TabIndex = 2
        Me.txtImporteAbonar.Tag = Nothing
        Me.txtImporteAbonar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'UltraLabel2
        '
        Appearance1.ForeColor = System.Drawing.Color.White
        Appearance1.ImageBackground = Global.BelvoVio.My.Resources.Resources.PHEBannerEncabezadoGridTinto
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance1
        Me.UltraLabel2.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(1, 1)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(526, 27)
        Me.UltraLabel2.TabIndex = 0
        Me.UltraLabel2.Text = "Captura de Abonos"
        '
        'btnObservacionesCancelar
        '
        Me.btnObservacionesCancelar.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.btnObservacionesCancelar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnObservacionesCancelar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnObservacionesCancelar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnObservacionesCancelar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnObservacionesCancelar.Image = Global.BelvoVio.My.Resources.Resources._1258767295_button_cancel
        Me.btnObservacionesCancelar.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnObservacionesCancelar.Location = New System.Drawing.Point(260, 106)
        Me.btnObservacionesCancelar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnObservacionesCancelar.Name = "btnObservacionesCancelar"
        Me.btnObservacionesCancelar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Blue
        Me.btnObservacionesCancelar.Size = New System.Drawing.Size(156, 32)
        Me.btnObservacionesCancelar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnObservacionesCancelar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnObservacionesCancelar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnObservacionesCancelar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnObservacionesCancelar.TabIndex = 4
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
        Me.btnObservacionesAceptar.Image = Global.BelvoVio.My.Resources.Resources._1258767232_clean
        Me.btnObservacionesAceptar.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnObservacionesAceptar.Location = New System.Drawing.Point(103, 106)
        Me.btnObservacionesAceptar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnObservacionesAceptar.Name = "btnObservacionesAceptar"
        Me.btnObservacionesAceptar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Blue
        Me.btnObservacionesAceptar.Size = New System.Drawing.Size(156, 32)
        Me.btnObservacionesAceptar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnObservacionesAceptar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnObservacionesAceptar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnObservacionesAceptar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnObservacionesAceptar.TabIndex = 3
        Me.btnObservacionesAceptar.Text = "OK <F9>"
        Me.btnObservacionesAceptar.UseThemes = False
        '
        'UltraLabel1
        '
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel1.Appearance = Appearance9
        Me.UltraLabel1.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(64, 54)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(200, 26)
        Me.UltraLabel1.TabIndex = 1
        Me.UltraLabel1.Text = "Importe a Abonar"
        '
        'pnlCabeceroCliente
        '
        Me.pnlCabeceroCliente.Controls.Add(Me.lblSaldoAFavor)
        Me.pnlCabeceroCliente.Controls.Add(Me.UltraLabel3)
        Me.pnlCabeceroCliente.Controls.Add(Me.lblSaldo)
        Me.pnlCabeceroCliente.Controls.Add(Me.lblDisponible)
        Me.pnlCabeceroCliente.Controls.Add(Me.lblLimiteCredito)
        Me.pnlCabeceroCliente.Controls.Add(Me.UltraLabel20)
        Me.pnlCabeceroCliente.Controls.Add(Me.UltraLabel13)
        Me.pnlCabeceroCliente.Controls.Add(Me.lblNombreCliente)
        Me.pnlCabeceroCliente.Controls.Add(Me.UltraLabel17)
        Me.pnlCabeceroCliente.Controls.Add(Me.UltraLabel18)
        Me.pnlCabeceroCliente.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlCabeceroCliente.Location = New System.Drawing.Point(4, 40)
        Me.pnlCabeceroCliente.Name = "pnlCabeceroCliente"
        Me.pnlCabeceroCliente.Size = New System.Drawing.Size(870, 115)
        Me.pnlCabeceroCliente.TabIndex = 133
        '
        'pnlDetalleAbonos
        '
        Me.pnlDetalleAbonos.Controls.Add(Me.grdDetalleAbonos)
        Me.pnlDetalleAbonos.Location = New System.Drawing.Point(3, 65)
        Me.pnlDetalleAbonos.Name = "pnlDetalleAbonos"
        Me.pnlDetalleAbonos.Size = New System.Drawing.Size(870, 334)
        Me.pnlDetalleAbonos.TabIndex = 134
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
        Me.grdDetalleAbonos.Location = New System.Drawing.Point(280, 13)
        Me.grdDetalleAbonos.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdDetalleAbonos.Name = "grdDetalleAbonos"
        Me.grdDetalleAbonos.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdDetalleAbonos.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdDetalleAbonos.PreviewInfo.ZoomFactor = 75
        Me.grdDetalleAbonos.PrintInfo.PageSettings = CType(resources.GetObject("grdDetalleAbonos.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdDetalleAbonos.RecordSelectors = False
        Me.grdDetalleAbonos.RecordSelectorWidth = 17
        Me.grdDetalleAbonos.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdDetalleAbonos.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdDetalleAbonos.RowHeight = 24
        Me.grdDetalleAbonos.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdDetalleAbonos.Size = New System.Drawing.Size(281, 303)
        Me.grdDetalleAbonos.TabIndex = 163
        Me.grdDetalleAbonos.Text = "C1TrueDBGrid1"
        Me.grdDetalleAbonos.PropBag = resources.GetString("grdDetalleAbonos.PropBag")
        '
        'lblSaldoAFavor
        '
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblSaldoAFavor.Appearance = Appearance8
        Me.lblSaldoAFavor.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblSaldoAFavor.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSaldoAFavor.Location = New System.Drawing.Point(482, 74)
        Me.lblSaldoAFavor.Name = "lblSaldoAFavor"
        Me.lblSaldoAFavor.Size = New System.Drawing.Size(138, 28)
        Me.lblSaldoAFavor.TabIndex = 148
        Me.lblSaldoAFavor.Text = "$ 2,800.00"
        '
        'UltraLabel3
        '
        Appearance4.ForeColor = System.Drawing.Color.DarkRed
        Me.UltraLabel3.Appearance = Appearance4
        Me.UltraLabel3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(482, 55)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(144, 23)
        Me.UltraLabel3.TabIndex = 2
        Me.UltraLabel3.Text = "Saldo a Favor"
        '
        'lblSaldo
        '
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblSaldo.Appearance = Appearance10
        Me.lblSaldo.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblSaldo.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSaldo.Location = New System.Drawing.Point(235, 74)
        Me.lblSaldo.Name = "lblSaldo"
        Me.lblSaldo.Size = New System.Drawing.Size(138, 28)
        Me.lblSaldo.TabIndex = 146
        Me.lblSaldo.Text = "$ 2,800.00"
        '
        'lblDisponible
        '
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblDisponible.Appearance = Appearance7
        Me.lblDisponible.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblDisponible.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisponible.Location = New System.Drawing.Point(726, 74)
        Me.lblDisponible.Name = "lblDisponible"
        Me.lblDisponible.Size = New System.Drawing.Size(138, 28)
        Me.lblDisponible.TabIndex = 144
        Me.lblDisponible.Text = "$ 2,200.00"
        '
        'lblLimiteCredito
        '
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblLimiteCredito.Appearance = Appearance3
        Me.lblLimiteCredito.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblLimiteCredito.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLimiteCredito.Location = New System.Drawing.Point(19, 74)
        Me.lblLimiteCredito.Name = "lblLimiteCredito"
        Me.lblLimiteCredito.Size = New System.Drawing.Size(138, 28)
        Me.lblLimiteCredito.TabIndex = 142
        Me.lblLimiteCredito.Text = "$ 5,000.00"
        '
        'UltraLabel20
        '
        Appearance2.ForeColor = System.Drawing.Color.DarkRed
        Me.UltraLabel20.Appearance = Appearance2
        Me.UltraLabel20.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel20.Location = New System.Drawing.Point(235, 55)
        Me.UltraLabel20.Name = "UltraLabel20"
        Me.UltraLabel20.Size = New System.Drawing.Size(144, 23)
        Me.UltraLabel20.TabIndex = 1
        Me.UltraLabel20.Text = "Saldo"
        '
        'UltraLabel13
        '
        Appearance5.ForeColor = System.Drawing.Color.DarkRed
        Me.UltraLabel13.Appearance = Appearance5
        Me.UltraLabel13.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel13.Location = New System.Drawing.Point(725, 55)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(138, 23)
        Me.UltraLabel13.TabIndex = 3
        Me.UltraLabel13.Text = "Disponible"
        '
        'lblNombreCliente
        '
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance6.TextHAlignAsString = "Left"
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblNombreCliente.Appearance = Appearance6
        Me.lblNombreCliente.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblNombreCliente.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombreCliente.Location = New System.Drawing.Point(76, 16)
        Me.lblNombreCliente.Name = "lblNombreCliente"
        Me.lblNombreCliente.Size = New System.Drawing.Size(788, 28)
        Me.lblNombreCliente.TabIndex = 140
        Me.lblNombreCliente.Text = "Laura Sánchez Ruiz"
        '
        'UltraLabel17
        '
        Appearance12.ForeColor = System.Drawing.Color.DarkRed
        Me.UltraLabel17.Appearance = Appearance12
        Me.UltraLabel17.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel17.Location = New System.Drawing.Point(19, 55)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Size = New System.Drawing.Size(144, 23)
        Me.UltraLabel17.TabIndex = 0
        Me.UltraLabel17.Text = "Límite de Crédito"
        '
        'UltraLabel18
        '
        Appearance11.ForeColor = System.Drawing.Color.DarkRed
        Me.UltraLabel18.Appearance = Appearance11
        Me.UltraLabel18.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel18.Location = New System.Drawing.Point(17, 19)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.Size = New System.Drawing.Size(138, 23)
        Me.UltraLabel18.TabIndex = 141
        Me.UltraLabel18.Text = "Cliente"
        '
        'grpTipoPrecio
        '
        Me.grpTipoPrecio.Controls.Add(Me.rdbPrecioPublico)
        Me.grpTipoPrecio.Controls.Add(Me.rdbPrecioDos)
        Me.grpTipoPrecio.Controls.Add(Me.rdbPrecioUno)
        Me.grpTipoPrecio.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpTipoPrecio.Location = New System.Drawing.Point(461, 319)
        Me.grpTipoPrecio.Name = "grpTipoPrecio"
        Me.grpTipoPrecio.Size = New System.Drawing.Size(366, 54)
        Me.grpTipoPrecio.TabIndex = 7
        Me.grpTipoPrecio.TabStop = False
        Me.grpTipoPrecio.Text = "Tipo Precio"
        '
        'rdbPrecioPublico
        '
        Me.rdbPrecioPublico.AutoSize = True
        Me.rdbPrecioPublico.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbPrecioPublico.Location = New System.Drawing.Point(13, 24)
        Me.rdbPrecioPublico.Name = "rdbPrecioPublico"
        Me.rdbPrecioPublico.Size = New System.Drawing.Size(79, 19)
        Me.rdbPrecioPublico.TabIndex = 0
        Me.rdbPrecioPublico.Text = "P. Público"
        '
        'rdbPrecioDos
        '
        Me.rdbPrecioDos.AutoSize = True
        Me.rdbPrecioDos.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbPrecioDos.Location = New System.Drawing.Point(240, 24)
        Me.rdbPrecioDos.Name = "rdbPrecioDos"
        Me.rdbPrecioDos.Size = New System.Drawing.Size(86, 19)
        Me.rdbPrecioDos.TabIndex = 2
        Me.rdbPrecioDos.Text = "P. Especial"
        '
        'rdbPrecioUno
        '
        Me.rdbPrecioUno.AutoSize = True
        Me.rdbPrecioUno.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbPrecioUno.Location = New System.Drawing.Point(123, 24)
        Me.rdbPrecioUno.Name = "rdbPrecioUno"
        Me.rdbPrecioUno.Size = New System.Drawing.Size(69, 19)
        Me.rdbPrecioUno.TabIndex = 1
        Me.rdbPrecioUno.Text = "P. Venta"
        '
        'lblDireccion
        '
        Me.lblDireccion.AutoSize = True
        Me.lblDireccion.Location = New System.Drawing.Point(11, 26)
        Me.lblDireccion.Name = "lblDireccion"
        Me.lblDireccion.Size = New System.Drawing.Size(71, 17)
        Me.lblDireccion.TabIndex = 3
        Me.lblDireccion.Text = "Calle y No."
        '
        'lblNombCliente
        '
        Me.lblNombCliente.AutoSize = True
        Me.lblNombCliente.Location = New System.Drawing.Point(30, 30)
        Me.lblNombCliente.Name = "lblNombCliente"
        Me.lblNombCliente.Size = New System.Drawing.Size(57, 17)
        Me.lblNombCliente.TabIndex = 0
        Me.lblNombCliente.Text = "Nombre"
        '
        'txtNombreCliente
        '
        Me.txtNombreCliente.Location = New System.Drawing.Point(95, 26)
        Me.txtNombreCliente.MaxLength = 100
        Me.txtNombreCliente.Name = "txtNombreCliente"
        Me.txtNombreCliente.Size = New System.Drawing.Size(686, 26)
        Me.txtNombreCliente.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(30, 96)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(117, 17)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Correo Electrónico"
        '
        'txtCorreoElectronico
        '
        Me.txtCorreoElectronico.Location = New System.Drawing.Point(150, 92)
        Me.txtCorreoElectronico.MaxLength = 60
        Me.txtCorreoElectronico.Name = "txtCorreoElectronico"
        Me.txtCorreoElectronico.Size = New System.Drawing.Size(289, 26)
        Me.txtCorreoElectronico.TabIndex = 4
        '
        'txtLimiteCredito
        '
        Me.txtLimiteCredito.Location = New System.Drawing.Point(141, 319)
        Me.txtLimiteCredito.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludePromptChars
        Me.txtLimiteCredito.MaskInput = "{LOC}nn,nnn,nnn.nn"
        Me.txtLimiteCredito.Name = "txtLimiteCredito"
        Me.txtLimiteCredito.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtLimiteCredito.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtLimiteCredito.Size = New System.Drawing.Size(122, 26)
        Me.txtLimiteCredito.TabIndex = 5
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'grdListadoClientes
        '
        Me.grdListadoClientes.AllowAddNew = True
        Me.grdListadoClientes.AllowColMove = False
        Me.grdListadoClientes.AllowColSelect = False
        Me.grdListadoClientes.AllowDelete = True
        Me.grdListadoClientes.AllowFilter = False
        Me.grdListadoClientes.AllowRowSelect = False
        Me.grdListadoClientes.AllowSort = False
        Me.grdListadoClientes.AlternatingRows = True
        Me.grdListadoClientes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdListadoClientes.CaptionHeight = 22
        Me.grdListadoClientes.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdListadoClientes.EmptyRows = True
        Me.grdListadoClientes.ExtendRightColumn = True
        Me.grdListadoClientes.FilterBar = True
        Me.grdListadoClientes.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdListadoClientes.Images.Add(CType(resources.GetObject("grdListadoClientes.Images"), System.Drawing.Image))
        Me.grdListadoClientes.Images.Add(CType(resources.GetObject("grdListadoClientes.Images1"), System.Drawing.Image))
        Me.grdListadoClientes.Images.Add(CType(resources.GetObject("grdListadoClientes.Images2"), System.Drawing.Image))
        Me.grdListadoClientes.Images.Add(CType(resources.GetObject("grdListadoClientes.Images3"), System.Drawing.Image))
        Me.grdListadoClientes.Images.Add(CType(resources.GetObject("grdListadoClientes.Images4"), System.Drawing.Image))
        Me.grdListadoClientes.Images.Add(CType(resources.GetObject("grdListadoClientes.Images5"), System.Drawing.Image))
        Me.grdListadoClientes.Images.Add(CType(resources.GetObject("grdListadoClientes.Images6"), System.Drawing.Image))
        Me.grdListadoClientes.LinesPerRow = 2
        Me.grdListadoClientes.Location = New System.Drawing.Point(3, 4)
        Me.grdListadoClientes.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdListadoClientes.Name = "grdListadoClientes"
        Me.grdListadoClientes.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdListadoClientes.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdListadoClientes.PreviewInfo.ZoomFactor = 75
        Me.grdListadoClientes.PrintInfo.PageSettings = CType(resources.GetObject("grdListadoClientes.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdListadoClientes.RecordSelectors = False
        Me.grdListadoClientes.RecordSelectorWidth = 17
        Me.grdListadoClientes.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdListadoClientes.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdListadoClientes.RowHeight = 24
        Me.grdListadoClientes.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdListadoClientes.Size = New System.Drawing.Size(864, 435)
        Me.grdListadoClientes.TabIndex = 0
        Me.grdListadoClientes.Text = "C1TrueDBGrid1"
        Me.grdListadoClientes.PropBag = resources.GetString("grdListadoClientes.PropBag")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(30, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 17)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "RFC"
        '
        'txtRFC
        '
        Me.txtRFC.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRFC.Location = New System.Drawing.Point(95, 59)
        Me.txtRFC.MaxLength = 13
        Me.txtRFC.Name = "txtRFC"
        Me.txtRFC.Size = New System.Drawing.Size(344, 26)
        Me.txtRFC.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(11, 57)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 17)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Colonia"
        '
        'txtColonia
        '
        Me.txtColonia.Location = New System.Drawing.Point(89, 53)
        Me.txtColonia.MaxLength = 40
        Me.txtColonia.Name = "txtColonia"
        Me.txtColonia.Size = New System.Drawing.Size(535, 26)
        Me.txtColonia.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(646, 57)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(27, 17)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "C P"
        '
        'txtCodigoPostal
        '
        Me.txtCodigoPostal.Location = New System.Drawing.Point(687, 53)
        Me.txtCodigoPostal.MaxLength = 5
        Me.txtCodigoPostal.Name = "txtCodigoPostal"
        Me.txtCodigoPostal.Size = New System.Drawing.Size(61, 26)
        Me.txtCodigoPostal.TabIndex = 2
        Me.txtCodigoPostal.Text = "80000"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(11, 89)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(49, 17)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Ciudad"
        '
        'txtCiudad
        '
        Me.txtCiudad.Location = New System.Drawing.Point(89, 85)
        Me.txtCiudad.MaxLength = 40
        Me.txtCiudad.Name = "txtCiudad"
        Me.txtCiudad.Size = New System.Drawing.Size(328, 26)
        Me.txtCiudad.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(434, 89)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 17)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "Mun./Del."
        '
        'txtMunicipioDelegacion
        '
        Me.txtMunicipioDelegacion.Location = New System.Drawing.Point(504, 85)
        Me.txtMunicipioDelegacion.MaxLength = 40
        Me.txtMunicipioDelegacion.Name = "txtMunicipioDelegacion"
        Me.txtMunicipioDelegacion.Size = New System.Drawing.Size(244, 26)
        Me.txtMunicipioDelegacion.TabIndex = 4
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(11, 120)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 17)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "Estado"
        '
        'txtEstado
        '
        Me.txtEstado.Location = New System.Drawing.Point(89, 116)
        Me.txtEstado.MaxLength = 40
        Me.txtEstado.Name = "txtEstado"
        Me.txtEstado.Size = New System.Drawing.Size(328, 26)
        Me.txtEstado.TabIndex = 5
        '
        'grpDireccion
        '
        Me.grpDireccion.Controls.Add(Me.lblDireccion)
        Me.grpDireccion.Controls.Add(Me.Label8)
        Me.grpDireccion.Controls.Add(Me.txtDireccion)
        Me.grpDireccion.Controls.Add(Me.txtEstado)
        Me.grpDireccion.Controls.Add(Me.txtColonia)
        Me.grpDireccion.Controls.Add(Me.Label7)
        Me.grpDireccion.Controls.Add(Me.Label4)
        Me.grpDireccion.Controls.Add(Me.txtMunicipioDelegacion)
        Me.grpDireccion.Controls.Add(Me.txtCodigoPostal)
        Me.grpDireccion.Controls.Add(Me.Label6)
        Me.grpDireccion.Controls.Add(Me.Label5)
        Me.grpDireccion.Controls.Add(Me.txtCiudad)
        Me.grpDireccion.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpDireccion.Location = New System.Drawing.Point(24, 134)
        Me.grpDireccion.Name = "grpDireccion"
        Me.grpDireccion.Size = New System.Drawing.Size(775, 155)
        Me.grpDireccion.TabIndex = 5
        Me.grpDireccion.TabStop = False
        Me.grpDireccion.Text = "Dirección"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DarkRed
        Me.Label9.Location = New System.Drawing.Point(30, 354)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(263, 13)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "Monto otorgado al cliente para ventas de crédito."
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DarkRed
        Me.Label10.Location = New System.Drawing.Point(30, 292)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(253, 13)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "Datos utilizados para la Facturación Electrónica."
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DarkRed
        Me.Label11.Location = New System.Drawing.Point(467, 376)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(237, 13)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "Tipo de precio al que se le venderá al cliente."
        '
        'cboMetodoPagoFactura
        '
        ValueListItem1.DataValue = 1
        ValueListItem1.DisplayText = "EFECTIVO"
        ValueListItem2.DataValue = 2
        ValueListItem2.DisplayText = "TARJETA DE CRÉDITO"
        ValueListItem3.DataValue = 3
        ValueListItem3.DisplayText = "TARJETA DE DÉBITO"
        ValueListItem4.DataValue = 6
        ValueListItem4.DisplayText = "CHEQUE"
        ValueListItem5.DataValue = 7
        ValueListItem5.DisplayText = "TRANSFERENCIA"
        ValueListItem6.DataValue = 8
        ValueListItem6.DisplayText = "MONEDERO ELECTRÓNICO"
        ValueListItem7.DataValue = 9
        ValueListItem7.DisplayText = "DINERO ELECTRÓNICO"
        ValueListItem8.DataValue = 10
        ValueListItem8.DisplayText = "VALES DE DESPENSA"
        ValueListItem9.DataValue = 11
        ValueListItem9.DisplayText = "TARJETA DE SERVICIO"
        ValueListItem10.DataValue = 99
        ValueListItem10.DisplayText = "OTROS"
        ValueListItem11.DataValue = 100
        ValueListItem11.DisplayText = "NA"
        Me.cboMetodoPagoFactura.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3, ValueListItem4, ValueListItem5, ValueListItem6, ValueListItem7, ValueListItem8, ValueListItem9, ValueListItem10, ValueListItem11})
        Me.cboMetodoPagoFactura.LimitToList = True
        Me.cboMetodoPagoFactura.Location = New System.Drawing.Point(141, 378)
        Me.cboMetodoPagoFactura.Name = "cboMetodoPagoFactura"
        Me.cboMetodoPagoFactura.Size = New System.Drawing.Size(251, 26)
        Me.cboMetodoPagoFactura.TabIndex = 6
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(30, 382)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(108, 17)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "Método de Pago"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.DarkRed
        Me.Label13.Location = New System.Drawing.Point(30, 411)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(413, 26)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "Método de pago para facturar las ventas de crédito." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Éste método aparecerá en la factura e" & _
            "lectrónica cuando la venta sea de crédito."
        '
        'catFrmABCdeClientes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.ClientSize = New System.Drawing.Size(880, 575)
        Me.Controls.Add(Me.pnlDetalleAbonos)
        Me.Controls.Add(Me.pnlCabeceroCliente)
        Me.Controls.Add(Me.pnlEstadoCuenta)
        Me.Controls.Add(Me.btnEstadoCuenta)
        Me.Controls.Add(Me.btnDetalleAbonos)
        Me.Controls.Add(Me.btnCancelarPago)
        Me.Controls.Add(Me.btnAplicarSaldoAFavor)
        Me.Controls.Add(Me.btnAbonar)
        Me.Controls.Add(Me.pnlCapturaAbonos)
        Me.Name = "catFrmABCdeClientes"
        Me.Text = "Catálogo de Clientes"
        Me.Controls.SetChildIndex(Me.pnlCapturaAbonos, 0)
        Me.Controls.SetChildIndex(Me.txtConsulta, 0)
        Me.Controls.SetChildIndex(Me.lblEncabezadoForma, 0)
        Me.Controls.SetChildIndex(Me.grdConsultaRapida, 0)
        Me.Controls.SetChildIndex(Me.btnCerrar, 0)
        Me.Controls.SetChildIndex(Me.pnlListadoCatalogo, 0)
        Me.Controls.SetChildIndex(Me.btnAbonar, 0)
        Me.Controls.SetChildIndex(Me.btnAplicarSaldoAFavor, 0)
        Me.Controls.SetChildIndex(Me.btnBuscar, 0)
        Me.Controls.SetChildIndex(Me.btnCancelarPago, 0)
        Me.Controls.SetChildIndex(Me.btnDetalleAbonos, 0)
        Me.Controls.SetChildIndex(Me.btnEstadoCuenta, 0)
        Me.Controls.SetChildIndex(Me.btnGuardar, 0)
        Me.Controls.SetChildIndex(Me.btnImprimir, 0)
        Me.Controls.SetChildIndex(Me.btnModificar, 0)
        Me.Controls.SetChildIndex(Me.btnNuevo, 0)
        Me.Controls.SetChildIndex(Me.pnlEstadoCuenta, 0)
        Me.Controls.SetChildIndex(Me.pnlCabeceroCliente, 0)
        Me.Controls.SetChildIndex(Me.pnlDetalleAbonos, 0)
        Me.Controls.SetChildIndex(Me.pnlDetalleCatalogo, 0)
        Me.pnlListadoCatalogo.ResumeLayout(False)
        Me.pnlDetalleCatalogo.ResumeLayout(False)
        Me.pnlDetalleCatalogo.PerformLayout()
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDireccion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelefono, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlEstadoCuenta.ResumeLayout(False)
        CType(Me.grdDetalleEstadoCuenta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdEstadoCuenta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCapturaAbonos.ResumeLayout(False)
        CType(Me.txtImporteAbonar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCabeceroCliente.ResumeLayout(False)
        Me.pnlDetalleAbonos.ResumeLayout(False)
        CType(Me.grdDetalleAbonos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpTipoPrecio.ResumeLayout(False)
        CType(Me.txtNombreCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCorreoElectronico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLimiteCredito, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdListadoClientes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRFC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtColonia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoPostal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCiudad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMunicipioDelegacion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEstado, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDireccion.ResumeLayout(False)
        Me.grpDireccion.PerformLayout()
        CType(Me.cboMetodoPagoFactura, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
