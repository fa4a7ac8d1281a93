Imports C1.Win.C1List
Partial Class catFrmABCdeProductosImportarExportar
    Inherits cnfFrmBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(catFrmABCdeProductosImportarExportar))
        Dim Style9 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style10 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style11 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style12 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style13 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style14 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style17 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style18 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Me.pnlCargaPrevia = New System.Windows.Forms.Panel
        Me.btnIncidencias = New Janus.Windows.EditControls.UIButton
        Me.cboEncabezados = New C1.Win.C1List.C1Combo
        Me.grdCargaPrevia = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.btnCargaPreviaContinuar = New Janus.Windows.EditControls.UIButton
        Me.btnCargaPreviaRegresar = New Janus.Windows.EditControls.UIButton
        Me.grdCargaPreviaCabecero = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.pnlImportarProductos = New System.Windows.Forms.Panel
        Me.btnImportarProductosAceptar = New Janus.Windows.EditControls.UIButton
        Me.btnImportarProductosRegresar = New Janus.Windows.EditControls.UIButton
        Me.grdImportarProductos = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.pnlSeleccionarImportarExportar = New System.Windows.Forms.Panel
        Me.gpoExportar = New System.Windows.Forms.GroupBox
        Me.btnExportarCatalogo = New Janus.Windows.EditControls.UIButton
        Me.gpoImportar = New System.Windows.Forms.GroupBox
        Me.btnImpArchivoProveedor = New Janus.Windows.EditControls.UIButton
        Me.btnImpArchivo = New Janus.Windows.EditControls.UIButton
        Me.btnImpCatalogoCompartido = New Janus.Windows.EditControls.UIButton
        Me.gpoProveedor = New System.Windows.Forms.GroupBox
        Me.txtNombreProveedor = New C1.Win.C1Input.C1TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.pnlExportarCatalogo = New System.Windows.Forms.Panel
        Me.Label177 = New System.Windows.Forms.Label
        Me.OptExportarSeleccion = New System.Windows.Forms.RadioButton
        Me.btnExportarProductosExportar = New Janus.Windows.EditControls.UIButton
        Me.btnExportarProductosRegresar = New Janus.Windows.EditControls.UIButton
        Me.gpoSeleccProductosExportar = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.pnlCaducidad = New System.Windows.Forms.Panel
        Me.rdbCaducable = New System.Windows.Forms.RadioButton
        Me.rdbSinCaducidad = New System.Windows.Forms.RadioButton
        Me.pnlExistencia = New System.Windows.Forms.Panel
        Me.rdbConExistencia = New System.Windows.Forms.RadioButton
        Me.rdbSinExistencia = New System.Windows.Forms.RadioButton
        Me.chkSelCaducidad = New System.Windows.Forms.CheckBox
        Me.pnlTipoProducto = New System.Windows.Forms.Panel
        Me.rdbTipoProductoServicio = New System.Windows.Forms.RadioButton
        Me.rdbTipoProductoGramos = New System.Windows.Forms.RadioButton
        Me.rdbTipoProductoUnidad = New System.Windows.Forms.RadioButton
        Me.pnlEstatus = New System.Windows.Forms.Panel
        Me.rdbEstatusInactivo = New System.Windows.Forms.RadioButton
        Me.rdbEstatusActivo = New System.Windows.Forms.RadioButton
        Me.pnlGravaIva = New System.Windows.Forms.Panel
        Me.rdbGravaIvaNo = New System.Windows.Forms.RadioButton
        Me.rdbGravaIvaSi = New System.Windows.Forms.RadioButton
        Me.chkSelSeguimiento = New System.Windows.Forms.CheckBox
        Me.pnlSeguimiento = New System.Windows.Forms.Panel
        Me.rdbSeguimientoNo = New System.Windows.Forms.RadioButton
        Me.rdbSeguimientoSi = New System.Windows.Forms.RadioButton
        Me.chkSelGravaIVA = New System.Windows.Forms.CheckBox
        Me.chkSelExistencia = New System.Windows.Forms.CheckBox
        Me.chkSelTipoProducto = New System.Windows.Forms.CheckBox
        Me.chkSelEstatus = New System.Windows.Forms.CheckBox
        Me.chkSelDepartamento = New System.Windows.Forms.CheckBox
        Me.cboSelDepartamento = New System.Windows.Forms.ComboBox
        Me.OptExportarTodos = New System.Windows.Forms.RadioButton
        Me.pnlImportarCatalogoBase = New System.Windows.Forms.Panel
        Me.btnCatalogoCompartidoTodos = New Janus.Windows.EditControls.UIButton
        Me.btnCatalogoCompartidoNinguno = New Janus.Windows.EditControls.UIButton
        Me.btnCatalogoCompartidoImportar = New Janus.Windows.EditControls.UIButton
        Me.btnCatalogoCompartidoRegresar = New Janus.Windows.EditControls.UIButton
        Me.grdImportarCatalogoBase = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCargaPrevia.SuspendLayout()
        CType(Me.cboEncabezados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdCargaPrevia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdCargaPreviaCabecero, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlImportarProductos.SuspendLayout()
        CType(Me.grdImportarProductos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSeleccionarImportarExportar.SuspendLayout()
        Me.gpoExportar.SuspendLayout()
        Me.gpoImportar.SuspendLayout()
        Me.gpoProveedor.SuspendLayout()
        CType(Me.txtNombreProveedor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlExportarCatalogo.SuspendLayout()
        Me.gpoSeleccProductosExportar.SuspendLayout()
        Me.pnlCaducidad.SuspendLayout()
        Me.pnlExistencia.SuspendLayout()
        Me.pnlTipoProducto.SuspendLayout()
        Me.pnlEstatus.SuspendLayout()
        Me.pnlGravaIva.SuspendLayout()
        Me.pnlSeguimiento.SuspendLayout()
        Me.pnlImportarCatalogoBase.SuspendLayout()
        CType(Me.grdImportarCatalogoBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblEncabezadoForma
        '
        Me.lblEncabezadoForma.Text = "cnfFrmBase"
        '
        'btnCerrar
        '
        Me.btnCerrar.Location = New System.Drawing.Point(633, 0)
        '
        'pnlCargaPrevia
        '
        Me.pnlCargaPrevia.Controls.Add(Me.btnIncidencias)
        Me.pnlCargaPrevia.Controls.Add(Me.cboEncabezados)
        Me.pnlCargaPrevia.Controls.Add(Me.grdCargaPrevia)
        Me.pnlCargaPrevia.Controls.Add(Me.btnCargaPreviaContinuar)
        Me.pnlCargaPrevia.Controls.Add(Me.btnCargaPreviaRegresar)
        Me.pnlCargaPrevia.Controls.Add(Me.grdCargaPreviaCabecero)
        Me.pnlCargaPrevia.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlCargaPrevia.Location = New System.Drawing.Point(5, 3)
        Me.pnlCargaPrevia.Name = "pnlCargaPrevia"
        Me.pnlCargaPrevia.Size = New System.Drawing.Size(870, 565)
        Me.pnlCargaPrevia.TabIndex = 188
        Me.pnlCargaPrevia.Visible = False
        '
        'btnIncidencias
        '
        Me.btnIncidencias.Appearance = Janus.Windows.UI.Appearance.FlatBorderless
        Me.btnIncidencias.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnIncidencias.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnIncidencias.FlatBorderColor = System.Drawing.Color.Black
        Me.btnIncidencias.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIncidencias.Image = My.Resources.Resources.list_error
        Me.btnIncidencias.ImageSize = New System.Drawing.Size(25, 25)
        Me.btnIncidencias.Location = New System.Drawing.Point(154, 463)
        Me.btnIncidencias.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnIncidencias.Name = "btnIncidencias"
        Me.btnIncidencias.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.btnIncidencias.Size = New System.Drawing.Size(170, 35)
        Me.btnIncidencias.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnIncidencias.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnIncidencias.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnIncidencias.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnIncidencias.TabIndex = 182
        Me.btnIncidencias.Text = "Incidencias <F5>"
        Me.btnIncidencias.UseThemes = False
        '
        'cboEncabezados
        '
        Me.cboEncabezados.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cboEncabezados.Caption = ""
        Me.cboEncabezados.CaptionHeight = 17
        Me.cboEncabezados.CaptionStyle = Style9
        Me.cboEncabezados.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboEncabezados.ColumnCaptionHeight = 17
        Me.cboEncabezados.ColumnFooterHeight = 17
        Me.cboEncabezados.ContentHeight = 17
        Me.cboEncabezados.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cboEncabezados.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cboEncabezados.EditorFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEncabezados.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cboEncabezados.EditorHeight = 17
        Me.cboEncabezados.EvenRowStyle = Style10
        Me.cboEncabezados.FlatStyle = C1.Win.C1List.FlatModeEnum.System
        Me.cboEncabezados.FooterStyle = Style11
        Me.cboEncabezados.GapHeight = 2
        Me.cboEncabezados.HeadingStyle = Style12
        Me.cboEncabezados.HighLightRowStyle = Style13
        Me.cboEncabezados.Images.Add(CType(resources.GetObject("cboEncabezados.Images"), System.Drawing.Image))
        Me.cboEncabezados.ItemHeight = 15
        Me.cboEncabezados.Location = New System.Drawing.Point(359, 130)
        Me.cboEncabezados.MatchEntryTimeout = CType(2000, Long)
        Me.cboEncabezados.MaxDropDownItems = CType(5, Short)
        Me.cboEncabezados.MaxLength = 32767
        Me.cboEncabezados.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cboEncabezados.Name = "cboEncabezados"
        Me.cboEncabezados.OddRowStyle = Style14
        Me.cboEncabezados.PartialRightColumn = False
        Me.cboEncabezados.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.cboEncabezados.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cboEncabezados.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cboEncabezados.SelectedStyle = Style17
        Me.cboEncabezados.Size = New System.Drawing.Size(287, 23)
        Me.cboEncabezados.Style = Style18
        Me.cboEncabezados.TabIndex = 180
        Me.cboEncabezados.Visible = False
        Me.cboEncabezados.PropBag = resources.GetString("cboEncabezados.PropBag")
        '
        'grdCargaPrevia
        '
        Me.grdCargaPrevia.AllowAddNew = True
        Me.grdCargaPrevia.AllowColMove = False
        Me.grdCargaPrevia.AllowColSelect = False
        Me.grdCargaPrevia.AllowFilter = False
        Me.grdCargaPrevia.AllowRowSelect = False
        Me.grdCargaPrevia.AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.None
        Me.grdCargaPrevia.AllowSort = False
        Me.grdCargaPrevia.AlternatingRows = True
        Me.grdCargaPrevia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdCargaPrevia.CaptionHeight = 22
        Me.grdCargaPrevia.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdCargaPrevia.EmptyRows = True
        Me.grdCargaPrevia.ExtendRightColumn = True
        Me.grdCargaPrevia.FetchRowStyles = True
        Me.grdCargaPrevia.FilterBar = True
        Me.grdCargaPrevia.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdCargaPrevia.Images.Add(CType(resources.GetObject("grdCargaPrevia.Images"), System.Drawing.Image))
        Me.grdCargaPrevia.Images.Add(CType(resources.GetObject("grdCargaPrevia.Images1"), System.Drawing.Image))
        Me.grdCargaPrevia.Images.Add(CType(resources.GetObject("grdCargaPrevia.Images2"), System.Drawing.Image))
        Me.grdCargaPrevia.Images.Add(CType(resources.GetObject("grdCargaPrevia.Images3"), System.Drawing.Image))
        Me.grdCargaPrevia.Images.Add(CType(resources.GetObject("grdCargaPrevia.Images4"), System.Drawing.Image))
        Me.grdCargaPrevia.Images.Add(CType(resources.GetObject("grdCargaPrevia.Images5"), System.Drawing.Image))
        Me.grdCargaPrevia.Images.Add(CType(resources.GetObject("grdCargaPrevia.Images6"), System.Drawing.Image))
        Me.grdCargaPrevia.LinesPerRow = 2
        Me.grdCargaPrevia.Location = New System.Drawing.Point(3, 11)
        Me.grdCargaPrevia.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRowRaiseCell
        Me.grdCargaPrevia.Name = "grdCargaPrevia"
        Me.grdCargaPrevia.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdCargaPrevia.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdCargaPrevia.PreviewInfo.ZoomFactor = 75
        Me.grdCargaPrevia.PrintInfo.PageSettings = CType(resources.GetObject("grdCargaPrevia.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdCargaPrevia.RecordSelectors = False
        Me.grdCargaPrevia.RecordSelectorWidth = 17
        Me.grdCargaPrevia.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdCargaPrevia.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdCargaPrevia.RowHeight = 24
        Me.grdCargaPrevia.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdCargaPrevia.Size = New System.Drawing.Size(862, 442)
        Me.grdCargaPrevia.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.GridNavigation
        Me.grdCargaPrevia.TabIndex = 176
        Me.grdCargaPrevia.PropBag = resources.GetString("grdCargaPrevia.PropBag")
        '
        'btnCargaPreviaContinuar
        '
        Me.btnCargaPreviaContinuar.Appearance = Janus.Windows.UI.Appearance.FlatBorderless
        Me.btnCargaPreviaContinuar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCargaPreviaContinuar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnCargaPreviaContinuar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnCargaPreviaContinuar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCargaPreviaContinuar.Image = My.Resources.Resources.next2
        Me.btnCargaPreviaContinuar.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Far
        Me.btnCargaPreviaContinuar.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnCargaPreviaContinuar.Location = New System.Drawing.Point(496, 463)
        Me.btnCargaPreviaContinuar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCargaPreviaContinuar.Name = "btnCargaPreviaContinuar"
        Me.btnCargaPreviaContinuar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.btnCargaPreviaContinuar.Size = New System.Drawing.Size(170, 35)
        Me.btnCargaPreviaContinuar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCargaPreviaContinuar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCargaPreviaContinuar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCargaPreviaContinuar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCargaPreviaContinuar.TabIndex = 178
        Me.btnCargaPreviaContinuar.Text = "Continuar <F9>"
        Me.btnCargaPreviaContinuar.UseThemes = False
        '
        'btnCargaPreviaRegresar
        '
        Me.btnCargaPreviaRegresar.Appearance = Janus.Windows.UI.Appearance.FlatBorderless
        Me.btnCargaPreviaRegresar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCargaPreviaRegresar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnCargaPreviaRegresar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnCargaPreviaRegresar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCargaPreviaRegresar.Image = My.Resources.Resources.back2
        Me.btnCargaPreviaRegresar.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnCargaPreviaRegresar.Location = New System.Drawing.Point(325, 463)
        Me.btnCargaPreviaRegresar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCargaPreviaRegresar.Name = "btnCargaPreviaRegresar"
        Me.btnCargaPreviaRegresar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.btnCargaPreviaRegresar.Size = New System.Drawing.Size(170, 35)
        Me.btnCargaPreviaRegresar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCargaPreviaRegresar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCargaPreviaRegresar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCargaPreviaRegresar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCargaPreviaRegresar.TabIndex = 177
        Me.btnCargaPreviaRegresar.Text = "Regresar <Esc>"
        Me.btnCargaPreviaRegresar.UseThemes = False
        '
        'grdCargaPreviaCabecero
        '
        Me.grdCargaPreviaCabecero.AllowAddNew = True
        Me.grdCargaPreviaCabecero.AllowColMove = False
        Me.grdCargaPreviaCabecero.AllowColSelect = False
        Me.grdCargaPreviaCabecero.AllowFilter = False
        Me.grdCargaPreviaCabecero.AllowRowSelect = False
        Me.grdCargaPreviaCabecero.AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.None
        Me.grdCargaPreviaCabecero.AllowSort = False
        Me.grdCargaPreviaCabecero.AlternatingRows = True
        Me.grdCargaPreviaCabecero.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdCargaPreviaCabecero.CaptionHeight = 22
        Me.grdCargaPreviaCabecero.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdCargaPreviaCabecero.DataMember = "CambioPreciosGridDT"
        Me.grdCargaPreviaCabecero.ExtendRightColumn = True
        Me.grdCargaPreviaCabecero.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdCargaPreviaCabecero.Images.Add(CType(resources.GetObject("grdCargaPreviaCabecero.Images"), System.Drawing.Image))
        Me.grdCargaPreviaCabecero.Images.Add(CType(resources.GetObject("grdCargaPreviaCabecero.Images1"), System.Drawing.Image))
        Me.grdCargaPreviaCabecero.Images.Add(CType(resources.GetObject("grdCargaPreviaCabecero.Images2"), System.Drawing.Image))
        Me.grdCargaPreviaCabecero.Images.Add(CType(resources.GetObject("grdCargaPreviaCabecero.Images3"), System.Drawing.Image))
        Me.grdCargaPreviaCabecero.Images.Add(CType(resources.GetObject("grdCargaPreviaCabecero.Images4"), System.Drawing.Image))
        Me.grdCargaPreviaCabecero.Images.Add(CType(resources.GetObject("grdCargaPreviaCabecero.Images5"), System.Drawing.Image))
        Me.grdCargaPreviaCabecero.Images.Add(CType(resources.GetObject("grdCargaPreviaCabecero.Images6"), System.Drawing.Image))
        Me.grdCargaPreviaCabecero.LinesPerRow = 2
        Me.grdCargaPreviaCabecero.Location = New System.Drawing.Point(3, 43)
        Me.grdCargaPreviaCabecero.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdCargaPreviaCabecero.Name = "grdCargaPreviaCabecero"
        Me.grdCargaPreviaCabecero.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdCargaPreviaCabecero.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdCargaPreviaCabecero.PreviewInfo.ZoomFactor = 75
        Me.grdCargaPreviaCabecero.PrintInfo.PageSettings = CType(resources.GetObject("grdCargaPreviaCabecero.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdCargaPreviaCabecero.RecordSelectors = False
        Me.grdCargaPreviaCabecero.RecordSelectorWidth = 17
        Me.grdCargaPreviaCabecero.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdCargaPreviaCabecero.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdCargaPreviaCabecero.RowHeight = 24
        Me.grdCargaPreviaCabecero.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdCargaPreviaCabecero.Size = New System.Drawing.Size(663, 53)
        Me.grdCargaPreviaCabecero.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.GridNavigation
        Me.grdCargaPreviaCabecero.TabIndex = 179
        Me.grdCargaPreviaCabecero.Visible = False
        Me.grdCargaPreviaCabecero.PropBag = resources.GetString("grdCargaPreviaCabecero.PropBag")
        '
        'pnlImportarProductos
        '
        Me.pnlImportarProductos.Controls.Add(Me.btnImportarProductosAceptar)
        Me.pnlImportarProductos.Controls.Add(Me.btnImportarProductosRegresar)
        Me.pnlImportarProductos.Controls.Add(Me.grdImportarProductos)
        Me.pnlImportarProductos.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlImportarProductos.Location = New System.Drawing.Point(10, 50)
        Me.pnlImportarProductos.Name = "pnlImportarProductos"
        Me.pnlImportarProductos.Size = New System.Drawing.Size(870, 565)
        Me.pnlImportarProductos.TabIndex = 189
        Me.pnlImportarProductos.Visible = False
        '
        'btnImportarProductosAceptar
        '
        Me.btnImportarProductosAceptar.Appearance = Janus.Windows.UI.Appearance.FlatBorderless
        Me.btnImportarProductosAceptar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnImportarProductosAceptar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnImportarProductosAceptar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnImportarProductosAceptar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImportarProductosAceptar.Image = My.Resources.Resources._1258767232_clean
        Me.btnImportarProductosAceptar.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Far
        Me.btnImportarProductosAceptar.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnImportarProductosAceptar.Location = New System.Drawing.Point(454, 477)
        Me.btnImportarProductosAceptar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnImportarProductosAceptar.Name = "btnImportarProductosAceptar"
        Me.btnImportarProductosAceptar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.btnImportarProductosAceptar.Size = New System.Drawing.Size(170, 35)
        Me.btnImportarProductosAceptar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnImportarProductosAceptar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnImportarProductosAceptar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnImportarProductosAceptar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnImportarProductosAceptar.TabIndex = 180
        Me.btnImportarProductosAceptar.Text = "Importar <F9>"
        Me.btnImportarProductosAceptar.UseThemes = False
        '
        'btnImportarProductosRegresar
        '
        Me.btnImportarProductosRegresar.Appearance = Janus.Windows.UI.Appearance.FlatBorderless
        Me.btnImportarProductosRegresar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnImportarProductosRegresar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnImportarProductosRegresar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnImportarProductosRegresar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImportarProductosRegresar.Image = My.Resources.Resources.back2
        Me.btnImportarProductosRegresar.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnImportarProductosRegresar.Location = New System.Drawing.Point(282, 477)
        Me.btnImportarProductosRegresar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnImportarProductosRegresar.Name = "btnImportarProductosRegresar"
        Me.btnImportarProductosRegresar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.btnImportarProductosRegresar.Size = New System.Drawing.Size(170, 35)
        Me.btnImportarProductosRegresar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnImportarProductosRegresar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnImportarProductosRegresar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnImportarProductosRegresar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnImportarProductosRegresar.TabIndex = 179
        Me.btnImportarProductosRegresar.Text = "Regresar <Esc>"
        Me.btnImportarProductosRegresar.UseThemes = False
        '
        'grdImportarProductos
        '
        Me.grdImportarProductos.AllowAddNew = True
        Me.grdImportarProductos.AllowColMove = False
        Me.grdImportarProductos.AllowColSelect = False
        Me.grdImportarProductos.AllowFilter = False
        Me.grdImportarProductos.AllowRowSelect = False
        Me.grdImportarProductos.AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.None
        Me.grdImportarProductos.AllowSort = False
        Me.grdImportarProductos.AlternatingRows = True
        Me.grdImportarProductos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdImportarProductos.CaptionHeight = 22
        Me.grdImportarProductos.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdImportarProductos.EmptyRows = True
        Me.grdImportarProductos.ExtendRightColumn = True
        Me.grdImportarProductos.FilterBar = True
        Me.grdImportarProductos.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdImportarProductos.Images.Add(CType(resources.GetObject("grdImportarProductos.Images"), System.Drawing.Image))
        Me.grdImportarProductos.Images.Add(CType(resources.GetObject("grdImportarProductos.Images1"), System.Drawing.Image))
        Me.grdImportarProductos.Images.Add(CType(resources.GetObject("grdImportarProductos.Images2"), System.Drawing.Image))
        Me.grdImportarProductos.Images.Add(CType(resources.GetObject("grdImportarProductos.Images3"), System.Drawing.Image))
        Me.grdImportarProductos.Images.Add(CType(resources.GetObject("grdImportarProductos.Images4"), System.Drawing.Image))
        Me.grdImportarProductos.Images.Add(CType(resources.GetObject("grdImportarProductos.Images5"), System.Drawing.Image))
        Me.grdImportarProductos.Images.Add(CType(resources.GetObject("grdImportarProductos.Images6"), System.Drawing.Image))
        Me.grdImportarProductos.LinesPerRow = 2
        Me.grdImportarProductos.Location = New System.Drawing.Point(3, 3)
        Me.grdImportarProductos.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdImportarProductos.Name = "grdImportarProductos"
        Me.grdImportarProductos.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdImportarProductos.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdImportarProductos.PreviewInfo.ZoomFactor = 75
        Me.grdImportarProductos.PrintInfo.PageSettings = CType(resources.GetObject("grdImportarProductos.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdImportarProductos.RecordSelectors = False
        Me.grdImportarProductos.RecordSelectorWidth = 17
        Me.grdImportarProductos.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdImportarProductos.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdImportarProductos.RowHeight = 24
        Me.grdImportarProductos.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdImportarProductos.Size = New System.Drawing.Size(864, 450)
        Me.grdImportarProductos.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.GridNavigation
        Me.grdImportarProductos.TabIndex = 175
        Me.grdImportarProductos.Text = "C1TrueDBGrid1"
        Me.grdImportarProductos.PropBag = resources.GetString("grdImportarProductos.PropBag")
        '
        'pnlSeleccionarImportarExportar
        '
        Me.pnlSeleccionarImportarExportar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlSeleccionarImportarExportar.Controls.Add(Me.gpoExportar)
        Me.pnlSeleccionarImportarExportar.Controls.Add(Me.gpoImportar)
        Me.pnlSeleccionarImportarExportar.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlSeleccionarImportarExportar.Location = New System.Drawing.Point(1, 39)
        Me.pnlSeleccionarImportarExportar.Name = "pnlSeleccionarImportarExportar"
        Me.pnlSeleccionarImportarExportar.Size = New System.Drawing.Size(870, 565)
        Me.pnlSeleccionarImportarExportar.TabIndex = 190
        Me.pnlSeleccionarImportarExportar.Visible = False
        '
        'gpoExportar
        '
        Me.gpoExportar.Controls.Add(Me.btnExportarCatalogo)
        Me.gpoExportar.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gpoExportar.Location = New System.Drawing.Point(180, 348)
        Me.gpoExportar.Name = "gpoExportar"
        Me.gpoExportar.Size = New System.Drawing.Size(540, 121)
        Me.gpoExportar.TabIndex = 159
        Me.gpoExportar.TabStop = False
        Me.gpoExportar.Text = "Exportar Catálogo"
        '
        'btnExportarCatalogo
        '
        Me.btnExportarCatalogo.Appearance = Janus.Windows.UI.Appearance.FlatBorderless
        Me.btnExportarCatalogo.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnExportarCatalogo.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnExportarCatalogo.FlatBorderColor = System.Drawing.Color.Black
        Me.btnExportarCatalogo.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExportarCatalogo.Image = My.Resources.Resources.Upload2
        Me.btnExportarCatalogo.ImageSize = New System.Drawing.Size(62, 62)
        Me.btnExportarCatalogo.Location = New System.Drawing.Point(68, 37)
        Me.btnExportarCatalogo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnExportarCatalogo.Name = "btnExportarCatalogo"
        Me.btnExportarCatalogo.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.btnExportarCatalogo.Size = New System.Drawing.Size(400, 65)
        Me.btnExportarCatalogo.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnExportarCatalogo.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnExportarCatalogo.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnExportarCatalogo.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnExportarCatalogo.TabIndex = 153
        Me.btnExportarCatalogo.Text = "        A un archivo (Excel/Texto)  <F9>"
        Me.btnExportarCatalogo.UseThemes = False
        '
        'gpoImportar
        '
        Me.gpoImportar.Controls.Add(Me.btnImpArchivoProveedor)
        Me.gpoImportar.Controls.Add(Me.btnImpArchivo)
        Me.gpoImportar.Controls.Add(Me.btnImpCatalogoCompartido)
        Me.gpoImportar.Controls.Add(Me.gpoProveedor)
        Me.gpoImportar.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gpoImportar.Location = New System.Drawing.Point(180, 38)
        Me.gpoImportar.Name = "gpoImportar"
        Me.gpoImportar.Size = New System.Drawing.Size(540, 279)
        Me.gpoImportar.TabIndex = 158
        Me.gpoImportar.TabStop = False
        Me.gpoImportar.Text = "Importar Catálogo"
        '
        'btnImpArchivoProveedor
        '
        Me.btnImpArchivoProveedor.Appearance = Janus.Windows.UI.Appearance.FlatBorderless
        Me.btnImpArchivoProveedor.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnImpArchivoProveedor.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnImpArchivoProveedor.FlatBorderColor = System.Drawing.Color.Black
        Me.btnImpArchivoProveedor.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImpArchivoProveedor.Image = My.Resources.Resources.fileshare2
        Me.btnImpArchivoProveedor.ImageSize = New System.Drawing.Size(60, 60)
        Me.btnImpArchivoProveedor.Location = New System.Drawing.Point(68, 194)
        Me.btnImpArchivoProveedor.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnImpArchivoProveedor.Name = "btnImpArchivoProveedor"
        Me.btnImpArchivoProveedor.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.btnImpArchivoProveedor.Size = New System.Drawing.Size(400, 65)
        Me.btnImpArchivoProveedor.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnImpArchivoProveedor.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnImpArchivoProveedor.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnImpArchivoProveedor.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnImpArchivoProveedor.TabIndex = 157
        Me.btnImpArchivoProveedor.Text = "Desde un archivo de Proveedor  <F8>"
        Me.btnImpArchivoProveedor.UseThemes = False
        '
        'btnImpArchivo
        '
        Me.btnImpArchivo.Appearance = Janus.Windows.UI.Appearance.FlatBorderless
        Me.btnImpArchivo.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnImpArchivo.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnImpArchivo.FlatBorderColor = System.Drawing.Color.Black
        Me.btnImpArchivo.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImpArchivo.Image = My.Resources.Resources.excel
        Me.btnImpArchivo.ImageSize = New System.Drawing.Size(50, 50)
        Me.btnImpArchivo.Location = New System.Drawing.Point(68, 37)
        Me.btnImpArchivo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnImpArchivo.Name = "btnImpArchivo"
        Me.btnImpArchivo.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.btnImpArchivo.Size = New System.Drawing.Size(400, 65)
        Me.btnImpArchivo.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnImpArchivo.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnImpArchivo.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnImpArchivo.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnImpArchivo.TabIndex = 155
        Me.btnImpArchivo.Text = "Desde un archivo (Excel/Texto)  <F6>"
        Me.btnImpArchivo.UseThemes = False
        '
        'btnImpCatalogoCompartido
        '
        Me.btnImpCatalogoCompartido.Appearance = Janus.Windows.UI.Appearance.FlatBorderless
        Me.btnImpCatalogoCompartido.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnImpCatalogoCompartido.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnImpCatalogoCompartido.FlatBorderColor = System.Drawing.Color.Black
        Me.btnImpCatalogoCompartido.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImpCatalogoCompartido.Image = My.Resources.Resources.fileshare
        Me.btnImpCatalogoCompartido.ImageSize = New System.Drawing.Size(60, 60)
        Me.btnImpCatalogoCompartido.Location = New System.Drawing.Point(68, 115)
        Me.btnImpCatalogoCompartido.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnImpCatalogoCompartido.Name = "btnImpCatalogoCompartido"
        Me.btnImpCatalogoCompartido.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.btnImpCatalogoCompartido.Size = New System.Drawing.Size(400, 65)
        Me.btnImpCatalogoCompartido.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnImpCatalogoCompartido.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnImpCatalogoCompartido.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnImpCatalogoCompartido.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnImpCatalogoCompartido.TabIndex = 156
        Me.btnImpCatalogoCompartido.Text = "Desde el catálogo compartido  <F7>"
        Me.btnImpCatalogoCompartido.UseThemes = False
        '
        'gpoProveedor
        '
        Me.gpoProveedor.Controls.Add(Me.txtNombreProveedor)
        Me.gpoProveedor.Controls.Add(Me.Label1)
        Me.gpoProveedor.Location = New System.Drawing.Point(33, 180)
        Me.gpoProveedor.Name = "gpoProveedor"
        Me.gpoProveedor.Size = New System.Drawing.Size(479, 86)
        Me.gpoProveedor.TabIndex = 193
        Me.gpoProveedor.TabStop = False
        '
        'txtNombreProveedor
        '
        Me.txtNombreProveedor.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombreProveedor.Location = New System.Drawing.Point(19, 48)
        Me.txtNombreProveedor.MaxLength = 100
        Me.txtNombreProveedor.Name = "txtNombreProveedor"
        Me.txtNombreProveedor.Size = New System.Drawing.Size(441, 25)
        Me.txtNombreProveedor.TabIndex = 1
        Me.txtNombreProveedor.Tag = Nothing
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(399, 17)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Seleccione el proveedor del cual desea importar su catálogo"
        '
        'pnlExportarCatalogo
        '
        Me.pnlExportarCatalogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlExportarCatalogo.Controls.Add(Me.Label177)
        Me.pnlExportarCatalogo.Controls.Add(Me.OptExportarSeleccion)
        Me.pnlExportarCatalogo.Controls.Add(Me.btnExportarProductosExportar)
        Me.pnlExportarCatalogo.Controls.Add(Me.btnExportarProductosRegresar)
        Me.pnlExportarCatalogo.Controls.Add(Me.gpoSeleccProductosExportar)
        Me.pnlExportarCatalogo.Controls.Add(Me.OptExportarTodos)
        Me.pnlExportarCatalogo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlExportarCatalogo.Location = New System.Drawing.Point(40, 36)
        Me.pnlExportarCatalogo.Name = "pnlExportarCatalogo"
        Me.pnlExportarCatalogo.Size = New System.Drawing.Size(880, 565)
        Me.pnlExportarCatalogo.TabIndex = 192
        Me.pnlExportarCatalogo.Visible = False
        '
        'Label177
        '
        Me.Label177.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label177.ForeColor = System.Drawing.Color.DarkRed
        Me.Label177.Location = New System.Drawing.Point(65, 81)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(262, 18)
        Me.Label177.TabIndex = 194
        Me.Label177.Text = "Exporta el catálogo de productos completo."
        '
        'OptExportarSeleccion
        '
        Me.OptExportarSeleccion.AutoSize = True
        Me.OptExportarSeleccion.BackColor = System.Drawing.Color.Transparent
        Me.OptExportarSeleccion.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OptExportarSeleccion.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptExportarSeleccion.Location = New System.Drawing.Point(46, 118)
        Me.OptExportarSeleccion.Name = "OptExportarSeleccion"
        Me.OptExportarSeleccion.Size = New System.Drawing.Size(101, 25)
        Me.OptExportarSeleccion.TabIndex = 156
        Me.OptExportarSeleccion.Text = "Selección"
        Me.OptExportarSeleccion.UseVisualStyleBackColor = False
        '
        'btnExportarProductosExportar
        '
        Me.btnExportarProductosExportar.Appearance = Janus.Windows.UI.Appearance.FlatBorderless
        Me.btnExportarProductosExportar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnExportarProductosExportar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnExportarProductosExportar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnExportarProductosExportar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExportarProductosExportar.Image = My.Resources.Resources._1258767232_clean
        Me.btnExportarProductosExportar.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Far
        Me.btnExportarProductosExportar.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnExportarProductosExportar.Location = New System.Drawing.Point(462, 479)
        Me.btnExportarProductosExportar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnExportarProductosExportar.Name = "btnExportarProductosExportar"
        Me.btnExportarProductosExportar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.btnExportarProductosExportar.Size = New System.Drawing.Size(170, 35)
        Me.btnExportarProductosExportar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnExportarProductosExportar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnExportarProductosExportar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnExportarProductosExportar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnExportarProductosExportar.TabIndex = 180
        Me.btnExportarProductosExportar.Text = "Exportar <F9>"
        Me.btnExportarProductosExportar.UseThemes = False
        '
        'btnExportarProductosRegresar
        '
        Me.btnExportarProductosRegresar.Appearance = Janus.Windows.UI.Appearance.FlatBorderless
        Me.btnExportarProductosRegresar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnExportarProductosRegresar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnExportarProductosRegresar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnExportarProductosRegresar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExportarProductosRegresar.Image = My.Resources.Resources.back2
        Me.btnExportarProductosRegresar.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnExportarProductosRegresar.Location = New System.Drawing.Point(290, 479)
        Me.btnExportarProductosRegresar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnExportarProductosRegresar.Name = "btnExportarProductosRegresar"
        Me.btnExportarProductosRegresar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.btnExportarProductosRegresar.Size = New System.Drawing.Size(170, 35)
        Me.btnExportarProductosRegresar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnExportarProductosRegresar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnExportarProductosRegresar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnExportarProductosRegresar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnExportarProductosRegresar.TabIndex = 179
        Me.btnExportarProductosRegresar.Text = "Regresar <Esc>"
        Me.btnExportarProductosRegresar.UseThemes = False
        '
        'gpoSeleccProductosExportar
        '
        Me.gpoSeleccProductosExportar.BackColor = System.Drawing.Color.Transparent
        Me.gpoSeleccProductosExportar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.gpoSeleccProductosExportar.Controls.Add(Me.Label2)
        Me.gpoSeleccProductosExportar.Controls.Add(Me.pnlCaducidad)
        Me.gpoSeleccProductosExportar.Controls.Add(Me.pnlExistencia)
        Me.gpoSeleccProductosExportar.Controls.Add(Me.chkSelCaducidad)
        Me.gpoSeleccProductosExportar.Controls.Add(Me.pnlTipoProducto)
        Me.gpoSeleccProductosExportar.Controls.Add(Me.pnlEstatus)
        Me.gpoSeleccProductosExportar.Controls.Add(Me.pnlGravaIva)
        Me.gpoSeleccProductosExportar.Controls.Add(Me.chkSelSeguimiento)
        Me.gpoSeleccProductosExportar.Controls.Add(Me.pnlSeguimiento)
        Me.gpoSeleccProductosExportar.Controls.Add(Me.chkSelGravaIVA)
        Me.gpoSeleccProductosExportar.Controls.Add(Me.chkSelExistencia)
        Me.gpoSeleccProductosExportar.Controls.Add(Me.chkSelTipoProducto)
        Me.gpoSeleccProductosExportar.Controls.Add(Me.chkSelEstatus)
        Me.gpoSeleccProductosExportar.Controls.Add(Me.chkSelDepartamento)
        Me.gpoSeleccProductosExportar.Controls.Add(Me.cboSelDepartamento)
        Me.gpoSeleccProductosExportar.Enabled = False
        Me.gpoSeleccProductosExportar.Location = New System.Drawing.Point(28, 122)
        Me.gpoSeleccProductosExportar.Name = "gpoSeleccProductosExportar"
        Me.gpoSeleccProductosExportar.Size = New System.Drawing.Size(800, 331)
        Me.gpoSeleccProductosExportar.TabIndex = 157
        Me.gpoSeleccProductosExportar.TabStop = False
        Me.gpoSeleccProductosExportar.Text = "                          "
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkRed
        Me.Label2.Location = New System.Drawing.Point(37, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(364, 18)
        Me.Label2.TabIndex = 195
        Me.Label2.Text = "Especifique los filtros para exportar el catálogo de productos."
        '
        'pnlCaducidad
        '
        Me.pnlCaducidad.Controls.Add(Me.rdbCaducable)
        Me.pnlCaducidad.Controls.Add(Me.rdbSinCaducidad)
        Me.pnlCaducidad.Enabled = False
        Me.pnlCaducidad.Location = New System.Drawing.Point(151, 286)
        Me.pnlCaducidad.Name = "pnlCaducidad"
        Me.pnlCaducidad.Size = New System.Drawing.Size(412, 29)
        Me.pnlCaducidad.TabIndex = 167
        '
        'rdbCaducable
        '
        Me.rdbCaducable.AutoSize = True
        Me.rdbCaducable.Checked = True
        Me.rdbCaducable.Location = New System.Drawing.Point(14, 3)
        Me.rdbCaducable.Name = "rdbCaducable"
        Me.rdbCaducable.Size = New System.Drawing.Size(115, 21)
        Me.rdbCaducable.TabIndex = 1
        Me.rdbCaducable.TabStop = True
        Me.rdbCaducable.Text = "Con Caducidad"
        Me.rdbCaducable.UseVisualStyleBackColor = True
        '
        'rdbSinCaducidad
        '
        Me.rdbSinCaducidad.AutoSize = True
        Me.rdbSinCaducidad.Location = New System.Drawing.Point(140, 3)
        Me.rdbSinCaducidad.Name = "rdbSinCaducidad"
        Me.rdbSinCaducidad.Size = New System.Drawing.Size(109, 21)
        Me.rdbSinCaducidad.TabIndex = 0
        Me.rdbSinCaducidad.Text = "Sin Caducidad"
        Me.rdbSinCaducidad.UseVisualStyleBackColor = True
        '
        'pnlExistencia
        '
        Me.pnlExistencia.Controls.Add(Me.rdbConExistencia)
        Me.pnlExistencia.Controls.Add(Me.rdbSinExistencia)
        Me.pnlExistencia.Enabled = False
        Me.pnlExistencia.Location = New System.Drawing.Point(151, 248)
        Me.pnlExistencia.Name = "pnlExistencia"
        Me.pnlExistencia.Size = New System.Drawing.Size(412, 29)
        Me.pnlExistencia.TabIndex = 165
        '
        'rdbConExistencia
        '
        Me.rdbConExistencia.AutoSize = True
        Me.rdbConExistencia.Checked = True
        Me.rdbConExistencia.Location = New System.Drawing.Point(14, 3)
        Me.rdbConExistencia.Name = "rdbConExistencia"
        Me.rdbConExistencia.Size = New System.Drawing.Size(109, 21)
        Me.rdbConExistencia.TabIndex = 1
        Me.rdbConExistencia.TabStop = True
        Me.rdbConExistencia.Text = "Con Existencia"
        Me.rdbConExistencia.UseVisualStyleBackColor = True
        '
        'rdbSinExistencia
        '
        Me.rdbSinExistencia.AutoSize = True
        Me.rdbSinExistencia.Location = New System.Drawing.Point(140, 3)
        Me.rdbSinExistencia.Name = "rdbSinExistencia"
        Me.rdbSinExistencia.Size = New System.Drawing.Size(103, 21)
        Me.rdbSinExistencia.TabIndex = 0
        Me.rdbSinExistencia.Text = "Sin Existencia"
        Me.rdbSinExistencia.UseVisualStyleBackColor = True
        '
        'chkSelCaducidad
        '
        Me.chkSelCaducidad.AutoSize = True
        Me.chkSelCaducidad.Location = New System.Drawing.Point(40, 289)
        Me.chkSelCaducidad.Name = "chkSelCaducidad"
        Me.chkSelCaducidad.Size = New System.Drawing.Size(89, 21)
        Me.chkSelCaducidad.TabIndex = 166
        Me.chkSelCaducidad.Text = "Caducidad"
        Me.chkSelCaducidad.UseVisualStyleBackColor = True
        '
        'pnlTipoProducto
        '
        Me.pnlTipoProducto.Controls.Add(Me.rdbTipoProductoServicio)
        Me.pnlTipoProducto.Controls.Add(Me.rdbTipoProductoGramos)
        Me.pnlTipoProducto.Controls.Add(Me.rdbTipoProductoUnidad)
        Me.pnlTipoProducto.Enabled = False
        Me.pnlTipoProducto.Location = New System.Drawing.Point(151, 210)
        Me.pnlTipoProducto.Name = "pnlTipoProducto"
        Me.pnlTipoProducto.Size = New System.Drawing.Size(412, 29)
        Me.pnlTipoProducto.TabIndex = 165
        '
        'rdbTipoProductoServicio
        '
        Me.rdbTipoProductoServicio.AutoSize = True
        Me.rdbTipoProductoServicio.Location = New System.Drawing.Point(283, 3)
        Me.rdbTipoProductoServicio.Name = "rdbTipoProductoServicio"
        Me.rdbTipoProductoServicio.Size = New System.Drawing.Size(71, 21)
        Me.rdbTipoProductoServicio.TabIndex = 2
        Me.rdbTipoProductoServicio.Text = "Servicio"
        Me.rdbTipoProductoServicio.UseVisualStyleBackColor = True
        '
        'rdbTipoProductoGramos
        '
        Me.rdbTipoProductoGramos.AutoSize = True
        Me.rdbTipoProductoGramos.Location = New System.Drawing.Point(140, 3)
        Me.rdbTipoProductoGramos.Name = "rdbTipoProductoGramos"
        Me.rdbTipoProductoGramos.Size = New System.Drawing.Size(72, 21)
        Me.rdbTipoProductoGramos.TabIndex = 1
        Me.rdbTipoProductoGramos.Text = "Gramos"
        Me.rdbTipoProductoGramos.UseVisualStyleBackColor = True
        '
        'rdbTipoProductoUnidad
        '
        Me.rdbTipoProductoUnidad.AutoSize = True
        Me.rdbTipoProductoUnidad.Checked = True
        Me.rdbTipoProductoUnidad.Location = New System.Drawing.Point(14, 3)
        Me.rdbTipoProductoUnidad.Name = "rdbTipoProductoUnidad"
        Me.rdbTipoProductoUnidad.Size = New System.Drawing.Size(68, 21)
        Me.rdbTipoProductoUnidad.TabIndex = 0
        Me.rdbTipoProductoUnidad.TabStop = True
        Me.rdbTipoProductoUnidad.Text = "Unidad"
        Me.rdbTipoProductoUnidad.UseVisualStyleBackColor = True
        '
        'pnlEstatus
        '
        Me.pnlEstatus.Controls.Add(Me.rdbEstatusInactivo)
        Me.pnlEstatus.Controls.Add(Me.rdbEstatusActivo)
        Me.pnlEstatus.Enabled = False
        Me.pnlEstatus.Location = New System.Drawing.Point(151, 172)
        Me.pnlEstatus.Name = "pnlEstatus"
        Me.pnlEstatus.Size = New System.Drawing.Size(412, 29)
        Me.pnlEstatus.TabIndex = 165
        '
        'rdbEstatusInactivo
        '
        Me.rdbEstatusInactivo.AutoSize = True
        Me.rdbEstatusInactivo.Location = New System.Drawing.Point(140, 5)
        Me.rdbEstatusInactivo.Name = "rdbEstatusInactivo"
        Me.rdbEstatusInactivo.Size = New System.Drawing.Size(70, 21)
        Me.rdbEstatusInactivo.TabIndex = 1
        Me.rdbEstatusInactivo.Text = "Inactivo"
        Me.rdbEstatusInactivo.UseVisualStyleBackColor = True
        '
        'rdbEstatusActivo
        '
        Me.rdbEstatusActivo.AutoSize = True
        Me.rdbEstatusActivo.Checked = True
        Me.rdbEstatusActivo.Location = New System.Drawing.Point(14, 5)
        Me.rdbEstatusActivo.Name = "rdbEstatusActivo"
        Me.rdbEstatusActivo.Size = New System.Drawing.Size(61, 21)
        Me.rdbEstatusActivo.TabIndex = 0
        Me.rdbEstatusActivo.TabStop = True
        Me.rdbEstatusActivo.Text = "Activo"
        Me.rdbEstatusActivo.UseVisualStyleBackColor = True
        '
        'pnlGravaIva
        '
        Me.pnlGravaIva.Controls.Add(Me.rdbGravaIvaNo)
        Me.pnlGravaIva.Controls.Add(Me.rdbGravaIvaSi)
        Me.pnlGravaIva.Enabled = False
        Me.pnlGravaIva.Location = New System.Drawing.Point(151, 133)
        Me.pnlGravaIva.Name = "pnlGravaIva"
        Me.pnlGravaIva.Size = New System.Drawing.Size(412, 29)
        Me.pnlGravaIva.TabIndex = 165
        '
        'rdbGravaIvaNo
        '
        Me.rdbGravaIvaNo.AutoSize = True
        Me.rdbGravaIvaNo.Location = New System.Drawing.Point(140, 5)
        Me.rdbGravaIvaNo.Name = "rdbGravaIvaNo"
        Me.rdbGravaIvaNo.Size = New System.Drawing.Size(44, 21)
        Me.rdbGravaIvaNo.TabIndex = 1
        Me.rdbGravaIvaNo.Text = "No"
        Me.rdbGravaIvaNo.UseVisualStyleBackColor = True
        '
        'rdbGravaIvaSi
        '
        Me.rdbGravaIvaSi.AutoSize = True
        Me.rdbGravaIvaSi.Checked = True
        Me.rdbGravaIvaSi.Location = New System.Drawing.Point(14, 5)
        Me.rdbGravaIvaSi.Name = "rdbGravaIvaSi"
        Me.rdbGravaIvaSi.Size = New System.Drawing.Size(36, 21)
        Me.rdbGravaIvaSi.TabIndex = 0
        Me.rdbGravaIvaSi.TabStop = True
        Me.rdbGravaIvaSi.Text = "Si"
        Me.rdbGravaIvaSi.UseVisualStyleBackColor = True
        '
        'chkSelSeguimiento
        '
        Me.chkSelSeguimiento.AutoSize = True
        Me.chkSelSeguimiento.Location = New System.Drawing.Point(40, 103)
        Me.chkSelSeguimiento.Name = "chkSelSeguimiento"
        Me.chkSelSeguimiento.Size = New System.Drawing.Size(99, 21)
        Me.chkSelSeguimiento.TabIndex = 3
        Me.chkSelSeguimiento.Text = "Seguimiento"
        Me.chkSelSeguimiento.UseVisualStyleBackColor = True
        '
        'pnlSeguimiento
        '
        Me.pnlSeguimiento.Controls.Add(Me.rdbSeguimientoNo)
        Me.pnlSeguimiento.Controls.Add(Me.rdbSeguimientoSi)
        Me.pnlSeguimiento.Enabled = False
        Me.pnlSeguimiento.Location = New System.Drawing.Point(151, 94)
        Me.pnlSeguimiento.Name = "pnlSeguimiento"
        Me.pnlSeguimiento.Size = New System.Drawing.Size(412, 29)
        Me.pnlSeguimiento.TabIndex = 164
        '
        'rdbSeguimientoNo
        '
        Me.rdbSeguimientoNo.AutoSize = True
        Me.rdbSeguimientoNo.Location = New System.Drawing.Point(140, 5)
        Me.rdbSeguimientoNo.Name = "rdbSeguimientoNo"
        Me.rdbSeguimientoNo.Size = New System.Drawing.Size(44, 21)
        Me.rdbSeguimientoNo.TabIndex = 1
        Me.rdbSeguimientoNo.Text = "No"
        Me.rdbSeguimientoNo.UseVisualStyleBackColor = True
        '
        'rdbSeguimientoSi
        '
        Me.rdbSeguimientoSi.AutoSize = True
        Me.rdbSeguimientoSi.Checked = True
        Me.rdbSeguimientoSi.Location = New System.Drawing.Point(14, 5)
        Me.rdbSeguimientoSi.Name = "rdbSeguimientoSi"
        Me.rdbSeguimientoSi.Size = New System.Drawing.Size(36, 21)
        Me.rdbSeguimientoSi.TabIndex = 0
        Me.rdbSeguimientoSi.TabStop = True
        Me.rdbSeguimientoSi.Text = "Si"
        Me.rdbSeguimientoSi.UseVisualStyleBackColor = True
        '
        'chkSelGravaIVA
        '
        Me.chkSelGravaIVA.AutoSize = True
        Me.chkSelGravaIVA.Location = New System.Drawing.Point(40, 142)
        Me.chkSelGravaIVA.Name = "chkSelGravaIVA"
        Me.chkSelGravaIVA.Size = New System.Drawing.Size(84, 21)
        Me.chkSelGravaIVA.TabIndex = 158
        Me.chkSelGravaIVA.Text = "Grava IVA"
        Me.chkSelGravaIVA.UseVisualStyleBackColor = True
        '
        'chkSelExistencia
        '
        Me.chkSelExistencia.AutoSize = True
        Me.chkSelExistencia.Location = New System.Drawing.Point(40, 251)
        Me.chkSelExistencia.Name = "chkSelExistencia"
        Me.chkSelExistencia.Size = New System.Drawing.Size(83, 21)
        Me.chkSelExistencia.TabIndex = 161
        Me.chkSelExistencia.Text = "Existencia"
        Me.chkSelExistencia.UseVisualStyleBackColor = True
        '
        'chkSelTipoProducto
        '
        Me.chkSelTipoProducto.AutoSize = True
        Me.chkSelTipoProducto.Location = New System.Drawing.Point(40, 214)
        Me.chkSelTipoProducto.Name = "chkSelTipoProducto"
        Me.chkSelTipoProducto.Size = New System.Drawing.Size(110, 21)
        Me.chkSelTipoProducto.TabIndex = 160
        Me.chkSelTipoProducto.Text = "Tipo Producto"
        Me.chkSelTipoProducto.UseVisualStyleBackColor = True
        '
        'chkSelEstatus
        '
        Me.chkSelEstatus.AutoSize = True
        Me.chkSelEstatus.Location = New System.Drawing.Point(40, 177)
        Me.chkSelEstatus.Name = "chkSelEstatus"
        Me.chkSelEstatus.Size = New System.Drawing.Size(68, 21)
        Me.chkSelEstatus.TabIndex = 159
        Me.chkSelEstatus.Text = "Estatus"
        Me.chkSelEstatus.UseVisualStyleBackColor = True
        '
        'chkSelDepartamento
        '
        Me.chkSelDepartamento.AutoSize = True
        Me.chkSelDepartamento.Location = New System.Drawing.Point(40, 58)
        Me.chkSelDepartamento.Name = "chkSelDepartamento"
        Me.chkSelDepartamento.Size = New System.Drawing.Size(111, 21)
        Me.chkSelDepartamento.TabIndex = 2
        Me.chkSelDepartamento.Text = "Departamento"
        Me.chkSelDepartamento.UseVisualStyleBackColor = True
        '
        'cboSelDepartamento
        '
        Me.cboSelDepartamento.Enabled = False
        Me.cboSelDepartamento.FormattingEnabled = True
        Me.cboSelDepartamento.Location = New System.Drawing.Point(151, 58)
        Me.cboSelDepartamento.Name = "cboSelDepartamento"
        Me.cboSelDepartamento.Size = New System.Drawing.Size(412, 25)
        Me.cboSelDepartamento.TabIndex = 1
        '
        'OptExportarTodos
        '
        Me.OptExportarTodos.AutoSize = True
        Me.OptExportarTodos.BackColor = System.Drawing.Color.Transparent
        Me.OptExportarTodos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OptExportarTodos.Checked = True
        Me.OptExportarTodos.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptExportarTodos.Location = New System.Drawing.Point(46, 58)
        Me.OptExportarTodos.Name = "OptExportarTodos"
        Me.OptExportarTodos.Size = New System.Drawing.Size(74, 25)
        Me.OptExportarTodos.TabIndex = 155
        Me.OptExportarTodos.TabStop = True
        Me.OptExportarTodos.Text = "Todos"
        Me.OptExportarTodos.UseVisualStyleBackColor = False
        '
        'pnlImportarCatalogoBase
        '
        Me.pnlImportarCatalogoBase.Controls.Add(Me.btnCatalogoCompartidoTodos)
        Me.pnlImportarCatalogoBase.Controls.Add(Me.btnCatalogoCompartidoNinguno)
        Me.pnlImportarCatalogoBase.Controls.Add(Me.btnCatalogoCompartidoImportar)
        Me.pnlImportarCatalogoBase.Controls.Add(Me.btnCatalogoCompartidoRegresar)
        Me.pnlImportarCatalogoBase.Controls.Add(Me.grdImportarCatalogoBase)
        Me.pnlImportarCatalogoBase.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlImportarCatalogoBase.Location = New System.Drawing.Point(0, 18)
        Me.pnlImportarCatalogoBase.Name = "pnlImportarCatalogoBase"
        Me.pnlImportarCatalogoBase.Size = New System.Drawing.Size(870, 565)
        Me.pnlImportarCatalogoBase.TabIndex = 193
        Me.pnlImportarCatalogoBase.Visible = False
        '
        'btnCatalogoCompartidoTodos
        '
        Me.btnCatalogoCompartidoTodos.Appearance = Janus.Windows.UI.Appearance.FlatBorderless
        Me.btnCatalogoCompartidoTodos.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCatalogoCompartidoTodos.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnCatalogoCompartidoTodos.FlatBorderColor = System.Drawing.Color.Black
        Me.btnCatalogoCompartidoTodos.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCatalogoCompartidoTodos.Image = My.Resources.Resources.list_cheked_all
        Me.btnCatalogoCompartidoTodos.ImageSize = New System.Drawing.Size(29, 29)
        Me.btnCatalogoCompartidoTodos.Location = New System.Drawing.Point(90, 478)
        Me.btnCatalogoCompartidoTodos.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCatalogoCompartidoTodos.Name = "btnCatalogoCompartidoTodos"
        Me.btnCatalogoCompartidoTodos.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.btnCatalogoCompartidoTodos.Size = New System.Drawing.Size(165, 35)
        Me.btnCatalogoCompartidoTodos.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCatalogoCompartidoTodos.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCatalogoCompartidoTodos.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCatalogoCompartidoTodos.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCatalogoCompartidoTodos.TabIndex = 182
        Me.btnCatalogoCompartidoTodos.Text = "Todos <F5>"
        Me.btnCatalogoCompartidoTodos.UseThemes = False
        '
        'btnCatalogoCompartidoNinguno
        '
        Me.btnCatalogoCompartidoNinguno.Appearance = Janus.Windows.UI.Appearance.FlatBorderless
        Me.btnCatalogoCompartidoNinguno.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCatalogoCompartidoNinguno.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnCatalogoCompartidoNinguno.FlatBorderColor = System.Drawing.Color.Black
        Me.btnCatalogoCompartidoNinguno.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCatalogoCompartidoNinguno.Image = My.Resources.Resources.list_unchecked1
        Me.btnCatalogoCompartidoNinguno.ImageSize = New System.Drawing.Size(30, 30)
        Me.btnCatalogoCompartidoNinguno.Location = New System.Drawing.Point(256, 478)
        Me.btnCatalogoCompartidoNinguno.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCatalogoCompartidoNinguno.Name = "btnCatalogoCompartidoNinguno"
        Me.btnCatalogoCompartidoNinguno.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.btnCatalogoCompartidoNinguno.Size = New System.Drawing.Size(165, 35)
        Me.btnCatalogoCompartidoNinguno.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCatalogoCompartidoNinguno.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCatalogoCompartidoNinguno.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCatalogoCompartidoNinguno.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCatalogoCompartidoNinguno.TabIndex = 181
        Me.btnCatalogoCompartidoNinguno.Text = "Ninguno <F6>"
        Me.btnCatalogoCompartidoNinguno.UseThemes = False
        '
        'btnCatalogoCompartidoImportar
        '
        Me.btnCatalogoCompartidoImportar.Appearance = Janus.Windows.UI.Appearance.FlatBorderless
        Me.btnCatalogoCompartidoImportar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCatalogoCompartidoImportar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnCatalogoCompartidoImportar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnCatalogoCompartidoImportar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCatalogoCompartidoImportar.Image = My.Resources.Resources._1258767232_clean
        Me.btnCatalogoCompartidoImportar.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Far
        Me.btnCatalogoCompartidoImportar.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnCatalogoCompartidoImportar.Location = New System.Drawing.Point(589, 478)
        Me.btnCatalogoCompartidoImportar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCatalogoCompartidoImportar.Name = "btnCatalogoCompartidoImportar"
        Me.btnCatalogoCompartidoImportar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.btnCatalogoCompartidoImportar.Size = New System.Drawing.Size(165, 35)
        Me.btnCatalogoCompartidoImportar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCatalogoCompartidoImportar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCatalogoCompartidoImportar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCatalogoCompartidoImportar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCatalogoCompartidoImportar.TabIndex = 180
        Me.btnCatalogoCompartidoImportar.Text = "Importar <F9>"
        Me.btnCatalogoCompartidoImportar.UseThemes = False
        '
        'btnCatalogoCompartidoRegresar
        '
        Me.btnCatalogoCompartidoRegresar.Appearance = Janus.Windows.UI.Appearance.FlatBorderless
        Me.btnCatalogoCompartidoRegresar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCatalogoCompartidoRegresar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnCatalogoCompartidoRegresar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnCatalogoCompartidoRegresar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCatalogoCompartidoRegresar.Image = My.Resources.Resources.back2
        Me.btnCatalogoCompartidoRegresar.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnCatalogoCompartidoRegresar.Location = New System.Drawing.Point(423, 478)
        Me.btnCatalogoCompartidoRegresar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCatalogoCompartidoRegresar.Name = "btnCatalogoCompartidoRegresar"
        Me.btnCatalogoCompartidoRegresar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.btnCatalogoCompartidoRegresar.Size = New System.Drawing.Size(165, 35)
        Me.btnCatalogoCompartidoRegresar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCatalogoCompartidoRegresar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCatalogoCompartidoRegresar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCatalogoCompartidoRegresar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCatalogoCompartidoRegresar.TabIndex = 179
        Me.btnCatalogoCompartidoRegresar.Text = "Regresar <Esc>"
        Me.btnCatalogoCompartidoRegresar.UseThemes = False
        '
        'grdImportarCatalogoBase
        '
        Me.grdImportarCatalogoBase.AllowAddNew = True
        Me.grdImportarCatalogoBase.AllowColMove = False
        Me.grdImportarCatalogoBase.AllowColSelect = False
        Me.grdImportarCatalogoBase.AllowFilter = False
        Me.grdImportarCatalogoBase.AllowRowSelect = False
        Me.grdImportarCatalogoBase.AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.None
        Me.grdImportarCatalogoBase.AllowSort = False
        Me.grdImportarCatalogoBase.AlternatingRows = True
        Me.grdImportarCatalogoBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdImportarCatalogoBase.CaptionHeight = 22
        Me.grdImportarCatalogoBase.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdImportarCatalogoBase.EmptyRows = True
        Me.grdImportarCatalogoBase.ExtendRightColumn = True
        Me.grdImportarCatalogoBase.FilterBar = True
        Me.grdImportarCatalogoBase.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdImportarCatalogoBase.Images.Add(CType(resources.GetObject("grdImportarCatalogoBase.Images"), System.Drawing.Image))
        Me.grdImportarCatalogoBase.Images.Add(CType(resources.GetObject("grdImportarCatalogoBase.Images1"), System.Drawing.Image))
        Me.grdImportarCatalogoBase.Images.Add(CType(resources.GetObject("grdImportarCatalogoBase.Images2"), System.Drawing.Image))
        Me.grdImportarCatalogoBase.Images.Add(CType(resources.GetObject("grdImportarCatalogoBase.Images3"), System.Drawing.Image))
        Me.grdImportarCatalogoBase.Images.Add(CType(resources.GetObject("grdImportarCatalogoBase.Images4"), System.Drawing.Image))
        Me.grdImportarCatalogoBase.Images.Add(CType(resources.GetObject("grdImportarCatalogoBase.Images5"), System.Drawing.Image))
        Me.grdImportarCatalogoBase.Images.Add(CType(resources.GetObject("grdImportarCatalogoBase.Images6"), System.Drawing.Image))
        Me.grdImportarCatalogoBase.LinesPerRow = 2
        Me.grdImportarCatalogoBase.Location = New System.Drawing.Point(3, 3)
        Me.grdImportarCatalogoBase.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdImportarCatalogoBase.Name = "grdImportarCatalogoBase"
        Me.grdImportarCatalogoBase.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdImportarCatalogoBase.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdImportarCatalogoBase.PreviewInfo.ZoomFactor = 75
        Me.grdImportarCatalogoBase.PrintInfo.PageSettings = CType(resources.GetObject("grdImportarCatalogoBase.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdImportarCatalogoBase.RecordSelectors = False
        Me.grdImportarCatalogoBase.RecordSelectorWidth = 17
        Me.grdImportarCatalogoBase.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdImportarCatalogoBase.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdImportarCatalogoBase.RowHeight = 24
        Me.grdImportarCatalogoBase.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdImportarCatalogoBase.Size = New System.Drawing.Size(864, 450)
        Me.grdImportarCatalogoBase.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.GridNavigation
        Me.grdImportarCatalogoBase.TabIndex = 175
        Me.grdImportarCatalogoBase.Text = "C1TrueDBGrid1"
        Me.grdImportarCatalogoBase.PropBag = resources.GetString("grdImportarCatalogoBase.PropBag")
        '
        'catFrmABCdeProductosImportarExportar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CerrarPantallaEsc = False
        Me.ClientSize = New System.Drawing.Size(880, 575)
        Me.Controls.Add(Me.pnlImportarProductos)
        Me.Controls.Add(Me.pnlCargaPrevia)
        Me.Controls.Add(Me.pnlImportarCatalogoBase)
        Me.Controls.Add(Me.pnlExportarCatalogo)
        Me.Controls.Add(Me.pnlSeleccionarImportarExportar)
        Me.Name = "catFrmABCdeProductosImportarExportar"
        Me.Text = "catFrmABCdeProductosImportarExportar"
        Me.Controls.SetChildIndex(Me.lblEncabezadoForma, 0)
        Me.Controls.SetChildIndex(Me.txtConsulta, 0)
        Me.Controls.SetChildIndex(Me.btnCerrar, 0)
        Me.Controls.SetChildIndex(Me.grdConsultaRapida, 0)
        Me.Controls.SetChildIndex(Me.pnlSeleccionarImportarExportar, 0)
        Me.Controls.SetChildIndex(Me.pnlExportarCatalogo, 0)
        Me.Controls.SetChildIndex(Me.pnlImportarCatalogoBase, 0)
        Me.Controls.SetChildIndex(Me.pnlCargaPrevia, 0)
        Me.Controls.SetChildIndex(Me.pnlImportarProductos, 0)
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCargaPrevia.ResumeLayout(False)
        CType(Me.cboEncabezados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdCargaPrevia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdCargaPreviaCabecero, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlImportarProductos.ResumeLayout(False)
        CType(Me.grdImportarProductos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSeleccionarImportarExportar.ResumeLayout(False)
        Me.gpoExportar.ResumeLayout(False)
        Me.gpoImportar.ResumeLayout(False)
        Me.gpoProveedor.ResumeLayout(False)
        Me.gpoProveedor.PerformLayout()
        CType(Me.txtNombreProveedor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlExportarCatalogo.ResumeLayout(False)
        Me.pnlExportarCatalogo.PerformLayout()
        Me.gpoSeleccProductosExportar.ResumeLayout(False)
        Me.gpoSeleccProductosExportar.PerformLayout()
        Me.pnlCaducidad.ResumeLayout(False)
        Me.pnlCaducidad.PerformLayout()
        Me.pnlExistencia.ResumeLayout(False)
        Me.pnlExistencia.PerformLayout()
        Me.pnlTipoProducto.ResumeLayout(False)
        Me.pnlTipoProducto.PerformLayout()
        Me.pnlEstatus.ResumeLayout(False)
        Me.pnlEstatus.PerformLayout()
        Me.pnlGravaIva.ResumeLayout(False)
        Me.pnlGravaIva.PerformLayout()
        Me.pnlSeguimiento.ResumeLayout(False)
        Me.pnlSeguimiento.PerformLayout()
        Me.pnlImportarCatalogoBase.ResumeLayout(False)
        CType(Me.grdImportarCatalogoBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
