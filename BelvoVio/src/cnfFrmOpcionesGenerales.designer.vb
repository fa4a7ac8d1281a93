<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cnfFrmOpcionesGenerales
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim UltraToolTipInfo8 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Saldos por Pagar Ctrl+Z", Infragistics.Win.ToolTipImage.Default, "", Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo7 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Saldos por Cobrar Ctrl+Y", Infragistics.Win.ToolTipImage.Default, "", Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo6 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Consulta Individual de Movimientos Ctrl+X", Infragistics.Win.ToolTipImage.Default, "", Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Seleccionar Venta Pendiente Ctrl+W", Infragistics.Win.ToolTipImage.Default, "", Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo5 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Retiros de Caja Ctrl+V", Infragistics.Win.ToolTipImage.Default, "", Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo4 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Ingresos de Caja Ctrl+U", Infragistics.Win.ToolTipImage.Default, "", Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo3 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Pago de Servicios Ctrl+T", Infragistics.Win.ToolTipImage.Default, "", Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Recarga de Tiempo Aire Ctrl+S", Infragistics.Win.ToolTipImage.Default, "", Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo9 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Consulta de medicamentos Vademécum", Infragistics.Win.ToolTipImage.Default, "", Infragistics.Win.DefaultableBoolean.[Default])
        Me.btnConsultaSaldosProveedores = New System.Windows.Forms.Button
        Me.btnConsultaSaldosClientes = New System.Windows.Forms.Button
        Me.btnConsultaMovtos = New System.Windows.Forms.Button
        Me.btnRemesas = New System.Windows.Forms.Button
        Me.btnRetirosCaja = New System.Windows.Forms.Button
        Me.btnIngresosCaja = New System.Windows.Forms.Button
        Me.btnPagoServiciosElectronicos = New System.Windows.Forms.Button
        Me.btnTiempoAire = New System.Windows.Forms.Button
        Me.tooltipOpcionesGenerales = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.btnVademecum = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnConsultaSaldosProveedores
        '
        Me.btnConsultaSaldosProveedores.BackColor = System.Drawing.Color.White
        Me.btnConsultaSaldosProveedores.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnConsultaSaldosProveedores.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnConsultaSaldosProveedores.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.btnConsultaSaldosProveedores.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConsultaSaldosProveedores.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConsultaSaldosProveedores.Image = My.Resources.Resources._office_spreadsheet
        Me.btnConsultaSaldosProveedores.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConsultaSaldosProveedores.Location = New System.Drawing.Point(772, 1)
        Me.btnConsultaSaldosProveedores.Name = "btnConsultaSaldosProveedores"
        Me.btnConsultaSaldosProveedores.Size = New System.Drawing.Size(108, 48)
        Me.btnConsultaSaldosProveedores.TabIndex = 124
        Me.btnConsultaSaldosProveedores.Text = "Saldos por Pagar"
        Me.btnConsultaSaldosProveedores.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConsultaSaldosProveedores.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        UltraToolTipInfo8.ToolTipText = "Saldos por Pagar Ctrl+Z"
        Me.tooltipOpcionesGenerales.SetUltraToolTip(Me.btnConsultaSaldosProveedores, UltraToolTipInfo8)
        Me.btnConsultaSaldosProveedores.UseVisualStyleBackColor = False
        '
        'btnConsultaSaldosClientes
        '
        Me.btnConsultaSaldosClientes.BackColor = System.Drawing.Color.White
        Me.btnConsultaSaldosClientes.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnConsultaSaldosClientes.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnConsultaSaldosClientes.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.btnConsultaSaldosClientes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConsultaSaldosClientes.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConsultaSaldosClientes.Image = My.Resources.Resources.invoice
        Me.btnConsultaSaldosClientes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConsultaSaldosClientes.Location = New System.Drawing.Point(663, 1)
        Me.btnConsultaSaldosClientes.Name = "btnConsultaSaldosClientes"
        Me.btnConsultaSaldosClientes.Size = New System.Drawing.Size(108, 48)
        Me.btnConsultaSaldosClientes.TabIndex = 123
        Me.btnConsultaSaldosClientes.Text = "Saldos por Cobrar"
        Me.btnConsultaSaldosClientes.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConsultaSaldosClientes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        UltraToolTipInfo7.ToolTipText = "Saldos por Cobrar Ctrl+Y"
        Me.tooltipOpcionesGenerales.SetUltraToolTip(Me.btnConsultaSaldosClientes, UltraToolTipInfo7)
        Me.btnConsultaSaldosClientes.UseVisualStyleBackColor = False
        '
        'btnConsultaMovtos
        '
        Me.btnConsultaMovtos.BackColor = System.Drawing.Color.White
        Me.btnConsultaMovtos.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnConsultaMovtos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnConsultaMovtos.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.btnConsultaMovtos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConsultaMovtos.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConsultaMovtos.Image = My.Resources.Resources.kdeprint_testprinter
        Me.btnConsultaMovtos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConsultaMovtos.Location = New System.Drawing.Point(554, 1)
        Me.btnConsultaMovtos.Name = "btnConsultaMovtos"
        Me.btnConsultaMovtos.Size = New System.Drawing.Size(108, 48)
        Me.btnConsultaMovtos.TabIndex = 122
        Me.btnConsultaMovtos.Text = "Consulta Movtos."
        Me.btnConsultaMovtos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConsultaMovtos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        UltraToolTipInfo6.ToolTipText = "Consulta Individual de Movimientos Ctrl+X"
        Me.tooltipOpcionesGenerales.SetUltraToolTip(Me.btnConsultaMovtos, UltraToolTipInfo6)
        Me.btnConsultaMovtos.UseVisualStyleBackColor = False
        '
        'btnRemesas
        '
        Me.btnRemesas.BackColor = System.Drawing.Color.White
        Me.btnRemesas.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnRemesas.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnRemesas.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.btnRemesas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemesas.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemesas.Image = My.Resources.Resources.money_in_envelope
        Me.btnRemesas.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRemesas.Location = New System.Drawing.Point(235, 1)
        Me.btnRemesas.Name = "btnRemesas"
        Me.btnRemesas.Size = New System.Drawing.Size(108, 48)
        Me.btnRemesas.TabIndex = 121
        Me.btnRemesas.Text = "  Remesas"
        Me.btnRemesas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRemesas.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        UltraToolTipInfo2.ToolTipText = "Seleccionar Venta Pendiente Ctrl+W"
        Me.tooltipOpcionesGenerales.SetUltraToolTip(Me.btnRemesas, UltraToolTipInfo2)
        Me.btnRemesas.UseVisualStyleBackColor = False
        Me.btnRemesas.Visible = False
        '
        'btnRetirosCaja
        '
        Me.btnRetirosCaja.BackColor = System.Drawing.Color.White
        Me.btnRetirosCaja.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnRetirosCaja.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnRetirosCaja.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.btnRetirosCaja.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRetirosCaja.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRetirosCaja.Image = My.Resources.Resources.coinsdelete
        Me.btnRetirosCaja.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRetirosCaja.Location = New System.Drawing.Point(328, 1)
        Me.btnRetirosCaja.Name = "btnRetirosCaja"
        Me.btnRetirosCaja.Size = New System.Drawing.Size(108, 48)
        Me.btnRetirosCaja.TabIndex = 120
        Me.btnRetirosCaja.Text = "Retiros Caja"
        Me.btnRetirosCaja.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRetirosCaja.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        UltraToolTipInfo5.ToolTipText = "Retiros de Caja Ctrl+V"
        Me.tooltipOpcionesGenerales.SetUltraToolTip(Me.btnRetirosCaja, UltraToolTipInfo5)
        Me.btnRetirosCaja.UseVisualStyleBackColor = False
        '
        'btnIngresosCaja
        '
        Me.btnIngresosCaja.BackColor = System.Drawing.Color.White
        Me.btnIngresosCaja.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnIngresosCaja.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnIngresosCaja.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.btnIngresosCaja.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIngresosCaja.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIngresosCaja.Image = My.Resources.Resources.coinsadd
        Me.btnIngresosCaja.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnIngresosCaja.Location = New System.Drawing.Point(219, 1)
        Me.btnIngresosCaja.Name = "btnIngresosCaja"
        Me.btnIngresosCaja.Size = New System.Drawing.Size(108, 48)
        Me.btnIngresosCaja.TabIndex = 119
        Me.btnIngresosCaja.Text = "Ingresos Caja"
        Me.btnIngresosCaja.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnIngresosCaja.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        UltraToolTipInfo4.ToolTipText = "Ingresos de Caja Ctrl+U"
        Me.tooltipOpcionesGenerales.SetUltraToolTip(Me.btnIngresosCaja, UltraToolTipInfo4)
        Me.btnIngresosCaja.UseVisualStyleBackColor = False
        '
        'btnPagoServiciosElectronicos
        '
        Me.btnPagoServiciosElectronicos.BackColor = System.Drawing.Color.White
        Me.btnPagoServiciosElectronicos.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnPagoServiciosElectronicos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnPagoServiciosElectronicos.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.btnPagoServiciosElectronicos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPagoServiciosElectronicos.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPagoServiciosElectronicos.Image = My.Resources.Resources.sercvicioselectronicos
        Me.btnPagoServiciosElectronicos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPagoServiciosElectronicos.Location = New System.Drawing.Point(110, 1)
        Me.btnPagoServiciosElectronicos.Name = "btnPagoServiciosElectronicos"
        Me.btnPagoServiciosElectronicos.Size = New System.Drawing.Size(108, 48)
        Me.btnPagoServiciosElectronicos.TabIndex = 118
        Me.btnPagoServiciosElectronicos.Text = "Pago Servicios"
        Me.btnPagoServiciosElectronicos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPagoServiciosElectronicos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        UltraToolTipInfo3.ToolTipText = "Pago de Servicios Ctrl+T"
        Me.tooltipOpcionesGenerales.SetUltraToolTip(Me.btnPagoServiciosElectronicos, UltraToolTipInfo3)
        Me.btnPagoServiciosElectronicos.UseVisualStyleBackColor = False
        '
        'btnTiempoAire
        '
        Me.btnTiempoAire.BackColor = System.Drawing.Color.White
        Me.btnTiempoAire.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnTiempoAire.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnTiempoAire.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.btnTiempoAire.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTiempoAire.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTiempoAire.Image = My.Resources.Resources.cellphone1
        Me.btnTiempoAire.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTiempoAire.Location = New System.Drawing.Point(1, 1)
        Me.btnTiempoAire.Name = "btnTiempoAire"
        Me.btnTiempoAire.Size = New System.Drawing.Size(108, 48)
        Me.btnTiempoAire.TabIndex = 117
        Me.btnTiempoAire.Text = "Recarga TAE"
        Me.btnTiempoAire.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnTiempoAire.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        UltraToolTipInfo1.ToolTipText = "Recarga de Tiempo Aire Ctrl+S"
        Me.tooltipOpcionesGenerales.SetUltraToolTip(Me.btnTiempoAire, UltraToolTipInfo1)
        Me.btnTiempoAire.UseVisualStyleBackColor = False
        '
        'tooltipOpcionesGenerales
        '
        Me.tooltipOpcionesGenerales.ContainingControl = Me
        '
        'btnVademecum
        '
        Me.btnVademecum.BackColor = System.Drawing.Color.White
        Me.btnVademecum.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnVademecum.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnVademecum.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnVademecum.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.btnVademecum.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVademecum.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVademecum.Image = My.Resources.Resources.arroba_32x32_px
        Me.btnVademecum.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVademecum.Location = New System.Drawing.Point(437, 1)
        Me.btnVademecum.Name = "btnVademecum"
        Me.btnVademecum.Size = New System.Drawing.Size(116, 48)
        Me.btnVademecum.TabIndex = 125
        Me.btnVademecum.Text = "Vademécum"
        Me.btnVademecum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnVademecum.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        UltraToolTipInfo9.ToolTipText = "Consulta de medicamentos Vademécum"
        Me.tooltipOpcionesGenerales.SetUltraToolTip(Me.btnVademecum, UltraToolTipInfo9)
        Me.btnVademecum.UseVisualStyleBackColor = False
        '
        'cnfFrmOpcionesGenerales
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(880, 50)
        Me.Controls.Add(Me.btnVademecum)
        Me.Controls.Add(Me.btnConsultaSaldosProveedores)
        Me.Controls.Add(Me.btnConsultaSaldosClientes)
        Me.Controls.Add(Me.btnConsultaMovtos)
        Me.Controls.Add(Me.btnRetirosCaja)
        Me.Controls.Add(Me.btnIngresosCaja)
        Me.Controls.Add(Me.btnPagoServiciosElectronicos)
        Me.Controls.Add(Me.btnTiempoAire)
        Me.Controls.Add(Me.btnRemesas)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "cnfFrmOpcionesGenerales"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnTiempoAire As System.Windows.Forms.Button
    Friend WithEvents btnPagoServiciosElectronicos As System.Windows.Forms.Button
    Friend WithEvents btnIngresosCaja As System.Windows.Forms.Button
    Friend WithEvents btnRetirosCaja As System.Windows.Forms.Button
    Friend WithEvents btnRemesas As System.Windows.Forms.Button
    Friend WithEvents btnConsultaMovtos As System.Windows.Forms.Button
    Friend WithEvents btnConsultaSaldosClientes As System.Windows.Forms.Button
    Friend WithEvents btnConsultaSaldosProveedores As System.Windows.Forms.Button
    Friend WithEvents tooltipOpcionesGenerales As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents btnVademecum As System.Windows.Forms.Button
End Class
