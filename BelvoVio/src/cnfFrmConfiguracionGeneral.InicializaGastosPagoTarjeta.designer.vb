Partial Class cnfFrmConfiguracionGeneral
    Inherits BelvoVio.cnfFrmBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cnfFrmConfiguracionGeneral))
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'grdConfiguracionGastos
        '
        Me.grdConfiguracionGastos.Size = New System.Drawing.Size(489, 169)
        Me.grdConfiguracionGastos.TabIndex = 198
        Me.grdConfiguracionGastos.Text = "C1TrueDBGrid1"
        Me.grdConfiguracionGastos.PropBag = resources.GetString("grdConfiguracionGastos.PropBag")
        '
        'btnConfiguracionGastosBuscar
        '
        Me.btnConfiguracionGastosBuscar.BackColor = System.Drawing.Color.White
        Me.btnConfiguracionGastosBuscar.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnConfiguracionGastosBuscar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnConfiguracionGastosBuscar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnConfiguracionGastosBuscar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConfiguracionGastosBuscar.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfiguracionGastosBuscar.ForeColor = System.Drawing.Color.Black
        Me.btnConfiguracionGastosBuscar.Image = My.Resources.Resources.Library
        Me.btnConfiguracionGastosBuscar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnConfiguracionGastosBuscar.Location = New System.Drawing.Point(397, 62)
        Me.btnConfiguracionGastosBuscar.Name = "btnConfiguracionGastosBuscar"
        Me.btnConfiguracionGastosBuscar.Size = New System.Drawing.Size(60, 60)
        Me.btnConfiguracionGastosBuscar.TabIndex = 197
        Me.btnConfiguracionGastosBuscar.Text = "F3"
        Me.btnConfiguracionGastosBuscar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnConfiguracionGastosBuscar.UseVisualStyleBackColor = False
        '
        'Label287
        '
        Me.Label287.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label287.ForeColor = System.Drawing.Color.DarkRed
        Me.Label287.Location = New System.Drawing.Point(23, 129)
        Me.Label287.Name = "Label287"
        Me.Label287.Size = New System.Drawing.Size(508, 24)
        Me.Label287.TabIndex = 192
        Me.Label287.Text = "Proporcione el año y el mes para consultar y configurar los gastos del periodo seleccionado."
        '
        'Label286
        '
        Me.Label286.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label286.ForeColor = System.Drawing.Color.DarkRed
        Me.Label286.Location = New System.Drawing.Point(8, 44)
        Me.Label286.Name = "Label286"
        Me.Label286.Size = New System.Drawing.Size(547, 23)
        Me.Label286.TabIndex = 191
        Me.Label286.Text = "Configuración de gastos mensuales en un período (año)"
        '
        'Label285
        '
        Me.Label285.AutoSize = True
        Me.Label285.Location = New System.Drawing.Point(138, 88)
        Me.Label285.Name = "Label285"
        Me.Label285.Size = New System.Drawing.Size(33, 17)
        Me.Label285.TabIndex = 194
        Me.Label285.Text = "Mes"
        '
        'cboConfiguracionGastos
        '
        Me.cboConfiguracionGastos.FormattingEnabled = True
        Me.cboConfiguracionGastos.Items.AddRange(New Object() {"Enero", "Febrero", "Marzo", "Abril", "Mayo", "Junio", "Julio", "Agosto", "Septiembre", "Octubre", "Noviembre", "Diciembre"})
        Me.cboConfiguracionGastos.Location = New System.Drawing.Point(175, 86)
        Me.cboConfiguracionGastos.Name = "cboConfiguracionGastos"
        Me.cboConfiguracionGastos.Size = New System.Drawing.Size(171, 25)
        Me.cboConfiguracionGastos.TabIndex = 196
        '
        'txtAnoConfiguracionGastos
        '
        Me.txtAnoConfiguracionGastos.AcceptsEscape = False
        Me.txtAnoConfiguracionGastos.CustomFormat = FORMATCantProductosUnidad
        Me.txtAnoConfiguracionGastos.DataType = GetType(Integer)
        Me.txtAnoConfiguracionGastos.EmptyAsNull = True
        Me.txtAnoConfiguracionGastos.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtAnoConfiguracionGastos.Location = New System.Drawing.Point(66, 84)
        Me.txtAnoConfiguracionGastos.MaxLength = 4
        Me.txtAnoConfiguracionGastos.Name = "txtAnoConfiguracionGastos"
        Me.txtAnoConfiguracionGastos.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None
        Me.txtAnoConfiguracionGastos.Size = New System.Drawing.Size(52, 25)
        Me.txtAnoConfiguracionGastos.TabIndex = 195
        Me.txtAnoConfiguracionGastos.Tag = Nothing
        Me.txtAnoConfiguracionGastos.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label284
        '
        Me.Label284.AutoSize = True
        Me.Label284.Location = New System.Drawing.Point(24, 88)
        Me.Label284.Name = "Label284"
        Me.Label284.Size = New System.Drawing.Size(31, 17)
        Me.Label284.TabIndex = 195
        Me.Label284.Text = "Año"
        '
        'UltraLabel7
        '
        Appearance20.ForeColor = System.Drawing.Color.White
        Appearance20.ImageBackground = My.Resources.Resources.PHEBannerEncabezadoGridTinto
        Appearance20.TextHAlignAsString = "Center"
        Appearance20.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance20
        Me.UltraLabel7.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel7.Location = New System.Drawing.Point(1, 1)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(567, 27)
        Me.UltraLabel7.TabIndex = 150
        Me.UltraLabel7.Text = "Catálogo de gastos"
        '
        'btnConfiguracionGastosCancelar
        '
        Me.btnConfiguracionGastosCancelar.ActiveFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnConfiguracionGastosCancelar.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.btnConfiguracionGastosCancelar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnConfiguracionGastosCancelar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnConfiguracionGastosCancelar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnConfiguracionGastosCancelar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnConfiguracionGastosCancelar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfiguracionGastosCancelar.Image = My.Resources.Resources._1258767295_button_cancel
        Me.btnConfiguracionGastosCancelar.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnConfiguracionGastosCancelar.Location = New System.Drawing.Point(276, 333)
        Me.btnConfiguracionGastosCancelar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnConfiguracionGastosCancelar.Name = "btnConfiguracionGastosCancelar"
        Me.btnConfiguracionGastosCancelar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Custom
        Me.btnConfiguracionGastosCancelar.Size = New System.Drawing.Size(156, 32)
        Me.btnConfiguracionGastosCancelar.StateStyles.DisabledFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnConfiguracionGastosCancelar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnConfiguracionGastosCancelar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnConfiguracionGastosCancelar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnConfiguracionGastosCancelar.StateStyles.PressedFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.btnConfiguracionGastosCancelar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnConfiguracionGastosCancelar.StateStyles.SelectedFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.btnConfiguracionGastosCancelar.TabIndex = 200
        Me.btnConfiguracionGastosCancelar.Text = "Cancelar <Esc>"
        Me.btnConfiguracionGastosCancelar.UseThemes = False
        '
        'btnConfiguracionGastosAceptar
        '
        Me.btnConfiguracionGastosAceptar.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.btnConfiguracionGastosAceptar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnConfiguracionGastosAceptar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnConfiguracionGastosAceptar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnConfiguracionGastosAceptar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfiguracionGastosAceptar.Image = My.Resources.Resources._1258767232_clean
        Me.btnConfiguracionGastosAceptar.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnConfiguracionGastosAceptar.Location = New System.Drawing.Point(119, 333)
        Me.btnConfiguracionGastosAceptar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnConfiguracionGastosAceptar.Name = "btnConfiguracionGastosAceptar"
        Me.btnConfiguracionGastosAceptar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Custom
        Me.btnConfiguracionGastosAceptar.Size = New System.Drawing.Size(156, 32)
        Me.btnConfiguracionGastosAceptar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnConfiguracionGastosAceptar.StateStyles.PressedFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.btnConfiguracionGastosAceptar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnConfiguracionGastosAceptar.StateStyles.SelectedFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.btnConfiguracionGastosAceptar.TabIndex = 199
        Me.btnConfiguracionGastosAceptar.Text = "OK <F9>"
        Me.btnConfiguracionGastosAceptar.UseThemes = False
        '
        'pnlCatalagoGastos
        '
        Me.pnlCatalagoGastos.BackColor = System.Drawing.Color.White
        Me.pnlCatalagoGastos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlCatalagoGastos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlCatalagoGastos.Controls.Add(Me.UltraLabel3)
        Me.pnlCatalagoGastos.Controls.Add(Me.grdCatalagoGastos)
        Me.pnlCatalagoGastos.Controls.Add(Me.btnCatalagoGastosCancelar)
        Me.pnlCatalagoGastos.Controls.Add(Me.btnCatalagoGastosAceptar)
        Me.pnlCatalagoGastos.Location = New System.Drawing.Point(86, 47)
        Me.pnlCatalagoGastos.Name = "pnlCatalagoGastos"
        Me.pnlCatalagoGastos.Size = New System.Drawing.Size(346, 383)
        Me.pnlCatalagoGastos.TabIndex = 192
        Me.pnlCatalagoGastos.Visible = False
        '
        'UltraLabel3
        '
        Appearance23.ForeColor = System.Drawing.Color.White
        Appearance23.ImageBackground = My.Resources.Resources.PHEBannerEncabezadoGridTinto
        Appearance23.TextHAlignAsString = "Center"
        Appearance23.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance23
        Me.UltraLabel3.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(1, 1)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(345, 27)
        Me.UltraLabel3.TabIndex = 150
        Me.UltraLabel3.Text = "Catálogo de gastos"
        '
        'grdCatalagoGastos
        '
        Me.grdCatalagoGastos.AllowAddNew = True
        Me.grdCatalagoGastos.AllowColMove = False
        Me.grdCatalagoGastos.AllowColSelect = False
        Me.grdCatalagoGastos.AllowFilter = False
        Me.grdCatalagoGastos.AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.None
        Me.grdCatalagoGastos.AllowSort = False
        Me.grdCatalagoGastos.AlternatingRows = True
        Me.grdCatalagoGastos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdCatalagoGastos.CaptionHeight = 22
        Me.grdCatalagoGastos.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdCatalagoGastos.EmptyRows = True
        Me.grdCatalagoGastos.ExtendRightColumn = True
        Me.grdCatalagoGastos.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdCatalagoGastos.Images.Add(CType(resources.GetObject("grdCatalagoGastos.Images"), System.Drawing.Image))
        Me.grdCatalagoGastos.Images.Add(CType(resources.GetObject("grdCatalagoGastos.Images1"), System.Drawing.Image))
        Me.grdCatalagoGastos.Images.Add(CType(resources.GetObject("grdCatalagoGastos.Images2"), System.Drawing.Image))
        Me.grdCatalagoGastos.Images.Add(CType(resources.GetObject("grdCatalagoGastos.Images3"), System.Drawing.Image))
        Me.grdCatalagoGastos.Images.Add(CType(resources.GetObject("grdCatalagoGastos.Images4"), System.Drawing.Image))
        Me.grdCatalagoGastos.Images.Add(CType(resources.GetObject("grdCatalagoGastos.Images5"), System.Drawing.Image))
        Me.grdCatalagoGastos.Images.Add(CType(resources.GetObject("grdCatalagoGastos.Images6"), System.Drawing.Image))
        Me.grdCatalagoGastos.LinesPerRow = 2
        Me.grdCatalagoGastos.Location = New System.Drawing.Point(0, 27)
        Me.grdCatalagoGastos.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdCatalagoGastos.MultiSelect = C1.Win.C1TrueDBGrid.MultiSelectEnum.Simple
        Me.grdCatalagoGastos.Name = "grdCatalagoGastos"
        Me.grdCatalagoGastos.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdCatalagoGastos.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdCatalagoGastos.PreviewInfo.ZoomFactor = 75.0R
        Me.grdCatalagoGastos.PrintInfo.PageSettings = CType(resources.GetObject("grdCatalagoGastos.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdCatalagoGastos.RecordSelectors = False
        Me.grdCatalagoGastos.RecordSelectorWidth = 17
        Me.grdCatalagoGastos.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdCatalagoGastos.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdCatalagoGastos.RowHeight = 24
        Me.grdCatalagoGastos.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdCatalagoGastos.Size = New System.Drawing.Size(346, 287)
        Me.grdCatalagoGastos.TabIndex = 174
        Me.grdCatalagoGastos.Text = "C1TrueDBGrid1"
        Me.grdCatalagoGastos.PropBag = resources.GetString("grdCatalagoGastos.PropBag")
        '
        'btnCatalagoGastosCancelar
        '
        Me.btnCatalagoGastosCancelar.ActiveFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCatalagoGastosCancelar.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.btnCatalagoGastosCancelar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnCatalagoGastosCancelar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCatalagoGastosCancelar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnCatalagoGastosCancelar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnCatalagoGastosCancelar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCatalagoGastosCancelar.Image = My.Resources.Resources._1258767295_button_cancel
        Me.btnCatalagoGastosCancelar.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnCatalagoGastosCancelar.Location = New System.Drawing.Point(174, 335)
        Me.btnCatalagoGastosCancelar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCatalagoGastosCancelar.Name = "btnCatalagoGastosCancelar"
        Me.btnCatalagoGastosCancelar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Custom
        Me.btnCatalagoGastosCancelar.Size = New System.Drawing.Size(156, 32)
        Me.btnCatalagoGastosCancelar.StateStyles.DisabledFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCatalagoGastosCancelar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCatalagoGastosCancelar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCatalagoGastosCancelar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCatalagoGastosCancelar.StateStyles.PressedFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.btnCatalagoGastosCancelar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCatalagoGastosCancelar.StateStyles.SelectedFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.btnCatalagoGastosCancelar.TabIndex = 176
        Me.btnCatalagoGastosCancelar.Text = "Cancelar <Esc>"
        Me.btnCatalagoGastosCancelar.UseThemes = False
        '
        'btnCatalagoGastosAceptar
        '
        Me.btnCatalagoGastosAceptar.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.btnCatalagoGastosAceptar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCatalagoGastosAceptar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnCatalagoGastosAceptar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnCatalagoGastosAceptar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCatalagoGastosAceptar.Image = My.Resources.Resources._1258767232_clean
        Me.btnCatalagoGastosAceptar.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnCatalagoGastosAceptar.Location = New System.Drawing.Point(19, 335)
        Me.btnCatalagoGastosAceptar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCatalagoGastosAceptar.Name = "btnCatalagoGastosAceptar"
        Me.btnCatalagoGastosAceptar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Custom
        Me.btnCatalagoGastosAceptar.Size = New System.Drawing.Size(156, 32)
        Me.btnCatalagoGastosAceptar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCatalagoGastosAceptar.StateStyles.PressedFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.btnCatalagoGastosAceptar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCatalagoGastosAceptar.StateStyles.SelectedFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.btnCatalagoGastosAceptar.TabIndex = 175
        Me.btnCatalagoGastosAceptar.Text = "OK <F9>"
        Me.btnCatalagoGastosAceptar.UseThemes = False
        '
        'gbControlGastos
        '
        Me.gbControlGastos.Controls.Add(Me.btnConfiguracionGastos)
        Me.gbControlGastos.Controls.Add(Me.btnCatalagoGastos)
        Me.gbControlGastos.Controls.Add(Me.Label281)
        Me.gbControlGastos.Controls.Add(Me.Label283)
        Me.gbControlGastos.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbControlGastos.Location = New System.Drawing.Point(32, 62)
        Me.gbControlGastos.Name = "gbControlGastos"
        Me.gbControlGastos.Size = New System.Drawing.Size(626, 321)
        Me.gbControlGastos.TabIndex = 191
        Me.gbControlGastos.TabStop = False
        Me.gbControlGastos.Text = "Control de Gastos"
        '
        'btnConfiguracionGastos
        '
        Me.btnConfiguracionGastos.AcceptsFocus = False
        Appearance25.BackColor = System.Drawing.Color.White
        Appearance25.BackColor2 = System.Drawing.Color.White
        Appearance25.BorderColor = System.Drawing.Color.Black
        Appearance25.BorderColor2 = System.Drawing.Color.Black
        Appearance25.Image = resources.GetObject("Appearance6.Image")
        Me.btnConfiguracionGastos.Appearance = Appearance25
        Me.btnConfiguracionGastos.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3DOldStyle
        Me.btnConfiguracionGastos.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfiguracionGastos.ImageSize = New System.Drawing.Size(28, 28)
        Me.btnConfiguracionGastos.Location = New System.Drawing.Point(27, 152)
        Me.btnConfiguracionGastos.Name = "btnConfiguracionGastos"
        Me.btnConfiguracionGastos.Size = New System.Drawing.Size(182, 36)
        Me.btnConfiguracionGastos.TabIndex = 192
        Me.btnConfiguracionGastos.Text = "Configuración de gastos"
        Me.btnConfiguracionGastos.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnCatalagoGastos
        '
        Me.btnCatalagoGastos.AcceptsFocus = False
        Appearance21.BackColor = System.Drawing.Color.White
        Appearance21.BackColor2 = System.Drawing.Color.White
        Appearance21.BorderColor = System.Drawing.Color.Black
        Appearance21.BorderColor2 = System.Drawing.Color.Black
        Appearance21.Image = resources.GetObject("Appearance10.Image")
        Me.btnCatalagoGastos.Appearance = Appearance21
        Me.btnCatalagoGastos.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3DOldStyle
        Me.btnCatalagoGastos.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCatalagoGastos.ImageSize = New System.Drawing.Size(28, 28)
        Me.btnCatalagoGastos.Location = New System.Drawing.Point(27, 46)
        Me.btnCatalagoGastos.Name = "btnCatalagoGastos"
        Me.btnCatalagoGastos.Size = New System.Drawing.Size(185, 36)
        Me.btnCatalagoGastos.TabIndex = 38
        Me.btnCatalagoGastos.Text = "Catálogo de gastos"
        Me.btnCatalagoGastos.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label281
        '
        Me.Label281.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label281.ForeColor = System.Drawing.Color.DarkRed
        Me.Label281.Location = New System.Drawing.Point(30, 97)
        Me.Label281.Name = "Label281"
        Me.Label281.Size = New System.Drawing.Size(547, 23)
        Me.Label281.TabIndex = 191
        Me.Label281.Text = "Clic en esta opción para configurar el catálogo de gastos."
        '
        'Label283
        '
        Me.Label283.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label283.ForeColor = System.Drawing.Color.DarkRed
        Me.Label283.Location = New System.Drawing.Point(30, 202)
        Me.Label283.Name = "Label283"
        Me.Label283.Size = New System.Drawing.Size(473, 37)
        Me.Label283.TabIndex = 193
        Me.Label283.Text = "Clic en esta opción para configurar los gastos de los diferentes conceptos del catálogo de gastos."
        '
        'Label282
        '
        Me.Label282.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label282.ForeColor = System.Drawing.Color.DarkRed
        Me.Label282.Location = New System.Drawing.Point(24, 27)
        Me.Label282.Name = "Label282"
        Me.Label282.Size = New System.Drawing.Size(547, 23)
        Me.Label282.TabIndex = 0
        Me.Label282.Text = "Configurar el catálogo de gastos para la generación del reporte mensual de gastos y utilidad."
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.txtURLCDP)
        Me.TabPage3.Controls.Add(Me.Label31)
        Me.TabPage3.Controls.Add(Me.Label27)
        Me.TabPage3.Controls.Add(Me.chkCPPagoTarjeta)
        Me.TabPage3.Controls.Add(Me.Label24)
        Me.TabPage3.Controls.Add(Me.txtMerchant)
        Me.TabPage3.Controls.Add(Me.txtContraseña)
        Me.TabPage3.Controls.Add(Me.txtUsuario)
        Me.TabPage3.Controls.Add(Me.txtBranch)
        Me.TabPage3.Controls.Add(Me.txtCompañia)
        Me.TabPage3.Controls.Add(Me.Label23)
        Me.TabPage3.Controls.Add(Me.Label21)
        Me.TabPage3.Controls.Add(Me.Label22)
        Me.TabPage3.Controls.Add(Me.Label20)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Location = New System.Drawing.Point(4, 29)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(702, 477)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Centro de Pagos"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'txtURLCDP
        '
        Me.txtURLCDP.Location = New System.Drawing.Point(93, 77)
        Me.txtURLCDP.MaxLength = 100
        Me.txtURLCDP.Name = "txtURLCDP"
        Me.txtURLCDP.Size = New System.Drawing.Size(262, 25)
        Me.txtURLCDP.TabIndex = 1
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(14, 80)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(31, 17)
        Me.Label31.TabIndex = 25
        Me.Label31.Text = "URL"
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.DarkRed
        Me.Label27.Location = New System.Drawing.Point(33, 34)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(513, 31)
        Me.Label27.TabIndex = 24
        Me.Label27.Text = "Habilitar el cobro con tarjetas de Crédito y Débito con el proveedor Centro de Pagos.                   Nota: Solo puede tener un proveedor para este servicio."
        '
        'chkCPPagoTarjeta
        '
        Me.chkCPPagoTarjeta.AutoSize = True
        Me.chkCPPagoTarjeta.Location = New System.Drawing.Point(17, 13)
        Me.chkCPPagoTarjeta.Name = "chkCPPagoTarjeta"
        Me.chkCPPagoTarjeta.Size = New System.Drawing.Size(177, 21)
        Me.chkCPPagoTarjeta.TabIndex = 0
        Me.chkCPPagoTarjeta.Text = "Habilitar pago con tarjeta"
        Me.chkCPPagoTarjeta.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.DarkRed
        Me.Label24.Location = New System.Drawing.Point(33, 265)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(554, 45)
        Me.Label24.TabIndex = 15
        Me.Label24.Text = "Información requerida para habilitar el pago con tarjeta de crédito y débito haciendo uso de los servicios del proveedor Centro de Pagos, esta información deberá ser proporcionada por dicho proveedor."
        '
        'txtMerchant
        '
        Me.txtMerchant.Location = New System.Drawing.Point(93, 224)
        Me.txtMerchant.MaxLength = 20
        Me.txtMerchant.Name = "txtMerchant"
        Me.txtMerchant.Size = New System.Drawing.Size(262, 25)
        Me.txtMerchant.TabIndex = 6
        '
        'txtContraseña
        '
        Me.txtContraseña.Location = New System.Drawing.Point(93, 196)
        Me.txtContraseña.MaxLength = 20
        Me.txtContraseña.Name = "txtContraseña"
        Me.txtContraseña.Size = New System.Drawing.Size(262, 25)
        Me.txtContraseña.TabIndex = 5
        '
        'txtUsuario
        '
        Me.txtUsuario.Location = New System.Drawing.Point(93, 168)
        Me.txtUsuario.MaxLength = 20
        Me.txtUsuario.Name = "txtUsuario"
        Me.txtUsuario.Size = New System.Drawing.Size(262, 25)
        Me.txtUsuario.TabIndex = 4
        '
        'txtBranch
        '
        Me.txtBranch.Location = New System.Drawing.Point(93, 138)
        Me.txtBranch.MaxLength = 20
        Me.txtBranch.Name = "txtBranch"
        Me.txtBranch.Size = New System.Drawing.Size(262, 25)
        Me.txtBranch.TabIndex = 3
        '
        'txtCompañia
        '
        Me.txtCompañia.Location = New System.Drawing.Point(93, 109)
        Me.txtCompañia.MaxLength = 20
        Me.txtCompañia.Name = "txtCompañia"
        Me.txtCompañia.Size = New System.Drawing.Size(262, 25)
        Me.txtCompañia.TabIndex = 2
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(14, 228)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(63, 17)
        Me.Label23.TabIndex = 5
        Me.Label23.Text = "Merchant"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(14, 197)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(74, 17)
        Me.Label21.TabIndex = 4
        Me.Label21.Text = "Contraseña"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(14, 167)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(53, 17)
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "Usuario"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(14, 138)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(47, 17)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "Branch"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(14, 109)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(67, 17)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Compañía"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.pnlTelefonicasLDI)
        Me.TabPage4.Controls.Add(Me.btnConfiguracionTAE_LDI)
        Me.TabPage4.Controls.Add(Me.btnServiciosElectronicosLDI)
        Me.TabPage4.Controls.Add(Me.grpImpresionVoucher)
        Me.TabPage4.Controls.Add(Me.txtNumeroAfiliacionLDI)
        Me.TabPage4.Controls.Add(Me.Label43)
        Me.TabPage4.Controls.Add(Me.Label42)
        Me.TabPage4.Controls.Add(Me.chkPagoEmpresasLDI)
        Me.TabPage4.Controls.Add(Me.txtEmpresaLDI)
        Me.TabPage4.Controls.Add(Me.Label34)
        Me.TabPage4.Controls.Add(Me.Label30)
        Me.TabPage4.Controls.Add(Me.txtPuerto)
        Me.TabPage4.Controls.Add(Me.txtServidor)
        Me.TabPage4.Controls.Add(Me.Label28)
        Me.TabPage4.Controls.Add(Me.Label29)
        Me.TabPage4.Controls.Add(Me.Label15)
        Me.TabPage4.Controls.Add(Me.Label13)
        Me.TabPage4.Controls.Add(Me.chkLDITAE)
        Me.TabPage4.Controls.Add(Me.chkLDIPagoTarjeta)
        Me.TabPage4.Location = New System.Drawing.Point(4, 29)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(702, 477)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "LDI"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'pnlTelefonicasLDI
        '
        Me.pnlTelefonicasLDI.BackColor = System.Drawing.Color.White
        Me.pnlTelefonicasLDI.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlTelefonicasLDI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlTelefonicasLDI.Controls.Add(Me.UltraLabel1)
        Me.pnlTelefonicasLDI.Controls.Add(Me.grdTelefonicasLDI)
        Me.pnlTelefonicasLDI.Controls.Add(Me.btnTelefonicasLDICancelar)
        Me.pnlTelefonicasLDI.Controls.Add(Me.btnTelefonicasLDIAceptar)
        Me.pnlTelefonicasLDI.Location = New System.Drawing.Point(69, 55)
        Me.pnlTelefonicasLDI.Name = "pnlTelefonicasLDI"
        Me.pnlTelefonicasLDI.Size = New System.Drawing.Size(360, 300)
        Me.pnlTelefonicasLDI.TabIndex = 178
        Me.pnlTelefonicasLDI.Visible = False
        '
        'UltraLabel1
        '
        Appearance22.ForeColor = System.Drawing.Color.White
        Appearance22.ImageBackground = My.Resources.Resources.PHEBannerEncabezadoGridTinto
        Appearance22.TextHAlignAsString = "Center"
        Appearance22.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance22
        Me.UltraLabel1.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(1, 1)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(356, 27)
        Me.UltraLabel1.TabIndex = 150
        Me.UltraLabel1.Text = "Configuración de Telefónicas LDI"
        '
        'grdTelefonicasLDI
        '
        Me.grdTelefonicasLDI.AllowColMove = False
        Me.grdTelefonicasLDI.AllowColSelect = False
        Me.grdTelefonicasLDI.AllowFilter = False
        Me.grdTelefonicasLDI.AllowRowSelect = False
        Me.grdTelefonicasLDI.AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.None
        Me.grdTelefonicasLDI.AllowSort = False
        Me.grdTelefonicasLDI.AlternatingRows = True
        Me.grdTelefonicasLDI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdTelefonicasLDI.CaptionHeight = 22
        Me.grdTelefonicasLDI.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdTelefonicasLDI.EmptyRows = True
        Me.grdTelefonicasLDI.ExtendRightColumn = True
        Me.grdTelefonicasLDI.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdTelefonicasLDI.Images.Add(CType(resources.GetObject("grdTelefonicasLDI.Images"), System.Drawing.Image))
        Me.grdTelefonicasLDI.Images.Add(CType(resources.GetObject("grdTelefonicasLDI.Images1"), System.Drawing.Image))
        Me.grdTelefonicasLDI.Images.Add(CType(resources.GetObject("grdTelefonicasLDI.Images2"), System.Drawing.Image))
        Me.grdTelefonicasLDI.Images.Add(CType(resources.GetObject("grdTelefonicasLDI.Images3"), System.Drawing.Image))
        Me.grdTelefonicasLDI.Images.Add(CType(resources.GetObject("grdTelefonicasLDI.Images4"), System.Drawing.Image))
        Me.grdTelefonicasLDI.Images.Add(CType(resources.GetObject("grdTelefonicasLDI.Images5"), System.Drawing.Image))
        Me.grdTelefonicasLDI.Images.Add(CType(resources.GetObject("grdTelefonicasLDI.Images6"), System.Drawing.Image))
        Me.grdTelefonicasLDI.LinesPerRow = 2
        Me.grdTelefonicasLDI.Location = New System.Drawing.Point(1, 28)
        Me.grdTelefonicasLDI.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdTelefonicasLDI.Name = "grdTelefonicasLDI"
        Me.grdTelefonicasLDI.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdTelefonicasLDI.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdTelefonicasLDI.PreviewInfo.ZoomFactor = 75.0R
        Me.grdTelefonicasLDI.PrintInfo.PageSettings = CType(resources.GetObject("grdTelefonicasLDI.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdTelefonicasLDI.RecordSelectors = False
        Me.grdTelefonicasLDI.RecordSelectorWidth = 17
        Me.grdTelefonicasLDI.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdTelefonicasLDI.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdTelefonicasLDI.RowHeight = 24
        Me.grdTelefonicasLDI.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdTelefonicasLDI.Size = New System.Drawing.Size(358, 218)
        Me.grdTelefonicasLDI.TabIndex = 173
        Me.grdTelefonicasLDI.Text = "C1TrueDBGrid1"
        Me.grdTelefonicasLDI.PropBag = resources.GetString("grdTelefonicasLDI.PropBag")
        '
        'btnTelefonicasLDICancelar
        '
        Me.btnTelefonicasLDICancelar.ActiveFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnTelefonicasLDICancelar.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.btnTelefonicasLDICancelar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnTelefonicasLDICancelar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnTelefonicasLDICancelar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnTelefonicasLDICancelar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnTelefonicasLDICancelar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTelefonicasLDICancelar.Image = My.Resources.Resources._1258767295_button_cancel
        Me.btnTelefonicasLDICancelar.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnTelefonicasLDICancelar.Location = New System.Drawing.Point(186, 253)
        Me.btnTelefonicasLDICancelar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnTelefonicasLDICancelar.Name = "btnTelefonicasLDICancelar"
        Me.btnTelefonicasLDICancelar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Custom
        Me.btnTelefonicasLDICancelar.Size = New System.Drawing.Size(156, 32)
        Me.btnTelefonicasLDICancelar.StateStyles.DisabledFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnTelefonicasLDICancelar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnTelefonicasLDICancelar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnTelefonicasLDICancelar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnTelefonicasLDICancelar.StateStyles.PressedFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.btnTelefonicasLDICancelar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnTelefonicasLDICancelar.StateStyles.SelectedFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.btnTelefonicasLDICancelar.TabIndex = 147
        Me.btnTelefonicasLDICancelar.Text = "Cancelar <Esc>"
        Me.btnTelefonicasLDICancelar.UseThemes = False
        '
        'btnTelefonicasLDIAceptar
        '
        Me.btnTelefonicasLDIAceptar.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.btnTelefonicasLDIAceptar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnTelefonicasLDIAceptar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnTelefonicasLDIAceptar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnTelefonicasLDIAceptar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTelefonicasLDIAceptar.Image = My.Resources.Resources._1258767232_clean
        Me.btnTelefonicasLDIAceptar.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnTelefonicasLDIAceptar.Location = New System.Drawing.Point(29, 253)
        Me.btnTelefonicasLDIAceptar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnTelefonicasLDIAceptar.Name = "btnTelefonicasLDIAceptar"
        Me.btnTelefonicasLDIAceptar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Custom
        Me.btnTelefonicasLDIAceptar.Size = New System.Drawing.Size(156, 32)
        Me.btnTelefonicasLDIAceptar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnTelefonicasLDIAceptar.StateStyles.PressedFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.btnTelefonicasLDIAceptar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnTelefonicasLDIAceptar.StateStyles.SelectedFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.btnTelefonicasLDIAceptar.TabIndex = 146
        Me.btnTelefonicasLDIAceptar.Text = "OK <F9>"
        Me.btnTelefonicasLDIAceptar.UseThemes = False
        '
        'btnConfiguracionTAE_LDI
        '
        Me.btnConfiguracionTAE_LDI.AcceptsFocus = False
        Appearance26.BackColor = System.Drawing.Color.White
        Appearance26.BackColor2 = System.Drawing.Color.White
        Appearance26.BorderColor = System.Drawing.Color.Black
        Appearance26.BorderColor2 = System.Drawing.Color.Black
        Appearance26.Image = My.Resources.Resources.cellphone1
        Me.btnConfiguracionTAE_LDI.Appearance = Appearance26
        Me.btnConfiguracionTAE_LDI.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3DOldStyle
        Me.btnConfiguracionTAE_LDI.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfiguracionTAE_LDI.ImageSize = New System.Drawing.Size(28, 28)
        Me.btnConfiguracionTAE_LDI.Location = New System.Drawing.Point(524, 160)
        Me.btnConfiguracionTAE_LDI.Name = "btnConfiguracionTAE_LDI"
        Me.btnConfiguracionTAE_LDI.Size = New System.Drawing.Size(162, 36)
        Me.btnConfiguracionTAE_LDI.TabIndex = 37
        Me.btnConfiguracionTAE_LDI.Text = "Configuracion TAE"
        Me.btnConfiguracionTAE_LDI.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnServiciosElectronicosLDI
        '
        Me.btnServiciosElectronicosLDI.AcceptsFocus = False
        Appearance27.BackColor = System.Drawing.Color.White
        Appearance27.BackColor2 = System.Drawing.Color.White
        Appearance27.BorderColor = System.Drawing.Color.Black
        Appearance27.BorderColor2 = System.Drawing.Color.Black
        Appearance27.Image = My.Resources.Resources.sercvicioselectronicos
        Me.btnServiciosElectronicosLDI.Appearance = Appearance27
        Me.btnServiciosElectronicosLDI.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3DOldStyle
        Me.btnServiciosElectronicosLDI.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnServiciosElectronicosLDI.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnServiciosElectronicosLDI.Location = New System.Drawing.Point(524, 230)
        Me.btnServiciosElectronicosLDI.Name = "btnServiciosElectronicosLDI"
        Me.btnServiciosElectronicosLDI.Size = New System.Drawing.Size(162, 36)
        Me.btnServiciosElectronicosLDI.TabIndex = 19
        Me.btnServiciosElectronicosLDI.Text = "Seleccionar Servicios Electrónicos"
        Me.btnServiciosElectronicosLDI.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'grpImpresionVoucher
        '
        Me.grpImpresionVoucher.Controls.Add(Me.rdbImpresora)
        Me.grpImpresionVoucher.Controls.Add(Me.rdbPinPad)
        Me.grpImpresionVoucher.Location = New System.Drawing.Point(526, 55)
        Me.grpImpresionVoucher.Name = "grpImpresionVoucher"
        Me.grpImpresionVoucher.Size = New System.Drawing.Size(160, 77)
        Me.grpImpresionVoucher.TabIndex = 36
        Me.grpImpresionVoucher.TabStop = False
        Me.grpImpresionVoucher.Text = "Impresión de Voucher"
        '
        'rdbImpresora
        '
        Me.rdbImpresora.Location = New System.Drawing.Point(18, 47)
        Me.rdbImpresora.Name = "rdbImpresora"
        Me.rdbImpresora.Size = New System.Drawing.Size(126, 23)
        Me.rdbImpresora.TabIndex = 1
        Me.rdbImpresora.Text = "Impresora Ticket"
        '
        'rdbPinPad
        '
        Me.rdbPinPad.Checked = True
        Me.rdbPinPad.Location = New System.Drawing.Point(18, 21)
        Me.rdbPinPad.Name = "rdbPinPad"
        Me.rdbPinPad.Size = New System.Drawing.Size(104, 23)
        Me.rdbPinPad.TabIndex = 0
        Me.rdbPinPad.TabStop = True
        Me.rdbPinPad.Text = "PinPad"
        '
        'txtNumeroAfiliacionLDI
        '
        Me.txtNumeroAfiliacionLDI.AcceptsReturn = True
        Me.txtNumeroAfiliacionLDI.Location = New System.Drawing.Point(146, 105)
        Me.txtNumeroAfiliacionLDI.MaxLength = 20
        Me.txtNumeroAfiliacionLDI.Name = "txtNumeroAfiliacionLDI"
        Me.txtNumeroAfiliacionLDI.Size = New System.Drawing.Size(227, 25)
        Me.txtNumeroAfiliacionLDI.TabIndex = 2
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(31, 105)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(112, 17)
        Me.Label43.TabIndex = 33
        Me.Label43.Text = "Numero Afiliación"
        '
        'Label42
        '
        Me.Label42.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.DarkRed
        Me.Label42.Location = New System.Drawing.Point(31, 237)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(476, 31)
        Me.Label42.TabIndex = 32
        Me.Label42.Text = "Se podrá recibir pagos a empresas.                                                                                         Nota: Solo puede tener un proveedor para este servicio."
        '
        'chkPagoEmpresasLDI
        '
        Me.chkPagoEmpresasLDI.AutoSize = True
        Me.chkPagoEmpresasLDI.Location = New System.Drawing.Point(15, 216)
        Me.chkPagoEmpresasLDI.Name = "chkPagoEmpresasLDI"
        Me.chkPagoEmpresasLDI.Size = New System.Drawing.Size(251, 21)
        Me.chkPagoEmpresasLDI.TabIndex = 4
        Me.chkPagoEmpresasLDI.Text = "Habilitar pago electrónico a empresas"
        Me.chkPagoEmpresasLDI.UseVisualStyleBackColor = True
        '
        'txtEmpresaLDI
        '
        Me.txtEmpresaLDI.Location = New System.Drawing.Point(75, 11)
        Me.txtEmpresaLDI.MaxLength = 20
        Me.txtEmpresaLDI.Name = "txtEmpresaLDI"
    End Sub

End Class
