Partial Class invFrmTomaInventario
    Inherits cnfFrmBase

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(invFrmTomaInventario))
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Style1 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style2 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style3 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style4 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style5 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style6 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style7 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style8 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Eliminar Listado", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Siguiente Listado", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo3 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Guardar", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo4 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Incidencias", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo5 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Productos con movimientos", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo6 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Ajustar Inventario", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo7 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Integrar", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Me.pnlListadoInventario = New System.Windows.Forms.Panel
        Me.rbInventarioPendiente = New Janus.Windows.EditControls.UIRadioButton
        Me.btnContinuar = New Infragistics.Win.Misc.UltraButton
        Me.Label7 = New System.Windows.Forms.Label
        Me.rbInventarioSelectivo = New Janus.Windows.EditControls.UIRadioButton
        Me.gpoInventarioSelectivo = New Janus.Windows.EditControls.UIGroupBox
        Me.gpoRangoFechas = New Janus.Windows.EditControls.UIGroupBox
        Me.dtpFin = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.dtpInicio = New System.Windows.Forms.DateTimePicker
        Me.gpoDepartamento = New Janus.Windows.EditControls.UIGroupBox
        Me.cboDepartamento = New C1.Win.C1List.C1Combo
        Me.Label8 = New System.Windows.Forms.Label
        Me.btnDepartamento = New System.Windows.Forms.Button
        Me.btnMasVendidos = New System.Windows.Forms.Button
        Me.btnRangoPrecios = New System.Windows.Forms.Button
        Me.gpoCantidadProductos = New Janus.Windows.EditControls.UIGroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.rbTodos = New Janus.Windows.EditControls.UIRadioButton
        Me.rb50 = New Janus.Windows.EditControls.UIRadioButton
        Me.rb20 = New Janus.Windows.EditControls.UIRadioButton
        Me.rb10 = New Janus.Windows.EditControls.UIRadioButton
        Me.gpoRangoPrecios = New Janus.Windows.EditControls.UIGroupBox
        Me.txtPrecioFin = New C1.Win.C1Input.C1TextBox
        Me.txtPrecioInicio = New C1.Win.C1Input.C1TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.rbInventarioTotal = New Janus.Windows.EditControls.UIRadioButton
        Me.pnlCaptura = New System.Windows.Forms.Panel
        Me.pnlPorcentaje = New System.Windows.Forms.Panel
        Me.btnCancaler = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblPorcentaje = New System.Windows.Forms.Label
        Me.dtpFechaCaducidad = New System.Windows.Forms.DateTimePicker
        Me.btnF6EliminarListado = New System.Windows.Forms.Button
        Me.lblListado = New Infragistics.Win.Misc.UltraLabel
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblSalidas = New Infragistics.Win.Misc.UltraLabel
        Me.lblEntradas = New Infragistics.Win.Misc.UltraLabel
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.btnF6Listados = New System.Windows.Forms.Button
        Me.btnF12Guardar = New System.Windows.Forms.Button
        Me.btnF4Incidencias = New System.Windows.Forms.Button
        Me.btnF3Movimientos = New System.Windows.Forms.Button
        Me.btnF8Ajustar = New System.Windows.Forms.Button
        Me.btnF5Integrar = New System.Windows.Forms.Button
        Me.grdMovimientos = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.InventarioSelectivoDS1 = New ModuloInventarios.InventarioSelectivoDS
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.AbrirConteoElectronico = New System.Windows.Forms.OpenFileDialog
        Me.InventariosDS1 = New ModuloInventarios.InventariosDS
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlListadoInventario.SuspendLayout()
        CType(Me.gpoInventarioSelectivo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpoInventarioSelectivo.SuspendLayout()
        CType(Me.gpoRangoFechas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpoRangoFechas.SuspendLayout()
        CType(Me.gpoDepartamento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpoDepartamento.SuspendLayout()
        CType(Me.cboDepartamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpoCantidadProductos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpoCantidadProductos.SuspendLayout()
        CType(Me.gpoRangoPrecios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpoRangoPrecios.SuspendLayout()
        CType(Me.txtPrecioFin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrecioInicio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCaptura.SuspendLayout()
        Me.pnlPorcentaje.SuspendLayout()
        CType(Me.grdMovimientos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InventarioSelectivoDS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InventariosDS1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'pnlListadoInventario
        '
        Me.pnlListadoInventario.Controls.Add(Me.rbInventarioPendiente)
        Me.pnlListadoInventario.Controls.Add(Me.btnContinuar)
        Me.pnlListadoInventario.Controls.Add(Me.Label7)
        Me.pnlListadoInventario.Controls.Add(Me.rbInventarioSelectivo)
        Me.pnlListadoInventario.Controls.Add(Me.gpoInventarioSelectivo)
        Me.pnlListadoInventario.Controls.Add(Me.rbInventarioTotal)
        Me.pnlListadoInventario.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlListadoInventario.Location = New System.Drawing.Point(93, 43)
        Me.pnlListadoInventario.Name = "pnlListadoInventario"
        Me.pnlListadoInventario.Size = New System.Drawing.Size(670, 503)
        Me.pnlListadoInventario.TabIndex = 122
        '
        'rbInventarioPendiente
        '
        Me.rbInventarioPendiente.AutoSize = True
        Me.rbInventarioPendiente.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbInventarioPendiente.Location = New System.Drawing.Point(48, 324)
        Me.rbInventarioPendiente.Name = "rbInventarioPendiente"
        Me.rbInventarioPendiente.Size = New System.Drawing.Size(150, 22)
        Me.rbInventarioPendiente.TabIndex = 155
        Me.rbInventarioPendiente.Text = "Inventario Pendiente"
        '
        'btnContinuar
        '
        Appearance10.BackColor = System.Drawing.Color.White
        Appearance10.BackColor2 = System.Drawing.Color.White
        Appearance10.BorderColor = System.Drawing.Color.Black
        Appearance10.BorderColor2 = System.Drawing.Color.Black
        Appearance10.Image = Global.BelvoVio.My.Resources.Resources.next2
        Appearance10.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance10.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnContinuar.Appearance = Appearance10
        Me.btnContinuar.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.btnContinuar.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContinuar.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnContinuar.Location = New System.Drawing.Point(548, 451)
        Me.btnContinuar.Name = "btnContinuar"
        Appearance48.BackColor = System.Drawing.Color.White
        Appearance48.BackColor2 = System.Drawing.Color.White
        Appearance48.BorderColor = System.Drawing.Color.Black
        Appearance48.BorderColor2 = System.Drawing.Color.Black
        Me.btnContinuar.PressedAppearance = Appearance48
        Me.btnContinuar.Size = New System.Drawing.Size(111, 46)
        Me.btnContinuar.TabIndex = 154
        Me.btnContinuar.Text = "<F12> Continuar"
        Me.btnContinuar.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DarkRed
        Me.Label7.Location = New System.Drawing.Point(420, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(216, 13)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "< F5 > Para cambiar el tipo de inventario"
        '
        'rbInventarioSelectivo
        '
        Me.rbInventarioSelectivo.AutoSize = True
        Me.rbInventarioSelectivo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbInventarioSelectivo.Location = New System.Drawing.Point(48, 53)
        Me.rbInventarioSelectivo.Name = "rbInventarioSelectivo"
        Me.rbInventarioSelectivo.Size = New System.Drawing.Size(143, 22)
        Me.rbInventarioSelectivo.TabIndex = 9
        Me.rbInventarioSelectivo.Text = "Inventario Selectivo"
        '
        'gpoInventarioSelectivo
        '
        Me.gpoInventarioSelectivo.BorderColor = System.Drawing.Color.Navy
        Me.gpoInventarioSelectivo.Controls.Add(Me.gpoRangoFechas)
        Me.gpoInventarioSelectivo.Controls.Add(Me.gpoDepartamento)
        Me.gpoInventarioSelectivo.Controls.Add(Me.Label8)
        Me.gpoInventarioSelectivo.Controls.Add(Me.btnDepartamento)
        Me.gpoInventarioSelectivo.Controls.Add(Me.btnMasVendidos)
        Me.gpoInventarioSelectivo.Controls.Add(Me.btnRangoPrecios)
        Me.gpoInventarioSelectivo.Controls.Add(Me.gpoCantidadProductos)
        Me.gpoInventarioSelectivo.Controls.Add(Me.gpoRangoPrecios)
        Me.gpoInventarioSelectivo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gpoInventarioSelectivo.Location = New System.Drawing.Point(35, 60)
        Me.gpoInventarioSelectivo.Name = "gpoInventarioSelectivo"
        Me.gpoInventarioSelectivo.Size = New System.Drawing.Size(598, 241)
        Me.gpoInventarioSelectivo.TabIndex = 0
        '
        'gpoRangoFechas
        '
        Me.gpoRangoFechas.Controls.Add(Me.dtpFin)
        Me.gpoRangoFechas.Controls.Add(Me.Label4)
        Me.gpoRangoFechas.Controls.Add(Me.Label3)
        Me.gpoRangoFechas.Controls.Add(Me.dtpInicio)
        Me.gpoRangoFechas.Location = New System.Drawing.Point(22, 88)
        Me.gpoRangoFechas.Name = "gpoRangoFechas"
        Me.gpoRangoFechas.Size = New System.Drawing.Size(555, 55)
        Me.gpoRangoFechas.TabIndex = 13
        '
        'dtpFin
        '
        Me.dtpFin.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFin.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFin.Location = New System.Drawing.Point(311, 20)
        Me.dtpFin.Name = "dtpFin"
        Me.dtpFin.Size = New System.Drawing.Size(145, 25)
        Me.dtpFin.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(68, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(27, 17)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Del"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(287, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(19, 17)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Al"
        '
        'dtpInicio
        '
        Me.dtpInicio.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpInicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpInicio.Location = New System.Drawing.Point(102, 20)
        Me.dtpInicio.Name = "dtpInicio"
        Me.dtpInicio.Size = New System.Drawing.Size(145, 25)
        Me.dtpInicio.TabIndex = 7
        '
        'gpoDepartamento
        '
        Me.gpoDepartamento.Controls.Add(Me.cboDepartamento)
        Me.gpoDepartamento.Location = New System.Drawing.Point(22, 88)
        Me.gpoDepartamento.Name = "gpoDepartamento"
        Me.gpoDepartamento.Size = New System.Drawing.Size(555, 55)
        Me.gpoDepartamento.TabIndex = 14
        '
        'cboDepartamento
        '
        Me.cboDepartamento.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cboDepartamento.Caption = ""
        Me.cboDepartamento.CaptionHeight = 17
        Me.cboDepartamento.CaptionStyle = Style1
        Me.cboDepartamento.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboDepartamento.ColumnCaptionHeight = 17
        Me.cboDepartamento.ColumnFooterHeight = 17
        Me.cboDepartamento.ContentHeight = 17
        Me.cboDepartamento.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cboDepartamento.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cboDepartamento.EditorFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDepartamento.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cboDepartamento.EditorHeight = 17
        Me.cboDepartamento.EvenRowStyle = Style2
        Me.cboDepartamento.FlatStyle = C1.Win.C1List.FlatModeEnum.System
        Me.cboDepartamento.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDepartamento.FooterStyle = Style3
        Me.cboDepartamento.GapHeight = 2
        Me.cboDepartamento.HeadingStyle = Style4
        Me.cboDepartamento.HighLightRowStyle = Style5
        Me.cboDepartamento.Images.Add(CType(resources.GetObject("cboDepartamento.Images"), System.Drawing.Image))
        Me.cboDepartamento.ItemHeight = 15
        Me.cboDepartamento.Location = New System.Drawing.Point(44, 22)
        Me.cboDepartamento.MatchEntryTimeout = CType(2000, Long)
        Me.cboDepartamento.MaxDropDownItems = CType(5, Short)
        Me.cboDepartamento.MaxLength = 32767
        Me.cboDepartamento.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cboDepartamento.Name = "cboDepartamento"
        Me.cboDepartamento.OddRowStyle = Style6
        Me.cboDepartamento.PartialRightColumn = False
        Me.cboDepartamento.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.cboDepartamento.RowDivider.Style = C1.Win.C1List.LineStyleEnum.[None]
        Me.cboDepartamento.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cboDepartamento.SelectedStyle = Style7
        Me.cboDepartamento.Size = New System.Drawing.Size(471, 23)
        Me.cboDepartamento.Style = Style8
        Me.cboDepartamento.TabIndex = 8
        Me.cboDepartamento.PropBag = resources.GetString("cboDepartamento.PropBag")
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DarkRed
        Me.Label8.Location = New System.Drawing.Point(22, 13)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(551, 20)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "< F6 > Para cambiar el tipo de Inventario Selectivo"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnDepartamento
        '
        Me.btnDepartamento.BackColor = System.Drawing.Color.White
        Me.btnDepartamento.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnDepartamento.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnDepartamento.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnDepartamento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDepartamento.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDepartamento.Location = New System.Drawing.Point(391, 36)
        Me.btnDepartamento.Name = "btnDepartamento"
        Me.btnDepartamento.Size = New System.Drawing.Size(185, 40)
        Me.btnDepartamento.TabIndex = 11
        Me.btnDepartamento.Text = "Por departamento"
        Me.btnDepartamento.UseVisualStyleBackColor = False
        '
        'btnMasVendidos
        '
        Me.btnMasVendidos.BackColor = System.Drawing.Color.White
        Me.btnMasVendidos.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnMasVendidos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnMasVendidos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnMasVendidos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMasVendidos.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMasVendidos.Location = New System.Drawing.Point(205, 36)
        Me.btnMasVendidos.Name = "btnMasVendidos"
        Me.btnMasVendidos.Size = New System.Drawing.Size(185, 40)
        Me.btnMasVendidos.TabIndex = 10
        Me.btnMasVendidos.Text = "Más vendidos"
        Me.btnMasVendidos.UseVisualStyleBackColor = False
        '
        'btnRangoPrecios
        '
        Me.btnRangoPrecios.BackColor = System.Drawing.Color.White
        Me.btnRangoPrecios.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnRangoPrecios.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnRangoPrecios.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnRangoPrecios.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRangoPrecios.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRangoPrecios.Location = New System.Drawing.Point(19, 36)
        Me.btnRangoPrecios.Name = "btnRangoPrecios"
        Me.btnRangoPrecios.Size = New System.Drawing.Size(185, 40)
        Me.btnRangoPrecios.TabIndex = 9
        Me.btnRangoPrecios.Text = "Rango de Precios"
        Me.btnRangoPrecios.UseVisualStyleBackColor = False
        '
        'gpoCantidadProductos
        '
        Me.gpoCantidadProductos.Controls.Add(Me.Label9)
        Me.gpoCantidadProductos.Controls.Add(Me.rbTodos)
        Me.gpoCantidadProductos.Controls.Add(Me.rb50)
        Me.gpoCantidadProductos.Controls.Add(Me.rb20)
        Me.gpoCantidadProductos.Controls.Add(Me.rb10)
        Me.gpoCantidadProductos.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gpoCantidadProductos.Location = New System.Drawing.Point(24, 157)
        Me.gpoCantidadProductos.Name = "gpoCantidadProductos"
        Me.gpoCantidadProductos.Size = New System.Drawing.Size(553, 64)
        Me.gpoCantidadProductos.TabIndex = 2
        Me.gpoCantidadProductos.Text = "Cantidad de Productos"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DarkRed
        Me.Label9.Location = New System.Drawing.Point(0, 45)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(551, 19)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "< F7 > Para cambiar la cantidad de productos"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbTodos
        '
        Me.rbTodos.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbTodos.Location = New System.Drawing.Point(453, 21)
        Me.rbTodos.Name = "rbTodos"
        Me.rbTodos.Size = New System.Drawing.Size(60, 23)
        Me.rbTodos.TabIndex = 3
        Me.rbTodos.Text = "Todos"
        '
        'rb50
        '
        Me.rb50.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb50.Location = New System.Drawing.Point(320, 21)
        Me.rb50.Name = "rb50"
        Me.rb50.Size = New System.Drawing.Size(60, 23)
        Me.rb50.TabIndex = 2
        Me.rb50.Text = "50"
        '
        'rb20
        '
        Me.rb20.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb20.Location = New System.Drawing.Point(188, 21)
        Me.rb20.Name = "rb20"
        Me.rb20.Size = New System.Drawing.Size(60, 23)
        Me.rb20.TabIndex = 1
        Me.rb20.Text = "20"
        '
        'rb10
        '
        Me.rb10.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb10.Location = New System.Drawing.Point(52, 21)
        Me.rb10.Name = "rb10"
        Me.rb10.Size = New System.Drawing.Size(60, 23)
        Me.rb10.TabIndex = 0
        Me.rb10.Text = "10"
        '
        'gpoRangoPrecios
        '
        Me.gpoRangoPrecios.Controls.Add(Me.txtPrecioFin)
        Me.gpoRangoPrecios.Controls.Add(Me.txtPrecioInicio)
        Me.gpoRangoPrecios.Controls.Add(Me.Label1)
        Me.gpoRangoPrecios.Controls.Add(Me.Label2)
        Me.gpoRangoPrecios.Location = New System.Drawing.Point(22, 88)
        Me.gpoRangoPrecios.Name = "gpoRangoPrecios"
        Me.gpoRangoPrecios.Size = New System.Drawing.Size(555, 55)
        Me.gpoRangoPrecios.TabIndex = 12
        '
        'txtPrecioFin
        '
        Me.txtPrecioFin.AcceptsEscape = False
        Me.txtPrecioFin.AcceptsTab = True
        Me.txtPrecioFin.CustomFormat = "##,###,##0.00"
        Me.txtPrecioFin.DataType = GetType(Double)
        Me.txtPrecioFin.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecioFin.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtPrecioFin.Location = New System.Drawing.Point(322, 20)
        Me.txtPrecioFin.MaxLength = 8
        Me.txtPrecioFin.Name = "txtPrecioFin"
        Me.txtPrecioFin.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None
        Me.txtPrecioFin.Size = New System.Drawing.Size(146, 25)
        Me.txtPrecioFin.TabIndex = 159
        Me.txtPrecioFin.Tag = Nothing
        Me.txtPrecioFin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPrecioInicio
        '
        Me.txtPrecioInicio.AcceptsEscape = False
        Me.txtPrecioInicio.AcceptsTab = True
        Me.txtPrecioInicio.CustomFormat = "##,###,##0.00"
        Me.txtPrecioInicio.DataType = GetType(Double)
        Me.txtPrecioInicio.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecioInicio.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtPrecioInicio.Location = New System.Drawing.Point(104, 20)
        Me.txtPrecioInicio.MaxLength = 8
        Me.txtPrecioInicio.Name = "txtPrecioInicio"
        Me.txtPrecioInicio.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None
        Me.txtPrecioInicio.Size = New System.Drawing.Size(146, 25)
        Me.txtPrecioInicio.TabIndex = 158
        Me.txtPrecioInicio.Tag = Nothing
        Me.txtPrecioInicio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(68, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(27, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Del"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(287, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(19, 17)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Al"
        '
        'rbInventarioTotal
        '
        Me.rbInventarioTotal.AutoSize = True
        Me.rbInventarioTotal.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbInventarioTotal.Location = New System.Drawing.Point(48, 17)
        Me.rbInventarioTotal.Name = "rbInventarioTotal"
        Me.rbInventarioTotal.Size = New System.Drawing.Size(120, 22)
        Me.rbInventarioTotal.TabIndex = 3
        Me.rbInventarioTotal.Text = "Inventario Total"
        '
        'pnlCaptura
        '
        Me.pnlCaptura.Controls.Add(Me.pnlPorcentaje)
        Me.pnlCaptura.Controls.Add(Me.dtpFechaCaducidad)
        Me.pnlCaptura.Controls.Add(Me.btnF6EliminarListado)
        Me.pnlCaptura.Controls.Add(Me.lblListado)
        Me.pnlCaptura.Controls.Add(Me.Label10)
        Me.pnlCaptura.Controls.Add(Me.lblSalidas)
        Me.pnlCaptura.Controls.Add(Me.lblEntradas)
        Me.pnlCaptura.Controls.Add(Me.Label6)
        Me.pnlCaptura.Controls.Add(Me.Label5)
        Me.pnlCaptura.Controls.Add(Me.btnF6Listados)
        Me.pnlCaptura.Controls.Add(Me.btnF12Guardar)
        Me.pnlCaptura.Controls.Add(Me.btnF4Incidencias)
        Me.pnlCaptura.Controls.Add(Me.btnF3Movimientos)
        Me.pnlCaptura.Controls.Add(Me.btnF8Ajustar)
        Me.pnlCaptura.Controls.Add(Me.btnF5Integrar)
        Me.pnlCaptura.Controls.Add(Me.grdMovimientos)
        Me.pnlCaptura.Location = New System.Drawing.Point(12, 43)
        Me.pnlCaptura.Name = "pnlCaptura"
        Me.pnlCaptura.Size = New System.Drawing.Size(875, 570)
        Me.pnlCaptura.TabIndex = 149
        '
        'pnlPorcentaje
        '
        Me.pnlPorcentaje.BackgroundImage = Global.BelvoVio.My.Resources.Resources.PHEBannerEncabezadoGrid3
        Me.pnlPorcentaje.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlPorcentaje.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlPorcentaje.Controls.Add(Me.btnCancaler)
        Me.pnlPorcentaje.Controls.Add(Me.Label11)
        Me.pnlPorcentaje.Controls.Add(Me.lblPorcentaje)
        Me.pnlPorcentaje.Location = New System.Drawing.Point(3, 177)
        Me.pnlPorcentaje.Name = "pnlPorcentaje"
        Me.pnlPorcentaje.Size = New System.Drawing.Size(646, 76)
        Me.pnlPorcentaje.TabIndex = 147
        Me.pnlPorcentaje.Visible = False
        '
        'btnCancaler
        '
        Me.btnCancaler.Location = New System.Drawing.Point(550, 44)
        Me.btnCancaler.Name = "btnCancaler"
        Me.btnCancaler.Size = New System.Drawing.Size(75, 23)
        Me.btnCancaler.TabIndex = 136
        Me.btnCancaler.Text = "Cancelar"
        Me.btnCancaler.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(28, 47)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(162, 16)
        Me.Label11.TabIndex = 135
        Me.Label11.Text = "Integrando registro 1 de 50"
        '
        'lblPorcentaje
        '
        Me.lblPorcentaje.AutoSize = True
        Me.lblPorcentaje.BackColor = System.Drawing.Color.Transparent
        Me.lblPorcentaje.Location = New System.Drawing.Point(311, 47)
        Me.lblPorcentaje.Name = "lblPorcentaje"
        Me.lblPorcentaje.Size = New System.Drawing.Size(38, 16)
        Me.lblPorcentaje.TabIndex = 134
        Me.lblPorcentaje.Text = "30 %"
        '
        'dtpFechaCaducidad
        '
        Me.dtpFechaCaducidad.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFechaCaducidad.Location = New System.Drawing.Point(428, 286)
        Me.dtpFechaCaducidad.Name = "dtpFechaCaducidad"
        Me.dtpFechaCaducidad.Size = New System.Drawing.Size(200, 25)
        Me.dtpFechaCaducidad.TabIndex = 146
        Me.dtpFechaCaducidad.Visible = False
        '
        'btnF6EliminarListado
        '
        Me.btnF6EliminarListado.BackColor = System.Drawing.Color.White
        Me.btnF6EliminarListado.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnF6EliminarListado.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnF6EliminarListado.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnF6EliminarListado.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnF6EliminarListado.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnF6EliminarListado.Image = Global.BelvoVio.My.Resources.Resources.editdelete
        Me.btnF6EliminarListado.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnF6EliminarListado.Location = New System.Drawing.Point(503, 460)
        Me.btnF6EliminarListado.Name = "btnF6EliminarListado"
        Me.btnF6EliminarListado.Size = New System.Drawing.Size(60, 60)
        Me.btnF6EliminarListado.TabIndex = 145
        Me.btnF6EliminarListado.Text = "Supr"
        Me.btnF6EliminarListado.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo1.ToolTipText = "Eliminar Listado"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnF6EliminarListado, UltraToolTipInfo1)
        Me.btnF6EliminarListado.UseVisualStyleBackColor = False
        '
        'lblListado
        '
        Appearance62.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance62.TextHAlignAsString = "Center"
        Appearance62.TextVAlignAsString = "Middle"
        Me.lblListado.Appearance = Appearance62
        Me.lblListado.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.lblListado.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblListado.Location = New System.Drawing.Point(267, 483)
        Me.lblListado.Name = "lblListado"
        Me.lblListado.Size = New System.Drawing.Size(125, 26)
        Me.lblListado.TabIndex = 144
        Me.lblListado.Text = "L00000003"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(284, 464)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(97, 15)
        Me.Label10.TabIndex = 143
        Me.Label10.Text = "Listado"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSalidas
        '
        Appearance63.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance63.TextHAlignAsString = "Right"
        Appearance63.TextVAlignAsString = "Middle"
        Me.lblSalidas.Appearance = Appearance63
        Me.lblSalidas.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.lblSalidas.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSalidas.Location = New System.Drawing.Point(102, 485)
        Me.lblSalidas.Name = "lblSalidas"
        Me.lblSalidas.Size = New System.Drawing.Size(131, 24)
        Me.lblSalidas.TabIndex = 142
        Me.lblSalidas.Text = "0"
        '
        'lblEntradas
        '
        Appearance64.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance64.TextHAlignAsString = "Right"
        Appearance64.TextVAlignAsString = "Middle"
        Me.lblEntradas.Appearance = Appearance64
        Me.lblEntradas.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.lblEntradas.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEntradas.Location = New System.Drawing.Point(102, 449)
        Me.lblEntradas.Name = "lblEntradas"
        Me.lblEntradas.Size = New System.Drawing.Size(131, 24)
        Me.lblEntradas.TabIndex = 141
        Me.lblEntradas.Text = "0"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(7, 491)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 17)
        Me.Label6.TabIndex = 134
        Me.Label6.Text = "Total Salidas"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(7, 452)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(92, 17)
        Me.Label5.TabIndex = 133
        Me.Label5.Text = "Total Entradas"
        '
        'btnF6Listados
        '
        Me.btnF6Listados.BackColor = System.Drawing.Color.White
        Me.btnF6Listados.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnF6Listados.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnF6Listados.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnF6Listados.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnF6Listados.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnF6Listados.Image = Global.BelvoVio.My.Resources.Resources.book_next
        Me.btnF6Listados.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnF6Listados.Location = New System.Drawing.Point(747, 460)
        Me.btnF6Listados.Name = "btnF6Listados"
        Me.btnF6Listados.Size = New System.Drawing.Size(60, 60)
        Me.btnF6Listados.TabIndex = 132
        Me.btnF6Listados.Text = "F6"
        Me.btnF6Listados.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo2.ToolTipText = "Siguiente Listado"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnF6Listados, UltraToolTipInfo2)
        Me.btnF6Listados.UseVisualStyleBackColor = False
        '
        'btnF12Guardar
        '
        Me.btnF12Guardar.BackColor = System.Drawing.Color.White
        Me.btnF12Guardar.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnF12Guardar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnF12Guardar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnF12Guardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnF12Guardar.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnF12Guardar.Image = Global.BelvoVio.My.Resources.Resources.save1
        Me.btnF12Guardar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnF12Guardar.Location = New System.Drawing.Point(808, 460)
        Me.btnF12Guardar.Name = "btnF12Guardar"
        Me.btnF12Guardar.Size = New System.Drawing.Size(60, 60)
        Me.btnF12Guardar.TabIndex = 131
        Me.btnF12Guardar.Text = "F12"
        Me.btnF12Guardar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo3.ToolTipText = "Guardar"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnF12Guardar, UltraToolTipInfo3)
        Me.btnF12Guardar.UseVisualStyleBackColor = False
        '
        'btnF4Incidencias
        '
        Me.btnF4Incidencias.BackColor = System.Drawing.Color.White
        Me.btnF4Incidencias.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnF4Incidencias.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnF4Incidencias.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnF4Incidencias.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnF4Incidencias.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnF4Incidencias.Image = Global.BelvoVio.My.Resources.Resources.entry_alert
        Me.btnF4Incidencias.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnF4Incidencias.Location = New System.Drawing.Point(625, 460)
        Me.btnF4Incidencias.Name = "btnF4Incidencias"
        Me.btnF4Incidencias.Size = New System.Drawing.Size(60, 60)
        Me.btnF4Incidencias.TabIndex = 130
        Me.btnF4Incidencias.Text = "F4"
        Me.btnF4Incidencias.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo4.ToolTipText = "Incidencias"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnF4Incidencias, UltraToolTipInfo4)
        Me.btnF4Incidencias.UseVisualStyleBackColor = False
        '
        'btnF3Movimientos
        '
        Me.btnF3Movimientos.BackColor = System.Drawing.Color.White
        Me.btnF3Movimientos.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnF3Movimientos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnF3Movimientos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnF3Movimientos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnF3Movimientos.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnF3Movimientos.Image = Global.BelvoVio.My.Resources.Resources.page_white_text
        Me.btnF3Movimientos.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnF3Movimientos.Location = New System.Drawing.Point(564, 460)
        Me.btnF3Movimientos.Name = "btnF3Movimientos"
        Me.btnF3Movimientos.Size = New System.Drawing.Size(60, 60)
        Me.btnF3Movimientos.TabIndex = 129
        Me.btnF3Movimientos.Text = "F3"
        Me.btnF3Movimientos.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo5.ToolTipText = "Productos con movimientos"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnF3Movimientos, UltraToolTipInfo5)
        Me.btnF3Movimientos.UseVisualStyleBackColor = False
        '
        'btnF8Ajustar
        '
        Me.btnF8Ajustar.BackColor = System.Drawing.Color.White
        Me.btnF8Ajustar.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnF8Ajustar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnF8Ajustar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnF8Ajustar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnF8Ajustar.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnF8Ajustar.Image = Global.BelvoVio.My.Resources.Resources.Transfer_Document
        Me.btnF8Ajustar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnF8Ajustar.Location = New System.Drawing.Point(442, 460)
        Me.btnF8Ajustar.Name = "btnF8Ajustar"
        Me.btnF8Ajustar.Size = New System.Drawing.Size(60, 60)
        Me.btnF8Ajustar.TabIndex = 128
        Me.btnF8Ajustar.Text = "F8"
        Me.btnF8Ajustar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo6.ToolTipText = "Ajustar Inventario"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnF8Ajustar, UltraToolTipInfo6)
        Me.btnF8Ajustar.UseVisualStyleBackColor = False
        '
        'btnF5Integrar
        '
        Me.btnF5Integrar.BackColor = System.Drawing.Color.White
        Me.btnF5Integrar.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnF5Integrar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnF5Integrar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnF5Integrar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnF5Integrar.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnF5Integrar.Image = Global.BelvoVio.My.Resources.Resources.BeOS_Folder_downloads1
        Me.btnF5Integrar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnF5Integrar.Location = New System.Drawing.Point(686, 460)
        Me.btnF5Integrar.Name = "btnF5Integrar"
        Me.btnF5Integrar.Size = New System.Drawing.Size(60, 60)
        Me.btnF5Integrar.TabIndex = 127
        Me.btnF5Integrar.Text = "F5"
        Me.btnF5Integrar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo7.ToolTipText = "Integrar"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnF5Integrar, UltraToolTipInfo7)
        Me.btnF5Integrar.UseVisualStyleBackColor = False
        '
        'grdMovimientos
        '
        Me.grdMovimientos.AllowAddNew = True
        Me.grdMovimientos.AllowColMove = False
        Me.grdMovimientos.AllowColSelect = False
        Me.grdMovimientos.AllowRowSelect = False
        Me.grdMovimientos.AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.None
        Me.grdMovimientos.AllowSort = False
        Me.grdMovimientos.AlternatingRows = True
        Me.grdMovimientos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdMovimientos.CaptionHeight = 17
        Me.grdMovimientos.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdMovimientos.EmptyRows = True
        Me.grdMovimientos.ExtendRightColumn = True
        Me.grdMovimientos.FilterBar = True
        Me.grdMovimientos.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdMovimientos.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdMovimientos.Images.Add(CType(resources.GetObject("grdMovimientos.Images"), System.Drawing.Image))
        Me.grdMovimientos.Images.Add(CType(resources.GetObject("grdMovimientos.Images1"), System.Drawing.Image))
        Me.grdMovimientos.Images.Add(CType(resources.GetObject("grdMovimientos.Images2"), System.Drawing.Image))
        Me.grdMovimientos.Images.Add(CType(resources.GetObject("grdMovimientos.Images3"), System.Drawing.Image))
        Me.grdMovimientos.Images.Add(CType(resources.GetObject("grdMovimientos.Images4"), System.Drawing.Image))
        Me.grdMovimientos.Images.Add(CType(resources.GetObject("grdMovimientos.Images5"), System.Drawing.Image))
        Me.grdMovimientos.Images.Add(CType(resources.GetObject("grdMovimientos.Images6"), System.Drawing.Image))
        Me.grdMovimientos.LinesPerRow = 2
        Me.grdMovimientos.Location = New System.Drawing.Point(1, 1)
        Me.grdMovimientos.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdMovimientos.Name = "grdMovimientos"
        Me.grdMovimientos.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdMovimientos.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdMovimientos.PreviewInfo.ZoomFactor = 75
        Me.grdMovimientos.PrintInfo.PageSettings = CType(resources.GetObject("grdMovimientos.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdMovimientos.RecordSelectors = False
        Me.grdMovimientos.RecordSelectorWidth = 17
        Me.grdMovimientos.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdMovimientos.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.[None]
        Me.grdMovimientos.RowHeight = 22
        Me.grdMovimientos.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdMovimientos.Size = New System.Drawing.Size(867, 441)
        Me.grdMovimientos.TabIndex = 11
        Me.grdMovimientos.Text = "C1TrueDBGrid1"
        Me.grdMovimientos.PropBag = resources.GetString("grdMovimientos.PropBag")
        '
        'InventarioSelectivoDS1
        '
        Me.InventarioSelectivoDS1.DataSetName = "InventarioSelectivoDS"
        Me.InventarioSelectivoDS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        '
        'AbrirConteoElectronico
        '
        Me.AbrirConteoElectronico.FileName = "OpenFileDialog1"
        '
        'InventariosDS1
        '
        Me.InventariosDS1.DataSetName = "InventariosDS"
        Me.InventariosDS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'invFrmTomaInventario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.CerrarPantallaEsc = False
        Me.ClientSize = New System.Drawing.Size(880, 575)
        Me.Controls.Add(Me.pnlCaptura)
        Me.Controls.Add(Me.pnlListadoInventario)
        Me.Name = "invFrmTomaInventario"
        Me.Text = "Toma de Inventario"
        Me.Controls.SetChildIndex(Me.txtConsulta, 0)
        Me.Controls.SetChildIndex(Me.lblEncabezadoForma, 0)
        Me.Controls.SetChildIndex(Me.btnCerrar, 0)
        Me.Controls.SetChildIndex(Me.grdConsultaRapida, 0)
        Me.Controls.SetChildIndex(Me.pnlListadoInventario, 0)
        Me.Controls.SetChildIndex(Me.pnlCaptura, 0)
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlListadoInventario.ResumeLayout(False)
        Me.pnlListadoInventario.PerformLayout()
        CType(Me.gpoInventarioSelectivo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpoInventarioSelectivo.ResumeLayout(False)
        CType(Me.gpoRangoFechas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpoRangoFechas.ResumeLayout(False)
        Me.gpoRangoFechas.PerformLayout()
        CType(Me.gpoDepartamento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpoDepartamento.ResumeLayout(False)
        CType(Me.cboDepartamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpoCantidadProductos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpoCantidadProductos.ResumeLayout(False)
        CType(Me.gpoRangoPrecios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpoRangoPrecios.ResumeLayout(False)
        Me.gpoRangoPrecios.PerformLayout()
        CType(Me.txtPrecioFin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrecioInicio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCaptura.ResumeLayout(False)
        Me.pnlCaptura.PerformLayout()
        Me.pnlPorcentaje.ResumeLayout(False)
        Me.pnlPorcentaje.PerformLayout()
        CType(Me.grdMovimientos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InventarioSelectivoDS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InventariosDS1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
