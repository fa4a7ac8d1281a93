Partial Class cajFrmCapturaVentasProgramasBeneficios
    Inherits BelvoVio.cnfFrmBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cajFrmCapturaVentasProgramasBeneficios))
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.pnlSeleccionPrograma = New System.Windows.Forms.Panel
        Me.Label16 = New System.Windows.Forms.Label
        Me.lblLeerTarjeta = New System.Windows.Forms.Label
        Me.grdProgramasBeneficios = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.gbCirculoDeLaSalud = New Janus.Windows.EditControls.UIGroupBox
        Me.rbCirculoSalud = New System.Windows.Forms.RadioButton
        Me.gbLeerTarjeta = New Janus.Windows.EditControls.UIGroupBox
        Me.btnCancelar = New Janus.Windows.EditControls.UIButton
        Me.txtNumeroTarjeta = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.btnF9OK = New Janus.Windows.EditControls.UIButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnCSPromociones = New Janus.Windows.EditControls.UIButton
        Me.pnlPromocionesEspeciales = New System.Windows.Forms.Panel
        Me.grdPromocionesEspeciales = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.lblPromocionesEspeciales = New System.Windows.Forms.Label
        Me.btnCerrarPromocionesE = New Janus.Windows.EditControls.UIButton
        Me.pnlBeneficiosRegresados = New System.Windows.Forms.Panel
        Me.lblColor2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.lblColor1 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.grdInformacionProducto = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.grdProductos = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.lblProgramaBeneficios = New Infragistics.Win.Misc.UltraLabel
        Me.btnCotizarDeNuevo = New Janus.Windows.EditControls.UIButton
        Me.btnF9AplicarBeneficios = New Janus.Windows.EditControls.UIButton
        Me.pnlActivarTarjeta = New System.Windows.Forms.Panel
        Me.Label12 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.lblNumeroTarjeta = New System.Windows.Forms.Label
        Me.txtATNombre = New System.Windows.Forms.TextBox
        Me.lblATUsuarioActivo = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.dtpATFechaNacimiento = New System.Windows.Forms.DateTimePicker
        Me.rbATFemenino = New System.Windows.Forms.RadioButton
        Me.rbATMasculino = New System.Windows.Forms.RadioButton
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtATCP = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label11 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.btnActivarTarjetaESC = New Janus.Windows.EditControls.UIButton
        Me.btnActivarTarjetaF9 = New Janus.Windows.EditControls.UIButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtATEmail = New System.Windows.Forms.TextBox
        Me.txtATTelefono = New System.Windows.Forms.TextBox
        Me.txtATApellidoMaterno = New System.Windows.Forms.TextBox
        Me.txtATApellidoPaterno = New System.Windows.Forms.TextBox
        Me.gbOpcionesGenerales = New System.Windows.Forms.GroupBox
        Me.btnCSConsultaProducto = New Janus.Windows.EditControls.UIButton
        Me.btnCSVentasCliente = New Janus.Windows.EditControls.UIButton
        Me.btnCSActualizarDatos = New Janus.Windows.EditControls.UIButton
        Me.pnlCSHistorialCliente = New System.Windows.Forms.Panel
        Me.grdCSHistorialCliente = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.lblHistorialTarjeta = New System.Windows.Forms.Label
        Me.btnCSCerrarHistorialCliente = New Janus.Windows.EditControls.UIButton
        Me.pnlCSPromocionPorProducto = New System.Windows.Forms.Panel
        Me.txtCSPPPConsultaProducto = New C1.Win.C1Input.C1TextBox
        Me.btnCSPromocionPorProductoBuscar = New Janus.Windows.EditControls.UIButton
        Me.gbCSConsultaPorProducto = New System.Windows.Forms.GroupBox
        Me.txtCSPPPVigencia = New System.Windows.Forms.TextBox
        Me.txtCSPPPLaboratorio = New System.Windows.Forms.TextBox
        Me.txtCSPPPTipoPromocion = New System.Windows.Forms.TextBox
        Me.txtCSPPPPromocion = New System.Windows.Forms.TextBox
        Me.txtCSPPPPresentacion = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.btnCSPromocionProProductoCerrar = New Janus.Windows.EditControls.UIButton
        Me.pnlCSPanelNoProductos = New System.Windows.Forms.Panel
        Me.btnCSRegresarPanelNoProductos = New Janus.Windows.EditControls.UIButton
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lblCSTarjetaPanelNoProductos = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.pnlCSActualizarCliente = New System.Windows.Forms.Panel
        Me.cboCSEstadoAct = New System.Windows.Forms.ComboBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.txtCSCelularAct = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.txtCSCiudadAct = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.txtCSColoniaAct = New System.Windows.Forms.TextBox
        Me.cboCSEdoCivilAct = New System.Windows.Forms.ComboBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtCSDireccionAct = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtCSCurpAct = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtCSRFCAct = New System.Windows.Forms.TextBox
        Me.lblCSUsuarioActivoAct = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.dtpCSFechaNacAct = New System.Windows.Forms.DateTimePicker
        Me.rbCSFemeninoAct = New System.Windows.Forms.RadioButton
        Me.rbCSMasculinoAct = New System.Windows.Forms.RadioButton
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtCSCPAct = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblCSNoTarjetaAct = New System.Windows.Forms.Label
        Me.lblCSNumTarjetaTexto = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label24 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btnCSCancelarAct = New Janus.Windows.EditControls.UIButton
        Me.btnCSActualizarTarjetaF9 = New Janus.Windows.EditControls.UIButton
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtCSEmailAct = New System.Windows.Forms.TextBox
        Me.txtCSTelefonoAct = New System.Windows.Forms.TextBox
        Me.txtCSApellidoMaternoAct = New System.Windows.Forms.TextBox
        Me.txtCSApellidoPaternoAct = New System.Windows.Forms.TextBox
        Me.txtCSNombreAct = New System.Windows.Forms.TextBox
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSeleccionPrograma.SuspendLayout()
        CType(Me.grdProgramasBeneficios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbCirculoDeLaSalud, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbCirculoDeLaSalud.SuspendLayout()
        CType(Me.gbLeerTarjeta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbLeerTarjeta.SuspendLayout()
        CType(Me.txtNumeroTarjeta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPromocionesEspeciales.SuspendLayout()
        CType(Me.grdPromocionesEspeciales, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBeneficiosRegresados.SuspendLayout()
        CType(Me.grdInformacionProducto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdProductos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlActivarTarjeta.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbOpcionesGenerales.SuspendLayout()
        Me.pnlCSHistorialCliente.SuspendLayout()
        CType(Me.grdCSHistorialCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCSPromocionPorProducto.SuspendLayout()
        CType(Me.txtCSPPPConsultaProducto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbCSConsultaPorProducto.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCSPanelNoProductos.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCSActualizarCliente.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblEncabezadoForma
        '
        Me.lblEncabezadoForma.Text = "cnfFrmBase"
        '
        'btnCerrar
        '
        Me.btnCerrar.Location = New System.Drawing.Point(842, -1)
        '
        'txtConsulta
        '
        Me.txtConsulta.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConsulta.Location = New System.Drawing.Point(-43, 256)
        Me.txtConsulta.Size = New System.Drawing.Size(174, 29)
        Me.txtConsulta.TabIndex = 0
        '
        'pnlSeleccionPrograma
        '
        Me.pnlSeleccionPrograma.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSeleccionPrograma.Controls.Add(Me.Label16)
        Me.pnlSeleccionPrograma.Controls.Add(Me.lblLeerTarjeta)
        Me.pnlSeleccionPrograma.Controls.Add(Me.grdProgramasBeneficios)
        Me.pnlSeleccionPrograma.Controls.Add(Me.gbCirculoDeLaSalud)
        Me.pnlSeleccionPrograma.Controls.Add(Me.gbLeerTarjeta)
        Me.pnlSeleccionPrograma.Location = New System.Drawing.Point(75, 57)
        Me.pnlSeleccionPrograma.Name = "pnlSeleccionPrograma"
        Me.pnlSeleccionPrograma.Size = New System.Drawing.Size(733, 313)
        Me.pnlSeleccionPrograma.TabIndex = 149
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(206, 16)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(330, 40)
        Me.Label16.TabIndex = 131
        Me.Label16.Text = "Programas de Beneficios"
        '
        'lblLeerTarjeta
        '
        Me.lblLeerTarjeta.AutoSize = True
        Me.lblLeerTarjeta.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeerTarjeta.ForeColor = System.Drawing.Color.DarkRed
        Me.lblLeerTarjeta.Location = New System.Drawing.Point(217, 233)
        Me.lblLeerTarjeta.Name = "lblLeerTarjeta"
        Me.lblLeerTarjeta.Size = New System.Drawing.Size(423, 15)
        Me.lblLeerTarjeta.TabIndex = 135
        Me.lblLeerTarjeta.Text = "Iniciar sesión con la tarjeta del cliente. Haga clic en el botón Cancelar para sal" & _
            "ir."
        '
        'grdProgramasBeneficios
        '
        Me.grdProgramasBeneficios.AllowColMove = False
        Me.grdProgramasBeneficios.AllowColSelect = False
        Me.grdProgramasBeneficios.AllowDelete = True
        Me.grdProgramasBeneficios.AllowFilter = False
        Me.grdProgramasBeneficios.AllowRowSelect = False
        Me.grdProgramasBeneficios.AllowSort = False
        Me.grdProgramasBeneficios.AlternatingRows = True
        Me.grdProgramasBeneficios.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdProgramasBeneficios.CaptionHeight = 22
        Me.grdProgramasBeneficios.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdProgramasBeneficios.EmptyRows = True
        Me.grdProgramasBeneficios.ExtendRightColumn = True
        Me.grdProgramasBeneficios.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdProgramasBeneficios.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdProgramasBeneficios.Images.Add(CType(resources.GetObject("grdProgramasBeneficios.Images"), System.Drawing.Image))
        Me.grdProgramasBeneficios.Images.Add(CType(resources.GetObject("grdProgramasBeneficios.Images1"), System.Drawing.Image))
        Me.grdProgramasBeneficios.Images.Add(CType(resources.GetObject("grdProgramasBeneficios.Images2"), System.Drawing.Image))
        Me.grdProgramasBeneficios.Images.Add(CType(resources.GetObject("grdProgramasBeneficios.Images3"), System.Drawing.Image))
        Me.grdProgramasBeneficios.Images.Add(CType(resources.GetObject("grdProgramasBeneficios.Images4"), System.Drawing.Image))
        Me.grdProgramasBeneficios.Images.Add(CType(resources.GetObject("grdProgramasBeneficios.Images5"), System.Drawing.Image))
        Me.grdProgramasBeneficios.Images.Add(CType(resources.GetObject("grdProgramasBeneficios.Images6"), System.Drawing.Image))
        Me.grdProgramasBeneficios.LinesPerRow = 2
        Me.grdProgramasBeneficios.Location = New System.Drawing.Point(774, 131)
        Me.grdProgramasBeneficios.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdProgramasBeneficios.Name = "grdProgramasBeneficios"
        Me.grdProgramasBeneficios.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdProgramasBeneficios.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdProgramasBeneficios.PreviewInfo.ZoomFactor = 75.0R
        Me.grdProgramasBeneficios.PrintInfo.PageSettings = CType(resources.GetObject("grdProgramasBeneficios.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdProgramasBeneficios.RecordSelectors = False
        Me.grdProgramasBeneficios.RecordSelectorWidth = 17
        Me.grdProgramasBeneficios.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdProgramasBeneficios.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdProgramasBeneficios.RowHeight = 54
        Me.grdProgramasBeneficios.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdProgramasBeneficios.Size = New System.Drawing.Size(49, 25)
        Me.grdProgramasBeneficios.TabIndex = 0
        Me.grdProgramasBeneficios.Text = "C1TrueDBGrid1"
        Me.grdProgramasBeneficios.Visible = False
        Me.grdProgramasBeneficios.PropBag = resources.GetString("grdProgramasBeneficios.PropBag")
        '
        'gbCirculoDeLaSalud
        '
        Me.gbCirculoDeLaSalud.BorderColor = System.Drawing.Color.Navy
        Me.gbCirculoDeLaSalud.Controls.Add(Me.rbCirculoSalud)
        Me.gbCirculoDeLaSalud.Location = New System.Drawing.Point(20, 94)
        Me.gbCirculoDeLaSalud.Name = "gbCirculoDeLaSalud"
        Me.gbCirculoDeLaSalud.Size = New System.Drawing.Size(173, 196)
        Me.gbCirculoDeLaSalud.TabIndex = 132
        '
        'rbCirculoSalud
        '
        Me.rbCirculoSalud.AutoSize = True
        Me.rbCirculoSalud.BackColor = System.Drawing.Color.Transparent
        Me.rbCirculoSalud.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.rbCirculoSalud.Checked = True
        Me.rbCirculoSalud.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbCirculoSalud.Image = My.Resources.Resources.circulooro1
        Me.rbCirculoSalud.Location = New System.Drawing.Point(6, 11)
        Me.rbCirculoSalud.Name = "rbCirculoSalud"
        Me.rbCirculoSalud.Size = New System.Drawing.Size(157, 166)
        Me.rbCirculoSalud.TabIndex = 130
        Me.rbCirculoSalud.TabStop = True
        Me.rbCirculoSalud.Text = "Circulo de la Salud"
        Me.rbCirculoSalud.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.rbCirculoSalud.UseVisualStyleBackColor = False
        '
        'gbLeerTarjeta
        '
        Me.gbLeerTarjeta.BorderColor = System.Drawing.Color.Navy
        Me.gbLeerTarjeta.Controls.Add(Me.btnCancelar)
        Me.gbLeerTarjeta.Controls.Add(Me.txtNumeroTarjeta)
        Me.gbLeerTarjeta.Controls.Add(Me.btnF9OK)
        Me.gbLeerTarjeta.Controls.Add(Me.Label2)
        Me.gbLeerTarjeta.Location = New System.Drawing.Point(220, 94)
        Me.gbLeerTarjeta.Name = "gbLeerTarjeta"
        Me.gbLeerTarjeta.Size = New System.Drawing.Size(480, 127)
        Me.gbLeerTarjeta.TabIndex = 129
        '
        'btnCancelar
        '
        Me.btnCancelar.Appearance = Janus.Windows.UI.Appearance.FlatBorderless
        Me.btnCancelar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCancelar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnCancelar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = My.Resources.Resources._1258767295_button_cancel
        Me.btnCancelar.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnCancelar.Location = New System.Drawing.Point(311, 78)
        Me.btnCancelar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Custom
        Me.btnCancelar.Size = New System.Drawing.Size(159, 39)
        Me.btnCancelar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCancelar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCancelar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCancelar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCancelar.TabIndex = 3
        Me.btnCancelar.Text = "Cancelar <Esc>"
        Me.btnCancelar.UseThemes = False
        '
        'txtNumeroTarjeta
        '
        Appearance8.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance8.TextHAlignAsString = "Center"
        Appearance8.TextVAlignAsString = "Middle"
        Me.txtNumeroTarjeta.Appearance = Appearance8
        Me.txtNumeroTarjeta.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroTarjeta.Location = New System.Drawing.Point(151, 15)
        Me.txtNumeroTarjeta.MaxLength = 50
        Me.txtNumeroTarjeta.Name = "txtNumeroTarjeta"
        Me.txtNumeroTarjeta.Size = New System.Drawing.Size(319, 42)
        Me.txtNumeroTarjeta.TabIndex = 1
        '
        'btnF9OK
        '
        Me.btnF9OK.Appearance = Janus.Windows.UI.Appearance.FlatBorderless
        Me.btnF9OK.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnF9OK.FlatBorderColor = System.Drawing.Color.Black
        Me.btnF9OK.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnF9OK.Image = My.Resources.Resources._1258767232_clean
        Me.btnF9OK.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnF9OK.Location = New System.Drawing.Point(101, 78)
        Me.btnF9OK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnF9OK.Name = "btnF9OK"
        Me.btnF9OK.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Custom
        Me.btnF9OK.Size = New System.Drawing.Size(159, 39)
        Me.btnF9OK.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnF9OK.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnF9OK.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnF9OK.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnF9OK.TabIndex = 2
        Me.btnF9OK.Text = "Aceptar <F9>"
        Me.btnF9OK.UseThemes = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(6, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(139, 32)
        Me.Label2.TabIndex = 125
        Me.Label2.Text = "Nro. Tarjeta"
        '
        'btnCSPromociones
        '
        Me.btnCSPromociones.Appearance = Janus.Windows.UI.Appearance.FlatBorderless
        Me.btnCSPromociones.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCSPromociones.FlatBorderColor = System.Drawing.Color.Black
        Me.btnCSPromociones.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCSPromociones.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnCSPromociones.Location = New System.Drawing.Point(6, 25)
        Me.btnCSPromociones.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCSPromociones.Name = "btnCSPromociones"
        Me.btnCSPromociones.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Custom
        Me.btnCSPromociones.Size = New System.Drawing.Size(157, 49)
        Me.btnCSPromociones.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCSPromociones.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCSPromociones.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCSPromociones.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCSPromociones.TabIndex = 126
        Me.btnCSPromociones.Text = "Consultar promociones especiales"
        Me.btnCSPromociones.UseThemes = False
        '
        'pnlPromocionesEspeciales
        '
        Me.pnlPromocionesEspeciales.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlPromocionesEspeciales.Controls.Add(Me.grdPromocionesEspeciales)
        Me.pnlPromocionesEspeciales.Controls.Add(Me.lblPromocionesEspeciales)
        Me.pnlPromocionesEspeciales.Controls.Add(Me.btnCerrarPromocionesE)
        Me.pnlPromocionesEspeciales.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlPromocionesEspeciales.Location = New System.Drawing.Point(5, 38)
        Me.pnlPromocionesEspeciales.Name = "pnlPromocionesEspeciales"
        Me.pnlPromocionesEspeciales.Size = New System.Drawing.Size(866, 509)
        Me.pnlPromocionesEspeciales.TabIndex = 134
        Me.pnlPromocionesEspeciales.Visible = False
        '
        'grdPromocionesEspeciales
        '
        Me.grdPromocionesEspeciales.AllowAddNew = True
        Me.grdPromocionesEspeciales.AllowColMove = False
        Me.grdPromocionesEspeciales.AllowColSelect = False
        Me.grdPromocionesEspeciales.AllowFilter = False
        Me.grdPromocionesEspeciales.AllowRowSelect = False
        Me.grdPromocionesEspeciales.AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.None
        Me.grdPromocionesEspeciales.AllowSort = False
        Me.grdPromocionesEspeciales.AlternatingRows = True
        Me.grdPromocionesEspeciales.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdPromocionesEspeciales.CaptionHeight = 22
        Me.grdPromocionesEspeciales.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdPromocionesEspeciales.EmptyRows = True
        Me.grdPromocionesEspeciales.ExtendRightColumn = True
        Me.grdPromocionesEspeciales.FilterBar = True
        Me.grdPromocionesEspeciales.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdPromocionesEspeciales.Images.Add(CType(resources.GetObject("grdPromocionesEspeciales.Images"), System.Drawing.Image))
        Me.grdPromocionesEspeciales.Images.Add(CType(resources.GetObject("grdPromocionesEspeciales.Images1"), System.Drawing.Image))
        Me.grdPromocionesEspeciales.Images.Add(CType(resources.GetObject("grdPromocionesEspeciales.Images2"), System.Drawing.Image))
        Me.grdPromocionesEspeciales.Images.Add(CType(resources.GetObject("grdPromocionesEspeciales.Images3"), System.Drawing.Image))
        Me.grdPromocionesEspeciales.Images.Add(CType(resources.GetObject("grdPromocionesEspeciales.Images4"), System.Drawing.Image))
        Me.grdPromocionesEspeciales.Images.Add(CType(resources.GetObject("grdPromocionesEspeciales.Images5"), System.Drawing.Image))
        Me.grdPromocionesEspeciales.Images.Add(CType(resources.GetObject("grdPromocionesEspeciales.Images6"), System.Drawing.Image))
        Me.grdPromocionesEspeciales.LinesPerRow = 2
        Me.grdPromocionesEspeciales.Location = New System.Drawing.Point(4, 3)
        Me.grdPromocionesEspeciales.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdPromocionesEspeciales.Name = "grdPromocionesEspeciales"
        Me.grdPromocionesEspeciales.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdPromocionesEspeciales.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdPromocionesEspeciales.PreviewInfo.ZoomFactor = 75.0R
        Me.grdPromocionesEspeciales.PrintInfo.PageSettings = CType(resources.GetObject("grdPromocionesEspeciales.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdPromocionesEspeciales.RecordSelectors = False
        Me.grdPromocionesEspeciales.RecordSelectorWidth = 17
        Me.grdPromocionesEspeciales.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdPromocionesEspeciales.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdPromocionesEspeciales.RowHeight = 24
        Me.grdPromocionesEspeciales.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdPromocionesEspeciales.Size = New System.Drawing.Size(856, 432)
        Me.grdPromocionesEspeciales.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.GridNavigation
        Me.grdPromocionesEspeciales.TabIndex = 176
        Me.grdPromocionesEspeciales.Text = "C1TrueDBGrid1"
        Me.grdPromocionesEspeciales.PropBag = resources.GetString("grdPromocionesEspeciales.PropBag")
        '
        'lblPromocionesEspeciales
        '
        Me.lblPromocionesEspeciales.AutoSize = True
        Me.lblPromocionesEspeciales.ForeColor = System.Drawing.Color.DarkRed
        Me.lblPromocionesEspeciales.Location = New System.Drawing.Point(6, 461)
        Me.lblPromocionesEspeciales.Name = "lblPromocionesEspeciales"
        Me.lblPromocionesEspeciales.Size = New System.Drawing.Size(373, 17)
        Me.lblPromocionesEspeciales.TabIndex = 5
        Me.lblPromocionesEspeciales.Text = "Promociones especiales del programa Circulo de la Salud Oro"
        '
        'btnCerrarPromocionesE
        '
        Me.btnCerrarPromocionesE.Appearance = Janus.Windows.UI.Appearance.FlatBorderless
        Me.btnCerrarPromocionesE.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCerrarPromocionesE.FlatBorderColor = System.Drawing.Color.Black
        Me.btnCerrarPromocionesE.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCerrarPromocionesE.Image = My.Resources.Resources._1258767295_button_cancel
        Me.btnCerrarPromocionesE.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnCerrarPromocionesE.Location = New System.Drawing.Point(700, 449)
        Me.btnCerrarPromocionesE.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCerrarPromocionesE.Name = "btnCerrarPromocionesE"
        Me.btnCerrarPromocionesE.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Custom
        Me.btnCerrarPromocionesE.Size = New System.Drawing.Size(159, 39)
        Me.btnCerrarPromocionesE.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCerrarPromocionesE.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCerrarPromocionesE.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCerrarPromocionesE.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCerrarPromocionesE.TabIndex = 4
        Me.btnCerrarPromocionesE.Text = "Cerrar <Esc>"
        Me.btnCerrarPromocionesE.UseThemes = False
        '
        'pnlBeneficiosRegresados
        '
        Me.pnlBeneficiosRegresados.Controls.Add(Me.lblColor2)
        Me.pnlBeneficiosRegresados.Controls.Add(Me.Label3)
        Me.pnlBeneficiosRegresados.Controls.Add(Me.UltraLabel2)
        Me.pnlBeneficiosRegresados.Controls.Add(Me.lblColor1)
        Me.pnlBeneficiosRegresados.Controls.Add(Me.Label7)
        Me.pnlBeneficiosRegresados.Controls.Add(Me.grdInformacionProducto)
        Me.pnlBeneficiosRegresados.Controls.Add(Me.grdProductos)
        Me.pnlBeneficiosRegresados.Controls.Add(Me.lblProgramaBeneficios)
        Me.pnlBeneficiosRegresados.Controls.Add(Me.btnCotizarDeNuevo)
        Me.pnlBeneficiosRegresados.Controls.Add(Me.btnF9AplicarBeneficios)
        Me.pnlBeneficiosRegresados.Location = New System.Drawing.Point(8, 40)
        Me.pnlBeneficiosRegresados.Name = "pnlBeneficiosRegresados"
        Me.pnlBeneficiosRegresados.Size = New System.Drawing.Size(862, 408)
        Me.pnlBeneficiosRegresados.TabIndex = 150
        '
        'lblColor2
        '
        Me.lblColor2.BackColor = System.Drawing.Color.OrangeRed
        Me.lblColor2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblColor2.Location = New System.Drawing.Point(844, 297)
        Me.lblColor2.Name = "lblColor2"
        Me.lblColor2.Size = New System.Drawing.Size(15, 15)
        Me.lblColor2.TabIndex = 185
        Me.lblColor2.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 7.75!)
        Me.Label3.Location = New System.Drawing.Point(649, 298)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(189, 14)
        Me.Label3.TabIndex = 184
        Me.Label3.Text = "Sin existencia suficiente para surtirse"
        Me.Label3.Visible = False
        '
        'UltraLabel2
        '
        Appearance7.ForeColor = System.Drawing.Color.White
        Appearance7.ImageBackground = My.Resources.Resources.PHEBannerEncabezadoGridTinto
        Appearance7.TextHAlignAsString = "Center"
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance7
        Me.UltraLabel2.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(172, 266)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(516, 26)
        Me.UltraLabel2.TabIndex = 183
        Me.UltraLabel2.Text = "Detalles"
        '
        'lblColor1
        '
        Me.lblColor1.BackColor = System.Drawing.Color.Tomato
        Me.lblColor1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblColor1.Location = New System.Drawing.Point(844, 277)
        Me.lblColor1.Name = "lblColor1"
        Me.lblColor1.Size = New System.Drawing.Size(15, 15)
        Me.lblColor1.TabIndex = 182
        Me.lblColor1.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 7.75!)
        Me.Label7.Location = New System.Drawing.Point(626, 277)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(212, 14)
        Me.Label7.TabIndex = 181
        Me.Label7.Text = "Mejor Precio Oferta que Precio del Sistema"
        Me.Label7.Visible = False
        '
        'grdInformacionProducto
        '
        Me.grdInformacionProducto.AllowAddNew = True
        Me.grdInformacionProducto.AllowColMove = False
        Me.grdInformacionProducto.AllowColSelect = False
        Me.grdInformacionProducto.AllowDelete = True
        Me.grdInformacionProducto.AllowFilter = False
        Me.grdInformacionProducto.AllowRowSelect = False
        Me.grdInformacionProducto.AllowSort = False
        Me.grdInformacionProducto.AlternatingRows = True
        Me.grdInformacionProducto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdInformacionProducto.CaptionHeight = 22
        Me.grdInformacionProducto.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdInformacionProducto.EmptyRows = True
        Me.grdInformacionProducto.ExtendRightColumn = True
        Me.grdInformacionProducto.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdInformacionProducto.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdInformacionProducto.Images.Add(CType(resources.GetObject("grdInformacionProducto.Images"), System.Drawing.Image))
        Me.grdInformacionProducto.Images.Add(CType(resources.GetObject("grdInformacionProducto.Images1"), System.Drawing.Image))
        Me.grdInformacionProducto.Images.Add(CType(resources.GetObject("grdInformacionProducto.Images2"), System.Drawing.Image))
        Me.grdInformacionProducto.Images.Add(CType(resources.GetObject("grdInformacionProducto.Images3"), System.Drawing.Image))
        Me.grdInformacionProducto.Images.Add(CType(resources.GetObject("grdInformacionProducto.Images4"), System.Drawing.Image))
        Me.grdInformacionProducto.LinesPerRow = 2
        Me.grdInformacionProducto.Location = New System.Drawing.Point(172, 294)
        Me.grdInformacionProducto.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.DottedCellBorder
        Me.grdInformacionProducto.Name = "grdInformacionProducto"
        Me.grdInformacionProducto.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdInformacionProducto.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdInformacionProducto.PreviewInfo.ZoomFactor = 75.0R
        Me.grdInformacionProducto.PrintInfo.PageSettings = CType(resources.GetObject("grdInformacionProducto.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdInformacionProducto.RecordSelectors = False
        Me.grdInformacionProducto.RecordSelectorWidth = 17
        Me.grdInformacionProducto.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdInformacionProducto.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdInformacionProducto.RowHeight = 20
        Me.grdInformacionProducto.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdInformacionProducto.Size = New System.Drawing.Size(516, 50)
        Me.grdInformacionProducto.TabIndex = 176
        Me.grdInformacionProducto.TabStop = False
        Me.grdInformacionProducto.Text = "C1TrueDBGrid2"
        Me.grdInformacionProducto.PropBag = resources.GetString("grdInformacionProducto.PropBag")
        '
        'grdProductos
        '
        Me.grdProductos.AllowAddNew = True
        Me.grdProductos.AllowColMove = False
        Me.grdProductos.AllowColSelect = False
        Me.grdProductos.AllowDelete = True
        Me.grdProductos.AllowFilter = False
        Me.grdProductos.AllowRowSelect = False
        Me.grdProductos.AllowSort = False
        Me.grdProductos.AlternatingRows = True
        Me.grdProductos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdProductos.CaptionHeight = 25
        Me.grdProductos.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdProductos.EmptyRows = True
        Me.grdProductos.ExtendRightColumn = True
        Me.grdProductos.FetchRowStyles = True
        Me.grdProductos.Font = New System.Drawing.Font("Segoe UI", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdProductos.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdProductos.Images.Add(CType(resources.GetObject("grdProductos.Images"), System.Drawing.Image))
        Me.grdProductos.Images.Add(CType(resources.GetObject("grdProductos.Images1"), System.Drawing.Image))
        Me.grdProductos.Images.Add(CType(resources.GetObject("grdProductos.Images2"), System.Drawing.Image))
        Me.grdProductos.Images.Add(CType(resources.GetObject("grdProductos.Images3"), System.Drawing.Image))
        Me.grdProductos.Images.Add(CType(resources.GetObject("grdProductos.Images4"), System.Drawing.Image))
        Me.grdProductos.Images.Add(CType(resources.GetObject("grdProductos.Images5"), System.Drawing.Image))
        Me.grdProductos.Images.Add(CType(resources.GetObject("grdProductos.Images6"), System.Drawing.Image))
        Me.grdProductos.LinesPerRow = 1
        Me.grdProductos.Location = New System.Drawing.Point(105, 38)
        Me.grdProductos.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdProductos.Name = "grdProductos"
        Me.grdProductos.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdProductos.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdProductos.PreviewInfo.ZoomFactor = 75.0R
        Me.grdProductos.PrintInfo.PageSettings = CType(resources.GetObject("grdProductos.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdProductos.RecordSelectors = False
        Me.grdProductos.RecordSelectorWidth = 17
        Me.grdProductos.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdProductos.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdProductos.RowHeight = 20
        Me.grdProductos.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdProductos.Size = New System.Drawing.Size(660, 218)
        Me.grdProductos.TabIndex = 173
        Me.grdProductos.Text = "C1TrueDBGrid1"
        Me.grdProductos.PropBag = resources.GetString("grdProductos.PropBag")
        '
        'lblProgramaBeneficios
        '
        appearance3.BackColor = System.Drawing.Color.Transparent
        appearance3.BackColor2 = System.Drawing.Color.Transparent
        appearance3.FontData.Name = "Segoe UI"
        appearance3.ForeColor = System.Drawing.Color.DarkRed
        appearance3.TextHAlignAsString = "Left"
        appearance3.TextVAlignAsString = "Middle"
        Me.lblProgramaBeneficios.Appearance = appearance3
        Me.lblProgramaBeneficios.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.lblProgramaBeneficios.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblProgramaBeneficios.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProgramaBeneficios.Location = New System.Drawing.Point(0, 0)
        Me.lblProgramaBeneficios.Name = "lblProgramaBeneficios"
        Me.lblProgramaBeneficios.Size = New System.Drawing.Size(862, 36)
        Me.lblProgramaBeneficios.TabIndex = 142
        '
        'btnCotizarDeNuevo
        '
        Me.btnCotizarDeNuevo.Appearance = Janus.Windows.UI.Appearance.FlatBorderless
        Me.btnCotizarDeNuevo.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCotizarDeNuevo.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnCotizarDeNuevo.FlatBorderColor = System.Drawing.Color.Black
        Me.btnCotizarDeNuevo.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCotizarDeNuevo.Image = My.Resources.Resources._1258767295_button_cancel
        Me.btnCotizarDeNuevo.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnCotizarDeNuevo.Location = New System.Drawing.Point(431, 354)
        Me.btnCotizarDeNuevo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCotizarDeNuevo.Name = "btnCotizarDeNuevo"
        Me.btnCotizarDeNuevo.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Custom
        Me.btnCotizarDeNuevo.Size = New System.Drawing.Size(219, 39)
        Me.btnCotizarDeNuevo.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCotizarDeNuevo.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCotizarDeNuevo.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCotizarDeNuevo.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCotizarDeNuevo.TabIndex = 3
        Me.btnCotizarDeNuevo.Text = "Cotizar de Nuevo <Esc>"
        Me.btnCotizarDeNuevo.UseThemes = False
        '
        'btnF9AplicarBeneficios
        '
        Me.btnF9AplicarBeneficios.Appearance = Janus.Windows.UI.Appearance.FlatBorderless
        Me.btnF9AplicarBeneficios.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnF9AplicarBeneficios.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnF9AplicarBeneficios.FlatBorderColor = System.Drawing.Color.Black
        Me.btnF9AplicarBeneficios.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnF9AplicarBeneficios.Image = My.Resources.Resources._1258767232_clean
        Me.btnF9AplicarBeneficios.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnF9AplicarBeneficios.Location = New System.Drawing.Point(206, 354)
        Me.btnF9AplicarBeneficios.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnF9AplicarBeneficios.Name = "btnF9AplicarBeneficios"
        Me.btnF9AplicarBeneficios.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Custom
        Me.btnF9AplicarBeneficios.Size = New System.Drawing.Size(219, 39)
        Me.btnF9AplicarBeneficios.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnF9AplicarBeneficios.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnF9AplicarBeneficios.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnF9AplicarBeneficios.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnF9AplicarBeneficios.TabIndex = 2
        Me.btnF9AplicarBeneficios.Text = "Aplicar Beneficios <F9>"
        Me.btnF9AplicarBeneficios.UseThemes = False
        '
        'pnlActivarTarjeta
        '
        Me.pnlActivarTarjeta.BackColor = System.Drawing.Color.White
        Me.pnlActivarTarjeta.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlActivarTarjeta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlActivarTarjeta.Controls.Add(Me.Label12)
        Me.pnlActivarTarjeta.Controls.Add(Me.GroupBox1)
        Me.pnlActivarTarjeta.Controls.Add(Me.txtATNombre)
        Me.pnlActivarTarjeta.Controls.Add(Me.lblATUsuarioActivo)
        Me.pnlActivarTarjeta.Controls.Add(Me.Label15)
        Me.pnlActivarTarjeta.Controls.Add(Me.Label9)
        Me.pnlActivarTarjeta.Controls.Add(Me.dtpATFechaNacimiento)
        Me.pnlActivarTarjeta.Controls.Add(Me.rbATFemenino)
        Me.pnlActivarTarjeta.Controls.Add(Me.rbATMasculino)
        Me.pnlActivarTarjeta.Controls.Add(Me.Label14)
        Me.pnlActivarTarjeta.Controls.Add(Me.Label1)
        Me.pnlActivarTarjeta.Controls.Add(Me.txtATCP)
        Me.pnlActivarTarjeta.Controls.Add(Me.Panel1)
        Me.pnlActivarTarjeta.Controls.Add(Me.PictureBox2)
        Me.pnlActivarTarjeta.Controls.Add(Me.btnActivarTarjetaESC)
        Me.pnlActivarTarjeta.Controls.Add(Me.btnActivarTarjetaF9)
        Me.pnlActivarTarjeta.Controls.Add(Me.Label6)
        Me.pnlActivarTarjeta.Controls.Add(Me.Label5)
        Me.pnlActivarTarjeta.Controls.Add(Me.Label4)
        Me.pnlActivarTarjeta.Controls.Add(Me.Label8)
        Me.pnlActivarTarjeta.Controls.Add(Me.Label10)
        Me.pnlActivarTarjeta.Controls.Add(Me.txtATEmail)
        Me.pnlActivarTarjeta.Controls.Add(Me.txtATTelefono)
        Me.pnlActivarTarjeta.Controls.Add(Me.txtATApellidoMaterno)
        Me.pnlActivarTarjeta.Controls.Add(Me.txtATApellidoPaterno)
        Me.pnlActivarTarjeta.Location = New System.Drawing.Point(242, 56)
        Me.pnlActivarTarjeta.Name = "pnlActivarTarjeta"
        Me.pnlActivarTarjeta.Size = New System.Drawing.Size(359, 462)
        Me.pnlActivarTarjeta.TabIndex = 151
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(5, 37)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(211, 17)
        Me.Label12.TabIndex = 168
        Me.Label12.Text = "Proporcione los datos del cliente"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.lblNumeroTarjeta)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Location = New System.Drawing.Point(9, 58)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(199, 30)
        Me.GroupBox1.TabIndex = 191
        Me.GroupBox1.TabStop = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(3, 10)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(76, 17)
        Me.Label13.TabIndex = 189
        Me.Label13.Text = "No. Tarjeta:"
        '
        'lblNumeroTarjeta
        '
        Me.lblNumeroTarjeta.AutoSize = True
        Me.lblNumeroTarjeta.BackColor = System.Drawing.Color.Transparent
        Me.lblNumeroTarjeta.Location = New System.Drawing.Point(79, 11)
        Me.lblNumeroTarjeta.Name = "lblNumeroTarjeta"
        Me.lblNumeroTarjeta.Size = New System.Drawing.Size(0, 16)
        Me.lblNumeroTarjeta.TabIndex = 190
        '
        'txtATNombre
        '
        Me.txtATNombre.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtATNombre.Location = New System.Drawing.Point(11, 117)
        Me.txtATNombre.MaxLength = 20
        Me.txtATNombre.Name = "txtATNombre"
        Me.txtATNombre.Size = New System.Drawing.Size(330, 25)
        Me.txtATNombre.TabIndex = 156
        '
        'lblATUsuarioActivo
        '
        Me.lblATUsuarioActivo.AutoSize = True
        Me.lblATUsuarioActivo.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblATUsuarioActivo.Location = New System.Drawing.Point(67, 429)
        Me.lblATUsuarioActivo.Name = "lblATUsuarioActivo"
        Me.lblATUsuarioActivo.Size = New System.Drawing.Size(0, 20)
        Me.lblATUsuarioActivo.TabIndex = 200
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(5, 430)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(59, 17)
        Me.Label15.TabIndex = 199
        Me.Label15.Text = "Usuario:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(165, 233)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(37, 17)
        Me.Label9.TabIndex = 196
        Me.Label9.Text = "Sexo"
        '
        'dtpATFechaNacimiento
        '
        Me.dtpATFechaNacimiento.CalendarFont = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpATFechaNacimiento.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpATFechaNacimiento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpATFechaNacimiento.Location = New System.Drawing.Point(11, 251)
        Me.dtpATFechaNacimiento.Name = "dtpATFechaNacimiento"
        Me.dtpATFechaNacimiento.Size = New System.Drawing.Size(148, 25)
        Me.dtpATFechaNacimiento.TabIndex = 159
        '
        'rbATFemenino
        '
        Me.rbATFemenino.AutoSize = True
        Me.rbATFemenino.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbATFemenino.Location = New System.Drawing.Point(259, 253)
        Me.rbATFemenino.Name = "rbATFemenino"
        Me.rbATFemenino.Size = New System.Drawing.Size(82, 21)
        Me.rbATFemenino.TabIndex = 161
        Me.rbATFemenino.Text = "Femenino"
        Me.rbATFemenino.UseVisualStyleBackColor = True
        '
        'rbATMasculino
        '
        Me.rbATMasculino.AutoSize = True
        Me.rbATMasculino.Checked = True
        Me.rbATMasculino.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbATMasculino.Location = New System.Drawing.Point(168, 253)
        Me.rbATMasculino.Name = "rbATMasculino"
        Me.rbATMasculino.Size = New System.Drawing.Size(85, 21)
        Me.rbATMasculino.TabIndex = 160
        Me.rbATMasculino.TabStop = True
        Me.rbATMasculino.Text = "Masculino"
        Me.rbATMasculino.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(8, 233)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(137, 17)
        Me.Label14.TabIndex = 198
        Me.Label14.Text = "Fecha de Nacimiento"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 280)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 17)
        Me.Label1.TabIndex = 193
        Me.Label1.Text = "Código Postal"
        '
        'txtATCP
        '
        Me.txtATCP.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtATCP.Location = New System.Drawing.Point(11, 299)
        Me.txtATCP.MaxLength = 5
        Me.txtATCP.Name = "txtATCP"
        Me.txtATCP.Size = New System.Drawing.Size(148, 25)
        Me.txtATCP.TabIndex = 162
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = My.Resources.Resources.PHEBannerEncabezadoGridTinto
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Location = New System.Drawing.Point(-1, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(359, 29)
        Me.Panel1.TabIndex = 188
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(117, 5)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(118, 21)
        Me.Label11.TabIndex = 167
        Me.Label11.Text = "Activar tarjeta"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.logo_oro_web
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox2.Location = New System.Drawing.Point(214, 8)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(141, 136)
        Me.PictureBox2.TabIndex = 187
        Me.PictureBox2.TabStop = False
        '
        'btnActivarTarjetaESC
        '
        Me.btnActivarTarjetaESC.Appearance = Janus.Windows.UI.Appearance.FlatBorderless
        Me.btnActivarTarjetaESC.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnActivarTarjetaESC.FlatBorderColor = System.Drawing.Color.Black
        Me.btnActivarTarjetaESC.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnActivarTarjetaESC.Image = My.Resources.Resources._1258767295_button_cancel
        Me.btnActivarTarjetaESC.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnActivarTarjetaESC.Location = New System.Drawing.Point(187, 379)
        Me.btnActivarTarjetaESC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnActivarTarjetaESC.Name = "btnActivarTarjetaESC"
        Me.btnActivarTarjetaESC.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Custom
        Me.btnActivarTarjetaESC.Size = New System.Drawing.Size(152, 39)
        Me.btnActivarTarjetaESC.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnActivarTarjetaESC.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnActivarTarjetaESC.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnActivarTarjetaESC.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnActivarTarjetaESC.TabIndex = 186
        Me.btnActivarTarjetaESC.Text = "Cancelar <Esc>"
        Me.btnActivarTarjetaESC.UseThemes = False
        '
        'btnActivarTarjetaF9
        '
        Me.btnActivarTarjetaF9.Appearance = Janus.Windows.UI.Appearance.FlatBorderless
        Me.btnActivarTarjetaF9.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnActivarTarjetaF9.FlatBorderColor = System.Drawing.Color.Black
        Me.btnActivarTarjetaF9.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnActivarTarjetaF9.Image = My.Resources.Resources._1258767232_clean
        Me.btnActivarTarjetaF9.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnActivarTarjetaF9.Location = New System.Drawing.Point(17, 379)
        Me.btnActivarTarjetaF9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnActivarTarjetaF9.Name = "btnActivarTarjetaF9"
        Me.btnActivarTarjetaF9.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Custom
        Me.btnActivarTarjetaF9.Size = New System.Drawing.Size(152, 39)
        Me.btnActivarTarjetaF9.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnActivarTarjetaF9.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnActivarTarjetaF9.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnActivarTarjetaF9.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnActivarTarjetaF9.TabIndex = 186
        Me.btnActivarTarjetaF9.Text = "Activar <F9>"
        Me.btnActivarTarjetaF9.UseThemes = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 327)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 17)
        Me.Label6.TabIndex = 165
        Me.Label6.Text = "Email"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(165, 280)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 17)
        Me.Label5.TabIndex = 164
        Me.Label5.Text = "Telefono"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 186)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(116, 17)
        Me.Label4.TabIndex = 163
        Me.Label4.Text = "Apellido materno"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 142)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(112, 17)
        Me.Label8.TabIndex = 162
        Me.Label8.Text = "Apellido paterno"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 97)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(58, 17)
        Me.Label10.TabIndex = 161
        Me.Label10.Text = "Nombre"
        '
        'txtATEmail
        '
        Me.txtATEmail.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtATEmail.Location = New System.Drawing.Point(11, 347)
        Me.txtATEmail.MaxLength = 100
        Me.txtATEmail.Name = "txtATEmail"
        Me.txtATEmail.Size = New System.Drawing.Size(330, 25)
        Me.txtATEmail.TabIndex = 164
        '
        'txtATTelefono
        '
        Me.txtATTelefono.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtATTelefono.Location = New System.Drawing.Point(168, 299)
        Me.txtATTelefono.MaxLength = 20
        Me.txtATTelefono.Name = "txtATTelefono"
        Me.txtATTelefono.Size = New System.Drawing.Size(173, 25)
        Me.txtATTelefono.TabIndex = 163
        '
        'txtATApellidoMaterno
        '
        Me.txtATApellidoMaterno.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtATApellidoMaterno.Location = New System.Drawing.Point(11, 205)
        Me.txtATApellidoMaterno.MaxLength = 20
        Me.txtATApellidoMaterno.Name = "txtATApellidoMaterno"
        Me.txtATApellidoMaterno.Size = New System.Drawing.Size(330, 25)
        Me.txtATApellidoMaterno.TabIndex = 158
        '
        'txtATApellidoPaterno
        '
        Me.txtATApellidoPaterno.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtATApellidoPaterno.Location = New System.Drawing.Point(11, 161)
        Me.txtATApellidoPaterno.MaxLength = 20
        Me.txtATApellidoPaterno.Name = "txtATApellidoPaterno"
        Me.txtATApellidoPaterno.Size = New System.Drawing.Size(330, 25)
        Me.txtATApellidoPaterno.TabIndex = 157
        '
        'gbOpcionesGenerales
        '
        Me.gbOpcionesGenerales.Controls.Add(Me.btnCSConsultaProducto)
        Me.gbOpcionesGenerales.Controls.Add(Me.btnCSVentasCliente)
        Me.gbOpcionesGenerales.Controls.Add(Me.btnCSActualizarDatos)
        Me.gbOpcionesGenerales.Controls.Add(Me.btnCSPromociones)
        Me.gbOpcionesGenerales.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gbOpcionesGenerales.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbOpcionesGenerales.ForeColor = System.Drawing.Color.DarkRed
        Me.gbOpcionesGenerales.Location = New System.Drawing.Point(4, 456)
        Me.gbOpcionesGenerales.Name = "gbOpcionesGenerales"
        Me.gbOpcionesGenerales.Size = New System.Drawing.Size(867, 82)
        Me.gbOpcionesGenerales.TabIndex = 152
        Me.gbOpcionesGenerales.TabStop = False
        Me.gbOpcionesGenerales.Text = ModOpcionesGenerales
        '
        'btnCSConsultaProducto
        '
        Me.btnCSConsultaProducto.Appearance = Janus.Windows.UI.Appearance.FlatBorderless
        Me.btnCSConsultaProducto.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCSConsultaProducto.FlatBorderColor = System.Drawing.Color.Black
        Me.btnCSConsultaProducto.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCSConsultaProducto.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnCSConsultaProducto.Location = New System.Drawing.Point(495, 25)
        Me.btnCSConsultaProducto.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCSConsultaProducto.Name = "btnCSConsultaProducto"
        Me.btnCSConsultaProducto.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Custom
        Me.btnCSConsultaProducto.Size = New System.Drawing.Size(157, 49)
        Me.btnCSConsultaProducto.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCSConsultaProducto.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCSConsultaProducto.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCSConsultaProducto.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCSConsultaProducto.TabIndex = 129
        Me.btnCSConsultaProducto.Text = "Consultar promoción por producto"
        Me.btnCSConsultaProducto.UseThemes = False
        '
        'btnCSVentasCliente
        '
        Me.btnCSVentasCliente.Appearance = Janus.Windows.UI.Appearance.FlatBorderless
        Me.btnCSVentasCliente.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCSVentasCliente.FlatBorderColor = System.Drawing.Color.Black
        Me.btnCSVentasCliente.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCSVentasCliente.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnCSVentasCliente.Location = New System.Drawing.Point(332, 25)
        Me.btnCSVentasCliente.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCSVentasCliente.Name = "btnCSVentasCliente"
        Me.btnCSVentasCliente.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Custom
        Me.btnCSVentasCliente.Size = New System.Drawing.Size(157, 49)
        Me.btnCSVentasCliente.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCSVentasCliente.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCSVentasCliente.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCSVentasCliente.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCSVentasCliente.TabIndex = 128
        Me.btnCSVentasCliente.Text = "Consultar historial del cliente"
        Me.btnCSVentasCliente.UseThemes = False
        '
        'btnCSActualizarDatos
        '
        Me.btnCSActualizarDatos.Appearance = Janus.Windows.UI.Appearance.FlatBorderless
        Me.btnCSActualizarDatos.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCSActualizarDatos.FlatBorderColor = System.Drawing.Color.Black
        Me.btnCSActualizarDatos.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCSActualizarDatos.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnCSActualizarDatos.Location = New System.Drawing.Point(169, 25)
        Me.btnCSActualizarDatos.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCSActualizarDatos.Name = "btnCSActualizarDatos"
        Me.btnCSActualizarDatos.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Custom
        Me.btnCSActualizarDatos.Size = New System.Drawing.Size(157, 49)
        Me.btnCSActualizarDatos.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCSActualizarDatos.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCSActualizarDatos.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCSActualizarDatos.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCSActualizarDatos.TabIndex = 127
        Me.btnCSActualizarDatos.Text = "Actualizar datos del cliente"
        Me.btnCSActualizarDatos.UseThemes = False
        '
        'pnlCSHistorialCliente
        '
        Me.pnlCSHistorialCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlCSHistorialCliente.Controls.Add(Me.grdCSHistorialCliente)
        Me.pnlCSHistorialCliente.Controls.Add(Me.lblHistorialTarjeta)
        Me.pnlCSHistorialCliente.Controls.Add(Me.btnCSCerrarHistorialCliente)
        Me.pnlCSHistorialCliente.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlCSHistorialCliente.Location = New System.Drawing.Point(5, 38)
        Me.pnlCSHistorialCliente.Name = "pnlCSHistorialCliente"
        Me.pnlCSHistorialCliente.Size = New System.Drawing.Size(866, 509)
        Me.pnlCSHistorialCliente.TabIndex = 153
        Me.pnlCSHistorialCliente.Visible = False
        '
        'grdCSHistorialCliente
        '
        Me.grdCSHistorialCliente.AllowAddNew = True
        Me.grdCSHistorialCliente.AllowColMove = False
        Me.grdCSHistorialCliente.AllowColSelect = False
        Me.grdCSHistorialCliente.AllowFilter = False
        Me.grdCSHistorialCliente.AllowRowSelect = False
        Me.grdCSHistorialCliente.AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.None
        Me.grdCSHistorialCliente.AllowSort = False
        Me.grdCSHistorialCliente.AlternatingRows = True
        Me.grdCSHistorialCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdCSHistorialCliente.CaptionHeight = 22
        Me.grdCSHistorialCliente.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdCSHistorialCliente.EmptyRows = True
        Me.grdCSHistorialCliente.ExtendRightColumn = True
        Me.grdCSHistorialCliente.FilterBar = True
        Me.grdCSHistorialCliente.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdCSHistorialCliente.Images.Add(CType(resources.GetObject("grdCSHistorialCliente.Images"), System.Drawing.Image))
        Me.grdCSHistorialCliente.Images.Add(CType(resources.GetObject("grdCSHistorialCliente.Images1"), System.Drawing.Image))
        Me.grdCSHistorialCliente.Images.Add(CType(resources.GetObject("grdCSHistorialCliente.Images2"), System.Drawing.Image))
        Me.grdCSHistorialCliente.Images.Add(CType(resources.GetObject("grdCSHistorialCliente.Images3"), System.Drawing.Image))
        Me.grdCSHistorialCliente.Images.Add(CType(resources.GetObject("grdCSHistorialCliente.Images4"), System.Drawing.Image))
        Me.grdCSHistorialCliente.Images.Add(CType(resources.GetObject("grdCSHistorialCliente.Images5"), System.Drawing.Image))
        Me.grdCSHistorialCliente.Images.Add(CType(resources.GetObject("grdCSHistorialCliente.Images6"), System.Drawing.Image))
        Me.grdCSHistorialCliente.LinesPerRow = 2
        Me.grdCSHistorialCliente.Location = New System.Drawing.Point(4, 3)
        Me.grdCSHistorialCliente.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdCSHistorialCliente.Name = "grdCSHistorialCliente"
        Me.grdCSHistorialCliente.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdCSHistorialCliente.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdCSHistorialCliente.PreviewInfo.ZoomFactor = 75.0R
        Me.grdCSHistorialCliente.PrintInfo.PageSettings = CType(resources.GetObject("grdCSHistorialCliente.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdCSHistorialCliente.RecordSelectors = False
        Me.grdCSHistorialCliente.RecordSelectorWidth = 17
        Me.grdCSHistorialCliente.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdCSHistorialCliente.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdCSHistorialCliente.RowHeight = 24
        Me.grdCSHistorialCliente.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdCSHistorialCliente.Size = New System.Drawing.Size(856, 432)
        Me.grdCSHistorialCliente.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.GridNavigation
        Me.grdCSHistorialCliente.TabIndex = 176
        Me.grdCSHistorialCliente.Text = "C1TrueDBGrid1"
        Me.grdCSHistorialCliente.PropBag = resources.GetString("grdCSHistorialCliente.PropBag")
        '
        'lblHistorialTarjeta
        '
        Me.lblHistorialTarjeta.AutoSize = True
        Me.lblHistorialTarjeta.ForeColor = System.Drawing.Color.DarkRed
        Me.lblHistorialTarjeta.Location = New System.Drawing.Point(6, 461)
        Me.lblHistorialTarjeta.Name = "lblHistorialTarjeta"
        Me.lblHistorialTarjeta.Size = New System.Drawing.Size(436, 17)
        Me.lblHistorialTarjeta.TabIndex = 5
        Me.lblHistorialTarjeta.Text = "Movimientos de compra realizados con productos de Circulo de la Salud"
        '
        'btnCSCerrarHistorialCliente
        '
        Me.btnCSCerrarHistorialCliente.Appearance = Janus.Windows.UI.Appearance.FlatBorderless
        Me.btnCSCerrarHistorialCliente.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCSCerrarHistorialCliente.FlatBorderColor = System.Drawing.Color.Black
        Me.btnCSCerrarHistorialCliente.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCSCerrarHistorialCliente.Image = My.Resources.Resources._1258767295_button_cancel
        Me.btnCSCerrarHistorialCliente.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnCSCerrarHistorialCliente.Location = New System.Drawing.Point(700, 449)
        Me.btnCSCerrarHistorialCliente.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCSCerrarHistorialCliente.Name = "btnCSCerrarHistorialCliente"
        Me.btnCSCerrarHistorialCliente.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Custom
        Me.btnCSCerrarHistorialCliente.Size = New System.Drawing.Size(159, 39)
        Me.btnCSCerrarHistorialCliente.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCSCerrarHistorialCliente.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCSCerrarHistorialCliente.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCSCerrarHistorialCliente.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCSCerrarHistorialCliente.TabIndex = 4
        Me.btnCSCerrarHistorialCliente.Text = "Cerrar <Esc>"
        Me.btnCSCerrarHistorialCliente.UseThemes = False
        '
        'pnlCSPromocionPorProducto
        '
        Me.pnlCSPromocionPorProducto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlCSPromocionPorProducto.Controls.Add(Me.txtCSPPPConsultaProducto)
        Me.pnlCSPromocionPorProducto.Controls.Add(Me.btnCSPromocionPorProductoBuscar)
        Me.pnlCSPromocionPorProducto.Controls.Add(Me.gbCSConsultaPorProducto)
        Me.pnlCSPromocionPorProducto.Controls.Add(Me.Label45)
        Me.pnlCSPromocionPorProducto.Controls.Add(Me.PictureBox4)
        Me.pnlCSPromocionPorProducto.Controls.Add(Me.Label39)
        Me.pnlCSPromocionPorProducto.Controls.Add(Me.btnCSPromocionProProductoCerrar)
        Me.pnlCSPromocionPorProducto.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlCSPromocionPorProducto.Location = New System.Drawing.Point(5, 38)
        Me.pnlCSPromocionPorProducto.Name = "pnlCSPromocionPorProducto"
        Me.pnlCSPromocionPorProducto.Size = New System.Drawing.Size(866, 509)
        Me.pnlCSPromocionPorProducto.TabIndex = 177
        Me.pnlCSPromocionPorProducto.Visible = False
        '
        'txtCSPPPConsultaProducto
        '
        Me.txtCSPPPConsultaProducto.DataType = GetType(Long)
        Me.txtCSPPPConsultaProducto.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCSPPPConsultaProducto.Location = New System.Drawing.Point(149, 184)
        Me.txtCSPPPConsultaProducto.MaxLength = 13
        Me.txtCSPPPConsultaProducto.Name = "txtCSPPPConsultaProducto"
        Me.txtCSPPPConsultaProducto.Size = New System.Drawing.Size(206, 29)
        Me.txtCSPPPConsultaProducto.TabIndex = 0
        Me.txtCSPPPConsultaProducto.Tag = Nothing
        '
        'btnCSPromocionPorProductoBuscar
        '
        Me.btnCSPromocionPorProductoBuscar.Appearance = Janus.Windows.UI.Appearance.FlatBorderless
        Me.btnCSPromocionPorProductoBuscar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCSPromocionPorProductoBuscar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnCSPromocionPorProductoBuscar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCSPromocionPorProductoBuscar.Image = My.Resources.Resources.Magnifier23
        Me.btnCSPromocionPorProductoBuscar.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnCSPromocionPorProductoBuscar.Location = New System.Drawing.Point(392, 179)
        Me.btnCSPromocionPorProductoBuscar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCSPromocionPorProductoBuscar.Name = "btnCSPromocionPorProductoBuscar"
        Me.btnCSPromocionPorProductoBuscar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Custom
        Me.btnCSPromocionPorProductoBuscar.Size = New System.Drawing.Size(159, 40)
        Me.btnCSPromocionPorProductoBuscar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCSPromocionPorProductoBuscar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCSPromocionPorProductoBuscar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCSPromocionPorProductoBuscar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCSPromocionPorProductoBuscar.TabIndex = 1
        Me.btnCSPromocionPorProductoBuscar.Text = "Buscar"
        Me.btnCSPromocionPorProductoBuscar.UseThemes = False
        '
        'gbCSConsultaPorProducto
        '
        Me.gbCSConsultaPorProducto.Controls.Add(Me.txtCSPPPVigencia)
        Me.gbCSConsultaPorProducto.Controls.Add(Me.txtCSPPPLaboratorio)
        Me.gbCSConsultaPorProducto.Controls.Add(Me.txtCSPPPTipoPromocion)
        Me.gbCSConsultaPorProducto.Controls.Add(Me.txtCSPPPPromocion)
        Me.gbCSConsultaPorProducto.Controls.Add(Me.txtCSPPPPresentacion)
        Me.gbCSConsultaPorProducto.Controls.Add(Me.Label42)
        Me.gbCSConsultaPorProducto.Controls.Add(Me.Label40)
        Me.gbCSConsultaPorProducto.Controls.Add(Me.Label41)
        Me.gbCSConsultaPorProducto.Controls.Add(Me.Label44)
        Me.gbCSConsultaPorProducto.Controls.Add(Me.Label43)
        Me.gbCSConsultaPorProducto.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbCSConsultaPorProducto.ForeColor = System.Drawing.Color.DarkRed
        Me.gbCSConsultaPorProducto.Location = New System.Drawing.Point(15, 238)
        Me.gbCSConsultaPorProducto.Name = "gbCSConsultaPorProducto"
        Me.gbCSConsultaPorProducto.Size = New System.Drawing.Size(834, 200)
        Me.gbCSConsultaPorProducto.TabIndex = 15
        Me.gbCSConsultaPorProducto.TabStop = False
        Me.gbCSConsultaPorProducto.Text = "Información"
        '
        'txtCSPPPVigencia
        '
        Me.txtCSPPPVigencia.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtCSPPPVigencia.Location = New System.Drawing.Point(134, 123)
        Me.txtCSPPPVigencia.Name = "txtCSPPPVigencia"
        Me.txtCSPPPVigencia.Size = New System.Drawing.Size(682, 27)
        Me.txtCSPPPVigencia.TabIndex = 15
        Me.txtCSPPPVigencia.TabStop = False
        '
        'txtCSPPPLaboratorio
        '
        Me.txtCSPPPLaboratorio.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtCSPPPLaboratorio.Location = New System.Drawing.Point(134, 156)
        Me.txtCSPPPLaboratorio.Name = "txtCSPPPLaboratorio"
        Me.txtCSPPPLaboratorio.Size = New System.Drawing.Size(681, 27)
        Me.txtCSPPPLaboratorio.TabIndex = 14
        Me.txtCSPPPLaboratorio.TabStop = False
        '
        'txtCSPPPTipoPromocion
        '
        Me.txtCSPPPTipoPromocion.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtCSPPPTipoPromocion.Location = New System.Drawing.Point(134, 89)
        Me.txtCSPPPTipoPromocion.Name = "txtCSPPPTipoPromocion"
        Me.txtCSPPPTipoPromocion.Size = New System.Drawing.Size(681, 27)
        Me.txtCSPPPTipoPromocion.TabIndex = 13
        Me.txtCSPPPTipoPromocion.TabStop = False
        '
        'txtCSPPPPromocion
        '
        Me.txtCSPPPPromocion.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtCSPPPPromocion.Location = New System.Drawing.Point(134, 56)
        Me.txtCSPPPPromocion.Name = "txtCSPPPPromocion"
        Me.txtCSPPPPromocion.Size = New System.Drawing.Size(681, 27)
        Me.txtCSPPPPromocion.TabIndex = 12
        Me.txtCSPPPPromocion.TabStop = False
        '
        'txtCSPPPPresentacion
        '
        Me.txtCSPPPPresentacion.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtCSPPPPresentacion.Location = New System.Drawing.Point(134, 23)
        Me.txtCSPPPPresentacion.Name = "txtCSPPPPresentacion"
        Me.txtCSPPPPresentacion.Size = New System.Drawing.Size(681, 27)
        Me.txtCSPPPPresentacion.TabIndex = 11
        Me.txtCSPPPPresentacion.TabStop = False
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(17, 92)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(115, 20)
        Me.Label42.TabIndex = 8
        Me.Label42.Text = "Tipo Promoción"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(17, 26)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(93, 20)
        Me.Label40.TabIndex = 6
        Me.Label40.Text = "Presentación"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(17, 58)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(81, 20)
        Me.Label41.TabIndex = 7
        Me.Label41.Text = "Promoción"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(17, 159)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(87, 20)
        Me.Label44.TabIndex = 10
        Me.Label44.Text = "Laboratorio"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(17, 126)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(66, 20)
        Me.Label43.TabIndex = 9
        Me.Label43.Text = "Vigencia"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.ForeColor = System.Drawing.Color.DarkRed
        Me.Label45.Location = New System.Drawing.Point(438, 56)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(380, 68)
        Me.Label45.TabIndex = 14
        Me.Label45.Text = resources.GetString("Label45.Text")
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.logo_oro_web
        Me.PictureBox4.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(423, 166)
        Me.PictureBox4.TabIndex = 13
        Me.PictureBox4.TabStop = False
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(32, 188)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(73, 21)
        Me.Label39.TabIndex = 12
        Me.Label39.Text = "Producto"
        '
        'btnCSPromocionProProductoCerrar
        '
        Me.btnCSPromocionProProductoCerrar.Appearance = Janus.Windows.UI.Appearance.FlatBorderless
        Me.btnCSPromocionProProductoCerrar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCSPromocionProProductoCerrar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnCSPromocionProProductoCerrar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCSPromocionProProductoCerrar.Image = My.Resources.Resources._1258767295_button_cancel
        Me.btnCSPromocionProProductoCerrar.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnCSPromocionProProductoCerrar.Location = New System.Drawing.Point(690, 449)
        Me.btnCSPromocionProProductoCerrar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCSPromocionProProductoCerrar.Name = "btnCSPromocionProProductoCerrar"
        Me.btnCSPromocionProProductoCerrar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Custom
        Me.btnCSPromocionProProductoCerrar.Size = New System.Drawing.Size(159, 39)
        Me.btnCSPromocionProProductoCerrar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCSPromocionProProductoCerrar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCSPromocionProProductoCerrar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCSPromocionProProductoCerrar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCSPromocionProProductoCerrar.TabIndex = 2
        Me.btnCSPromocionProProductoCerrar.Text = "Cerrar <Esc>"
        Me.btnCSPromocionProProductoCerrar.UseThemes = False
        '
        'pnlCSPanelNoProductos
        '
        Me.pnlCSPanelNoProductos.BackColor = System.Drawing.Color.Transparent
        Me.pnlCSPanelNoProductos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlCSPanelNoProductos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlCSPanelNoProductos.Controls.Add(Me.btnCSRegresarPanelNoProductos)
        Me.pnlCSPanelNoProductos.Controls.Add(Me.Label22)
        Me.pnlCSPanelNoProductos.Controls.Add(Me.Label17)
        Me.pnlCSPanelNoProductos.Controls.Add(Me.GroupBox3)
        Me.pnlCSPanelNoProductos.Controls.Add(Me.PictureBox3)
        Me.pnlCSPanelNoProductos.Location = New System.Drawing.Point(7, 39)
        Me.pnlCSPanelNoProductos.Name = "pnlCSPanelNoProductos"
        Me.pnlCSPanelNoProductos.Size = New System.Drawing.Size(864, 405)
        Me.pnlCSPanelNoProductos.TabIndex = 202
        Me.pnlCSPanelNoProductos.Visible = False
        '
        'btnCSRegresarPanelNoProductos
        '
        Me.btnCSRegresarPanelNoProductos.Appearance = Janus.Windows.UI.Appearance.FlatBorderless
        Me.btnCSRegresarPanelNoProductos.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCSRegresarPanelNoProductos.FlatBorderColor = System.Drawing.Color.Black
        Me.btnCSRegresarPanelNoProductos.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCSRegresarPanelNoProductos.Image = My.Resources.Resources._1258767232_clean
        Me.btnCSRegresarPanelNoProductos.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnCSRegresarPanelNoProductos.Location = New System.Drawing.Point(356, 344)
        Me.btnCSRegresarPanelNoProductos.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCSRegresarPanelNoProductos.Name = "btnCSRegresarPanelNoProductos"
        Me.btnCSRegresarPanelNoProductos.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Custom
        Me.btnCSRegresarPanelNoProductos.Size = New System.Drawing.Size(152, 39)
        Me.btnCSRegresarPanelNoProductos.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCSRegresarPanelNoProductos.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCSRegresarPanelNoProductos.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCSRegresarPanelNoProductos.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCSRegresarPanelNoProductos.TabIndex = 195
        Me.btnCSRegresarPanelNoProductos.Text = "Regresar <Esc>"
        Me.btnCSRegresarPanelNoProductos.UseThemes = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(12, 187)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(744, 25)
        Me.Label22.TabIndex = 193
        Me.Label22.Text = "Agregue productos a la pantalla de venta para consultar si cuentan con beneficios" & _
            "."
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(12, 249)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(770, 25)
        Me.Label17.TabIndex = 192
        Me.Label17.Text = "Consulte las promociones que Circulo de la Salud Oro tiene vigentes para sus clie" & _
            "ntes."
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.lblCSTarjetaPanelNoProductos)
        Me.GroupBox3.Controls.Add(Me.Label50)
        Me.GroupBox3.Controls.Add(Me.Label51)
        Me.GroupBox3.Controls.Add(Me.Label52)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox3.Location = New System.Drawing.Point(439, 57)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(409, 58)
        Me.GroupBox3.TabIndex = 191
        Me.GroupBox3.TabStop = False
        '
        'lblCSTarjetaPanelNoProductos
        '
        Me.lblCSTarjetaPanelNoProductos.AutoSize = True
        Me.lblCSTarjetaPanelNoProductos.BackColor = System.Drawing.Color.Transparent
        Me.lblCSTarjetaPanelNoProductos.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCSTarjetaPanelNoProductos.Location = New System.Drawing.Point(135, 10)
        Me.lblCSTarjetaPanelNoProductos.Name = "lblCSTarjetaPanelNoProductos"
        Me.lblCSTarjetaPanelNoProductos.Size = New System.Drawing.Size(0, 32)
        Me.lblCSTarjetaPanelNoProductos.TabIndex = 192
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(75, 10)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(0, 17)
        Me.Label50.TabIndex = 191
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(3, 10)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(136, 32)
        Me.Label51.TabIndex = 189
        Me.Label51.Text = "No. Tarjeta:"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Location = New System.Drawing.Point(79, 11)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(0, 16)
        Me.Label52.TabIndex = 190
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox3.Image = My.Resources.Resources.logo_oro_web
        Me.PictureBox3.Location = New System.Drawing.Point(2, 3)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(423, 166)
        Me.PictureBox3.TabIndex = 187
        Me.PictureBox3.TabStop = False
        '
        'pnlCSActualizarCliente
        '
        Me.pnlCSActualizarCliente.BackColor = System.Drawing.Color.White
        Me.pnlCSActualizarCliente.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlCSActualizarCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlCSActualizarCliente.Controls.Add(Me.cboCSEstadoAct)
        Me.pnlCSActualizarCliente.Controls.Add(Me.Label38)
        Me.pnlCSActualizarCliente.Controls.Add(Me.txtCSCelularAct)
        Me.pnlCSActualizarCliente.Controls.Add(Me.Label37)
        Me.pnlCSActualizarCliente.Controls.Add(Me.Label36)
        Me.pnlCSActualizarCliente.Controls.Add(Me.txtCSCiudadAct)
        Me.pnlCSActualizarCliente.Controls.Add(Me.Label35)
        Me.pnlCSActualizarCliente.Controls.Add(Me.txtCSColoniaAct)
        Me.pnlCSActualizarCliente.Controls.Add(Me.cboCSEdoCivilAct)
        Me.pnlCSActualizarCliente.Controls.Add(Me.Label34)
        Me.pnlCSActualizarCliente.Controls.Add(Me.Label33)
        Me.pnlCSActualizarCliente.Controls.Add(Me.txtCSDireccionAct)
        Me.pnlCSActualizarCliente.Controls.Add(Me.Label32)
        Me.pnlCSActualizarCliente.Controls.Add(Me.txtCSCurpAct)
        Me.pnlCSActualizarCliente.Controls.Add(Me.Label31)
        Me.pnlCSActualizarCliente.Controls.Add(Me.txtCSRFCAct)
        Me.pnlCSActualizarCliente.Controls.Add(Me.lblCSUsuarioActivoAct)
        Me.pnlCSActualizarCliente.Controls.Add(Me.Label18)
        Me.pnlCSActualizarCliente.Controls.Add(Me.Label19)
        Me.pnlCSActualizarCliente.Controls.Add(Me.dtpCSFechaNacAct)
        Me.pnlCSActualizarCliente.Controls.Add(Me.rbCSFemeninoAct)
        Me.pnlCSActualizarCliente.Controls.Add(Me.rbCSMasculinoAct)
        Me.pnlCSActualizarCliente.Controls.Add(Me.Label20)
        Me.pnlCSActualizarCliente.Controls.Add(Me.Label21)
        Me.pnlCSActualizarCliente.Controls.Add(Me.txtCSCPAct)
        Me.pnlCSActualizarCliente.Controls.Add(Me.GroupBox2)
        Me.pnlCSActualizarCliente.Controls.Add(Me.Panel3)
        Me.pnlCSActualizarCliente.Controls.Add(Me.PictureBox1)
        Me.pnlCSActualizarCliente.Controls.Add(Me.btnCSCancelarAct)
        Me.pnlCSActualizarCliente.Controls.Add(Me.btnCSActualizarTarjetaF9)
        Me.pnlCSActualizarCliente.Controls.Add(Me.Label25)
        Me.pnlCSActualizarCliente.Controls.Add(Me.Label26)
        Me.pnlCSActualizarCliente.Controls.Add(Me.Label27)
        Me.pnlCSActualizarCliente.Controls.Add(Me.Label28)
        Me.pnlCSActualizarCliente.Controls.Add(Me.Label29)
        Me.pnlCSActualizarCliente.Controls.Add(Me.Label30)
        Me.pnlCSActualizarCliente.Controls.Add(Me.txtCSEmailAct)
        Me.pnlCSActualizarCliente.Controls.Add(Me.txtCSTelefonoAct)
        Me.pnlCSActualizarCliente.Controls.Add(Me.txtCSApellidoMaternoAct)
        Me.pnlCSActualizarCliente.Controls.Add(Me.txtCSApellidoPaternoAct)
        Me.pnlCSActualizarCliente.Controls.Add(Me.txtCSNombreAct)
        Me.pnlCSActualizarCliente.Location = New System.Drawing.Point(306, 50)
        Me.pnlCSActualizarCliente.Name = "pnlCSActualizarCliente"
        Me.pnlCSActualizarCliente.Size = New System.Drawing.Size(498, 394)
        Me.pnlCSActualizarCliente.TabIndex = 201
        '
        'cboCSEstadoAct
        '
        Me.cboCSEstadoAct.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCSEstadoAct.FormattingEnabled = True
        Me.cboCSEstadoAct.Items.AddRange(New Object() {"Aguascalientes", "Baja California", "Baja California Sur", "Campeche", "Coahuila", "Colima", "Chiapas", "Chihuahua", "Distrito Federal", "Durango", "Guanajuato", "Hidalgo", "Jalisco", "México", "Michoacán", "Morelos", "Nayarit", "Nuevo León", "Oaxaca", "Puebla", "Querétaro", "Quintan Roo", "San Luis Potosí", "Sinaloa", "Sonora", "Tabasco", "Tamaulipas", "Tlaxcala", "Veracruz", "Yacatán", "Zacatecas"})
        Me.cboCSEstadoAct.Location = New System.Drawing.Point(19, 401)
        Me.cboCSEstadoAct.Name = "cboCSEstadoAct"
        Me.cboCSEstadoAct.Size = New System.Drawing.Size(45, 25)
        Me.cboCSEstadoAct.TabIndex = 11
        Me.cboCSEstadoAct.Visible = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(16, 427)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(51, 17)
        Me.Label38.TabIndex = 216
        Me.Label38.Text = "Celular"
        Me.Label38.Visible = False
        '
        'txtCSCelularAct
        '
        Me.txtCSCelularAct.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCSCelularAct.Location = New System.Drawing.Point(19, 446)
        Me.txtCSCelularAct.MaxLength = 10
        Me.txtCSCelularAct.Name = "txtCSCelularAct"
        Me.txtCSCelularAct.Size = New System.Drawing.Size(45, 25)
        Me.txtCSCelularAct.TabIndex = 14
        Me.txtCSCelularAct.Visible = False
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(16, 382)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(49, 17)
        Me.Label37.TabIndex = 214
        Me.Label37.Text = "Estado"
        Me.Label37.Visible = False
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(120, 425)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(51, 17)
        Me.Label36.TabIndex = 212
        Me.Label36.Text = "Ciudad"
        Me.Label36.Visible = False
        '
        'txtCSCiudadAct
        '
        Me.txtCSCiudadAct.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCSCiudadAct.Location = New System.Drawing.Point(121, 448)
        Me.txtCSCiudadAct.MaxLength = 60
        Me.txtCSCiudadAct.Name = "txtCSCiudadAct"
        Me.txtCSCiudadAct.Size = New System.Drawing.Size(48, 25)
        Me.txtCSCiudadAct.TabIndex = 10
        Me.txtCSCiudadAct.Visible = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(67, 382)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(55, 17)
        Me.Label35.TabIndex = 210
        Me.Label35.Text = "Colonia"
        Me.Label35.Visible = False
        '
        'txtCSColoniaAct
        '
        Me.txtCSColoniaAct.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCSColoniaAct.Location = New System.Drawing.Point(70, 401)
        Me.txtCSColoniaAct.MaxLength = 60
        Me.txtCSColoniaAct.Name = "txtCSColoniaAct"
        Me.txtCSColoniaAct.Size = New System.Drawing.Size(45, 25)
        Me.txtCSColoniaAct.TabIndex = 9
        Me.txtCSColoniaAct.Visible = False
        '
        'cboCSEdoCivilAct
        '
        Me.cboCSEdoCivilAct.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCSEdoCivilAct.FormattingEnabled = True
        Me.cboCSEdoCivilAct.Items.AddRange(New Object() {"Casado", "Soltero", "Divorciado", "Viudo"})
        Me.cboCSEdoCivilAct.Location = New System.Drawing.Point(127, 401)
        Me.cboCSEdoCivilAct.Name = "cboCSEdoCivilAct"
        Me.cboCSEdoCivilAct.Size = New System.Drawing.Size(44, 25)
        Me.cboCSEdoCivilAct.TabIndex = 7
        Me.cboCSEdoCivilAct.Visible = False
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(124, 384)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(80, 17)
        Me.Label34.TabIndex = 207
        Me.Label34.Text = "Estado Civil"
        Me.Label34.Visible = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(67, 429)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(66, 17)
        Me.Label33.TabIndex = 206
        Me.Label33.Text = "Dirección"
        Me.Label33.Visible = False
        '
        'txtCSDireccionAct
        '
        Me.txtCSDireccionAct.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCSDireccionAct.Location = New System.Drawing.Point(70, 448)
        Me.txtCSDireccionAct.MaxLength = 200
        Me.txtCSDireccionAct.Name = "txtCSDireccionAct"
        Me.txtCSDireccionAct.Size = New System.Drawing.Size(45, 25)
        Me.txtCSDireccionAct.TabIndex = 8
        Me.txtCSDireccionAct.Visible = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(202, 385)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(37, 17)
        Me.Label32.TabIndex = 204
        Me.Label32.Text = "Curp"
        Me.Label32.Visible = False
        '
        'txtCSCurpAct
        '
        Me.txtCSCurpAct.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCSCurpAct.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCSCurpAct.Location = New System.Drawing.Point(179, 401)
        Me.txtCSCurpAct.MaxLength = 18
        Me.txtCSCurpAct.Name = "txtCSCurpAct"
        Me.txtCSCurpAct.Size = New System.Drawing.Size(40, 25)
        Me.txtCSCurpAct.TabIndex = 5
        Me.txtCSCurpAct.Visible = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(176, 427)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(31, 17)
        Me.Label31.TabIndex = 202
        Me.Label31.Text = "RFC"
        Me.Label31.Visible = False
        '
        'txtCSRFCAct
        '
        Me.txtCSRFCAct.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCSRFCAct.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCSRFCAct.Location = New System.Drawing.Point(179, 449)
        Me.txtCSRFCAct.MaxLength = 13
        Me.txtCSRFCAct.Name = "txtCSRFCAct"
        Me.txtCSRFCAct.Size = New System.Drawing.Size(40, 25)
        Me.txtCSRFCAct.TabIndex = 4
        Me.txtCSRFCAct.Visible = False
        '
        'lblCSUsuarioActivoAct
        '
        Me.lblCSUsuarioActivoAct.AutoSize = True
        Me.lblCSUsuarioActivoAct.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCSUsuarioActivoAct.Location = New System.Drawing.Point(70, 305)
        Me.lblCSUsuarioActivoAct.Name = "lblCSUsuarioActivoAct"
        Me.lblCSUsuarioActivoAct.Size = New System.Drawing.Size(0, 20)
        Me.lblCSUsuarioActivoAct.TabIndex = 200
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(8, 308)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(59, 17)
        Me.Label18.TabIndex = 199
        Me.Label18.Text = "Usuario:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(292, 170)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(37, 17)
        Me.Label19.TabIndex = 196
        Me.Label19.Text = "Sexo"
        '
        'dtpCSFechaNacAct
        '
        Me.dtpCSFechaNacAct.CalendarFont = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpCSFechaNacAct.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpCSFechaNacAct.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpCSFechaNacAct.Location = New System.Drawing.Point(295, 127)
        Me.dtpCSFechaNacAct.Name = "dtpCSFechaNacAct"
        Me.dtpCSFechaNacAct.Size = New System.Drawing.Size(148, 25)
        Me.dtpCSFechaNacAct.TabIndex = 3
        '
        'rbCSFemeninoAct
        '
        Me.rbCSFemeninoAct.AutoSize = True
        Me.rbCSFemeninoAct.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbCSFemeninoAct.Location = New System.Drawing.Point(295, 217)
        Me.rbCSFemeninoAct.Name = "rbCSFemeninoAct"
        Me.rbCSFemeninoAct.Size = New System.Drawing.Size(82, 21)
        Me.rbCSFemeninoAct.TabIndex = 161
        Me.rbCSFemeninoAct.Text = "Femenino"
        Me.rbCSFemeninoAct.UseVisualStyleBackColor = True
        '
        'rbCSMasculinoAct
        '
        Me.rbCSMasculinoAct.AutoSize = True
        Me.rbCSMasculinoAct.Checked = True
        Me.rbCSMasculinoAct.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbCSMasculinoAct.Location = New System.Drawing.Point(295, 193)
        Me.rbCSMasculinoAct.Name = "rbCSMasculinoAct"
        Me.rbCSMasculinoAct.Size = New System.Drawing.Size(85, 21)
        Me.rbCSMasculinoAct.TabIndex = 6
        Me.rbCSMasculinoAct.TabStop = True
        Me.rbCSMasculinoAct.Text = "Masculino"
        Me.rbCSMasculinoAct.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(292, 107)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(137, 17)
        Me.Label20.TabIndex = 198
        Me.Label20.Text = "Fecha de Nacimiento"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(8, 249)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(94, 17)
        Me.Label21.TabIndex = 193
        Me.Label21.Text = "Código Postal"
        '
        'txtCSCPAct
        '
        Me.txtCSCPAct.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCSCPAct.Location = New System.Drawing.Point(11, 268)
        Me.txtCSCPAct.MaxLength = 5
        Me.txtCSCPAct.Name = "txtCSCPAct"
        Me.txtCSCPAct.Size = New System.Drawing.Size(87, 25)
        Me.txtCSCPAct.TabIndex = 12
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.lblCSNoTarjetaAct)
        Me.GroupBox2.Controls.Add(Me.lblCSNumTarjetaTexto)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox2.Location = New System.Drawing.Point(9, 58)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(216, 30)
        Me.GroupBox2.TabIndex = 191
        Me.GroupBox2.TabStop = False
        '
        'lblCSNoTarjetaAct
        '
        Me.lblCSNoTarjetaAct.AutoSize = True
        Me.lblCSNoTarjetaAct.BackColor = System.Drawing.Color.Transparent
        Me.lblCSNoTarjetaAct.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCSNoTarjetaAct.Location = New System.Drawing.Point(75, 10)
        Me.lblCSNoTarjetaAct.Name = "lblCSNoTarjetaAct"
        Me.lblCSNoTarjetaAct.Size = New System.Drawing.Size(0, 17)
        Me.lblCSNoTarjetaAct.TabIndex = 191
        '
        'lblCSNumTarjetaTexto
        '
        Me.lblCSNumTarjetaTexto.AutoSize = True
        Me.lblCSNumTarjetaTexto.BackColor = System.Drawing.Color.Transparent
        Me.lblCSNumTarjetaTexto.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCSNumTarjetaTexto.Location = New System.Drawing.Point(3, 10)
        Me.lblCSNumTarjetaTexto.Name = "lblCSNumTarjetaTexto"
        Me.lblCSNumTarjetaTexto.Size = New System.Drawing.Size(76, 17)
        Me.lblCSNumTarjetaTexto.TabIndex = 189
        Me.lblCSNumTarjetaTexto.Text = "No. Tarjeta:"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(79, 11)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(0, 16)
        Me.Label23.TabIndex = 190
        '
        'Panel3
        '
        Me.Panel3.BackgroundImage = My.Resources.Resources.PHEBannerEncabezadoGridTinto
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Location = New System.Drawing.Point(-1, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(534, 29)
        Me.Panel3.TabIndex = 188
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(170, 4)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(133, 21)
        Me.Label24.TabIndex = 167
        Me.Label24.Text = "Actualizar datos"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.logo_oro_web
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(232, 31)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(260, 73)
        Me.PictureBox1.TabIndex = 187
        Me.PictureBox1.TabStop = False
        '
        'btnCSCancelarAct
        '
        Me.btnCSCancelarAct.Appearance = Janus.Windows.UI.Appearance.FlatBorderless
        Me.btnCSCancelarAct.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCSCancelarAct.FlatBorderColor = System.Drawing.Color.Black
        Me.btnCSCancelarAct.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCSCancelarAct.Image = My.Resources.Resources._1258767295_button_cancel
        Me.btnCSCancelarAct.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnCSCancelarAct.Location = New System.Drawing.Point(263, 340)
        Me.btnCSCancelarAct.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCSCancelarAct.Name = "btnCSCancelarAct"
        Me.btnCSCancelarAct.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Custom
        Me.btnCSCancelarAct.Size = New System.Drawing.Size(152, 39)
        Me.btnCSCancelarAct.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCSCancelarAct.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCSCancelarAct.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCSCancelarAct.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCSCancelarAct.TabIndex = 17
        Me.btnCSCancelarAct.Text = "Cancelar <Esc>"
        Me.btnCSCancelarAct.UseThemes = False
        '
        'btnCSActualizarTarjetaF9
        '
        Me.btnCSActualizarTarjetaF9.Appearance = Janus.Windows.UI.Appearance.FlatBorderless
        Me.btnCSActualizarTarjetaF9.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCSActualizarTarjetaF9.FlatBorderColor = System.Drawing.Color.Black
        Me.btnCSActualizarTarjetaF9.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCSActualizarTarjetaF9.Image = My.Resources.Resources._1258767232_clean
        Me.btnCSActualizarTarjetaF9.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnCSActualizarTarjetaF9.Location = New System.Drawing.Point(97, 340)
        Me.btnCSActualizarTarjetaF9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCSActualizarTarjetaF9.Name = "btnCSActualizarTarjetaF9"
        Me.btnCSActualizarTarjetaF9.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Custom
        Me.btnCSActualizarTarjetaF9.Size = New System.Drawing.Size(152, 39)
        Me.btnCSActualizarTarjetaF9.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCSActualizarTarjetaF9.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCSActualizarTarjetaF9.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCSActualizarTarjetaF9.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCSActualizarTarjetaF9.TabIndex = 16
        Me.btnCSActualizarTarjetaF9.Text = "Actualizar <F9>"
        Me.btnCSActualizarTarjetaF9.UseThemes = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(5, 37)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(211, 17)
        Me.Label25.TabIndex = 168
        Me.Label25.Text = "Proporcione los datos del cliente"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(260, 248)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(42, 17)
        Me.Label26.TabIndex = 165
        Me.Label26.Text = "Email"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(108, 248)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(62, 17)
        Me.Label27.TabIndex = 164
        Me.Label27.Text = "Telefono"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(8, 196)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(116, 17)
        Me.Label28.TabIndex = 163
        Me.Label28.Text = "Apellido materno"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(8, 152)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(112, 17)
        Me.Label29.TabIndex = 162
        Me.Label29.Text = "Apellido paterno"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(8, 107)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(58, 17)
        Me.Label30.TabIndex = 161
        Me.Label30.Text = "Nombre"
        '
        'txtCSEmailAct
        '
        Me.txtCSEmailAct.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCSEmailAct.Location = New System.Drawing.Point(263, 268)
        Me.txtCSEmailAct.MaxLength = 100
        Me.txtCSEmailAct.Name = "txtCSEmailAct"
        Me.txtCSEmailAct.Size = New System.Drawing.Size(220, 25)
        Me.txtCSEmailAct.TabIndex = 15
        '
        'txtCSTelefonoAct
        '
        Me.txtCSTelefonoAct.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCSTelefonoAct.Location = New System.Drawing.Point(111, 268)
        Me.txtCSTelefonoAct.MaxLength = 10
        Me.txtCSTelefonoAct.Name = "txtCSTelefonoAct"
        Me.txtCSTelefonoAct.Size = New System.Drawing.Size(139, 25)
        Me.txtCSTelefonoAct.TabIndex = 13
        '
        'txtCSApellidoMaternoAct
        '
        Me.txtCSApellidoMaternoAct.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCSApellidoMaternoAct.Location = New System.Drawing.Point(11, 215)
        Me.txtCSApellidoMaternoAct.MaxLength = 100
        Me.txtCSApellidoMaternoAct.Name = "txtCSApellidoMaternoAct"
        Me.txtCSApellidoMaternoAct.Size = New System.Drawing.Size(264, 25)
        Me.txtCSApellidoMaternoAct.TabIndex = 2
        '
        'txtCSApellidoPaternoAct
        '
        Me.txtCSApellidoPaternoAct.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCSApellidoPaternoAct.Location = New System.Drawing.Point(11, 171)
        Me.txtCSApellidoPaternoAct.MaxLength = 100
        Me.txtCSApellidoPaternoAct.Name = "txtCSApellidoPaternoAct"
        Me.txtCSApellidoPaternoAct.Size = New System.Drawing.Size(264, 25)
        Me.txtCSApellidoPaternoAct.TabIndex = 1
        '
        'txtCSNombreAct
        '
        Me.txtCSNombreAct.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCSNombreAct.Location = New System.Drawing.Point(11, 127)
        Me.txtCSNombreAct.MaxLength = 100
        Me.txtCSNombreAct.Name = "txtCSNombreAct"
        Me.txtCSNombreAct.Size = New System.Drawing.Size(264, 25)
        Me.txtCSNombreAct.TabIndex = 0
        '
        'cajFrmCapturaVentasProgramasBeneficios
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.CerrarPantallaEsc = False
        Me.ClientSize = New System.Drawing.Size(880, 540)
        Me.Controls.Add(Me.pnlCSActualizarCliente)
        Me.Controls.Add(Me.pnlCSPanelNoProductos)
        Me.Controls.Add(Me.pnlCSPromocionPorProducto)
        Me.Controls.Add(Me.pnlCSHistorialCliente)
        Me.Controls.Add(Me.pnlActivarTarjeta)
        Me.Controls.Add(Me.pnlPromocionesEspeciales)
        Me.Controls.Add(Me.pnlBeneficiosRegresados)
        Me.Controls.Add(Me.gbOpcionesGenerales)
        Me.Controls.Add(Me.pnlSeleccionPrograma)
        Me.Name = "cajFrmCapturaVentasProgramasBeneficios"
        Me.ShowInTaskbar = False
        Me.Text = "Ventas - Programa de lealtad"
        Me.Controls.SetChildIndex(Me.txtConsulta, 0)
        Me.Controls.SetChildIndex(Me.pnlSeleccionPrograma, 0)
        Me.Controls.SetChildIndex(Me.gbOpcionesGenerales, 0)
        Me.Controls.SetChildIndex(Me.pnlBeneficiosRegresados, 0)
        Me.Controls.SetChildIndex(Me.pnlPromocionesEspeciales, 0)
        Me.Controls.SetChildIndex(Me.lblEncabezadoForma, 0)
        Me.Controls.SetChildIndex(Me.btnCerrar, 0)
        Me.Controls.SetChildIndex(Me.grdConsultaRapida, 0)
        Me.Controls.SetChildIndex(Me.pnlActivarTarjeta, 0)
        Me.Controls.SetChildIndex(Me.pnlCSHistorialCliente, 0)
        Me.Controls.SetChildIndex(Me.pnlCSPromocionPorProducto, 0)
        Me.Controls.SetChildIndex(Me.pnlCSPanelNoProductos, 0)
        Me.Controls.SetChildIndex(Me.pnlCSActualizarCliente, 0)
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSeleccionPrograma.ResumeLayout(False)
        Me.pnlSeleccionPrograma.PerformLayout()
        CType(Me.grdProgramasBeneficios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbCirculoDeLaSalud, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbCirculoDeLaSalud.ResumeLayout(False)
        Me.gbCirculoDeLaSalud.PerformLayout()
        CType(Me.gbLeerTarjeta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbLeerTarjeta.ResumeLayout(False)
        Me.gbLeerTarjeta.PerformLayout()
        CType(Me.txtNumeroTarjeta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPromocionesEspeciales.ResumeLayout(False)
        Me.pnlPromocionesEspeciales.PerformLayout()
        CType(Me.grdPromocionesEspeciales, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBeneficiosRegresados.ResumeLayout(False)
        Me.pnlBeneficiosRegresados.PerformLayout()
        CType(Me.grdInformacionProducto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdProductos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlActivarTarjeta.ResumeLayout(False)
        Me.pnlActivarTarjeta.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbOpcionesGenerales.ResumeLayout(False)
        Me.pnlCSHistorialCliente.ResumeLayout(False)
        Me.pnlCSHistorialCliente.PerformLayout()
        CType(Me.grdCSHistorialCliente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCSPromocionPorProducto.ResumeLayout(False)
        Me.pnlCSPromocionPorProducto.PerformLayout()
        CType(Me.txtCSPPPConsultaProducto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbCSConsultaPorProducto.ResumeLayout(False)
        Me.gbCSConsultaPorProducto.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCSPanelNoProductos.ResumeLayout(False)
        Me.pnlCSPanelNoProductos.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCSActualizarCliente.ResumeLayout(False)
        Me.pnlCSActualizarCliente.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
