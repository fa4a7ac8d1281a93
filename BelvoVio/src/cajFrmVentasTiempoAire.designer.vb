Partial Class cajFrmVentasTiempoAire
    Inherits BelvoVio.cnfFrmBase

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cajFrmVentasTiempoAire))
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.pnlTelefonicas = New System.Windows.Forms.Panel
        Me.btnMasRecarga = New System.Windows.Forms.Button
        Me.btnCierto = New System.Windows.Forms.Button
        Me.btnTuenti = New System.Windows.Forms.Button
        Me.btnMazTiempo = New System.Windows.Forms.Button
        Me.btnVirgin = New System.Windows.Forms.Button
        Me.gbSeleccionTelefonica = New System.Windows.Forms.GroupBox
        Me.lblSeleccionTelefonica = New System.Windows.Forms.Label
        Me.btnNextel = New System.Windows.Forms.Button
        Me.btnUnefon = New System.Windows.Forms.Button
        Me.btnIusacell = New System.Windows.Forms.Button
        Me.btnMovistar = New System.Windows.Forms.Button
        Me.btnTelcel = New System.Windows.Forms.Button
        Me.pbSelUnefon = New System.Windows.Forms.PictureBox
        Me.pbSelIusacell = New System.Windows.Forms.PictureBox
        Me.pbSelMovistar = New System.Windows.Forms.PictureBox
        Me.pbSelTelcel = New System.Windows.Forms.PictureBox
        Me.grdTelefonicas = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.ServiciosDS = New ModuloVentas.ServiciosDS
        Me.pnlMonto = New System.Windows.Forms.Panel
        Me.pbMonto = New System.Windows.Forms.PictureBox
        Me.grdMontos = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.pnlNumTelefono = New System.Windows.Forms.Panel
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox
        Me.txtTelefono2 = New System.Windows.Forms.TextBox
        Me.txtTelefono1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.pbNumeroTelefono = New System.Windows.Forms.PictureBox
        Me.VentasDS = New ModuloVentas.VentasDS
        Me.pnlRegistroPago = New System.Windows.Forms.Panel
        Me.UiGroupBox2 = New Janus.Windows.EditControls.UIGroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblComision = New Infragistics.Win.Misc.UltraLabel
        Me.txtImportePago = New C1.Win.C1Input.C1TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblCambio = New Infragistics.Win.Misc.UltraLabel
        Me.Label6 = New System.Windows.Forms.Label
        Me.pbRegistroPago = New System.Windows.Forms.PictureBox
        Me.lblCajero = New Infragistics.Win.Misc.UltraLabel
        Me.lblImporteTotalVenta = New Infragistics.Win.Misc.UltraLabel
        Me.lblTotalVenta = New Infragistics.Win.Misc.UltraLabel
        Me.btnContinuar = New Infragistics.Win.Misc.UltraButton
        Me.btnRegresar = New Infragistics.Win.Misc.UltraButton
        Me.PHEDatalogic = New System.Diagnostics.EventLog
        Me.btnSaldo3V = New System.Windows.Forms.Button
        Me.btnSaldoServyTAE = New System.Windows.Forms.Button
        Me.gbConsultaSaldosST = New System.Windows.Forms.GroupBox
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTelefonicas.SuspendLayout()
        Me.gbSeleccionTelefonica.SuspendLayout()
        CType(Me.pbSelUnefon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbSelIusacell, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbSelMovistar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbSelTelcel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdTelefonicas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServiciosDS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMonto.SuspendLayout()
        CType(Me.pbMonto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMontos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlNumTelefono.SuspendLayout()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        CType(Me.pbNumeroTelefono, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VentasDS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRegistroPago.SuspendLayout()
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox2.SuspendLayout()
        CType(Me.txtImportePago, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbRegistroPago, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PHEDatalogic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbConsultaSaldosST.SuspendLayout()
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
        'pnlTelefonicas
        '
        Me.pnlTelefonicas.Controls.Add(Me.btnMasRecarga)
        Me.pnlTelefonicas.Controls.Add(Me.btnCierto)
        Me.pnlTelefonicas.Controls.Add(Me.btnTuenti)
        Me.pnlTelefonicas.Controls.Add(Me.btnMazTiempo)
        Me.pnlTelefonicas.Controls.Add(Me.btnVirgin)
        Me.pnlTelefonicas.Controls.Add(Me.gbSeleccionTelefonica)
        Me.pnlTelefonicas.Controls.Add(Me.btnNextel)
        Me.pnlTelefonicas.Controls.Add(Me.btnUnefon)
        Me.pnlTelefonicas.Controls.Add(Me.btnIusacell)
        Me.pnlTelefonicas.Controls.Add(Me.btnMovistar)
        Me.pnlTelefonicas.Controls.Add(Me.btnTelcel)
        Me.pnlTelefonicas.Controls.Add(Me.pbSelUnefon)
        Me.pnlTelefonicas.Controls.Add(Me.pbSelIusacell)
        Me.pnlTelefonicas.Controls.Add(Me.pbSelMovistar)
        Me.pnlTelefonicas.Controls.Add(Me.pbSelTelcel)
        Me.pnlTelefonicas.Controls.Add(Me.grdTelefonicas)
        Me.pnlTelefonicas.Location = New System.Drawing.Point(11, 58)
        Me.pnlTelefonicas.Name = "pnlTelefonicas"
        Me.pnlTelefonicas.Size = New System.Drawing.Size(670, 363)
        Me.pnlTelefonicas.TabIndex = 121
        '
        'btnMasRecarga
        '
        Me.btnMasRecarga.BackColor = System.Drawing.Color.White
        Me.btnMasRecarga.BackgroundImage = My.Resources.Resources.Logo_Mas_Recargas_1
        Me.btnMasRecarga.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnMasRecarga.Location = New System.Drawing.Point(28, 304)
        Me.btnMasRecarga.Name = "btnMasRecarga"
        Me.btnMasRecarga.Size = New System.Drawing.Size(190, 82)
        Me.btnMasRecarga.TabIndex = 26
        Me.btnMasRecarga.UseVisualStyleBackColor = False
        '
        'btnCierto
        '
        Me.btnCierto.BackColor = System.Drawing.Color.White
        Me.btnCierto.BackgroundImage = My.Resources.Resources.cierto_logo
        Me.btnCierto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnCierto.Location = New System.Drawing.Point(437, 256)
        Me.btnCierto.Name = "btnCierto"
        Me.btnCierto.Size = New System.Drawing.Size(190, 82)
        Me.btnCierto.TabIndex = 25
        Me.btnCierto.UseVisualStyleBackColor = False
        '
        'btnTuenti
        '
        Me.btnTuenti.BackColor = System.Drawing.Color.White
        Me.btnTuenti.BackgroundImage = My.Resources.Resources.tuenti_logo
        Me.btnTuenti.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnTuenti.Location = New System.Drawing.Point(232, 256)
        Me.btnTuenti.Name = "btnTuenti"
        Me.btnTuenti.Size = New System.Drawing.Size(190, 82)
        Me.btnTuenti.TabIndex = 24
        Me.btnTuenti.UseVisualStyleBackColor = False
        '
        'btnMazTiempo
        '
        Me.btnMazTiempo.BackColor = System.Drawing.Color.White
        Me.btnMazTiempo.BackgroundImage = My.Resources.Resources.MAZTIEMPO_Chico
        Me.btnMazTiempo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnMazTiempo.Location = New System.Drawing.Point(28, 256)
        Me.btnMazTiempo.Name = "btnMazTiempo"
        Me.btnMazTiempo.Size = New System.Drawing.Size(190, 82)
        Me.btnMazTiempo.TabIndex = 23
        Me.btnMazTiempo.UseVisualStyleBackColor = False
        '
        'btnVirgin
        '
        Me.btnVirgin.BackColor = System.Drawing.Color.White
        Me.btnVirgin.BackgroundImage = My.Resources.Resources.Virgin1
        Me.btnVirgin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnVirgin.Location = New System.Drawing.Point(437, 171)
        Me.btnVirgin.Name = "btnVirgin"
        Me.btnVirgin.Size = New System.Drawing.Size(190, 82)
        Me.btnVirgin.TabIndex = 22
        Me.btnVirgin.UseVisualStyleBackColor = False
        '
        'gbSeleccionTelefonica
        '
        Me.gbSeleccionTelefonica.Controls.Add(Me.lblSeleccionTelefonica)
        Me.gbSeleccionTelefonica.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.gbSeleccionTelefonica.Location = New System.Drawing.Point(102, 14)
        Me.gbSeleccionTelefonica.Name = "gbSeleccionTelefonica"
        Me.gbSeleccionTelefonica.Size = New System.Drawing.Size(440, 58)
        Me.gbSeleccionTelefonica.TabIndex = 21
        Me.gbSeleccionTelefonica.TabStop = False
        '
        'lblSeleccionTelefonica
        '
        Me.lblSeleccionTelefonica.AutoSize = True
        Me.lblSeleccionTelefonica.BackColor = System.Drawing.Color.Transparent
        Me.lblSeleccionTelefonica.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSeleccionTelefonica.Location = New System.Drawing.Point(94, 18)
        Me.lblSeleccionTelefonica.Name = "lblSeleccionTelefonica"
        Me.lblSeleccionTelefonica.Size = New System.Drawing.Size(258, 32)
        Me.lblSeleccionTelefonica.TabIndex = 20
        Me.lblSeleccionTelefonica.Text = "Seleccione Telefónica"
        '
        'btnNextel
        '
        Me.btnNextel.BackColor = System.Drawing.Color.White
        Me.btnNextel.BackgroundImage = My.Resources.Resources.Logo_ATT_Trans
        Me.btnNextel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnNextel.Location = New System.Drawing.Point(232, 170)
        Me.btnNextel.Name = "btnNextel"
        Me.btnNextel.Size = New System.Drawing.Size(190, 82)
        Me.btnNextel.TabIndex = 19
        Me.btnNextel.UseVisualStyleBackColor = False
        '
        'btnUnefon
        '
        Me.btnUnefon.BackColor = System.Drawing.Color.White
        Me.btnUnefon.BackgroundImage = My.Resources.Resources.LogoUnefon
        Me.btnUnefon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnUnefon.Location = New System.Drawing.Point(28, 170)
        Me.btnUnefon.Name = "btnUnefon"
        Me.btnUnefon.Size = New System.Drawing.Size(190, 82)
        Me.btnUnefon.TabIndex = 18
        Me.btnUnefon.UseVisualStyleBackColor = False
        '
        'btnIusacell
        '
        Me.btnIusacell.BackColor = System.Drawing.Color.White
        Me.btnIusacell.BackgroundImage = My.Resources.Resources.ATTIUSATrans
        Me.btnIusacell.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnIusacell.Location = New System.Drawing.Point(437, 80)
        Me.btnIusacell.Name = "btnIusacell"
        Me.btnIusacell.Size = New System.Drawing.Size(190, 82)
        Me.btnIusacell.TabIndex = 17
        Me.btnIusacell.UseVisualStyleBackColor = False
        '
        'btnMovistar
        '
        Me.btnMovistar.BackColor = System.Drawing.Color.White
        Me.btnMovistar.BackgroundImage = My.Resources.Resources.movistar
        Me.btnMovistar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnMovistar.Location = New System.Drawing.Point(232, 80)
        Me.btnMovistar.Name = "btnMovistar"
        Me.btnMovistar.Size = New System.Drawing.Size(190, 82)
        Me.btnMovistar.TabIndex = 16
        Me.btnMovistar.UseVisualStyleBackColor = False
        '
        'btnTelcel
        '
        Me.btnTelcel.BackColor = System.Drawing.Color.White
        Me.btnTelcel.BackgroundImage = My.Resources.Resources.Telcel_Logo
        Me.btnTelcel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnTelcel.Location = New System.Drawing.Point(28, 80)
        Me.btnTelcel.Name = "btnTelcel"
        Me.btnTelcel.Size = New System.Drawing.Size(190, 82)
        Me.btnTelcel.TabIndex = 15
        Me.btnTelcel.UseVisualStyleBackColor = False
        '
        'pbSelUnefon
        '
        Me.pbSelUnefon.BackgroundImage = My.Resources.Resources.LogoUnefon1
        Me.pbSelUnefon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pbSelUnefon.Location = New System.Drawing.Point(250, 304)
        Me.pbSelUnefon.Name = "pbSelUnefon"
        Me.pbSelUnefon.Size = New System.Drawing.Size(165, 55)
        Me.pbSelUnefon.TabIndex = 14
        Me.pbSelUnefon.TabStop = False
        Me.pbSelUnefon.Visible = False
        '
        'pbSelIusacell
        '
        Me.pbSelIusacell.BackgroundImage = My.Resources.Resources.LogoTelefonicaIusacel1
        Me.pbSelIusacell.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pbSelIusacell.Location = New System.Drawing.Point(250, 232)
        Me.pbSelIusacell.Name = "pbSelIusacell"
        Me.pbSelIusacell.Size = New System.Drawing.Size(165, 55)
        Me.pbSelIusacell.TabIndex = 13
        Me.pbSelIusacell.TabStop = False
        Me.pbSelIusacell.Visible = False
        '
        'pbSelMovistar
        '
        Me.pbSelMovistar.BackColor = System.Drawing.Color.Transparent
        Me.pbSelMovistar.BackgroundImage = My.Resources.Resources.LogoTelefonicaMovistar
        Me.pbSelMovistar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pbSelMovistar.Location = New System.Drawing.Point(250, 163)
        Me.pbSelMovistar.Name = "pbSelMovistar"
        Me.pbSelMovistar.Size = New System.Drawing.Size(165, 55)
        Me.pbSelMovistar.TabIndex = 12
        Me.pbSelMovistar.TabStop = False
        Me.pbSelMovistar.Visible = False
        '
        'pbSelTelcel
        '
        Me.pbSelTelcel.BackColor = System.Drawing.Color.Transparent
        Me.pbSelTelcel.BackgroundImage = My.Resources.Resources.LogoTelefonicaTelcel
        Me.pbSelTelcel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pbSelTelcel.Location = New System.Drawing.Point(250, 93)
        Me.pbSelTelcel.Name = "pbSelTelcel"
        Me.pbSelTelcel.Size = New System.Drawing.Size(165, 55)
        Me.pbSelTelcel.TabIndex = 11
        Me.pbSelTelcel.TabStop = False
        Me.pbSelTelcel.Visible = False
        '
        'grdTelefonicas
        '
        Me.grdTelefonicas.AllowColMove = False
        Me.grdTelefonicas.AllowColSelect = False
        Me.grdTelefonicas.AllowDelete = True
        Me.grdTelefonicas.AllowFilter = False
        Me.grdTelefonicas.AllowRowSelect = False
        Me.grdTelefonicas.AllowSort = False
        Me.grdTelefonicas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdTelefonicas.CaptionHeight = 22
        Me.grdTelefonicas.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdTelefonicas.DataMember = "telefonicasDT"
        Me.grdTelefonicas.DataSource = Me.ServiciosDS
        Me.grdTelefonicas.EmptyRows = True
        Me.grdTelefonicas.ExtendRightColumn = True
        Me.grdTelefonicas.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdTelefonicas.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdTelefonicas.Images.Add(CType(resources.GetObject("grdTelefonicas.Images"), System.Drawing.Image))
        Me.grdTelefonicas.Images.Add(CType(resources.GetObject("grdTelefonicas.Images1"), System.Drawing.Image))
        Me.grdTelefonicas.Images.Add(CType(resources.GetObject("grdTelefonicas.Images2"), System.Drawing.Image))
        Me.grdTelefonicas.Images.Add(CType(resources.GetObject("grdTelefonicas.Images3"), System.Drawing.Image))
        Me.grdTelefonicas.Images.Add(CType(resources.GetObject("grdTelefonicas.Images4"), System.Drawing.Image))
        Me.grdTelefonicas.Images.Add(CType(resources.GetObject("grdTelefonicas.Images5"), System.Drawing.Image))
        Me.grdTelefonicas.Images.Add(CType(resources.GetObject("grdTelefonicas.Images6"), System.Drawing.Image))
        Me.grdTelefonicas.LinesPerRow = 2
        Me.grdTelefonicas.Location = New System.Drawing.Point(123, 39)
        Me.grdTelefonicas.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdTelefonicas.Name = "grdTelefonicas"
        Me.grdTelefonicas.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdTelefonicas.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdTelefonicas.PreviewInfo.ZoomFactor = 75
        Me.grdTelefonicas.PrintInfo.PageSettings = CType(resources.GetObject("grdTelefonicas.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdTelefonicas.RecordSelectors = False
        Me.grdTelefonicas.RecordSelectorWidth = 17
        Me.grdTelefonicas.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdTelefonicas.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdTelefonicas.RowHeight = 70
        Me.grdTelefonicas.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdTelefonicas.Size = New System.Drawing.Size(419, 329)
        Me.grdTelefonicas.TabIndex = 10
        Me.grdTelefonicas.Text = "C1TrueDBGrid1"
        Me.grdTelefonicas.Visible = False
        Me.grdTelefonicas.PropBag = resources.GetString("grdTelefonicas.PropBag")
        '
        'ServiciosDS
        '
        Me.ServiciosDS.DataSetName = "ServiciosDS"
        Me.ServiciosDS.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'pnlMonto
        '
        Me.pnlMonto.Controls.Add(Me.pbMonto)
        Me.pnlMonto.Controls.Add(Me.grdMontos)
        Me.pnlMonto.Location = New System.Drawing.Point(8, 46)
        Me.pnlMonto.Name = "pnlMonto"
        Me.pnlMonto.Size = New System.Drawing.Size(670, 385)
        Me.pnlMonto.TabIndex = 122
        '
        'pbMonto
        '
        Me.pbMonto.BackgroundImage = My.Resources.Resources.telcel_2
        Me.pbMonto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbMonto.Location = New System.Drawing.Point(4, 4)
        Me.pbMonto.Name = "pbMonto"
        Me.pbMonto.Size = New System.Drawing.Size(165, 55)
        Me.pbMonto.TabIndex = 12
        Me.pbMonto.TabStop = False
        '
        'grdMontos
        '
        Me.grdMontos.AllowColMove = False
        Me.grdMontos.AllowColSelect = False
        Me.grdMontos.AllowDelete = True
        Me.grdMontos.AllowFilter = False
        Me.grdMontos.AllowRowSelect = False
        Me.grdMontos.AllowSort = False
        Me.grdMontos.AlternatingRows = True
        Me.grdMontos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdMontos.CaptionHeight = 22
        Me.grdMontos.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdMontos.DataMember = "detalleTelefonicaDT"
        Me.grdMontos.DataSource = Me.ServiciosDS
        Me.grdMontos.EmptyRows = True
        Me.grdMontos.ExtendRightColumn = True
        Me.grdMontos.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdMontos.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdMontos.Images.Add(CType(resources.GetObject("grdMontos.Images"), System.Drawing.Image))
        Me.grdMontos.Images.Add(CType(resources.GetObject("grdMontos.Images1"), System.Drawing.Image))
        Me.grdMontos.Images.Add(CType(resources.GetObject("grdMontos.Images2"), System.Drawing.Image))
        Me.grdMontos.Images.Add(CType(resources.GetObject("grdMontos.Images3"), System.Drawing.Image))
        Me.grdMontos.Images.Add(CType(resources.GetObject("grdMontos.Images4"), System.Drawing.Image))
        Me.grdMontos.Images.Add(CType(resources.GetObject("grdMontos.Images5"), System.Drawing.Image))
        Me.grdMontos.Images.Add(CType(resources.GetObject("grdMontos.Images6"), System.Drawing.Image))
        Me.grdMontos.LinesPerRow = 2
        Me.grdMontos.Location = New System.Drawing.Point(123, 70)
        Me.grdMontos.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdMontos.Name = "grdMontos"
        Me.grdMontos.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdMontos.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdMontos.PreviewInfo.ZoomFactor = 75
        Me.grdMontos.PrintInfo.PageSettings = CType(resources.GetObject("grdMontos.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdMontos.RecordSelectors = False
        Me.grdMontos.RecordSelectorWidth = 17
        Me.grdMontos.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdMontos.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdMontos.RowHeight = 37
        Me.grdMontos.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdMontos.Size = New System.Drawing.Size(419, 309)
        Me.grdMontos.TabIndex = 11
        Me.grdMontos.Text = "C1TrueDBGrid1"
        Me.grdMontos.PropBag = resources.GetString("grdMontos.PropBag")
        '
        'pnlNumTelefono
        '
        Me.pnlNumTelefono.Controls.Add(Me.UiGroupBox1)
        Me.pnlNumTelefono.Controls.Add(Me.pbNumeroTelefono)
        Me.pnlNumTelefono.Location = New System.Drawing.Point(1, 72)
        Me.pnlNumTelefono.Name = "pnlNumTelefono"
        Me.pnlNumTelefono.Size = New System.Drawing.Size(670, 385)
        Me.pnlNumTelefono.TabIndex = 123
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.BorderColor = System.Drawing.Color.Navy
        Me.UiGroupBox1.Controls.Add(Me.txtTelefono2)
        Me.UiGroupBox1.Controls.Add(Me.txtTelefono1)
        Me.UiGroupBox1.Controls.Add(Me.Label1)
        Me.UiGroupBox1.Location = New System.Drawing.Point(123, 90)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(419, 265)
        Me.UiGroupBox1.TabIndex = 128
        '
        'txtTelefono2
        '
        Me.txtTelefono2.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefono2.Location = New System.Drawing.Point(73, 177)
        Me.txtTelefono2.MaxLength = 10
        Me.txtTelefono2.Name = "txtTelefono2"
        Me.txtTelefono2.Size = New System.Drawing.Size(272, 35)
        Me.txtTelefono2.TabIndex = 16
        Me.txtTelefono2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTelefono1
        '
        Me.txtTelefono1.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefono1.Location = New System.Drawing.Point(73, 114)
        Me.txtTelefono1.MaxLength = 10
        Me.txtTelefono1.Name = "txtTelefono1"
        Me.txtTelefono1.Size = New System.Drawing.Size(272, 35)
        Me.txtTelefono1.TabIndex = 15
        Me.txtTelefono1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(89, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(250, 32)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Número de Teléfono"
        '
        'pbNumeroTelefono
        '
        Me.pbNumeroTelefono.BackgroundImage = My.Resources.Resources.telcel_2
        Me.pbNumeroTelefono.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbNumeroTelefono.Location = New System.Drawing.Point(4, 4)
        Me.pbNumeroTelefono.Name = "pbNumeroTelefono"
        Me.pbNumeroTelefono.Size = New System.Drawing.Size(165, 55)
        Me.pbNumeroTelefono.TabIndex = 13
        Me.pbNumeroTelefono.TabStop = False
        '
        'VentasDS
        '
        Me.VentasDS.DataSetName = "VentasDS"
        Me.VentasDS.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'pnlRegistroPago
        '
        Me.pnlRegistroPago.Controls.Add(Me.UiGroupBox2)
        Me.pnlRegistroPago.Controls.Add(Me.pbRegistroPago)
        Me.pnlRegistroPago.Location = New System.Drawing.Point(54, 42)
        Me.pnlRegistroPago.Name = "pnlRegistroPago"
        Me.pnlRegistroPago.Size = New System.Drawing.Size(670, 385)
        Me.pnlRegistroPago.TabIndex = 149
        Me.pnlRegistroPago.Visible = False
        '
        'UiGroupBox2
        '
        Me.UiGroupBox2.BorderColor = System.Drawing.Color.Navy
        Me.UiGroupBox2.Controls.Add(Me.Label3)
        Me.UiGroupBox2.Controls.Add(Me.lblComision)
        Me.UiGroupBox2.Controls.Add(Me.txtImportePago)
        Me.UiGroupBox2.Controls.Add(Me.Label2)
        Me.UiGroupBox2.Controls.Add(Me.lblCambio)
        Me.UiGroupBox2.Controls.Add(Me.Label6)
        Me.UiGroupBox2.Location = New System.Drawing.Point(123, 89)
        Me.UiGroupBox2.Name = "UiGroupBox2"
        Me.UiGroupBox2.Size = New System.Drawing.Size(419, 265)
        Me.UiGroupBox2.TabIndex = 159
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(115, 149)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(82, 21)
        Me.Label3.TabIndex = 159
        Me.Label3.Text = "Comisión"
        '
        'lblComision
        '
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(72, Byte), Integer))
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblComision.Appearance = Appearance4
        Me.lblComision.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblComision.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComision.Location = New System.Drawing.Point(203, 142)
        Me.lblComision.Name = "lblComision"
        Me.lblComision.Size = New System.Drawing.Size(122, 29)
        Me.lblComision.TabIndex = 158
        Me.lblComision.Text = "$ 5.00"
        '
        'txtImportePago
        '
        Me.txtImportePago.AcceptsEscape = False
        Me.txtImportePago.AcceptsTab = True
        Me.txtImportePago.CustomFormat = "##,###,##0.00"
        Me.txtImportePago.DataType = GetType(Double)
        Me.txtImportePago.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImportePago.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtImportePago.Location = New System.Drawing.Point(116, 104)
        Me.txtImportePago.Name = "txtImportePago"
        Me.txtImportePago.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None
        Me.txtImportePago.Size = New System.Drawing.Size(209, 35)
        Me.txtImportePago.TabIndex = 157
        Me.txtImportePago.Tag = Nothing
        Me.txtImportePago.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(120, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(207, 32)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Importe de Pago"
        '
        'lblCambio
        '
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(72, Byte), Integer))
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblCambio.Appearance = Appearance6
        Me.lblCambio.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblCambio.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCambio.Location = New System.Drawing.Point(189, 177)
        Me.lblCambio.Name = "lblCambio"
        Me.lblCambio.Size = New System.Drawing.Size(136, 35)
        Me.lblCambio.TabIndex = 156
        Me.lblCambio.Text = "$ 180.00"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(115, 186)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 21)
        Me.Label6.TabIndex = 155
        Me.Label6.Text = "Cambio"
        '
        'pbRegistroPago
        '
        Me.pbRegistroPago.BackgroundImage = My.Resources.Resources.telcel_2
        Me.pbRegistroPago.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbRegistroPago.Location = New System.Drawing.Point(4, 4)
        Me.pbRegistroPago.Name = "pbRegistroPago"
        Me.pbRegistroPago.Size = New System.Drawing.Size(165, 55)
        Me.pbRegistroPago.TabIndex = 153
        Me.pbRegistroPago.TabStop = False
        '
        'lblCajero
        '
        Me.lblCajero.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCajero.Location = New System.Drawing.Point(10, 514)
        Me.lblCajero.Name = "lblCajero"
        Me.lblCajero.Size = New System.Drawing.Size(416, 23)
        Me.lblCajero.TabIndex = 152
        Me.lblCajero.Text = "Le atiende: Cajero1"
        '
        'lblImporteTotalVenta
        '
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance5.BorderColor3DBase = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance5.ForeColor = System.Drawing.Color.White
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblImporteTotalVenta.Appearance = Appearance5
        Me.lblImporteTotalVenta.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblImporteTotalVenta.Font = New System.Drawing.Font("Segoe UI", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImporteTotalVenta.Location = New System.Drawing.Point(639, 429)
        Me.lblImporteTotalVenta.Name = "lblImporteTotalVenta"
        Me.lblImporteTotalVenta.Size = New System.Drawing.Size(237, 60)
        Me.lblImporteTotalVenta.TabIndex = 151
        Me.lblImporteTotalVenta.Text = "$  99,999.99"
        '
        'lblTotalVenta
        '
        Appearance2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance2.TextHAlignAsString = "Center"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblTotalVenta.Appearance = Appearance2
        Me.lblTotalVenta.Font = New System.Drawing.Font("Segoe UI", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalVenta.Location = New System.Drawing.Point(561, 429)
        Me.lblTotalVenta.Name = "lblTotalVenta"
        Me.lblTotalVenta.Size = New System.Drawing.Size(82, 58)
        Me.lblTotalVenta.TabIndex = 150
        Me.lblTotalVenta.Text = "Total"
        '
        'btnContinuar
        '
        Appearance1.Image = My.Resources.Resources.next2
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnContinuar.Appearance = Appearance1
        Me.btnContinuar.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContinuar.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnContinuar.Location = New System.Drawing.Point(766, 493)
        Me.btnContinuar.Name = "btnContinuar"
        Me.btnContinuar.Size = New System.Drawing.Size(111, 46)
        Me.btnContinuar.TabIndex = 153
        Me.btnContinuar.Text = "<ENTER> Continuar"
        '
        'btnRegresar
        '
        Appearance3.Image = My.Resources.Resources.back2
        Me.btnRegresar.Appearance = Appearance3
        Me.btnRegresar.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegresar.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnRegresar.Location = New System.Drawing.Point(654, 494)
        Me.btnRegresar.Name = "btnRegresar"
        Me.btnRegresar.Size = New System.Drawing.Size(111, 46)
        Me.btnRegresar.TabIndex = 154
        Me.btnRegresar.Text = "<Esc> Regresar"
        '
        'PHEDatalogic
        '
        Me.PHEDatalogic.SynchronizingObject = Me
        '
        'btnSaldo3V
        '
        Me.btnSaldo3V.BackColor = System.Drawing.Color.White
        Me.btnSaldo3V.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSaldo3V.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaldo3V.Location = New System.Drawing.Point(15, 18)
        Me.btnSaldo3V.Name = "btnSaldo3V"
        Me.btnSaldo3V.Size = New System.Drawing.Size(112, 53)
        Me.btnSaldo3V.TabIndex = 155
        Me.btnSaldo3V.Text = "Consultar Saldo GercoCel"
        Me.btnSaldo3V.UseVisualStyleBackColor = False
        Me.btnSaldo3V.Visible = False
        '
        'btnSaldoServyTAE
        '
        Me.btnSaldoServyTAE.BackColor = System.Drawing.Color.White
        Me.btnSaldoServyTAE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnSaldoServyTAE.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaldoServyTAE.Location = New System.Drawing.Point(187, 18)
        Me.btnSaldoServyTAE.Name = "btnSaldoServyTAE"
        Me.btnSaldoServyTAE.Size = New System.Drawing.Size(112, 53)
        Me.btnSaldoServyTAE.TabIndex = 156
        Me.btnSaldoServyTAE.Text = "Consultar Saldo ServyTAE"
        Me.btnSaldoServyTAE.UseVisualStyleBackColor = False
        Me.btnSaldoServyTAE.Visible = False
        '
        'gbConsultaSaldosST
        '
        Me.gbConsultaSaldosST.BackColor = System.Drawing.Color.Transparent
        Me.gbConsultaSaldosST.Controls.Add(Me.btnSaldo3V)
        Me.gbConsultaSaldosST.Controls.Add(Me.btnSaldoServyTAE)
        Me.gbConsultaSaldosST.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbConsultaSaldosST.Location = New System.Drawing.Point(230, 421)
        Me.gbConsultaSaldosST.Name = "gbConsultaSaldosST"
        Me.gbConsultaSaldosST.Size = New System.Drawing.Size(319, 79)
        Me.gbConsultaSaldosST.TabIndex = 157
        Me.gbConsultaSaldosST.TabStop = False
        Me.gbConsultaSaldosST.Visible = False
        '
        'cajFrmVentasTiempoAire
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.CerrarPantallaEsc = False
        Me.ClientSize = New System.Drawing.Size(880, 540)
        Me.Controls.Add(Me.gbConsultaSaldosST)
        Me.Controls.Add(Me.pnlTelefonicas)
        Me.Controls.Add(Me.pnlRegistroPago)
        Me.Controls.Add(Me.pnlMonto)
        Me.Controls.Add(Me.pnlNumTelefono)
        Me.Controls.Add(Me.btnRegresar)
        Me.Controls.Add(Me.btnContinuar)
        Me.Controls.Add(Me.lblCajero)
        Me.Controls.Add(Me.lblImporteTotalVenta)
        Me.Controls.Add(Me.lblTotalVenta)
        Me.Name = "cajFrmVentasTiempoAire"
        Me.Text = "Recargas TAE"
        Me.Controls.SetChildIndex(Me.lblTotalVenta, 0)
        Me.Controls.SetChildIndex(Me.lblImporteTotalVenta, 0)
        Me.Controls.SetChildIndex(Me.lblCajero, 0)
        Me.Controls.SetChildIndex(Me.txtConsulta, 0)
        Me.Controls.SetChildIndex(Me.lblEncabezadoForma, 0)
        Me.Controls.SetChildIndex(Me.btnCerrar, 0)
        Me.Controls.SetChildIndex(Me.grdConsultaRapida, 0)
        Me.Controls.SetChildIndex(Me.btnContinuar, 0)
        Me.Controls.SetChildIndex(Me.btnRegresar, 0)
        Me.Controls.SetChildIndex(Me.pnlNumTelefono, 0)
        Me.Controls.SetChildIndex(Me.pnlMonto, 0)
        Me.Controls.SetChildIndex(Me.pnlRegistroPago, 0)
        Me.Controls.SetChildIndex(Me.pnlTelefonicas, 0)
        Me.Controls.SetChildIndex(Me.gbConsultaSaldosST, 0)
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTelefonicas.ResumeLayout(False)
        Me.gbSeleccionTelefonica.ResumeLayout(False)
        Me.gbSeleccionTelefonica.PerformLayout()
        CType(Me.pbSelUnefon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbSelIusacell, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbSelMovistar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbSelTelcel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdTelefonicas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServiciosDS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMonto.ResumeLayout(False)
        CType(Me.pbMonto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMontos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlNumTelefono.ResumeLayout(False)
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        Me.UiGroupBox1.PerformLayout()
        CType(Me.pbNumeroTelefono, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VentasDS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRegistroPago.ResumeLayout(False)
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox2.ResumeLayout(False)
        Me.UiGroupBox2.PerformLayout()
        CType(Me.txtImportePago, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbRegistroPago, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PHEDatalogic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbConsultaSaldosST.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
