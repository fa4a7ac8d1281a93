<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class catFrmConsultaVademecum
    Inherits BelvoVio.cnfFrmBase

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

    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnlListadoCotizaciones As System.Windows.Forms.Panel
    Friend WithEvents grdMarcas As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents grdMain As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents lblClienteFolio As System.Windows.Forms.Label
    Friend WithEvents btnBuscar As System.Windows.Forms.Button
    Friend WithEvents CotizacionesDS As ModuloVentas.CotizacionesDS
    Friend WithEvents dvListado As System.Data.DataView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtEditor As C1.Win.C1Input.C1TextBox
    Friend WithEvents gbConsulta As System.Windows.Forms.GroupBox
    Friend WithEvents cboTipoConsulta As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents lblMarcas As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblConOtra As System.Windows.Forms.Label
    Friend WithEvents grdOtraInformacion As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(catFrmConsultaVademecum))
        Me.pnlListadoCotizaciones = New System.Windows.Forms.Panel()
        Me.grdOtraInformacion = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.lblConOtra = New System.Windows.Forms.Label()
        Me.grdMarcas = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.lblMarcas = New System.Windows.Forms.Label()
        Me.grdMain = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.CotizacionesDS = New ModuloVentas.CotizacionesDS()
        Me.dvListado = New System.Data.DataView()
        Me.lblClienteFolio = New System.Windows.Forms.Label()
        Me.btnBuscar = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtEditor = New C1.Win.C1Input.C1TextBox()
        Me.gbConsulta = New System.Windows.Forms.GroupBox()
        Me.cboTipoConsulta = New System.Windows.Forms.ComboBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Label3 = New System.Windows.Forms.Label()
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlListadoCotizaciones.SuspendLayout()
        CType(Me.grdOtraInformacion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMarcas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CotizacionesDS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dvListado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbConsulta.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'pnlListadoCotizaciones
        '
        Me.pnlListadoCotizaciones.Controls.Add(Me.grdOtraInformacion)
        Me.pnlListadoCotizaciones.Controls.Add(Me.lblConOtra)
        Me.pnlListadoCotizaciones.Controls.Add(Me.grdMarcas)
        Me.pnlListadoCotizaciones.Controls.Add(Me.lblMarcas)
        Me.pnlListadoCotizaciones.Controls.Add(Me.grdMain)
        Me.pnlListadoCotizaciones.Location = New System.Drawing.Point(5, 134)
        Me.pnlListadoCotizaciones.Name = "pnlListadoCotizaciones"
        Me.pnlListadoCotizaciones.Size = New System.Drawing.Size(869, 373)
        Me.pnlListadoCotizaciones.TabIndex = 149
        '
        'grdOtraInformacion
        '
        Me.grdOtraInformacion.AllowAddNew = True
        Me.grdOtraInformacion.AllowColMove = False
        Me.grdOtraInformacion.AllowColSelect = False
        Me.grdOtraInformacion.AllowFilter = False
        Me.grdOtraInformacion.AllowRowSelect = False
        Me.grdOtraInformacion.AllowSort = False
        Me.grdOtraInformacion.AlternatingRows = True
        Me.grdOtraInformacion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdOtraInformacion.CaptionHeight = 22
        Me.grdOtraInformacion.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdOtraInformacion.EmptyRows = True
        Me.grdOtraInformacion.ExtendRightColumn = True
        Me.grdOtraInformacion.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdOtraInformacion.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdOtraInformacion.Images.Add(CType(resources.GetObject("grdOtraInformacion.Images"), System.Drawing.Image))
        Me.grdOtraInformacion.Images.Add(CType(resources.GetObject("grdOtraInformacion.Images1"), System.Drawing.Image))
        Me.grdOtraInformacion.Images.Add(CType(resources.GetObject("grdOtraInformacion.Images2"), System.Drawing.Image))
        Me.grdOtraInformacion.Images.Add(CType(resources.GetObject("grdOtraInformacion.Images3"), System.Drawing.Image))
        Me.grdOtraInformacion.Images.Add(CType(resources.GetObject("grdOtraInformacion.Images4"), System.Drawing.Image))
        Me.grdOtraInformacion.Images.Add(CType(resources.GetObject("grdOtraInformacion.Images5"), System.Drawing.Image))
        Me.grdOtraInformacion.Images.Add(CType(resources.GetObject("grdOtraInformacion.Images6"), System.Drawing.Image))
        Me.grdOtraInformacion.LinesPerRow = 2
        Me.grdOtraInformacion.Location = New System.Drawing.Point(458, 237)
        Me.grdOtraInformacion.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdOtraInformacion.Name = "grdOtraInformacion"
        Me.grdOtraInformacion.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdOtraInformacion.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdOtraInformacion.PreviewInfo.ZoomFactor = 75.0R
        Me.grdOtraInformacion.PrintInfo.PageSettings = CType(resources.GetObject("grdOtraInformacion.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdOtraInformacion.RecordSelectors = False
        Me.grdOtraInformacion.RecordSelectorWidth = 17
        Me.grdOtraInformacion.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdOtraInformacion.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdOtraInformacion.RowHeight = 24
        Me.grdOtraInformacion.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdOtraInformacion.Size = New System.Drawing.Size(404, 119)
        Me.grdOtraInformacion.TabIndex = 174
        Me.grdOtraInformacion.Text = "C1TrueDBGrid1"
        Me.grdOtraInformacion.PropBag = resources.GetString("grdOtraInformacion.PropBag")
        '
        'lblConOtra
        '
        Me.lblConOtra.AutoSize = True
        Me.lblConOtra.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConOtra.Location = New System.Drawing.Point(455, 217)
        Me.lblConOtra.Name = "lblConOtra"
        Me.lblConOtra.Size = New System.Drawing.Size(83, 17)
        Me.lblConOtra.TabIndex = 173
        Me.lblConOtra.Text = "Marcas con :"
        '
        'grdMarcas
        '
        Me.grdMarcas.AllowAddNew = True
        Me.grdMarcas.AllowColMove = False
        Me.grdMarcas.AllowColSelect = False
        Me.grdMarcas.AllowFilter = False
        Me.grdMarcas.AllowRowSelect = False
        Me.grdMarcas.AllowSort = False
        Me.grdMarcas.AlternatingRows = True
        Me.grdMarcas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdMarcas.CaptionHeight = 22
        Me.grdMarcas.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdMarcas.EmptyRows = True
        Me.grdMarcas.ExtendRightColumn = True
        Me.grdMarcas.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdMarcas.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdMarcas.Images.Add(CType(resources.GetObject("grdMarcas.Images"), System.Drawing.Image))
        Me.grdMarcas.Images.Add(CType(resources.GetObject("grdMarcas.Images1"), System.Drawing.Image))
        Me.grdMarcas.Images.Add(CType(resources.GetObject("grdMarcas.Images2"), System.Drawing.Image))
        Me.grdMarcas.Images.Add(CType(resources.GetObject("grdMarcas.Images3"), System.Drawing.Image))
        Me.grdMarcas.Images.Add(CType(resources.GetObject("grdMarcas.Images4"), System.Drawing.Image))
        Me.grdMarcas.Images.Add(CType(resources.GetObject("grdMarcas.Images5"), System.Drawing.Image))
        Me.grdMarcas.Images.Add(CType(resources.GetObject("grdMarcas.Images6"), System.Drawing.Image))
        Me.grdMarcas.LinesPerRow = 2
        Me.grdMarcas.Location = New System.Drawing.Point(5, 237)
        Me.grdMarcas.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdMarcas.Name = "grdMarcas"
        Me.grdMarcas.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdMarcas.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdMarcas.PreviewInfo.ZoomFactor = 75.0R
        Me.grdMarcas.PrintInfo.PageSettings = CType(resources.GetObject("grdMarcas.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdMarcas.RecordSelectors = False
        Me.grdMarcas.RecordSelectorWidth = 17
        Me.grdMarcas.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdMarcas.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdMarcas.RowHeight = 24
        Me.grdMarcas.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdMarcas.Size = New System.Drawing.Size(404, 119)
        Me.grdMarcas.TabIndex = 159
        Me.grdMarcas.Text = "C1TrueDBGrid1"
        Me.grdMarcas.PropBag = resources.GetString("grdMarcas.PropBag")
        '
        'lblMarcas
        '
        Me.lblMarcas.AutoSize = True
        Me.lblMarcas.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMarcas.Location = New System.Drawing.Point(6, 217)
        Me.lblMarcas.Name = "lblMarcas"
        Me.lblMarcas.Size = New System.Drawing.Size(83, 17)
        Me.lblMarcas.TabIndex = 169
        Me.lblMarcas.Text = "Marcas con :"
        '
        'grdMain
        '
        Me.grdMain.AllowColMove = False
        Me.grdMain.AllowColSelect = False
        Me.grdMain.AllowFilter = False
        Me.grdMain.AllowRowSelect = False
        Me.grdMain.AllowSort = False
        Me.grdMain.AlternatingRows = True
        Me.grdMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdMain.CaptionHeight = 22
        Me.grdMain.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdMain.EmptyRows = True
        Me.grdMain.ExtendRightColumn = True
        Me.grdMain.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdMain.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdMain.Images.Add(CType(resources.GetObject("grdMain.Images"), System.Drawing.Image))
        Me.grdMain.Images.Add(CType(resources.GetObject("grdMain.Images1"), System.Drawing.Image))
        Me.grdMain.Images.Add(CType(resources.GetObject("grdMain.Images2"), System.Drawing.Image))
        Me.grdMain.Images.Add(CType(resources.GetObject("grdMain.Images3"), System.Drawing.Image))
        Me.grdMain.Images.Add(CType(resources.GetObject("grdMain.Images4"), System.Drawing.Image))
        Me.grdMain.Images.Add(CType(resources.GetObject("grdMain.Images5"), System.Drawing.Image))
        Me.grdMain.Images.Add(CType(resources.GetObject("grdMain.Images6"), System.Drawing.Image))
        Me.grdMain.LinesPerRow = 2
        Me.grdMain.Location = New System.Drawing.Point(5, 3)
        Me.grdMain.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdMain.Name = "grdMain"
        Me.grdMain.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdMain.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdMain.PreviewInfo.ZoomFactor = 75.0R
        Me.grdMain.PrintInfo.PageSettings = CType(resources.GetObject("grdMain.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdMain.RecordSelectors = False
        Me.grdMain.RecordSelectorWidth = 17
        Me.grdMain.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdMain.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdMain.RowHeight = 24
        Me.grdMain.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdMain.Size = New System.Drawing.Size(857, 199)
        Me.grdMain.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.GridNavigation
        Me.grdMain.TabIndex = 158
        Me.grdMain.Text = "C1TrueDBGrid1"
        Me.grdMain.PropBag = resources.GetString("grdMain.PropBag")
        '
        'CotizacionesDS
        '
        Me.CotizacionesDS.DataSetName = "CotizacionesDS"
        Me.CotizacionesDS.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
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
        Me.lblClienteFolio.Location = New System.Drawing.Point(6, 18)
        Me.lblClienteFolio.Name = "lblClienteFolio"
        Me.lblClienteFolio.Size = New System.Drawing.Size(107, 17)
        Me.lblClienteFolio.TabIndex = 121
        Me.lblClienteFolio.Text = "Tipo de Consulta"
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
        Me.btnBuscar.Location = New System.Drawing.Point(802, 19)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(60, 60)
        Me.btnBuscar.TabIndex = 167
        Me.btnBuscar.Text = "F3"
        Me.btnBuscar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnBuscar.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(220, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 17)
        Me.Label1.TabIndex = 166
        Me.Label1.Text = "Dato de Consulta"
        '
        'txtEditor
        '
        Me.txtEditor.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEditor.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEditor.Location = New System.Drawing.Point(223, 41)
        Me.txtEditor.Name = "txtEditor"
        Me.txtEditor.Size = New System.Drawing.Size(540, 25)
        Me.txtEditor.TabIndex = 167
        Me.txtEditor.Tag = Nothing
        '
        'gbConsulta
        '
        Me.gbConsulta.Controls.Add(Me.cboTipoConsulta)
        Me.gbConsulta.Controls.Add(Me.Label1)
        Me.gbConsulta.Controls.Add(Me.txtEditor)
        Me.gbConsulta.Controls.Add(Me.btnBuscar)
        Me.gbConsulta.Controls.Add(Me.lblClienteFolio)
        Me.gbConsulta.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbConsulta.Location = New System.Drawing.Point(5, 38)
        Me.gbConsulta.Name = "gbConsulta"
        Me.gbConsulta.Size = New System.Drawing.Size(869, 90)
        Me.gbConsulta.TabIndex = 170
        Me.gbConsulta.TabStop = False
        '
        'cboTipoConsulta
        '
        Me.cboTipoConsulta.FormattingEnabled = True
        Me.cboTipoConsulta.Items.AddRange(New Object() {"MARCA", "PRINCIPIO ACTIVO", "INDICACIONES", "CONTRAINDICACIONES", "CONTRAINDICACIONES POR MARCA", "INTERACCIONES"})
        Me.cboTipoConsulta.Location = New System.Drawing.Point(9, 41)
        Me.cboTipoConsulta.Name = "cboTipoConsulta"
        Me.cboTipoConsulta.Size = New System.Drawing.Size(208, 25)
        Me.cboTipoConsulta.TabIndex = 168
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(606, 513)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(268, 59)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 171
        Me.PictureBox1.TabStop = False
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(7, 512)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(422, 17)
        Me.Label3.TabIndex = 172
        Me.Label3.Text = "Doble click sobre el registro para ver más información sobre la marca."
        '
        'catFrmConsultaVademecum
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CerrarPantallaEsc = False
        Me.ClientSize = New System.Drawing.Size(880, 575)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.gbConsulta)
        Me.Controls.Add(Me.pnlListadoCotizaciones)
        Me.Name = "catFrmConsultaVademecum"
        Me.Text = " Consulta de Medicamentos - Vademécum"
        Me.Controls.SetChildIndex(Me.lblEncabezadoForma, 0)
        Me.Controls.SetChildIndex(Me.txtConsulta, 0)
        Me.Controls.SetChildIndex(Me.btnCerrar, 0)
        Me.Controls.SetChildIndex(Me.grdConsultaRapida, 0)
        Me.Controls.SetChildIndex(Me.pnlListadoCotizaciones, 0)
        Me.Controls.SetChildIndex(Me.gbConsulta, 0)
        Me.Controls.SetChildIndex(Me.PictureBox1, 0)
        Me.Controls.SetChildIndex(Me.Label3, 0)
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlListadoCotizaciones.ResumeLayout(False)
        Me.pnlListadoCotizaciones.PerformLayout()
        CType(Me.grdOtraInformacion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMarcas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CotizacionesDS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dvListado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbConsulta.ResumeLayout(False)
        Me.gbConsulta.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
