Partial Class cnfFrmConfiguracionGeneral
    Inherits BelvoVio.cnfFrmBase

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Me.pnlMediosPropiosYTerceros.Controls.Add(Me.txtRutaCertificado)
        Me.pnlMediosPropiosYTerceros.Controls.Add(Me.Label103)
        Me.pnlMediosPropiosYTerceros.Controls.Add(Me.Label130)
        Me.pnlMediosPropiosYTerceros.Controls.Add(Me.btnExaminarRutaArchivos)
        Me.pnlMediosPropiosYTerceros.Controls.Add(Me.txtContraseñaCertificado)
        Me.pnlMediosPropiosYTerceros.Controls.Add(Me.btnExaminarRutaLlave)
        Me.pnlMediosPropiosYTerceros.Controls.Add(Me.Label100)
        Me.pnlMediosPropiosYTerceros.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlMediosPropiosYTerceros.Location = New System.Drawing.Point(3, 53)
        Me.pnlMediosPropiosYTerceros.Name = "pnlMediosPropiosYTerceros"
        Me.pnlMediosPropiosYTerceros.Size = New System.Drawing.Size(715, 332)
        Me.pnlMediosPropiosYTerceros.TabIndex = 67
        '
        'Label263
        '
        Me.Label263.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label263.ForeColor = System.Drawing.Color.DarkRed
        Me.Label263.Location = New System.Drawing.Point(239, 179)
        Me.Label263.Name = "Label263"
        Me.Label263.Size = New System.Drawing.Size(361, 18)
        Me.Label263.TabIndex = 79
        Me.Label263.Text = "* El proveedor seleccionado será el utilizado para realizar facturas."
        '
        'lblSeleccionarProveedorLineas
        '
        Me.lblSeleccionarProveedorLineas.AutoSize = True
        Me.lblSeleccionarProveedorLineas.ForeColor = System.Drawing.Color.DarkRed
        Me.lblSeleccionarProveedorLineas.Location = New System.Drawing.Point(249, 174)
        Me.lblSeleccionarProveedorLineas.Name = "lblSeleccionarProveedorLineas"
        Me.lblSeleccionarProveedorLineas.Size = New System.Drawing.Size(297, 13)
        Me.lblSeleccionarProveedorLineas.TabIndex = 78
        Me.lblSeleccionarProveedorLineas.Text = "__________________________________________________________"
        '
        'lblSeleccionarProveedorFactura
        '
        Me.lblSeleccionarProveedorFactura.AutoSize = True
        Me.lblSeleccionarProveedorFactura.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSeleccionarProveedorFactura.ForeColor = System.Drawing.Color.Black
        Me.lblSeleccionarProveedorFactura.Location = New System.Drawing.Point(9, 176)
        Me.lblSeleccionarProveedorFactura.Name = "lblSeleccionarProveedorFactura"
        Me.lblSeleccionarProveedorFactura.Size = New System.Drawing.Size(66, 15)
        Me.lblSeleccionarProveedorFactura.TabIndex = 77
        Me.lblSeleccionarProveedorFactura.Text = "Proveedor"
        '
        'rbPAX
        '
        Me.rbPAX.AutoSize = True
        Me.rbPAX.Location = New System.Drawing.Point(193, 177)
        Me.rbPAX.Name = "rbPAX"
        Me.rbPAX.Size = New System.Drawing.Size(43, 17)
        Me.rbPAX.TabIndex = 76
        Me.rbPAX.Text = "PAX"
        Me.rbPAX.UseVisualStyleBackColor = True
        '
        'rbDiverza
        '
        Me.rbDiverza.AutoSize = True
        Me.rbDiverza.Checked = True
        Me.rbDiverza.Location = New System.Drawing.Point(87, 177)
        Me.rbDiverza.Name = "rbDiverza"
        Me.rbDiverza.Size = New System.Drawing.Size(69, 17)
        Me.rbDiverza.TabIndex = 75
        Me.rbDiverza.TabStop = True
        Me.rbDiverza.Text = "DIVERZA"
        Me.rbDiverza.UseVisualStyleBackColor = True
        '
        'pnlFacturaPAX
        '
        Me.pnlFacturaPAX.BackColor = System.Drawing.SystemColors.Control
        Me.pnlFacturaPAX.Controls.Add(Me.txtPAXContrasenaCancelacion)
        Me.pnlFacturaPAX.Controls.Add(Me.Label261)
        Me.pnlFacturaPAX.Controls.Add(Me.txtPAXUsuarioCancelacion)
        Me.pnlFacturaPAX.Controls.Add(Me.Label262)
        Me.pnlFacturaPAX.Controls.Add(Me.txtPAXURLCancelacion)
        Me.pnlFacturaPAX.Controls.Add(Me.Label260)
        Me.pnlFacturaPAX.Controls.Add(Me.txtPAXContrasenaTimbrado)
        Me.pnlFacturaPAX.Controls.Add(Me.Label255)
        Me.pnlFacturaPAX.Controls.Add(Me.Label256)
        Me.pnlFacturaPAX.Controls.Add(Me.Label257)
        Me.pnlFacturaPAX.Controls.Add(Me.txtPAXRutaTimbre)
        Me.pnlFacturaPAX.Controls.Add(Me.Label258)
        Me.pnlFacturaPAX.Controls.Add(Me.txtPAXUsuarioTimbrado)
        Me.pnlFacturaPAX.Controls.Add(Me.Label259)
        Me.pnlFacturaPAX.ForeColor = System.Drawing.Color.DarkRed
        Me.pnlFacturaPAX.Location = New System.Drawing.Point(3, 191)
        Me.pnlFacturaPAX.Name = "pnlFacturaPAX"
        Me.pnlFacturaPAX.Size = New System.Drawing.Size(715, 139)
        Me.pnlFacturaPAX.TabIndex = 74
        '
        'txtPAXContrasenaCancelacion
        '
        Me.txtPAXContrasenaCancelacion.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPAXContrasenaCancelacion.Location = New System.Drawing.Point(465, 109)
        Me.txtPAXContrasenaCancelacion.MaxLength = 300
        Me.txtPAXContrasenaCancelacion.Name = "txtPAXContrasenaCancelacion"
        Me.txtPAXContrasenaCancelacion.Size = New System.Drawing.Size(235, 25)
        Me.txtPAXContrasenaCancelacion.TabIndex = 5
        '
        'Label261
        '
        Me.Label261.AutoSize = True
        Me.Label261.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label261.ForeColor = System.Drawing.Color.Black
        Me.Label261.Location = New System.Drawing.Point(320, 112)
        Me.Label261.Name = "Label261"
        Me.Label261.Size = New System.Drawing.Size(147, 17)
        Me.Label261.TabIndex = 79
        Me.Label261.Text = "Contraseña Cancelación"
        '
        'txtPAXUsuarioCancelacion
        '
        Me.txtPAXUsuarioCancelacion.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPAXUsuarioCancelacion.Location = New System.Drawing.Point(150, 108)
        Me.txtPAXUsuarioCancelacion.MaxLength = 300
        Me.txtPAXUsuarioCancelacion.Name = "txtPAXUsuarioCancelacion"
        Me.txtPAXUsuarioCancelacion.Size = New System.Drawing.Size(164, 25)
        Me.txtPAXUsuarioCancelacion.TabIndex = 4
        '
        'Label262
        '
        Me.Label262.AutoSize = True
        Me.Label262.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label262.ForeColor = System.Drawing.Color.Black
        Me.Label262.Location = New System.Drawing.Point(14, 112)
        Me.Label262.Name = "Label262"
        Me.Label262.Size = New System.Drawing.Size(126, 17)
        Me.Label262.TabIndex = 77
        Me.Label262.Text = "Usuario Cancelación"
        '
        'txtPAXURLCancelacion
        '
        Me.txtPAXURLCancelacion.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPAXURLCancelacion.Location = New System.Drawing.Point(150, 80)
        Me.txtPAXURLCancelacion.MaxLength = 300
        Me.txtPAXURLCancelacion.Name = "txtPAXURLCancelacion"
        Me.txtPAXURLCancelacion.Size = New System.Drawing.Size(550, 25)
        Me.txtPAXURLCancelacion.TabIndex = 3
        '
        'Label260
        '
        Me.Label260.AutoSize = True
        Me.Label260.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label260.ForeColor = System.Drawing.Color.Black
        Me.Label260.Location = New System.Drawing.Point(15, 83)
        Me.Label260.Name = "Label260"
        Me.Label260.Size = New System.Drawing.Size(104, 17)
        Me.Label260.TabIndex = 75
        Me.Label260.Text = "URL Cancelación"
        '
        'txtPAXContrasenaTimbrado
        '
        Me.txtPAXContrasenaTimbrado.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPAXContrasenaTimbrado.Location = New System.Drawing.Point(466, 52)
        Me.txtPAXContrasenaTimbrado.MaxLength = 300
        Me.txtPAXContrasenaTimbrado.Name = "txtPAXContrasenaTimbrado"
        Me.txtPAXContrasenaTimbrado.Size = New System.Drawing.Size(234, 25)
        Me.txtPAXContrasenaTimbrado.TabIndex = 2
        '
        'Label255
        '
        Me.Label255.AutoSize = True
        Me.Label255.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label255.ForeColor = System.Drawing.Color.Black
        Me.Label255.Location = New System.Drawing.Point(4, 8)
        Me.Label255.Name = "Label255"
        Me.Label255.Size = New System.Drawing.Size(105, 13)
        Me.Label255.TabIndex = 71
        Me.Label255.Text = "Configuración PAX"
        '
        'Label256
        '
        Me.Label256.AutoSize = True
        Me.Label256.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label256.ForeColor = System.Drawing.Color.Black
        Me.Label256.Location = New System.Drawing.Point(320, 56)
        Me.Label256.Name = "Label256"
        Me.Label256.Size = New System.Drawing.Size(135, 17)
        Me.Label256.TabIndex = 73
        Me.Label256.Text = "Contraseña Timbrado"
        '
        'Label257
        '
        Me.Label257.AutoSize = True
        Me.Label257.ForeColor = System.Drawing.Color.DarkRed
        Me.Label257.Location = New System.Drawing.Point(24, 3)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(607, 13)
        Me.Label257.TabIndex = 70
        Me.Label257.Text = "________________________________________________________________________________________________________________________"
        '
        'txtPAXRutaTimbre
        '
        Me.txtPAXRutaTimbre.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPAXRutaTimbre.Location = New System.Drawing.Point(150, 24)
        Me.txtPAXRutaTimbre.MaxLength = 300
        Me.txtPAXRutaTimbre.Name = "txtPAXRutaTimbre"
        Me.txtPAXRutaTimbre.Size = New System.Drawing.Size(550, 25)
        Me.txtPAXRutaTimbre.TabIndex = 0
        '
        'Label258
        '
        Me.Label258.AutoSize = True
        Me.Label258.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label258.ForeColor = System.Drawing.Color.Black
        Me.Label258.Location = New System.Drawing.Point(14, 27)
        Me.Label258.Name = "Label258"
        Me.Label258.Size = New System.Drawing.Size(92, 17)
        Me.Label258.TabIndex = 55
        Me.Label258.Text = "URL Timbrado"
        '
        'txtPAXUsuarioTimbrado
        '
        Me.txtPAXUsuarioTimbrado.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPAXUsuarioTimbrado.Location = New System.Drawing.Point(150, 52)
        Me.txtPAXUsuarioTimbrado.MaxLength = 300
        Me.txtPAXUsuarioTimbrado.Name = "txtPAXUsuarioTimbrado"
        Me.txtPAXUsuarioTimbrado.Size = New System.Drawing.Size(164, 25)
        Me.txtPAXUsuarioTimbrado.TabIndex = 1
        '
        'Label259
        '
        Me.Label259.AutoSize = True
        Me.Label259.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label259.ForeColor = System.Drawing.Color.Black
        Me.Label259.Location = New System.Drawing.Point(14, 56)
        Me.Label259.Name = "Label259"
        Me.Label259.Size = New System.Drawing.Size(114, 17)
        Me.Label259.TabIndex = 69
        Me.Label259.Text = "Usuario Timbrado"
        '
        'pnlTerceros
        '
        Me.pnlTerceros.BackColor = System.Drawing.SystemColors.Control
        Me.pnlTerceros.Controls.Add(Me.txtWebServiceCancelacionDiverza)
        Me.pnlTerceros.Controls.Add(Me.Label178)
        Me.pnlTerceros.Controls.Add(Me.Label125)
        Me.pnlTerceros.Controls.Add(Me.Label179)
        Me.pnlTerceros.Controls.Add(Me.txtWebServiceDiverza)
        Me.pnlTerceros.Controls.Add(Me.Label123)
        Me.pnlTerceros.Controls.Add(Me.txtCertificadoDiverza)
        Me.pnlTerceros.Controls.Add(Me.Label135)
        Me.pnlTerceros.ForeColor = System.Drawing.Color.DarkRed
        Me.pnlTerceros.Location = New System.Drawing.Point(3, 191)
        Me.pnlTerceros.Name = "pnlTerceros"
        Me.pnlTerceros.Size = New System.Drawing.Size(715, 123)
        Me.pnlTerceros.TabIndex = 66
        '
        'txtWebServiceCancelacionDiverza
        '
        Me.txtWebServiceCancelacionDiverza.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWebServiceCancelacionDiverza.Location = New System.Drawing.Point(180, 92)
        Me.txtWebServiceCancelacionDiverza.MaxLength = 300
        Me.txtWebServiceCancelacionDiverza.Name = "txtWebServiceCancelacionDiverza"
        Me.txtWebServiceCancelacionDiverza.Size = New System.Drawing.Size(520, 25)
        Me.txtWebServiceCancelacionDiverza.TabIndex = 72
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label178.ForeColor = System.Drawing.Color.Black
        Me.Label178.Location = New System.Drawing.Point(4, 8)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(122, 13)
        Me.Label178.TabIndex = 71
        Me.Label178.Text = "Configuración Diverza"
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.ForeColor = System.Drawing.Color.Black
        Me.Label125.Location = New System.Drawing.Point(19, 95)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(152, 17)
        Me.Label125.TabIndex = 73
        Me.Label125.Text = "Web Service Cancelación"
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.ForeColor = System.Drawing.Color.DarkRed
        Me.Label179.Location = New System.Drawing.Point(23, 3)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(607, 13)
        Me.Label179.TabIndex = 70
        Me.Label179.Text = "________________________________________________________________________________________________________________________"
        '
        'txtWebServiceDiverza
        '
        Me.txtWebServiceDiverza.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWebServiceDiverza.Location = New System.Drawing.Point(150, 27)
        Me.txtWebServiceDiverza.MaxLength = 300
        Me.txtWebServiceDiverza.Name = "txtWebServiceDiverza"
        Me.txtWebServiceDiverza.Size = New System.Drawing.Size(550, 25)
        Me.txtWebServiceDiverza.TabIndex = 1
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.ForeColor = System.Drawing.Color.Black
        Me.Label123.Location = New System.Drawing.Point(19, 30)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(126, 17)
        Me.Label123.TabIndex = 55
        Me.Label123.Text = "Web Service Diverza"
        '
        'txtCertificadoDiverza
        '
        Me.txtCertificadoDiverza.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCertificadoDiverza.Location = New System.Drawing.Point(150, 59)
        Me.txtCertificadoDiverza.MaxLength = 300
        Me.txtCertificadoDiverza.Name = "txtCertificadoDiverza"
        Me.txtCertificadoDiverza.Size = New System.Drawing.Size(550, 25)
        Me.txtCertificadoDiverza.TabIndex = 2
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.ForeColor = System.Drawing.Color.Black
        Me.Label135.Location = New System.Drawing.Point(19, 62)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(123, 17)
        Me.Label135.TabIndex = 69
        Me.Label135.Text = "Ruta del Certificado"
        '
        'txtUbicacionArchivos
        '
        Me.txtUbicacionArchivos.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUbicacionArchivos.Location = New System.Drawing.Point(157, 134)
        Me.txtUbicacionArchivos.MaxLength = 200
        Me.txtUbicacionArchivos.Name = "txtUbicacionArchivos"
        Me.txtUbicacionArchivos.Size = New System.Drawing.Size(515, 25)
        Me.txtUbicacionArchivos.TabIndex = 5
        '
        'pnlMediosPropios
        '
        Me.pnlMediosPropios.BackColor = System.Drawing.SystemColors.Control
        Me.pnlMediosPropios.Controls.Add(Me.Label180)
        Me.pnlMediosPropios.Controls.Add(Me.Label181)
        Me.pnlMediosPropios.Controls.Add(Me.txtNumeroAprobacion)
        Me.pnlMediosPropios.Controls.Add(Me.Label101)
        Me.pnlMediosPropios.Controls.Add(Me.Label102)
        Me.pnlMediosPropios.Controls.Add(Me.txtAñoAprobacion)
        Me.pnlMediosPropios.Location = New System.Drawing.Point(3, 191)
        Me.pnlMediosPropios.Name = "pnlMediosPropios"
        Me.pnlMediosPropios.Size = New System.Drawing.Size(500, 85)
        Me.pnlMediosPropios.TabIndex = 65
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label180.ForeColor = System.Drawing.Color.Black
        Me.Label180.Location = New System.Drawing.Point(4, 8)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(102, 13)
        Me.Label180.TabIndex = 73
        Me.Label180.Text = "Aprobación Folios"
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.ForeColor = System.Drawing.Color.DarkRed
        Me.Label181.Location = New System.Drawing.Point(50, 3)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(317, 13)
        Me.Label181.TabIndex = 72
        Me.Label181.Text = "______________________________________________________________"
        '
        'txtNumeroAprobacion
        '
        Me.txtNumeroAprobacion.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroAprobacion.Location = New System.Drawing.Point(148, 36)
        Me.txtNumeroAprobacion.MaxLength = 50
        Me.txtNumeroAprobacion.Name = "txtNumeroAprobacion"
        Me.txtNumeroAprobacion.Size = New System.Drawing.Size(133, 25)
        Me.txtNumeroAprobacion.TabIndex = 1
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.Location = New System.Drawing.Point(19, 39)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(128, 17)
        Me.Label101.TabIndex = 37
        Me.Label101.Text = "Número Aprobación"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.Location = New System.Drawing.Point(313, 37)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(103, 17)
        Me.Label102.TabIndex = 39
        Me.Label102.Text = "Año Aprobación"
        '
        'txtAñoAprobacion
        '
        Me.txtAñoAprobacion.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAñoAprobacion.Location = New System.Drawing.Point(417, 35)
        Me.txtAñoAprobacion.MaxLength = 4
        Me.txtAñoAprobacion.Name = "txtAñoAprobacion"
        Me.txtAñoAprobacion.Size = New System.Drawing.Size(73, 25)
        Me.txtAñoAprobacion.TabIndex = 2
        '
        'lbltipoMediosPropiosTerceros
        '
        Me.lbltipoMediosPropiosTerceros.AutoSize = True
        Me.lbltipoMediosPropiosTerceros.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltipoMediosPropiosTerceros.ForeColor = System.Drawing.Color.Black
        Me.lbltipoMediosPropiosTerceros.Location = New System.Drawing.Point(7, 4)
        Me.lbltipoMediosPropiosTerceros.Name = "lbltipoMediosPropiosTerceros"
        Me.lbltipoMediosPropiosTerceros.Size = New System.Drawing.Size(105, 13)
        Me.lbltipoMediosPropiosTerceros.TabIndex = 62
        Me.lbltipoMediosPropiosTerceros.Text = "Certificado y Llave "
        '
        'Label106
        '
        Me.Label106.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.ForeColor = System.Drawing.Color.DarkRed
        Me.Label106.Location = New System.Drawing.Point(26, 75)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(470, 16)
        Me.Label106.TabIndex = 48
        Me.Label106.Text = "Ruta física del Certificado Digital con nombre del archivo proporcionado por el S" & _
            "AT"
        '
        'Label107
        '
        Me.Label107.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.ForeColor = System.Drawing.Color.DarkRed
        Me.Label107.Location = New System.Drawing.Point(26, 159)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(500, 16)
        Me.Label107.TabIndex = 49
        Me.Label107.Text = "Ruta en donde se guardaran los archivos de las Facturas Electrónicas en formato X" & _
            "ML y PDF."
        '
        'Label105
        '
        Me.Label105.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.DarkRed
        Me.Label105.Location = New System.Drawing.Point(26, 116)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(470, 18)
        Me.Label105.TabIndex = 50
        Me.Label105.Text = "Ruta física de la llave con nombre del archivo proporcionado por el SAT"
        '
        'txtRutaLlave
        '
        Me.txtRutaLlave.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRutaLlave.Location = New System.Drawing.Point(157, 91)
        Me.txtRutaLlave.MaxLength = 300
        Me.txtRutaLlave.Name = "txtRutaLlave"
        Me.txtRutaLlave.Size = New System.Drawing.Size(515, 25)
        Me.txtRutaLlave.TabIndex = 3
        '
        'btnExaminarRutaCertificado
        '
        Me.btnExaminarRutaCertificado.BackColor = System.Drawing.Color.White
        Me.btnExaminarRutaCertificado.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnExaminarRutaCertificado.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnExaminarRutaCertificado.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnExaminarRutaCertificado.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExaminarRutaCertificado.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExaminarRutaCertificado.Location = New System.Drawing.Point(675, 50)
        Me.btnExaminarRutaCertificado.Name = "btnExaminarRutaCertificado"
        Me.btnExaminarRutaCertificado.Size = New System.Drawing.Size(28, 23)
        Me.btnExaminarRutaCertificado.TabIndex = 2
        Me.btnExaminarRutaCertificado.Text = "..."
        Me.btnExaminarRutaCertificado.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(16, 96)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(98, 17)
        Me.Label8.TabIndex = 31
        Me.Label8.Text = "Ubicación Llave"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.Location = New System.Drawing.Point(16, 54)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(132, 17)
        Me.Label99.TabIndex = 28
        Me.Label99.Text = "Ubicación Certificado"
        '
        'txtRutaCertificado
        '
        Me.txtRutaCertificado.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRutaCertificado.Location = New System.Drawing.Point(157, 49)
        Me.txtRutaCertificado.MaxLength = 300
        Me.txtRutaCertificado.Name = "txtRutaCertificado"
        Me.txtRutaCertificado.Size = New System.Drawing.Size(515, 25)
        Me.txtRutaCertificado.TabIndex = 1
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.Location = New System.Drawing.Point(16, 137)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(118, 17)
        Me.Label103.TabIndex = 41
        Me.Label103.Text = "Ubicación Archivos"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.ForeColor = System.Drawing.Color.DarkRed
        Me.Label130.Location = New System.Drawing.Point(26, -1)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(337, 13)
        Me.Label130.TabIndex = 61
        Me.Label130.Text = "__________________________________________________________________"
        '
        'btnExaminarRutaArchivos
        '
        Me.btnExaminarRutaArchivos.BackColor = System.Drawing.Color.White
        Me.btnExaminarRutaArchivos.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnExaminarRutaArchivos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnExaminarRutaArchivos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnExaminarRutaArchivos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExaminarRutaArchivos.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExaminarRutaArchivos.Location = New System.Drawing.Point(675, 135)
        Me.btnExaminarRutaArchivos.Name = "btnExaminarRutaArchivos"
        Me.btnExaminarRutaArchivos.Size = New System.Drawing.Size(28, 23)
        Me.btnExaminarRutaArchivos.TabIndex = 6
        Me.btnExaminarRutaArchivos.Text = "..."
        Me.btnExaminarRutaArchivos.UseVisualStyleBackColor = False
        '
        'txtContraseñaCertificado
        '
        Me.txtContraseñaCertificado.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContraseñaCertificado.Location = New System.Drawing.Point(157, 20)
        Me.txtContraseñaCertificado.MaxLength = 50
        Me.txtContraseñaCertificado.Name = "txtContraseñaCertificado"
        Me.txtContraseñaCertificado.Size = New System.Drawing.Size(546, 25)
        Me.txtContraseñaCertificado.TabIndex = 0
        '
        'btnExaminarRutaLlave
        '
        Me.btnExaminarRutaLlave.BackColor = System.Drawing.Color.White
        Me.btnExaminarRutaLlave.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnExaminarRutaLlave.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnExaminarRutaLlave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnExaminarRutaLlave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExaminarRutaLlave.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExaminarRutaLlave.Location = New System.Drawing.Point(675, 91)
        Me.btnExaminarRutaLlave.Name = "btnExaminarRutaLlave"
        Me.btnExaminarRutaLlave.Size = New System.Drawing.Size(28, 23)
        Me.btnExaminarRutaLlave.TabIndex = 4
        Me.btnExaminarRutaLlave.Text = "..."
        Me.btnExaminarRutaLlave.UseVisualStyleBackColor = False
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.Location = New System.Drawing.Point(16, 23)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(141, 17)
        Me.Label100.TabIndex = 35
        Me.Label100.Text = "Contraseña Certificado"
        '
        'pnlCodigoBarrasBidimensional
        '
        Me.pnlCodigoBarrasBidimensional.BackColor = System.Drawing.SystemColors.Control
        Me.pnlCodigoBarrasBidimensional.Controls.Add(Me.Label192)
        Me.pnlCodigoBarrasBidimensional.Controls.Add(Me.btnQuitarCBB)
        Me.pnlCodigoBarrasBidimensional.Controls.Add(Me.chkImprimirLogoEmpresaEnFactura)
        Me.pnlCodigoBarrasBidimensional.Controls.Add(Me.btnSeleccionarCBB)
        Me.pnlCodigoBarrasBidimensional.Controls.Add(Me.Label177)
        Me.pnlCodigoBarrasBidimensional.Controls.Add(Me.Label175)
        Me.pnlCodigoBarrasBidimensional.Controls.Add(Me.Label176)
        Me.pnlCodigoBarrasBidimensional.Controls.Add(Me.Label173)
        Me.pnlCodigoBarrasBidimensional.Controls.Add(Me.Label172)
        Me.pnlCodigoBarrasBidimensional.Controls.Add(Me.Label170)
        Me.pnlCodigoBarrasBidimensional.Controls.Add(Me.Label171)
        Me.pnlCodigoBarrasBidimensional.Controls.Add(Me.rdbMoral)
        Me.pnlCodigoBarrasBidimensional.Controls.Add(Me.picCodigoBarrasBidimensional)
        Me.pnlCodigoBarrasBidimensional.Controls.Add(Me.rdbFisica)
        Me.pnlCodigoBarrasBidimensional.Controls.Add(Me.Label169)
        Me.pnlCodigoBarrasBidimensional.Controls.Add(Me.dtpFechaAprobacionCFCBB)
        Me.pnlCodigoBarrasBidimensional.Controls.Add(Me.Label166)
        Me.pnlCodigoBarrasBidimensional.Controls.Add(Me.txtNumeroAprobacionCFCBB)
        Me.pnlCodigoBarrasBidimensional.Controls.Add(Me.Label165)
        Me.pnlCodigoBarrasBidimensional.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlCodigoBarrasBidimensional.Location = New System.Drawing.Point(3, 53)
        Me.pnlCodigoBarrasBidimensional.Name = "pnlCodigoBarrasBidimensional"
        Me.pnlCodigoBarrasBidimensional.Size = New System.Drawing.Size(715, 252)
        Me.pnlCodigoBarrasBidimensional.TabIndex = 66
        '
        'Label192
        '
        Me.Label192.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label192.ForeColor = System.Drawing.Color.Navy
        Me.Label192.Location = New System.Drawing.Point(186, 50)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(124, 30)
        Me.Label192.TabIndex = 66
        Me.Label192.Text = "Imprime la imagen de la configuración de ticket"
        Me.Label192.Visible = False
        '
        'btnQuitarCBB
        '
        Me.btnQuitarCBB.BackColor = System.Drawing.Color.White
        Me.btnQuitarCBB.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnQuitarCBB.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnQuitarCBB.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnQuitarCBB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQuitarCBB.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuitarCBB.ForeColor = System.Drawing.Color.Black
        Me.btnQuitarCBB.Location = New System.Drawing.Point(479, 9)
        Me.btnQuitarCBB.Name = "btnQuitarCBB"
        Me.btnQuitarCBB.Size = New System.Drawing.Size(90, 28)
        Me.btnQuitarCBB.TabIndex = 72
        Me.btnQuitarCBB.Text = "Quitar"
        Me.btnQuitarCBB.UseVisualStyleBackColor = False
        '
        'chkImprimirLogoEmpresaEnFactura
        '
        Me.chkImprimirLogoEmpresaEnFactura.AutoSize = True
        Me.chkImprimirLogoEmpresaEnFactura.Location = New System.Drawing.Point(172, 32)
        Me.chkImprimirLogoEmpresaEnFactura.Name = "chkImprimirLogoEmpresaEnFactura"
        Me.chkImprimirLogoEmpresaEnFactura.Size = New System.Drawing.Size(95, 17)
        Me.chkImprimirLogoEmpresaEnFactura.TabIndex = 67
        Me.chkImprimirLogoEmpresaEnFactura.Text = "Imprimir logo"
        Me.chkImprimirLogoEmpresaEnFactura.UseVisualStyleBackColor = True
        Me.chkImprimirLogoEmpresaEnFactura.Visible = False
        '
        'btnSeleccionarCBB
        '
        Me.btnSeleccionarCBB.BackColor = System.Drawing.Color.White
        Me.btnSeleccionarCBB.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnSeleccionarCBB.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnSeleccionarCBB.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnSeleccionarCBB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSeleccionarCBB.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSeleccionarCBB.ForeColor = System.Drawing.Color.Black
        Me.btnSeleccionarCBB.Location = New System.Drawing.Point(384, 9)
        Me.btnSeleccionarCBB.Name = "btnSeleccionarCBB"
        Me.btnSeleccionarCBB.Size = New System.Drawing.Size(90, 28)
        Me.btnSeleccionarCBB.TabIndex = 71
        Me.btnSeleccionarCBB.Text = "Seleccionar"
        Me.btnSeleccionarCBB.UseVisualStyleBackColor = False
        '
        'Label177
        '
        Me.Label177.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label177.ForeColor = System.Drawing.Color.Navy
        Me.Label177.Location = New System.Drawing.Point(26, 157)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(262, 18)
        Me.Label177.TabIndex = 70
        Me.Label177.Text = "Especifica el tipo de contribuyente"
        Me.Label177.Visible = False
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label175.ForeColor = System.Drawing.Color.Black
        Me.Label175.Location = New System.Drawing.Point(7, 181)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(118, 13)
        Me.Label175.TabIndex = 69
        Me.Label175.Text = "Aprobación de Folios"
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.ForeColor = System.Drawing.Color.DarkRed
        Me.Label176.Location = New System.Drawing.Point(28, 174)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(262, 13)
        Me.Label176.TabIndex = 68
        Me.Label176.Text = "___________________________________________________"
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label173.ForeColor = System.Drawing.Color.Black
        Me.Label173.Location = New System.Drawing.Point(7, 4)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(257, 17)
        Me.Label173.TabIndex = 67
        Me.Label173.Text = "Código de Barras Bidimensional - CFCBB"
        '
        'Label172
        '
        Me.Label172.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label172.ForeColor = System.Drawing.Color.DarkRed
        Me.Label172.Location = New System.Drawing.Point(26, 86)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(320, 32)
        Me.Label172.TabIndex = 65
        Me.Label172.Text = "Imagen del código de barras bidimensional proporcionado por hacienda."
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label170.ForeColor = System.Drawing.Color.Black
        Me.Label170.Location = New System.Drawing.Point(7, 117)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(80, 14)
        Me.Label170.TabIndex = 64
        Me.Label170.Text = "Tipo Persona"
        Me.Label170.Visible = False
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.ForeColor = System.Drawing.Color.Navy
        Me.Label171.Location = New System.Drawing.Point(29, 110)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(192, 13)
        Me.Label171.TabIndex = 63
        Me.Label171.Text = "_____________________________________"
        Me.Label171.Visible = False
        '
        'rdbMoral
        '
        Me.rdbMoral.AutoSize = True
        Me.rdbMoral.Location = New System.Drawing.Point(135, 134)
        Me.rdbMoral.Name = "rdbMoral"
        Me.rdbMoral.Size = New System.Drawing.Size(55, 17)
        Me.rdbMoral.TabIndex = 1
        Me.rdbMoral.TabStop = True
        Me.rdbMoral.Text = "Moral"
        Me.rdbMoral.UseVisualStyleBackColor = True
        Me.rdbMoral.Visible = False
        '
        'picCodigoBarrasBidimensional
        '
        Me.picCodigoBarrasBidimensional.Location = New System.Drawing.Point(384, 47)
        Me.picCodigoBarrasBidimensional.Name = "picCodigoBarrasBidimensional"
        Me.picCodigoBarrasBidimensional.Size = New System.Drawing.Size(185, 185)
        Me.picCodigoBarrasBidimensional.TabIndex = 49
        Me.picCodigoBarrasBidimensional.TabStop = False
        '
        'rdbFisica
        '
        Me.rdbFisica.AutoSize = True
        Me.rdbFisica.Location = New System.Drawing.Point(19, 134)
        Me.rdbFisica.Name = "rdbFisica"
        Me.rdbFisica.Size = New System.Drawing.Size(53, 17)
        Me.rdbFisica.TabIndex = 0
        Me.rdbFisica.TabStop = True
        Me.rdbFisica.Text = "Física"
        Me.rdbFisica.UseVisualStyleBackColor = True
        Me.rdbFisica.Visible = False
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label169.Location = New System.Drawing.Point(17, 60)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(177, 17)
        Me.Label169.TabIndex = 46
        Me.Label169.Text = "Imagen de Código de Barras"
        '
        'dtpFechaAprobacionCFCBB
        '
        Me.dtpFechaAprobacionCFCBB.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFechaAprobacionCFCBB.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaAprobacionCFCBB.Location = New System.Drawing.Point(145, 226)
        Me.dtpFechaAprobacionCFCBB.Name = "dtpFechaAprobacionCFCBB"
        Me.dtpFechaAprobacionCFCBB.Size = New System.Drawing.Size(119, 25)
        Me.dtpFechaAprobacionCFCBB.TabIndex = 44
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label166.Location = New System.Drawing.Point(16, 200)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(128, 17)
        Me.Label166.TabIndex = 42
        Me.Label166.Text = "Número Aprobación"
        '
        'txtNumeroAprobacionCFCBB
        '
        Me.txtNumeroAprobacionCFCBB.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumeroAprobacionCFCBB.Location = New System.Drawing.Point(145, 197)
        Me.txtNumeroAprobacionCFCBB.MaxLength = 50
        Me.txtNumeroAprobacionCFCBB.Name = "txtNumeroAprobacionCFCBB"
        Me.txtNumeroAprobacionCFCBB.Size = New System.Drawing.Size(119, 25)
        Me.txtNumeroAprobacionCFCBB.TabIndex = 40
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label165.Location = New System.Drawing.Point(16, 230)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(113, 17)
        Me.Label165.TabIndex = 43
        Me.Label165.Text = "Fecha Aprobación"
        '
        'pnlFacturaFoliosImpresion
        '
        Me.pnlFacturaFoliosImpresion.Controls.Add(Me.pnlFacturaGlobal)
        Me.pnlFacturaFoliosImpresion.Controls.Add(Me.Label182)
        Me.pnlFacturaFoliosImpresion.Controls.Add(Me.Label126)
        Me.pnlFacturaFoliosImpresion.Controls.Add(Me.txtFolioInicial)
        Me.pnlFacturaFoliosImpresion.Controls.Add(Me.rdbCarta)
        Me.pnlFacturaFoliosImpresion.Controls.Add(Me.rdbTicket)
        Me.pnlFacturaFoliosImpresion.Controls.Add(Me.Label96)
        Me.pnlFacturaFoliosImpresion.Controls.Add(Me.Label85)
        Me.pnlFacturaFoliosImpresion.Controls.Add(Me.Label98)
        Me.pnlFacturaFoliosImpresion.Controls.Add(Me.Label104)
        Me.pnlFacturaFoliosImpresion.Controls.Add(Me.Label95)
        Me.pnlFacturaFoliosImpresion.Controls.Add(Me.txtConsecutivo)
        Me.pnlFacturaFoliosImpresion.Controls.Add(Me.Label127)
        Me.pnlFacturaFoliosImpresion.Controls.Add(Me.txtFolioFinal)
        Me.pnlFacturaFoliosImpresion.Controls.Add(Me.txtSerie)
        Me.pnlFacturaFoliosImpresion.Controls.Add(Me.Label128)
        Me.pnlFacturaFoliosImpresion.Location = New System.Drawing.Point(3, 383)
        Me.pnlFacturaFoliosImpresion.Name = "pnlFacturaFoliosImpresion"
        Me.pnlFacturaFoliosImpresion.Size = New System.Drawing.Size(627, 111)
        Me.pnlFacturaFoliosImpresion.TabIndex = 68
        '
        'pnlFacturaGlobal
        '
        Me.pnlFacturaGlobal.Controls.Add(Me.rdbFacturaGlobalDiaria)
        Me.pnlFacturaGlobal.Controls.Add(Me.Label183)
        Me.pnlFacturaGlobal.Controls.Add(Me.rdbFacturaGlobalMensual)
        Me.pnlFacturaGlobal.Location = New System.Drawing.Point(318, 58)
        Me.pnlFacturaGlobal.Name = "pnlFacturaGlobal"
        Me.pnlFacturaGlobal.Size = New System.Drawing.Size(224, 50)
        Me.pnlFacturaGlobal.TabIndex = 66
        '
        'rdbFacturaGlobalDiaria
        '
        Me.rdbFacturaGlobalDiaria.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbFacturaGlobalDiaria.Location = New System.Drawing.Point(3, 0)
        Me.rdbFacturaGlobalDiaria.Name = "rdbFacturaGlobalDiaria"
        Me.rdbFacturaGlobalDiaria.Size = New System.Drawing.Size(67, 22)
        Me.rdbFacturaGlobalDiaria.TabIndex = 61
        Me.rdbFacturaGlobalDiaria.Text = "Diaria"
        '
        'Label183
        '
        Me.Label183.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label183.ForeColor = System.Drawing.Color.DarkRed
        Me.Label183.Location = New System.Drawing.Point(20, 20)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(199, 30)
        Me.Label183.TabIndex = 65
        Me.Label183.Text = "Tipo de facturación global, por día o por mes."
        '
        'rdbFacturaGlobalMensual
        '
        Me.rdbFacturaGlobalMensual.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbFacturaGlobalMensual.Location = New System.Drawing.Point(124, -1)
        Me.rdbFacturaGlobalMensual.Name = "rdbFacturaGlobalMensual"
        Me.rdbFacturaGlobalMensual.Size = New System.Drawing.Size(73, 22)
        Me.rdbFacturaGlobalMensual.TabIndex = 64
        Me.rdbFacturaGlobalMensual.Text = "Mensual"
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label182.ForeColor = System.Drawing.Color.Black
        Me.Label182.Location = New System.Drawing.Point(302, 45)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(104, 13)
        Me.Label182.TabIndex = 63
        Me.Label182.Text = "Facturación Global"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.ForeColor = System.Drawing.Color.Black
        Me.Label126.Location = New System.Drawing.Point(10, 45)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(128, 13)
        Me.Label126.TabIndex = 58
        Me.Label126.Text = "Impresión de la Factura"
        '
        'txtFolioInicial
        '
        Me.txtFolioInicial.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFolioInicial.Location = New System.Drawing.Point(44, 17)
        Me.txtFolioInicial.MaxLength = 15
        Me.txtFolioInicial.Name = "txtFolioInicial"
        Me.txtFolioInicial.Size = New System.Drawing.Size(85, 25)
        Me.txtFolioInicial.TabIndex = 7
        Me.txtFolioInicial.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'rdbCarta
        '
        Me.rdbCarta.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbCarta.Location = New System.Drawing.Point(20, 57)
        Me.rdbCarta.Name = "rdbCarta"
        Me.rdbCarta.Size = New System.Drawing.Size(104, 22)
        Me.rdbCarta.TabIndex = 11
        Me.rdbCarta.Text = "Tamaño Carta"
        '
        'rdbTicket
        '
        Me.rdbTicket.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbTicket.Location = New System.Drawing.Point(175, 58)
        Me.rdbTicket.Name = "rdbTicket"
        Me.rdbTicket.Size = New System.Drawing.Size(61, 22)
        Me.rdbTicket.TabIndex = 12
        Me.rdbTicket.Text = "Ticket"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(442, 20)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(78, 17)
        Me.Label96.TabIndex = 50
        Me.Label96.Text = "Consecutivo"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub
End Class
