Partial Class cnfFrmConfiguracionGeneral
    Inherits BelvoVio.cnfFrmBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cnfFrmConfiguracionGeneral))
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Style1 As C1.Win.C1List.Style = New C1.Win.C1List.Style()
        Dim Style2 As C1.Win.C1List.Style = New C1.Win.C1List.Style()
        Dim Style3 As C1.Win.C1List.Style = New C1.Win.C1List.Style()
        Dim Style4 As C1.Win.C1List.Style = New C1.Win.C1List.Style()
        Dim Style5 As C1.Win.C1List.Style = New C1.Win.C1List.Style()
        Dim Style6 As C1.Win.C1List.Style = New C1.Win.C1List.Style()
        Dim Style7 As C1.Win.C1List.Style = New C1.Win.C1List.Style()
        Dim Style8 As C1.Win.C1List.Style = New C1.Win.C1List.Style()
        txtEmpresaLDI.Size = New System.Drawing.Size(418, 25)
        txtEmpresaLDI.TabIndex = 0
        Label34.AutoSize = True
        Label34.Location = New System.Drawing.Point(12, 14)
        Label34.Name = "Label34"
        Label34.Size = New System.Drawing.Size(59, 17)
        Label34.TabIndex = 29
        Label34.Text = "Empresa"
        Label30.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label30.ForeColor = System.Drawing.Color.DarkRed
        Label30.Location = New System.Drawing.Point(31, 334)
        Label30.Name = "Label30"
        Label30.Size = New System.Drawing.Size(539, 45)
        Label30.TabIndex = 28
        Label30.Text = resources.GetString("Label30.Text")
        txtPuerto.Location = New System.Drawing.Point(89, 303)
        txtPuerto.MaxLength = 20
        txtPuerto.Name = "txtPuerto"
        txtPuerto.Size = New System.Drawing.Size(227, 25)
        txtPuerto.TabIndex = 6
        txtServidor.AcceptsReturn = True
        txtServidor.Location = New System.Drawing.Point(89, 274)
        txtServidor.MaxLength = 20
        txtServidor.Name = "txtServidor"
        txtServidor.Size = New System.Drawing.Size(227, 25)
        txtServidor.TabIndex = 5
        Label28.AutoSize = True
        Label28.Location = New System.Drawing.Point(29, 305)
        Label28.Name = "Label28"
        Label28.Size = New System.Drawing.Size(46, 17)
        Label28.TabIndex = 25
        Label28.Text = "Puerto"
        Label29.AutoSize = True
        Label29.Location = New System.Drawing.Point(29, 275)
        Label29.Name = "Label29"
        Label29.Size = New System.Drawing.Size(57, 17)
        Label29.TabIndex = 24
        Label29.Text = "Servidor"
        Label15.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label15.ForeColor = System.Drawing.Color.DarkRed
        Label15.Location = New System.Drawing.Point(31, 70)
        Label15.Name = "Label15"
        Label15.Size = New System.Drawing.Size(458, 31)
        Label15.TabIndex = 23
        Label15.Text = "Habilitar el cobro con tarjetas de Crédito y Débito con LDI.                      " & _
            "                    Nota: Solo puede tener un proveedor para este servicio."
        Label13.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label13.ForeColor = System.Drawing.Color.DarkRed
        Label13.Location = New System.Drawing.Point(31, 163)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(510, 32)
        Label13.TabIndex = 22
        Label13.Text = "Se podrá realizar venta de tiempo aire.                                         " & _
            "                                                    Nota: Solo puede tener un" & _
            " proveedor para este servicio."
        chkLDITAE.AutoSize = True
        chkLDITAE.Location = New System.Drawing.Point(15, 143)
        chkLDITAE.Name = "chkLDITAE"
        chkLDITAE.Size = New System.Drawing.Size(136, 21)
        chkLDITAE.TabIndex = 3
        chkLDITAE.Text = "Habilitar venta TAE"
        chkLDITAE.UseVisualStyleBackColor = True
        chkLDIPagoTarjeta.AutoSize = True
        chkLDIPagoTarjeta.Location = New System.Drawing.Point(15, 50)
        chkLDIPagoTarjeta.Name = "chkLDIPagoTarjeta"
        chkLDIPagoTarjeta.Size = New System.Drawing.Size(177, 21)
        chkLDIPagoTarjeta.TabIndex = 1
        chkLDIPagoTarjeta.Text = "Habilitar pago con tarjeta"
        chkLDIPagoTarjeta.UseVisualStyleBackColor = True
        TabPage5.Controls.Add(Me.btnServiciosElectronicosPagaTodo)
        TabPage5.Controls.Add(Me.Label26)
        TabPage5.Controls.Add(Me.Label25)
        TabPage5.Controls.Add(Me.chkPTPagoElectronico)
        TabPage5.Controls.Add(Me.chkPTTAE)
        TabPage5.Location = New System.Drawing.Point(4, 29)
        TabPage5.Name = "TabPage5"
        TabPage5.Padding = New System.Windows.Forms.Padding(3)
        TabPage5.Size = New System.Drawing.Size(702, 477)
        TabPage5.TabIndex = 4
        TabPage5.Text = "Pagatodo"
        TabPage5.UseVisualStyleBackColor = True
        btnServiciosElectronicosPagaTodo.AcceptsFocus = False
        Appearance26.Image = Global.BelvoVio.My.Resources.Resources.sercvicioselectronicos
        btnServiciosElectronicosPagaTodo.Appearance = Appearance26
        btnServiciosElectronicosPagaTodo.ButtonStyle = CType(3, Infragistics.Win.UIElementButtonStyle)
        btnServiciosElectronicosPagaTodo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnServiciosElectronicosPagaTodo.ImageSize = New System.Drawing.Size(32, 32)
        btnServiciosElectronicosPagaTodo.Location = New System.Drawing.Point(519, 87)
        btnServiciosElectronicosPagaTodo.Name = "btnServiciosElectronicosPagaTodo"
        btnServiciosElectronicosPagaTodo.Size = New System.Drawing.Size(162, 36)
        btnServiciosElectronicosPagaTodo.TabIndex = 25
        btnServiciosElectronicosPagaTodo.Text = "Seleccionar Servicios Electrónicos"
        btnServiciosElectronicosPagaTodo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Label26.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label26.ForeColor = System.Drawing.Color.DarkRed
        Label26.Location = New System.Drawing.Point(31, 33)
        Label26.Name = "Label26"
        Label26.Size = New System.Drawing.Size(502, 31)
        Label26.TabIndex = 24
        Label26.Text = "Se podrá realizar venta de tiempo aire.                                         " & _
            "                                                    Nota: Solo puede tener un" & _
            " proveedor para este servicio."
        Label25.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label25.ForeColor = System.Drawing.Color.DarkRed
        Label25.Location = New System.Drawing.Point(31, 96)
        Label25.Name = "Label25"
        Label25.Size = New System.Drawing.Size(470, 31)
        Label25.TabIndex = 22
        Label25.Text = "Se podrá recibir pagos a empresas.                                             " & _
            "                                             Nota: Solo puede tener un prove" & _
            "edor para este servicio."
        chkPTPagoElectronico.AutoSize = True
        chkPTPagoElectronico.Location = New System.Drawing.Point(15, 76)
        chkPTPagoElectronico.Name = "chkPTPagoElectronico"
        chkPTPagoElectronico.Size = New System.Drawing.Size(251, 21)
        chkPTPagoElectronico.TabIndex = 1
        chkPTPagoElectronico.Text = "Habilitar pago electrónico a empresas"
        chkPTPagoElectronico.UseVisualStyleBackColor = True
        chkPTTAE.AutoSize = True
        chkPTTAE.Location = New System.Drawing.Point(15, 15)
        chkPTTAE.Name = "chkPTTAE"
        chkPTTAE.Size = New System.Drawing.Size(136, 21)
        chkPTTAE.TabIndex = 0
        chkPTTAE.Text = "Habilitar venta TAE"
        chkPTTAE.UseVisualStyleBackColor = True
        TabPage16.Controls.Add(Me.Label267)
        TabPage16.Controls.Add(Me.chkDatalogicPS)
        TabPage16.Controls.Add(Me.Label221)
        TabPage16.Controls.Add(Me.txtDatalogicUrl)
        TabPage16.Controls.Add(Me.Label220)
        TabPage16.Controls.Add(Me.txtDatalogicTimeOut)
        TabPage16.Controls.Add(Me.Label219)
        TabPage16.Controls.Add(Me.txtDatalogicKey)
        TabPage16.Controls.Add(Me.Label218)
        TabPage16.Controls.Add(Me.txtDatalogicTienda)
        TabPage16.Controls.Add(Me.Label217)
        TabPage16.Controls.Add(Me.txtDatalogicCadena)
        TabPage16.Controls.Add(Me.Label216)
        TabPage16.Controls.Add(Me.txtDatalogicGrupo)
        TabPage16.Controls.Add(Me.Label215)
        TabPage16.Controls.Add(Me.txtDatalogicContraseña)
        TabPage16.Controls.Add(Me.Label214)
        TabPage16.Controls.Add(Me.txtDatalogicUsuario)
        TabPage16.Controls.Add(Me.Label213)
        TabPage16.Controls.Add(Me.Label212)
        TabPage16.Controls.Add(Me.chkDataLogicTAE)
        TabPage16.Location = New System.Drawing.Point(4, 29)
        TabPage16.Name = "TabPage16"
        TabPage16.Padding = New System.Windows.Forms.Padding(3)
        TabPage16.Size = New System.Drawing.Size(702, 477)
        TabPage16.TabIndex = 6
        TabPage16.Text = "Akinet"
        TabPage16.UseVisualStyleBackColor = True
        Label267.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label267.ForeColor = System.Drawing.Color.DarkRed
        Label267.Location = New System.Drawing.Point(413, 33)
        Label267.Name = "Label267"
        Label267.Size = New System.Drawing.Size(231, 25)
        Label267.TabIndex = 45
        Label267.Text = "Habilita el pago de servicios electrónicos."
        chkDatalogicPS.AutoSize = True
        chkDatalogicPS.Location = New System.Drawing.Point(397, 13)
        chkDatalogicPS.Name = "chkDatalogicPS"
        chkDatalogicPS.Size = New System.Drawing.Size(184, 21)
        chkDatalogicPS.TabIndex = 44
        chkDatalogicPS.Text = "Habilitar Pago de Servicios"
        chkDatalogicPS.UseVisualStyleBackColor = True
        Label221.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label221.ForeColor = System.Drawing.Color.DarkRed
        Label221.Location = New System.Drawing.Point(14, 322)
        Label221.Name = "Label221"
        Label221.Size = New System.Drawing.Size(679, 31)
        Label221.TabIndex = 43
        Label221.Text = "Información requerida para habilitar la venta de tiempo aire, haciendo uso de los" & _
            " servicios de Akinet. Esta información deberá ser proporcionada por dicho proveed" & _
            "or."
        txtDatalogicUrl.Location = New System.Drawing.Point(89, 281)
        txtDatalogicUrl.MaxLength = 100
        txtDatalogicUrl.Name = "txtDatalogicUrl"
        txtDatalogicUrl.Size = New System.Drawing.Size(262, 25)
        txtDatalogicUrl.TabIndex = 41
        Label220.AutoSize = True
        Label220.Location = New System.Drawing.Point(14, 281)
        Label220.Name = "Label220"
        Label220.Size = New System.Drawing.Size(25, 17)
        Label220.TabIndex = 42
        Label220.Text = "Url"
        txtDatalogicTimeOut.Location = New System.Drawing.Point(89, 252)
        txtDatalogicTimeOut.MaxLength = 4
        txtDatalogicTimeOut.Name = "txtDatalogicTimeOut"
        txtDatalogicTimeOut.Size = New System.Drawing.Size(262, 25)
        txtDatalogicTimeOut.TabIndex = 39
        Label219.AutoSize = True
        Label219.Location = New System.Drawing.Point(14, 254)
        Label219.Name = "Label219"
        Label219.Size = New System.Drawing.Size(61, 17)
        Label219.TabIndex = 40
        Label219.Text = "Time Out"
        txtDatalogicKey.AcceptsReturn = True
        txtDatalogicKey.Location = New System.Drawing.Point(89, 224)
        txtDatalogicKey.MaxLength = 20
        txtDatalogicKey.Name = "txtDatalogicKey"
        txtDatalogicKey.Size = New System.Drawing.Size(262, 25)
        txtDatalogicKey.TabIndex = 37
        Label218.AutoSize = True
        Label218.Location = New System.Drawing.Point(14, 224)
        Label218.Name = "Label218"
        Label218.Size = New System.Drawing.Size(29, 17)
        Label218.TabIndex = 38
        Label218.Text = "Key"
        txtDatalogicTienda.AcceptsReturn = True
        txtDatalogicTienda.Location = New System.Drawing.Point(89, 196)
        txtDatalogicTienda.MaxLength = 4
        txtDatalogicTienda.Name = "txtDatalogicTienda"
        txtDatalogicTienda.Size = New System.Drawing.Size(262, 25)
        txtDatalogicTienda.TabIndex = 35
        Label217.AutoSize = True
        Label217.Location = New System.Drawing.Point(14, 197)
        Label217.Name = "Label217"
        Label217.Size = New System.Drawing.Size(47, 17)
        Label217.TabIndex = 36
        Label217.Text = "Tienda"
        txtDatalogicCadena.Location = New System.Drawing.Point(89, 168)
        txtDatalogicCadena.MaxLength = 4
        txtDatalogicCadena.Name = "txtDatalogicCadena"
        txtDatalogicCadena.Size = New System.Drawing.Size(262, 25)
        txtDatalogicCadena.TabIndex = 33
        Label216.AutoSize = True
        Label216.Location = New System.Drawing.Point(14, 169)
        Label216.Name = "Label216"
        Label216.Size = New System.Drawing.Size(52, 17)
        Label216.TabIndex = 34
        Label216.Text = "Cadena"
        txtDatalogicGrupo.Location = New System.Drawing.Point(89, 138)
        txtDatalogicGrupo.MaxLength = 4
        txtDatalogicGrupo.Name = "txtDatalogicGrupo"
        txtDatalogicGrupo.Size = New System.Drawing.Size(262, 25)
        txtDatalogicGrupo.TabIndex = 31
        Label215.AutoSize = True
        Label215.Location = New System.Drawing.Point(14, 138)
        Label215.Name = "Label215"
        Label215.Size = New System.Drawing.Size(45, 17)
        Label215.TabIndex = 32
        Label215.Text = "Grupo"
        txtDatalogicContraseña.Location = New System.Drawing.Point(89, 107)
        txtDatalogicContraseña.MaxLength = 50
        txtDatalogicContraseña.Name = "txtDatalogicContraseña"
        txtDatalogicContraseña.Size = New System.Drawing.Size(262, 25)
        txtDatalogicContraseña.TabIndex = 29
        Label214.AutoSize = True
        Label214.Location = New System.Drawing.Point(14, 109)
        Label214.Name = "Label214"
        Label214.Size = New System.Drawing.Size(74, 17)
        Label214.TabIndex = 30
        Label214.Text = "Contraseña"
        txtDatalogicUsuario.Location = New System.Drawing.Point(89, 77)
        txtDatalogicUsuario.MaxLength = 50
        txtDatalogicUsuario.Name = "txtDatalogicUsuario"
        txtDatalogicUsuario.Size = New System.Drawing.Size(262, 25)
        txtDatalogicUsuario.TabIndex = 27
        Label213.AutoSize = True
        Label213.Location = New System.Drawing.Point(14, 77)
        Label213.Name = "Label213"
        Label213.Size = New System.Drawing.Size(53, 17)
        Label213.TabIndex = 28
        Label213.Text = "Usuario"
        Label212.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label212.ForeColor = System.Drawing.Color.DarkRed
        Label212.Location = New System.Drawing.Point(33, 34)
        Label212.Name = "Label212"
        Label212.Size = New System.Drawing.Size(468, 31)
        Label212.TabIndex = 26
        Label212.Text = "Se podrá realizar venta de tiempo aire.                                         " & _
            "                                     Nota: Solo se puede tener un proveedor " & _
            "para este servicio."
        chkDataLogicTAE.AutoSize = True
        chkDataLogicTAE.Location = New System.Drawing.Point(17, 13)
        chkDataLogicTAE.Name = "chkDataLogicTAE"
        chkDataLogicTAE.Size = New System.Drawing.Size(136, 21)
        chkDataLogicTAE.TabIndex = 25
        chkDataLogicTAE.Text = "Habilitar venta TAE"
        chkDataLogicTAE.UseVisualStyleBackColor = True
        TabPage15.Controls.Add(Me.Label202)
        TabPage15.Controls.Add(Me.chkEstatusProgramaBeneficios)
        TabPage15.Controls.Add(Me.txtWebServiceProgramaBeneficos)
        TabPage15.Controls.Add(Me.txtCodigoSucursalProgramaBeneficos)
        TabPage15.Controls.Add(Me.txtCodigoCadenaProgramaBeneficos)
        TabPage15.Controls.Add(Me.txtContraseñaProgramaBeneficos)
        TabPage15.Controls.Add(Me.txtUsuarioProgramaBeneficos)
        TabPage15.Controls.Add(Me.Label197)
        TabPage15.Controls.Add(Me.Label198)
        TabPage15.Controls.Add(Me.Label199)
        TabPage15.Controls.Add(Me.Label200)
        TabPage15.Controls.Add(Me.Label201)
        TabPage15.Controls.Add(Me.Label195)
        TabPage15.Controls.Add(Me.cboProgramaBeneficios)
        TabPage15.Location = New System.Drawing.Point(4, 29)
        TabPage15.Name = "TabPage15"
        TabPage15.Size = New System.Drawing.Size(702, 477)
        TabPage15.TabIndex = 5
        TabPage15.Text = "Programas de Beneficios"
        TabPage15.UseVisualStyleBackColor = True
        Label202.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label202.ForeColor = System.Drawing.Color.DarkRed
        Label202.Location = New System.Drawing.Point(20, 16)
        Label202.Name = "Label202"
        Label202.Size = New System.Drawing.Size(547, 32)
        Label202.TabIndex = 188
        Label202.Text = "Especifique si cuenta con algún programa de Beneficios y configure sus datos." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Estos datos son proporcionados por el proveedor del Programa de Beneficios." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & ""
        chkEstatusProgramaBeneficios.AutoSize = True
        chkEstatusProgramaBeneficios.Location = New System.Drawing.Point(601, 61)
        chkEstatusProgramaBeneficios.Name = "chkEstatusProgramaBeneficios"
        chkEstatusProgramaBeneficios.Size = New System.Drawing.Size(62, 21)
        chkEstatusProgramaBeneficios.TabIndex = 187
        chkEstatusProgramaBeneficios.Text = "Activo"
        chkEstatusProgramaBeneficios.UseVisualStyleBackColor = True
        txtWebServiceProgramaBeneficos.Location = New System.Drawing.Point(171, 210)
        txtWebServiceProgramaBeneficos.MaxLength = 500
        txtWebServiceProgramaBeneficos.Name = "txtWebServiceProgramaBeneficos"
        txtWebServiceProgramaBeneficos.Size = New System.Drawing.Size(403, 25)
        txtWebServiceProgramaBeneficos.TabIndex = 186
        txtCodigoSucursalProgramaBeneficos.Location = New System.Drawing.Point(171, 179)
        txtCodigoSucursalProgramaBeneficos.MaxLength = 30
        txtCodigoSucursalProgramaBeneficos.Name = "txtCodigoSucursalProgramaBeneficos"
        txtCodigoSucursalProgramaBeneficos.Size = New System.Drawing.Size(216, 25)
        txtCodigoSucursalProgramaBeneficos.TabIndex = 184
        txtCodigoCadenaProgramaBeneficos.Location = New System.Drawing.Point(171, 149)
        txtCodigoCadenaProgramaBeneficos.MaxLength = 30
        txtCodigoCadenaProgramaBeneficos.Name = "txtCodigoCadenaProgramaBeneficos"
        txtCodigoCadenaProgramaBeneficos.Size = New System.Drawing.Size(216, 25)
        txtCodigoCadenaProgramaBeneficos.TabIndex = 183
        txtContraseñaProgramaBeneficos.Location = New System.Drawing.Point(171, 120)
        txtContraseñaProgramaBeneficos.MaxLength = 30
        txtContraseñaProgramaBeneficos.Name = "txtContraseñaProgramaBeneficos"
        txtContraseñaProgramaBeneficos.Size = New System.Drawing.Size(216, 25)
        txtContraseñaProgramaBeneficos.TabIndex = 181
        txtUsuarioProgramaBeneficos.Location = New System.Drawing.Point(171, 91)
        txtUsuarioProgramaBeneficos.MaxLength = 30
        txtUsuarioProgramaBeneficos.Name = "txtUsuarioProgramaBeneficos"
        txtUsuarioProgramaBeneficos.Size = New System.Drawing.Size(216, 25)
        txtUsuarioProgramaBeneficos.TabIndex = 179
        Label197.AutoSize = True
        Label197.Location = New System.Drawing.Point(20, 212)
        Label197.Name = "Label197"
        Label197.Size = New System.Drawing.Size(106, 17)
        Label197.TabIndex = 185
        Label197.Text = "URL Web Service"
        Label198.AutoSize = True
        Label198.Location = New System.Drawing.Point(20, 181)
        Label198.Name = "Label198"
        Label198.Size = New System.Drawing.Size(103, 17)
        Label198.TabIndex = 182
        Label198.Text = "Código Sucursal"
        Label199.AutoSize = True
        Label199.Location = New System.Drawing.Point(20, 150)
        Label199.Name = "Label199"
        Label199.Size = New System.Drawing.Size(99, 17)
        Label199.TabIndex = 180
        Label199.Text = "Código Cadena"
        Label200.AutoSize = True
        Label200.Location = New System.Drawing.Point(20, 120)
        Label200.Name = "Label200"
        Label200.Size = New System.Drawing.Size(74, 17)
        Label200.TabIndex = 178
        Label200.Text = "Contraseña"
        Label201.AutoSize = True
        Label201.Location = New System.Drawing.Point(20, 91)
        Label201.Name = "Label201"
        Label201.Size = New System.Drawing.Size(53, 17)
        Label201.TabIndex = 177
        Label201.Text = "Usuario"
        Label195.AutoSize = True
        Label195.Location = New System.Drawing.Point(21, 61)
        Label195.Name = "Label195"
        Label195.Size = New System.Drawing.Size(147, 17)
        Label195.TabIndex = 176
        Label195.Text = "Programa de Beneficios"
        cboProgramaBeneficios.AddItemSeparator = Global.Microsoft.VisualBasic.ChrW(59)
        cboProgramaBeneficios.Caption = ""
        cboProgramaBeneficios.CaptionHeight = 17
        cboProgramaBeneficios.CaptionStyle = Style1
        cboProgramaBeneficios.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        cboProgramaBeneficios.ColumnCaptionHeight = 17
        cboProgramaBeneficios.ColumnFooterHeight = 17
        cboProgramaBeneficios.ContentHeight = 20
        cboProgramaBeneficios.DeadAreaBackColor = System.Drawing.Color.Empty
        cboProgramaBeneficios.EditorBackColor = System.Drawing.SystemColors.Window
        cboProgramaBeneficios.EditorFont = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboProgramaBeneficios.EditorForeColor = System.Drawing.SystemColors.WindowText
        cboProgramaBeneficios.EditorHeight = 20
        cboProgramaBeneficios.EvenRowStyle = Style2
        cboProgramaBeneficios.FooterStyle = Style3
        cboProgramaBeneficios.GapHeight = 2
        cboProgramaBeneficios.HeadingStyle = Style4
        cboProgramaBeneficios.HighLightRowStyle = Style5
        cboProgramaBeneficios.Images.Add(CType(resources.GetObject("cboProgramaBeneficios.Images"), System.Drawing.Image))
        cboProgramaBeneficios.ItemHeight = 15
        cboProgramaBeneficios.Location = New System.Drawing.Point(171, 58)
        cboProgramaBeneficios.MatchEntryTimeout = CType(2000, Long)
        cboProgramaBeneficios.MaxDropDownItems = CType(5, Short)
        cboProgramaBeneficios.MaxLength = 32767
        cboProgramaBeneficios.MouseCursor = System.Windows.Forms.Cursors.Default
        cboProgramaBeneficios.Name = "cboProgramaBeneficios"
        cboProgramaBeneficios.OddRowStyle = Style6
        cboProgramaBeneficios.PartialRightColumn = False
        cboProgramaBeneficios.RowDivider.Color = System.Drawing.Color.DarkGray
        cboProgramaBeneficios.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        cboProgramaBeneficios.RowSubDividerColor = System.Drawing.Color.DarkGray
        cboProgramaBeneficios.SelectedStyle = Style7
        cboProgramaBeneficios.Size = New System.Drawing.Size(403, 26)
        cboProgramaBeneficios.Style = Style8
        cboProgramaBeneficios.TabIndex = 175
        cboProgramaBeneficios.Text = "Seleccione"
        cboProgramaBeneficios.PropBag = resources.GetString("cboProgramaBeneficios.PropBag")
        TabPage18.Controls.Add(Me.Label254)
        TabPage18.Controls.Add(Me.txtNMTStoreSerialNumber)
        TabPage18.Controls.Add(Me.Label253)
        TabPage18.Controls.Add(Me.Label252)
        TabPage18.Controls.Add(Me.chkImprimirTicketNMT)
        TabPage18.Controls.Add(Me.Label251)
        TabPage18.Controls.Add(Me.txtNMTExtras)
        TabPage18.Controls.Add(Me.Label250)
        TabPage18.Controls.Add(Me.Label249)
        TabPage18.Controls.Add(Me.txtNMTPassword)
        TabPage18.Controls.Add(Me.Label248)
        TabPage18.Controls.Add(Me.txtNMTUsuario)
        TabPage18.Controls.Add(Me.Label247)
        TabPage18.Controls.Add(Me.txtNMTStoreCode)
        TabPage18.Controls.Add(Me.Label246)
        TabPage18.Controls.Add(Me.txtNMTCIF)
        TabPage18.Controls.Add(Me.Label245)
        TabPage18.Controls.Add(Me.Label228)
        TabPage18.Controls.Add(Me.chkNMTHabilitar)
        TabPage18.Location = New System.Drawing.Point(4, 29)
        TabPage18.Name = "TabPage18"
        TabPage18.Padding = New System.Windows.Forms.Padding(3)
        TabPage18.Size = New System.Drawing.Size(702, 477)
        TabPage18.TabIndex = 8
        TabPage18.Text = "No Más Tickets"
        TabPage18.UseVisualStyleBackColor = True
        Label254.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label254.ForeColor = System.Drawing.Color.DarkRed
        Label254.Location = New System.Drawing.Point(110, 267)
        Label254.Name = "Label254"
        Label254.Size = New System.Drawing.Size(285, 19)
        Label254.TabIndex = 42
        Label254.Text = "Número de farmacia o sucursal. Ejemplo: Farma-01"
        txtNMTStoreSerialNumber.Location = New System.Drawing.Point(112, 240)
        txtNMTStoreSerialNumber.MaxLength = 100
        txtNMTStoreSerialNumber.Name = "txtNMTStoreSerialNumber"
        txtNMTStoreSerialNumber.Size = New System.Drawing.Size(262, 25)
        txtNMTStoreSerialNumber.TabIndex = 5
        Label253.AutoSize = True
        Label253.Location = New System.Drawing.Point(15, 243)
        Label253.Name = "Label253"
        Label253.Size = New System.Drawing.Size(85, 17)
        Label253.TabIndex = 41
        Label253.Text = "No. Farmacia"
        Label252.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label252.ForeColor = System.Drawing.Color.DarkRed
        Label252.Location = New System.Drawing.Point(440, 123)
        Label252.Name = "Label252"
        Label252.Size = New System.Drawing.Size(235, 70)
        Label252.TabIndex = 39
        Label252.Text = "Si habilita esta opción, podrá seleccionar " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "imprimir el ticket y envíar" & _
            " electrónicamente," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "de lo contrario solo se enviará al servicio" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "de No Más Tickets" & _
            " al momento de realizar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "una venta."
        chkImprimirTicketNMT.AutoSize = True
        chkImprimirTicketNMT.Location = New System.Drawing.Point(443, 99)
        chkImprimirTicketNMT.Name = "chkImprimirTicketNMT"
        chkImprimirTicketNMT.Size = New System.Drawing.Size(110, 21)
        chkImprimirTicketNMT.TabIndex = 7
        chkImprimirTicketNMT.Text = "Imprimir ticket"
        chkImprimirTicketNMT.UseVisualStyleBackColor = True
        Label251.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label251.ForeColor = System.Drawing.Color.DarkRed
        Label251.Location = New System.Drawing.Point(28, 428)
        Label251.Name = "Label251"
        Label251.Size = New System.Drawing.Size(507, 31)
        Label251.TabIndex = 37
        Label251.Text = "Agregue mensajes adicionales al ticket. Puede separarlos en lineas utilizando el " & _
            "caracter ""|""." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se permite hasta 200 caracteres."
        txtNMTExtras.AcceptsReturn = True
        txtNMTExtras.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtNMTExtras.Location = New System.Drawing.Point(29, 355)
        txtNMTExtras.MaxLength = 200
        txtNMTExtras.Multiline = True
        txtNMTExtras.Name = "txtNMTExtras"
        txtNMTExtras.Size = New System.Drawing.Size(457, 67)
        txtNMTExtras.TabIndex = 6
        Label250.AutoSize = True
        Label250.Location = New System.Drawing.Point(26, 325)
        Label250.Name = "Label250"
        Label250.Size = New System.Drawing.Size(133, 17)
        Label250.TabIndex = 35
        Label250.Text = "Información adicional"
        Label249.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label249.ForeColor = System.Drawing.Color.DarkRed
        Label249.Location = New System.Drawing.Point(14, 288)
        Label249.Name = "Label249"
        Label249.Size = New System.Drawing.Size(474, 31)
        Label249.TabIndex = 34
        Label249.Text = "Proporcione los datos solicitados arriba. Esta información la encuentra en su cue" & _
            "nta" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "de No Más Tickets. Pará más información y/o registro ingrese a www.nomastickets.com"
        txtNMTPassword.Location = New System.Drawing.Point(112, 204)
        txtNMTPassword.MaxLength = 100
        txtNMTPassword.Name = "txtNMTPassword"
        txtNMTPassword.Size = New System.Drawing.Size(262, 25)
        txtNMTPassword.TabIndex = 4
        Label248.AutoSize = True
        Label248.Location = New System.Drawing.Point(14, 208)
        Label248.Name = "Label248"
        Label248.Size = New System.Drawing.Size(74, 17)
        Label248.TabIndex = 33
        Label248.Text = "Contraseña"
        txtNMTUsuario.Location = New System.Drawing.Point(112, 168)
        txtNMTUsuario.MaxLength = 100
        txtNMTUsuario.Name = "txtNMTUsuario"
        txtNMTUsuario.Size = New System.Drawing.Size(262, 25)
        txtNMTUsuario.TabIndex = 3
        Label247.AutoSize = True
        Label247.Location = New System.Drawing.Point(14, 172)
        Label247.Name = "Label247"
        Label247.Size = New System.Drawing.Size(53, 17)
        Label247.TabIndex = 31
        Label247.Text = "Usuario"
        txtNMTStoreCode.Location = New System.Drawing.Point(112, 133)
        txtNMTStoreCode.MaxLength = 100
        txtNMTStoreCode.Name = "txtNMTStoreCode"
        txtNMTStoreCode.Size = New System.Drawing.Size(262, 25)
        txtNMTStoreCode.TabIndex = 2
        Label246.AutoSize = True
        Label246.Location = New System.Drawing.Point(14, 137)
        Label246.Name = "Label246"
        Label246.Size = New System.Drawing.Size(94, 17)
        Label246.TabIndex = 29
        Label246.Text = "Código Tienda"
        txtNMTCIF.Location = New System.Drawing.Point(112, 98)
        txtNMTCIF.MaxLength = 100
        txtNMTCIF.Name = "txtNMTCIF"
        txtNMTCIF.Size = New System.Drawing.Size(262, 25)
        txtNMTCIF.TabIndex = 1
        Label245.AutoSize = True
        Label245.Location = New System.Drawing.Point(14, 101)
        Label245.Name = "Label245"
        Label245.Size = New System.Drawing.Size(30, 17)
        Label245.TabIndex = 27
        Label245.Text = "RFC"
        Label228.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label228.ForeColor = System.Drawing.Color.DarkRed
        Label228.Location = New System.Drawing.Point(34, 37)
        Label228.Name = "Label228"
        Label228.Size = New System.Drawing.Size(620, 31)
        Label228.TabIndex = 25
        Label228.Text = "Habilita la funcionalidad de No Más Tickets. Al momento de la venta, el cliente p" & _
            "odrá decidir si desea su ticket impreso," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "o que le sea envi" & _
            "ado electrónicamente al correo."
        chkNMTHabilitar.AutoSize = True
        chkNMTHabilitar.Location = New System.Drawing.Point(17, 13)
        chkNMTHabilitar.Name = "chkNMTHabilitar"
        chkNMTHabilitar.Size = New System.Drawing.Size(237, 21)
        chkNMTHabilitar.TabIndex = 0
        chkNMTHabilitar.Text = "Habilitar servicio de No Más Tickets"
        chkNMTHabilitar.UseVisualStyleBackColor = True
        TabPage19.Controls.Add(Me.txtPIIDPVPONI)
        TabPage19.Controls.Add(Me.Label268)
        TabPage19.Controls.Add(Me.txtPIPasswordPONI)
        TabPage19.Controls.Add(Me.Label269)
        TabPage19.Controls.Add(Me.txtPIUsuarioPONI)
        TabPage19.Controls.Add(Me.Label270)
        TabPage19.Controls.Add(Me.Label266)
        TabPage19.Controls.Add(Me.chkPIHabilitarRemesas)
        TabPage19.Location = New System.Drawing.Point(4, 29)
        TabPage19.Name = "TabPage19"
        TabPage19.Size = New System.Drawing.Size(702, 477)
        TabPage19.TabIndex = 9
        TabPage19.Text = "Prepago Integral"
        TabPage19.UseVisualStyleBackColor = True
        txtPIIDPVPONI.Location = New System.Drawing.Point(93, 164)
        txtPIIDPVPONI.MaxLength = 50
        txtPIIDPVPONI.Name = "txtPIIDPVPONI"
        txtPIIDPVPONI.Size = New System.Drawing.Size(262, 25)
        txtPIIDPVPONI.TabIndex = 39
        Label268.AutoSize = True
        Label268.Location = New System.Drawing.Point(13, 160)
        Label268.Name = "Label268"
        Label268.Size = New System.Drawing.Size(80, 34)
        Label268.TabIndex = 40
        Label268.Text = "ID Punto de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Venta"
        txtPIPasswordPONI.Location = New System.Drawing.Point(93, 126)
        txtPIPasswordPONI.MaxLength = 50
        txtPIPasswordPONI.Name = "txtPIPasswordPONI"
        txtPIPasswordPONI.Size = New System.Drawing.Size(262, 25)
        txtPIPasswordPONI.TabIndex = 37
        Label269.AutoSize = True
        Label269.Location = New System.Drawing.Point(13, 128)
        Label269.Name = "Label269"
        Label269.Size = New System.Drawing.Size(74, 17)
        Label269.TabIndex = 38
        Label269.Text = "Contraseña"
        txtPIUsuarioPONI.Location = New System.Drawing.Point(93, 88)
        txtPIUsuarioPONI.MaxLength = 50
        txtPIUsuarioPONI.Name = "txtPIUsuarioPONI"
        txtPIUsuarioPONI.Size = New System.Drawing.Size(262, 25)
        txtPIUsuarioPONI.TabIndex = 35
        Label270.AutoSize = True
        Label270.Location = New System.Drawing.Point(13, 88)
        Label270.Name = "Label270"
        Label270.Size = New System.Drawing.Size(53, 17)
        Label270.TabIndex = 36
        Label270.Text = "Usuario"
        Label266.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label266.ForeColor = System.Drawing.Color.DarkRed
        Label266.Location = New System.Drawing.Point(33, 34)
        Label266.Name = "Label266"
        Label266.Size = New System.Drawing.Size(487, 31)
        Label266.TabIndex = 28
        Label266.Text = "Permite realizar el envío de remesas con el servicio PONI Pin.                  " & _
            "                                          Nota: Solo se puede tener un prove" & _
            "edor para este servicio."
        chkPIHabilitarRemesas.AutoSize = True
        chkPIHabilitarRemesas.Location = New System.Drawing.Point(17, 13)
        chkPIHabilitarRemesas.Name = "chkPIHabilitarRemesas"
        chkPIHabilitarRemesas.Size = New System.Drawing.Size(240, 21)
        chkPIHabilitarRemesas.TabIndex = 27
        chkPIHabilitarRemesas.Text = "Habilitar Pago de Remesas PONI Pin"
        chkPIHabilitarRemesas.UseVisualStyleBackColor = True
        TabPage20.Controls.Add(Me.txt3VTimeOut)
        TabPage20.Controls.Add(Me.Label277)
        TabPage20.Controls.Add(Me.txt3VPassword)
        TabPage20.Controls.Add(Me.Label278)
        TabPage20.Controls.Add(Me.txt3VUsuario)
        TabPage20.Controls.Add(Me.Label279)
        TabPage20.Controls.Add(Me.txt3VURL)
        TabPage20.Controls.Add(Me.Label280)
        TabPage20.Controls.Add(Me.Label276)
        TabPage20.Controls.Add(Me.chk3VDigital)
        TabPage20.Controls.Add(Me.txtServyTAETimeOut)
        TabPage20.Controls.Add(Me.Label271)
        TabPage20.Controls.Add(Me.txtServyTAEPassword)
        TabPage20.Controls.Add(Me.Label272)
        TabPage20.Controls.Add(Me.txtServyTAEUsuario)
        TabPage20.Controls.Add(Me.Label273)
        TabPage20.Controls.Add(Me.txtServyTAEURL)
        TabPage20.Controls.Add(Me.Label274)
        TabPage20.Controls.Add(Me.Label275)
        TabPage20.Controls.Add(Me.chkServyTAE)
        TabPage20.Location = New System.Drawing.Point(4, 29)
        TabPage20.Name = "TabPage20"
        TabPage20.Size = New System.Drawing.Size(702, 477)
        TabPage20.TabIndex = 10
        TabPage20.Text = "ServyTAE y Gerco Cel"
        TabPage20.UseVisualStyleBackColor = True
        txt3VTimeOut.Location = New System.Drawing.Point(89, 397)
        txt3VTimeOut.MaxLength = 3
        txt3VTimeOut.Name = "txt3VTimeOut"
        txt3VTimeOut.Size = New System.Drawing.Size(76, 25)
        txt3VTimeOut.TabIndex = 9
        Label277.AutoSize = True
        Label277.Location = New System.Drawing.Point(11, 400)
        Label277.Name = "Label277"
        Label277.Size = New System.Drawing.Size(61, 17)
        Label277.TabIndex = 64
        Label277.Text = "Time Out"
        txt3VPassword.Location = New System.Drawing.Point(89, 367)
        txt3VPassword.MaxLength = 200
        txt3VPassword.Name = "txt3VPassword"
        txt3VPassword.Size = New System.Drawing.Size(400, 25)
        txt3VPassword.TabIndex = 8
        Label278.AutoSize = True
        Label278.Location = New System.Drawing.Point(10, 309)
        Label278.Name = "Label278"
        Label278.Size = New System.Drawing.Size(31, 17)
        Label278.TabIndex = 62
        Label278.Text = "URL"
        txt3VUsuario.Location = New System.Drawing.Point(89, 336)
        txt3VUsuario.MaxLength = 100
        txt3VUsuario.Name = "txt3VUsuario"
        txt3VUsuario.Size = New System.Drawing.Size(400, 25)
        txt3VUsuario.TabIndex = 7
        Label279.AutoSize = True
        Label279.Location = New System.Drawing.Point(10, 370)
        Label279.Name = "Label279"
        Label279.Size = New System.Drawing.Size(74, 17)
        Label279.TabIndex = 60
        Label279.Text = "Contraseña"
        txt3VURL.Location = New System.Drawing.Point(89, 306)
        txt3VURL.MaxLength = 200
        txt3VURL.Name = "txt3VURL"
        txt3VURL.Size = New System.Drawing.Size(400, 25)
        txt3VURL.TabIndex = 6
        Label280.AutoSize = True
        Label280.Location = New System.Drawing.Point(10, 339)
        Label280.Name = "Label280"
        Label280.Size = New System.Drawing.Size(53, 17)
        Label280.TabIndex = 58
        Label280.Text = "Usuario"
        Label276.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label276.ForeColor = System.Drawing.Color.DarkRed
        Label276.Location = New System.Drawing.Point(33, 262)
        Label276.Name = "Label276"
        Label276.Size = New System.Drawing.Size(233, 31)
        Label276.TabIndex = 56
        Label276.Text = "Habilita las recargas de TAE con Gerco Cel" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Telcel"
        chk3VDigital.AutoSize = True
        chk3VDigital.Location = New System.Drawing.Point(17, 240)
        chk3VDigital.Name = "chk3VDigital"
        chk3VDigital.Size = New System.Drawing.Size(197, 21)
        chk3VDigital.TabIndex = 5
        chk3VDigital.Text = "Habilitar venta TAE Gerco Cel"
        chk3VDigital.UseVisualStyleBackColor = True
        txtServyTAETimeOut.Location = New System.Drawing.Point(89, 168)
        txtServyTAETimeOut.MaxLength = 3
        txtServyTAETimeOut.Name = "txtServyTAETimeOut"
        txtServyTAETimeOut.Size = New System.Drawing.Size(76, 25)
        txtServyTAETimeOut.TabIndex = 4
        Label271.AutoSize = True
        Label271.Location = New System.Drawing.Point(10, 171)
        Label271.Name = "Label271"
        Label271.Size = New System.Drawing.Size(61, 17)
        Label271.TabIndex = 54
        Label271.Text = "Time Out"
        txtServyTAEPassword.Location = New System.Drawing.Point(89, 138)
        txtServyTAEPassword.MaxLength = 200
        txtServyTAEPassword.Name = "txtServyTAEPassword"
        txtServyTAEPassword.Size = New System.Drawing.Size(400, 25)
        txtServyTAEPassword.TabIndex = 3
        Label272.AutoSize = True
        Label272.Location = New System.Drawing.Point(11, 79)
        Label272.Name = "Label272"
        Label272.Size = New System.Drawing.Size(31, 17)
        Label272.TabIndex = 52
        Label272.Text = "URL"
        txtServyTAEUsuario.Location = New System.Drawing.Point(89, 107)
        txtServyTAEUsuario.MaxLength = 100
        txtServyTAEUsuario.Name = "txtServyTAEUsuario"
        txtServyTAEUsuario.Size = New System.Drawing.Size(400, 25)
        txtServyTAEUsuario.TabIndex = 2
        Label273.AutoSize = True
        Label273.Location = New System.Drawing.Point(9, 141)
        Label273.Name = "Label273"
        Label273.Size = New System.Drawing.Size(74, 17)
        Label273.TabIndex = 50
        Label273.Text = "Contraseña"
        txtServyTAEURL.Location = New System.Drawing.Point(89, 77)
        txtServyTAEURL.MaxLength = 200
        txtServyTAEURL.Name = "txtServyTAEURL"
        txtServyTAEURL.Size = New System.Drawing.Size(400, 25)
        txtServyTAEURL.TabIndex = 1
        Label274.AutoSize = True
        Label274.Location = New System.Drawing.Point(9, 109)
        Label274.Name = "Label274"
        Label274.Size = New System.Drawing.Size(53, 17)
        Label274.TabIndex = 48
        Label274.Text = "Usuario"
    End Sub
End Class
