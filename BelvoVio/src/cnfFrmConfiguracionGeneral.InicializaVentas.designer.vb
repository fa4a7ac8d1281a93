Partial Class cnfFrmConfiguracionGeneral
    Inherits BelvoVio.cnfFrmBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cnfFrmConfiguracionGeneral))
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'grdServiciosElectronicos
        '
        Me.grdServiciosElectronicos.AllowSort = False
        Me.grdServiciosElectronicos.AlternatingRows = True
        Me.grdServiciosElectronicos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdServiciosElectronicos.CaptionHeight = 22
        Me.grdServiciosElectronicos.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdServiciosElectronicos.DataMember = "serviciosDT"
        Me.grdServiciosElectronicos.DataSource = Me.ConfiguracionGeneralDS
        Me.grdServiciosElectronicos.EmptyRows = True
        Me.grdServiciosElectronicos.ExtendRightColumn = True
        Me.grdServiciosElectronicos.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdServiciosElectronicos.Images.Add(CType(resources.GetObject("grdServiciosElectronicos.Images"), System.Drawing.Image))
        Me.grdServiciosElectronicos.Images.Add(CType(resources.GetObject("grdServiciosElectronicos.Images1"), System.Drawing.Image))
        Me.grdServiciosElectronicos.Images.Add(CType(resources.GetObject("grdServiciosElectronicos.Images2"), System.Drawing.Image))
        Me.grdServiciosElectronicos.Images.Add(CType(resources.GetObject("grdServiciosElectronicos.Images3"), System.Drawing.Image))
        Me.grdServiciosElectronicos.Images.Add(CType(resources.GetObject("grdServiciosElectronicos.Images4"), System.Drawing.Image))
        Me.grdServiciosElectronicos.Images.Add(CType(resources.GetObject("grdServiciosElectronicos.Images5"), System.Drawing.Image))
        Me.grdServiciosElectronicos.Images.Add(CType(resources.GetObject("grdServiciosElectronicos.Images6"), System.Drawing.Image))
        Me.grdServiciosElectronicos.LinesPerRow = 2
        Me.grdServiciosElectronicos.Location = New System.Drawing.Point(1, 28)
        Me.grdServiciosElectronicos.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdServiciosElectronicos.Name = "grdServiciosElectronicos"
        Me.grdServiciosElectronicos.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdServiciosElectronicos.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdServiciosElectronicos.PreviewInfo.ZoomFactor = 75
        Me.grdServiciosElectronicos.PrintInfo.PageSettings = CType(resources.GetObject("grdServiciosElectronicos.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdServiciosElectronicos.RecordSelectors = False
        Me.grdServiciosElectronicos.RecordSelectorWidth = 17
        Me.grdServiciosElectronicos.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdServiciosElectronicos.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdServiciosElectronicos.RowHeight = 24
        Me.grdServiciosElectronicos.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdServiciosElectronicos.Size = New System.Drawing.Size(356, 305)
        Me.grdServiciosElectronicos.TabIndex = 173
        Me.grdServiciosElectronicos.Text = "C1TrueDBGrid1"
        Me.grdServiciosElectronicos.PropBag = resources.GetString("grdServiciosElectronicos.PropBag")
        '
        'ConfiguracionGeneralDS
        '
        Me.ConfiguracionGeneralDS.DataSetName = "ConfiguracionGeneralDS"
        Me.ConfiguracionGeneralDS.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'btnServiciosElectronicosCancelar
        '
        Me.btnServiciosElectronicosCancelar.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.btnServiciosElectronicosCancelar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnServiciosElectronicosCancelar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnServiciosElectronicosCancelar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnServiciosElectronicosCancelar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnServiciosElectronicosCancelar.Image = Global.BelvoVio.My.Resources.Resources._1258767295_button_cancel
        Me.btnServiciosElectronicosCancelar.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnServiciosElectronicosCancelar.Location = New System.Drawing.Point(182, 340)
        Me.btnServiciosElectronicosCancelar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnServiciosElectronicosCancelar.Name = "btnServiciosElectronicosCancelar"
        Me.btnServiciosElectronicosCancelar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.btnServiciosElectronicosCancelar.Size = New System.Drawing.Size(156, 32)
        Me.btnServiciosElectronicosCancelar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnServiciosElectronicosCancelar.StateStyles.FormatStyle.ForeColor = System.Drawing.Color.Black
        Me.btnServiciosElectronicosCancelar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnServiciosElectronicosCancelar.StateStyles.PressedFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.btnServiciosElectronicosCancelar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnServiciosElectronicosCancelar.StateStyles.SelectedFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.btnServiciosElectronicosCancelar.TabIndex = 147
        Me.btnServiciosElectronicosCancelar.Text = "Cancelar <Esc>"
        Me.btnServiciosElectronicosCancelar.UseThemes = False
        '
        'btnServiciosElectronicosAceptar
        '
        Me.btnServiciosElectronicosAceptar.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.btnServiciosElectronicosAceptar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnServiciosElectronicosAceptar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnServiciosElectronicosAceptar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnServiciosElectronicosAceptar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnServiciosElectronicosAceptar.Image = Global.BelvoVio.My.Resources.Resources._1258767232_clean
        Me.btnServiciosElectronicosAceptar.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnServiciosElectronicosAceptar.Location = New System.Drawing.Point(25, 340)
        Me.btnServiciosElectronicosAceptar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnServiciosElectronicosAceptar.Name = "btnServiciosElectronicosAceptar"
        Me.btnServiciosElectronicosAceptar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.btnServiciosElectronicosAceptar.Size = New System.Drawing.Size(156, 32)
        Me.btnServiciosElectronicosAceptar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnServiciosElectronicosAceptar.StateStyles.FormatStyle.ForeColor = System.Drawing.Color.Black
        Me.btnServiciosElectronicosAceptar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnServiciosElectronicosAceptar.StateStyles.PressedFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.btnServiciosElectronicosAceptar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnServiciosElectronicosAceptar.StateStyles.SelectedFormatStyle.ForeColor = System.Drawing.Color.Black
        Me.btnServiciosElectronicosAceptar.TabIndex = 146
        Me.btnServiciosElectronicosAceptar.Text = "OK <F9>"
        Me.btnServiciosElectronicosAceptar.UseThemes = False
        '
        'UltraLabel2
        '
        Appearance26.ForeColor = System.Drawing.Color.White
        Appearance26.ImageBackground = Global.BelvoVio.My.Resources.Resources.PHEBannerEncabezadoGridTinto
        Appearance26.TextHAlignAsString = "Center"
        Appearance26.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance26
        Me.UltraLabel2.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(1, 1)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(356, 27)
        Me.UltraLabel2.TabIndex = 150
        Me.UltraLabel2.Text = "Catálogo de Servicios Electrónicos"
        '
        'pnlVentas
        '
        Me.pnlVentas.Controls.Add(Me.TabControl1)
        Me.pnlVentas.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlVentas.Location = New System.Drawing.Point(151, 44)
        Me.pnlVentas.Name = "pnlVentas"
        Me.pnlVentas.Size = New System.Drawing.Size(720, 519)
        Me.pnlVentas.TabIndex = 160
        Me.pnlVentas.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage17)
        Me.TabControl1.Controls.Add(Me.TabPage21)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage16)
        Me.TabControl1.Controls.Add(Me.TabPage15)
        Me.TabControl1.Controls.Add(Me.TabPage18)
        Me.TabControl1.Controls.Add(Me.TabPage19)
        Me.TabControl1.Controls.Add(Me.TabPage20)
        Me.TabControl1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.ItemSize = New System.Drawing.Size(70, 25)
        Me.TabControl1.Location = New System.Drawing.Point(6, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(710, 510)
        Me.TabControl1.TabIndex = 15
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtUtilidadMinima)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.Label131)
        Me.TabPage1.Controls.Add(Me.chkImprimirIVA)
        Me.TabPage1.Controls.Add(Me.cboRedondeos)
        Me.TabPage1.Controls.Add(Me.Label203)
        Me.TabPage1.Controls.Add(Me.chkCambiarVendedor)
        Me.TabPage1.Controls.Add(Me.grpTipoPrecio)
        Me.TabPage1.Controls.Add(Me.Label122)
        Me.TabPage1.Controls.Add(Me.chkApartarInventario)
        Me.TabPage1.Controls.Add(Me.Label120)
        Me.TabPage1.Controls.Add(Me.txtTiempoVigenciaCotizacion)
        Me.TabPage1.Controls.Add(Me.Label121)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.chkRestringirMargen)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Location = New System.Drawing.Point(4, 29)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(702, 477)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "General"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'txtUtilidadMinima
        '
        Me.txtUtilidadMinima.AcceptsEscape = False
        Me.txtUtilidadMinima.CustomFormat = "#0.00"
        Me.txtUtilidadMinima.DataType = GetType(Double)
        Me.txtUtilidadMinima.EmptyAsNull = True
        Me.txtUtilidadMinima.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUtilidadMinima.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtUtilidadMinima.Location = New System.Drawing.Point(104, 54)
        Me.txtUtilidadMinima.Name = "txtUtilidadMinima"
        Me.txtUtilidadMinima.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None
        Me.txtUtilidadMinima.Size = New System.Drawing.Size(124, 25)
        Me.txtUtilidadMinima.TabIndex = 1
        Me.txtUtilidadMinima.Tag = Nothing
        Me.txtUtilidadMinima.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(5, 57)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 17)
        Me.Label6.TabIndex = 32
        Me.Label6.Text = "Utilidad Mínima"
        '
        'Label131
        '
        Me.Label131.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.ForeColor = System.Drawing.Color.DarkRed
        Me.Label131.Location = New System.Drawing.Point(25, 125)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(295, 18)
        Me.Label131.TabIndex = 27
        Me.Label131.Text = "Mostrar el total de IVA en el ticket de venta."
        '
        'chkImprimirIVA
        '
        Me.chkImprimirIVA.AutoSize = True
        Me.chkImprimirIVA.Location = New System.Drawing.Point(8, 104)
        Me.chkImprimirIVA.Name = "chkImprimirIVA"
        Me.chkImprimirIVA.Size = New System.Drawing.Size(153, 21)
        Me.chkImprimirIVA.TabIndex = 2
        Me.chkImprimirIVA.Text = "Imprimir IVA en Ticket"
        Me.chkImprimirIVA.UseVisualStyleBackColor = True
        '
        'cboRedondeos
        '
        Me.cboRedondeos.FormattingEnabled = True
        Me.cboRedondeos.Items.AddRange(New Object() {"0.00", "0.10", "0.20", "0.50", "1.00"})
        Me.cboRedondeos.Location = New System.Drawing.Point(83, 187)
        Me.cboRedondeos.Name = "cboRedondeos"
        Me.cboRedondeos.Size = New System.Drawing.Size(115, 25)
        Me.cboRedondeos.TabIndex = 4
        '
        'Label203
        '
        Me.Label203.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label203.ForeColor = System.Drawing.Color.DarkRed
        Me.Label203.Location = New System.Drawing.Point(24, 165)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(470, 18)
        Me.Label203.TabIndex = 25
        Me.Label203.Text = "Habilite esta opción para solicitar la contraseña del vendedor al asignarle una v" & _
            "enta."
        '
        'chkCambiarVendedor
        '
        Me.chkCambiarVendedor.AutoSize = True
        Me.chkCambiarVendedor.Location = New System.Drawing.Point(8, 145)
        Me.chkCambiarVendedor.Name = "chkCambiarVendedor"
        Me.chkCambiarVendedor.Size = New System.Drawing.Size(237, 21)
        Me.chkCambiarVendedor.TabIndex = 3
        Me.chkCambiarVendedor.Text = "Contraseña en cambio de vendedor"
        Me.chkCambiarVendedor.UseVisualStyleBackColor = True
        '
        'grpTipoPrecio
        '
        Me.grpTipoPrecio.Controls.Add(Me.rdbPrecioPublico)
        Me.grpTipoPrecio.Controls.Add(Me.rdbPrecioDos)
        Me.grpTipoPrecio.Controls.Add(Me.rdbPrecioUno)
        Me.grpTipoPrecio.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpTipoPrecio.Location = New System.Drawing.Point(8, 349)
        Me.grpTipoPrecio.Name = "grpTipoPrecio"
        Me.grpTipoPrecio.Size = New System.Drawing.Size(313, 54)
        Me.grpTipoPrecio.TabIndex = 7
        Me.grpTipoPrecio.TabStop = False
        Me.grpTipoPrecio.Text = "Tipo Precio para Público General"
        '
        'rdbPrecioPublico
        '
        Me.rdbPrecioPublico.AutoSize = True
        Me.rdbPrecioPublico.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbPrecioPublico.Location = New System.Drawing.Point(13, 24)
        Me.rdbPrecioPublico.Name = "rdbPrecioPublico"
        Me.rdbPrecioPublico.Size = New System.Drawing.Size(77, 22)
        Me.rdbPrecioPublico.TabIndex = 0
        Me.rdbPrecioPublico.Text = "P. Público"
        '
        'rdbPrecioDos
        '
        Me.rdbPrecioDos.AutoSize = True
        Me.rdbPrecioDos.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbPrecioDos.Location = New System.Drawing.Point(219, 22)
        Me.rdbPrecioDos.Name = "rdbPrecioDos"
        Me.rdbPrecioDos.Size = New System.Drawing.Size(82, 22)
        Me.rdbPrecioDos.TabIndex = 2
        Me.rdbPrecioDos.Text = "P. Especial"
        '
        'rdbPrecioUno
        '
        Me.rdbPrecioUno.AutoSize = True
        Me.rdbPrecioUno.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbPrecioUno.Location = New System.Drawing.Point(119, 22)
        Me.rdbPrecioUno.Name = "rdbPrecioUno"
        Me.rdbPrecioUno.Size = New System.Drawing.Size(67, 22)
        Me.rdbPrecioUno.TabIndex = 1
        Me.rdbPrecioUno.Text = "P. Venta"
        '
        'Label122
        '
        Me.Label122.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.ForeColor = System.Drawing.Color.DarkRed
        Me.Label122.Location = New System.Drawing.Point(23, 327)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(597, 22)
        Me.Label122.TabIndex = 23
        Me.Label122.Text = "Apartará los productos contenidos en una cotización, hasta que ésta sea pagada o " & _
            "cancelada."
        '
        'chkApartarInventario
        '
        Me.chkApartarInventario.AutoSize = True
        Me.chkApartarInventario.Location = New System.Drawing.Point(9, 305)
        Me.chkApartarInventario.Name = "chkApartarInventario"
        Me.chkApartarInventario.Size = New System.Drawing.Size(225, 21)
        Me.chkApartarInventario.TabIndex = 6
        Me.chkApartarInventario.Text = "Apartar inventario en cotizaciones"
        Me.chkApartarInventario.UseVisualStyleBackColor = True
        '
        'Label120
        '
        Me.Label120.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.ForeColor = System.Drawing.Color.DarkRed
        Me.Label120.Location = New System.Drawing.Point(24, 259)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(596, 41)
        Me.Label120.TabIndex = 21
        Me.Label120.Text = resources.GetString("Label120.Text")
        '
        'txtTiempoVigenciaCotizacion
        '
        Me.txtTiempoVigenciaCotizacion.AcceptsEscape = False
        Me.txtTiempoVigenciaCotizacion.CustomFormat = "##0"
        Me.txtTiempoVigenciaCotizacion.DataType = GetType(Integer)
        Me.txtTiempoVigenciaCotizacion.EmptyAsNull = True
        Me.txtTiempoVigenciaCotizacion.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtTiempoVigenciaCotizacion.Location = New System.Drawing.Point(161, 234)
        Me.txtTiempoVigenciaCotizacion.Name = "txtTiempoVigenciaCotizacion"
        Me.txtTiempoVigenciaCotizacion.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None
        Me.txtTiempoVigenciaCotizacion.Size = New System.Drawing.Size(80, 25)
        Me.txtTiempoVigenciaCotizacion.TabIndex = 4
        Me.txtTiempoVigenciaCotizacion.Tag = Nothing
        Me.txtTiempoVigenciaCotizacion.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(5, 238)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(267, 17)
        Me.Label121.TabIndex = 5
        Me.Label121.Text = "Vigencia de cotizaciones                        Hrs"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.DarkRed
        Me.Label12.Location = New System.Drawing.Point(24, 213)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(596, 21)
        Me.Label12.TabIndex = 16
        Me.Label12.Text = "Permitirá redondear el importe de la venta al valor que elija, si no desea redonde" & _
            "ar seleccione la opción 0.00"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DarkRed
        Me.Label10.Location = New System.Drawing.Point(24, 33)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(596, 17)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "Al habilitar esta opción, si el producto no cumple con el porcentaje de utilidad " & _
            "mínimo, no se permitirá su venta."
        '
        'chkRestringirMargen
        '
        Me.chkRestringirMargen.AutoSize = True
        Me.chkRestringirMargen.Location = New System.Drawing.Point(8, 9)
        Me.chkRestringirMargen.Name = "chkRestringirMargen"
        Me.chkRestringirMargen.Size = New System.Drawing.Size(200, 21)
        Me.chkRestringirMargen.TabIndex = 0
        Me.chkRestringirMargen.Text = "Restringir el margen de venta"
        Me.chkRestringirMargen.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 192)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(75, 17)
        Me.Label14.TabIndex = 11
        Me.Label14.Text = "Redondeos"
        '
        'TabPage17
        '
        Me.TabPage17.Controls.Add(Me.gbRVMeses)
        Me.TabPage17.Controls.Add(Me.Label244)
        Me.TabPage17.Controls.Add(Me.Label243)
        Me.TabPage17.Controls.Add(Me.Label242)
        Me.TabPage17.Controls.Add(Me.txtRVAño)
        Me.TabPage17.Controls.Add(Me.Label241)
        Me.TabPage17.Location = New System.Drawing.Point(4, 29)
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage17.Size = New System.Drawing.Size(702, 477)
        Me.TabPage17.TabIndex = 7
        Me.TabPage17.Text = "Ritmo de Ventas"
        Me.TabPage17.UseVisualStyleBackColor = True
        '
        'gbRVMeses
        '
        Me.gbRVMeses.Controls.Add(Me.txtRVEnero)
        Me.gbRVMeses.Controls.Add(Me.Label229)
        Me.gbRVMeses.Controls.Add(Me.txtRVFebrero)
        Me.gbRVMeses.Controls.Add(Me.Label230)
        Me.gbRVMeses.Controls.Add(Me.txtRVMayo)
        Me.gbRVMeses.Controls.Add(Me.Label231)
        Me.gbRVMeses.Controls.Add(Me.txtRVAgosto)
        Me.gbRVMeses.Controls.Add(Me.Label236)
        Me.gbRVMeses.Controls.Add(Me.txtRVDiciembre)
        Me.gbRVMeses.Controls.Add(Me.txtRVAbril)
        Me.gbRVMeses.Controls.Add(Me.Label240)
        Me.gbRVMeses.Controls.Add(Me.Label232)
        Me.gbRVMeses.Controls.Add(Me.Label233)
        Me.gbRVMeses.Controls.Add(Me.txtRVNoviembre)
        Me.gbRVMeses.Controls.Add(Me.Label234)
        Me.gbRVMeses.Controls.Add(Me.Label239)
        Me.gbRVMeses.Controls.Add(Me.txtRVJunio)
        Me.gbRVMeses.Controls.Add(Me.Label237)
        Me.gbRVMeses.Controls.Add(Me.txtRVOctubre)
        Me.gbRVMeses.Controls.Add(Me.txtRVSeptiembre)
        Me.gbRVMeses.Controls.Add(Me.txtRVJulio)
        Me.gbRVMeses.Controls.Add(Me.Label235)
        Me.gbRVMeses.Controls.Add(Me.Label238)
        Me.gbRVMeses.Controls.Add(Me.txtRVMarzo)
        Me.gbRVMeses.Location = New System.Drawing.Point(33, 154)
        Me.gbRVMeses.Name = "gbRVMeses"
        Me.gbRVMeses.Size = New System.Drawing.Size(534, 254)
        Me.gbRVMeses.TabIndex = 192
        Me.gbRVMeses.TabStop = False
        '
        'txtRVEnero
        '
        Me.txtRVEnero.AcceptsEscape = False
        Me.txtRVEnero.CustomFormat = "###,###,##0.#0"
        Me.txtRVEnero.DataType = GetType(Decimal)
        Me.txtRVEnero.EmptyAsNull = True
        Me.txtRVEnero.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtRVEnero.Location = New System.Drawing.Point(104, 20)
        Me.txtRVEnero.MaxLength = 12
        Me.txtRVEnero.Name = "txtRVEnero"
        Me.txtRVEnero.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None
        Me.txtRVEnero.Size = New System.Drawing.Size(120, 25)
        Me.txtRVEnero.TabIndex = 20
        Me.txtRVEnero.Tag = Nothing
        Me.txtRVEnero.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label229
        '
        Me.Label229.AutoSize = True
        Me.Label229.Location = New System.Drawing.Point(25, 22)
        Me.Label229.Name = "Label229"
        Me.Label229.Size = New System.Drawing.Size(42, 17)
        Me.Label229.TabIndex = 21
        Me.Label229.Text = "Enero"
        '
        'txtRVFebrero
        '
        Me.txtRVFebrero.AcceptsEscape = False
        Me.txtRVFebrero.CustomFormat = "###,###,##0.#0"
        Me.txtRVFebrero.DataType = GetType(Decimal)
        Me.txtRVFebrero.EmptyAsNull = True
        Me.txtRVFebrero.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtRVFebrero.Location = New System.Drawing.Point(104, 56)
        Me.txtRVFebrero.MaxLength = 12
        Me.txtRVFebrero.Name = "txtRVFebrero"
        Me.txtRVFebrero.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None
        Me.txtRVFebrero.Size = New System.Drawing.Size(120, 25)
        Me.txtRVFebrero.TabIndex = 22
        Me.txtRVFebrero.Tag = Nothing
        Me.txtRVFebrero.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label230
        '
        Me.Label230.AutoSize = True
        Me.Label230.Location = New System.Drawing.Point(25, 58)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(54, 17)
        Me.Label230.TabIndex = 23
        Me.Label230.Text = "Febrero"
        '
        'txtRVMayo
        '
        Me.txtRVMayo.AcceptsEscape = False
        Me.txtRVMayo.CustomFormat = "###,###,##0.#0"
        Me.txtRVMayo.DataType = GetType(Decimal)
        Me.txtRVMayo.EmptyAsNull = True
        Me.txtRVMayo.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtRVMayo.Location = New System.Drawing.Point(104, 164)
        Me.txtRVMayo.MaxLength = 12
        Me.txtRVMayo.Name = "txtRVMayo"
        Me.txtRVMayo.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None
        Me.txtRVMayo.Size = New System.Drawing.Size(120, 25)
        Me.txtRVMayo.TabIndex = 28
        Me.txtRVMayo.Tag = Nothing
        Me.txtRVMayo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label231
        '
        Me.Label231.AutoSize = True
        Me.Label231.Location = New System.Drawing.Point(25, 95)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(46, 17)
        Me.Label231.TabIndex = 25
        Me.Label231.Text = "Marzo"
        '
        'txtRVAgosto
        '
        Me.txtRVAgosto.AcceptsEscape = False
        Me.txtRVAgosto.CustomFormat = "###,###,##0.#0"
        Me.txtRVAgosto.DataType = GetType(Decimal)
        Me.txtRVAgosto.EmptyAsNull = True
        Me.txtRVAgosto.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtRVAgosto.Location = New System.Drawing.Point(368, 57)
        Me.txtRVAgosto.MaxLength = 12
        Me.txtRVAgosto.Name = "txtRVAgosto"
        Me.txtRVAgosto.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None
        Me.txtRVAgosto.Size = New System.Drawing.Size(120, 25)
        Me.txtRVAgosto.TabIndex = 34
        Me.txtRVAgosto.Tag = Nothing
        Me.txtRVAgosto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label236
        '
        Me.Label236.AutoSize = True
        Me.Label236.Location = New System.Drawing.Point(283, 57)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(50, 17)
        Me.Label236.TabIndex = 35
        Me.Label236.Text = "Agosto"
        '
        'txtRVDiciembre
        '
        Me.txtRVDiciembre.AcceptsEscape = False
        Me.txtRVDiciembre.CustomFormat = "###,###,##0.#0"
        Me.txtRVDiciembre.DataType = GetType(Decimal)
        Me.txtRVDiciembre.EmptyAsNull = True
        Me.txtRVDiciembre.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtRVDiciembre.Location = New System.Drawing.Point(368, 200)
        Me.txtRVDiciembre.MaxLength = 12
        Me.txtRVDiciembre.Name = "txtRVDiciembre"
        Me.txtRVDiciembre.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None
        Me.txtRVDiciembre.Size = New System.Drawing.Size(120, 25)
        Me.txtRVDiciembre.TabIndex = 42
        Me.txtRVDiciembre.Tag = Nothing
        Me.txtRVDiciembre.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRVAbril
        '
        Me.txtRVAbril.AcceptsEscape = False
        Me.txtRVAbril.CustomFormat = "###,###,##0.#0"
        Me.txtRVAbril.DataType = GetType(Decimal)
        Me.txtRVAbril.EmptyAsNull = True
        Me.txtRVAbril.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtRVAbril.Location = New System.Drawing.Point(104, 128)
        Me.txtRVAbril.MaxLength = 12
        Me.txtRVAbril.Name = "txtRVAbril"
        Me.txtRVAbril.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None
        Me.txtRVAbril.Size = New System.Drawing.Size(120, 25)
        Me.txtRVAbril.TabIndex = 26
        Me.txtRVAbril.Tag = Nothing
        Me.txtRVAbril.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label240
        '
        Me.Label240.AutoSize = True
        Me.Label240.Location = New System.Drawing.Point(283, 205)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(67, 17)
        Me.Label240.TabIndex = 43
        Me.Label240.Text = "Diciembre"
        '
        'Label232
        '
        Me.Label232.AutoSize = True
        Me.Label232.Location = New System.Drawing.Point(25, 131)
        Me.Label232.Name = "Label232"
        Me.Label232.Size = New System.Drawing.Size(35, 17)
        Me.Label232.TabIndex = 27
        Me.Label232.Text = "Abril"
        '
        'Label233
        '
        Me.Label233.AutoSize = True
        Me.Label233.Location = New System.Drawing.Point(25, 165)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(41, 17)
        Me.Label233.TabIndex = 29
        Me.Label233.Text = "Mayo"
        '
        'txtRVNoviembre
        '
        Me.txtRVNoviembre.AcceptsEscape = False
        Me.txtRVNoviembre.CustomFormat = "###,###,##0.#0"
        Me.txtRVNoviembre.DataType = GetType(Decimal)
        Me.txtRVNoviembre.EmptyAsNull = True
        Me.txtRVNoviembre.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtRVNoviembre.Location = New System.Drawing.Point(368, 164)
        Me.txtRVNoviembre.MaxLength = 12
        Me.txtRVNoviembre.Name = "txtRVNoviembre"
        Me.txtRVNoviembre.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None
        Me.txtRVNoviembre.Size = New System.Drawing.Size(120, 25)
        Me.txtRVNoviembre.TabIndex = 40
        Me.txtRVNoviembre.Tag = Nothing
        Me.txtRVNoviembre.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label234
        '
        Me.Label234.AutoSize = True
        Me.Label234.Location = New System.Drawing.Point(25, 205)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(38, 17)
        Me.Label234.TabIndex = 31
        Me.Label234.Text = "Junio"
        '
        'Label239
        '
        Me.Label239.AutoSize = True
        Me.Label239.Location = New System.Drawing.Point(283, 165)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(73, 17)
        Me.Label239.TabIndex = 41
        Me.Label239.Text = "Noviembre"
        '
        'txtRVJunio
        '
        Me.txtRVJunio.AcceptsEscape = False
        Me.txtRVJunio.CustomFormat = "###,###,##0.#0"
        Me.txtRVJunio.DataType = GetType(Decimal)
        Me.txtRVJunio.EmptyAsNull = True
        Me.txtRVJunio.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtRVJunio.Location = New System.Drawing.Point(104, 200)
        Me.txtRVJunio.MaxLength = 12
        Me.txtRVJunio.Name = "txtRVJunio"
        Me.txtRVJunio.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None
        Me.txtRVJunio.Size = New System.Drawing.Size(120, 25)
        Me.txtRVJunio.TabIndex = 30
        Me.txtRVJunio.Tag = Nothing
        Me.txtRVJunio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label237
        '
        Me.Label237.AutoSize = True
        Me.Label237.Location = New System.Drawing.Point(283, 95)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(75, 17)
        Me.Label237.TabIndex = 37
        Me.Label237.Text = "Septiembre"
        '
        'txtRVOctubre
        '
        Me.txtRVOctubre.AcceptsEscape = False
        Me.txtRVOctubre.CustomFormat = "###,###,##0.#0"
        Me.txtRVOctubre.DataType = GetType(Decimal)
        Me.txtRVOctubre.EmptyAsNull = True
        Me.txtRVOctubre.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtRVOctubre.Location = New System.Drawing.Point(368, 128)
        Me.txtRVOctubre.MaxLength = 12
        Me.txtRVOctubre.Name = "txtRVOctubre"
        Me.txtRVOctubre.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None
        Me.txtRVOctubre.Size = New System.Drawing.Size(120, 25)
        Me.txtRVOctubre.TabIndex = 38
        Me.txtRVOctubre.Tag = Nothing
        Me.txtRVOctubre.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRVSeptiembre
        '
        Me.txtRVSeptiembre.AcceptsEscape = False
        Me.txtRVSeptiembre.CustomFormat = "###,###,##0.#0"
        Me.txtRVSeptiembre.DataType = GetType(Decimal)
        Me.txtRVSeptiembre.EmptyAsNull = True
        Me.txtRVSeptiembre.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtRVSeptiembre.Location = New System.Drawing.Point(368, 92)
        Me.txtRVSeptiembre.MaxLength = 12
        Me.txtRVSeptiembre.Name = "txtRVSeptiembre"
        Me.txtRVSeptiembre.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None
        Me.txtRVSeptiembre.Size = New System.Drawing.Size(120, 25)
        Me.txtRVSeptiembre.TabIndex = 36
        Me.txtRVSeptiembre.Tag = Nothing
        Me.txtRVSeptiembre.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRVJulio
        '
        Me.txtRVJulio.AcceptsEscape = False
        Me.txtRVJulio.CustomFormat = "###,###,##0.#0"
        Me.txtRVJulio.DataType = GetType(Decimal)
        Me.txtRVJulio.EmptyAsNull = True
        Me.txtRVJulio.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtRVJulio.Location = New System.Drawing.Point(368, 21)
        Me.txtRVJulio.MaxLength = 12
        Me.txtRVJulio.Name = "txtRVJulio"
        Me.txtRVJulio.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None
        Me.txtRVJulio.Size = New System.Drawing.Size(120, 25)
        Me.txtRVJulio.TabIndex = 32
        Me.txtRVJulio.Tag = Nothing
        Me.txtRVJulio.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label235
        '
        Me.Label235.AutoSize = True
        Me.Label235.Location = New System.Drawing.Point(283, 22)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(34, 17)
        Me.Label235.TabIndex = 33
        Me.Label235.Text = "Julio"
        '
        'Label238
        '
        Me.Label238.AutoSize = True
        Me.Label238.Location = New System.Drawing.Point(283, 132)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(55, 17)
        Me.Label238.TabIndex = 39
        Me.Label238.Text = "Octubre"
        '
        'txtRVMarzo
        '
        Me.txtRVMarzo.AcceptsEscape = False
        Me.txtRVMarzo.CustomFormat = "###,###,##0.#0"
        Me.txtRVMarzo.DataType = GetType(Decimal)
        Me.txtRVMarzo.EmptyAsNull = True
        Me.txtRVMarzo.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtRVMarzo.Location = New System.Drawing.Point(104, 92)
        Me.txtRVMarzo.MaxLength = 12
        Me.txtRVMarzo.Name = "txtRVMarzo"
        Me.txtRVMarzo.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None
        Me.txtRVMarzo.Size = New System.Drawing.Size(120, 25)
        Me.txtRVMarzo.TabIndex = 24
        Me.txtRVMarzo.Tag = Nothing
        Me.txtRVMarzo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label244
        '
        Me.Label244.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label244.ForeColor = System.Drawing.Color.DarkRed
        Me.Label244.Location = New System.Drawing.Point(28, 131)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(298, 23)
        Me.Label244.TabIndex = 191
        Me.Label244.Text = "Para cada mes, proporcione el monto pronosticado." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label243
        '
        Me.Label243.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label243.ForeColor = System.Drawing.Color.DarkRed
        Me.Label243.Location = New System.Drawing.Point(28, 96)
        Me.Label243.Name = "Label243"
        Me.Label243.Size = New System.Drawing.Size(172, 23)
        Me.Label243.TabIndex = 190
        Me.Label243.Text = "Proporcione el año a 4 dígitos." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label242
        '
        Me.Label242.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label242.ForeColor = System.Drawing.Color.DarkRed
        Me.Label242.Location = New System.Drawing.Point(20, 26)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(547, 23)
        Me.Label242.TabIndex = 189
        Me.Label242.Text = "Configure un pronóstico de las ventas mensuales en un año determinado." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'txtRVAño
        '
        Me.txtRVAño.AcceptsEscape = False
        Me.txtRVAño.CustomFormat = FORMATCantProductosUnidad
        Me.txtRVAño.DataType = GetType(Integer)
        Me.txtRVAño.EmptyAsNull = True
        Me.txtRVAño.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtRVAño.Location = New System.Drawing.Point(67, 64)
        Me.txtRVAño.MaxLength = 4
        Me.txtRVAño.Name = "txtRVAño"
        Me.txtRVAño.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None
        Me.txtRVAño.Size = New System.Drawing.Size(52, 25)
        Me.txtRVAño.TabIndex = 44
        Me.txtRVAño.Tag = Nothing
        Me.txtRVAño.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label241
        '
        Me.Label241.AutoSize = True
        Me.Label241.Location = New System.Drawing.Point(30, 66)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(31, 17)
        Me.Label241.TabIndex = 45
        Me.Label241.Text = "Año"
        '
        'TabPage21
        '
        Me.TabPage21.Controls.Add(Me.txtGasto)
        Me.TabPage21.Controls.Add(Me.pnlConfiguracionGastos)
        Me.TabPage21.Controls.Add(Me.pnlCatalagoGastos)
        Me.TabPage21.Controls.Add(Me.gbControlGastos)
        Me.TabPage21.Controls.Add(Me.Label282)
        Me.TabPage21.Location = New System.Drawing.Point(4, 29)
        Me.TabPage21.Name = "TabPage21"
        Me.TabPage21.Size = New System.Drawing.Size(702, 477)
        Me.TabPage21.TabIndex = 11
        Me.TabPage21.Text = "Configuración de Gastos"
        Me.TabPage21.UseVisualStyleBackColor = True
        '
        'txtGasto
        '
        Me.txtGasto.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtGasto.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGasto.Location = New System.Drawing.Point(234, 435)
        Me.txtGasto.Name = "txtGasto"
        Me.txtGasto.Size = New System.Drawing.Size(214, 25)
        Me.txtGasto.TabIndex = 182
        Me.txtGasto.Tag = Nothing
        Me.txtGasto.Visible = False
        '
        'pnlConfiguracionGastos
        '
        Me.pnlConfiguracionGastos.BackColor = System.Drawing.Color.White
        Me.pnlConfiguracionGastos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlConfiguracionGastos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlConfiguracionGastos.Controls.Add(Me.grdConfiguracionGastos)
        Me.pnlConfiguracionGastos.Controls.Add(Me.btnConfiguracionGastosBuscar)
        Me.pnlConfiguracionGastos.Controls.Add(Me.Label287)
        Me.pnlConfiguracionGastos.Controls.Add(Me.Label286)
        Me.pnlConfiguracionGastos.Controls.Add(Me.Label285)
        Me.pnlConfiguracionGastos.Controls.Add(Me.cboConfiguracionGastos)
        Me.pnlConfiguracionGastos.Controls.Add(Me.txtAnoConfiguracionGastos)
        Me.pnlConfiguracionGastos.Controls.Add(Me.Label284)
        Me.pnlConfiguracionGastos.Controls.Add(Me.UltraLabel7)
        Me.pnlConfiguracionGastos.Controls.Add(Me.btnConfiguracionGastosCancelar)
        Me.pnlConfiguracionGastos.Controls.Add(Me.btnConfiguracionGastosAceptar)
        Me.pnlConfiguracionGastos.Location = New System.Drawing.Point(77, 11)
        Me.pnlConfiguracionGastos.Name = "pnlConfiguracionGastos"
        Me.pnlConfiguracionGastos.Size = New System.Drawing.Size(556, 383)
        Me.pnlConfiguracionGastos.TabIndex = 194
        Me.pnlConfiguracionGastos.Visible = False
        '
        'grdConfiguracionGastos
        '
        Me.grdConfiguracionGastos.AllowColMove = False
        Me.grdConfiguracionGastos.AllowColSelect = False
        Me.grdConfiguracionGastos.AllowFilter = False
        Me.grdConfiguracionGastos.AllowRowSelect = False
        Me.grdConfiguracionGastos.AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.None
        Me.grdConfiguracionGastos.AllowSort = False
        Me.grdConfiguracionGastos.AlternatingRows = True
        Me.grdConfiguracionGastos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdConfiguracionGastos.CaptionHeight = 22
        Me.grdConfiguracionGastos.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdConfiguracionGastos.DataMember = "configuracionGastosDT"
        Me.grdConfiguracionGastos.DataSource = Me.ConfiguracionGeneralDS
        Me.grdConfiguracionGastos.EmptyRows = True
        Me.grdConfiguracionGastos.ExtendRightColumn = True
        Me.grdConfiguracionGastos.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdConfiguracionGastos.Images.Add(CType(resources.GetObject("grdConfiguracionGastos.Images"), System.Drawing.Image))
        Me.grdConfiguracionGastos.Images.Add(CType(resources.GetObject("grdConfiguracionGastos.Images1"), System.Drawing.Image))
        Me.grdConfiguracionGastos.Images.Add(CType(resources.GetObject("grdConfiguracionGastos.Images2"), System.Drawing.Image))
        Me.grdConfiguracionGastos.Images.Add(CType(resources.GetObject("grdConfiguracionGastos.Images3"), System.Drawing.Image))
        Me.grdConfiguracionGastos.Images.Add(CType(resources.GetObject("grdConfiguracionGastos.Images4"), System.Drawing.Image))
        Me.grdConfiguracionGastos.Images.Add(CType(resources.GetObject("grdConfiguracionGastos.Images5"), System.Drawing.Image))
        Me.grdConfiguracionGastos.Images.Add(CType(resources.GetObject("grdConfiguracionGastos.Images6"), System.Drawing.Image))
        Me.grdConfiguracionGastos.LinesPerRow = 2
        Me.grdConfiguracionGastos.Location = New System.Drawing.Point(26, 154)
        Me.grdConfiguracionGastos.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdConfiguracionGastos.MultiSelect = C1.Win.C1TrueDBGrid.MultiSelectEnum.Simple
        Me.grdConfiguracionGastos.Name = "grdConfiguracionGastos"
        Me.grdConfiguracionGastos.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdConfiguracionGastos.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdConfiguracionGastos.PreviewInfo.ZoomFactor = 75
        Me.grdConfiguracionGastos.PrintInfo.PageSettings = CType(resources.GetObject("grdConfiguracionGastos.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdConfiguracionGastos.RecordSelectors = False
        Me.grdConfiguracionGastos.RecordSelectorWidth = 17
        Me.grdConfiguracionGastos.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdConfiguracionGastos.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdConfiguracionGastos.RowHeight = 24
        Me.grdConfiguracionGastos.RowSubDividerColor = System.Drawing.Color.DarkGray
    End Sub
End Class
