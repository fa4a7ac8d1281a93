<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cajFrmPagoServicios
    Inherits BelvoVio.cnfFrmBase

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cajFrmPagoServicios))
        Me.pnlEmpresas = New System.Windows.Forms.Panel
        Me.grdServicios = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.ServiciosDS = New ModuloVentas.ServiciosDS
        Me.pnlDatosPago = New System.Windows.Forms.Panel
        Me.lblEmpresa = New Infragistics.Win.Misc.UltraLabel
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtReferencia2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtTotalPagar = New C1.Win.C1Input.C1TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtReferencia = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.VentasDS = New ModuloVentas.VentasDS
        Me.pnlRegistroPago = New System.Windows.Forms.Panel
        Me.UiGroupBox2 = New Janus.Windows.EditControls.UIGroupBox
        Me.lblDatalogicMonto = New Infragistics.Win.Misc.UltraLabel
        Me.lblMonto = New System.Windows.Forms.Label
        Me.txtDatalogicReferencia1 = New C1.Win.C1Input.C1TextBox
        Me.lblDatalogicReferencia = New System.Windows.Forms.Label
        Me.txtDatalogicSaldo = New C1.Win.C1Input.C1TextBox
        Me.lblDatalogicSaldo = New System.Windows.Forms.Label
        Me.lblDatalogicInfo = New System.Windows.Forms.Label
        Me.txtDatalogicReferencia2 = New C1.Win.C1Input.C1TextBox
        Me.lblDatalogicReferencia2 = New System.Windows.Forms.Label
        Me.txtDatalogicToken = New C1.Win.C1Input.C1TextBox
        Me.lblDatalogicToken = New System.Windows.Forms.Label
        Me.txtDatalogicDV = New C1.Win.C1Input.C1TextBox
        Me.lblDatalogicDV = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblComision = New Infragistics.Win.Misc.UltraLabel
        Me.txtImportePago = New C1.Win.C1Input.C1TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblCambio = New Infragistics.Win.Misc.UltraLabel
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblCajero = New Infragistics.Win.Misc.UltraLabel
        Me.lblImporteTotalVenta = New Infragistics.Win.Misc.UltraLabel
        Me.lblTotalVenta = New Infragistics.Win.Misc.UltraLabel
        Me.btnRegresar = New Infragistics.Win.Misc.UltraButton
        Me.btnContinuar = New Infragistics.Win.Misc.UltraButton
        Me.PHEDatalogic = New System.Diagnostics.EventLog
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlEmpresas.SuspendLayout()
        CType(Me.grdServicios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServiciosDS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDatosPago.SuspendLayout()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        CType(Me.txtReferencia2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalPagar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VentasDS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRegistroPago.SuspendLayout()
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox2.SuspendLayout()
        CType(Me.txtDatalogicReferencia1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDatalogicSaldo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDatalogicReferencia2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDatalogicToken, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDatalogicDV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImportePago, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PHEDatalogic, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'pnlEmpresas
        '
        Me.pnlEmpresas.Controls.Add(Me.grdServicios)
        Me.pnlEmpresas.Location = New System.Drawing.Point(66, 123)
        Me.pnlEmpresas.Name = "pnlEmpresas"
        Me.pnlEmpresas.Size = New System.Drawing.Size(670, 385)
        Me.pnlEmpresas.TabIndex = 122
        '
        'grdServicios
        '
        Me.grdServicios.AllowColMove = False
        Me.grdServicios.AllowColSelect = False
        Me.grdServicios.AllowDelete = True
        Me.grdServicios.AllowFilter = False
        Me.grdServicios.AllowRowSelect = False
        Me.grdServicios.AllowSort = False
        Me.grdServicios.AlternatingRows = True
        Me.grdServicios.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdServicios.CaptionHeight = 22
        Me.grdServicios.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdServicios.DataMember = "serviciosDT"
        Me.grdServicios.DataSource = Me.ServiciosDS
        Me.grdServicios.EmptyRows = True
        Me.grdServicios.ExtendRightColumn = True
        Me.grdServicios.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdServicios.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdServicios.Images.Add(CType(resources.GetObject("grdServicios.Images"), System.Drawing.Image))
        Me.grdServicios.Images.Add(CType(resources.GetObject("grdServicios.Images1"), System.Drawing.Image))
        Me.grdServicios.Images.Add(CType(resources.GetObject("grdServicios.Images2"), System.Drawing.Image))
        Me.grdServicios.Images.Add(CType(resources.GetObject("grdServicios.Images3"), System.Drawing.Image))
        Me.grdServicios.Images.Add(CType(resources.GetObject("grdServicios.Images4"), System.Drawing.Image))
        Me.grdServicios.Images.Add(CType(resources.GetObject("grdServicios.Images5"), System.Drawing.Image))
        Me.grdServicios.Images.Add(CType(resources.GetObject("grdServicios.Images6"), System.Drawing.Image))
        Me.grdServicios.LinesPerRow = 2
        Me.grdServicios.Location = New System.Drawing.Point(123, 47)
        Me.grdServicios.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdServicios.Name = "grdServicios"
        Me.grdServicios.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdServicios.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdServicios.PreviewInfo.ZoomFactor = 75
        Me.grdServicios.PrintInfo.PageSettings = CType(resources.GetObject("grdServicios.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdServicios.RecordSelectors = False
        Me.grdServicios.RecordSelectorWidth = 17
        Me.grdServicios.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdServicios.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdServicios.RowHeight = 54
        Me.grdServicios.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdServicios.Size = New System.Drawing.Size(419, 321)
        Me.grdServicios.TabIndex = 10
        Me.grdServicios.Text = "C1TrueDBGrid1"
        Me.grdServicios.PropBag = resources.GetString("grdServicios.PropBag")
        '
        'ServiciosDS
        '
        Me.ServiciosDS.DataSetName = "ServiciosDS"
        Me.ServiciosDS.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'pnlDatosPago
        '
        Me.pnlDatosPago.Controls.Add(Me.lblEmpresa)
        Me.pnlDatosPago.Controls.Add(Me.UiGroupBox1)
        Me.pnlDatosPago.Location = New System.Drawing.Point(26, 38)
        Me.pnlDatosPago.Name = "pnlDatosPago"
        Me.pnlDatosPago.Size = New System.Drawing.Size(670, 385)
        Me.pnlDatosPago.TabIndex = 124
        '
        'lblEmpresa
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance1.ForeColor = System.Drawing.Color.White
        Appearance1.ImageBackground = My.Resources.Resources.PHEBannerEncabezadoGridTinto
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblEmpresa.Appearance = Appearance1
        Me.lblEmpresa.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.lblEmpresa.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.Location = New System.Drawing.Point(72, 28)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.Size = New System.Drawing.Size(523, 51)
        Me.lblEmpresa.TabIndex = 141
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.BorderColor = System.Drawing.Color.Navy
        Me.UiGroupBox1.Controls.Add(Me.Label5)
        Me.UiGroupBox1.Controls.Add(Me.txtReferencia2)
        Me.UiGroupBox1.Controls.Add(Me.txtTotalPagar)
        Me.UiGroupBox1.Controls.Add(Me.Label2)
        Me.UiGroupBox1.Controls.Add(Me.Label1)
        Me.UiGroupBox1.Controls.Add(Me.txtReferencia)
        Me.UiGroupBox1.Location = New System.Drawing.Point(72, 82)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(523, 267)
        Me.UiGroupBox1.TabIndex = 128
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Location = New System.Drawing.Point(37, 183)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(170, 32)
        Me.Label5.TabIndex = 125
        Me.Label5.Text = "Confirmación"
        '
        'txtReferencia2
        '
        Appearance7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance7.TextHAlignAsString = "Center"
        Appearance7.TextVAlignAsString = "Middle"
        Me.txtReferencia2.Appearance = Appearance7
        Me.txtReferencia2.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReferencia2.Location = New System.Drawing.Point(42, 216)
        Me.txtReferencia2.MaxLength = 50
        Me.txtReferencia2.Name = "txtReferencia2"
        Me.txtReferencia2.Size = New System.Drawing.Size(442, 42)
        Me.txtReferencia2.TabIndex = 2
        '
        'txtTotalPagar
        '
        Me.txtTotalPagar.AcceptsTab = True
        Me.txtTotalPagar.CustomFormat = "##,###,##0.00"
        Me.txtTotalPagar.DataType = GetType(Double)
        Me.txtTotalPagar.Font = New System.Drawing.Font("Segoe UI", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalPagar.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtTotalPagar.Location = New System.Drawing.Point(207, 62)
        Me.txtTotalPagar.Name = "txtTotalPagar"
        Me.txtTotalPagar.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None
        Me.txtTotalPagar.Size = New System.Drawing.Size(277, 46)
        Me.txtTotalPagar.TabIndex = 0
        Me.txtTotalPagar.Tag = Nothing
        Me.txtTotalPagar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(37, 107)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(135, 32)
        Me.Label2.TabIndex = 123
        Me.Label2.Text = "Referencia"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(37, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(172, 32)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Importe Pago"
        '
        'txtReferencia
        '
        Appearance4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance4.TextHAlignAsString = "Center"
        Appearance4.TextVAlignAsString = "Middle"
        Me.txtReferencia.Appearance = Appearance4
        Me.txtReferencia.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReferencia.Location = New System.Drawing.Point(42, 139)
        Me.txtReferencia.MaxLength = 50
        Me.txtReferencia.Name = "txtReferencia"
        Me.txtReferencia.Size = New System.Drawing.Size(442, 42)
        Me.txtReferencia.TabIndex = 1
        '
        'VentasDS
        '
        Me.VentasDS.DataSetName = "VentasDS"
        Me.VentasDS.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'pnlRegistroPago
        '
        Me.pnlRegistroPago.Controls.Add(Me.UiGroupBox2)
        Me.pnlRegistroPago.Location = New System.Drawing.Point(29, 56)
        Me.pnlRegistroPago.Name = "pnlRegistroPago"
        Me.pnlRegistroPago.Size = New System.Drawing.Size(670, 385)
        Me.pnlRegistroPago.TabIndex = 150
        Me.pnlRegistroPago.Visible = False
        '
        'UiGroupBox2
        '
        Me.UiGroupBox2.BorderColor = System.Drawing.Color.Navy
        Me.UiGroupBox2.Controls.Add(Me.lblDatalogicMonto)
        Me.UiGroupBox2.Controls.Add(Me.lblMonto)
        Me.UiGroupBox2.Controls.Add(Me.txtDatalogicReferencia1)
        Me.UiGroupBox2.Controls.Add(Me.lblDatalogicReferencia)
        Me.UiGroupBox2.Controls.Add(Me.txtDatalogicSaldo)
        Me.UiGroupBox2.Controls.Add(Me.lblDatalogicSaldo)
        Me.UiGroupBox2.Controls.Add(Me.lblDatalogicInfo)
        Me.UiGroupBox2.Controls.Add(Me.txtDatalogicReferencia2)
        Me.UiGroupBox2.Controls.Add(Me.lblDatalogicReferencia2)
        Me.UiGroupBox2.Controls.Add(Me.txtDatalogicToken)
        Me.UiGroupBox2.Controls.Add(Me.lblDatalogicToken)
        Me.UiGroupBox2.Controls.Add(Me.txtDatalogicDV)
        Me.UiGroupBox2.Controls.Add(Me.lblDatalogicDV)
        Me.UiGroupBox2.Controls.Add(Me.Label4)
        Me.UiGroupBox2.Controls.Add(Me.lblComision)
        Me.UiGroupBox2.Controls.Add(Me.txtImportePago)
        Me.UiGroupBox2.Controls.Add(Me.Label3)
        Me.UiGroupBox2.Controls.Add(Me.lblCambio)
        Me.UiGroupBox2.Controls.Add(Me.Label6)
        Me.UiGroupBox2.Location = New System.Drawing.Point(40, 30)
        Me.UiGroupBox2.Name = "UiGroupBox2"
        Me.UiGroupBox2.Size = New System.Drawing.Size(588, 334)
        Me.UiGroupBox2.TabIndex = 159
        '
        'lblDatalogicMonto
        '
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(168, Byte), Integer))
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblDatalogicMonto.Appearance = Appearance8
        Me.lblDatalogicMonto.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblDatalogicMonto.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatalogicMonto.Location = New System.Drawing.Point(261, 180)
        Me.lblDatalogicMonto.Name = "lblDatalogicMonto"
        Me.lblDatalogicMonto.Size = New System.Drawing.Size(138, 35)
        Me.lblDatalogicMonto.TabIndex = 174
        Me.lblDatalogicMonto.Text = "$ 180.00"
        '
        'lblMonto
        '
        Me.lblMonto.AutoSize = True
        Me.lblMonto.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonto.Location = New System.Drawing.Point(178, 185)
        Me.lblMonto.Name = "lblMonto"
        Me.lblMonto.Size = New System.Drawing.Size(61, 21)
        Me.lblMonto.TabIndex = 173
        Me.lblMonto.Text = "Monto"
        '
        'txtDatalogicReferencia1
        '
        Me.txtDatalogicReferencia1.AcceptsEscape = False
        Me.txtDatalogicReferencia1.AcceptsTab = True
        Me.txtDatalogicReferencia1.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatalogicReferencia1.Location = New System.Drawing.Point(120, 242)
        Me.txtDatalogicReferencia1.MaxLength = 120
        Me.txtDatalogicReferencia1.Name = "txtDatalogicReferencia1"
        Me.txtDatalogicReferencia1.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None
        Me.txtDatalogicReferencia1.Size = New System.Drawing.Size(253, 35)
        Me.txtDatalogicReferencia1.TabIndex = 171
        Me.txtDatalogicReferencia1.Tag = Nothing
        Me.txtDatalogicReferencia1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatalogicReferencia
        '
        Me.lblDatalogicReferencia.AutoSize = True
        Me.lblDatalogicReferencia.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatalogicReferencia.Location = New System.Drawing.Point(24, 250)
        Me.lblDatalogicReferencia.Name = "lblDatalogicReferencia"
        Me.lblDatalogicReferencia.Size = New System.Drawing.Size(95, 21)
        Me.lblDatalogicReferencia.TabIndex = 172
        Me.lblDatalogicReferencia.Text = "Referencia:"
        '
        'txtDatalogicSaldo
        '
        Me.txtDatalogicSaldo.AcceptsEscape = False
        Me.txtDatalogicSaldo.AcceptsTab = True
        Me.txtDatalogicSaldo.CustomFormat = "##,###,##0.00"
        Me.txtDatalogicSaldo.DataType = GetType(Double)
        Me.txtDatalogicSaldo.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatalogicSaldo.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtDatalogicSaldo.Location = New System.Drawing.Point(441, 242)
        Me.txtDatalogicSaldo.Name = "txtDatalogicSaldo"
        Me.txtDatalogicSaldo.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None
        Me.txtDatalogicSaldo.Size = New System.Drawing.Size(133, 35)
        Me.txtDatalogicSaldo.TabIndex = 170
        Me.txtDatalogicSaldo.Tag = Nothing
        Me.txtDatalogicSaldo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatalogicSaldo
        '
        Me.lblDatalogicSaldo.AutoSize = True
        Me.lblDatalogicSaldo.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatalogicSaldo.Location = New System.Drawing.Point(379, 250)
        Me.lblDatalogicSaldo.Name = "lblDatalogicSaldo"
        Me.lblDatalogicSaldo.Size = New System.Drawing.Size(57, 21)
        Me.lblDatalogicSaldo.TabIndex = 169
        Me.lblDatalogicSaldo.Text = "Saldo:"
        '
        'lblDatalogicInfo
        '
        Me.lblDatalogicInfo.AutoSize = True
        Me.lblDatalogicInfo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatalogicInfo.ForeColor = System.Drawing.Color.Navy
        Me.lblDatalogicInfo.Location = New System.Drawing.Point(420, 185)
        Me.lblDatalogicInfo.Name = "lblDatalogicInfo"
        Me.lblDatalogicInfo.Size = New System.Drawing.Size(154, 13)
        Me.lblDatalogicInfo.TabIndex = 168
        Me.lblDatalogicInfo.Text = "Capture el dígito verificador."
        '
        'txtDatalogicReferencia2
        '
        Me.txtDatalogicReferencia2.AcceptsEscape = False
        Me.txtDatalogicReferencia2.AcceptsTab = True
        Me.txtDatalogicReferencia2.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatalogicReferencia2.Location = New System.Drawing.Point(120, 283)
        Me.txtDatalogicReferencia2.MaxLength = 120
        Me.txtDatalogicReferencia2.Name = "txtDatalogicReferencia2"
        Me.txtDatalogicReferencia2.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None
        Me.txtDatalogicReferencia2.Size = New System.Drawing.Size(253, 35)
        Me.txtDatalogicReferencia2.TabIndex = 165
        Me.txtDatalogicReferencia2.Tag = Nothing
        Me.txtDatalogicReferencia2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatalogicReferencia2
        '
        Me.lblDatalogicReferencia2.AutoSize = True
        Me.lblDatalogicReferencia2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatalogicReferencia2.Location = New System.Drawing.Point(11, 291)
        Me.lblDatalogicReferencia2.Name = "lblDatalogicReferencia2"
        Me.lblDatalogicReferencia2.Size = New System.Drawing.Size(108, 21)
        Me.lblDatalogicReferencia2.TabIndex = 166
        Me.lblDatalogicReferencia2.Text = "Referencia 2:"
        '
        'txtDatalogicToken
        '
        Me.txtDatalogicToken.AcceptsEscape = False
        Me.txtDatalogicToken.AcceptsTab = True
        Me.txtDatalogicToken.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatalogicToken.Location = New System.Drawing.Point(441, 283)
        Me.txtDatalogicToken.MaxLength = 8
        Me.txtDatalogicToken.Name = "txtDatalogicToken"
        Me.txtDatalogicToken.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None
        Me.txtDatalogicToken.Size = New System.Drawing.Size(133, 35)
        Me.txtDatalogicToken.TabIndex = 167
        Me.txtDatalogicToken.Tag = Nothing
        Me.txtDatalogicToken.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatalogicToken
        '
        Me.lblDatalogicToken.AutoSize = True
        Me.lblDatalogicToken.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatalogicToken.Location = New System.Drawing.Point(376, 291)
        Me.lblDatalogicToken.Name = "lblDatalogicToken"
        Me.lblDatalogicToken.Size = New System.Drawing.Size(60, 21)
        Me.lblDatalogicToken.TabIndex = 164
        Me.lblDatalogicToken.Text = "Token:"
        '
        'txtDatalogicDV
        '
        Me.txtDatalogicDV.AcceptsEscape = False
        Me.txtDatalogicDV.AcceptsTab = True
        Me.txtDatalogicDV.DateTimeInput = False
        Me.txtDatalogicDV.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatalogicDV.Location = New System.Drawing.Point(501, 201)
        Me.txtDatalogicDV.MaxLength = 1
        Me.txtDatalogicDV.Name = "txtDatalogicDV"
        Me.txtDatalogicDV.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None
        Me.txtDatalogicDV.Size = New System.Drawing.Size(73, 35)
        Me.txtDatalogicDV.TabIndex = 163
        Me.txtDatalogicDV.Tag = Nothing
        Me.txtDatalogicDV.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDatalogicDV
        '
        Me.lblDatalogicDV.AutoSize = True
        Me.lblDatalogicDV.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatalogicDV.Location = New System.Drawing.Point(460, 208)
        Me.lblDatalogicDV.Name = "lblDatalogicDV"
        Me.lblDatalogicDV.Size = New System.Drawing.Size(37, 21)
        Me.lblDatalogicDV.TabIndex = 162
        Me.lblDatalogicDV.Text = "DV:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(178, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 21)
        Me.Label4.TabIndex = 161
        Me.Label4.Text = "Comisión"
        '
        'lblComision
        '
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(72, Byte), Integer))
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblComision.Appearance = Appearance2
        Me.lblComision.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblComision.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComision.Location = New System.Drawing.Point(277, 103)
        Me.lblComision.Name = "lblComision"
        Me.lblComision.Size = New System.Drawing.Size(122, 29)
        Me.lblComision.TabIndex = 160
        Me.lblComision.Text = "$ 5.00"
        '
        'txtImportePago
        '
        Me.txtImportePago.AcceptsEscape = False
        Me.txtImportePago.AcceptsTab = True
        Me.txtImportePago.CustomFormat = "##,###,##0.00"
        Me.txtImportePago.DataType = GetType(Double)
        Me.txtImportePago.Font = New System.Drawing.Font("Segoe UI", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImportePago.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtImportePago.Location = New System.Drawing.Point(155, 49)
        Me.txtImportePago.Name = "txtImportePago"
        Me.txtImportePago.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None
        Me.txtImportePago.Size = New System.Drawing.Size(244, 46)
        Me.txtImportePago.TabIndex = 157
        Me.txtImportePago.Tag = Nothing
        Me.txtImportePago.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(192, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(207, 32)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Importe de Pago"
        '
        'lblCambio
        '
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(72, Byte), Integer))
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblCambio.Appearance = Appearance5
        Me.lblCambio.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblCambio.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCambio.Location = New System.Drawing.Point(261, 138)
        Me.lblCambio.Name = "lblCambio"
        Me.lblCambio.Size = New System.Drawing.Size(138, 35)
        Me.lblCambio.TabIndex = 156
        Me.lblCambio.Text = "$ 180.00"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(178, 143)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 21)
        Me.Label6.TabIndex = 155
        Me.Label6.Text = "Cambio"
        '
        'lblCajero
        '
        Me.lblCajero.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCajero.Location = New System.Drawing.Point(10, 514)
        Me.lblCajero.Name = "lblCajero"
        Me.lblCajero.Size = New System.Drawing.Size(431, 23)
        Me.lblCajero.TabIndex = 155
        Me.lblCajero.Text = "Le atiende: Cajero1"
        '
        'lblImporteTotalVenta
        '
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance6.BorderColor3DBase = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance6.ForeColor = System.Drawing.Color.White
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblImporteTotalVenta.Appearance = Appearance6
        Me.lblImporteTotalVenta.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblImporteTotalVenta.Font = New System.Drawing.Font("Segoe UI", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImporteTotalVenta.Location = New System.Drawing.Point(639, 429)
        Me.lblImporteTotalVenta.Name = "lblImporteTotalVenta"
        Me.lblImporteTotalVenta.Size = New System.Drawing.Size(237, 60)
        Me.lblImporteTotalVenta.TabIndex = 154
        Me.lblImporteTotalVenta.Text = "$  99,999.99"
        '
        'lblTotalVenta
        '
        Appearance3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance3.TextHAlignAsString = "Center"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblTotalVenta.Appearance = Appearance3
        Me.lblTotalVenta.Font = New System.Drawing.Font("Segoe UI", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalVenta.Location = New System.Drawing.Point(561, 429)
        Me.lblTotalVenta.Name = "lblTotalVenta"
        Me.lblTotalVenta.Size = New System.Drawing.Size(82, 58)
        Me.lblTotalVenta.TabIndex = 153
        Me.lblTotalVenta.Text = "Total"
        '
        'btnRegresar
        '
        Appearance9.Image = My.Resources.Resources.back2
        Me.btnRegresar.Appearance = Appearance9
        Me.btnRegresar.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegresar.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnRegresar.Location = New System.Drawing.Point(654, 493)
        Me.btnRegresar.Name = "btnRegresar"
        Me.btnRegresar.Size = New System.Drawing.Size(111, 46)
        Me.btnRegresar.TabIndex = 157
        Me.btnRegresar.Text = "<Esc> Regresar"
        '
        'btnContinuar
        '
        Appearance10.Image = My.Resources.Resources.next2
        Appearance10.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance10.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnContinuar.Appearance = Appearance10
        Me.btnContinuar.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContinuar.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnContinuar.Location = New System.Drawing.Point(766, 493)
        Me.btnContinuar.Name = "btnContinuar"
        Me.btnContinuar.Size = New System.Drawing.Size(111, 46)
        Me.btnContinuar.TabIndex = 156
        Me.btnContinuar.Text = "<ENTER> Continuar"
        '
        'PHEDatalogic
        '
        Me.PHEDatalogic.SynchronizingObject = Me
        '
        'cajFrmPagoServicios
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.CerrarPantallaEsc = False
        Me.ClientSize = New System.Drawing.Size(880, 540)
        Me.Controls.Add(Me.pnlRegistroPago)
        Me.Controls.Add(Me.pnlEmpresas)
        Me.Controls.Add(Me.pnlDatosPago)
        Me.Controls.Add(Me.btnRegresar)
        Me.Controls.Add(Me.btnContinuar)
        Me.Controls.Add(Me.lblCajero)
        Me.Controls.Add(Me.lblImporteTotalVenta)
        Me.Controls.Add(Me.lblTotalVenta)
        Me.Name = "cajFrmPagoServicios"
        Me.Text = "Pago Electrónico de Servicios"
        Me.Controls.SetChildIndex(Me.txtConsulta, 0)
        Me.Controls.SetChildIndex(Me.lblEncabezadoForma, 0)
        Me.Controls.SetChildIndex(Me.btnCerrar, 0)
        Me.Controls.SetChildIndex(Me.grdConsultaRapida, 0)
        Me.Controls.SetChildIndex(Me.lblTotalVenta, 0)
        Me.Controls.SetChildIndex(Me.lblImporteTotalVenta, 0)
        Me.Controls.SetChildIndex(Me.lblCajero, 0)
        Me.Controls.SetChildIndex(Me.btnContinuar, 0)
        Me.Controls.SetChildIndex(Me.btnRegresar, 0)
        Me.Controls.SetChildIndex(Me.pnlDatosPago, 0)
        Me.Controls.SetChildIndex(Me.pnlEmpresas, 0)
        Me.Controls.SetChildIndex(Me.pnlRegistroPago, 0)
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlEmpresas.ResumeLayout(False)
        CType(Me.grdServicios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServiciosDS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDatosPago.ResumeLayout(False)
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        Me.UiGroupBox1.PerformLayout()
        CType(Me.txtReferencia2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalPagar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReferencia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VentasDS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRegistroPago.ResumeLayout(False)
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox2.ResumeLayout(False)
        Me.UiGroupBox2.PerformLayout()
        CType(Me.txtDatalogicReferencia1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDatalogicSaldo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDatalogicReferencia2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDatalogicToken, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDatalogicDV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImportePago, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PHEDatalogic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlEmpresas As System.Windows.Forms.Panel
    Friend WithEvents grdServicios As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents pnlDatosPago As System.Windows.Forms.Panel
    Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblEmpresa As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ServiciosDS As ModuloVentas.ServiciosDS
    Friend WithEvents VentasDS As ModuloVentas.VentasDS
    Friend WithEvents txtTotalPagar As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtReferencia As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents pnlRegistroPago As System.Windows.Forms.Panel
    Friend WithEvents UiGroupBox2 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblCambio As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblCajero As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblImporteTotalVenta As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblTotalVenta As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtImportePago As C1.Win.C1Input.C1TextBox
    Friend WithEvents btnRegresar As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnContinuar As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblComision As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtReferencia2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblDatalogicDV As System.Windows.Forms.Label
    Friend WithEvents lblDatalogicToken As System.Windows.Forms.Label
    Friend WithEvents txtDatalogicDV As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtDatalogicToken As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtDatalogicReferencia2 As C1.Win.C1Input.C1TextBox
    Friend WithEvents lblDatalogicReferencia2 As System.Windows.Forms.Label
    Friend WithEvents lblDatalogicInfo As System.Windows.Forms.Label
    Friend WithEvents PHEDatalogic As System.Diagnostics.EventLog
    Friend WithEvents lblDatalogicSaldo As System.Windows.Forms.Label
    Friend WithEvents txtDatalogicSaldo As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtDatalogicReferencia1 As C1.Win.C1Input.C1TextBox
    Friend WithEvents lblDatalogicReferencia As System.Windows.Forms.Label
    Friend WithEvents lblDatalogicMonto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblMonto As System.Windows.Forms.Label
End Class
