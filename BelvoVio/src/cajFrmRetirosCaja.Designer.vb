<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cajFrmRetirosCaja
    Inherits BelvoVio.cnfFrmBase

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cajFrmRetirosCaja))
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.pnlCapturaAbonos = New System.Windows.Forms.Panel()
        Me.txtImporteAbonar = New C1.Win.C1Input.C1TextBox()
        Me.txtObservaciones = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.btnCancelar = New Janus.Windows.EditControls.UIButton()
        Me.btnF9OK = New Janus.Windows.EditControls.UIButton()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCapturaAbonos.SuspendLayout()
        CType(Me.txtImporteAbonar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtObservaciones, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'pnlCapturaAbonos
        '
        Me.pnlCapturaAbonos.BackColor = System.Drawing.Color.White
        Me.pnlCapturaAbonos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlCapturaAbonos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlCapturaAbonos.Controls.Add(Me.txtImporteAbonar)
        Me.pnlCapturaAbonos.Controls.Add(Me.txtObservaciones)
        Me.pnlCapturaAbonos.Controls.Add(Me.UltraLabel3)
        Me.pnlCapturaAbonos.Controls.Add(Me.UltraLabel2)
        Me.pnlCapturaAbonos.Controls.Add(Me.btnCancelar)
        Me.pnlCapturaAbonos.Controls.Add(Me.btnF9OK)
        Me.pnlCapturaAbonos.Controls.Add(Me.UltraLabel1)
        Me.pnlCapturaAbonos.Location = New System.Drawing.Point(175, 155)
        Me.pnlCapturaAbonos.Name = "pnlCapturaAbonos"
        Me.pnlCapturaAbonos.Size = New System.Drawing.Size(530, 206)
        Me.pnlCapturaAbonos.TabIndex = 149
        '
        'txtImporteAbonar
        '
        Me.txtImporteAbonar.AcceptsTab = True
        Me.txtImporteAbonar.CustomFormat = "##,###,##0.00"
        Me.txtImporteAbonar.DataType = GetType(Double)
        Me.txtImporteAbonar.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporteAbonar.FormatType = C1.Win.C1Input.FormatTypeEnum.CustomFormat
        Me.txtImporteAbonar.Location = New System.Drawing.Point(264, 62)
        Me.txtImporteAbonar.Name = "txtImporteAbonar"
        Me.txtImporteAbonar.Size = New System.Drawing.Size(180, 33)
        Me.txtImporteAbonar.TabIndex = 0
        Me.txtImporteAbonar.Tag = Nothing
        Me.txtImporteAbonar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtObservaciones
        '
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.TextVAlignAsString = "Middle"
        Me.txtObservaciones.Appearance = Appearance3
        Me.txtObservaciones.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservaciones.Location = New System.Drawing.Point(182, 105)
        Me.txtObservaciones.MaxLength = 50
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.Size = New System.Drawing.Size(262, 31)
        Me.txtObservaciones.TabIndex = 1
        '
        'UltraLabel3
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel3.Appearance = Appearance4
        Me.UltraLabel3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(68, 109)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(200, 26)
        Me.UltraLabel3.TabIndex = 150
        Me.UltraLabel3.Text = "Observaciones"
        '
        'UltraLabel2
        '
        Appearance1.ForeColor = System.Drawing.Color.White
        Appearance1.ImageBackground = Global.BelvoVio.My.Resources.Resources.PHEBannerEncabezadoGridTinto
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance1
        Me.UltraLabel2.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(1, 1)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(526, 27)
        Me.UltraLabel2.TabIndex = 149
        Me.UltraLabel2.Text = "Captura de Retiros de Caja"
        '
        'btnCancelar
        '
        Me.btnCancelar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnCancelar.FlatBorderColor = System.Drawing.SystemColors.ControlDark
        Me.btnCancelar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = Global.BelvoVio.My.Resources.Resources._1258767295_button_cancel
        Me.btnCancelar.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnCancelar.Location = New System.Drawing.Point(264, 165)
        Me.btnCancelar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Managed
        Me.btnCancelar.Size = New System.Drawing.Size(156, 32)
        Me.btnCancelar.TabIndex = 3
        Me.btnCancelar.Text = "Cancelar <Esc>"
        '
        'btnF9OK
        '
        Me.btnF9OK.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnF9OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnF9OK.FlatBorderColor = System.Drawing.SystemColors.ControlDark
        Me.btnF9OK.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnF9OK.Image = Global.BelvoVio.My.Resources.Resources._1258767232_clean
        Me.btnF9OK.ImageSize = New System.Drawing.Size(22, 22)
        Me.btnF9OK.Location = New System.Drawing.Point(107, 165)
        Me.btnF9OK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnF9OK.Name = "btnF9OK"
        Me.btnF9OK.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Managed
        Me.btnF9OK.Size = New System.Drawing.Size(156, 32)
        Me.btnF9OK.TabIndex = 2
        Me.btnF9OK.Text = "OK <F9>"
        '
        'UltraLabel1
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel1.Appearance = Appearance2
        Me.UltraLabel1.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(68, 65)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(200, 26)
        Me.UltraLabel1.TabIndex = 144
        Me.UltraLabel1.Text = "Importe a Retirar"
        '
        'cajFrmRetirosCaja
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.CerrarPantallaEsc = False
        Me.ClientSize = New System.Drawing.Size(880, 540)
        Me.Controls.Add(Me.pnlCapturaAbonos)
        Me.Name = "cajFrmRetirosCaja"
        Me.Text = "Retiros de Caja"
        Me.Controls.SetChildIndex(Me.lblEncabezadoForma, 0)
        Me.Controls.SetChildIndex(Me.txtConsulta, 0)
        Me.Controls.SetChildIndex(Me.btnCerrar, 0)
        Me.Controls.SetChildIndex(Me.grdConsultaRapida, 0)
        Me.Controls.SetChildIndex(Me.pnlCapturaAbonos, 0)
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCapturaAbonos.ResumeLayout(False)
        Me.pnlCapturaAbonos.PerformLayout()
        CType(Me.txtImporteAbonar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtObservaciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlCapturaAbonos As System.Windows.Forms.Panel
    Friend WithEvents btnCancelar As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnF9OK As Janus.Windows.EditControls.UIButton
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtObservaciones As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Public WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtImporteAbonar As C1.Win.C1Input.C1TextBox

End Class
