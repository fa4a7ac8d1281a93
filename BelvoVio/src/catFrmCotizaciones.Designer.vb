<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class catFrmCotizaciones
    Inherits BelvoVio.cnfFrmBase

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(catFrmCotizaciones))
        Me.pnlListadoCotizaciones = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtFiltro = New C1.Win.C1Input.C1TextBox()
        Me.rb3Meses = New Janus.Windows.EditControls.UIRadioButton()
        Me.rbMes = New Janus.Windows.EditControls.UIRadioButton()
        Me.rbSemana = New Janus.Windows.EditControls.UIRadioButton()
        Me.grdDetalleCotizacion = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.CotizacionesDS = New ModuloVentas.CotizacionesDS()
        Me.grdListadoCotizaciones = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.dvListado = New System.Data.DataView()
        Me.lblClienteFolio = New System.Windows.Forms.Label()
        Me.chkSinCobrar = New System.Windows.Forms.CheckBox()
        Me.chkCobradas = New System.Windows.Forms.CheckBox()
        Me.btnSupr = New System.Windows.Forms.Button()
        Me.btnVenta = New System.Windows.Forms.Button()
        Me.btnBuscar = New System.Windows.Forms.Button()
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlListadoCotizaciones.SuspendLayout()
        CType(Me.txtFiltro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdDetalleCotizacion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CotizacionesDS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdListadoCotizaciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvListado, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdConsultaRapida
        '
        '
        'lblEncabezadoForma
        '
        Me.lblEncabezadoForma.Text = "cnfFrmBase"
        '
        'btnCerrar
        '
        Me.btnCerrar.Location = New System.Drawing.Point(842, 0)
        '
        'pnlListadoCotizaciones
        '
        Me.pnlListadoCotizaciones.Controls.Add(Me.Label3)
        Me.pnlListadoCotizaciones.Controls.Add(Me.txtFiltro)
        Me.pnlListadoCotizaciones.Controls.Add(Me.rb3Meses)
        Me.pnlListadoCotizaciones.Controls.Add(Me.rbMes)
        Me.pnlListadoCotizaciones.Controls.Add(Me.rbSemana)
        Me.pnlListadoCotizaciones.Controls.Add(Me.grdDetalleCotizacion)
        Me.pnlListadoCotizaciones.Controls.Add(Me.grdListadoCotizaciones)
        Me.pnlListadoCotizaciones.Controls.Add(Me.lblClienteFolio)
        Me.pnlListadoCotizaciones.Location = New System.Drawing.Point(0, 35)
        Me.pnlListadoCotizaciones.Name = "pnlListadoCotizaciones"
        Me.pnlListadoCotizaciones.Size = New System.Drawing.Size(875, 450)
        Me.pnlListadoCotizaciones.TabIndex = 149
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkRed
        Me.Label3.Location = New System.Drawing.Point(656, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(212, 13)
        Me.Label3.TabIndex = 164
        Me.Label3.Text = "< F5 > Para cambiar el filtro del periodo"
        '
        'txtFiltro
        '
        Me.txtFiltro.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFiltro.Location = New System.Drawing.Point(123, 50)
        Me.txtFiltro.Name = "txtFiltro"
        Me.txtFiltro.Size = New System.Drawing.Size(749, 25)
        Me.txtFiltro.TabIndex = 0
        Me.txtFiltro.Tag = Nothing
        '
        'rb3Meses
        '
        Me.rb3Meses.AutoSize = True
        Me.rb3Meses.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb3Meses.Location = New System.Drawing.Point(590, 10)
        Me.rb3Meses.Name = "rb3Meses"
        Me.rb3Meses.Size = New System.Drawing.Size(156, 22)
        Me.rb3Meses.TabIndex = 162
        Me.rb3Meses.Text = "De los últimos 3 meses"
        '
        'rbMes
        '
        Me.rbMes.AutoSize = True
        Me.rbMes.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbMes.Location = New System.Drawing.Point(363, 10)
        Me.rbMes.Name = "rbMes"
        Me.rbMes.Size = New System.Drawing.Size(68, 22)
        Me.rbMes.TabIndex = 161
        Me.rbMes.Text = "Del mes"
        '
        'rbSemana
        '
        Me.rbSemana.AutoSize = True
        Me.rbSemana.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSemana.Location = New System.Drawing.Point(29, 10)
        Me.rbSemana.Name = "rbSemana"
        Me.rbSemana.Size = New System.Drawing.Size(100, 22)
        Me.rbSemana.TabIndex = 160
        Me.rbSemana.Text = "De la semana"
        '
        'grdDetalleCotizacion
        '
        Me.grdDetalleCotizacion.AllowAddNew = True
        Me.grdDetalleCotizacion.AllowColMove = False
        Me.grdDetalleCotizacion.AllowColSelect = False
        Me.grdDetalleCotizacion.AllowDelete = True
        Me.grdDetalleCotizacion.AllowFilter = False
        Me.grdDetalleCotizacion.AllowRowSelect = False
        Me.grdDetalleCotizacion.AllowSort = False
        Me.grdDetalleCotizacion.AlternatingRows = True
        Me.grdDetalleCotizacion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdDetalleCotizacion.CaptionHeight = 22
        Me.grdDetalleCotizacion.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdDetalleCotizacion.DataMember = "ListadoCotizacionesCab.ListadoCotizacionesCab_ListadoCotizacionesDet"
        Me.grdDetalleCotizacion.DataSource = Me.CotizacionesDS
        Me.grdDetalleCotizacion.EmptyRows = True
        Me.grdDetalleCotizacion.ExtendRightColumn = True
        Me.grdDetalleCotizacion.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdDetalleCotizacion.Images.Add(CType(resources.GetObject("grdDetalleCotizacion.Images"), System.Drawing.Image))
        Me.grdDetalleCotizacion.Images.Add(CType(resources.GetObject("grdDetalleCotizacion.Images1"), System.Drawing.Image))
        Me.grdDetalleCotizacion.Images.Add(CType(resources.GetObject("grdDetalleCotizacion.Images2"), System.Drawing.Image))
        Me.grdDetalleCotizacion.Images.Add(CType(resources.GetObject("grdDetalleCotizacion.Images3"), System.Drawing.Image))
        Me.grdDetalleCotizacion.Images.Add(CType(resources.GetObject("grdDetalleCotizacion.Images4"), System.Drawing.Image))
        Me.grdDetalleCotizacion.Images.Add(CType(resources.GetObject("grdDetalleCotizacion.Images5"), System.Drawing.Image))
        Me.grdDetalleCotizacion.Images.Add(CType(resources.GetObject("grdDetalleCotizacion.Images6"), System.Drawing.Image))
        Me.grdDetalleCotizacion.LinesPerRow = 2
        Me.grdDetalleCotizacion.Location = New System.Drawing.Point(15, 324)
        Me.grdDetalleCotizacion.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.DottedCellBorder
        Me.grdDetalleCotizacion.Name = "grdDetalleCotizacion"
        Me.grdDetalleCotizacion.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdDetalleCotizacion.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdDetalleCotizacion.PreviewInfo.ZoomFactor = 75.0R
        Me.grdDetalleCotizacion.PrintInfo.PageSettings = CType(resources.GetObject("grdDetalleCotizacion.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdDetalleCotizacion.RecordSelectors = False
        Me.grdDetalleCotizacion.RecordSelectorWidth = 17
        Me.grdDetalleCotizacion.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdDetalleCotizacion.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdDetalleCotizacion.RowHeight = 24
        Me.grdDetalleCotizacion.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdDetalleCotizacion.Size = New System.Drawing.Size(857, 117)
        Me.grdDetalleCotizacion.TabIndex = 159
        Me.grdDetalleCotizacion.Text = "C1TrueDBGrid1"
        Me.grdDetalleCotizacion.PropBag = resources.GetString("grdDetalleCotizacion.PropBag")
        '
        'CotizacionesDS
        '
        Me.CotizacionesDS.DataSetName = "CotizacionesDS"
        Me.CotizacionesDS.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'grdListadoCotizaciones
        '
        Me.grdListadoCotizaciones.AllowColMove = False
        Me.grdListadoCotizaciones.AllowColSelect = False
        Me.grdListadoCotizaciones.AllowDelete = True
        Me.grdListadoCotizaciones.AllowFilter = False
        Me.grdListadoCotizaciones.AllowRowSelect = False
        Me.grdListadoCotizaciones.AllowSort = False
        Me.grdListadoCotizaciones.AlternatingRows = True
        Me.grdListadoCotizaciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdListadoCotizaciones.CaptionHeight = 22
        Me.grdListadoCotizaciones.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdListadoCotizaciones.DataSource = Me.dvListado
        Me.grdListadoCotizaciones.EmptyRows = True
        Me.grdListadoCotizaciones.ExtendRightColumn = True
        Me.grdListadoCotizaciones.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdListadoCotizaciones.Images.Add(CType(resources.GetObject("grdListadoCotizaciones.Images"), System.Drawing.Image))
        Me.grdListadoCotizaciones.Images.Add(CType(resources.GetObject("grdListadoCotizaciones.Images1"), System.Drawing.Image))
        Me.grdListadoCotizaciones.Images.Add(CType(resources.GetObject("grdListadoCotizaciones.Images2"), System.Drawing.Image))
        Me.grdListadoCotizaciones.Images.Add(CType(resources.GetObject("grdListadoCotizaciones.Images3"), System.Drawing.Image))
        Me.grdListadoCotizaciones.Images.Add(CType(resources.GetObject("grdListadoCotizaciones.Images4"), System.Drawing.Image))
        Me.grdListadoCotizaciones.Images.Add(CType(resources.GetObject("grdListadoCotizaciones.Images5"), System.Drawing.Image))
        Me.grdListadoCotizaciones.Images.Add(CType(resources.GetObject("grdListadoCotizaciones.Images6"), System.Drawing.Image))
        Me.grdListadoCotizaciones.LinesPerRow = 2
        Me.grdListadoCotizaciones.Location = New System.Drawing.Point(15, 80)
        Me.grdListadoCotizaciones.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.DottedCellBorder
        Me.grdListadoCotizaciones.Name = "grdListadoCotizaciones"
        Me.grdListadoCotizaciones.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdListadoCotizaciones.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdListadoCotizaciones.PreviewInfo.ZoomFactor = 75.0R
        Me.grdListadoCotizaciones.PrintInfo.PageSettings = CType(resources.GetObject("grdListadoCotizaciones.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdListadoCotizaciones.RecordSelectors = False
        Me.grdListadoCotizaciones.RecordSelectorWidth = 17
        Me.grdListadoCotizaciones.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdListadoCotizaciones.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdListadoCotizaciones.RowHeight = 24
        Me.grdListadoCotizaciones.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdListadoCotizaciones.Size = New System.Drawing.Size(857, 243)
        Me.grdListadoCotizaciones.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.GridNavigation
        Me.grdListadoCotizaciones.TabIndex = 158
        Me.grdListadoCotizaciones.Text = "C1TrueDBGrid1"
        Me.grdListadoCotizaciones.PropBag = resources.GetString("grdListadoCotizaciones.PropBag")
        '
        'dvListado
        '
        Me.dvListado.RowFilter = "marcar='True'"
        Me.dvListado.Table = Me.CotizacionesDS.ListadoCotizacionesCab
        '
        'lblClienteFolio
        '
        Me.lblClienteFolio.AutoSize = True
        Me.lblClienteFolio.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClienteFolio.Location = New System.Drawing.Point(26, 52)
        Me.lblClienteFolio.Name = "lblClienteFolio"
        Me.lblClienteFolio.Size = New System.Drawing.Size(88, 17)
        Me.lblClienteFolio.TabIndex = 121
        Me.lblClienteFolio.Text = "Cliente / Folio"
        '
        'chkSinCobrar
        '
        Me.chkSinCobrar.AutoSize = True
        Me.chkSinCobrar.Checked = True
        Me.chkSinCobrar.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSinCobrar.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSinCobrar.Location = New System.Drawing.Point(15, 491)
        Me.chkSinCobrar.Name = "chkSinCobrar"
        Me.chkSinCobrar.Size = New System.Drawing.Size(87, 21)
        Me.chkSinCobrar.TabIndex = 165
        Me.chkSinCobrar.Text = "Sin cobrar"
        Me.chkSinCobrar.UseVisualStyleBackColor = True
        Me.chkSinCobrar.Visible = False
        '
        'chkCobradas
        '
        Me.chkCobradas.AutoSize = True
        Me.chkCobradas.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCobradas.Location = New System.Drawing.Point(15, 517)
        Me.chkCobradas.Name = "chkCobradas"
        Me.chkCobradas.Size = New System.Drawing.Size(84, 21)
        Me.chkCobradas.TabIndex = 166
        Me.chkCobradas.Text = "Cobradas"
        Me.chkCobradas.UseVisualStyleBackColor = True
        Me.chkCobradas.Visible = False
        '
        'btnSupr
        '
        Me.btnSupr.BackColor = System.Drawing.Color.White
        Me.btnSupr.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnSupr.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnSupr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnSupr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSupr.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSupr.Image = My.Resources.Resources.cancel1
        Me.btnSupr.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSupr.Location = New System.Drawing.Point(686, 503)
        Me.btnSupr.Name = "btnSupr"
        Me.btnSupr.Size = New System.Drawing.Size(60, 60)
        Me.btnSupr.TabIndex = 169
        Me.btnSupr.Text = "Supr"
        Me.btnSupr.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSupr.UseVisualStyleBackColor = False
        '
        'btnVenta
        '
        Me.btnVenta.BackColor = System.Drawing.Color.White
        Me.btnVenta.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnVenta.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnVenta.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnVenta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVenta.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVenta.Image = My.Resources.Resources.cash_register
        Me.btnVenta.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnVenta.Location = New System.Drawing.Point(808, 503)
        Me.btnVenta.Name = "btnVenta"
        Me.btnVenta.Size = New System.Drawing.Size(60, 60)
        Me.btnVenta.TabIndex = 168
        Me.btnVenta.Text = "F12"
        Me.btnVenta.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnVenta.UseVisualStyleBackColor = False
        '
        'btnBuscar
        '
        Me.btnBuscar.BackColor = System.Drawing.Color.White
        Me.btnBuscar.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnBuscar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnBuscar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnBuscar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBuscar.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscar.Image = My.Resources.Resources.lupa
        Me.btnBuscar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnBuscar.Location = New System.Drawing.Point(747, 503)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(60, 60)
        Me.btnBuscar.TabIndex = 167
        Me.btnBuscar.Text = "F3"
        Me.btnBuscar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnBuscar.UseVisualStyleBackColor = False
        '
        'catFrmCotizaciones
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CerrarPantallaEsc = False
        Me.ClientSize = New System.Drawing.Size(880, 575)
        Me.Controls.Add(Me.btnSupr)
        Me.Controls.Add(Me.btnVenta)
        Me.Controls.Add(Me.btnBuscar)
        Me.Controls.Add(Me.chkCobradas)
        Me.Controls.Add(Me.chkSinCobrar)
        Me.Controls.Add(Me.pnlListadoCotizaciones)
        Me.Name = "catFrmCotizaciones"
        Me.Text = "Cotizaciones - Listado"
        Me.Controls.SetChildIndex(Me.lblEncabezadoForma, 0)
        Me.Controls.SetChildIndex(Me.txtConsulta, 0)
        Me.Controls.SetChildIndex(Me.btnCerrar, 0)
        Me.Controls.SetChildIndex(Me.grdConsultaRapida, 0)
        Me.Controls.SetChildIndex(Me.pnlListadoCotizaciones, 0)
        Me.Controls.SetChildIndex(Me.chkSinCobrar, 0)
        Me.Controls.SetChildIndex(Me.chkCobradas, 0)
        Me.Controls.SetChildIndex(Me.btnBuscar, 0)
        Me.Controls.SetChildIndex(Me.btnVenta, 0)
        Me.Controls.SetChildIndex(Me.btnSupr, 0)
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlListadoCotizaciones.ResumeLayout(False)
        Me.pnlListadoCotizaciones.PerformLayout()
        CType(Me.txtFiltro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdDetalleCotizacion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CotizacionesDS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdListadoCotizaciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvListado, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlListadoCotizaciones As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtFiltro As C1.Win.C1Input.C1TextBox
    Friend WithEvents rb3Meses As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents rbMes As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents rbSemana As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents grdDetalleCotizacion As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents grdListadoCotizaciones As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents lblClienteFolio As System.Windows.Forms.Label
    Friend WithEvents chkSinCobrar As System.Windows.Forms.CheckBox
    Friend WithEvents chkCobradas As System.Windows.Forms.CheckBox
    Friend WithEvents btnSupr As System.Windows.Forms.Button
    Friend WithEvents btnVenta As System.Windows.Forms.Button
    Friend WithEvents btnBuscar As System.Windows.Forms.Button
    Friend WithEvents CotizacionesDS As ModuloVentas.CotizacionesDS
    Friend WithEvents dvListado As System.Data.DataView
End Class
