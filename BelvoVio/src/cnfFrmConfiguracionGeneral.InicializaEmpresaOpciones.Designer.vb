Partial Class cnfFrmConfiguracionGeneral
    Inherits cnfFrmBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cnfFrmConfiguracionGeneral))
        Dim btnBorrarConexionBD_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.chkDatosEmpresa.Location = New System.Drawing.Point(21, 373)
        Me.chkDatosEmpresa.Name = "chkDatosEmpresa"
        Me.chkDatosEmpresa.Size = New System.Drawing.Size(135, 17)
        Me.chkDatosEmpresa.TabIndex = 13
        Me.chkDatosEmpresa.Text = "Repetir datos fiscales"
        Me.chkDatosEmpresa.UseVisualStyleBackColor = True
        '
        'cboColonia
        '
        Me.cboColonia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cboColonia.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboColonia.FormattingEnabled = True
        Me.cboColonia.IntegralHeight = False
        Me.cboColonia.Location = New System.Drawing.Point(445, 194)
        Me.cboColonia.MaxDropDownItems = 1
        Me.cboColonia.Name = "cboColonia"
        Me.cboColonia.Size = New System.Drawing.Size(245, 21)
        Me.cboColonia.TabIndex = 8
        '
        'Label225
        '
        Me.Label225.AutoSize = True
        Me.Label225.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label225.Location = New System.Drawing.Point(20, 162)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(65, 17)
        Me.Label225.TabIndex = 81
        Me.Label225.Text = "Municipio"
        '
        'cboMunicipio
        '
        Me.cboMunicipio.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMunicipio.FormattingEnabled = True
        Me.cboMunicipio.Location = New System.Drawing.Point(104, 159)
        Me.cboMunicipio.Name = "cboMunicipio"
        Me.cboMunicipio.Size = New System.Drawing.Size(225, 25)
        Me.cboMunicipio.TabIndex = 5
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.Location = New System.Drawing.Point(390, 131)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(48, 17)
        Me.Label111.TabIndex = 79
        Me.Label111.Text = "Estado"
        '
        'cboEstado
        '
        Me.cboEstado.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEstado.FormattingEnabled = True
        Me.cboEstado.Location = New System.Drawing.Point(445, 127)
        Me.cboEstado.Name = "cboEstado"
        Me.cboEstado.Size = New System.Drawing.Size(245, 25)
        Me.cboEstado.TabIndex = 4
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.Location = New System.Drawing.Point(20, 132)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(31, 17)
        Me.Label109.TabIndex = 77
        Me.Label109.Text = "País"
        '
        'cboPais
        '
        Me.cboPais.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPais.FormattingEnabled = True
        Me.cboPais.Location = New System.Drawing.Point(103, 127)
        Me.cboPais.Name = "cboPais"
        Me.cboPais.Size = New System.Drawing.Size(226, 25)
        Me.cboPais.TabIndex = 3
        '
        'txtNombreComercial
        '
        Me.txtNombreComercial.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombreComercial.Location = New System.Drawing.Point(103, 95)
        Me.txtNombreComercial.MaxLength = 80
        Me.txtNombreComercial.Name = "txtNombreComercial"
        Me.txtNombreComercial.Size = New System.Drawing.Size(587, 25)
        Me.txtNombreComercial.TabIndex = 2
        Me.txtNombreComercial.Tag = Nothing
        '
        'Label224
        '
        Me.Label224.AutoSize = True
        Me.Label224.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label224.Location = New System.Drawing.Point(19, 96)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(66, 17)
        Me.Label224.TabIndex = 74
        Me.Label224.Text = "Comercial"
        '
        'Label223
        '
        Me.Label223.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label223.ForeColor = System.Drawing.Color.DarkRed
        Me.Label223.Location = New System.Drawing.Point(17, 42)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(399, 14)
        Me.Label223.TabIndex = 64
        Me.Label223.Text = "Proporcione la Razón Social y el nombre Comercial de la Empresa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'txtRegimenFiscal
        '
        Me.txtRegimenFiscal.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRegimenFiscal.Location = New System.Drawing.Point(103, 295)
        Me.txtRegimenFiscal.MaxLength = 500
        Me.txtRegimenFiscal.Name = "txtRegimenFiscal"
        Me.txtRegimenFiscal.Size = New System.Drawing.Size(587, 25)
        Me.txtRegimenFiscal.TabIndex = 12
        Me.txtRegimenFiscal.Tag = Nothing
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label191.Location = New System.Drawing.Point(19, 299)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(59, 17)
        Me.Label191.TabIndex = 63
        Me.Label191.Text = "Régimen"
        '
        'Label136
        '
        Me.Label136.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.ForeColor = System.Drawing.Color.Black
        Me.Label136.Location = New System.Drawing.Point(9, 12)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(468, 25)
        Me.Label136.TabIndex = 52
        Me.Label136.Text = "Datos fiscales de la empresa"
        '
        'Label134
        '
        Me.Label134.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label134.ForeColor = System.Drawing.Color.Black
        Me.Label134.Location = New System.Drawing.Point(9, 343)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(468, 26)
        Me.Label134.TabIndex = 51
        Me.Label134.Text = "Lugar de expedición de la factura"
        '
        'txtExpedidoCP
        '
        Me.txtExpedidoCP.EditMask = "99999"
        Me.txtExpedidoCP.EmptyAsNull = True
        Me.txtExpedidoCP.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExpedidoCP.Location = New System.Drawing.Point(104, 450)
        Me.txtExpedidoCP.MaskInfo.ShowLiterals = C1.Win.C1Input.ShowLiteralsEnum.None
        Me.txtExpedidoCP.MaxLength = 5
        Me.txtExpedidoCP.Name = "txtExpedidoCP"
        Me.txtExpedidoCP.Size = New System.Drawing.Size(224, 25)
        Me.txtExpedidoCP.TabIndex = 18
        Me.txtExpedidoCP.Tag = Nothing
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(20, 454)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(23, 17)
        Me.Label75.TabIndex = 50
        Me.Label75.Text = "CP"
        '
        'txtExpedidoCiudad
        '
        Me.txtExpedidoCiudad.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExpedidoCiudad.Location = New System.Drawing.Point(422, 420)
        Me.txtExpedidoCiudad.MaxLength = 80
        Me.txtExpedidoCiudad.Name = "txtExpedidoCiudad"
        Me.txtExpedidoCiudad.Size = New System.Drawing.Size(195, 25)
        Me.txtExpedidoCiudad.TabIndex = 17
        Me.txtExpedidoCiudad.Tag = Nothing
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.Location = New System.Drawing.Point(355, 421)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(49, 17)
        Me.Label124.TabIndex = 48
        Me.Label124.Text = "Ciudad"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.Location = New System.Drawing.Point(355, 454)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(52, 17)
        Me.Label132.TabIndex = 46
        Me.Label132.Text = "Colonia"
        '
        'txtExpedidoDireccion
        '
        Me.txtExpedidoDireccion.AcceptsEscape = False
        Me.txtExpedidoDireccion.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExpedidoDireccion.Location = New System.Drawing.Point(104, 479)
        Me.txtExpedidoDireccion.MaxLength = 80
        Me.txtExpedidoDireccion.Name = "txtExpedidoDireccion"
        Me.txtExpedidoDireccion.Size = New System.Drawing.Size(513, 25)
        Me.txtExpedidoDireccion.TabIndex = 20
        Me.txtExpedidoDireccion.Tag = Nothing
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label133.Location = New System.Drawing.Point(20, 480)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(71, 17)
        Me.Label133.TabIndex = 45
        Me.Label133.Text = "Calle y No."
        '
        'txtRFC
        '
        Me.txtRFC.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRFC.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRFC.Location = New System.Drawing.Point(445, 262)
        Me.txtRFC.MaxLength = 13
        Me.txtRFC.Name = "txtRFC"
        Me.txtRFC.Size = New System.Drawing.Size(245, 25)
        Me.txtRFC.TabIndex = 11
        Me.txtRFC.Tag = Nothing
        Me.txtRFC.Value = "AAAA999999AAA"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.Location = New System.Drawing.Point(390, 267)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(30, 17)
        Me.Label112.TabIndex = 25
        Me.Label112.Text = "RFC"
        '
        'txtCiudad
        '
        Me.txtCiudad.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCiudad.Location = New System.Drawing.Point(445, 161)
        Me.txtCiudad.MaxLength = 40
        Me.txtCiudad.Name = "txtCiudad"
        Me.txtCiudad.Size = New System.Drawing.Size(245, 25)
        Me.txtCiudad.TabIndex = 6
        Me.txtCiudad.Tag = Nothing
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.Location = New System.Drawing.Point(390, 162)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(49, 17)
        Me.Label110.TabIndex = 22
        Me.Label110.Text = "Ciudad"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.Location = New System.Drawing.Point(390, 199)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(52, 17)
        Me.Label108.TabIndex = 18
        Me.Label108.Text = "Colonia"
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.DarkRed
        Me.Label18.Location = New System.Drawing.Point(102, 324)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(588, 29)
        Me.Label18.TabIndex = 17
        Me.Label18.Text = "Especificar el régimen fiscal al que se pertenece, en caso te tener mas de un rég" & _
            "imen, separar por comas "",""." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'txtCodigoPostal
        '
        Me.txtCodigoPostal.EditMask = "99999"
        Me.txtCodigoPostal.EmptyAsNull = True
        Me.txtCodigoPostal.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoPostal.Location = New System.Drawing.Point(103, 194)
        Me.txtCodigoPostal.MaskInfo.ShowLiterals = C1.Win.C1Input.ShowLiteralsEnum.None
        Me.txtCodigoPostal.MaxLength = 5
        Me.txtCodigoPostal.Name = "txtCodigoPostal"
        Me.txtCodigoPostal.Size = New System.Drawing.Size(226, 25)
        Me.txtCodigoPostal.TabIndex = 7
        Me.txtCodigoPostal.Tag = Nothing
        Me.txtCodigoPostal.Value = " "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(21, 199)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 17)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "CP"
        '
        'txtTelefono
        '
        Me.txtTelefono.AcceptsEscape = False
        Me.txtTelefono.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefono.Location = New System.Drawing.Point(103, 262)
        Me.txtTelefono.MaxLength = 40
        Me.txtTelefono.Name = "txtTelefono"
        Me.txtTelefono.Size = New System.Drawing.Size(226, 25)
        Me.txtTelefono.TabIndex = 10
        Me.txtTelefono.Tag = Nothing
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(21, 266)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 17)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Teléfono"
        '
        'txtDireccion
        '
        Me.txtDireccion.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDireccion.Location = New System.Drawing.Point(103, 230)
        Me.txtDireccion.MaxLength = 80
        Me.txtDireccion.Name = "txtDireccion"
        Me.txtDireccion.Size = New System.Drawing.Size(587, 25)
        Me.txtDireccion.TabIndex = 9
        Me.txtDireccion.Tag = Nothing
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(21, 234)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Calle y No."
        '
        'txtEmpresa
        '
        Me.txtEmpresa.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmpresa.Location = New System.Drawing.Point(103, 62)
        Me.txtEmpresa.MaxLength = 80
        Me.txtEmpresa.Name = "txtEmpresa"
        Me.txtEmpresa.Size = New System.Drawing.Size(587, 25)
        Me.txtEmpresa.TabIndex = 1
        Me.txtEmpresa.Tag = Nothing
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(19, 65)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Razón Social"
        '
        'pnlRespaldos
        '
        Me.pnlRespaldos.Controls.Add(Me.Label264)
        Me.pnlRespaldos.Controls.Add(Me.btnBorrarConexionBD)
        Me.pnlRespaldos.Controls.Add(Me.Label137)
        Me.pnlRespaldos.Controls.Add(Me.btnRespaldar)
        Me.pnlRespaldos.Controls.Add(Me.Label33)
        Me.pnlRespaldos.Controls.Add(Me.Label32)
        Me.pnlRespaldos.Controls.Add(Me.chkRespaldoAutomatico)
        Me.pnlRespaldos.Controls.Add(Me.btnRuta)
        Me.pnlRespaldos.Controls.Add(Me.txtRutaRespaldo)
        Me.pnlRespaldos.Controls.Add(Me.Label7)
        Me.pnlRespaldos.Location = New System.Drawing.Point(173, 63)
        Me.pnlRespaldos.Name = "pnlRespaldos"
        Me.pnlRespaldos.Size = New System.Drawing.Size(720, 519)
        Me.pnlRespaldos.TabIndex = 164
        Me.pnlRespaldos.Visible = False
        '
        'Label264
        '
        Me.Label264.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label264.ForeColor = System.Drawing.Color.DarkRed
        Me.Label264.Location = New System.Drawing.Point(31, 334)
        Me.Label264.Name = "Label264"
        Me.Label264.Size = New System.Drawing.Size(470, 47)
        Me.Label264.TabIndex = 20
        Me.Label264.Text = resources.GetString("Label264.Text")
        '
        'btnBorrarConexionBD
        '
        Me.btnBorrarConexionBD.AcceptsFocus = False
        btnBorrarConexionBD_Appearance.BackColor = System.Drawing.Color.White
        btnBorrarConexionBD_Appearance.Image = My.Resources.Resources.link_break
        Me.btnBorrarConexionBD.Appearance = btnBorrarConexionBD_Appearance
        Me.btnBorrarConexionBD.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.btnBorrarConexionBD.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBorrarConexionBD.ImageSize = New System.Drawing.Size(40, 40)
        Me.btnBorrarConexionBD.Location = New System.Drawing.Point(34, 275)
        Me.btnBorrarConexionBD.Name = "btnBorrarConexionBD"
        Me.btnBorrarConexionBD.Size = New System.Drawing.Size(281, 46)
        Me.btnBorrarConexionBD.TabIndex = 19
        Me.btnBorrarConexionBD.Text = "Eliminar conexión a la Base de Datos"
        Me.btnBorrarConexionBD.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label137
        '
        Me.Label137.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label137.ForeColor = System.Drawing.Color.DarkRed
        Me.Label137.Location = New System.Drawing.Point(31, 239)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(470, 24)
        Me.Label137.TabIndex = 18
        Me.Label137.Text = "Haga click en el botón de arriba para generar un respaldo de la base de datos."
        '
        'btnRespaldar
        '
        Me.btnRespaldar.AcceptsFocus = False
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.Image = My.Resources.Resources.Download
        Me.btnRespaldar.Appearance = Appearance3
        Me.btnRespaldar.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.btnRespaldar.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRespaldar.ImageSize = New System.Drawing.Size(45, 45)
        Me.btnRespaldar.Location = New System.Drawing.Point(34, 180)
        Me.btnRespaldar.Name = "btnRespaldar"
        Me.btnRespaldar.Size = New System.Drawing.Size(281, 46)
        Me.btnRespaldar.TabIndex = 3
        Me.btnRespaldar.Text = "Realizar un respaldo en este momento"
        Me.btnRespaldar.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.DarkRed
        Me.Label33.Location = New System.Drawing.Point(31, 49)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(632, 45)
        Me.Label33.TabIndex = 17
        Me.Label33.Text = resources.GetString("Label33.Text")
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.DarkRed
        Me.Label32.Location = New System.Drawing.Point(31, 132)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(470, 24)
        Me.Label32.TabIndex = 16
        Me.Label32.Text = "Realizar un respaldo de la información cada vez que se cierre la aplicación."
        '
        'chkRespaldoAutomatico
        '
        Me.chkRespaldoAutomatico.AutoSize = True
        Me.chkRespaldoAutomatico.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRespaldoAutomatico.Location = New System.Drawing.Point(14, 105)
        Me.chkRespaldoAutomatico.Name = "chkRespaldoAutomatico"
        Me.chkRespaldoAutomatico.Size = New System.Drawing.Size(190, 21)
        Me.chkRespaldoAutomatico.TabIndex = 2
        Me.chkRespaldoAutomatico.Text = "Respaldar automáticamente"
        Me.chkRespaldoAutomatico.UseVisualStyleBackColor = True
        '
        'btnRuta
        '
        Me.btnRuta.BackColor = System.Drawing.Color.White
        Me.btnRuta.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnRuta.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnRuta.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnRuta.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRuta.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRuta.Location = New System.Drawing.Point(669, 18)
        Me.btnRuta.Name = "btnRuta"
        Me.btnRuta.Size = New System.Drawing.Size(35, 23)
        Me.btnRuta.TabIndex = 1
        Me.btnRuta.Text = "..."
        Me.btnRuta.UseVisualStyleBackColor = False
        '
        'txtRutaRespaldo
        '
        Me.txtRutaRespaldo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRutaRespaldo.Location = New System.Drawing.Point(128, 18)
        Me.txtRutaRespaldo.MaxLength = 150
        Me.txtRutaRespaldo.Name = "txtRutaRespaldo"
        Me.txtRutaRespaldo.Size = New System.Drawing.Size(535, 25)
        Me.txtRutaRespaldo.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(11, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(115, 17)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Ruta del Respaldo"
        '
        'btnGuardar
        '
        Me.btnGuardar.BackColor = System.Drawing.Color.White
        Me.btnGuardar.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnGuardar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnGuardar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGuardar.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGuardar.ForeColor = System.Drawing.Color.Black
        Me.btnGuardar.Image = My.Resources.Resources.save1
        Me.btnGuardar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnGuardar.Location = New System.Drawing.Point(811, 497)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(60, 60)
        Me.btnGuardar.TabIndex = 158
        Me.btnGuardar.Text = "F12"
        Me.btnGuardar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnGuardar.UseVisualStyleBackColor = False
        '
        'pnlOpcionesGenerales
        '
        Me.pnlOpcionesGenerales.Controls.Add(Me.Label265)
        Me.pnlOpcionesGenerales.Controls.Add(Me.chkResumenDiarioIngresoOperativo)
        Me.pnlOpcionesGenerales.Controls.Add(Me.Label174)
        Me.pnlOpcionesGenerales.Controls.Add(Me.chkResumenDiarioTicket)
        Me.pnlOpcionesGenerales.Controls.Add(Me.Label129)
        Me.pnlOpcionesGenerales.Controls.Add(Me.chkImprimirTickets)
        Me.pnlOpcionesGenerales.Controls.Add(Me.chkRecibirAbonoOperativo)
        Me.pnlOpcionesGenerales.Controls.Add(Me.grpControlLicencias)
        Me.pnlOpcionesGenerales.Controls.Add(Me.grpRecetaSALUTIS)
        Me.pnlOpcionesGenerales.Controls.Add(Me.Label16)
        Me.pnlOpcionesGenerales.Controls.Add(Me.txtTasaIVA)
        Me.pnlOpcionesGenerales.Controls.Add(Me.Label5)
        Me.pnlOpcionesGenerales.Controls.Add(Me.Label11)
        Me.pnlOpcionesGenerales.Location = New System.Drawing.Point(157, 60)
        Me.pnlOpcionesGenerales.Name = "pnlOpcionesGenerales"
        Me.pnlOpcionesGenerales.Size = New System.Drawing.Size(720, 519)
        Me.pnlOpcionesGenerales.TabIndex = 159
        Me.pnlOpcionesGenerales.Visible = False
        '
        'Label265
        '
        Me.Label265.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label265.ForeColor = System.Drawing.Color.DarkRed
        Me.Label265.Location = New System.Drawing.Point(16, 182)
        Me.Label265.Name = "Label265"
        Me.Label265.Size = New System.Drawing.Size(386, 18)
        Me.Label265.TabIndex = 35
        Me.Label265.Text = "Permite a un usuario Operativo ingresar a la pantalla de Resumen Diario."
        '
        'chkResumenDiarioIngresoOperativo
        '
        Me.chkResumenDiarioIngresoOperativo.AutoSize = True
        Me.chkResumenDiarioIngresoOperativo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkResumenDiarioIngresoOperativo.Location = New System.Drawing.Point(17, 160)
        Me.chkResumenDiarioIngresoOperativo.Name = "chkResumenDiarioIngresoOperativo"
        Me.chkResumenDiarioIngresoOperativo.Size = New System.Drawing.Size(291, 21)
        Me.chkResumenDiarioIngresoOperativo.TabIndex = 3
        Me.chkResumenDiarioIngresoOperativo.Text = "Usuario operativo ingresar a Resumen Diario"
        Me.chkResumenDiarioIngresoOperativo.UseVisualStyleBackColor = True
        '
        'Label174
        '
        Me.Label174.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label174.ForeColor = System.Drawing.Color.DarkRed
        Me.Label174.Location = New System.Drawing.Point(401, 93)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(261, 18)
        Me.Label174.TabIndex = 33
        Me.Label174.Text = "Imprime en ticket el reporte de resumen diario."
        '
        'chkResumenDiarioTicket
        '
        Me.chkResumenDiarioTicket.AutoSize = True
        Me.chkResumenDiarioTicket.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkResumenDiarioTicket.Location = New System.Drawing.Point(402, 71)
        Me.chkResumenDiarioTicket.Name = "chkResumenDiarioTicket"
        Me.chkResumenDiarioTicket.Size = New System.Drawing.Size(220, 21)
        Me.chkResumenDiarioTicket.TabIndex = 4
        Me.chkResumenDiarioTicket.Text = "Imprimir resumen diario en ticket"
        Me.chkResumenDiarioTicket.UseVisualStyleBackColor = True
        '
        'Label129
        '
        Me.Label129.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.ForeColor = System.Drawing.Color.DarkRed
        Me.Label129.Location = New System.Drawing.Point(15, 138)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(317, 18)
        Me.Label129.TabIndex = 31
        Me.Label129.Text = "Un usuario Operativo puede registrar abonos de clientes."
        '
        'chkImprimirTickets
        '
        Me.chkImprimirTickets.AutoSize = True
        Me.chkImprimirTickets.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkImprimirTickets.Location = New System.Drawing.Point(17, 71)
        Me.chkImprimirTickets.Name = "chkImprimirTickets"
        Me.chkImprimirTickets.Size = New System.Drawing.Size(116, 21)
        Me.chkImprimirTickets.TabIndex = 1
        Me.chkImprimirTickets.Text = "Imprimir tickets"
        Me.chkImprimirTickets.UseVisualStyleBackColor = True
        '
        'chkRecibirAbonoOperativo
        '
        Me.chkRecibirAbonoOperativo.AutoSize = True
        Me.chkRecibirAbonoOperativo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRecibirAbonoOperativo.Location = New System.Drawing.Point(17, 116)
        Me.chkRecibirAbonoOperativo.Name = "chkRecibirAbonoOperativo"
        Me.chkRecibirAbonoOperativo.Size = New System.Drawing.Size(221, 21)
        Me.chkRecibirAbonoOperativo.TabIndex = 2
        Me.chkRecibirAbonoOperativo.Text = "Usuario operativo recibir abonos"
        Me.chkRecibirAbonoOperativo.UseVisualStyleBackColor = True
        '
        'grpControlLicencias
        '
        Me.grpControlLicencias.BackColor = System.Drawing.Color.Transparent
        Me.grpControlLicencias.Controls.Add(Me.lblNumeroLicencia)
        Me.grpControlLicencias.Controls.Add(Me.Label196)
        Me.grpControlLicencias.Controls.Add(Me.lblLeyendaRevocar)
        Me.grpControlLicencias.Controls.Add(Me.btnRevocarLicencia)
        Me.grpControlLicencias.Controls.Add(Me.btnActualizarLicencia)
        Me.grpControlLicencias.Controls.Add(Me.lblCantidadLicenciasFechaExpiracion)
        Me.grpControlLicencias.Controls.Add(Me.lblTipoLicencia)
        Me.grpControlLicencias.Controls.Add(Me.lblLeyandaActualizar)
        Me.grpControlLicencias.Controls.Add(Me.lblCantLicFechaExp)
        Me.grpControlLicencias.Controls.Add(Me.Label193)
        Me.grpControlLicencias.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpControlLicencias.Location = New System.Drawing.Point(8, 209)
        Me.grpControlLicencias.Name = "grpControlLicencias"
        Me.grpControlLicencias.Size = New System.Drawing.Size(679, 173)
        Me.grpControlLicencias.TabIndex = 10
        Me.grpControlLicencias.TabStop = False
        Me.grpControlLicencias.Text = "Control de Licencias"
        '
        'lblNumeroLicencia
        '
        Me.lblNumeroLicencia.BackColor = System.Drawing.Color.White
        Me.lblNumeroLicencia.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNumeroLicencia.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroLicencia.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.lblNumeroLicencia.Location = New System.Drawing.Point(36, 140)
        Me.lblNumeroLicencia.Name = "lblNumeroLicencia"
        Me.lblNumeroLicencia.Size = New System.Drawing.Size(244, 22)
        Me.lblNumeroLicencia.TabIndex = 26
        Me.lblNumeroLicencia.Text = "WWWW-WWWW-WWWW-WWWW"
        Me.lblNumeroLicencia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label196
        '
        Me.Label196.AutoSize = True
        Me.Label196.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label196.Location = New System.Drawing.Point(16, 119)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(110, 17)
        Me.Label196.TabIndex = 25
        Me.Label196.Text = "Número de serie:"
        '
        'lblLeyendaRevocar
        '
        Me.lblLeyendaRevocar.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeyendaRevocar.ForeColor = System.Drawing.Color.DarkRed
        Me.lblLeyendaRevocar.Location = New System.Drawing.Point(378, 87)
        Me.lblLeyendaRevocar.Name = "lblLeyendaRevocar"
        Me.lblLeyendaRevocar.Size = New System.Drawing.Size(241, 43)
        Me.lblLeyendaRevocar.TabIndex = 24
        Me.lblLeyendaRevocar.Text = "Revoque su licencia si va a cambiar el tipo de licencia, formatear o cambiar de e" & _
            "quipo."
        '
        'btnRevocarLicencia
        '
        Me.btnRevocarLicencia.BackColor = System.Drawing.Color.White
        Me.btnRevocarLicencia.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnRevocarLicencia.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRevocarLicencia.Location = New System.Drawing.Point(283, 84)
        Me.btnRevocarLicencia.Name = "btnRevocarLicencia"
        Me.btnRevocarLicencia.Size = New System.Drawing.Size(90, 37)
        Me.btnRevocarLicencia.TabIndex = 1
        Me.btnRevocarLicencia.Text = "Revocar"
        Me.btnRevocarLicencia.UseVisualStyleBackColor = False
        '
        'btnActualizarLicencia
        '
        Me.btnActualizarLicencia.BackColor = System.Drawing.Color.White
        Me.btnActualizarLicencia.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnActualizarLicencia.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnActualizarLicencia.Location = New System.Drawing.Point(283, 33)
        Me.btnActualizarLicencia.Name = "btnActualizarLicencia"
        Me.btnActualizarLicencia.Size = New System.Drawing.Size(90, 37)
        Me.btnActualizarLicencia.TabIndex = 0
        Me.btnActualizarLicencia.Text = "Actualizar"
        Me.btnActualizarLicencia.UseVisualStyleBackColor = False
        '
        'lblCantidadLicenciasFechaExpiracion
        '
        Me.lblCantidadLicenciasFechaExpiracion.BackColor = System.Drawing.Color.White
        Me.lblCantidadLicenciasFechaExpiracion.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCantidadLicenciasFechaExpiracion.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCantidadLicenciasFechaExpiracion.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.lblCantidadLicenciasFechaExpiracion.Location = New System.Drawing.Point(36, 91)
        Me.lblCantidadLicenciasFechaExpiracion.Name = "lblCantidadLicenciasFechaExpiracion"
        Me.lblCantidadLicenciasFechaExpiracion.Size = New System.Drawing.Size(138, 22)
        Me.lblCantidadLicenciasFechaExpiracion.TabIndex = 21
        Me.lblCantidadLicenciasFechaExpiracion.Text = "1"
        Me.lblCantidadLicenciasFechaExpiracion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTipoLicencia
        '
        Me.lblTipoLicencia.BackColor = System.Drawing.Color.White
        Me.lblTipoLicencia.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTipoLicencia.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoLicencia.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.lblTipoLicencia.Location = New System.Drawing.Point(36, 42)
        Me.lblTipoLicencia.Name = "lblTipoLicencia"
        Me.lblTipoLicencia.Size = New System.Drawing.Size(138, 22)
        Me.lblTipoLicencia.TabIndex = 20
        Me.lblTipoLicencia.Text = "Permanente"
        Me.lblTipoLicencia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLeyandaActualizar
        '
        Me.lblLeyandaActualizar.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeyandaActualizar.ForeColor = System.Drawing.Color.DarkRed
        Me.lblLeyandaActualizar.Location = New System.Drawing.Point(376, 38)
        Me.lblLeyandaActualizar.Name = "lblLeyandaActualizar"
        Me.lblLeyandaActualizar.Size = New System.Drawing.Size(232, 44)
        Me.lblLeyandaActualizar.TabIndex = 18
        Me.lblLeyandaActualizar.Text = "Actualice el número de licencias adicionales adquiridas cuando el tipo es permane" & _
            "nte."
        '
        'lblCantLicFechaExp
        '
        Me.lblCantLicFechaExp.AutoSize = True
        Me.lblCantLicFechaExp.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCantLicFechaExp.Location = New System.Drawing.Point(16, 71)
        Me.lblCantLicFechaExp.Name = "lblCantLicFechaExp"
        Me.lblCantLicFechaExp.Size = New System.Drawing.Size(115, 17)
        Me.lblCantLicFechaExp.TabIndex = 19
        Me.lblCantLicFechaExp.Text = "Cantidad licencias:"
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label193.Location = New System.Drawing.Point(16, 20)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(102, 17)
        Me.Label193.TabIndex = 18
        Me.Label193.Text = "Tipo de licencia:"
        '
        'grpRecetaSALUTIS
        '
        Me.grpRecetaSALUTIS.BackColor = System.Drawing.Color.Transparent
        Me.grpRecetaSALUTIS.Controls.Add(Me.Label190)
        Me.grpRecetaSALUTIS.Controls.Add(Me.txtContraseñaSALUTIS)
        Me.grpRecetaSALUTIS.Controls.Add(Me.txtUsuarioSALUTIS)
        Me.grpRecetaSALUTIS.Controls.Add(Me.Label189)
        Me.grpRecetaSALUTIS.Controls.Add(Me.Label188)
        Me.grpRecetaSALUTIS.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpRecetaSALUTIS.Location = New System.Drawing.Point(10, 390)
        Me.grpRecetaSALUTIS.Name = "grpRecetaSALUTIS"
        Me.grpRecetaSALUTIS.Size = New System.Drawing.Size(584, 118)
        Me.grpRecetaSALUTIS.TabIndex = 11
        Me.grpRecetaSALUTIS.TabStop = False
        Me.grpRecetaSALUTIS.Text = "Consulta receta electrónica SALUTIS"
        '
        'Label190
        '
        Me.Label190.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label190.ForeColor = System.Drawing.Color.DarkRed
        Me.Label190.Location = New System.Drawing.Point(15, 80)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(544, 31)
        Me.Label190.TabIndex = 18
        Me.Label190.Text = "Datos propocionados por SALUTIS para la consulta de la receta electrónica. Esta c" & _
            "onsulta se realiza en la pantalla de ventas, presionando la tecla <F6>"
        '
        'txtContraseñaSALUTIS
        '
        Me.txtContraseñaSALUTIS.AcceptsEscape = False
        Me.txtContraseñaSALUTIS.EmptyAsNull = True
        Me.txtContraseñaSALUTIS.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContraseñaSALUTIS.Location = New System.Drawing.Point(94, 52)
        Me.txtContraseñaSALUTIS.MaxLength = 20
        Me.txtContraseñaSALUTIS.Name = "txtContraseñaSALUTIS"
        Me.txtContraseñaSALUTIS.NumericInputKeys = CType(0, C1.Win.C1Input.NumericInputKeyFlags)
        Me.txtContraseñaSALUTIS.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtContraseñaSALUTIS.Size = New System.Drawing.Size(214, 25)
        Me.txtContraseñaSALUTIS.TabIndex = 1
        Me.txtContraseñaSALUTIS.Tag = Nothing
        '
        'txtUsuarioSALUTIS
        '
        Me.txtUsuarioSALUTIS.AcceptsEscape = False
        Me.txtUsuarioSALUTIS.EmptyAsNull = True
        Me.txtUsuarioSALUTIS.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUsuarioSALUTIS.Location = New System.Drawing.Point(94, 24)
        Me.txtUsuarioSALUTIS.MaxLength = 20
        Me.txtUsuarioSALUTIS.Name = "txtUsuarioSALUTIS"
        Me.txtUsuarioSALUTIS.NumericInputKeys = CType(0, C1.Win.C1Input.NumericInputKeyFlags)
        Me.txtUsuarioSALUTIS.Size = New System.Drawing.Size(214, 25)
        Me.txtUsuarioSALUTIS.TabIndex = 0
        Me.txtUsuarioSALUTIS.Tag = Nothing
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label189.Location = New System.Drawing.Point(14, 54)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(74, 17)
        Me.Label189.TabIndex = 19
        Me.Label189.Text = "Contraseña"
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label188.Location = New System.Drawing.Point(14, 27)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(53, 17)
        Me.Label188.TabIndex = 18
        Me.Label188.Text = "Usuario"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.DarkRed
        Me.Label16.Location = New System.Drawing.Point(15, 51)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(289, 18)
        Me.Label16.TabIndex = 15
        Me.Label16.Text = "Porcentaje de IVA para los productos que gravan IVA."
        '
        'txtTasaIVA
        '
        Me.txtTasaIVA.AcceptsEscape = False
        Me.txtTasaIVA.CustomFormat = "#0.00"
        Me.txtTasaIVA.DataType = GetType(Double)
        Me.txtTasaIVA.EmptyAsNull = True
        Me.txtTasaIVA.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTasaIVA.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtTasaIVA.Location = New System.Drawing.Point(81, 21)
        Me.txtTasaIVA.Name = "txtTasaIVA"
        Me.txtTasaIVA.NumericInputKeys = CType(0, C1.Win.C1Input.NumericInputKeyFlags)
        Me.txtTasaIVA.Size = New System.Drawing.Size(137, 25)
        Me.txtTasaIVA.TabIndex = 0
        Me.txtTasaIVA.Tag = Nothing
        Me.txtTasaIVA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(15, 23)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 17)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Tasa IVA"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DarkRed
        Me.Label11.Location = New System.Drawing.Point(16, 93)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(328, 18)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "Imprimirá tickets al momento de la venta, devoluciones, etc."
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.DarkRed
        Me.Label17.Location = New System.Drawing.Point(24, 82)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(296, 22)
        Me.Label17.TabIndex = 16
        Me.Label17.Text = "Porcentaje de utilidad mínima por operación deseado."
        '
        'pnlServiciosElectronicos
        '
        Me.pnlServiciosElectronicos.BackColor = System.Drawing.Color.White
        Me.pnlServiciosElectronicos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlServiciosElectronicos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlServiciosElectronicos.Controls.Add(Me.grdServiciosElectronicos)
        Me.pnlServiciosElectronicos.Controls.Add(Me.btnServiciosElectronicosCancelar)
        Me.pnlServiciosElectronicos.Controls.Add(Me.btnServiciosElectronicosAceptar)
        Me.pnlServiciosElectronicos.Controls.Add(Me.UltraLabel2)
        Me.pnlServiciosElectronicos.Location = New System.Drawing.Point(326, 150)
        Me.pnlServiciosElectronicos.Name = "pnlServiciosElectronicos"
        Me.pnlServiciosElectronicos.Size = New System.Drawing.Size(360, 383)
        Me.pnlServiciosElectronicos.TabIndex = 177
        Me.pnlServiciosElectronicos.Visible = False
        '
        'grdServiciosElectronicos
        '
        Me.grdServiciosElectronicos.AllowColMove = False
        Me.grdServiciosElectronicos.AllowColSelect = False
        Me.grdServiciosElectronicos.AllowFilter = False
        Me.grdServiciosElectronicos.AllowRowSelect = False
        Me.grdServiciosElectronicos.AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.None
    End Sub
End Class
