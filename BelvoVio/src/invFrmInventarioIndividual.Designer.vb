<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class invFrmInventarioIndividual
    Inherits BelvoVio.cnfFrmBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim UltraToolTipInfo20 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Ajustar Inventario", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.Default)
        Dim UltraToolTipInfo16 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Nuevo", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.Default)
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(invFrmInventarioIndividual))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnAjustar = New System.Windows.Forms.Button
        Me.lblCantidadInventario = New Infragistics.Win.Misc.UltraLabel
        Me.tooltipInventarioIndividual = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.btnNuevo = New System.Windows.Forms.Button
        Me.lblProducto = New Infragistics.Win.Misc.UltraLabel
        Me.lblCodigoBarras = New System.Windows.Forms.Label
        Me.txtConteo = New C1.Win.C1Input.C1TextBox
        Me.pnlAjusteExistenciaPorLote = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.dtFechaCaducidad = New System.Windows.Forms.DateTimePicker
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.lblExistFisica = New System.Windows.Forms.Label
        Me.lblExistTeorica = New System.Windows.Forms.Label
        Me.grdDetalle = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConteo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAjusteExistenciaPorLote.SuspendLayout()
        CType(Me.grdDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblEncabezadoForma
        '
        Me.lblEncabezadoForma.Text = "cnfFrmBase"
        '
        'btnCerrar
        '
        Me.btnCerrar.Location = New System.Drawing.Point(629, 0)
        Me.btnCerrar.TabIndex = 10
        '
        'txtConsulta
        '
        Me.txtConsulta.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConsulta.Location = New System.Drawing.Point(91, 45)
        Me.txtConsulta.Size = New System.Drawing.Size(137, 29)
        Me.txtConsulta.TabIndex = 0
        Me.txtConsulta.Visible = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(312, 104)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(133, 21)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Piezas en Sistema"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(312, 162)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(122, 21)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Piezas Contadas"
        '
        'btnAjustar
        '
        Me.btnAjustar.BackColor = System.Drawing.Color.White
        Me.btnAjustar.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnAjustar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnAjustar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnAjustar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAjustar.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAjustar.ForeColor = System.Drawing.Color.Black
        Me.btnAjustar.Image = My.Resources.Resources.Transfer_Document
        Me.btnAjustar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAjustar.Location = New System.Drawing.Point(808, 490)
        Me.btnAjustar.Name = "btnAjustar"
        Me.btnAjustar.Size = New System.Drawing.Size(60, 60)
        Me.btnAjustar.TabIndex = 4
        Me.btnAjustar.Text = "F12"
        Me.btnAjustar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo20.ToolTipText = "Ajustar Inventario"
        Me.tooltipInventarioIndividual.SetUltraToolTip(Me.btnAjustar, UltraToolTipInfo20)
        Me.btnAjustar.UseVisualStyleBackColor = False
        '
        'lblCantidadInventario
        '
        Appearance95.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(253, Byte), Integer))
        Appearance95.TextHAlignAsString = "Right"
        Appearance95.TextVAlignAsString = "Middle"
        Me.lblCantidadInventario.Appearance = Appearance95
        Me.lblCantidadInventario.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblCantidadInventario.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCantidadInventario.Location = New System.Drawing.Point(474, 103)
        Me.lblCantidadInventario.Name = "lblCantidadInventario"
        Me.lblCantidadInventario.Size = New System.Drawing.Size(97, 24)
        Me.lblCantidadInventario.TabIndex = 5
        Me.lblCantidadInventario.Text = "2"
        '
        'tooltipInventarioIndividual
        '
        Me.tooltipInventarioIndividual.ContainingControl = Me
        '
        'btnNuevo
        '
        Me.btnNuevo.BackColor = System.Drawing.Color.White
        Me.btnNuevo.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnNuevo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnNuevo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnNuevo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNuevo.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuevo.ForeColor = System.Drawing.Color.Black
        Me.btnNuevo.Image = My.Resources.Resources.blankpage1
        Me.btnNuevo.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnNuevo.Location = New System.Drawing.Point(747, 490)
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(60, 60)
        Me.btnNuevo.TabIndex = 3
        Me.btnNuevo.Text = "F2"
        Me.btnNuevo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo16.ToolTipText = "Nuevo"
        Me.tooltipInventarioIndividual.SetUltraToolTip(Me.btnNuevo, UltraToolTipInfo16)
        Me.btnNuevo.UseVisualStyleBackColor = False
        '
        'lblProducto
        '
        Appearance94.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(253, Byte), Integer))
        Appearance94.TextHAlignAsString = "Left"
        Appearance94.TextVAlignAsString = "Middle"
        Me.lblProducto.Appearance = Appearance94
        Me.lblProducto.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblProducto.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProducto.Location = New System.Drawing.Point(234, 50)
        Me.lblProducto.Name = "lblProducto"
        Me.lblProducto.Size = New System.Drawing.Size(612, 24)
        Me.lblProducto.TabIndex = 3
        Me.lblProducto.Text = "PAMPERS EXTRA PROTEC M C/48"
        '
        'lblCodigoBarras
        '
        Me.lblCodigoBarras.AutoSize = True
        Me.lblCodigoBarras.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigoBarras.Location = New System.Drawing.Point(12, 50)
        Me.lblCodigoBarras.Name = "lblCodigoBarras"
        Me.lblCodigoBarras.Size = New System.Drawing.Size(73, 21)
        Me.lblCodigoBarras.TabIndex = 1
        Me.lblCodigoBarras.Text = "Producto"
        '
        'txtConteo
        '
        Me.txtConteo.AcceptsTab = True
        Me.txtConteo.CustomFormat = "#,###0.##0"
        Me.txtConteo.DataType = GetType(Double)
        Me.txtConteo.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConteo.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtConteo.Location = New System.Drawing.Point(474, 157)
        Me.txtConteo.MaxLength = 10
        Me.txtConteo.Name = "txtConteo"
        Me.txtConteo.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.Numbers
        Me.txtConteo.Size = New System.Drawing.Size(97, 29)
        Me.txtConteo.TabIndex = 1
        Me.txtConteo.Tag = Nothing
        Me.txtConteo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'pnlAjusteExistenciaPorLote
        '
        Me.pnlAjusteExistenciaPorLote.Controls.Add(Me.Label2)
        Me.pnlAjusteExistenciaPorLote.Controls.Add(Me.dtFechaCaducidad)
        Me.pnlAjusteExistenciaPorLote.Controls.Add(Me.UltraLabel3)
        Me.pnlAjusteExistenciaPorLote.Controls.Add(Me.lblExistFisica)
        Me.pnlAjusteExistenciaPorLote.Controls.Add(Me.lblExistTeorica)
        Me.pnlAjusteExistenciaPorLote.Controls.Add(Me.grdDetalle)
        Me.pnlAjusteExistenciaPorLote.Location = New System.Drawing.Point(105, 231)
        Me.pnlAjusteExistenciaPorLote.Name = "pnlAjusteExistenciaPorLote"
        Me.pnlAjusteExistenciaPorLote.Size = New System.Drawing.Size(667, 228)
        Me.pnlAjusteExistenciaPorLote.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(261, 185)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 17)
        Me.Label2.TabIndex = 152
        Me.Label2.Text = "Totales:"
        '
        'dtFechaCaducidad
        '
        Me.dtFechaCaducidad.CustomFormat = "MMMM/yyyy"
        Me.dtFechaCaducidad.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFechaCaducidad.Location = New System.Drawing.Point(211, 100)
        Me.dtFechaCaducidad.Name = "dtFechaCaducidad"
        Me.dtFechaCaducidad.Size = New System.Drawing.Size(173, 22)
        Me.dtFechaCaducidad.TabIndex = 124
        Me.dtFechaCaducidad.Value = New Date(2013, 5, 14, 11, 22, 29, 0)
        Me.dtFechaCaducidad.Visible = False
        '
        'UltraLabel3
        '
        Appearance69.ForeColor = System.Drawing.Color.White
        Appearance69.ImageBackground = My.Resources.Resources.PHEBannerEncabezadoGridTinto
        Appearance69.TextHAlignAsString = "Center"
        Appearance69.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance69
        Me.UltraLabel3.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(37, 3)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(597, 27)
        Me.UltraLabel3.TabIndex = 151
        Me.UltraLabel3.Text = "Ajuste de Existencias Por Lote"
        '
        'lblExistFisica
        '
        Me.lblExistFisica.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lblExistFisica.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblExistFisica.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExistFisica.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblExistFisica.Location = New System.Drawing.Point(465, 180)
        Me.lblExistFisica.Name = "lblExistFisica"
        Me.lblExistFisica.Size = New System.Drawing.Size(151, 25)
        Me.lblExistFisica.TabIndex = 124
        Me.lblExistFisica.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblExistTeorica
        '
        Me.lblExistTeorica.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lblExistTeorica.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblExistTeorica.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExistTeorica.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblExistTeorica.Location = New System.Drawing.Point(319, 180)
        Me.lblExistTeorica.Name = "lblExistTeorica"
        Me.lblExistTeorica.Size = New System.Drawing.Size(147, 25)
        Me.lblExistTeorica.TabIndex = 123
        Me.lblExistTeorica.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grdDetalle
        '
        Me.grdDetalle.AllowAddNew = True
        Me.grdDetalle.AllowColMove = False
        Me.grdDetalle.AllowColSelect = False
        Me.grdDetalle.AllowDelete = True
        Me.grdDetalle.AllowFilter = False
        Me.grdDetalle.AllowRowSelect = False
        Me.grdDetalle.AllowSort = False
        Me.grdDetalle.AlternatingRows = True
        Me.grdDetalle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdDetalle.CaptionHeight = 22
        Me.grdDetalle.DirectionAfterEnter = C1.Win.C1TrueDBGrid.DirectionAfterEnterEnum.MoveRight
        Me.grdDetalle.EmptyRows = True
        Me.grdDetalle.ExtendRightColumn = True
        Me.grdDetalle.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdDetalle.Images.Add(CType(resources.GetObject("grdDetalle.Images"), System.Drawing.Image))
        Me.grdDetalle.Images.Add(CType(resources.GetObject("grdDetalle.Images1"), System.Drawing.Image))
        Me.grdDetalle.LinesPerRow = 2
        Me.grdDetalle.Location = New System.Drawing.Point(37, 30)
        Me.grdDetalle.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.DottedCellBorder
        Me.grdDetalle.Name = "grdDetalle"
        Me.grdDetalle.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdDetalle.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdDetalle.PreviewInfo.ZoomFactor = 75
        Me.grdDetalle.PrintInfo.PageSettings = CType(resources.GetObject("grdDetalle.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdDetalle.RecordSelectors = False
        Me.grdDetalle.RecordSelectorWidth = 17
        Me.grdDetalle.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdDetalle.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.Single
        Me.grdDetalle.RowHeight = 24
        Me.grdDetalle.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdDetalle.Size = New System.Drawing.Size(597, 151)
        Me.grdDetalle.TabIndex = 0
        Me.grdDetalle.Text = "C1TrueDBGrid1"
        Me.grdDetalle.PropBag = resources.GetString("grdDetalle.PropBag")
        '
        'invFrmInventarioIndividual
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.CerrarPantallaEsc = False
        Me.ClientSize = New System.Drawing.Size(880, 575)
        Me.Controls.Add(Me.pnlAjusteExistenciaPorLote)
        Me.Controls.Add(Me.txtConteo)
        Me.Controls.Add(Me.btnNuevo)
        Me.Controls.Add(Me.lblProducto)
        Me.Controls.Add(Me.lblCodigoBarras)
        Me.Controls.Add(Me.lblCantidadInventario)
        Me.Controls.Add(Me.btnAjustar)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Name = "invFrmInventarioIndividual"
        Me.Text = "Inventario Individual"
        Me.Controls.SetChildIndex(Me.txtConsulta, 0)
        Me.Controls.SetChildIndex(Me.btnCerrar, 0)
        Me.Controls.SetChildIndex(Me.lblEncabezadoForma, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.Label3, 0)
        Me.Controls.SetChildIndex(Me.btnAjustar, 0)
        Me.Controls.SetChildIndex(Me.lblCantidadInventario, 0)
        Me.Controls.SetChildIndex(Me.lblCodigoBarras, 0)
        Me.Controls.SetChildIndex(Me.lblProducto, 0)
        Me.Controls.SetChildIndex(Me.btnNuevo, 0)
        Me.Controls.SetChildIndex(Me.grdConsultaRapida, 0)
        Me.Controls.SetChildIndex(Me.txtConteo, 0)
        Me.Controls.SetChildIndex(Me.pnlAjusteExistenciaPorLote, 0)
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConteo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAjusteExistenciaPorLote.ResumeLayout(False)
        Me.pnlAjusteExistenciaPorLote.PerformLayout()
        CType(Me.grdDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnAjustar As System.Windows.Forms.Button
    Friend WithEvents lblCantidadInventario As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents tooltipInventarioIndividual As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents lblProducto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblCodigoBarras As System.Windows.Forms.Label
    Friend WithEvents btnNuevo As System.Windows.Forms.Button
    Friend WithEvents txtConteo As C1.Win.C1Input.C1TextBox
    Friend WithEvents pnlAjusteExistenciaPorLote As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtFechaCaducidad As System.Windows.Forms.DateTimePicker
    Public WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblExistFisica As System.Windows.Forms.Label
    Friend WithEvents lblExistTeorica As System.Windows.Forms.Label
    Friend WithEvents grdDetalle As C1.Win.C1TrueDBGrid.C1TrueDBGrid
End Class
