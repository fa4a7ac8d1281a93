<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class invFrmCapturaLoteCaducidad
    Inherits System.Windows.Forms.Form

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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(invFrmCapturaLoteCaducidad))
        Dim Style1 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style2 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style3 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style4 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style5 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style6 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style7 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Dim Style8 As C1.Win.C1List.Style = New C1.Win.C1List.Style
        Me.lblEncabezadoForma = New Infragistics.Win.Misc.UltraLabel
        Me.grdDetalle = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.lblCantidadFaltante = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblCantidad = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblDescripcionProducto = New System.Windows.Forms.Label
        Me.btnCancelar = New Janus.Windows.EditControls.UIButton
        Me.btnAceptar = New Janus.Windows.EditControls.UIButton
        Me.dtpFechaCaducidad = New System.Windows.Forms.DateTimePicker
        Me.cboLotes = New C1.Win.C1List.C1Combo
        CType(Me.grdDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboLotes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblEncabezadoForma
        '
        Appearance1.ForeColor = System.Drawing.Color.White
        Appearance1.ImageBackground = My.Resources.Resources.PHEBannerEncabezadoGridTinto
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblEncabezadoForma.Appearance = Appearance1
        Me.lblEncabezadoForma.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblEncabezadoForma.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEncabezadoForma.Location = New System.Drawing.Point(0, 0)
        Me.lblEncabezadoForma.Name = "lblEncabezadoForma"
        Me.lblEncabezadoForma.Size = New System.Drawing.Size(482, 27)
        Me.lblEncabezadoForma.TabIndex = 1
        Me.lblEncabezadoForma.Text = "Captura de Lotes y Caducidad"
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
        Me.grdDetalle.Location = New System.Drawing.Point(15, 120)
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
        Me.grdDetalle.Size = New System.Drawing.Size(451, 128)
        Me.grdDetalle.TabIndex = 123
        Me.grdDetalle.Text = "C1TrueDBGrid1"
        Me.grdDetalle.PropBag = resources.GetString("grdDetalle.PropBag")
        '
        'lblCantidadFaltante
        '
        Me.lblCantidadFaltante.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblCantidadFaltante.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCantidadFaltante.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCantidadFaltante.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblCantidadFaltante.Location = New System.Drawing.Point(373, 83)
        Me.lblCantidadFaltante.Name = "lblCantidadFaltante"
        Me.lblCantidadFaltante.Size = New System.Drawing.Size(93, 25)
        Me.lblCantidadFaltante.TabIndex = 129
        Me.lblCantidadFaltante.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(252, 86)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(115, 17)
        Me.Label6.TabIndex = 130
        Me.Label6.Text = "Faltan por detallar"
        '
        'lblCantidad
        '
        Me.lblCantidad.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblCantidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCantidad.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCantidad.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblCantidad.Location = New System.Drawing.Point(83, 83)
        Me.lblCantidad.Name = "lblCantidad"
        Me.lblCantidad.Size = New System.Drawing.Size(93, 25)
        Me.lblCantidad.TabIndex = 127
        Me.lblCantidad.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 17)
        Me.Label3.TabIndex = 128
        Me.Label3.Text = "Cantidad"
        '
        'lblDescripcionProducto
        '
        Me.lblDescripcionProducto.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblDescripcionProducto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDescripcionProducto.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescripcionProducto.ForeColor = System.Drawing.Color.Black
        Me.lblDescripcionProducto.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDescripcionProducto.Location = New System.Drawing.Point(15, 47)
        Me.lblDescripcionProducto.Name = "lblDescripcionProducto"
        Me.lblDescripcionProducto.Size = New System.Drawing.Size(451, 25)
        Me.lblDescripcionProducto.TabIndex = 126
        Me.lblDescripcionProducto.Text = "ASPIRINA 500 MG TAB 100"
        Me.lblDescripcionProducto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCancelar
        '
        Me.btnCancelar.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.btnCancelar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnCancelar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnCancelar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = My.Resources.Resources._1258767295_button_cancel
        Me.btnCancelar.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnCancelar.Location = New System.Drawing.Point(310, 255)
        Me.btnCancelar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Blue
        Me.btnCancelar.Size = New System.Drawing.Size(156, 32)
        Me.btnCancelar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCancelar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCancelar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCancelar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCancelar.TabIndex = 132
        Me.btnCancelar.Text = "Cancelar <Esc>"
        Me.btnCancelar.UseThemes = False
        '
        'btnAceptar
        '
        Me.btnAceptar.Appearance = Janus.Windows.UI.Appearance.Flat
        Me.btnAceptar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnAceptar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnAceptar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnAceptar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = My.Resources.Resources._1258767232_clean
        Me.btnAceptar.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnAceptar.Location = New System.Drawing.Point(152, 255)
        Me.btnAceptar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Blue
        Me.btnAceptar.Size = New System.Drawing.Size(156, 32)
        Me.btnAceptar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnAceptar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnAceptar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnAceptar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnAceptar.TabIndex = 131
        Me.btnAceptar.Text = "OK <F9>"
        Me.btnAceptar.UseThemes = False
        '
        'dtpFechaCaducidad
        '
        Me.dtpFechaCaducidad.CustomFormat = "MMMM/yyyy"
        Me.dtpFechaCaducidad.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFechaCaducidad.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaCaducidad.Location = New System.Drawing.Point(193, 181)
        Me.dtpFechaCaducidad.Name = "dtpFechaCaducidad"
        Me.dtpFechaCaducidad.Size = New System.Drawing.Size(171, 22)
        Me.dtpFechaCaducidad.TabIndex = 133
        Me.dtpFechaCaducidad.Value = New Date(2010, 6, 2, 0, 0, 0, 0)
        '
        'cboLotes
        '
        Me.cboLotes.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        Me.cboLotes.Caption = ""
        Me.cboLotes.CaptionHeight = 17
        Me.cboLotes.CaptionStyle = Style1
        Me.cboLotes.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.cboLotes.ColumnCaptionHeight = 17
        Me.cboLotes.ColumnFooterHeight = 17
        Me.cboLotes.ContentHeight = 17
        Me.cboLotes.DeadAreaBackColor = System.Drawing.Color.Empty
        Me.cboLotes.EditorBackColor = System.Drawing.SystemColors.Window
        Me.cboLotes.EditorFont = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLotes.EditorForeColor = System.Drawing.SystemColors.WindowText
        Me.cboLotes.EditorHeight = 17
        Me.cboLotes.EvenRowStyle = Style2
        Me.cboLotes.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLotes.FooterStyle = Style3
        Me.cboLotes.GapHeight = 2
        Me.cboLotes.HeadingStyle = Style4
        Me.cboLotes.HighLightRowStyle = Style5
        Me.cboLotes.Images.Add(CType(resources.GetObject("cboLotes.Images"), System.Drawing.Image))
        Me.cboLotes.ItemHeight = 15
        Me.cboLotes.Location = New System.Drawing.Point(55, 162)
        Me.cboLotes.MatchEntryTimeout = CType(2000, Long)
        Me.cboLotes.MaxDropDownItems = CType(5, Short)
        Me.cboLotes.MaxLength = 32767
        Me.cboLotes.MouseCursor = System.Windows.Forms.Cursors.Default
        Me.cboLotes.Name = "cboLotes"
        Me.cboLotes.OddRowStyle = Style6
        Me.cboLotes.PartialRightColumn = False
        Me.cboLotes.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.cboLotes.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.cboLotes.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.cboLotes.SelectedStyle = Style7
        Me.cboLotes.Size = New System.Drawing.Size(121, 23)
        Me.cboLotes.Style = Style8
        Me.cboLotes.TabIndex = 175
        Me.cboLotes.PropBag = resources.GetString("cboLotes.PropBag")
        '
        'invFrmCapturaLoteCaducidad
        '
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(482, 300)
        Me.Controls.Add(Me.cboLotes)
        Me.Controls.Add(Me.dtpFechaCaducidad)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.lblCantidadFaltante)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblCantidad)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblDescripcionProducto)
        Me.Controls.Add(Me.grdDetalle)
        Me.Controls.Add(Me.lblEncabezadoForma)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "invFrmCapturaLoteCaducidad"
        CType(Me.grdDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboLotes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents lblEncabezadoForma As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grdDetalle As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents lblCantidadFaltante As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblCantidad As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblDescripcionProducto As System.Windows.Forms.Label
    Friend WithEvents btnCancelar As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnAceptar As Janus.Windows.EditControls.UIButton
    Friend WithEvents dtpFechaCaducidad As System.Windows.Forms.DateTimePicker
    Friend WithEvents cboLotes As C1.Win.C1List.C1Combo
End Class
