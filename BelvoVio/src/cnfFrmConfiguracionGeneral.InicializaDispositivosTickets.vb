Partial Public Class cnfFrmConfiguracionGeneral
    Inherits BelvoVio.cnfFrmBase

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cnfFrmConfiguracionGeneral))
        Dim ButtonBarGroup1 As Janus.Windows.ButtonBar.ButtonBarGroup = New Janus.Windows.ButtonBar.ButtonBarGroup
        Dim ButtonBarItem1 As Janus.Windows.ButtonBar.ButtonBarItem = New Janus.Windows.ButtonBar.ButtonBarItem
        Dim ButtonBarItem2 As Janus.Windows.ButtonBar.ButtonBarItem = New Janus.Windows.ButtonBar.ButtonBarItem
        Dim ButtonBarItem3 As Janus.Windows.ButtonBar.ButtonBarItem = New Janus.Windows.ButtonBar.ButtonBarItem
        Dim ButtonBarItem4 As Janus.Windows.ButtonBar.ButtonBarItem = New Janus.Windows.ButtonBar.ButtonBarItem
        Dim ButtonBarItem5 As Janus.Windows.ButtonBar.ButtonBarItem = New Janus.Windows.ButtonBar.ButtonBarItem
        Dim ButtonBarItem6 As Janus.Windows.ButtonBar.ButtonBarItem = New Janus.Windows.ButtonBar.ButtonBarItem
        Dim ButtonBarItem7 As Janus.Windows.ButtonBar.ButtonBarItem = New Janus.Windows.ButtonBar.ButtonBarItem
        Dim ButtonBarItem8 As Janus.Windows.ButtonBar.ButtonBarItem = New Janus.Windows.ButtonBar.ButtonBarItem
        Dim ButtonBarItem9 As Janus.Windows.ButtonBar.ButtonBarItem = New Janus.Windows.ButtonBar.ButtonBarItem
        Dim ButtonBarItem10 As Janus.Windows.ButtonBar.ButtonBarItem = New Janus.Windows.ButtonBar.ButtonBarItem
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Label187.Text = "Porcentaje en el precio de compra que tendrá de preferencia el proveedor para ser" & _
            " seleccionado de forma automática para los pedidos, sobre los demas proveedores."
        '
        'txtPorcentajeVentajaProveedor
        '
        Me.txtPorcentajeVentajaProveedor.AcceptsEscape = False
        Me.txtPorcentajeVentajaProveedor.CustomFormat = "#0.#0"
        Me.txtPorcentajeVentajaProveedor.DataType = GetType(Decimal)
        Me.txtPorcentajeVentajaProveedor.EmptyAsNull = True
        Me.txtPorcentajeVentajaProveedor.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorcentajeVentajaProveedor.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtPorcentajeVentajaProveedor.Location = New System.Drawing.Point(163, 227)
        Me.txtPorcentajeVentajaProveedor.Name = "txtPorcentajeVentajaProveedor"
        Me.txtPorcentajeVentajaProveedor.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None
        Me.txtPorcentajeVentajaProveedor.Size = New System.Drawing.Size(52, 25)
        Me.txtPorcentajeVentajaProveedor.TabIndex = 23
        Me.txtPorcentajeVentajaProveedor.Tag = Nothing
        Me.txtPorcentajeVentajaProveedor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label186.Location = New System.Drawing.Point(13, 230)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(133, 17)
        Me.Label186.TabIndex = 24
        Me.Label186.Text = "Porcentaje de ventaja"
        '
        'Label184
        '
        Me.Label184.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label184.ForeColor = System.Drawing.Color.DarkRed
        Me.Label184.Location = New System.Drawing.Point(30, 193)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(640, 17)
        Me.Label184.TabIndex = 22
        Me.Label184.Text = "Especifique el proveedor que tendrá una preferencia para los pedidos. Utilice el s" & _
            "igno ""?"" para seleccionar el proveedor."
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label185.Location = New System.Drawing.Point(13, 168)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(151, 17)
        Me.Label185.TabIndex = 21
        Me.Label185.Text = "Proveedor para Pedidos"
        '
        'txtNombreProveedorPedidos
        '
        Me.txtNombreProveedorPedidos.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombreProveedorPedidos.Location = New System.Drawing.Point(166, 166)
        Me.txtNombreProveedorPedidos.MaxLength = 100
        Me.txtNombreProveedorPedidos.Name = "txtNombreProveedorPedidos"
        Me.txtNombreProveedorPedidos.Size = New System.Drawing.Size(508, 25)
        Me.txtNombreProveedorPedidos.TabIndex = 20
        Me.txtNombreProveedorPedidos.Tag = Nothing
        '
        'Label113
        '
        Me.Label113.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.ForeColor = System.Drawing.Color.DarkRed
        Me.Label113.Location = New System.Drawing.Point(31, 35)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(646, 40)
        Me.Label113.TabIndex = 19
        Me.Label113.Text = "Al seleccionar esta opción indicará que la sugerencia del pedido será calculada en" & _
            " base a la reposición de la venta del día.  En caso contrario, dicha sugerencia " & _
            "se basará en el óptimo diario."
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.DarkRed
        Me.Label35.Location = New System.Drawing.Point(31, 108)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(646, 38)
        Me.Label35.TabIndex = 18
        Me.Label35.Text = resources.GetString("Label35.Text")
        '
        'txtDiasVenta
        '
        Me.txtDiasVenta.AcceptsEscape = False
        Me.txtDiasVenta.CustomFormat = "##0"
        Me.txtDiasVenta.DataType = GetType(Short)
        Me.txtDiasVenta.EmptyAsNull = True
        Me.txtDiasVenta.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiasVenta.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtDiasVenta.Location = New System.Drawing.Point(106, 82)
        Me.txtDiasVenta.Name = "txtDiasVenta"
        Me.txtDiasVenta.NumericInputKeys = C1.Win.C1Input.NumericInputKeyFlags.None
        Me.txtDiasVenta.Size = New System.Drawing.Size(93, 25)
        Me.txtDiasVenta.TabIndex = 1
        Me.txtDiasVenta.Tag = Nothing
        Me.txtDiasVenta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(13, 87)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(87, 17)
        Me.Label36.TabIndex = 16
        Me.Label36.Text = "Días de venta"
        '
        'chkPedidosReposicion
        '
        Me.chkPedidosReposicion.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPedidosReposicion.Location = New System.Drawing.Point(15, 10)
        Me.chkPedidosReposicion.Name = "chkPedidosReposicion"
        Me.chkPedidosReposicion.Size = New System.Drawing.Size(232, 23)
        Me.chkPedidosReposicion.TabIndex = 0
        Me.chkPedidosReposicion.Text = "Pedidos por Reposición de Venta"
        '
        'pnlDispositivos
        '
        Me.pnlDispositivos.Controls.Add(Me.cboImpresora)
        Me.pnlDispositivos.Controls.Add(Me.Label40)
        Me.pnlDispositivos.Controls.Add(Me.Label41)
        Me.pnlDispositivos.Controls.Add(Me.Label39)
        Me.pnlDispositivos.Controls.Add(Me.chkUtilizarCajonDinero)
        Me.pnlDispositivos.Controls.Add(Me.Label37)
        Me.pnlDispositivos.Controls.Add(Me.btnSeleccionarRutaImpresora)
        Me.pnlDispositivos.Controls.Add(Me.txtRutaImpresora)
        Me.pnlDispositivos.Controls.Add(Me.Label38)
        Me.pnlDispositivos.Location = New System.Drawing.Point(186, 49)
        Me.pnlDispositivos.Name = "pnlDispositivos"
        Me.pnlDispositivos.Size = New System.Drawing.Size(720, 519)
        Me.pnlDispositivos.TabIndex = 163
        Me.pnlDispositivos.Visible = False
        '
        'cboImpresora
        '
        Me.cboImpresora.FormattingEnabled = True
        Me.cboImpresora.Items.AddRange(New Object() {"0.00", "0.10", "0.20", "0.50", "1.00"})
        Me.cboImpresora.Location = New System.Drawing.Point(84, 153)
        Me.cboImpresora.Name = "cboImpresora"
        Me.cboImpresora.Size = New System.Drawing.Size(132, 21)
        Me.cboImpresora.TabIndex = 2
        Me.cboImpresora.Visible = False
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Navy
        Me.Label40.Location = New System.Drawing.Point(25, 180)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(470, 33)
        Me.Label40.TabIndex = 25
        Me.Label40.Text = "Seleccione la impresora a utilizar, si la deseada no se encuentra, seleccione la o" & _
            "pción por default."
        Me.Label40.Visible = False
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(9, 159)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(55, 14)
        Me.Label41.TabIndex = 24
        Me.Label41.Text = "Impresora"
        Me.Label41.Visible = False
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Navy
        Me.Label39.Location = New System.Drawing.Point(28, 256)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(470, 33)
        Me.Label39.TabIndex = 23
        Me.Label39.Text = "Al seleccionar esta opción indicará que se encuentra conectado y configurado un c" & _
            "ajón electrónico para almacenar el dinero en caja."
        Me.Label39.Visible = False
        '
        'chkUtilizarCajonDinero
        '
        Me.chkUtilizarCajonDinero.Location = New System.Drawing.Point(12, 232)
        Me.chkUtilizarCajonDinero.Name = "chkUtilizarCajonDinero"
        Me.chkUtilizarCajonDinero.Size = New System.Drawing.Size(232, 23)
        Me.chkUtilizarCajonDinero.TabIndex = 3
        Me.chkUtilizarCajonDinero.Text = "Utilizar cajón de dinero"
        Me.chkUtilizarCajonDinero.Visible = False
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.DarkRed
        Me.Label37.Location = New System.Drawing.Point(31, 47)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(609, 45)
        Me.Label37.TabIndex = 21
        Me.Label37.Text = "Seleccionar la impresora de tickets. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "La impresora deb" & _
            "e estar instalada en su equipo con sus drivers originales. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Solamente se admiten" & _
            " impresoras termicas de 80 mm."
        '
        'btnSeleccionarRutaImpresora
        '
        Me.btnSeleccionarRutaImpresora.BackColor = System.Drawing.Color.White
        Me.btnSeleccionarRutaImpresora.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnSeleccionarRutaImpresora.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnSeleccionarRutaImpresora.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnSeleccionarRutaImpresora.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSeleccionarRutaImpresora.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSeleccionarRutaImpresora.Location = New System.Drawing.Point(646, 19)
        Me.btnSeleccionarRutaImpresora.Name = "btnSeleccionarRutaImpresora"
        Me.btnSeleccionarRutaImpresora.Size = New System.Drawing.Size(36, 23)
        Me.btnSeleccionarRutaImpresora.TabIndex = 1
        Me.btnSeleccionarRutaImpresora.Text = "..."
        Me.btnSeleccionarRutaImpresora.UseVisualStyleBackColor = False
        '
        'txtRutaImpresora
        '
        Me.txtRutaImpresora.Enabled = False
        Me.txtRutaImpresora.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRutaImpresora.Location = New System.Drawing.Point(82, 18)
        Me.txtRutaImpresora.MaxLength = 150
        Me.txtRutaImpresora.Name = "txtRutaImpresora"
        Me.txtRutaImpresora.Size = New System.Drawing.Size(558, 25)
        Me.txtRutaImpresora.TabIndex = 0
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(11, 20)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(68, 17)
        Me.Label38.TabIndex = 18
        Me.Label38.Text = "Impresora"
        '
        'pnlInventarios
        '
        Me.pnlInventarios.Controls.Add(Me.Label163)
        Me.pnlInventarios.Controls.Add(Me.txtMesesCaducidadMinimo)
        Me.pnlInventarios.Controls.Add(Me.Label162)
        Me.pnlInventarios.Controls.Add(Me.Label161)
        Me.pnlInventarios.Controls.Add(Me.chkPedirLoteCaducidad)
        Me.pnlInventarios.Controls.Add(Me.Label9)
        Me.pnlInventarios.Controls.Add(Me.chkPermitirSalidas)
        Me.pnlInventarios.Location = New System.Drawing.Point(151, 87)
        Me.pnlInventarios.Name = "pnlInventarios"
        Me.pnlInventarios.Size = New System.Drawing.Size(720, 519)
        Me.pnlInventarios.TabIndex = 162
        Me.pnlInventarios.Visible = False
        '
        'Label163
        '
        Me.Label163.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label163.ForeColor = System.Drawing.Color.DarkRed
        Me.Label163.Location = New System.Drawing.Point(26, 172)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(448, 45)
        Me.Label163.TabIndex = 16
        Me.Label163.Text = resources.GetString("Label163.Text")
        '
        'txtMesesCaducidadMinimo
        '
        Me.txtMesesCaducidadMinimo.EditMask = "99999"
        Me.txtMesesCaducidadMinimo.EmptyAsNull = True
        Me.txtMesesCaducidadMinimo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMesesCaducidadMinimo.Location = New System.Drawing.Point(186, 147)
        Me.txtMesesCaducidadMinimo.MaskInfo.ShowLiterals = C1.Win.C1Input.ShowLiteralsEnum.All
        Me.txtMesesCaducidadMinimo.MaxLength = 3
        Me.txtMesesCaducidadMinimo.Name = "txtMesesCaducidadMinimo"
        Me.txtMesesCaducidadMinimo.Size = New System.Drawing.Size(101, 25)
        Me.txtMesesCaducidadMinimo.TabIndex = 15
        Me.txtMesesCaducidadMinimo.Tag = Nothing
        Me.txtMesesCaducidadMinimo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtMesesCaducidadMinimo.Value = " "
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label162.Location = New System.Drawing.Point(10, 149)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(176, 17)
        Me.Label162.TabIndex = 14
        Me.Label162.Text = "Meses de caducidad minimo"
        '
        'Label161
        '
        Me.Label161.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label161.ForeColor = System.Drawing.Color.DarkRed
        Me.Label161.Location = New System.Drawing.Point(30, 86)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(468, 48)
        Me.Label161.TabIndex = 13
        Me.Label161.Text = resources.GetString("Label161.Text")
        '
        'chkPedirLoteCaducidad
        '
        Me.chkPedirLoteCaducidad.AutoSize = True
        Me.chkPedirLoteCaducidad.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPedirLoteCaducidad.Location = New System.Drawing.Point(11, 65)
        Me.chkPedirLoteCaducidad.Name = "chkPedirLoteCaducidad"
        Me.chkPedirLoteCaducidad.Size = New System.Drawing.Size(199, 21)
        Me.chkPedirLoteCaducidad.TabIndex = 12
        Me.chkPedirLoteCaducidad.Text = "Pedir Lote y Fecha Caducidad"
        Me.chkPedirLoteCaducidad.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DarkRed
        Me.Label9.Location = New System.Drawing.Point(30, 36)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(458, 21)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "Permitirá realizar salidas de inventario aun cuando no tenga existencia suficiente" & _
            "."
        '
        'chkPermitirSalidas
        '
        Me.chkPermitirSalidas.AutoSize = True
        Me.chkPermitirSalidas.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPermitirSalidas.Location = New System.Drawing.Point(11, 15)
        Me.chkPermitirSalidas.Name = "chkPermitirSalidas"
        Me.chkPermitirSalidas.Size = New System.Drawing.Size(196, 21)
        Me.chkPermitirSalidas.TabIndex = 10
        Me.chkPermitirSalidas.Text = "Permitir salidas sin existencia"
        Me.chkPermitirSalidas.UseVisualStyleBackColor = True
        '
        'barraBotones
        '
        Me.barraBotones.AllowDragGroups = False
        Me.barraBotones.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonBarItem1.Icon = CType(resources.GetObject("barraBotones_Item_0_0.Icon"), System.Drawing.Icon)
        ButtonBarItem1.Key = "itemInformacionEmpresa"
        ButtonBarItem1.Text = "Información Empresa"
        ButtonBarItem2.Icon = CType(resources.GetObject("barraBotones_Item_0_1.Icon"), System.Drawing.Icon)
        ButtonBarItem2.Key = "itemOpcionesGenerales"
        ButtonBarItem2.Text = ModOpcionesGenerales
        ButtonBarItem3.Icon = CType(resources.GetObject("barraBotones_Item_0_2.Icon"), System.Drawing.Icon)
        ButtonBarItem3.Key = "itemPersonalizarVentas"
        ButtonBarItem3.Text = "Personalizar Ventas"
        ButtonBarItem4.Icon = CType(resources.GetObject("barraBotones_Item_0_3.Icon"), System.Drawing.Icon)
        ButtonBarItem4.Key = "itemPersonalizarInventarios"
        ButtonBarItem4.Text = "Personalizar Inventarios"
        ButtonBarItem5.Icon = CType(resources.GetObject("barraBotones_Item_0_4.Icon"), System.Drawing.Icon)
        ButtonBarItem5.Key = "itemPersonalizarCompras"
        ButtonBarItem5.Text = "Personalizar Compras"
        ButtonBarItem6.Icon = CType(resources.GetObject("barraBotones_Item_0_5.Icon"), System.Drawing.Icon)
        ButtonBarItem6.Key = "itemDispositivos"
        ButtonBarItem6.Text = "Dispositivos"
        ButtonBarItem7.Icon = CType(resources.GetObject("barraBotones_Item_0_6.Icon"), System.Drawing.Icon)
        ButtonBarItem7.Key = "itemRespaldos"
        ButtonBarItem7.Text = "Respaldos"
        ButtonBarItem8.Icon = CType(resources.GetObject("barraBotones_Item_0_7.Icon"), System.Drawing.Icon)
        ButtonBarItem8.Key = "itemTickets"
        ButtonBarItem8.Text = "Tickets"
        ButtonBarItem9.Icon = CType(resources.GetObject("barraBotones_Item_0_8.Icon"), System.Drawing.Icon)
        ButtonBarItem9.Key = "itemInterfacesMayoristas"
        ButtonBarItem9.Text = "Interfaces con Mayoristas"
        ButtonBarItem10.Icon = CType(resources.GetObject("barraBotones_Item_0_9.Icon"), System.Drawing.Icon)
        ButtonBarItem10.Key = "itemFacturaElectronica"
        ButtonBarItem10.Text = "Factura Electrónica"
        ButtonBarGroup1.Items.AddRange(New Janus.Windows.ButtonBar.ButtonBarItem() {ButtonBarItem1, ButtonBarItem2, ButtonBarItem3, ButtonBarItem4, ButtonBarItem5, ButtonBarItem6, ButtonBarItem7, ButtonBarItem8, ButtonBarItem9, ButtonBarItem10})
        ButtonBarGroup1.Key = "Group1"
        Me.barraBotones.Groups.AddRange(New Janus.Windows.ButtonBar.ButtonBarGroup() {ButtonBarGroup1})
        Me.barraBotones.KeepSelection = False
        Me.barraBotones.LargeImageSize = New System.Drawing.Size(24, 24)
        Me.barraBotones.Location = New System.Drawing.Point(0, 34)
        Me.barraBotones.Name = "barraBotones"
        Me.barraBotones.Office2007ColorScheme = Janus.Windows.ButtonBar.Office2007ColorScheme.Custom
        Me.barraBotones.Office2007CustomColor = System.Drawing.Color.DarkRed
        Me.barraBotones.SelectionArea = Janus.Windows.ButtonBar.SelectionArea.Two
        Me.barraBotones.Size = New System.Drawing.Size(151, 575)
        Me.barraBotones.TabIndex = 167
        Me.barraBotones.Text = "ButtonBar1"
        Me.barraBotones.VisualStyle = Janus.Windows.ButtonBar.VisualStyle.Office2007
        '
        'lblEncabezadoConfiguracion
        '
        Appearance3.BorderColor = System.Drawing.Color.DarkRed
        Appearance3.ForeColor = System.Drawing.Color.DarkRed
        Appearance3.ImageBackground = My.Resources.Resources.PHEBannerEncabezadoGridAzul
        Appearance3.TextHAlignAsString = "Center"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblEncabezadoConfiguracion.Appearance = Appearance3
        Me.lblEncabezadoConfiguracion.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblEncabezadoConfiguracion.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEncabezadoConfiguracion.Location = New System.Drawing.Point(150, 34)
        Me.lblEncabezadoConfiguracion.Name = "lblEncabezadoConfiguracion"
        Me.lblEncabezadoConfiguracion.Size = New System.Drawing.Size(729, 23)
        Me.lblEncabezadoConfiguracion.TabIndex = 168
        '
        'pnlTickets
        '
        Me.pnlTickets.Controls.Add(Me.Label138)
        Me.pnlTickets.Controls.Add(Me.Label222)
        Me.pnlTickets.Controls.Add(Me.GroupBox2)
        Me.pnlTickets.Controls.Add(Me.Label194)
        Me.pnlTickets.Controls.Add(Me.btnQuitarImagen)
        Me.pnlTickets.Controls.Add(Me.btnExaminarRutaLogoEmpresa)
        Me.pnlTickets.Controls.Add(Me.picLogoEmpresa)
        Me.pnlTickets.Controls.Add(Me.txtRutaLogoEmpresa)
        Me.pnlTickets.Controls.Add(Me.Label146)
        Me.pnlTickets.Controls.Add(Me.GroupBox1)
        Me.pnlTickets.Controls.Add(Me.TabControl2)
        Me.pnlTickets.Controls.Add(Me.txtColumnasTicket)
        Me.pnlTickets.Controls.Add(Me.Label139)
        Me.pnlTickets.Location = New System.Drawing.Point(165, 35)
        Me.pnlTickets.Name = "pnlTickets"
        Me.pnlTickets.Size = New System.Drawing.Size(720, 519)
        Me.pnlTickets.TabIndex = 169
        Me.pnlTickets.Visible = False
        '
        'Label138
        '
        Me.Label138.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label138.ForeColor = System.Drawing.Color.DarkRed
        Me.Label138.Location = New System.Drawing.Point(36, 300)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(229, 29)
        Me.Label138.TabIndex = 59
        Me.Label138.Text = "Haga click en cada botón para imprimir un ticket de prueba."
        '
        'Label222
        '
        Me.Label222.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label222.ForeColor = System.Drawing.Color.DarkRed
        Me.Label222.Location = New System.Drawing.Point(19, 474)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(635, 32)
        Me.Label222.TabIndex = 58
        Me.Label222.Text = "Agrege información adicional al ticket de la venta. Esta información aparecerá al" & _
            " final del ticket. Limitado a 100 caracteres."
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtInfoTicket)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(19, 349)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(621, 122)
        Me.GroupBox2.TabIndex = 57
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Info Ticket"
        '
        'txtInfoTicket
        '
        Me.txtInfoTicket.AcceptsReturn = True
        Me.txtInfoTicket.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfoTicket.Location = New System.Drawing.Point(8, 25)
        Me.txtInfoTicket.MaxLength = 150
        Me.txtInfoTicket.Multiline = True
        Me.txtInfoTicket.Name = "txtInfoTicket"
        Me.txtInfoTicket.Size = New System.Drawing.Size(603, 88)
        Me.txtInfoTicket.TabIndex = 0
        '
        'Label194
        '
        Me.Label194.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label194.ForeColor = System.Drawing.Color.DarkRed
        Me.Label194.Location = New System.Drawing.Point(331, 296)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(381, 50)
        Me.Label194.TabIndex = 56
        Me.Label194.Text = "Esta imagen aparecerá en todos los tickets, asi como en las facturas emitidas por " & _
            "el sistema."
        '
        'btnQuitarImagen
        '
        Me.btnQuitarImagen.BackColor = System.Drawing.Color.White
        Me.btnQuitarImagen.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnQuitarImagen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnQuitarImagen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQuitarImagen.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuitarImagen.ForeColor = System.Drawing.Color.Black
        Me.btnQuitarImagen.Location = New System.Drawing.Point(560, 52)
        Me.btnQuitarImagen.Name = "btnQuitarImagen"
        Me.btnQuitarImagen.Size = New System.Drawing.Size(90, 30)
        Me.btnQuitarImagen.TabIndex = 16
        Me.btnQuitarImagen.Text = "Quitar"
        Me.btnQuitarImagen.UseVisualStyleBackColor = False
        '
        'btnExaminarRutaLogoEmpresa
        '
        Me.btnExaminarRutaLogoEmpresa.BackColor = System.Drawing.Color.White
        Me.btnExaminarRutaLogoEmpresa.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnExaminarRutaLogoEmpresa.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnExaminarRutaLogoEmpresa.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnExaminarRutaLogoEmpresa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExaminarRutaLogoEmpresa.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExaminarRutaLogoEmpresa.ForeColor = System.Drawing.Color.Black
        Me.btnExaminarRutaLogoEmpresa.Location = New System.Drawing.Point(459, 53)
        Me.btnExaminarRutaLogoEmpresa.Name = "btnExaminarRutaLogoEmpresa"
        Me.btnExaminarRutaLogoEmpresa.Size = New System.Drawing.Size(90, 30)
        Me.btnExaminarRutaLogoEmpresa.TabIndex = 2
        Me.btnExaminarRutaLogoEmpresa.Text = "Seleccionar"
        Me.btnExaminarRutaLogoEmpresa.UseVisualStyleBackColor = False
        '
        'picLogoEmpresa
        '
        Me.picLogoEmpresa.Location = New System.Drawing.Point(280, 74)
        Me.picLogoEmpresa.Name = "picLogoEmpresa"
        Me.picLogoEmpresa.Size = New System.Drawing.Size(262, 166)
        Me.picLogoEmpresa.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLogoEmpresa.TabIndex = 15
        Me.picLogoEmpresa.TabStop = False
        '
        'txtRutaLogoEmpresa
        '
        Me.txtRutaLogoEmpresa.Location = New System.Drawing.Point(654, 58)
        Me.txtRutaLogoEmpresa.MaxLength = 500
        Me.txtRutaLogoEmpresa.Name = "txtRutaLogoEmpresa"
        Me.txtRutaLogoEmpresa.Size = New System.Drawing.Size(58, 19)
        Me.txtRutaLogoEmpresa.TabIndex = 1
        Me.txtRutaLogoEmpresa.Visible = False
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label146.Location = New System.Drawing.Point(328, 58)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(126, 17)
        Me.Label146.TabIndex = 13
        Me.Label146.Text = "Logo de la empresa"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnTicketVentasCotizaciones)
        Me.GroupBox1.Controls.Add(Me.btnTicketDevolucionVenta)
        Me.GroupBox1.Controls.Add(Me.btnTicketAbonosDeClientes)
        Me.GroupBox1.Controls.Add(Me.btnTicketServiciosElectronicos)
        Me.GroupBox1.Controls.Add(Me.btnTicketIngresosCaja)
        Me.GroupBox1.Controls.Add(Me.btnTicketPedidosAProveedor)
        Me.GroupBox1.Controls.Add(Me.btnTicketListadoInventario)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(21, 61)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(244, 236)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Vista previa de tickets"
        '
        'btnTicketVentasCotizaciones
        '
        Me.btnTicketVentasCotizaciones.BackColor = System.Drawing.Color.White
        Me.btnTicketVentasCotizaciones.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnTicketVentasCotizaciones.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnTicketVentasCotizaciones.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnTicketVentasCotizaciones.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTicketVentasCotizaciones.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTicketVentasCotizaciones.ForeColor = System.Drawing.Color.Black
        Me.btnTicketVentasCotizaciones.Location = New System.Drawing.Point(18, 24)
        Me.btnTicketVentasCotizaciones.Name = "btnTicketVentasCotizaciones"
        Me.btnTicketVentasCotizaciones.Size = New System.Drawing.Size(200, 28)
        Me.btnTicketVentasCotizaciones.TabIndex = 1
        Me.btnTicketVentasCotizaciones.Text = "Ventas y cotizaciones"
        Me.btnTicketVentasCotizaciones.UseVisualStyleBackColor = False
        '
        'btnTicketDevolucionVenta
        '
        Me.btnTicketDevolucionVenta.BackColor = System.Drawing.Color.White
        Me.btnTicketDevolucionVenta.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnTicketDevolucionVenta.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnTicketDevolucionVenta.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnTicketDevolucionVenta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTicketDevolucionVenta.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTicketDevolucionVenta.ForeColor = System.Drawing.Color.Black
        Me.btnTicketDevolucionVenta.Location = New System.Drawing.Point(18, 53)
        Me.btnTicketDevolucionVenta.Name = "btnTicketDevolucionVenta"
        Me.btnTicketDevolucionVenta.Size = New System.Drawing.Size(200, 28)
        Me.btnTicketDevolucionVenta.TabIndex = 2
        Me.btnTicketDevolucionVenta.Text = "Devolución de venta"
        Me.btnTicketDevolucionVenta.UseVisualStyleBackColor = False
        '
        'btnTicketAbonosDeClientes
        '
        Me.btnTicketAbonosDeClientes.BackColor = System.Drawing.Color.White
        Me.btnTicketAbonosDeClientes.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnTicketAbonosDeClientes.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnTicketAbonosDeClientes.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnTicketAbonosDeClientes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTicketAbonosDeClientes.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTicketAbonosDeClientes.ForeColor = System.Drawing.Color.Black
        Me.btnTicketAbonosDeClientes.Location = New System.Drawing.Point(18, 198)
        Me.btnTicketAbonosDeClientes.Name = "btnTicketAbonosDeClientes"
        Me.btnTicketAbonosDeClientes.Size = New System.Drawing.Size(200, 28)
        Me.btnTicketAbonosDeClientes.TabIndex = 7
        Me.btnTicketAbonosDeClientes.Text = "Abonos de Clientes"
        Me.btnTicketAbonosDeClientes.UseVisualStyleBackColor = False
        '
        'btnTicketServiciosElectronicos
        '
        Me.btnTicketServiciosElectronicos.BackColor = System.Drawing.Color.White
        Me.btnTicketServiciosElectronicos.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnTicketServiciosElectronicos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnTicketServiciosElectronicos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnTicketServiciosElectronicos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTicketServiciosElectronicos.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTicketServiciosElectronicos.ForeColor = System.Drawing.Color.Black
        Me.btnTicketServiciosElectronicos.Location = New System.Drawing.Point(18, 82)
        Me.btnTicketServiciosElectronicos.Name = "btnTicketServiciosElectronicos"
        Me.btnTicketServiciosElectronicos.Size = New System.Drawing.Size(200, 28)
        Me.btnTicketServiciosElectronicos.TabIndex = 3
        Me.btnTicketServiciosElectronicos.Text = "Servicios Electrónicos"
        Me.btnTicketServiciosElectronicos.UseVisualStyleBackColor = False
        '
        'btnTicketIngresosCaja
        '
        Me.btnTicketIngresosCaja.BackColor = System.Drawing.Color.White
        Me.btnTicketIngresosCaja.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnTicketIngresosCaja.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnTicketIngresosCaja.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnTicketIngresosCaja.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTicketIngresosCaja.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTicketIngresosCaja.ForeColor = System.Drawing.Color.Black
        Me.btnTicketIngresosCaja.Location = New System.Drawing.Point(18, 169)
        Me.btnTicketIngresosCaja.Name = "btnTicketIngresosCaja"
        Me.btnTicketIngresosCaja.Size = New System.Drawing.Size(200, 28)
        Me.btnTicketIngresosCaja.TabIndex = 6
        Me.btnTicketIngresosCaja.Text = "Ingresos de Caja"
        Me.btnTicketIngresosCaja.UseVisualStyleBackColor = False
        '
        'btnTicketPedidosAProveedor
        '
        Me.btnTicketPedidosAProveedor.BackColor = System.Drawing.Color.White
        Me.btnTicketPedidosAProveedor.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnTicketPedidosAProveedor.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnTicketPedidosAProveedor.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnTicketPedidosAProveedor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTicketPedidosAProveedor.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTicketPedidosAProveedor.ForeColor = System.Drawing.Color.Black
        Me.btnTicketPedidosAProveedor.Location = New System.Drawing.Point(18, 111)
        Me.btnTicketPedidosAProveedor.Name = "btnTicketPedidosAProveedor"
        Me.btnTicketPedidosAProveedor.Size = New System.Drawing.Size(200, 28)
        Me.btnTicketPedidosAProveedor.TabIndex = 4
        Me.btnTicketPedidosAProveedor.Text = "Pedidos a proveedor"
        Me.btnTicketPedidosAProveedor.UseVisualStyleBackColor = False
        '
        'btnTicketListadoInventario
        '
        Me.btnTicketListadoInventario.BackColor = System.Drawing.Color.White
        Me.btnTicketListadoInventario.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnTicketListadoInventario.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnTicketListadoInventario.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnTicketListadoInventario.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTicketListadoInventario.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTicketListadoInventario.ForeColor = System.Drawing.Color.Black
        Me.btnTicketListadoInventario.Location = New System.Drawing.Point(18, 140)
        Me.btnTicketListadoInventario.Name = "btnTicketListadoInventario"
        Me.btnTicketListadoInventario.Size = New System.Drawing.Size(200, 28)
        Me.btnTicketListadoInventario.TabIndex = 5
        Me.btnTicketListadoInventario.Text = "Listado de inventario"
        Me.btnTicketListadoInventario.UseVisualStyleBackColor = False
        '
        'TabControl2
        '
        Me.TabControl2.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl2.Controls.Add(Me.tabEncabezado)
        Me.TabControl2.Location = New System.Drawing.Point(478, 168)
        Me.TabControl2.Multiline = True
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(127, 103)
        Me.TabControl2.TabIndex = 0
        Me.TabControl2.Visible = False
        '
        'tabEncabezado
        '
        Me.tabEncabezado.BackColor = System.Drawing.Color.White
        Me.tabEncabezado.Controls.Add(Me.Label145)
        Me.tabEncabezado.Controls.Add(Me.Label144)
        Me.tabEncabezado.Controls.Add(Me.Label143)
        Me.tabEncabezado.Controls.Add(Me.Label142)
        Me.tabEncabezado.Controls.Add(Me.Label141)
        Me.tabEncabezado.Controls.Add(Me.Label140)
        Me.tabEncabezado.Controls.Add(Me.UltraLabel6)
        Me.tabEncabezado.Controls.Add(Me.UltraLabel5)
        Me.tabEncabezado.Controls.Add(Me.UltraLabel4)
        Me.tabEncabezado.Controls.Add(Me.lblLimiteEnc)
        Me.tabEncabezado.Controls.Add(Me.lblReglaEnc)
        Me.tabEncabezado.Controls.Add(Me.lblEtiqNombreEmpresa)
        Me.tabEncabezado.Location = New System.Drawing.Point(4, 25)
        Me.tabEncabezado.Name = "tabEncabezado"
        Me.tabEncabezado.Padding = New System.Windows.Forms.Padding(3)
        Me.tabEncabezado.Size = New System.Drawing.Size(119, 74)
        Me.tabEncabezado.TabIndex = 0
        Me.tabEncabezado.Text = "    Encabezado de Tickets    "
        Me.tabEncabezado.UseVisualStyleBackColor = True
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Location = New System.Drawing.Point(145, 137)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(83, 14)
        Me.Label145.TabIndex = 11
        Me.Label145.Text = "Tipo documento"
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Location = New System.Drawing.Point(22, 181)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(57, 14)
        Me.Label144.TabIndex = 10
        Me.Label144.Text = "Le atendió"
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Location = New System.Drawing.Point(21, 160)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(39, 14)
        Me.Label143.TabIndex = 9
        Me.Label143.Text = "Cliente"
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Location = New System.Drawing.Point(252, 116)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(70, 14)
        Me.Label142.TabIndex = 8
        Me.Label142.Text = "Fecha - Hora"
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Location = New System.Drawing.Point(180, 86)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(27, 14)
        Me.Label141.TabIndex = 7
        Me.Label141.Text = "RFC"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Location = New System.Drawing.Point(144, 60)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(97, 14)
        Me.Label140.TabIndex = 6
        Me.Label140.Text = "Dirección Empresa"
        '
        'UltraLabel6
        '
        Me.UltraLabel6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel6.Location = New System.Drawing.Point(6, 1)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(18, 14)
        Me.UltraLabel6.TabIndex = 5
        Me.UltraLabel6.Text = "0"
        '
        'UltraLabel5
        '
        Me.UltraLabel5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(376, 1)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(18, 14)
        Me.UltraLabel5.TabIndex = 4
        Me.UltraLabel5.Text = "60"
        '
        'UltraLabel4
        '
        Me.UltraLabel4.Location = New System.Drawing.Point(11, 26)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(10, 359)
        Me.UltraLabel4.TabIndex = 3
        Me.UltraLabel4.Text = "|||||||||||||||||||||||||"
        '
        'lblLimiteEnc
        '
        Me.lblLimiteEnc.Location = New System.Drawing.Point(377, 26)
        Me.lblLimiteEnc.Name = "lblLimiteEnc"
        Me.lblLimiteEnc.Size = New System.Drawing.Size(10, 359)
        Me.lblLimiteEnc.TabIndex = 2
        Me.lblLimiteEnc.Text = "|||||||||||||||||||||||||"
        '
        'lblReglaEnc
        '
        Me.lblReglaEnc.AutoSize = True
        Me.lblReglaEnc.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReglaEnc.Location = New System.Drawing.Point(10, 10)
        Me.lblReglaEnc.Name = "lblReglaEnc"
        Me.lblReglaEnc.Size = New System.Drawing.Size(377, 16)
        Me.lblReglaEnc.TabIndex = 1
        Me.lblReglaEnc.Text = "| ' ' ' ' ' ' ' ' ' | ' ' ' ' ' ' ' ' ' | ' ' ' ' ' ' ' ' ' | ' ' ' ' ' ' ' ' ' | ' " & _
            "' ' ' ' ' ' ' ' | ' ' ' ' ' ' ' ' ' |"
        '
        'lblEtiqNombreEmpresa
        '
        Me.lblEtiqNombreEmpresa.AutoSize = True
        Me.lblEtiqNombreEmpresa.Location = New System.Drawing.Point(144, 36)
        Me.lblEtiqNombreEmpresa.Name = "lblEtiqNombreEmpresa"
        Me.lblEtiqNombreEmpresa.Size = New System.Drawing.Size(89, 14)
        Me.lblEtiqNombreEmpresa.TabIndex = 0
        Me.lblEtiqNombreEmpresa.Text = "Nombre Empresa"
        '
        'txtColumnasTicket
        '
        Me.txtColumnasTicket.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtColumnasTicket.Location = New System.Drawing.Point(86, 23)
        Me.txtColumnasTicket.MaxLength = 2
        Me.txtColumnasTicket.Name = "txtColumnasTicket"
        Me.txtColumnasTicket.Size = New System.Drawing.Size(91, 25)
        Me.txtColumnasTicket.TabIndex = 0
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label139.Location = New System.Drawing.Point(17, 26)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(65, 17)
        Me.Label139.TabIndex = 3
        Me.Label139.Text = "Columnas"
        '
        'BuscaRuta
        '
        Me.BuscaRuta.FileName = "OpenFileDialog1"
        '
        'BuscarRuta
        '
        Me.BuscarRuta.SelectedPath = "C:\"
        '
        'RutaImpresora
        '
        Me.RutaImpresora.ShowNewFolderButton = False
        '
        'picBotonSeleccionado
        '
        Me.picBotonSeleccionado.BackColor = System.Drawing.Color.SandyBrown
        Me.picBotonSeleccionado.BorderShadowColor = System.Drawing.Color.Empty
        Me.picBotonSeleccionado.Image = resources.GetObject("picBotonSeleccionado.Image")
        Me.picBotonSeleccionado.Location = New System.Drawing.Point(290, 493)
        Me.picBotonSeleccionado.Name = "picBotonSeleccionado"
        Me.picBotonSeleccionado.Size = New System.Drawing.Size(26, 26)
        Me.picBotonSeleccionado.TabIndex = 170
        '
        'pnlFacturaElectronica
        '
        Me.pnlFacturaElectronica.Controls.Add(Me.pnlMediosPropiosYTerceros)
        Me.pnlFacturaElectronica.Controls.Add(Me.pnlCodigoBarrasBidimensional)
        Me.pnlFacturaElectronica.Controls.Add(Me.pnlFacturaFoliosImpresion)
        Me.pnlFacturaElectronica.Controls.Add(Me.chkFacturacionProveedor)
        Me.pnlFacturaElectronica.Controls.Add(Me.chkFacturaMediosPropios)
        Me.pnlFacturaElectronica.Controls.Add(Me.Label167)
        Me.pnlFacturaElectronica.Controls.Add(Me.Label168)
        Me.pnlFacturaElectronica.Controls.Add(Me.chkFacturaCodigoBarrasBidimensional)
        Me.pnlFacturaElectronica.Controls.Add(Me.Label97)
        Me.pnlFacturaElectronica.Controls.Add(Me.txtNumeroCertificado)
        Me.pnlFacturaElectronica.Controls.Add(Me.tabFactura)
        Me.pnlFacturaElectronica.Location = New System.Drawing.Point(151, 75)
        Me.pnlFacturaElectronica.Name = "pnlFacturaElectronica"
        Me.pnlFacturaElectronica.Size = New System.Drawing.Size(720, 519)
        Me.pnlFacturaElectronica.TabIndex = 164
        Me.pnlFacturaElectronica.Visible = False
        '
        'pnlMediosPropiosYTerceros
        '
        Me.pnlMediosPropiosYTerceros.Controls.Add(Me.Label263)
        Me.pnlMediosPropiosYTerceros.Controls.Add(Me.lblSeleccionarProveedorLineas)
        Me.pnlMediosPropiosYTerceros.Controls.Add(Me.lblSeleccionarProveedorFactura)
        Me.pnlMediosPropiosYTerceros.Controls.Add(Me.rbPAX)
        Me.pnlMediosPropiosYTerceros.Controls.Add(Me.rbDiverza)
        Me.pnlMediosPropiosYTerceros.Controls.Add(Me.pnlFacturaPAX)
        Me.pnlMediosPropiosYTerceros.Controls.Add(Me.pnlTerceros)
        Me.pnlMediosPropiosYTerceros.Controls.Add(Me.txtUbicacionArchivos)
        Me.pnlMediosPropiosYTerceros.Controls.Add(Me.pnlMediosPropios)
        Me.pnlMediosPropiosYTerceros.Controls.Add(Me.lbltipoMediosPropiosTerceros)
        Me.pnlMediosPropiosYTerceros.Controls.Add(Me.Label106)
        Me.pnlMediosPropiosYTerceros.Controls.Add(Me.Label107)
        Me.pnlMediosPropiosYTerceros.Controls.Add(Me.Label105)
        Me.pnlMediosPropiosYTerceros.Controls.Add(Me.txtRutaLlave)
        Me.pnlMediosPropiosYTerceros.Controls.Add(Me.btnExaminarRutaCertificado)
        Me.pnlMediosPropiosYTerceros.Controls.Add(Me.Label8)
        Me.pnlMediosPropiosYTerceros.Controls.Add(Me.Label99)
    End Sub

End Class
