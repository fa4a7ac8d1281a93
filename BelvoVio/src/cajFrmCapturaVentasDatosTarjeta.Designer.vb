<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cajFrmCapturaVentasDatosTarjeta
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cajFrmCapturaVentasDatosTarjeta))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.pnCapturaCodigoSeguridad = New System.Windows.Forms.Panel()
        Me.pbTarjeta = New System.Windows.Forms.PictureBox()
        Me.txtCodigoSeguridadTarjeta = New C1.Win.C1Input.C1TextBox()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblMontoAPagarLDI = New System.Windows.Forms.Label()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.pnCapturaCodigoSeguridad.SuspendLayout()
        CType(Me.pbTarjeta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoSeguridadTarjeta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnCapturaCodigoSeguridad
        '
        Me.pnCapturaCodigoSeguridad.BackColor = System.Drawing.SystemColors.Control
        Me.pnCapturaCodigoSeguridad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnCapturaCodigoSeguridad.Controls.Add(Me.pbTarjeta)
        Me.pnCapturaCodigoSeguridad.Controls.Add(Me.txtCodigoSeguridadTarjeta)
        Me.pnCapturaCodigoSeguridad.Controls.Add(Me.UltraLabel3)
        Me.pnCapturaCodigoSeguridad.Controls.Add(Me.lblMontoAPagarLDI)
        Me.pnCapturaCodigoSeguridad.Controls.Add(Me.UltraLabel4)
        Me.pnCapturaCodigoSeguridad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnCapturaCodigoSeguridad.Location = New System.Drawing.Point(0, 0)
        Me.pnCapturaCodigoSeguridad.Name = "pnCapturaCodigoSeguridad"
        Me.pnCapturaCodigoSeguridad.Size = New System.Drawing.Size(471, 218)
        Me.pnCapturaCodigoSeguridad.TabIndex = 180
        '
        'pbTarjeta
        '
        Me.pbTarjeta.Image = CType(resources.GetObject("pbTarjeta.Image"), System.Drawing.Image)
        Me.pbTarjeta.Location = New System.Drawing.Point(0, 0)
        Me.pbTarjeta.Name = "pbTarjeta"
        Me.pbTarjeta.Size = New System.Drawing.Size(249, 163)
        Me.pbTarjeta.TabIndex = 6
        Me.pbTarjeta.TabStop = False
        '
        'txtCodigoSeguridadTarjeta
        '
        Me.txtCodigoSeguridadTarjeta.CustomFormat = "###"
        Me.txtCodigoSeguridadTarjeta.DataType = GetType(Short)
        Me.txtCodigoSeguridadTarjeta.Font = New System.Drawing.Font("Segoe UI", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigoSeguridadTarjeta.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtCodigoSeguridadTarjeta.Location = New System.Drawing.Point(255, 119)
        Me.txtCodigoSeguridadTarjeta.Name = "txtCodigoSeguridadTarjeta"
        Me.txtCodigoSeguridadTarjeta.Size = New System.Drawing.Size(213, 54)
        Me.txtCodigoSeguridadTarjeta.TabIndex = 5
        Me.txtCodigoSeguridadTarjeta.Tag = Nothing
        Me.txtCodigoSeguridadTarjeta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'UltraLabel3
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.ForeColor = System.Drawing.Color.DarkRed
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance1
        Me.UltraLabel3.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(255, 0)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(214, 117)
        Me.UltraLabel3.TabIndex = 3
        Me.UltraLabel3.Text = "Introduzca Codigo de Seguridad de 3 digitos al Reverso de la Tarjeta:"
        '
        'lblMontoAPagarLDI
        '
        Me.lblMontoAPagarLDI.BackColor = System.Drawing.Color.DarkRed
        Me.lblMontoAPagarLDI.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMontoAPagarLDI.ForeColor = System.Drawing.Color.White
        Me.lblMontoAPagarLDI.Location = New System.Drawing.Point(265, 171)
        Me.lblMontoAPagarLDI.Name = "lblMontoAPagarLDI"
        Me.lblMontoAPagarLDI.Size = New System.Drawing.Size(180, 40)
        Me.lblMontoAPagarLDI.TabIndex = 2
        Me.lblMontoAPagarLDI.Text = "$ 0.00"
        Me.lblMontoAPagarLDI.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UltraLabel4
        '
        Appearance2.BackColor = System.Drawing.Color.DarkRed
        Appearance2.ForeColor = System.Drawing.Color.White
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance2
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraLabel4.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(0, 172)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(469, 44)
        Me.UltraLabel4.TabIndex = 4
        Me.UltraLabel4.Text = "     Monto a Pagar"
        '
        'cajFrmCapturaVentasDatosTarjeta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(471, 218)
        Me.Controls.Add(Me.pnCapturaCodigoSeguridad)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "cajFrmCapturaVentasDatosTarjeta"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "cajFrmCapturaVentasDatosTarjeta"
        Me.pnCapturaCodigoSeguridad.ResumeLayout(False)
        CType(Me.pbTarjeta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigoSeguridadTarjeta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnCapturaCodigoSeguridad As System.Windows.Forms.Panel
    Friend WithEvents pbTarjeta As System.Windows.Forms.PictureBox
    Friend WithEvents txtCodigoSeguridadTarjeta As C1.Win.C1Input.C1TextBox
    Public WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblMontoAPagarLDI As System.Windows.Forms.Label
    Public WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
End Class
