Partial Class cnfFrmConfiguracionGeneral
    Inherits cnfFrmBase

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Label85.Location = New System.Drawing.Point(16, 20)
        Label85.Name = "Label85"
        Label85.Size = New System.Drawing.Size(27, 17)
        Label85.TabIndex = 47
        Label85.Text = "Del"
        '
        'Label98
        '
        Label98.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label98.ForeColor = System.Drawing.Color.DarkRed
        Label98.Location = New System.Drawing.Point(36, 77)
        Label98.Name = "Label98"
        Label98.Size = New System.Drawing.Size(200, 30)
        Label98.TabIndex = 55
        Label98.Text = "Especifica  en que se desea imprimir la factura."
        '
        'Label104
        '
        Label104.AutoSize = True
        Label104.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label104.Location = New System.Drawing.Point(309, 20)
        Label104.Name = "Label104"
        Label104.Size = New System.Drawing.Size(37, 17)
        Label104.TabIndex = 43
        Label104.Text = "Serie"
        '
        'Label95
        '
        Label95.AutoSize = True
        Label95.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label95.Location = New System.Drawing.Point(132, 20)
        Label95.Name = "Label95"
        Label95.Size = New System.Drawing.Size(19, 17)
        Label95.TabIndex = 48
        Label95.Text = "Al"
        '
        'txtConsecutivo
        '
        txtConsecutivo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtConsecutivo.Location = New System.Drawing.Point(520, 17)
        txtConsecutivo.MaxLength = 15
        txtConsecutivo.Name = "txtConsecutivo"
        txtConsecutivo.Size = New System.Drawing.Size(85, 25)
        txtConsecutivo.TabIndex = 10
        txtConsecutivo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label127
        '
        Label127.AutoSize = True
        Label127.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label127.ForeColor = System.Drawing.Color.Black
        Label127.Location = New System.Drawing.Point(8, 3)
        Label127.Name = "Label127"
        Label127.Size = New System.Drawing.Size(38, 13)
        Label127.TabIndex = 60
        Label127.Text = "Folios"
        '
        'txtFolioFinal
        '
        txtFolioFinal.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtFolioFinal.Location = New System.Drawing.Point(154, 17)
        txtFolioFinal.MaxLength = 15
        txtFolioFinal.Name = "txtFolioFinal"
        txtFolioFinal.Size = New System.Drawing.Size(85, 25)
        txtFolioFinal.TabIndex = 8
        txtFolioFinal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSerie
        '
        txtSerie.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        txtSerie.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtSerie.Location = New System.Drawing.Point(347, 17)
        txtSerie.MaxLength = 10
        txtSerie.Name = "txtSerie"
        txtSerie.Size = New System.Drawing.Size(85, 25)
        txtSerie.TabIndex = 9
        txtSerie.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label128
        '
        Label128.AutoSize = True
        Label128.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label128.ForeColor = System.Drawing.Color.DarkRed
        Label128.Location = New System.Drawing.Point(51, -4)
        Label128.Name = "Label128"
        Label128.Size = New System.Drawing.Size(572, 13)
        Label128.TabIndex = 59
        Label128.Text = "_________________________________________________________________________________________________________________"
        '
        'chkFacturacionProveedor
        '
        chkFacturacionProveedor.AutoSize = True
        chkFacturacionProveedor.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkFacturacionProveedor.ForeColor = System.Drawing.Color.DarkRed
        chkFacturacionProveedor.Location = New System.Drawing.Point(194, 30)
        chkFacturacionProveedor.Name = "chkFacturacionProveedor"
        chkFacturacionProveedor.Size = New System.Drawing.Size(180, 21)
        chkFacturacionProveedor.TabIndex = 0
        chkFacturacionProveedor.Text = "Timbrado con Proveedor"
        chkFacturacionProveedor.UseVisualStyleBackColor = True
        '
        'chkFacturaMediosPropios
        '
        chkFacturaMediosPropios.AutoSize = True
        chkFacturaMediosPropios.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkFacturaMediosPropios.ForeColor = System.Drawing.Color.DarkRed
        chkFacturaMediosPropios.Location = New System.Drawing.Point(13, 30)
        chkFacturaMediosPropios.Name = "chkFacturaMediosPropios"
        chkFacturaMediosPropios.Size = New System.Drawing.Size(123, 21)
        chkFacturaMediosPropios.TabIndex = 0
        chkFacturaMediosPropios.Text = "Medios Propios"
        chkFacturaMediosPropios.UseVisualStyleBackColor = True
        '
        'Label167
        '
        Label167.AutoSize = True
        Label167.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label167.ForeColor = System.Drawing.Color.Black
        Label167.Location = New System.Drawing.Point(6, 4)
        Label167.Name = "Label167"
        Label167.Size = New System.Drawing.Size(137, 21)
        Label167.TabIndex = 64
        Label167.Text = "Tipo Facturación"
        '
        'Label168
        '
        Label168.AutoSize = True
        Label168.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label168.ForeColor = System.Drawing.Color.DarkRed
        Label168.Location = New System.Drawing.Point(60, 2)
        Label168.Name = "Label168"
        Label168.Size = New System.Drawing.Size(632, 13)
        Label168.TabIndex = 63
        Label168.Text = "_____________________________________________________________________________________________________________________________"
        '
        'chkFacturaCodigoBarrasBidimensional
        '
        chkFacturaCodigoBarrasBidimensional.AutoSize = True
        chkFacturaCodigoBarrasBidimensional.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkFacturaCodigoBarrasBidimensional.ForeColor = System.Drawing.Color.DarkRed
        chkFacturaCodigoBarrasBidimensional.Location = New System.Drawing.Point(436, 30)
        chkFacturaCodigoBarrasBidimensional.Name = "chkFacturaCodigoBarrasBidimensional"
        chkFacturaCodigoBarrasBidimensional.Size = New System.Drawing.Size(132, 21)
        chkFacturaCodigoBarrasBidimensional.TabIndex = 1
        chkFacturaCodigoBarrasBidimensional.Text = "Código de Barras"
        chkFacturaCodigoBarrasBidimensional.UseVisualStyleBackColor = True
        '
        'Label97
        '
        Label97.AutoSize = True
        Label97.Location = New System.Drawing.Point(337, 388)
        Label97.Name = "Label97"
        Label97.Size = New System.Drawing.Size(99, 14)
        Label97.TabIndex = 33
        Label97.Text = "Numero Certificado"
        Label97.Visible = False
        '
        'txtNumeroCertificado
        '
        txtNumeroCertificado.Location = New System.Drawing.Point(458, 386)
        txtNumeroCertificado.MaxLength = 150
        txtNumeroCertificado.Name = "txtNumeroCertificado"
        txtNumeroCertificado.Size = New System.Drawing.Size(348, 19)
        txtNumeroCertificado.TabIndex = 34
        txtNumeroCertificado.Visible = False
        '
        'tabFactura
        '
        tabFactura.Controls.Add(TabPage10)
        tabFactura.Controls.Add(TabPage11)
        tabFactura.Controls.Add(TabPage14)
        tabFactura.Location = New System.Drawing.Point(570, 387)
        tabFactura.Name = "tabFactura"
        tabFactura.SelectedIndex = 0
        tabFactura.Size = New System.Drawing.Size(505, 132)
        tabFactura.TabIndex = 13
        tabFactura.Visible = False
        '
        'TabPage10
        '
        TabPage10.BackColor = System.Drawing.Color.White
        TabPage10.Location = New System.Drawing.Point(4, 22)
        TabPage10.Name = "TabPage10"
        TabPage10.Padding = New System.Windows.Forms.Padding(3)
        TabPage10.Size = New System.Drawing.Size(497, 106)
        TabPage10.TabIndex = 0
        TabPage10.Text = "Medios Propios"
        '
        'TabPage11
        '
        TabPage11.BackColor = System.Drawing.Color.White
        TabPage11.Location = New System.Drawing.Point(4, 22)
        TabPage11.Name = "TabPage11"
        TabPage11.Padding = New System.Windows.Forms.Padding(3)
        TabPage11.Size = New System.Drawing.Size(497, 106)
        TabPage11.TabIndex = 1
        TabPage11.Text = "Proveedor Tercero"
        '
        'TabPage14
        '
        TabPage14.Location = New System.Drawing.Point(4, 22)
        TabPage14.Name = "TabPage14"
        TabPage14.Padding = New System.Windows.Forms.Padding(3)
        TabPage14.Size = New System.Drawing.Size(497, 106)
        TabPage14.TabIndex = 2
        TabPage14.Text = "Código de Barras Bidimensional"
        TabPage14.UseVisualStyleBackColor = True
        '
        'ErrorProvider1
        '
        ErrorProvider1.ContainerControl = Me
        '
        'TextBox1
        '
        TextBox1.Location = New System.Drawing.Point(56, 74)
        TextBox1.MaxLength = 100
        TextBox1.Name = "TextBox1"
        TextBox1.Size = New System.Drawing.Size(262, 20)
        TextBox1.TabIndex = 1
        '
        'Label204
        '
        Label204.AutoSize = True
        Label204.Location = New System.Drawing.Point(14, 74)
        Label204.Name = "Label204"
        Label204.Size = New System.Drawing.Size(29, 13)
        Label204.TabIndex = 25
        Label204.Text = "URL"
        '
        'Label205
        '
        Label205.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label205.ForeColor = System.Drawing.Color.Navy
        Label205.Location = New System.Drawing.Point(33, 32)
        Label205.Name = "Label205"
        Label205.Size = New System.Drawing.Size(470, 31)
        Label205.TabIndex = 24
        Label205.Text = "Habilitar el cobro con tarjetas de Crédito y Débito con el proveedor Centro de Pa" & _
            "gos.                   Nota: Solo puede tener un proveedor para este servicio."
        '
        'CheckBox1
        '
        CheckBox1.AutoSize = True
        CheckBox1.Location = New System.Drawing.Point(17, 13)
        CheckBox1.Name = "CheckBox1"
        CheckBox1.Size = New System.Drawing.Size(144, 17)
        CheckBox1.TabIndex = 0
        CheckBox1.Text = "Habilitar pago con tarjeta"
        CheckBox1.UseVisualStyleBackColor = True
        '
        'Label206
        '
        Label206.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label206.ForeColor = System.Drawing.Color.Navy
        Label206.Location = New System.Drawing.Point(33, 252)
        Label206.Name = "Label206"
        Label206.Size = New System.Drawing.Size(454, 45)
        Label206.TabIndex = 15
        Label206.Text = "Información requerida para habilitar el pago con tarjeta de crédito y débito haci" & _
            "endo uso de los servicios del proveedor Centro de Pagos, esta información deberá" & _
            " ser proporcionada por dicho proveedor."
        '
        'TextBox2
        '
        TextBox2.Location = New System.Drawing.Point(93, 218)
        TextBox2.MaxLength = 20
        TextBox2.Name = "TextBox2"
        TextBox2.Size = New System.Drawing.Size(225, 20)
        TextBox2.TabIndex = 6
        '
        'TextBox3
        '
        TextBox3.Location = New System.Drawing.Point(93, 190)
        TextBox3.MaxLength = 20
        TextBox3.Name = "TextBox3"
        TextBox3.Size = New System.Drawing.Size(225, 20)
        TextBox3.TabIndex = 5
        '
        'TextBox4
        '
        TextBox4.Location = New System.Drawing.Point(93, 162)
        TextBox4.MaxLength = 20
        TextBox4.Name = "TextBox4"
        TextBox4.Size = New System.Drawing.Size(225, 20)
        TextBox4.TabIndex = 4
        '
        'TextBox5
        '
        TextBox5.Location = New System.Drawing.Point(93, 132)
        TextBox5.MaxLength = 20
        TextBox5.Name = "TextBox5"
        TextBox5.Size = New System.Drawing.Size(225, 20)
        TextBox5.TabIndex = 3
        '
        'TextBox6
        '
        TextBox6.Location = New System.Drawing.Point(93, 103)
        TextBox6.MaxLength = 20
        TextBox6.Name = "TextBox6"
        TextBox6.Size = New System.Drawing.Size(225, 20)
        TextBox6.TabIndex = 2
        '
        'Label207
        '
        Label207.AutoSize = True
        Label207.Location = New System.Drawing.Point(14, 222)
        Label207.Name = "Label207"
        Label207.Size = New System.Drawing.Size(52, 13)
        Label207.TabIndex = 5
        Label207.Text = "Merchant"
        '
        'Label208
        '
        Label208.AutoSize = True
        Label208.Location = New System.Drawing.Point(14, 191)
        Label208.Name = "Label208"
        Label208.Size = New System.Drawing.Size(61, 13)
        Label208.TabIndex = 4
        Label208.Text = "Contraseña"
        '
        'Label209
        '
        Label209.AutoSize = True
        Label209.Location = New System.Drawing.Point(14, 161)
        Label209.Name = "Label209"
        Label209.Size = New System.Drawing.Size(43, 13)
        Label209.TabIndex = 3
        Label209.Text = "Usuario"
        '
        'Label210
        '
        Label210.AutoSize = True
        Label210.Location = New System.Drawing.Point(14, 132)
        Label210.Name = "Label210"
        Label210.Size = New System.Drawing.Size(41, 13)
        Label210.TabIndex = 1
        Label210.Text = "Branch"
        '
        'Label211
        '
        Label211.AutoSize = True
        Label211.Location = New System.Drawing.Point(14, 103)
        Label211.Name = "Label211"
        Label211.Size = New System.Drawing.Size(56, 13)
        Label211.TabIndex = 0
        Label211.Text = "Compañía"
        '
        'UiRadioButton1
        '
        UiRadioButton1.AutoSize = True
        UiRadioButton1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UiRadioButton1.Location = New System.Drawing.Point(13, 24)
        UiRadioButton1.Name = "UiRadioButton1"
        UiRadioButton1.Size = New System.Drawing.Size(77, 22)
        UiRadioButton1.TabIndex = 0
        UiRadioButton1.Text = "P. Público"
        '
        'UiRadioButton2
        '
        UiRadioButton2.AutoSize = True
        UiRadioButton2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UiRadioButton2.Location = New System.Drawing.Point(219, 22)
        UiRadioButton2.Name = "UiRadioButton2"
        UiRadioButton2.Size = New System.Drawing.Size(82, 22)
        UiRadioButton2.TabIndex = 2
        UiRadioButton2.Text = "P. Especial"
        '
        'UiRadioButton3
        '
        UiRadioButton3.AutoSize = True
        UiRadioButton3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UiRadioButton3.Location = New System.Drawing.Point(119, 22)
        UiRadioButton3.Name = "UiRadioButton3"
        UiRadioButton3.Size = New System.Drawing.Size(67, 22)
        UiRadioButton3.TabIndex = 1
        UiRadioButton3.Text = "P. Venta"
        '
        'cnfFrmConfiguracionGeneral
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.CerrarPantallaEsc = False
        Me.ClientSize = New System.Drawing.Size(880, 575)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.pnlVentas)
        Me.Controls.Add(Me.pnlOpcionesGenerales)
        Me.Controls.Add(Me.pnlRespaldos)
        Me.Controls.Add(Me.pnlFacturaElectronica)
        Me.Controls.Add(Me.pnlInterfacesMayoristas)
        Me.Controls.Add(Me.pnlTickets)
        Me.Controls.Add(Me.pnlDispositivos)
        Me.Controls.Add(Me.pnlServiciosElectronicos)
        Me.Controls.Add(Me.pnlCompras)
        Me.Controls.Add(Me.pnlInventarios)
        Me.Controls.Add(Me.pnlInformacionEmpresa)
        Me.Controls.Add(Me.picBotonSeleccionado)
        Me.Controls.Add(Me.lblEncabezadoConfiguracion)
        Me.Controls.Add(Me.barraBotones)
        Me.Font = New System.Drawing.Font("Arial", 7.55625!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3)
        Me.Name = "cnfFrmConfiguracionGeneral"
        Me.Text = "Configuración General"
        Me.Controls.SetChildIndex(Me.barraBotones, 0)
        Me.Controls.SetChildIndex(Me.lblEncabezadoConfiguracion, 0)
        Me.Controls.SetChildIndex(Me.picBotonSeleccionado, 0)
        Me.Controls.SetChildIndex(Me.pnlInformacionEmpresa, 0)
        Me.Controls.SetChildIndex(Me.pnlInventarios, 0)
        Me.Controls.SetChildIndex(Me.pnlCompras, 0)
        Me.Controls.SetChildIndex(Me.pnlServiciosElectronicos, 0)
        Me.Controls.SetChildIndex(Me.pnlDispositivos, 0)
        Me.Controls.SetChildIndex(Me.pnlTickets, 0)
        Me.Controls.SetChildIndex(Me.pnlInterfacesMayoristas, 0)
        Me.Controls.SetChildIndex(Me.pnlFacturaElectronica, 0)
        Me.Controls.SetChildIndex(Me.pnlRespaldos, 0)
        Me.Controls.SetChildIndex(Me.pnlOpcionesGenerales, 0)
        Me.Controls.SetChildIndex(Me.pnlVentas, 0)
        Me.Controls.SetChildIndex(Me.btnGuardar, 0)
        Me.Controls.SetChildIndex(Me.txtConsulta, 0)
        Me.Controls.SetChildIndex(Me.lblEncabezadoForma, 0)
        Me.Controls.SetChildIndex(Me.btnCerrar, 0)
        Me.Controls.SetChildIndex(Me.grdConsultaRapida, 0)
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlInformacionEmpresa.ResumeLayout(False)
        Me.pnlInformacionEmpresa.PerformLayout()
        CType(Me.txtNombreComercial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRegimenFiscal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtExpedidoCP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtExpedidoCiudad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtExpedidoDireccion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRFC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCiudad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoPostal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelefono, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDireccion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmpresa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRespaldos.ResumeLayout(False)
        Me.pnlRespaldos.PerformLayout()
        Me.pnlOpcionesGenerales.ResumeLayout(False)
        Me.pnlOpcionesGenerales.PerformLayout()
        Me.grpControlLicencias.ResumeLayout(False)
        Me.grpControlLicencias.PerformLayout()
        Me.grpRecetaSALUTIS.ResumeLayout(False)
        Me.grpRecetaSALUTIS.PerformLayout()
        CType(Me.txtContraseñaSALUTIS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUsuarioSALUTIS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTasaIVA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlServiciosElectronicos.ResumeLayout(False)
        CType(Me.grdServiciosElectronicos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConfiguracionGeneralDS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlVentas.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.txtUtilidadMinima, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpTipoPrecio.ResumeLayout(False)
        CType(Me.txtTiempoVigenciaCotizacion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage17.ResumeLayout(False)
        Me.TabPage17.PerformLayout()
        Me.gbRVMeses.ResumeLayout(False)
        Me.gbRVMeses.PerformLayout()
        CType(Me.txtRVEnero, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRVFebrero, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRVMayo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRVAgosto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRVDiciembre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRVAbril, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRVNoviembre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRVJunio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRVOctubre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRVSeptiembre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRVJulio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRVMarzo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRVAño, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage21.ResumeLayout(False)
        CType(Me.txtGasto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlConfiguracionGastos.ResumeLayout(False)
        Me.pnlConfiguracionGastos.PerformLayout()
        CType(Me.grdConfiguracionGastos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAnoConfiguracionGastos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCatalagoGastos.ResumeLayout(False)
        CType(Me.grdCatalagoGastos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbControlGastos.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.pnlTelefonicasLDI.ResumeLayout(False)
        CType(Me.grdTelefonicasLDI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpImpresionVoucher.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage16.ResumeLayout(False)
        Me.TabPage16.PerformLayout()
        Me.TabPage15.ResumeLayout(False)
        Me.TabPage15.PerformLayout()
        CType(Me.cboProgramaBeneficios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage18.ResumeLayout(False)
        Me.TabPage18.PerformLayout()
        Me.TabPage19.ResumeLayout(False)
        Me.TabPage19.PerformLayout()
        Me.TabPage20.ResumeLayout(False)
        Me.TabPage20.PerformLayout()
        Me.pnlInterfacesMayoristas.ResumeLayout(False)
        Me.pnlInterfacesMayoristas.PerformLayout()
        CType(Me.txtZona, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodPrincipal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodAlterno, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabLayouts.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.grdCambioPrecios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUsuarioFTPCambioPrecios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRutaFTPCambioPrecios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContraseñaFTPCambioPrecios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRutaCambiosPrecio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.grdPreciosPedido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUsuarioFTPPreciosPedido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRutaFTPPreciosPedido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContraseñaFTPPreciosPedido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRutaPreciosPedido, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        CType(Me.txtDiasVigenciaOfertas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdOfertasPedido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUsuarioFTPOfertasPedido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRutaFTPOfertasPedido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCotraseñaFTPOfertasPedido, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRutaOfertasPedido, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage8.ResumeLayout(False)
        CType(Me.grdFacturas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUsuarioFTPFacturasElectronicas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRutaFTPFacturasElectronicas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContraseñaFTPFacturasElectronicas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRutaFacturasElectronicas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage9.ResumeLayout(False)
        CType(Me.txtRutaCatalogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdCatalogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUsuarioFTPCatalogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRutaFTPCatalogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContraseñaFTPCatalogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        CType(Me.txtGrupo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdNotasCreditoRecip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUsuarioFTPBonificacionNC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRutaFTPBonificacionNC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContraseñaFTPBonificacionNC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRutaBonificacionNC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage13.ResumeLayout(False)
        CType(Me.txtNODO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUsuarioFTPPedidoElectronico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRutaFTPPedidoElectronico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContraseñaFTPPedidoElectronico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRutaPedidoElectronico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombreProveedor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCompras.ResumeLayout(False)
        Me.pnlCompras.PerformLayout()
        CType(Me.txtPorcentajeVentajaProveedor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombreProveedorPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiasVenta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDispositivos.ResumeLayout(False)
        Me.pnlDispositivos.PerformLayout()
        Me.pnlInventarios.ResumeLayout(False)
        Me.pnlInventarios.PerformLayout()
        CType(Me.txtMesesCaducidadMinimo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barraBotones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTickets.ResumeLayout(False)
        Me.pnlTickets.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.picLogoEmpresa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.tabEncabezado.ResumeLayout(False)
        Me.tabEncabezado.PerformLayout()
        Me.pnlFacturaElectronica.ResumeLayout(False)
        Me.pnlFacturaElectronica.PerformLayout()
        Me.pnlMediosPropiosYTerceros.ResumeLayout(False)
        Me.pnlMediosPropiosYTerceros.PerformLayout()
        Me.pnlFacturaPAX.ResumeLayout(False)
        Me.pnlFacturaPAX.PerformLayout()
        Me.pnlTerceros.ResumeLayout(False)
        Me.pnlTerceros.PerformLayout()
        Me.pnlMediosPropios.ResumeLayout(False)
        Me.pnlMediosPropios.PerformLayout()
        Me.pnlCodigoBarrasBidimensional.ResumeLayout(False)
        Me.pnlCodigoBarrasBidimensional.PerformLayout()
        CType(Me.picCodigoBarrasBidimensional, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFacturaFoliosImpresion.ResumeLayout(False)
        Me.pnlFacturaFoliosImpresion.PerformLayout()
        Me.pnlFacturaGlobal.ResumeLayout(False)
        Me.tabFactura.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
