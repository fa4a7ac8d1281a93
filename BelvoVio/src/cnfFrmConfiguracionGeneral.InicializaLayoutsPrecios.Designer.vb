Partial Class cnfFrmConfiguracionGeneral
    Inherits BelvoVio.cnfFrmBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cnfFrmConfiguracionGeneral))
        Me.Label275.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label275.ForeColor = System.Drawing.Color.DarkRed
        Me.Label275.Location = New System.Drawing.Point(33, 34)
        Me.Label275.Name = "Label275"
        Me.Label275.Size = New System.Drawing.Size(233, 31)
        Me.Label275.TabIndex = 46
        Me.Label275.Text = "Habilita las recargas de TAE con ServyTAE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Multimarca"
        '
        'chkServyTAE
        '
        Me.chkServyTAE.AutoSize = True
        Me.chkServyTAE.Location = New System.Drawing.Point(17, 13)
        Me.chkServyTAE.Name = "chkServyTAE"
        Me.chkServyTAE.Size = New System.Drawing.Size(192, 21)
        Me.chkServyTAE.TabIndex = 0
        Me.chkServyTAE.Text = "Habilitar venta TAE ServyTAE"
        Me.chkServyTAE.UseVisualStyleBackColor = True
        '
        'pnlInterfacesMayoristas
        '
        Me.pnlInterfacesMayoristas.Controls.Add(Me.txtZona)
        Me.pnlInterfacesMayoristas.Controls.Add(Me.txtCodPrincipal)
        Me.pnlInterfacesMayoristas.Controls.Add(Me.txtCodAlterno)
        Me.pnlInterfacesMayoristas.Controls.Add(Me.Label94)
        Me.pnlInterfacesMayoristas.Controls.Add(Me.Label84)
        Me.pnlInterfacesMayoristas.Controls.Add(Me.Label83)
        Me.pnlInterfacesMayoristas.Controls.Add(Me.Label82)
        Me.pnlInterfacesMayoristas.Controls.Add(Me.TabLayouts)
        Me.pnlInterfacesMayoristas.Controls.Add(Me.txtNombreProveedor)
        Me.pnlInterfacesMayoristas.Controls.Add(Me.Label44)
        Me.pnlInterfacesMayoristas.Controls.Add(Me.lblProveedor)
        Me.pnlInterfacesMayoristas.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlInterfacesMayoristas.Location = New System.Drawing.Point(160, 72)
        Me.pnlInterfacesMayoristas.Name = "pnlInterfacesMayoristas"
        Me.pnlInterfacesMayoristas.Size = New System.Drawing.Size(720, 519)
        Me.pnlInterfacesMayoristas.TabIndex = 178
        Me.pnlInterfacesMayoristas.Visible = False
        '
        'txtZona
        '
        Me.txtZona.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZona.Location = New System.Drawing.Point(439, 60)
        Me.txtZona.MaxLength = 10
        Me.txtZona.Name = "txtZona"
        Me.txtZona.Size = New System.Drawing.Size(83, 25)
        Me.txtZona.TabIndex = 3
        Me.txtZona.Tag = Nothing
        '
        'txtCodPrincipal
        '
        Me.txtCodPrincipal.AcceptsEscape = False
        Me.txtCodPrincipal.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodPrincipal.Location = New System.Drawing.Point(105, 60)
        Me.txtCodPrincipal.MaxLength = 10
        Me.txtCodPrincipal.Name = "txtCodPrincipal"
        Me.txtCodPrincipal.Size = New System.Drawing.Size(83, 25)
        Me.txtCodPrincipal.TabIndex = 1
        Me.txtCodPrincipal.Tag = Nothing
        '
        'txtCodAlterno
        '
        Me.txtCodAlterno.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodAlterno.Location = New System.Drawing.Point(293, 60)
        Me.txtCodAlterno.MaxLength = 10
        Me.txtCodAlterno.Name = "txtCodAlterno"
        Me.txtCodAlterno.Size = New System.Drawing.Size(83, 25)
        Me.txtCodAlterno.TabIndex = 2
        Me.txtCodAlterno.Tag = Nothing
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(206, 64)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(81, 17)
        Me.Label94.TabIndex = 29
        Me.Label94.Text = "Cod. Alterno"
        '
        'Label84
        '
        Me.Label84.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.DarkRed
        Me.Label84.Location = New System.Drawing.Point(31, 92)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(550, 17)
        Me.Label84.TabIndex = 25
        Me.Label84.Text = "Códigos de cliente principal, alterno y zona asignados por el proveedor para iden" & _
    "tificar a la sucursal."
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.Location = New System.Drawing.Point(395, 64)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(37, 17)
        Me.Label83.TabIndex = 23
        Me.Label83.Text = "Zona"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(11, 64)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(88, 17)
        Me.Label82.TabIndex = 21
        Me.Label82.Text = "Cod. Principal"
        '
        'TabLayouts
        '
        Me.TabLayouts.Controls.Add(Me.TabPage2)
        Me.TabLayouts.Controls.Add(Me.TabPage6)
        Me.TabLayouts.Controls.Add(Me.TabPage7)
        Me.TabLayouts.Controls.Add(Me.TabPage8)
        Me.TabLayouts.Controls.Add(Me.TabPage9)
        Me.TabLayouts.Controls.Add(Me.TabPage12)
        Me.TabLayouts.Controls.Add(Me.TabPage13)
        Me.TabLayouts.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabLayouts.ItemSize = New System.Drawing.Size(130, 20)
        Me.TabLayouts.Location = New System.Drawing.Point(2, 108)
        Me.TabLayouts.Multiline = True
        Me.TabLayouts.Name = "TabLayouts"
        Me.TabLayouts.SelectedIndex = 0
        Me.TabLayouts.Size = New System.Drawing.Size(715, 350)
        Me.TabLayouts.TabIndex = 20
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.Label46)
        Me.TabPage2.Controls.Add(Me.Label47)
        Me.TabPage2.Controls.Add(Me.Label48)
        Me.TabPage2.Controls.Add(Me.Label87)
        Me.TabPage2.Controls.Add(Me.Label86)
        Me.TabPage2.Controls.Add(Me.grdCambioPrecios)
        Me.TabPage2.Controls.Add(Me.txtUsuarioFTPCambioPrecios)
        Me.TabPage2.Controls.Add(Me.txtRutaFTPCambioPrecios)
        Me.TabPage2.Controls.Add(Me.txtContraseñaFTPCambioPrecios)
        Me.TabPage2.Controls.Add(Me.btnDefaultCambiosPrecio)
        Me.TabPage2.Controls.Add(Me.Label53)
        Me.TabPage2.Controls.Add(Me.Label45)
        Me.TabPage2.Controls.Add(Me.Label55)
        Me.TabPage2.Controls.Add(Me.Label54)
        Me.TabPage2.Controls.Add(Me.Label49)
        Me.TabPage2.Controls.Add(Me.txtRutaCambiosPrecio)
        Me.TabPage2.Controls.Add(Me.btnAbrirCambiosPrecio)
        Me.TabPage2.Controls.Add(Me.Label50)
        Me.TabPage2.Location = New System.Drawing.Point(4, 44)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(707, 302)
        Me.TabPage2.TabIndex = 0
        Me.TabPage2.Text = " Cambios de Precio "
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.OldLace
        Me.Label46.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(33, 203)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(102, 17)
        Me.Label46.TabIndex = 8
        Me.Label46.Text = "Precio Público"
        Me.Label46.Visible = False
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(32, 183)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(86, 17)
        Me.Label47.TabIndex = 7
        Me.Label47.Text = "Descripción"
        Me.Label47.Visible = False
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.OldLace
        Me.Label48.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(32, 163)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(54, 17)
        Me.Label48.TabIndex = 6
        Me.Label48.Text = "Código"
        Me.Label48.Visible = False
        '
        'Label87
        '
        Me.Label87.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.DarkRed
        Me.Label87.Location = New System.Drawing.Point(26, 111)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(470, 17)
        Me.Label87.TabIndex = 177
        Me.Label87.Text = "Ruta local del equipo de la que se van a leer los archivos para integrarlos al si" & _
    "stema."
        '
        'Label86
        '
        Me.Label86.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.DarkRed
        Me.Label86.Location = New System.Drawing.Point(26, 66)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(510, 17)
        Me.Label86.TabIndex = 176
        Me.Label86.Text = "Datos de acceso al FTP de donde se descargarán los cambios de precios, solo si es " & _
    "necesario."
        '
        'grdCambioPrecios
        '
        Me.grdCambioPrecios.AllowColMove = False
        Me.grdCambioPrecios.AllowColSelect = False
        Me.grdCambioPrecios.AllowFilter = False
        Me.grdCambioPrecios.AllowRowSelect = False
        Me.grdCambioPrecios.AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.None
        Me.grdCambioPrecios.AllowSort = False
        Me.grdCambioPrecios.AlternatingRows = True
        Me.grdCambioPrecios.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdCambioPrecios.CaptionHeight = 22
        Me.grdCambioPrecios.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdCambioPrecios.DataMember = "CambioPreciosGridDT"
        Me.grdCambioPrecios.DataSource = Me.ConfiguracionGeneralDS
        Me.grdCambioPrecios.EmptyRows = True
        Me.grdCambioPrecios.ExtendRightColumn = True
        Me.grdCambioPrecios.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdCambioPrecios.Images.Add(CType(resources.GetObject("grdCambioPrecios.Images"), System.Drawing.Image))
        Me.grdCambioPrecios.Images.Add(CType(resources.GetObject("grdCambioPrecios.Images1"), System.Drawing.Image))
        Me.grdCambioPrecios.Images.Add(CType(resources.GetObject("grdCambioPrecios.Images2"), System.Drawing.Image))
        Me.grdCambioPrecios.Images.Add(CType(resources.GetObject("grdCambioPrecios.Images3"), System.Drawing.Image))
        Me.grdCambioPrecios.Images.Add(CType(resources.GetObject("grdCambioPrecios.Images4"), System.Drawing.Image))
        Me.grdCambioPrecios.Images.Add(CType(resources.GetObject("grdCambioPrecios.Images5"), System.Drawing.Image))
        Me.grdCambioPrecios.Images.Add(Global.BelvoVio.My.Resources.Resources.PHEBannerEncabezadoGrid31)
        Me.grdCambioPrecios.LinesPerRow = 2
        Me.grdCambioPrecios.Location = New System.Drawing.Point(14, 135)
        Me.grdCambioPrecios.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdCambioPrecios.Name = "grdCambioPrecios"
        Me.grdCambioPrecios.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdCambioPrecios.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdCambioPrecios.PreviewInfo.ZoomFactor = 75.0R
        Me.grdCambioPrecios.PrintInfo.PageSettings = CType(resources.GetObject("grdCambioPrecios.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdCambioPrecios.RecordSelectors = False
        Me.grdCambioPrecios.RecordSelectorWidth = 17
        Me.grdCambioPrecios.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdCambioPrecios.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdCambioPrecios.RowHeight = 20
        Me.grdCambioPrecios.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdCambioPrecios.Size = New System.Drawing.Size(680, 125)
        Me.grdCambioPrecios.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.ColumnNavigation
        Me.grdCambioPrecios.TabIndex = 175
        Me.grdCambioPrecios.Text = "C1TrueDBGrid4"
        Me.grdCambioPrecios.PropBag = resources.GetString("grdCambioPrecios.PropBag")
        '
        'txtUsuarioFTPCambioPrecios
        '
        Me.txtUsuarioFTPCambioPrecios.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUsuarioFTPCambioPrecios.Location = New System.Drawing.Point(73, 36)
        Me.txtUsuarioFTPCambioPrecios.MaxLength = 30
        Me.txtUsuarioFTPCambioPrecios.Name = "txtUsuarioFTPCambioPrecios"
        Me.txtUsuarioFTPCambioPrecios.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtUsuarioFTPCambioPrecios.Size = New System.Drawing.Size(250, 25)
        Me.txtUsuarioFTPCambioPrecios.TabIndex = 1
        Me.txtUsuarioFTPCambioPrecios.Tag = Nothing
        '
        'txtRutaFTPCambioPrecios
        '
        Me.txtRutaFTPCambioPrecios.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRutaFTPCambioPrecios.Location = New System.Drawing.Point(73, 9)
        Me.txtRutaFTPCambioPrecios.MaxLength = 100
        Me.txtRutaFTPCambioPrecios.Name = "txtRutaFTPCambioPrecios"
        Me.txtRutaFTPCambioPrecios.Size = New System.Drawing.Size(621, 25)
        Me.txtRutaFTPCambioPrecios.TabIndex = 0
        Me.txtRutaFTPCambioPrecios.Tag = Nothing
        '
        'txtContraseñaFTPCambioPrecios
        '
        Me.txtContraseñaFTPCambioPrecios.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContraseñaFTPCambioPrecios.Location = New System.Drawing.Point(444, 36)
        Me.txtContraseñaFTPCambioPrecios.MaxLength = 30
        Me.txtContraseñaFTPCambioPrecios.Name = "txtContraseñaFTPCambioPrecios"
        Me.txtContraseñaFTPCambioPrecios.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtContraseñaFTPCambioPrecios.Size = New System.Drawing.Size(250, 25)
        Me.txtContraseñaFTPCambioPrecios.TabIndex = 2
        Me.txtContraseñaFTPCambioPrecios.Tag = Nothing
        '
        'btnDefaultCambiosPrecio
        '
        Me.btnDefaultCambiosPrecio.BackColor = System.Drawing.Color.LightGray
        Me.btnDefaultCambiosPrecio.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDefaultCambiosPrecio.Enabled = False
        Me.btnDefaultCambiosPrecio.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDefaultCambiosPrecio.Location = New System.Drawing.Point(503, 174)
        Me.btnDefaultCambiosPrecio.Name = "btnDefaultCambiosPrecio"
        Me.btnDefaultCambiosPrecio.Size = New System.Drawing.Size(79, 26)
        Me.btnDefaultCambiosPrecio.TabIndex = 10
        Me.btnDefaultCambiosPrecio.Text = "Default"
        Me.btnDefaultCambiosPrecio.UseVisualStyleBackColor = False
        '
        'Label53
        '
        Me.Label53.AllowDrop = True
        Me.Label53.Location = New System.Drawing.Point(11, 9)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(82, 24)
        Me.Label53.TabIndex = 10
        Me.Label53.Text = "Ruta FTP"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label45.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(163, 299)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(121, 18)
        Me.Label45.TabIndex = 9
        Me.Label45.Text = "Precio Farmacia"
        Me.Label45.Visible = False
        '
        'Label55
        '
        Me.Label55.AllowDrop = True
        Me.Label55.Location = New System.Drawing.Point(360, 39)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(82, 24)
        Me.Label55.TabIndex = 14
        Me.Label55.Text = "Contraseña"
        '
        'Label54
        '
        Me.Label54.AllowDrop = True
        Me.Label54.Location = New System.Drawing.Point(11, 39)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(53, 24)
        Me.Label54.TabIndex = 12
        Me.Label54.Text = "Usuario"
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(154, Byte), Integer))
        Me.Label49.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label49.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(156, 174)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(305, 26)
        Me.Label49.TabIndex = 4
        Me.Label49.Text = "Información del Archivo"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label49.Visible = False
        '
        'txtRutaCambiosPrecio
        '
        Me.txtRutaCambiosPrecio.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRutaCambiosPrecio.Location = New System.Drawing.Point(73, 83)
        Me.txtRutaCambiosPrecio.MaxLength = 150
        Me.txtRutaCambiosPrecio.Name = "txtRutaCambiosPrecio"
        Me.txtRutaCambiosPrecio.Size = New System.Drawing.Size(621, 25)
        Me.txtRutaCambiosPrecio.TabIndex = 3
        Me.txtRutaCambiosPrecio.Tag = Nothing
        '
        'btnAbrirCambiosPrecio
        '
        Me.btnAbrirCambiosPrecio.BackColor = System.Drawing.Color.LightGray
        Me.btnAbrirCambiosPrecio.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAbrirCambiosPrecio.Enabled = False
        Me.btnAbrirCambiosPrecio.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAbrirCambiosPrecio.Location = New System.Drawing.Point(544, 155)
        Me.btnAbrirCambiosPrecio.Name = "btnAbrirCambiosPrecio"
        Me.btnAbrirCambiosPrecio.Size = New System.Drawing.Size(38, 38)
        Me.btnAbrirCambiosPrecio.TabIndex = 3
        Me.btnAbrirCambiosPrecio.UseVisualStyleBackColor = False
        '
        'Label50
        '
        Me.Label50.AllowDrop = True
        Me.Label50.Location = New System.Drawing.Point(11, 86)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(66, 18)
        Me.Label50.TabIndex = 1
        Me.Label50.Text = "Directorio"
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.TabPage6.Controls.Add(Me.Label88)
        Me.TabPage6.Controls.Add(Me.Label89)
        Me.TabPage6.Controls.Add(Me.grdPreciosPedido)
        Me.TabPage6.Controls.Add(Me.txtUsuarioFTPPreciosPedido)
        Me.TabPage6.Controls.Add(Me.txtRutaFTPPreciosPedido)
        Me.TabPage6.Controls.Add(Me.txtContraseñaFTPPreciosPedido)
        Me.TabPage6.Controls.Add(Me.Label56)
        Me.TabPage6.Controls.Add(Me.txtRutaPreciosPedido)
        Me.TabPage6.Controls.Add(Me.Label57)
        Me.TabPage6.Controls.Add(Me.btnDefaultPreciosPedido)
        Me.TabPage6.Controls.Add(Me.Label58)
        Me.TabPage6.Controls.Add(Me.btnAbrirPreciosPedido)
        Me.TabPage6.Controls.Add(Me.Label51)
        Me.TabPage6.Controls.Add(Me.Label52)
        Me.TabPage6.Controls.Add(Me.Label59)
        Me.TabPage6.Controls.Add(Me.Label60)
        Me.TabPage6.Controls.Add(Me.Label61)
        Me.TabPage6.Controls.Add(Me.Label62)
        Me.TabPage6.Location = New System.Drawing.Point(4, 44)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(707, 302)
        Me.TabPage6.TabIndex = 1
        Me.TabPage6.Text = " Precios Pedido "
        '
        'Label88
        '
        Me.Label88.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.DarkRed
        Me.Label88.Location = New System.Drawing.Point(26, 111)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(470, 17)
        Me.Label88.TabIndex = 179
        Me.Label88.Text = "Ruta local del equipo de la que se van a leer los archivos para integrarlos al si" & _
    "stema."
        '
        'Label89
        '
        Me.Label89.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.DarkRed
        Me.Label89.Location = New System.Drawing.Point(26, 66)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(470, 17)
        Me.Label89.TabIndex = 178
        Me.Label89.Text = "Datos de acceso al FTP de donde se descargará el archivo de precios, solo si es ne" & _
    "cesario."
        '
        'grdPreciosPedido
        '
        Me.grdPreciosPedido.AllowColMove = False
        Me.grdPreciosPedido.AllowColSelect = False
        Me.grdPreciosPedido.AllowFilter = False
        Me.grdPreciosPedido.AllowRowSelect = False
        Me.grdPreciosPedido.AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.None
        Me.grdPreciosPedido.AllowSort = False
        Me.grdPreciosPedido.AlternatingRows = True
        Me.grdPreciosPedido.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdPreciosPedido.CaptionHeight = 22
        Me.grdPreciosPedido.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdPreciosPedido.DataMember = "PreciosPedidosGridDT"
        Me.grdPreciosPedido.DataSource = Me.ConfiguracionGeneralDS
        Me.grdPreciosPedido.EmptyRows = True
        Me.grdPreciosPedido.ExtendRightColumn = True
        Me.grdPreciosPedido.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdPreciosPedido.Images.Add(CType(resources.GetObject("grdPreciosPedido.Images"), System.Drawing.Image))
        Me.grdPreciosPedido.Images.Add(CType(resources.GetObject("grdPreciosPedido.Images1"), System.Drawing.Image))
        Me.grdPreciosPedido.Images.Add(CType(resources.GetObject("grdPreciosPedido.Images2"), System.Drawing.Image))
        Me.grdPreciosPedido.Images.Add(CType(resources.GetObject("grdPreciosPedido.Images3"), System.Drawing.Image))
        Me.grdPreciosPedido.Images.Add(CType(resources.GetObject("grdPreciosPedido.Images4"), System.Drawing.Image))
        Me.grdPreciosPedido.Images.Add(CType(resources.GetObject("grdPreciosPedido.Images5"), System.Drawing.Image))
        Me.grdPreciosPedido.Images.Add(Global.BelvoVio.My.Resources.Resources.PHEBannerEncabezadoGrid31)
        Me.grdPreciosPedido.LinesPerRow = 2
        Me.grdPreciosPedido.Location = New System.Drawing.Point(14, 135)
        Me.grdPreciosPedido.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdPreciosPedido.Name = "grdPreciosPedido"
        Me.grdPreciosPedido.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdPreciosPedido.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdPreciosPedido.PreviewInfo.ZoomFactor = 75.0R
        Me.grdPreciosPedido.PrintInfo.PageSettings = CType(resources.GetObject("grdPreciosPedido.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdPreciosPedido.RecordSelectors = False
        Me.grdPreciosPedido.RecordSelectorWidth = 17
        Me.grdPreciosPedido.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdPreciosPedido.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdPreciosPedido.RowHeight = 20
        Me.grdPreciosPedido.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdPreciosPedido.Size = New System.Drawing.Size(680, 125)
        Me.grdPreciosPedido.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.ColumnNavigation
        Me.grdPreciosPedido.TabIndex = 175
        Me.grdPreciosPedido.Text = "C1TrueDBGrid3"
        Me.grdPreciosPedido.PropBag = resources.GetString("grdPreciosPedido.PropBag")
        '
        'txtUsuarioFTPPreciosPedido
        '
        Me.txtUsuarioFTPPreciosPedido.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUsuarioFTPPreciosPedido.Location = New System.Drawing.Point(73, 36)
        Me.txtUsuarioFTPPreciosPedido.MaxLength = 30
        Me.txtUsuarioFTPPreciosPedido.Name = "txtUsuarioFTPPreciosPedido"
        Me.txtUsuarioFTPPreciosPedido.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtUsuarioFTPPreciosPedido.Size = New System.Drawing.Size(250, 25)
        Me.txtUsuarioFTPPreciosPedido.TabIndex = 1
        Me.txtUsuarioFTPPreciosPedido.Tag = Nothing
        '
        'txtRutaFTPPreciosPedido
        '
        Me.txtRutaFTPPreciosPedido.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRutaFTPPreciosPedido.Location = New System.Drawing.Point(73, 9)
        Me.txtRutaFTPPreciosPedido.MaxLength = 100
        Me.txtRutaFTPPreciosPedido.Name = "txtRutaFTPPreciosPedido"
        Me.txtRutaFTPPreciosPedido.Size = New System.Drawing.Size(621, 25)
        Me.txtRutaFTPPreciosPedido.TabIndex = 0
        Me.txtRutaFTPPreciosPedido.Tag = Nothing
        '
        'txtContraseñaFTPPreciosPedido
        '
        Me.txtContraseñaFTPPreciosPedido.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContraseñaFTPPreciosPedido.Location = New System.Drawing.Point(444, 36)
        Me.txtContraseñaFTPPreciosPedido.MaxLength = 30
        Me.txtContraseñaFTPPreciosPedido.Name = "txtContraseñaFTPPreciosPedido"
        Me.txtContraseñaFTPPreciosPedido.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtContraseñaFTPPreciosPedido.Size = New System.Drawing.Size(250, 25)
        Me.txtContraseñaFTPPreciosPedido.TabIndex = 2
        Me.txtContraseñaFTPPreciosPedido.Tag = Nothing
        '
        'Label56
        '
        Me.Label56.AllowDrop = True
        Me.Label56.Location = New System.Drawing.Point(11, 9)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(82, 24)
        Me.Label56.TabIndex = 10
        Me.Label56.Text = "Ruta FTP"
        '
        'txtRutaPreciosPedido
        '
        Me.txtRutaPreciosPedido.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRutaPreciosPedido.Location = New System.Drawing.Point(73, 83)
        Me.txtRutaPreciosPedido.MaxLength = 150
        Me.txtRutaPreciosPedido.Name = "txtRutaPreciosPedido"
        Me.txtRutaPreciosPedido.Size = New System.Drawing.Size(621, 25)
        Me.txtRutaPreciosPedido.TabIndex = 3
        Me.txtRutaPreciosPedido.Tag = Nothing
        '
        'Label57
        '
        Me.Label57.AllowDrop = True
        Me.Label57.Location = New System.Drawing.Point(360, 39)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(85, 24)
        Me.Label57.TabIndex = 14
        Me.Label57.Text = "Contraseña"
        '
        'btnDefaultPreciosPedido
        '
        Me.btnDefaultPreciosPedido.BackColor = System.Drawing.Color.LightGray
        Me.btnDefaultPreciosPedido.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDefaultPreciosPedido.Enabled = False
        Me.btnDefaultPreciosPedido.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDefaultPreciosPedido.Location = New System.Drawing.Point(499, 164)
        Me.btnDefaultPreciosPedido.Name = "btnDefaultPreciosPedido"
        Me.btnDefaultPreciosPedido.Size = New System.Drawing.Size(83, 26)
        Me.btnDefaultPreciosPedido.TabIndex = 10
        Me.btnDefaultPreciosPedido.Text = "Default"
        Me.btnDefaultPreciosPedido.UseVisualStyleBackColor = False
        '
        'Label58
        '
        Me.Label58.AllowDrop = True
        Me.Label58.Location = New System.Drawing.Point(11, 39)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(56, 24)
        Me.Label58.TabIndex = 12
        Me.Label58.Text = "Usuario"
        '
        'btnAbrirPreciosPedido
        '
        Me.btnAbrirPreciosPedido.BackColor = System.Drawing.Color.LightGray
        Me.btnAbrirPreciosPedido.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAbrirPreciosPedido.Enabled = False
        Me.btnAbrirPreciosPedido.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAbrirPreciosPedido.Location = New System.Drawing.Point(544, 141)
        Me.btnAbrirPreciosPedido.Name = "btnAbrirPreciosPedido"
        Me.btnAbrirPreciosPedido.Size = New System.Drawing.Size(38, 38)
        Me.btnAbrirPreciosPedido.TabIndex = 3
        Me.btnAbrirPreciosPedido.UseVisualStyleBackColor = False
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label51.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(162, 294)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(164, 18)
        Me.Label51.TabIndex = 9
        Me.Label51.Text = "Descuento Financiero"
        Me.Label51.Visible = False
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label52.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(162, 269)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(121, 18)
        Me.Label52.TabIndex = 8
        Me.Label52.Text = "Precio Farmacia"
        Me.Label52.Visible = False
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label59.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(162, 241)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(93, 18)
        Me.Label59.TabIndex = 7
        Me.Label59.Text = "Descripción"
        Me.Label59.Visible = False
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.Label60.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(162, 219)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(59, 18)
        Me.Label60.TabIndex = 6
        Me.Label60.Text = "Código"
        Me.Label60.Visible = False
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(154, Byte), Integer))
        Me.Label61.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label61.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(156, 164)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(305, 26)
        Me.Label61.TabIndex = 4
        Me.Label61.Text = "Información del Archivo"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label61.Visible = False
        '
        'Label62
        '
        Me.Label62.AllowDrop = True
        Me.Label62.Location = New System.Drawing.Point(11, 86)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(85, 24)
        Me.Label62.TabIndex = 1
        Me.Label62.Text = "Directorio"
        '
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.TabPage7.Controls.Add(Me.txtDiasVigenciaOfertas)
        Me.TabPage7.Controls.Add(Me.Label69)
        Me.TabPage7.Controls.Add(Me.Label66)
        Me.TabPage7.Controls.Add(Me.Label90)
        Me.TabPage7.Controls.Add(Me.Label91)
        Me.TabPage7.Controls.Add(Me.grdOfertasPedido)
        Me.TabPage7.Controls.Add(Me.txtUsuarioFTPOfertasPedido)
        Me.TabPage7.Controls.Add(Me.txtRutaFTPOfertasPedido)
        Me.TabPage7.Controls.Add(Me.txtCotraseñaFTPOfertasPedido)
        Me.TabPage7.Controls.Add(Me.Label63)
        Me.TabPage7.Controls.Add(Me.btnDefaultOfertasPedido)
        Me.TabPage7.Controls.Add(Me.Label64)
        Me.TabPage7.Controls.Add(Me.Label65)
        Me.TabPage7.Controls.Add(Me.txtRutaOfertasPedido)
        Me.TabPage7.Controls.Add(Me.btnAbrirOfertasPedido)
        Me.TabPage7.Controls.Add(Me.Label67)
        Me.TabPage7.Controls.Add(Me.Label68)
        Me.TabPage7.Controls.Add(Me.Label70)
        Me.TabPage7.Controls.Add(Me.Label71)
        Me.TabPage7.Controls.Add(Me.Label72)
        Me.TabPage7.Controls.Add(Me.Label73)
        Me.TabPage7.Controls.Add(Me.Label74)
        Me.TabPage7.Controls.Add(Me.Label77)
        Me.TabPage7.Location = New System.Drawing.Point(4, 44)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(707, 302)
        Me.TabPage7.TabIndex = 2
        Me.TabPage7.Text = " Ofertas Pedido "
        '
        'txtDiasVigenciaOfertas
        '
        Me.txtDiasVigenciaOfertas.AcceptsEscape = False
        Me.txtDiasVigenciaOfertas.CustomFormat = "##0"
        Me.txtDiasVigenciaOfertas.DataType = GetType(Short)
        Me.txtDiasVigenciaOfertas.EmptyAsNull = True
        Me.txtDiasVigenciaOfertas.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtDiasVigenciaOfertas.Location = New System.Drawing.Point(117, 261)
        Me.txtDiasVigenciaOfertas.MaxLength = 5
        Me.txtDiasVigenciaOfertas.Name = "txtDiasVigenciaOfertas"
        Me.txtDiasVigenciaOfertas.Size = New System.Drawing.Size(75, 25)
        Me.txtDiasVigenciaOfertas.TabIndex = 5
        Me.txtDiasVigenciaOfertas.Tag = Nothing
        Me.txtDiasVigenciaOfertas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label69
        '
        Me.Label69.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.DarkRed
        Me.Label69.Location = New System.Drawing.Point(27, 284)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(457, 14)
        Me.Label69.TabIndex = 182
        Me.Label69.Text = "Vigencia para las ofertas a partir del día de integración. Deje en 0 para que no h" & _
    "aya vigencia."
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(11, 263)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(105, 17)
        Me.Label66.TabIndex = 181
        Me.Label66.Text = "Días de Vigencia"
        '
        'Label90
        '
        Me.Label90.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.DarkRed
        Me.Label90.Location = New System.Drawing.Point(26, 111)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(470, 17)
        Me.Label90.TabIndex = 179
        Me.Label90.Text = "Ruta local del equipo de la que se van a leer los archivos para integrarlos al si" & _
    "stema."
        '
        'Label91
        '
        Me.Label91.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.ForeColor = System.Drawing.Color.DarkRed
        Me.Label91.Location = New System.Drawing.Point(26, 66)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(470, 17)
        Me.Label91.TabIndex = 178
        Me.Label91.Text = "Datos de acceso al FTP de donde se descargará el archivo de ofertas, solo si es n" & _
    "ecesario."
        '
        'grdOfertasPedido
        '
        Me.grdOfertasPedido.AllowColMove = False
        Me.grdOfertasPedido.AllowColSelect = False
        Me.grdOfertasPedido.AllowFilter = False
        Me.grdOfertasPedido.AllowRowSelect = False
        Me.grdOfertasPedido.AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.None
        Me.grdOfertasPedido.AllowSort = False
        Me.grdOfertasPedido.AlternatingRows = True
        Me.grdOfertasPedido.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdOfertasPedido.CaptionHeight = 22
        Me.grdOfertasPedido.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdOfertasPedido.DataMember = "PreciosOfertasGridDT"
        Me.grdOfertasPedido.DataSource = Me.ConfiguracionGeneralDS
        Me.grdOfertasPedido.EmptyRows = True
        Me.grdOfertasPedido.ExtendRightColumn = True
        Me.grdOfertasPedido.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdOfertasPedido.Images.Add(CType(resources.GetObject("grdOfertasPedido.Images"), System.Drawing.Image))
        Me.grdOfertasPedido.Images.Add(CType(resources.GetObject("grdOfertasPedido.Images1"), System.Drawing.Image))
        Me.grdOfertasPedido.Images.Add(CType(resources.GetObject("grdOfertasPedido.Images2"), System.Drawing.Image))
        Me.grdOfertasPedido.Images.Add(CType(resources.GetObject("grdOfertasPedido.Images3"), System.Drawing.Image))
        Me.grdOfertasPedido.Images.Add(CType(resources.GetObject("grdOfertasPedido.Images4"), System.Drawing.Image))
        Me.grdOfertasPedido.Images.Add(CType(resources.GetObject("grdOfertasPedido.Images5"), System.Drawing.Image))
        Me.grdOfertasPedido.Images.Add(Global.BelvoVio.My.Resources.Resources.PHEBannerEncabezadoGrid31)
        Me.grdOfertasPedido.LinesPerRow = 2
        Me.grdOfertasPedido.Location = New System.Drawing.Point(14, 135)
        Me.grdOfertasPedido.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdOfertasPedido.Name = "grdOfertasPedido"
        Me.grdOfertasPedido.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdOfertasPedido.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdOfertasPedido.PreviewInfo.ZoomFactor = 75.0R
        Me.grdOfertasPedido.PrintInfo.PageSettings = CType(resources.GetObject("grdOfertasPedido.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdOfertasPedido.RecordSelectors = False
        Me.grdOfertasPedido.RecordSelectorWidth = 17
        Me.grdOfertasPedido.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdOfertasPedido.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdOfertasPedido.RowHeight = 20
        Me.grdOfertasPedido.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdOfertasPedido.Size = New System.Drawing.Size(680, 125)
        Me.grdOfertasPedido.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.ColumnNavigation
        Me.grdOfertasPedido.TabIndex = 4
        Me.grdOfertasPedido.Text = "C1TrueDBGrid2"
        Me.grdOfertasPedido.PropBag = resources.GetString("grdOfertasPedido.PropBag")
        '
        'txtUsuarioFTPOfertasPedido
        '
        Me.txtUsuarioFTPOfertasPedido.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUsuarioFTPOfertasPedido.Location = New System.Drawing.Point(73, 36)
        Me.txtUsuarioFTPOfertasPedido.MaxLength = 30
        Me.txtUsuarioFTPOfertasPedido.Name = "txtUsuarioFTPOfertasPedido"
        Me.txtUsuarioFTPOfertasPedido.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtUsuarioFTPOfertasPedido.Size = New System.Drawing.Size(250, 25)
        Me.txtUsuarioFTPOfertasPedido.TabIndex = 1
        Me.txtUsuarioFTPOfertasPedido.Tag = Nothing
        '
        'txtRutaFTPOfertasPedido
        '
        Me.txtRutaFTPOfertasPedido.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRutaFTPOfertasPedido.Location = New System.Drawing.Point(73, 9)
        Me.txtRutaFTPOfertasPedido.MaxLength = 100
        Me.txtRutaFTPOfertasPedido.Name = "txtRutaFTPOfertasPedido"
        Me.txtRutaFTPOfertasPedido.Size = New System.Drawing.Size(621, 25)
        Me.txtRutaFTPOfertasPedido.TabIndex = 0
        Me.txtRutaFTPOfertasPedido.Tag = Nothing
        '
        'txtCotraseñaFTPOfertasPedido
        '
        Me.txtCotraseñaFTPOfertasPedido.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCotraseñaFTPOfertasPedido.Location = New System.Drawing.Point(444, 36)
        Me.txtCotraseñaFTPOfertasPedido.MaxLength = 30
        Me.txtCotraseñaFTPOfertasPedido.Name = "txtCotraseñaFTPOfertasPedido"
        Me.txtCotraseñaFTPOfertasPedido.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtCotraseñaFTPOfertasPedido.Size = New System.Drawing.Size(250, 25)
        Me.txtCotraseñaFTPOfertasPedido.TabIndex = 2
        Me.txtCotraseñaFTPOfertasPedido.Tag = Nothing
        '
        'Label63
        '
        Me.Label63.AllowDrop = True
        Me.Label63.Location = New System.Drawing.Point(11, 9)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(85, 24)
        Me.Label63.TabIndex = 10
        Me.Label63.Text = "Ruta FTP"
        '
        'btnDefaultOfertasPedido
        '
        Me.btnDefaultOfertasPedido.BackColor = System.Drawing.Color.LightGray
        Me.btnDefaultOfertasPedido.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDefaultOfertasPedido.Enabled = False
        Me.btnDefaultOfertasPedido.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDefaultOfertasPedido.Location = New System.Drawing.Point(502, 154)
        Me.btnDefaultOfertasPedido.Name = "btnDefaultOfertasPedido"
        Me.btnDefaultOfertasPedido.Size = New System.Drawing.Size(80, 26)
        Me.btnDefaultOfertasPedido.TabIndex = 16
        Me.btnDefaultOfertasPedido.Text = "Default"
        Me.btnDefaultOfertasPedido.UseVisualStyleBackColor = False
        '
        'Label64
        '
        Me.Label64.AllowDrop = True
        Me.Label64.Location = New System.Drawing.Point(360, 39)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(85, 24)
        Me.Label64.TabIndex = 14
        Me.Label64.Text = "Contraseña"
        '
        'Label65
        '
        Me.Label65.AllowDrop = True
        Me.Label65.Location = New System.Drawing.Point(11, 39)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(56, 24)
        Me.Label65.TabIndex = 12
        Me.Label65.Text = "Usuario"
        '
        'txtRutaOfertasPedido
        '
        Me.txtRutaOfertasPedido.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRutaOfertasPedido.Location = New System.Drawing.Point(73, 83)
        Me.txtRutaOfertasPedido.MaxLength = 150
        Me.txtRutaOfertasPedido.Name = "txtRutaOfertasPedido"
        Me.txtRutaOfertasPedido.Size = New System.Drawing.Size(621, 25)
        Me.txtRutaOfertasPedido.TabIndex = 3
        Me.txtRutaOfertasPedido.Tag = Nothing
        '
        'btnAbrirOfertasPedido
        '
        Me.btnAbrirOfertasPedido.BackColor = System.Drawing.Color.LightGray
        Me.btnAbrirOfertasPedido.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAbrirOfertasPedido.Enabled = False
    End Sub
End Class
