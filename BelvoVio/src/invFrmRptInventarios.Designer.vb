<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class invFrmRptInventarios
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
        Dim ButtonBarGroup1 As Janus.Windows.ButtonBar.ButtonBarGroup = New Janus.Windows.ButtonBar.ButtonBarGroup
        Dim ButtonBarItem1 As Janus.Windows.ButtonBar.ButtonBarItem = New Janus.Windows.ButtonBar.ButtonBarItem
        Dim ButtonBarItem2 As Janus.Windows.ButtonBar.ButtonBarItem = New Janus.Windows.ButtonBar.ButtonBarItem
        Dim ButtonBarItem3 As Janus.Windows.ButtonBar.ButtonBarItem = New Janus.Windows.ButtonBar.ButtonBarItem
        Dim ButtonBarItem4 As Janus.Windows.ButtonBar.ButtonBarItem = New Janus.Windows.ButtonBar.ButtonBarItem
        Dim ButtonBarItem5 As Janus.Windows.ButtonBar.ButtonBarItem = New Janus.Windows.ButtonBar.ButtonBarItem
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(invFrmRptInventarios))
        Dim Style1 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style2 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style3 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style4 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style5 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style6 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style7 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style8 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Me.lblEncabezadoConfiguracion = New Infragistics.Win.Misc.UltraLabel
        Me.barraBotones = New Janus.Windows.ButtonBar.ButtonBar
        Me.pnlInventarioValorizado = New System.Windows.Forms.Panel
        Me.gpoTasaFamilia = New System.Windows.Forms.GroupBox
        Me.cboDepartamentos = New C1.Win.C1List.C1Combo
        Me.chkTodas = New System.Windows.Forms.CheckBox
        Me.lblCodigo = New System.Windows.Forms.Label
        Me.txtCodigo = New C1.Win.C1Input.C1TextBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.rbTotal = New System.Windows.Forms.RadioButton
        Me.rbDepartamento = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblDescripcion = New System.Windows.Forms.Label
        Me.dtpFechaCorte = New System.Windows.Forms.DateTimePicker
        Me.pnlListadoMovimientos = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.dtpFechaFinal = New System.Windows.Forms.DateTimePicker
        Me.dtpFechaInicial = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbAjustes = New System.Windows.Forms.RadioButton
        Me.opcOrdenarMovimiento = New System.Windows.Forms.RadioButton
        Me.opcOrdenarProducto = New System.Windows.Forms.RadioButton
        Me.btnImprimir = New System.Windows.Forms.Button
        Me.InventariosDS1 = New ModuloInventarios.InventariosDS
        Me.picBotonSeleccionado = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.pnlProductosCaducidad = New System.Windows.Forms.Panel
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.rdbExistenciaGeneral = New System.Windows.Forms.RadioButton
        Me.Label39 = New System.Windows.Forms.Label
        Me.txtMeses = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.rdbProximosACaducar = New System.Windows.Forms.RadioButton
        Me.pnlProductosConSeguimiento = New System.Windows.Forms.Panel
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.chkDetallePorLote = New System.Windows.Forms.CheckBox
        Me.pnlDiasDesplazamiento = New System.Windows.Forms.Panel
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtDiasDesplazamiento = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.rbDiasTodos = New System.Windows.Forms.RadioButton
        Me.rbDias50 = New System.Windows.Forms.RadioButton
        Me.rbDias20 = New System.Windows.Forms.RadioButton
        Me.rbDias10 = New System.Windows.Forms.RadioButton
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barraBotones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlInventarioValorizado.SuspendLayout()
        Me.gpoTasaFamilia.SuspendLayout()
        CType(Me.cboDepartamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.pnlListadoMovimientos.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.InventariosDS1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlProductosCaducidad.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.pnlProductosConSeguimiento.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.pnlDiasDesplazamiento.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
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
        Me.barraBotones.BackColor = System.Drawing.Color.DarkRed
        Me.barraBotones.DragMode = Janus.Windows.ButtonBar.DragMode.IndicateAtTargetPosition
        Me.barraBotones.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonBarItem1.Icon = CType(resources.GetObject("barraBotones_Item_0_0.Icon"), System.Drawing.Icon)
        ButtonBarItem1.Key = "itemInventarioValorizado"
        ButtonBarItem1.Text = "Inventario Valorizado"
        ButtonBarItem2.Icon = CType(resources.GetObject("barraBotones_Item_0_1.Icon"), System.Drawing.Icon)
        ButtonBarItem2.Key = "itemListadoMovimientos"
        ButtonBarItem2.Text = "Listado de Movimientos"
        ButtonBarItem3.Icon = CType(resources.GetObject("barraBotones_Item_0_2.Icon"), System.Drawing.Icon)
        ButtonBarItem3.Key = "itemProductosCaducidad"
        ButtonBarItem3.Text = "Productos  con Caducidad"
        ButtonBarItem4.Icon = CType(resources.GetObject("barraBotones_Item_0_3.Icon"), System.Drawing.Icon)
        ButtonBarItem4.Key = "itemProductosSeguimiento"
        ButtonBarItem4.Text = "Productos con Seguimiento"
        ButtonBarItem5.Icon = CType(resources.GetObject("barraBotones_Item_0_4.Icon"), System.Drawing.Icon)
        ButtonBarItem5.Key = "itemProductosSinDesplazamiento"
        ButtonBarItem5.Text = "Productos sin Desplazamiento"
        ButtonBarGroup1.Items.AddRange(New Janus.Windows.ButtonBar.ButtonBarItem() {ButtonBarItem1, ButtonBarItem2, ButtonBarItem3, ButtonBarItem4, ButtonBarItem5})
        ButtonBarGroup1.Key = "Group1"
        Me.barraBotones.Groups.AddRange(New Janus.Windows.ButtonBar.ButtonBarGroup() {ButtonBarGroup1})
        Me.barraBotones.LargeImageSize = New System.Drawing.Size(28, 28)
        Me.barraBotones.Location = New System.Drawing.Point(0, 34)
        Me.barraBotones.Name = "barraBotones"
        Me.barraBotones.Office2007ColorScheme = Janus.Windows.ButtonBar.Office2007ColorScheme.Custom
        Me.barraBotones.Office2007CustomColor = System.Drawing.Color.DarkRed
        Me.barraBotones.Size = New System.Drawing.Size(130, 540)
        Me.barraBotones.TabIndex = 171
        Me.barraBotones.Text = "ButtonBar1"
        Me.barraBotones.VisualStyle = Janus.Windows.ButtonBar.VisualStyle.Office2007
        '
        'pnlInventarioValorizado
        '
        Me.pnlInventarioValorizado.Controls.Add(Me.gpoTasaFamilia)
        Me.pnlInventarioValorizado.Controls.Add(Me.txtCodigo)
        Me.pnlInventarioValorizado.Controls.Add(Me.GroupBox5)
        Me.pnlInventarioValorizado.Controls.Add(Me.Label2)
        Me.pnlInventarioValorizado.Controls.Add(Me.lblDescripcion)
        Me.pnlInventarioValorizado.Controls.Add(Me.dtpFechaCorte)
        Me.pnlInventarioValorizado.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlInventarioValorizado.Location = New System.Drawing.Point(40, 97)
        Me.pnlInventarioValorizado.Name = "pnlInventarioValorizado"
        Me.pnlInventarioValorizado.Size = New System.Drawing.Size(750, 519)
        Me.pnlInventarioValorizado.TabIndex = 173
        Me.pnlInventarioValorizado.Visible = False
        '
        'gpoTasaFamilia
        '
        Me.gpoTasaFamilia.Controls.Add(Me.cboDepartamentos)
        Me.gpoTasaFamilia.Controls.Add(Me.chkTodas)
        Me.gpoTasaFamilia.Controls.Add(Me.lblCodigo)
        Me.gpoTasaFamilia.Location = New System.Drawing.Point(13, 112)
        Me.gpoTasaFamilia.Name = "gpoTasaFamilia"
        Me.gpoTasaFamilia.Size = New System.Drawing.Size(701, 107)
        Me.gpoTasaFamilia.TabIndex = 32
        Me.gpoTasaFamilia.TabStop = False
        '
        'cboDepartamentos
        '
        Me.cboDepartamentos.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cboDepartamentos.AutoCompletion = True
        Me.cboDepartamentos.Caption = ""
        Me.cboDepartamentos.CaptionHeight = 17
        Me.cboDepartamentos.CaptionStyle = Style1
        Me.cboDepartamentos.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboDepartamentos.ColumnCaptionHeight = 17
        Me.cboDepartamentos.ColumnFooterHeight = 17
        Me.cboDepartamentos.ContentHeight = 17
        Me.cboDepartamentos.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cboDepartamentos.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cboDepartamentos.EditorFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDepartamentos.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cboDepartamentos.EditorHeight = 17
        Me.cboDepartamentos.EvenRowStyle = Style2
        Me.cboDepartamentos.FooterStyle = Style3
        Me.cboDepartamentos.GapHeight = 2
        Me.cboDepartamentos.HeadingStyle = Style4
        Me.cboDepartamentos.HighLightRowStyle = Style5
        Me.cboDepartamentos.Images.Add(CType(resources.GetObject("cboDepartamentos.Images"), System.Drawing.Image))
        Me.cboDepartamentos.ItemHeight = 15
        Me.cboDepartamentos.LimitToList = True
        Me.cboDepartamentos.Location = New System.Drawing.Point(101, 54)
        Me.cboDepartamentos.MatchEntryTimeout = CType(2000, Long)
        Me.cboDepartamentos.MaxDropDownItems = CType(5, Short)
        Me.cboDepartamentos.MaxLength = 32767
        Me.cboDepartamentos.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cboDepartamentos.Name = "cboDepartamentos"
        Me.cboDepartamentos.OddRowStyle = Style6
        Me.cboDepartamentos.PartialRightColumn = False
        Me.cboDepartamentos.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.cboDepartamentos.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cboDepartamentos.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cboDepartamentos.SelectedStyle = Style7
        Me.cboDepartamentos.Size = New System.Drawing.Size(433, 23)
        Me.cboDepartamentos.Style = Style8
        Me.cboDepartamentos.SuperBack = True
        Me.cboDepartamentos.TabIndex = 7
        Me.cboDepartamentos.PropBag = resources.GetString("cboDepartamentos.PropBag")
        '
        'chkTodas
        '
        Me.chkTodas.AutoSize = True
        Me.chkTodas.Location = New System.Drawing.Point(9, 21)
        Me.chkTodas.Name = "chkTodas"
        Me.chkTodas.Size = New System.Drawing.Size(64, 21)
        Me.chkTodas.TabIndex = 0
        Me.chkTodas.Text = "Todos"
        Me.chkTodas.UseVisualStyleBackColor = True
        '
        'lblCodigo
        '
        Me.lblCodigo.AutoSize = True
        Me.lblCodigo.Location = New System.Drawing.Point(6, 57)
        Me.lblCodigo.Name = "lblCodigo"
        Me.lblCodigo.Size = New System.Drawing.Size(92, 17)
        Me.lblCodigo.TabIndex = 6
        Me.lblCodigo.Text = "Departamento"
        '
        'txtCodigo
        '
        Me.txtCodigo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.txtCodigo.Location = New System.Drawing.Point(97, 276)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(41, 25)
        Me.txtCodigo.TabIndex = 1
        Me.txtCodigo.Tag = Nothing
        Me.txtCodigo.Visible = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.rbTotal)
        Me.GroupBox5.Controls.Add(Me.rbDepartamento)
        Me.GroupBox5.Location = New System.Drawing.Point(13, 10)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(239, 87)
        Me.GroupBox5.TabIndex = 27
        Me.GroupBox5.TabStop = False
        '
        'rbTotal
        '
        Me.rbTotal.AutoSize = True
        Me.rbTotal.Checked = True
        Me.rbTotal.Location = New System.Drawing.Point(41, 17)
        Me.rbTotal.Name = "rbTotal"
        Me.rbTotal.Size = New System.Drawing.Size(55, 21)
        Me.rbTotal.TabIndex = 1
        Me.rbTotal.TabStop = True
        Me.rbTotal.Text = "Total"
        Me.rbTotal.UseVisualStyleBackColor = True
        '
        'rbDepartamento
        '
        Me.rbDepartamento.AutoSize = True
        Me.rbDepartamento.Location = New System.Drawing.Point(41, 50)
        Me.rbDepartamento.Name = "rbDepartamento"
        Me.rbDepartamento.Size = New System.Drawing.Size(134, 21)
        Me.rbDepartamento.TabIndex = 0
        Me.rbDepartamento.Text = "Por Departamento"
        Me.rbDepartamento.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(330, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 17)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "Fecha de Corte"
        '
        'lblDescripcion
        '
        Me.lblDescripcion.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lblDescripcion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDescripcion.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDescripcion.Location = New System.Drawing.Point(144, 276)
        Me.lblDescripcion.Name = "lblDescripcion"
        Me.lblDescripcion.Size = New System.Drawing.Size(366, 26)
        Me.lblDescripcion.TabIndex = 1
        Me.lblDescripcion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDescripcion.Visible = False
        '
        'dtpFechaCorte
        '
        Me.dtpFechaCorte.CustomFormat = "dd/MMM/yyyy"
        Me.dtpFechaCorte.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaCorte.Location = New System.Drawing.Point(430, 21)
        Me.dtpFechaCorte.Name = "dtpFechaCorte"
        Me.dtpFechaCorte.Size = New System.Drawing.Size(117, 25)
        Me.dtpFechaCorte.TabIndex = 0
        '
        'pnlListadoMovimientos
        '
        Me.pnlListadoMovimientos.Controls.Add(Me.GroupBox2)
        Me.pnlListadoMovimientos.Controls.Add(Me.GroupBox1)
        Me.pnlListadoMovimientos.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlListadoMovimientos.Location = New System.Drawing.Point(142, 63)
        Me.pnlListadoMovimientos.Name = "pnlListadoMovimientos"
        Me.pnlListadoMovimientos.Size = New System.Drawing.Size(750, 519)
        Me.pnlListadoMovimientos.TabIndex = 174
        Me.pnlListadoMovimientos.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.dtpFechaFinal)
        Me.GroupBox2.Controls.Add(Me.dtpFechaInicial)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.ForeColor = System.Drawing.Color.DarkRed
        Me.GroupBox2.Location = New System.Drawing.Point(9, 14)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(717, 66)
        Me.GroupBox2.TabIndex = 181
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Rango de Fechas"
        '
        'dtpFechaFinal
        '
        Me.dtpFechaFinal.CustomFormat = "dd/MMM/yyyy"
        Me.dtpFechaFinal.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFechaFinal.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaFinal.Location = New System.Drawing.Point(555, 26)
        Me.dtpFechaFinal.Name = "dtpFechaFinal"
        Me.dtpFechaFinal.Size = New System.Drawing.Size(130, 25)
        Me.dtpFechaFinal.TabIndex = 1
        '
        'dtpFechaInicial
        '
        Me.dtpFechaInicial.CustomFormat = "dd/MMM/yyyy"
        Me.dtpFechaInicial.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFechaInicial.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaInicial.Location = New System.Drawing.Point(112, 28)
        Me.dtpFechaInicial.Name = "dtpFechaInicial"
        Me.dtpFechaInicial.Size = New System.Drawing.Size(130, 25)
        Me.dtpFechaInicial.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(465, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 17)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Fecha Final"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(14, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 17)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Fecha Inicial"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbAjustes)
        Me.GroupBox1.Controls.Add(Me.opcOrdenarMovimiento)
        Me.GroupBox1.Controls.Add(Me.opcOrdenarProducto)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(10, 93)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(716, 55)
        Me.GroupBox1.TabIndex = 182
        Me.GroupBox1.TabStop = False
        '
        'rbAjustes
        '
        Me.rbAjustes.AutoSize = True
        Me.rbAjustes.ForeColor = System.Drawing.Color.Black
        Me.rbAjustes.Location = New System.Drawing.Point(617, 23)
        Me.rbAjustes.Name = "rbAjustes"
        Me.rbAjustes.Size = New System.Drawing.Size(67, 21)
        Me.rbAjustes.TabIndex = 2
        Me.rbAjustes.TabStop = True
        Me.rbAjustes.Text = "Ajustes"
        Me.rbAjustes.UseVisualStyleBackColor = True
        '
        'opcOrdenarMovimiento
        '
        Me.opcOrdenarMovimiento.AutoSize = True
        Me.opcOrdenarMovimiento.ForeColor = System.Drawing.Color.Black
        Me.opcOrdenarMovimiento.Location = New System.Drawing.Point(310, 23)
        Me.opcOrdenarMovimiento.Name = "opcOrdenarMovimiento"
        Me.opcOrdenarMovimiento.Size = New System.Drawing.Size(95, 21)
        Me.opcOrdenarMovimiento.TabIndex = 1
        Me.opcOrdenarMovimiento.TabStop = True
        Me.opcOrdenarMovimiento.Text = "Movimiento"
        Me.opcOrdenarMovimiento.UseVisualStyleBackColor = True
        '
        'opcOrdenarProducto
        '
        Me.opcOrdenarProducto.AutoSize = True
        Me.opcOrdenarProducto.ForeColor = System.Drawing.Color.Black
        Me.opcOrdenarProducto.Location = New System.Drawing.Point(16, 23)
        Me.opcOrdenarProducto.Name = "opcOrdenarProducto"
        Me.opcOrdenarProducto.Size = New System.Drawing.Size(79, 21)
        Me.opcOrdenarProducto.TabIndex = 0
        Me.opcOrdenarProducto.TabStop = True
        Me.opcOrdenarProducto.Text = "Producto"
        Me.opcOrdenarProducto.UseVisualStyleBackColor = True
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
        Me.btnImprimir.Location = New System.Drawing.Point(811, 497)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(60, 60)
        Me.btnImprimir.TabIndex = 183
        Me.btnImprimir.Text = "F5"
        Me.btnImprimir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnImprimir.UseVisualStyleBackColor = False
        '
        'InventariosDS1
        '
        Me.InventariosDS1.DataSetName = "InventariosDS"
        Me.InventariosDS1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'picBotonSeleccionado
        '
        Me.picBotonSeleccionado.BackColor = System.Drawing.Color.SandyBrown
        Me.picBotonSeleccionado.BorderShadowColor = System.Drawing.Color.Empty
        Me.picBotonSeleccionado.Image = resources.GetObject("picBotonSeleccionado.Image")
        Me.picBotonSeleccionado.Location = New System.Drawing.Point(341, 467)
        Me.picBotonSeleccionado.Name = "picBotonSeleccionado"
        Me.picBotonSeleccionado.Size = New System.Drawing.Size(30, 30)
        Me.picBotonSeleccionado.TabIndex = 186
        '
        'pnlProductosCaducidad
        '
        Me.pnlProductosCaducidad.Controls.Add(Me.GroupBox4)
        Me.pnlProductosCaducidad.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlProductosCaducidad.Location = New System.Drawing.Point(207, 86)
        Me.pnlProductosCaducidad.Name = "pnlProductosCaducidad"
        Me.pnlProductosCaducidad.Size = New System.Drawing.Size(750, 519)
        Me.pnlProductosCaducidad.TabIndex = 183
        Me.pnlProductosCaducidad.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.rdbExistenciaGeneral)
        Me.GroupBox4.Controls.Add(Me.Label39)
        Me.GroupBox4.Controls.Add(Me.txtMeses)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.rdbProximosACaducar)
        Me.GroupBox4.ForeColor = System.Drawing.Color.DarkRed
        Me.GroupBox4.Location = New System.Drawing.Point(13, 21)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(648, 174)
        Me.GroupBox4.TabIndex = 182
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Reporte de Productos"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkRed
        Me.Label5.Location = New System.Drawing.Point(35, 116)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(607, 33)
        Me.Label5.TabIndex = 189
        Me.Label5.Text = "Muestra los productos cuya existencia general es diferente a la existencia lote, a" & _
            "si como sus respectivas existencias."
        '
        'rdbExistenciaGeneral
        '
        Me.rdbExistenciaGeneral.AutoSize = True
        Me.rdbExistenciaGeneral.ForeColor = System.Drawing.Color.Black
        Me.rdbExistenciaGeneral.Location = New System.Drawing.Point(16, 92)
        Me.rdbExistenciaGeneral.Name = "rdbExistenciaGeneral"
        Me.rdbExistenciaGeneral.Size = New System.Drawing.Size(318, 21)
        Me.rdbExistenciaGeneral.TabIndex = 188
        Me.rdbExistenciaGeneral.Text = "Con existencia general diferente de existencia lote"
        Me.rdbExistenciaGeneral.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.DarkRed
        Me.Label39.Location = New System.Drawing.Point(35, 42)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(607, 33)
        Me.Label39.TabIndex = 187
        Me.Label39.Text = "Muestra los productos proximos a caducarse en determinado número de meses, con (0" & _
            ") muestra solo los productos caducados a la fecha actual, asi como sus existencia" & _
            "s."
        '
        'txtMeses
        '
        Me.txtMeses.Location = New System.Drawing.Point(181, 20)
        Me.txtMeses.MaxLength = 2
        Me.txtMeses.Name = "txtMeses"
        Me.txtMeses.Size = New System.Drawing.Size(41, 25)
        Me.txtMeses.TabIndex = 3
        Me.txtMeses.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(224, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 17)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Meses"
        '
        'rdbProximosACaducar
        '
        Me.rdbProximosACaducar.AutoSize = True
        Me.rdbProximosACaducar.ForeColor = System.Drawing.Color.Black
        Me.rdbProximosACaducar.Location = New System.Drawing.Point(16, 21)
        Me.rdbProximosACaducar.Name = "rdbProximosACaducar"
        Me.rdbProximosACaducar.Size = New System.Drawing.Size(163, 21)
        Me.rdbProximosACaducar.TabIndex = 1
        Me.rdbProximosACaducar.Text = "Proximos a caducar en "
        Me.rdbProximosACaducar.UseVisualStyleBackColor = True
        '
        'pnlProductosConSeguimiento
        '
        Me.pnlProductosConSeguimiento.Controls.Add(Me.GroupBox6)
        Me.pnlProductosConSeguimiento.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlProductosConSeguimiento.Location = New System.Drawing.Point(160, 202)
        Me.pnlProductosConSeguimiento.Name = "pnlProductosConSeguimiento"
        Me.pnlProductosConSeguimiento.Size = New System.Drawing.Size(750, 519)
        Me.pnlProductosConSeguimiento.TabIndex = 183
        Me.pnlProductosConSeguimiento.Visible = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label6)
        Me.GroupBox6.Controls.Add(Me.chkDetallePorLote)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox6.Location = New System.Drawing.Point(20, 16)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(700, 98)
        Me.GroupBox6.TabIndex = 182
        Me.GroupBox6.TabStop = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DarkRed
        Me.Label6.Location = New System.Drawing.Point(46, 44)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(610, 33)
        Me.Label6.TabIndex = 188
        Me.Label6.Text = "Muestra las existencias de los productos de seguimiento desglosado por lote (en c" & _
            "aso de tener)."
        '
        'chkDetallePorLote
        '
        Me.chkDetallePorLote.AutoSize = True
        Me.chkDetallePorLote.ForeColor = System.Drawing.Color.Black
        Me.chkDetallePorLote.Location = New System.Drawing.Point(27, 21)
        Me.chkDetallePorLote.Name = "chkDetallePorLote"
        Me.chkDetallePorLote.Size = New System.Drawing.Size(123, 21)
        Me.chkDetallePorLote.TabIndex = 2
        Me.chkDetallePorLote.Text = "Detallar por lote"
        Me.chkDetallePorLote.UseVisualStyleBackColor = True
        '
        'pnlDiasDesplazamiento
        '
        Me.pnlDiasDesplazamiento.Controls.Add(Me.GroupBox3)
        Me.pnlDiasDesplazamiento.Controls.Add(Me.GroupBox7)
        Me.pnlDiasDesplazamiento.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlDiasDesplazamiento.Location = New System.Drawing.Point(116, 95)
        Me.pnlDiasDesplazamiento.Name = "pnlDiasDesplazamiento"
        Me.pnlDiasDesplazamiento.Size = New System.Drawing.Size(750, 519)
        Me.pnlDiasDesplazamiento.TabIndex = 187
        Me.pnlDiasDesplazamiento.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtDiasDesplazamiento)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.DarkRed
        Me.GroupBox3.Location = New System.Drawing.Point(9, 14)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(725, 66)
        Me.GroupBox3.TabIndex = 181
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Días desplazamiento"
        '
        'txtDiasDesplazamiento
        '
        Me.txtDiasDesplazamiento.Location = New System.Drawing.Point(163, 29)
        Me.txtDiasDesplazamiento.MaxLength = 4
        Me.txtDiasDesplazamiento.Name = "txtDiasDesplazamiento"
        Me.txtDiasDesplazamiento.Size = New System.Drawing.Size(123, 25)
        Me.txtDiasDesplazamiento.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(14, 32)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(147, 17)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Ingrese número de días"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.rbDiasTodos)
        Me.GroupBox7.Controls.Add(Me.rbDias50)
        Me.GroupBox7.Controls.Add(Me.rbDias20)
        Me.GroupBox7.Controls.Add(Me.rbDias10)
        Me.GroupBox7.ForeColor = System.Drawing.Color.DarkRed
        Me.GroupBox7.Location = New System.Drawing.Point(10, 93)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(724, 55)
        Me.GroupBox7.TabIndex = 182
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Cantidad de productos"
        '
        'rbDiasTodos
        '
        Me.rbDiasTodos.AutoSize = True
        Me.rbDiasTodos.ForeColor = System.Drawing.Color.Black
        Me.rbDiasTodos.Location = New System.Drawing.Point(647, 23)
        Me.rbDiasTodos.Name = "rbDiasTodos"
        Me.rbDiasTodos.Size = New System.Drawing.Size(63, 21)
        Me.rbDiasTodos.TabIndex = 3
        Me.rbDiasTodos.TabStop = True
        Me.rbDiasTodos.Text = "Todos"
        Me.rbDiasTodos.UseVisualStyleBackColor = True
        '
        'rbDias50
        '
        Me.rbDias50.AutoSize = True
        Me.rbDias50.ForeColor = System.Drawing.Color.Black
        Me.rbDias50.Location = New System.Drawing.Point(433, 23)
        Me.rbDias50.Name = "rbDias50"
        Me.rbDias50.Size = New System.Drawing.Size(40, 21)
        Me.rbDias50.TabIndex = 2
        Me.rbDias50.TabStop = True
        Me.rbDias50.Text = "50"
        Me.rbDias50.UseVisualStyleBackColor = True
        '
        'rbDias20
        '
        Me.rbDias20.AutoSize = True
        Me.rbDias20.ForeColor = System.Drawing.Color.Black
        Me.rbDias20.Location = New System.Drawing.Point(196, 23)
        Me.rbDias20.Name = "rbDias20"
        Me.rbDias20.Size = New System.Drawing.Size(40, 21)
        Me.rbDias20.TabIndex = 1
        Me.rbDias20.TabStop = True
        Me.rbDias20.Text = "20"
        Me.rbDias20.UseVisualStyleBackColor = True
        '
        'rbDias10
        '
        Me.rbDias10.AutoSize = True
        Me.rbDias10.ForeColor = System.Drawing.Color.Black
        Me.rbDias10.Location = New System.Drawing.Point(16, 23)
        Me.rbDias10.Name = "rbDias10"
        Me.rbDias10.Size = New System.Drawing.Size(40, 21)
        Me.rbDias10.TabIndex = 0
        Me.rbDias10.TabStop = True
        Me.rbDias10.Text = "10"
        Me.rbDias10.UseVisualStyleBackColor = True
        '
        'invFrmRptInventarios
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.CerrarPantallaEsc = False
        Me.ClientSize = New System.Drawing.Size(880, 575)
        Me.Controls.Add(Me.btnImprimir)
        Me.Controls.Add(Me.pnlProductosConSeguimiento)
        Me.Controls.Add(Me.pnlProductosCaducidad)
        Me.Controls.Add(Me.pnlListadoMovimientos)
        Me.Controls.Add(Me.pnlInventarioValorizado)
        Me.Controls.Add(Me.pnlDiasDesplazamiento)
        Me.Controls.Add(Me.picBotonSeleccionado)
        Me.Controls.Add(Me.lblEncabezadoConfiguracion)
        Me.Controls.Add(Me.barraBotones)
        Me.Name = "invFrmRptInventarios"
        Me.Text = "Reporte de Inventarios"
        Me.Controls.SetChildIndex(Me.barraBotones, 0)
        Me.Controls.SetChildIndex(Me.lblEncabezadoConfiguracion, 0)
        Me.Controls.SetChildIndex(Me.picBotonSeleccionado, 0)
        Me.Controls.SetChildIndex(Me.lblEncabezadoForma, 0)
        Me.Controls.SetChildIndex(Me.btnCerrar, 0)
        Me.Controls.SetChildIndex(Me.grdConsultaRapida, 0)
        Me.Controls.SetChildIndex(Me.txtConsulta, 0)
        Me.Controls.SetChildIndex(Me.pnlDiasDesplazamiento, 0)
        Me.Controls.SetChildIndex(Me.pnlInventarioValorizado, 0)
        Me.Controls.SetChildIndex(Me.pnlListadoMovimientos, 0)
        Me.Controls.SetChildIndex(Me.pnlProductosCaducidad, 0)
        Me.Controls.SetChildIndex(Me.pnlProductosConSeguimiento, 0)
        Me.Controls.SetChildIndex(Me.btnImprimir, 0)
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barraBotones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlInventarioValorizado.ResumeLayout(False)
        Me.pnlInventarioValorizado.PerformLayout()
        Me.gpoTasaFamilia.ResumeLayout(False)
        Me.gpoTasaFamilia.PerformLayout()
        CType(Me.cboDepartamentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.pnlListadoMovimientos.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.InventariosDS1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlProductosCaducidad.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.pnlProductosConSeguimiento.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.pnlDiasDesplazamiento.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents lblEncabezadoConfiguracion As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents barraBotones As Janus.Windows.ButtonBar.ButtonBar
    Friend WithEvents pnlInventarioValorizado As System.Windows.Forms.Panel
    Friend WithEvents pnlListadoMovimientos As System.Windows.Forms.Panel
    Friend WithEvents gpoTasaFamilia As System.Windows.Forms.GroupBox
    Friend WithEvents txtCodigo As C1.Win.C1Input.C1TextBox
    Friend WithEvents chkTodas As System.Windows.Forms.CheckBox
    Friend WithEvents lblDescripcion As System.Windows.Forms.Label
    Friend WithEvents lblCodigo As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents rbTotal As System.Windows.Forms.RadioButton
    Friend WithEvents rbDepartamento As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpFechaCorte As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents dtpFechaFinal As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFechaInicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents opcOrdenarMovimiento As System.Windows.Forms.RadioButton
    Friend WithEvents opcOrdenarProducto As System.Windows.Forms.RadioButton
    Friend WithEvents btnImprimir As System.Windows.Forms.Button
    Friend WithEvents cboDepartamentos As C1.Win.C1List.C1Combo
    Friend WithEvents InventariosDS1 As ModuloInventarios.InventariosDS
    Friend WithEvents picBotonSeleccionado As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents pnlProductosCaducidad As System.Windows.Forms.Panel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents rdbProximosACaducar As System.Windows.Forms.RadioButton
    Friend WithEvents txtMeses As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents rdbExistenciaGeneral As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents pnlProductosConSeguimiento As System.Windows.Forms.Panel
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chkDetallePorLote As System.Windows.Forms.CheckBox
    Friend WithEvents rbAjustes As System.Windows.Forms.RadioButton
    Friend WithEvents pnlDiasDesplazamiento As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDiasDesplazamiento As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents rbDias50 As System.Windows.Forms.RadioButton
    Friend WithEvents rbDias20 As System.Windows.Forms.RadioButton
    Friend WithEvents rbDias10 As System.Windows.Forms.RadioButton
    Friend WithEvents rbDiasTodos As System.Windows.Forms.RadioButton
End Class
