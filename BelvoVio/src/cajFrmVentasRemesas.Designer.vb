<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cajFrmVentasRemesas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cajFrmVentasRemesas))
        Dim Style1 As C1.Win.C1List.Style = New C1.Win.C1List.Style()
        Dim Style2 As C1.Win.C1List.Style = New C1.Win.C1List.Style()
        Dim Style3 As C1.Win.C1List.Style = New C1.Win.C1List.Style()
        Dim Style4 As C1.Win.C1List.Style = New C1.Win.C1List.Style()
        Dim Style5 As C1.Win.C1List.Style = New C1.Win.C1List.Style()
        Dim Style6 As C1.Win.C1List.Style = New C1.Win.C1List.Style()
        Dim Style7 As C1.Win.C1List.Style = New C1.Win.C1List.Style()
        Dim Style8 As C1.Win.C1List.Style = New C1.Win.C1List.Style()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.pnlEmpresasRemesas = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnPONIPin = New System.Windows.Forms.Button()
        Me.gbSeleccionTelefonica = New System.Windows.Forms.GroupBox()
        Me.lblSeleccionTelefonica = New System.Windows.Forms.Label()
        Me.ServiciosDS = New ModuloVentas.ServiciosDS()
        Me.pnlSeleccionMonto = New System.Windows.Forms.Panel()
        Me.UiGroupBox3 = New Janus.Windows.EditControls.UIGroupBox()
        Me.txtComision = New C1.Win.C1Input.C1TextBox()
        Me.cboMontoRemesas = New C1.Win.C1List.C1Combo()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtTelefono4 = New System.Windows.Forms.TextBox()
        Me.txtTelefono3 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtTelefono2 = New System.Windows.Forms.TextBox()
        Me.txtTelefono1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pbSeleccionMonto = New System.Windows.Forms.PictureBox()
        Me.VentasDS = New ModuloVentas.VentasDS()
        Me.pnlRegistroPago = New System.Windows.Forms.Panel()
        Me.UiGroupBox2 = New Janus.Windows.EditControls.UIGroupBox()
        Me.lblCambio = New Infragistics.Win.Misc.UltraLabel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblComision = New Infragistics.Win.Misc.UltraLabel()
        Me.txtImportePago = New C1.Win.C1Input.C1TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pbRegistroPago = New System.Windows.Forms.PictureBox()
        Me.lblCajero = New Infragistics.Win.Misc.UltraLabel()
        Me.lblImporteTotalVenta = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTotalVenta = New Infragistics.Win.Misc.UltraLabel()
        Me.btnContinuar = New Infragistics.Win.Misc.UltraButton()
        Me.btnRegresar = New Infragistics.Win.Misc.UltraButton()
        Me.PHEPrepagoIntegral = New System.Diagnostics.EventLog()
        Me.btnPoniConsultar = New Infragistics.Win.Misc.UltraButton()
        Me.Label10 = New System.Windows.Forms.Label()
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlEmpresasRemesas.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gbSeleccionTelefonica.SuspendLayout()
        CType(Me.ServiciosDS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSeleccionMonto.SuspendLayout()
        CType(Me.UiGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox3.SuspendLayout()
        CType(Me.txtComision, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMontoRemesas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        CType(Me.pbSeleccionMonto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VentasDS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRegistroPago.SuspendLayout()
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox2.SuspendLayout()
        CType(Me.txtImportePago, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbRegistroPago, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PHEPrepagoIntegral, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'pnlEmpresasRemesas
        '
        Me.pnlEmpresasRemesas.Controls.Add(Me.GroupBox1)
        Me.pnlEmpresasRemesas.Controls.Add(Me.gbSeleccionTelefonica)
        Me.pnlEmpresasRemesas.Location = New System.Drawing.Point(11, 58)
        Me.pnlEmpresasRemesas.Name = "pnlEmpresasRemesas"
        Me.pnlEmpresasRemesas.Size = New System.Drawing.Size(670, 385)
        Me.pnlEmpresasRemesas.TabIndex = 121
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnPONIPin)
        Me.GroupBox1.Location = New System.Drawing.Point(102, 78)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(440, 172)
        Me.GroupBox1.TabIndex = 22
        Me.GroupBox1.TabStop = False
        '
        'btnPONIPin
        '
        Me.btnPONIPin.BackColor = System.Drawing.Color.Transparent
        Me.btnPONIPin.BackgroundImage = My.Resources.Resources.PoniPin_Logo
        Me.btnPONIPin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnPONIPin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPONIPin.ForeColor = System.Drawing.Color.Black
        Me.btnPONIPin.Location = New System.Drawing.Point(123, 45)
        Me.btnPONIPin.Name = "btnPONIPin"
        Me.btnPONIPin.Size = New System.Drawing.Size(190, 82)
        Me.btnPONIPin.TabIndex = 15
        Me.btnPONIPin.UseVisualStyleBackColor = False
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
        Me.lblSeleccionTelefonica.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSeleccionTelefonica.Location = New System.Drawing.Point(95, 18)
        Me.lblSeleccionTelefonica.Name = "lblSeleccionTelefonica"
        Me.lblSeleccionTelefonica.Size = New System.Drawing.Size(246, 32)
        Me.lblSeleccionTelefonica.TabIndex = 20
        Me.lblSeleccionTelefonica.Text = "Seleccione proveedor"
        '
        'ServiciosDS
        '
        Me.ServiciosDS.DataSetName = "ServiciosDS"
        Me.ServiciosDS.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'pnlSeleccionMonto
        '
        Me.pnlSeleccionMonto.Controls.Add(Me.Label10)
        Me.pnlSeleccionMonto.Controls.Add(Me.btnPoniConsultar)
        Me.pnlSeleccionMonto.Controls.Add(Me.UiGroupBox3)
        Me.pnlSeleccionMonto.Controls.Add(Me.UiGroupBox1)
        Me.pnlSeleccionMonto.Controls.Add(Me.pbSeleccionMonto)
        Me.pnlSeleccionMonto.Location = New System.Drawing.Point(1, 72)
        Me.pnlSeleccionMonto.Name = "pnlSeleccionMonto"
        Me.pnlSeleccionMonto.Size = New System.Drawing.Size(670, 385)
        Me.pnlSeleccionMonto.TabIndex = 123
        '
        'UiGroupBox3
        '
        Me.UiGroupBox3.BorderColor = System.Drawing.Color.Navy
        Me.UiGroupBox3.Controls.Add(Me.txtComision)
        Me.UiGroupBox3.Controls.Add(Me.cboMontoRemesas)
        Me.UiGroupBox3.Controls.Add(Me.Label12)
        Me.UiGroupBox3.Controls.Add(Me.Label15)
        Me.UiGroupBox3.Location = New System.Drawing.Point(379, 64)
        Me.UiGroupBox3.Name = "UiGroupBox3"
        Me.UiGroupBox3.Size = New System.Drawing.Size(276, 273)
        Me.UiGroupBox3.TabIndex = 129
        '
        'txtComision
        '
        Me.txtComision.CustomFormat = "#,##0.#0"
        Me.txtComision.DataType = GetType(Decimal)
        Me.txtComision.EditMask = "0,000.99"
        Me.txtComision.Enabled = False
        Me.txtComision.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComision.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtComision.Location = New System.Drawing.Point(128, 137)
        Me.txtComision.Name = "txtComision"
        Me.txtComision.Size = New System.Drawing.Size(135, 35)
        Me.txtComision.TabIndex = 21
        Me.txtComision.Tag = Nothing
        Me.txtComision.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboMontoRemesas
        '
        Me.cboMontoRemesas.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cboMontoRemesas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cboMontoRemesas.Caption = ""
        Me.cboMontoRemesas.CaptionHeight = 17
        Me.cboMontoRemesas.CaptionStyle = Style1
        Me.cboMontoRemesas.CaptionVisible = False
        Me.cboMontoRemesas.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboMontoRemesas.ColumnCaptionHeight = 17
        Me.cboMontoRemesas.ColumnFooterHeight = 17
        Me.cboMontoRemesas.ContentHeight = 30
        Me.cboMontoRemesas.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cboMontoRemesas.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cboMontoRemesas.EditorFont = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMontoRemesas.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cboMontoRemesas.EditorHeight = 30
        Me.cboMontoRemesas.EvenRowStyle = Style2
        Me.cboMontoRemesas.ExtendRightColumn = True
        Me.cboMontoRemesas.FlatStyle = C1.Win.C1List.FlatModeEnum.System
        Me.cboMontoRemesas.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMontoRemesas.FooterStyle = Style3
        Me.cboMontoRemesas.GapHeight = 2
        Me.cboMontoRemesas.HeadingStyle = Style4
        Me.cboMontoRemesas.HighLightRowStyle = Style5
        Me.cboMontoRemesas.Images.Add(CType(resources.GetObject("cboMontoRemesas.Images"), System.Drawing.Image))
        Me.cboMontoRemesas.ItemHeight = 10
        Me.cboMontoRemesas.LimitToList = True
        Me.cboMontoRemesas.Location = New System.Drawing.Point(10, 49)
        Me.cboMontoRemesas.MatchEntryTimeout = CType(2000, Long)
        Me.cboMontoRemesas.MaxDropDownItems = CType(10, Short)
        Me.cboMontoRemesas.MaxLength = 32767
        Me.cboMontoRemesas.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cboMontoRemesas.Name = "cboMontoRemesas"
        Me.cboMontoRemesas.OddRowStyle = Style6
        Me.cboMontoRemesas.PartialRightColumn = False
        Me.cboMontoRemesas.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.cboMontoRemesas.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cboMontoRemesas.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cboMontoRemesas.SelectedStyle = Style7
        Me.cboMontoRemesas.Size = New System.Drawing.Size(253, 34)
        Me.cboMontoRemesas.Style = Style8
        Me.cboMontoRemesas.TabIndex = 0
        Me.cboMontoRemesas.PropBag = resources.GetString("cboMontoRemesas.PropBag")
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DarkRed
        Me.Label12.Location = New System.Drawing.Point(4, 135)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(115, 32)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "Comisión"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.DarkRed
        Me.Label15.Location = New System.Drawing.Point(4, 13)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(87, 32)
        Me.Label15.TabIndex = 14
        Me.Label15.Text = "Monto"
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.BorderColor = System.Drawing.Color.Navy
        Me.UiGroupBox1.Controls.Add(Me.Label7)
        Me.UiGroupBox1.Controls.Add(Me.Label8)
        Me.UiGroupBox1.Controls.Add(Me.txtTelefono4)
        Me.UiGroupBox1.Controls.Add(Me.txtTelefono3)
        Me.UiGroupBox1.Controls.Add(Me.Label9)
        Me.UiGroupBox1.Controls.Add(Me.Label5)
        Me.UiGroupBox1.Controls.Add(Me.Label4)
        Me.UiGroupBox1.Controls.Add(Me.txtTelefono2)
        Me.UiGroupBox1.Controls.Add(Me.txtTelefono1)
        Me.UiGroupBox1.Controls.Add(Me.Label1)
        Me.UiGroupBox1.Location = New System.Drawing.Point(13, 64)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(360, 273)
        Me.UiGroupBox1.TabIndex = 128
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Navy
        Me.Label7.Location = New System.Drawing.Point(5, 224)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(137, 30)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "Confirmación"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Navy
        Me.Label8.Location = New System.Drawing.Point(4, 185)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(94, 30)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "Teléfono"
        '
        'txtTelefono4
        '
        Me.txtTelefono4.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefono4.Location = New System.Drawing.Point(149, 227)
        Me.txtTelefono4.MaxLength = 10
        Me.txtTelefono4.Name = "txtTelefono4"
        Me.txtTelefono4.Size = New System.Drawing.Size(191, 35)
        Me.txtTelefono4.TabIndex = 3
        Me.txtTelefono4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTelefono3
        '
        Me.txtTelefono3.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefono3.Location = New System.Drawing.Point(149, 182)
        Me.txtTelefono3.MaxLength = 10
        Me.txtTelefono3.Name = "txtTelefono3"
        Me.txtTelefono3.Size = New System.Drawing.Size(191, 35)
        Me.txtTelefono3.TabIndex = 2
        Me.txtTelefono3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DarkRed
        Me.Label9.Location = New System.Drawing.Point(4, 135)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(252, 32)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Beneficiario (opcional)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Location = New System.Drawing.Point(5, 91)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(137, 30)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Confirmación"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(4, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 30)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Teléfono"
        '
        'txtTelefono2
        '
        Me.txtTelefono2.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefono2.Location = New System.Drawing.Point(149, 94)
        Me.txtTelefono2.MaxLength = 10
        Me.txtTelefono2.Name = "txtTelefono2"
        Me.txtTelefono2.Size = New System.Drawing.Size(191, 35)
        Me.txtTelefono2.TabIndex = 1
        Me.txtTelefono2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTelefono1
        '
        Me.txtTelefono1.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefono1.Location = New System.Drawing.Point(149, 49)
        Me.txtTelefono1.MaxLength = 10
        Me.txtTelefono1.Name = "txtTelefono1"
        Me.txtTelefono1.Size = New System.Drawing.Size(191, 35)
        Me.txtTelefono1.TabIndex = 0
        Me.txtTelefono1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkRed
        Me.Label1.Location = New System.Drawing.Point(4, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 32)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Cliente"
        '
        'pbSeleccionMonto
        '
        Me.pbSeleccionMonto.BackgroundImage = My.Resources.Resources.telcel_2
        Me.pbSeleccionMonto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbSeleccionMonto.Location = New System.Drawing.Point(4, 4)
        Me.pbSeleccionMonto.Name = "pbSeleccionMonto"
        Me.pbSeleccionMonto.Size = New System.Drawing.Size(165, 55)
        Me.pbSeleccionMonto.TabIndex = 13
        Me.pbSeleccionMonto.TabStop = False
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
        Me.UiGroupBox2.Controls.Add(Me.lblCambio)
        Me.UiGroupBox2.Controls.Add(Me.Label6)
        Me.UiGroupBox2.Controls.Add(Me.Label3)
        Me.UiGroupBox2.Controls.Add(Me.lblComision)
        Me.UiGroupBox2.Controls.Add(Me.txtImportePago)
        Me.UiGroupBox2.Controls.Add(Me.Label2)
        Me.UiGroupBox2.Location = New System.Drawing.Point(123, 89)
        Me.UiGroupBox2.Name = "UiGroupBox2"
        Me.UiGroupBox2.Size = New System.Drawing.Size(419, 265)
        Me.UiGroupBox2.TabIndex = 159
        '
        'lblCambio
        '
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(72, Byte), Integer))
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblCambio.Appearance = Appearance9
        Me.lblCambio.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.lblCambio.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCambio.Location = New System.Drawing.Point(189, 144)
        Me.lblCambio.Name = "lblCambio"
        Me.lblCambio.Size = New System.Drawing.Size(136, 35)
        Me.lblCambio.TabIndex = 156
        Me.lblCambio.Text = "$ 180.00"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(115, 153)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 21)
        Me.Label6.TabIndex = 155
        Me.Label6.Text = "Cambio"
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
        Me.Label3.Visible = False
        '
        'lblComision
        '
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(72, Byte), Integer))
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblComision.Appearance = Appearance10
        Me.lblComision.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.lblComision.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComision.Location = New System.Drawing.Point(203, 142)
        Me.lblComision.Name = "lblComision"
        Me.lblComision.Size = New System.Drawing.Size(122, 29)
        Me.lblComision.TabIndex = 158
        Me.lblComision.Text = "$ 5.00"
        Me.lblComision.Visible = False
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
        Appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance11.BorderColor3DBase = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance11.ForeColor = System.Drawing.Color.White
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblImporteTotalVenta.Appearance = Appearance11
        Me.lblImporteTotalVenta.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.lblImporteTotalVenta.Font = New System.Drawing.Font("Segoe UI", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImporteTotalVenta.Location = New System.Drawing.Point(639, 429)
        Me.lblImporteTotalVenta.Name = "lblImporteTotalVenta"
        Me.lblImporteTotalVenta.Size = New System.Drawing.Size(237, 60)
        Me.lblImporteTotalVenta.TabIndex = 151
        Me.lblImporteTotalVenta.Text = "$  99,999.99"
        '
        'lblTotalVenta
        '
        Appearance12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance12.TextHAlignAsString = "Center"
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblTotalVenta.Appearance = Appearance12
        Me.lblTotalVenta.Font = New System.Drawing.Font("Segoe UI", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalVenta.Location = New System.Drawing.Point(561, 429)
        Me.lblTotalVenta.Name = "lblTotalVenta"
        Me.lblTotalVenta.Size = New System.Drawing.Size(82, 58)
        Me.lblTotalVenta.TabIndex = 150
        Me.lblTotalVenta.Text = "Total"
        '
        'btnContinuar
        '
        Appearance13.Image = My.Resources.Resources.next2
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnContinuar.Appearance = Appearance13
        Me.btnContinuar.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContinuar.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnContinuar.Location = New System.Drawing.Point(766, 493)
        Me.btnContinuar.Name = "btnContinuar"
        Me.btnContinuar.Size = New System.Drawing.Size(111, 46)
        Me.btnContinuar.TabIndex = 0
        Me.btnContinuar.Text = "<ENTER> Continuar"
        '
        'btnRegresar
        '
        Appearance14.Image = My.Resources.Resources.back2
        Me.btnRegresar.Appearance = Appearance14
        Me.btnRegresar.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegresar.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnRegresar.Location = New System.Drawing.Point(654, 494)
        Me.btnRegresar.Name = "btnRegresar"
        Me.btnRegresar.Size = New System.Drawing.Size(111, 46)
        Me.btnRegresar.TabIndex = 154
        Me.btnRegresar.Text = "<Esc> Regresar"
        '
        'PHEPrepagoIntegral
        '
        Me.PHEPrepagoIntegral.SynchronizingObject = Me
        '
        'btnPoniConsultar
        '
        Appearance2.Image = My.Resources.Resources.Magnifier23
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnPoniConsultar.Appearance = Appearance2
        Me.btnPoniConsultar.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPoniConsultar.ImageSize = New System.Drawing.Size(25, 25)
        Me.btnPoniConsultar.Location = New System.Drawing.Point(13, 343)
        Me.btnPoniConsultar.Name = "btnPoniConsultar"
        Me.btnPoniConsultar.Size = New System.Drawing.Size(142, 34)
        Me.btnPoniConsultar.TabIndex = 155
        Me.btnPoniConsultar.Text = "Consultar"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Navy
        Me.Label10.Location = New System.Drawing.Point(158, 346)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(344, 26)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "Proporcione el teléfono del cliente, seleccione el monto enviado" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "y haga clic en Cons" & _
            "ultar para conocer el estatus de la transacción."
        '
        'cajFrmVentasRemesas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.CerrarPantallaEsc = False
        Me.ClientSize = New System.Drawing.Size(880, 540)
        Me.Controls.Add(Me.pnlSeleccionMonto)
        Me.Controls.Add(Me.pnlRegistroPago)
        Me.Controls.Add(Me.pnlEmpresasRemesas)
        Me.Controls.Add(Me.btnRegresar)
        Me.Controls.Add(Me.btnContinuar)
        Me.Controls.Add(Me.lblCajero)
        Me.Controls.Add(Me.lblImporteTotalVenta)
        Me.Controls.Add(Me.lblTotalVenta)
        Me.Name = "cajFrmVentasRemesas"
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
        Me.Controls.SetChildIndex(Me.pnlEmpresasRemesas, 0)
        Me.Controls.SetChildIndex(Me.pnlRegistroPago, 0)
        Me.Controls.SetChildIndex(Me.pnlSeleccionMonto, 0)
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlEmpresasRemesas.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.gbSeleccionTelefonica.ResumeLayout(False)
        Me.gbSeleccionTelefonica.PerformLayout()
        CType(Me.ServiciosDS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSeleccionMonto.ResumeLayout(False)
        Me.pnlSeleccionMonto.PerformLayout()
        CType(Me.UiGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox3.ResumeLayout(False)
        Me.UiGroupBox3.PerformLayout()
        CType(Me.txtComision, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMontoRemesas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        Me.UiGroupBox1.PerformLayout()
        CType(Me.pbSeleccionMonto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VentasDS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRegistroPago.ResumeLayout(False)
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox2.ResumeLayout(False)
        Me.UiGroupBox2.PerformLayout()
        CType(Me.txtImportePago, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbRegistroPago, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PHEPrepagoIntegral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlEmpresasRemesas As System.Windows.Forms.Panel
    Friend WithEvents pnlSeleccionMonto As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pbSeleccionMonto As System.Windows.Forms.PictureBox
    Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents ServiciosDS As ModuloVentas.ServiciosDS
    Friend WithEvents VentasDS As ModuloVentas.VentasDS
    Friend WithEvents txtTelefono2 As System.Windows.Forms.TextBox
    Friend WithEvents txtTelefono1 As System.Windows.Forms.TextBox
    Friend WithEvents pnlRegistroPago As System.Windows.Forms.Panel
    Friend WithEvents pbRegistroPago As System.Windows.Forms.PictureBox
    Friend WithEvents lblCambio As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblCajero As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblImporteTotalVenta As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblTotalVenta As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UiGroupBox2 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtImportePago As C1.Win.C1Input.C1TextBox
    Friend WithEvents btnContinuar As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnRegresar As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblComision As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnPONIPin As System.Windows.Forms.Button
    Friend WithEvents lblSeleccionTelefonica As System.Windows.Forms.Label
    Friend WithEvents gbSeleccionTelefonica As System.Windows.Forms.GroupBox
    Friend WithEvents PHEPrepagoIntegral As System.Diagnostics.EventLog
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtTelefono4 As System.Windows.Forms.TextBox
    Friend WithEvents txtTelefono3 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents UiGroupBox3 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cboMontoRemesas As C1.Win.C1List.C1Combo
    Friend WithEvents txtComision As C1.Win.C1Input.C1TextBox
    Friend WithEvents btnPoniConsultar As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
End Class
