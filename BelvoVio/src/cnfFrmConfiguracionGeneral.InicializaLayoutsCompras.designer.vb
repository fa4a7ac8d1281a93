Partial Class cnfFrmConfiguracionGeneral
    Inherits BelvoVio.cnfFrmBase

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cnfFrmConfiguracionGeneral))
        Me.btnAbrirOfertasPedido.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAbrirOfertasPedido.Location = New System.Drawing.Point(544, 146)
        Me.btnAbrirOfertasPedido.Name = "btnAbrirOfertasPedido"
        Me.btnAbrirOfertasPedido.Size = New System.Drawing.Size(38, 38)
        Me.btnAbrirOfertasPedido.TabIndex = 3
        Me.btnAbrirOfertasPedido.UseVisualStyleBackColor = False
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label67.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(20, 316)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(164, 18)
        Me.Label67.TabIndex = 15
        Me.Label67.Text = "Descuento Financiero"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label68.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(20, 292)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(210, 18)
        Me.Label68.TabIndex = 14
        Me.Label68.Text = "Límite de Artículos sin Cargo"
        Me.Label68.Visible = False
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label70.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(20, 242)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(147, 18)
        Me.Label70.TabIndex = 12
        Me.Label70.Text = "Artículos con Cargo"
        Me.Label70.Visible = False
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label71.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(20, 217)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(209, 18)
        Me.Label71.TabIndex = 11
        Me.Label71.Text = "Descuento Oferta sin Escala"
        Me.Label71.Visible = False
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label72.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(20, 192)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(121, 18)
        Me.Label72.TabIndex = 10
        Me.Label72.Text = "Precio Farmacia"
        Me.Label72.Visible = False
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label73.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(20, 167)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(93, 18)
        Me.Label73.TabIndex = 9
        Me.Label73.Text = "Descripción"
        Me.Label73.Visible = False
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label74.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(20, 142)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(59, 18)
        Me.Label74.TabIndex = 8
        Me.Label74.Text = "Código"
        Me.Label74.Visible = False
        '
        'Label77
        '
        Me.Label77.AllowDrop = True
        Me.Label77.Location = New System.Drawing.Point(11, 86)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(85, 24)
        Me.Label77.TabIndex = 1
        Me.Label77.Text = "Directorio"
        '
        'TabPage8
        '
        Me.TabPage8.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.TabPage8.Controls.Add(Me.Label92)
        Me.TabPage8.Controls.Add(Me.Label93)
        Me.TabPage8.Controls.Add(Me.grdFacturas)
        Me.TabPage8.Controls.Add(Me.txtUsuarioFTPFacturasElectronicas)
        Me.TabPage8.Controls.Add(Me.txtRutaFTPFacturasElectronicas)
        Me.TabPage8.Controls.Add(Me.txtContraseñaFTPFacturasElectronicas)
        Me.TabPage8.Controls.Add(Me.btnAbrirFacturasElectronicas)
        Me.TabPage8.Controls.Add(Me.Label78)
        Me.TabPage8.Controls.Add(Me.txtRutaFacturasElectronicas)
        Me.TabPage8.Controls.Add(Me.Label79)
        Me.TabPage8.Controls.Add(Me.Label80)
        Me.TabPage8.Controls.Add(Me.Label81)
        Me.TabPage8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage8.Location = New System.Drawing.Point(4, 44)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(707, 302)
        Me.TabPage8.TabIndex = 4
        Me.TabPage8.Text = "Facturas"
        '
        'Label92
        '
        Me.Label92.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.DarkRed
        Me.Label92.Location = New System.Drawing.Point(26, 111)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(470, 17)
        Me.Label92.TabIndex = 179
        Me.Label92.Text = "Ruta local del equipo de la que se van a leer los archivos para integrarlos al si" & _
            "stema."
        '
        'Label93
        '
        Me.Label93.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.ForeColor = System.Drawing.Color.DarkRed
        Me.Label93.Location = New System.Drawing.Point(26, 66)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(470, 17)
        Me.Label93.TabIndex = 178
        Me.Label93.Text = "Datos de acceso al FTP de donde se descargará el archivo de facturas, solo si es " & _
            "necesario."
        '
        'grdFacturas
        '
        Me.grdFacturas.AllowColMove = False
        Me.grdFacturas.AllowColSelect = False
        Me.grdFacturas.AllowFilter = False
        Me.grdFacturas.AllowRowSelect = False
        Me.grdFacturas.AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.None
        Me.grdFacturas.AllowSort = False
        Me.grdFacturas.AlternatingRows = True
        Me.grdFacturas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdFacturas.CaptionHeight = 22
        Me.grdFacturas.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdFacturas.DataMember = "FacturasGridDT"
        Me.grdFacturas.DataSource = Me.ConfiguracionGeneralDS
        Me.grdFacturas.EmptyRows = True
        Me.grdFacturas.ExtendRightColumn = True
        Me.grdFacturas.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdFacturas.Images.Add(CType(resources.GetObject("grdFacturas.Images"), System.Drawing.Image))
        Me.grdFacturas.Images.Add(CType(resources.GetObject("grdFacturas.Images1"), System.Drawing.Image))
        Me.grdFacturas.Images.Add(CType(resources.GetObject("grdFacturas.Images2"), System.Drawing.Image))
        Me.grdFacturas.Images.Add(CType(resources.GetObject("grdFacturas.Images3"), System.Drawing.Image))
        Me.grdFacturas.Images.Add(CType(resources.GetObject("grdFacturas.Images4"), System.Drawing.Image))
        Me.grdFacturas.Images.Add(CType(resources.GetObject("grdFacturas.Images5"), System.Drawing.Image))
        Me.grdFacturas.Images.Add(CType(resources.GetObject("grdFacturas.Images6"), System.Drawing.Image))
        Me.grdFacturas.LinesPerRow = 2
        Me.grdFacturas.Location = New System.Drawing.Point(14, 135)
        Me.grdFacturas.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdFacturas.Name = "grdFacturas"
        Me.grdFacturas.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdFacturas.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdFacturas.PreviewInfo.ZoomFactor = 75.0R
        Me.grdFacturas.PrintInfo.PageSettings = CType(resources.GetObject("grdFacturas.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdFacturas.RecordSelectors = False
        Me.grdFacturas.RecordSelectorWidth = 17
        Me.grdFacturas.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdFacturas.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdFacturas.RowHeight = 20
        Me.grdFacturas.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdFacturas.Size = New System.Drawing.Size(680, 149)
        Me.grdFacturas.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.ColumnNavigation
        Me.grdFacturas.TabIndex = 4
        Me.grdFacturas.Text = "C1TrueDBGrid1"
        Me.grdFacturas.PropBag = resources.GetString("grdFacturas.PropBag")
        '
        'txtUsuarioFTPFacturasElectronicas
        '
        Me.txtUsuarioFTPFacturasElectronicas.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUsuarioFTPFacturasElectronicas.Location = New System.Drawing.Point(73, 36)
        Me.txtUsuarioFTPFacturasElectronicas.MaxLength = 30
        Me.txtUsuarioFTPFacturasElectronicas.Name = "txtUsuarioFTPFacturasElectronicas"
        Me.txtUsuarioFTPFacturasElectronicas.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtUsuarioFTPFacturasElectronicas.Size = New System.Drawing.Size(250, 23)
        Me.txtUsuarioFTPFacturasElectronicas.TabIndex = 1
        Me.txtUsuarioFTPFacturasElectronicas.Tag = Nothing
        '
        'txtRutaFTPFacturasElectronicas
        '
        Me.txtRutaFTPFacturasElectronicas.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRutaFTPFacturasElectronicas.Location = New System.Drawing.Point(73, 9)
        Me.txtRutaFTPFacturasElectronicas.MaxLength = 100
        Me.txtRutaFTPFacturasElectronicas.Name = "txtRutaFTPFacturasElectronicas"
        Me.txtRutaFTPFacturasElectronicas.Size = New System.Drawing.Size(621, 25)
        Me.txtRutaFTPFacturasElectronicas.TabIndex = 0
        Me.txtRutaFTPFacturasElectronicas.Tag = Nothing
        '
        'txtContraseñaFTPFacturasElectronicas
        '
        Me.txtContraseñaFTPFacturasElectronicas.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContraseñaFTPFacturasElectronicas.Location = New System.Drawing.Point(444, 36)
        Me.txtContraseñaFTPFacturasElectronicas.MaxLength = 30
        Me.txtContraseñaFTPFacturasElectronicas.Name = "txtContraseñaFTPFacturasElectronicas"
        Me.txtContraseñaFTPFacturasElectronicas.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtContraseñaFTPFacturasElectronicas.Size = New System.Drawing.Size(250, 25)
        Me.txtContraseñaFTPFacturasElectronicas.TabIndex = 2
        Me.txtContraseñaFTPFacturasElectronicas.Tag = Nothing
        '
        'btnAbrirFacturasElectronicas
        '
        Me.btnAbrirFacturasElectronicas.BackColor = System.Drawing.Color.LightGray
        Me.btnAbrirFacturasElectronicas.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAbrirFacturasElectronicas.Enabled = False
        Me.btnAbrirFacturasElectronicas.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAbrirFacturasElectronicas.Location = New System.Drawing.Point(541, 167)
        Me.btnAbrirFacturasElectronicas.Name = "btnAbrirFacturasElectronicas"
        Me.btnAbrirFacturasElectronicas.Size = New System.Drawing.Size(38, 38)
        Me.btnAbrirFacturasElectronicas.TabIndex = 7
        Me.btnAbrirFacturasElectronicas.UseVisualStyleBackColor = False
        '
        'Label78
        '
        Me.Label78.AllowDrop = True
        Me.Label78.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(11, 9)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(85, 24)
        Me.Label78.TabIndex = 10
        Me.Label78.Text = "Ruta FTP"
        '
        'txtRutaFacturasElectronicas
        '
        Me.txtRutaFacturasElectronicas.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRutaFacturasElectronicas.Location = New System.Drawing.Point(73, 83)
        Me.txtRutaFacturasElectronicas.MaxLength = 150
        Me.txtRutaFacturasElectronicas.Name = "txtRutaFacturasElectronicas"
        Me.txtRutaFacturasElectronicas.Size = New System.Drawing.Size(621, 25)
        Me.txtRutaFacturasElectronicas.TabIndex = 3
        Me.txtRutaFacturasElectronicas.Tag = Nothing
        '
        'Label79
        '
        Me.Label79.AllowDrop = True
        Me.Label79.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(360, 39)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(85, 24)
        Me.Label79.TabIndex = 14
        Me.Label79.Text = "Contraseña"
        '
        'Label80
        '
        Me.Label80.AllowDrop = True
        Me.Label80.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(11, 39)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(56, 24)
        Me.Label80.TabIndex = 12
        Me.Label80.Text = "Usuario"
        '
        'Label81
        '
        Me.Label81.AllowDrop = True
        Me.Label81.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(11, 86)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(85, 24)
        Me.Label81.TabIndex = 5
        Me.Label81.Text = "Directorio"
        '
        'TabPage9
        '
        Me.TabPage9.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.TabPage9.Controls.Add(Me.Label114)
        Me.TabPage9.Controls.Add(Me.txtRutaCatalogo)
        Me.TabPage9.Controls.Add(Me.Label119)
        Me.TabPage9.Controls.Add(Me.Label115)
        Me.TabPage9.Controls.Add(Me.grdCatalogo)
        Me.TabPage9.Controls.Add(Me.txtUsuarioFTPCatalogo)
        Me.TabPage9.Controls.Add(Me.txtRutaFTPCatalogo)
        Me.TabPage9.Controls.Add(Me.txtContraseñaFTPCatalogo)
        Me.TabPage9.Controls.Add(Me.Label116)
        Me.TabPage9.Controls.Add(Me.Label117)
        Me.TabPage9.Controls.Add(Me.Label118)
        Me.TabPage9.Location = New System.Drawing.Point(4, 44)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(707, 302)
        Me.TabPage9.TabIndex = 5
        Me.TabPage9.Text = "Catálogo"
        '
        'Label114
        '
        Me.Label114.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.ForeColor = System.Drawing.Color.DarkRed
        Me.Label114.Location = New System.Drawing.Point(26, 111)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(470, 17)
        Me.Label114.TabIndex = 189
        Me.Label114.Text = "Ruta local del equipo de la que se van a leer los archivos para integrarlos al si" & _
            "stema"
        '
        'txtRutaCatalogo
        '
        Me.txtRutaCatalogo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRutaCatalogo.Location = New System.Drawing.Point(73, 83)
        Me.txtRutaCatalogo.MaxLength = 150
        Me.txtRutaCatalogo.Name = "txtRutaCatalogo"
        Me.txtRutaCatalogo.Size = New System.Drawing.Size(621, 25)
        Me.txtRutaCatalogo.TabIndex = 3
        Me.txtRutaCatalogo.Tag = Nothing
        '
        'Label119
        '
        Me.Label119.AllowDrop = True
        Me.Label119.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.Location = New System.Drawing.Point(11, 86)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(85, 24)
        Me.Label119.TabIndex = 190
        Me.Label119.Text = "Directorio"
        '
        'Label115
        '
        Me.Label115.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.ForeColor = System.Drawing.Color.DarkRed
        Me.Label115.Location = New System.Drawing.Point(26, 66)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(500, 17)
        Me.Label115.TabIndex = 188
        Me.Label115.Text = "Datos de acceso al FTP de donde se descargará el archivo del catálogo, solo si es" & _
            " necesario."
        '
        'grdCatalogo
        '
        Me.grdCatalogo.AllowColMove = False
        Me.grdCatalogo.AllowColSelect = False
        Me.grdCatalogo.AllowFilter = False
        Me.grdCatalogo.AllowRowSelect = False
        Me.grdCatalogo.AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.None
        Me.grdCatalogo.AllowSort = False
        Me.grdCatalogo.AlternatingRows = True
        Me.grdCatalogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdCatalogo.CaptionHeight = 22
        Me.grdCatalogo.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdCatalogo.DataMember = "CatalogoGridDT"
        Me.grdCatalogo.DataSource = Me.ConfiguracionGeneralDS
        Me.grdCatalogo.EmptyRows = True
        Me.grdCatalogo.ExtendRightColumn = True
        Me.grdCatalogo.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdCatalogo.Images.Add(CType(resources.GetObject("grdCatalogo.Images"), System.Drawing.Image))
        Me.grdCatalogo.Images.Add(CType(resources.GetObject("grdCatalogo.Images1"), System.Drawing.Image))
        Me.grdCatalogo.Images.Add(CType(resources.GetObject("grdCatalogo.Images2"), System.Drawing.Image))
        Me.grdCatalogo.Images.Add(CType(resources.GetObject("grdCatalogo.Images3"), System.Drawing.Image))
        Me.grdCatalogo.Images.Add(CType(resources.GetObject("grdCatalogo.Images4"), System.Drawing.Image))
        Me.grdCatalogo.Images.Add(CType(resources.GetObject("grdCatalogo.Images5"), System.Drawing.Image))
        Me.grdCatalogo.Images.Add(CType(resources.GetObject("grdCatalogo.Images6"), System.Drawing.Image))
        Me.grdCatalogo.LinesPerRow = 2
        Me.grdCatalogo.Location = New System.Drawing.Point(14, 135)
        Me.grdCatalogo.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdCatalogo.Name = "grdCatalogo"
        Me.grdCatalogo.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdCatalogo.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdCatalogo.PreviewInfo.ZoomFactor = 75.0R
        Me.grdCatalogo.PrintInfo.PageSettings = CType(resources.GetObject("grdCatalogo.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdCatalogo.RecordSelectors = False
        Me.grdCatalogo.RecordSelectorWidth = 17
        Me.grdCatalogo.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdCatalogo.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdCatalogo.RowHeight = 20
        Me.grdCatalogo.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdCatalogo.Size = New System.Drawing.Size(680, 149)
        Me.grdCatalogo.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.ColumnNavigation
        Me.grdCatalogo.TabIndex = 4
        Me.grdCatalogo.Text = "C1TrueDBGrid1"
        Me.grdCatalogo.PropBag = resources.GetString("grdCatalogo.PropBag")
        '
        'txtUsuarioFTPCatalogo
        '
        Me.txtUsuarioFTPCatalogo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUsuarioFTPCatalogo.Location = New System.Drawing.Point(73, 36)
        Me.txtUsuarioFTPCatalogo.MaxLength = 30
        Me.txtUsuarioFTPCatalogo.Name = "txtUsuarioFTPCatalogo"
        Me.txtUsuarioFTPCatalogo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtUsuarioFTPCatalogo.Size = New System.Drawing.Size(250, 25)
        Me.txtUsuarioFTPCatalogo.TabIndex = 1
        Me.txtUsuarioFTPCatalogo.Tag = Nothing
        '
        'txtRutaFTPCatalogo
        '
        Me.txtRutaFTPCatalogo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRutaFTPCatalogo.Location = New System.Drawing.Point(73, 9)
        Me.txtRutaFTPCatalogo.MaxLength = 100
        Me.txtRutaFTPCatalogo.Name = "txtRutaFTPCatalogo"
        Me.txtRutaFTPCatalogo.Size = New System.Drawing.Size(621, 25)
        Me.txtRutaFTPCatalogo.TabIndex = 0
        Me.txtRutaFTPCatalogo.Tag = Nothing
        '
        'txtContraseñaFTPCatalogo
        '
        Me.txtContraseñaFTPCatalogo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContraseñaFTPCatalogo.Location = New System.Drawing.Point(444, 36)
        Me.txtContraseñaFTPCatalogo.MaxLength = 30
        Me.txtContraseñaFTPCatalogo.Name = "txtContraseñaFTPCatalogo"
        Me.txtContraseñaFTPCatalogo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtContraseñaFTPCatalogo.Size = New System.Drawing.Size(250, 25)
        Me.txtContraseñaFTPCatalogo.TabIndex = 2
        Me.txtContraseñaFTPCatalogo.Tag = Nothing
        '
        'Label116
        '
        Me.Label116.AllowDrop = True
        Me.Label116.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.Location = New System.Drawing.Point(11, 9)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(85, 24)
        Me.Label116.TabIndex = 184
        Me.Label116.Text = "Ruta FTP"
        '
        'Label117
        '
        Me.Label117.AllowDrop = True
        Me.Label117.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.Location = New System.Drawing.Point(360, 39)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(85, 24)
        Me.Label117.TabIndex = 186
        Me.Label117.Text = "Contraseña"
        '
        'Label118
        '
        Me.Label118.AllowDrop = True
        Me.Label118.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.Location = New System.Drawing.Point(11, 39)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(56, 24)
        Me.Label118.TabIndex = 185
        Me.Label118.Text = "Usuario"
        '
        'TabPage12
        '
        Me.TabPage12.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.TabPage12.Controls.Add(Me.Label160)
        Me.TabPage12.Controls.Add(Me.txtGrupo)
        Me.TabPage12.Controls.Add(Me.Label153)
        Me.TabPage12.Controls.Add(Me.grdNotasCreditoRecip)
        Me.TabPage12.Controls.Add(Me.Label147)
        Me.TabPage12.Controls.Add(Me.Label148)
        Me.TabPage12.Controls.Add(Me.txtUsuarioFTPBonificacionNC)
        Me.TabPage12.Controls.Add(Me.txtRutaFTPBonificacionNC)
        Me.TabPage12.Controls.Add(Me.txtContraseñaFTPBonificacionNC)
        Me.TabPage12.Controls.Add(Me.Label149)
        Me.TabPage12.Controls.Add(Me.Label150)
        Me.TabPage12.Controls.Add(Me.Label151)
        Me.TabPage12.Controls.Add(Me.txtRutaBonificacionNC)
        Me.TabPage12.Controls.Add(Me.Label152)
        Me.TabPage12.Location = New System.Drawing.Point(4, 44)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Size = New System.Drawing.Size(707, 302)
        Me.TabPage12.TabIndex = 6
        Me.TabPage12.Text = "Bonificación Notas Crédito"
        '
        'Label160
        '
        Me.Label160.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label160.ForeColor = System.Drawing.Color.DarkRed
        Me.Label160.Location = New System.Drawing.Point(25, 277)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(457, 14)
        Me.Label160.TabIndex = 192
        Me.Label160.Text = "Grupo en el que esta clasificada la farmacia según el proveedor."
        '
        'txtGrupo
        '
        Me.txtGrupo.AcceptsEscape = False
        Me.txtGrupo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtGrupo.EditMask = "9999999999"
        Me.txtGrupo.EmptyAsNull = True
        Me.txtGrupo.Location = New System.Drawing.Point(54, 248)
        Me.txtGrupo.MaskInfo.ShowLiterals = CType(2, C1.Win.C1Input.ShowLiteralsEnum)
        Me.txtGrupo.MaxLength = 10
        Me.txtGrupo.Name = "txtGrupo"
        Me.txtGrupo.Size = New System.Drawing.Size(115, 25)
        Me.txtGrupo.TabIndex = 190
        Me.txtGrupo.Tag = Nothing
        Me.txtGrupo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Location = New System.Drawing.Point(11, 251)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(45, 17)
        Me.Label153.TabIndex = 191
        Me.Label153.Text = "Grupo"
        '
        'grdNotasCreditoRecip
        '
        Me.grdNotasCreditoRecip.AllowColMove = False
        Me.grdNotasCreditoRecip.AllowColSelect = False
        Me.grdNotasCreditoRecip.AllowFilter = False
        Me.grdNotasCreditoRecip.AllowRowSelect = False
        Me.grdNotasCreditoRecip.AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.None
        Me.grdNotasCreditoRecip.AllowSort = False
        Me.grdNotasCreditoRecip.AlternatingRows = True
        Me.grdNotasCreditoRecip.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdNotasCreditoRecip.CaptionHeight = 22
        Me.grdNotasCreditoRecip.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdNotasCreditoRecip.DataMember = "BonificacionNCGridDT"
        Me.grdNotasCreditoRecip.DataSource = Me.ConfiguracionGeneralDS
        Me.grdNotasCreditoRecip.EmptyRows = True
        Me.grdNotasCreditoRecip.ExtendRightColumn = True
        Me.grdNotasCreditoRecip.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdNotasCreditoRecip.Images.Add(CType(resources.GetObject("grdNotasCreditoRecip.Images"), System.Drawing.Image))
        Me.grdNotasCreditoRecip.Images.Add(CType(resources.GetObject("grdNotasCreditoRecip.Images1"), System.Drawing.Image))
        Me.grdNotasCreditoRecip.Images.Add(CType(resources.GetObject("grdNotasCreditoRecip.Images2"), System.Drawing.Image))
        Me.grdNotasCreditoRecip.Images.Add(CType(resources.GetObject("grdNotasCreditoRecip.Images3"), System.Drawing.Image))
        Me.grdNotasCreditoRecip.Images.Add(CType(resources.GetObject("grdNotasCreditoRecip.Images4"), System.Drawing.Image))
        Me.grdNotasCreditoRecip.Images.Add(CType(resources.GetObject("grdNotasCreditoRecip.Images5"), System.Drawing.Image))
        Me.grdNotasCreditoRecip.Images.Add(My.Resources.Resources.PHEBannerEncabezadoGrid31)
        Me.grdNotasCreditoRecip.LinesPerRow = 2
        Me.grdNotasCreditoRecip.Location = New System.Drawing.Point(14, 135)
        Me.grdNotasCreditoRecip.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdNotasCreditoRecip.Name = "grdNotasCreditoRecip"
        Me.grdNotasCreditoRecip.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdNotasCreditoRecip.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdNotasCreditoRecip.PreviewInfo.ZoomFactor = 75.0R
        Me.grdNotasCreditoRecip.PrintInfo.PageSettings = CType(resources.GetObject("grdNotasCreditoRecip.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdNotasCreditoRecip.RecordSelectors = False
        Me.grdNotasCreditoRecip.RecordSelectorWidth = 17
        Me.grdNotasCreditoRecip.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdNotasCreditoRecip.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdNotasCreditoRecip.RowHeight = 20
        Me.grdNotasCreditoRecip.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdNotasCreditoRecip.Size = New System.Drawing.Size(680, 110)
        Me.grdNotasCreditoRecip.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.ColumnNavigation
        Me.grdNotasCreditoRecip.TabIndex = 189
        Me.grdNotasCreditoRecip.Text = "C1TrueDBGrid4"
        Me.grdNotasCreditoRecip.PropBag = resources.GetString("grdNotasCreditoRecip.PropBag")
        '
        'Label147
        '
        Me.Label147.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.ForeColor = System.Drawing.Color.DarkRed
        Me.Label147.Location = New System.Drawing.Point(26, 111)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(613, 18)
        Me.Label147.TabIndex = 188
        Me.Label147.Text = "Ruta local del equipo de la que se van a leer los archivos para integrarlos al si" & _
            "stema, no incluir nombre del archivo."
        '
        'Label148
        '
        Me.Label148.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label148.ForeColor = System.Drawing.Color.DarkRed
        Me.Label148.Location = New System.Drawing.Point(26, 66)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(500, 17)
        Me.Label148.TabIndex = 187
        Me.Label148.Text = "Datos de acceso al FTP de donde se descargarán las bonificaciones NC, solo si es " & _
            "necesario."
        '
        'txtUsuarioFTPBonificacionNC
        '
        Me.txtUsuarioFTPBonificacionNC.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUsuarioFTPBonificacionNC.Location = New System.Drawing.Point(73, 36)
        Me.txtUsuarioFTPBonificacionNC.MaxLength = 30
        Me.txtUsuarioFTPBonificacionNC.Name = "txtUsuarioFTPBonificacionNC"
        Me.txtUsuarioFTPBonificacionNC.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtUsuarioFTPBonificacionNC.Size = New System.Drawing.Size(250, 25)
        Me.txtUsuarioFTPBonificacionNC.TabIndex = 179
        Me.txtUsuarioFTPBonificacionNC.Tag = Nothing
        '
        'txtRutaFTPBonificacionNC
        '
        Me.txtRutaFTPBonificacionNC.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRutaFTPBonificacionNC.Location = New System.Drawing.Point(73, 9)
        Me.txtRutaFTPBonificacionNC.MaxLength = 100
        Me.txtRutaFTPBonificacionNC.Name = "txtRutaFTPBonificacionNC"
        Me.txtRutaFTPBonificacionNC.Size = New System.Drawing.Size(621, 25)
        Me.txtRutaFTPBonificacionNC.TabIndex = 178
        Me.txtRutaFTPBonificacionNC.Tag = Nothing
        '
        'txtContraseñaFTPBonificacionNC
        '
        Me.txtContraseñaFTPBonificacionNC.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContraseñaFTPBonificacionNC.Location = New System.Drawing.Point(444, 36)
        Me.txtContraseñaFTPBonificacionNC.MaxLength = 30
        Me.txtContraseñaFTPBonificacionNC.Name = "txtContraseñaFTPBonificacionNC"
        Me.txtContraseñaFTPBonificacionNC.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtContraseñaFTPBonificacionNC.Size = New System.Drawing.Size(250, 25)
        Me.txtContraseñaFTPBonificacionNC.TabIndex = 181
        Me.txtContraseñaFTPBonificacionNC.Tag = Nothing
        '
        'Label149
        '
        Me.Label149.AllowDrop = True
        Me.Label149.Location = New System.Drawing.Point(11, 9)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(82, 24)
        Me.Label149.TabIndex = 183
        Me.Label149.Text = "Ruta FTP"
        '
        'Label150
        '
        Me.Label150.AllowDrop = True
        Me.Label150.Location = New System.Drawing.Point(360, 39)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(82, 24)
        Me.Label150.TabIndex = 185
        Me.Label150.Text = "Contraseña"
        '
        'Label151
        '
        Me.Label151.AllowDrop = True
        Me.Label151.Location = New System.Drawing.Point(11, 39)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(53, 24)
        Me.Label151.TabIndex = 184
        Me.Label151.Text = "Usuario"
        '
        'txtRutaBonificacionNC
        '
        Me.txtRutaBonificacionNC.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRutaBonificacionNC.Location = New System.Drawing.Point(73, 83)
        Me.txtRutaBonificacionNC.MaxLength = 150
        Me.txtRutaBonificacionNC.Name = "txtRutaBonificacionNC"
        Me.txtRutaBonificacionNC.Size = New System.Drawing.Size(621, 25)
        Me.txtRutaBonificacionNC.TabIndex = 182
        Me.txtRutaBonificacionNC.Tag = Nothing
        '
        'Label152
        '
        Me.Label152.AllowDrop = True
        Me.Label152.Location = New System.Drawing.Point(11, 86)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(66, 18)
        Me.Label152.TabIndex = 180
        Me.Label152.Text = "Directorio"
        '
        'TabPage13
        '
        Me.TabPage13.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.TabPage13.Controls.Add(Me.txtNODO)
        Me.TabPage13.Controls.Add(Me.lbletiqueta)
        Me.TabPage13.Controls.Add(Me.Label154)
        Me.TabPage13.Controls.Add(Me.Label155)
        Me.TabPage13.Controls.Add(Me.txtUsuarioFTPPedidoElectronico)
        Me.TabPage13.Controls.Add(Me.txtRutaFTPPedidoElectronico)
        Me.TabPage13.Controls.Add(Me.txtContraseñaFTPPedidoElectronico)
        Me.TabPage13.Controls.Add(Me.Label156)
        Me.TabPage13.Controls.Add(Me.Label157)
        Me.TabPage13.Controls.Add(Me.Label158)
        Me.TabPage13.Controls.Add(Me.txtRutaPedidoElectronico)
        Me.TabPage13.Controls.Add(Me.Label159)
        Me.TabPage13.Location = New System.Drawing.Point(4, 44)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage13.Size = New System.Drawing.Size(707, 302)
        Me.TabPage13.TabIndex = 7
        Me.TabPage13.Text = "Pedido Electrónico"
        '
        'txtNODO
        '
        Me.txtNODO.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNODO.Location = New System.Drawing.Point(61, 131)
        Me.txtNODO.MaxLength = 50
        Me.txtNODO.Name = "txtNODO"
        Me.txtNODO.Size = New System.Drawing.Size(126, 25)
        Me.txtNODO.TabIndex = 188
        Me.txtNODO.Tag = Nothing
        '
        'lbletiqueta
        '
        Me.lbletiqueta.AllowDrop = True
        Me.lbletiqueta.Location = New System.Drawing.Point(11, 135)
        Me.lbletiqueta.Name = "lbletiqueta"
        Me.lbletiqueta.Size = New System.Drawing.Size(53, 24)
        Me.lbletiqueta.TabIndex = 189
        Me.lbletiqueta.Text = "NODO"
        '
        'Label154
        '
        Me.Label154.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label154.ForeColor = System.Drawing.Color.DarkRed
        Me.Label154.Location = New System.Drawing.Point(26, 111)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(470, 17)
        Me.Label154.TabIndex = 187
        Me.Label154.Text = "Ruta local del equipo de la que se van a leer los archivos de pedidos para subirl" & _
            "os al FTP."
        '
        'Label155
        '
        Me.Label155.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label155.ForeColor = System.Drawing.Color.DarkRed
        Me.Label155.Location = New System.Drawing.Point(26, 66)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(470, 17)
        Me.Label155.TabIndex = 186
        Me.Label155.Text = "Datos de acceso al FTP a donde se subirán los pedidos electrónicos, solo si es ne" & _
            "cesario."
        '
        'txtUsuarioFTPPedidoElectronico
        '
        Me.txtUsuarioFTPPedidoElectronico.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUsuarioFTPPedidoElectronico.Location = New System.Drawing.Point(73, 36)
        Me.txtUsuarioFTPPedidoElectronico.MaxLength = 30
        Me.txtUsuarioFTPPedidoElectronico.Name = "txtUsuarioFTPPedidoElectronico"
        Me.txtUsuarioFTPPedidoElectronico.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtUsuarioFTPPedidoElectronico.Size = New System.Drawing.Size(250, 25)
        Me.txtUsuarioFTPPedidoElectronico.TabIndex = 179
        Me.txtUsuarioFTPPedidoElectronico.Tag = Nothing
        '
        'txtRutaFTPPedidoElectronico
        '
        Me.txtRutaFTPPedidoElectronico.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRutaFTPPedidoElectronico.Location = New System.Drawing.Point(73, 9)
        Me.txtRutaFTPPedidoElectronico.MaxLength = 100
        Me.txtRutaFTPPedidoElectronico.Name = "txtRutaFTPPedidoElectronico"
        Me.txtRutaFTPPedidoElectronico.Size = New System.Drawing.Size(621, 25)
        Me.txtRutaFTPPedidoElectronico.TabIndex = 178
        Me.txtRutaFTPPedidoElectronico.Tag = Nothing
        '
        'txtContraseñaFTPPedidoElectronico
        '
        Me.txtContraseñaFTPPedidoElectronico.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContraseñaFTPPedidoElectronico.Location = New System.Drawing.Point(444, 36)
        Me.txtContraseñaFTPPedidoElectronico.MaxLength = 30
        Me.txtContraseñaFTPPedidoElectronico.Name = "txtContraseñaFTPPedidoElectronico"
        Me.txtContraseñaFTPPedidoElectronico.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtContraseñaFTPPedidoElectronico.Size = New System.Drawing.Size(250, 25)
        Me.txtContraseñaFTPPedidoElectronico.TabIndex = 181
        Me.txtContraseñaFTPPedidoElectronico.Tag = Nothing
        '
        'Label156
        '
        Me.Label156.AllowDrop = True
        Me.Label156.Location = New System.Drawing.Point(11, 9)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(82, 24)
        Me.Label156.TabIndex = 183
        Me.Label156.Text = "Ruta FTP"
        '
        'Label157
        '
        Me.Label157.AllowDrop = True
        Me.Label157.Location = New System.Drawing.Point(360, 39)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(82, 24)
        Me.Label157.TabIndex = 185
        Me.Label157.Text = "Contraseña"
        '
        'Label158
        '
        Me.Label158.AllowDrop = True
        Me.Label158.Location = New System.Drawing.Point(11, 39)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(53, 24)
        Me.Label158.TabIndex = 184
        Me.Label158.Text = "Usuario"
        '
        'txtRutaPedidoElectronico
        '
        Me.txtRutaPedidoElectronico.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRutaPedidoElectronico.Location = New System.Drawing.Point(73, 83)
        Me.txtRutaPedidoElectronico.MaxLength = 150
        Me.txtRutaPedidoElectronico.Name = "txtRutaPedidoElectronico"
        Me.txtRutaPedidoElectronico.Size = New System.Drawing.Size(621, 25)
        Me.txtRutaPedidoElectronico.TabIndex = 182
        Me.txtRutaPedidoElectronico.Tag = Nothing
        '
        'Label159
        '
        Me.Label159.AllowDrop = True
        Me.Label159.Location = New System.Drawing.Point(11, 86)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(66, 18)
        Me.Label159.TabIndex = 180
        Me.Label159.Text = "Directorio"
        '
        'txtNombreProveedor
        '
        Me.txtNombreProveedor.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombreProveedor.Location = New System.Drawing.Point(84, 12)
        Me.txtNombreProveedor.MaxLength = 100
        Me.txtNombreProveedor.Name = "txtNombreProveedor"
        Me.txtNombreProveedor.Size = New System.Drawing.Size(631, 25)
        Me.txtNombreProveedor.TabIndex = 0
        Me.txtNombreProveedor.Tag = Nothing
        '
        'Label44
        '
        Me.Label44.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.DarkRed
        Me.Label44.Location = New System.Drawing.Point(31, 39)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(470, 17)
        Me.Label44.TabIndex = 17
        Me.Label44.Text = "Seleccionar el proveedor para configurar sus interfaces o para consultarlas"
        '
        'lblProveedor
        '
        Me.lblProveedor.AutoSize = True
        Me.lblProveedor.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProveedor.Location = New System.Drawing.Point(11, 14)
        Me.lblProveedor.Name = "lblProveedor"
        Me.lblProveedor.Size = New System.Drawing.Size(69, 17)
        Me.lblProveedor.TabIndex = 0
        Me.lblProveedor.Text = "Proveedor"
        '
        'pnlCompras
        '
        Me.pnlCompras.Controls.Add(Me.Label164)
        Me.pnlCompras.Controls.Add(Me.Label187)
        Me.pnlCompras.Controls.Add(Me.txtPorcentajeVentajaProveedor)
        Me.pnlCompras.Controls.Add(Me.Label186)
        Me.pnlCompras.Controls.Add(Me.Label184)
        Me.pnlCompras.Controls.Add(Me.Label185)
        Me.pnlCompras.Controls.Add(Me.txtNombreProveedorPedidos)
        Me.pnlCompras.Controls.Add(Me.Label113)
        Me.pnlCompras.Controls.Add(Me.Label35)
        Me.pnlCompras.Controls.Add(Me.txtDiasVenta)
        Me.pnlCompras.Controls.Add(Me.Label36)
        Me.pnlCompras.Controls.Add(Me.chkPedidosReposicion)
        Me.pnlCompras.Location = New System.Drawing.Point(180, 50)
        Me.pnlCompras.Name = "pnlCompras"
        Me.pnlCompras.Size = New System.Drawing.Size(720, 519)
        Me.pnlCompras.TabIndex = 161
        Me.pnlCompras.Visible = False
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label164.Location = New System.Drawing.Point(218, 230)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(19, 17)
        Me.Label164.TabIndex = 26
        Me.Label164.Text = "%"
        '
        'Label187
        '
        Me.Label187.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label187.ForeColor = System.Drawing.Color.DarkRed
        Me.Label187.Location = New System.Drawing.Point(30, 258)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(631, 35)
        Me.Label187.TabIndex = 25
    End Sub

End Class
