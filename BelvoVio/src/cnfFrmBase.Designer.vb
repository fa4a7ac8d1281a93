Imports System.ComponentModel
Imports C1.Win.C1TrueDBGrid
Imports System.Data
Imports System.Windows.Forms
Imports System.Drawing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cnfFrmBase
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cnfFrmBase))
        Me.lblEncabezadoForma = New Infragistics.Win.Misc.UltraLabel
        Me.btnCerrar = New System.Windows.Forms.Button
        Me.toolTipBase = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.grdConsultaRapida = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.txtConsulta = New C1.Win.C1Input.C1TextBox
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblEncabezadoForma
        '
        Appearance2.ForeColor = System.Drawing.Color.White
        Appearance2.ImageBackground = My.Resources.Resources.PHEBannerEncabezadoGridTinto
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblEncabezadoForma.Appearance = Appearance2
        Me.lblEncabezadoForma.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblEncabezadoForma.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEncabezadoForma.Location = New System.Drawing.Point(0, 0)
        Me.lblEncabezadoForma.Name = "lblEncabezadoForma"
        Me.lblEncabezadoForma.Size = New System.Drawing.Size(880, 34)
        Me.lblEncabezadoForma.TabIndex = 0
        '
        'btnCerrar
        '
        Me.btnCerrar.BackColor = System.Drawing.Color.Transparent
        Me.btnCerrar.Image = My.Resources.Resources.close_24_negro
        Me.btnCerrar.Location = New System.Drawing.Point(843, -1)
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(38, 36)
        Me.btnCerrar.TabIndex = 120
        Me.btnCerrar.TabStop = False
        Me.btnCerrar.UseVisualStyleBackColor = False
        '
        'toolTipBase
        '
        Me.toolTipBase.ContainingControl = Me
        '
        'grdConsultaRapida
        '
        Me.grdConsultaRapida.CaptionHeight = 17
        Me.grdConsultaRapida.EmptyRows = True
        Me.grdConsultaRapida.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdConsultaRapida.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdConsultaRapida.Images.Add(CType(resources.GetObject("grdConsultaRapida.Images"), System.Drawing.Image))
        Me.grdConsultaRapida.Location = New System.Drawing.Point(306, 272)
        Me.grdConsultaRapida.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.DottedCellBorder
        Me.grdConsultaRapida.Name = "grdConsultaRapida"
        Me.grdConsultaRapida.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdConsultaRapida.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdConsultaRapida.PreviewInfo.ZoomFactor = 75
        Me.grdConsultaRapida.PrintInfo.PageSettings = CType(resources.GetObject("grdConsultaRapida.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdConsultaRapida.RecordSelectors = False
        Me.grdConsultaRapida.RecordSelectorWidth = 17
        Me.grdConsultaRapida.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdConsultaRapida.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.Single
        Me.grdConsultaRapida.RowHeight = 22
        Me.grdConsultaRapida.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdConsultaRapida.Size = New System.Drawing.Size(320, 220)
        Me.grdConsultaRapida.TabIndex = 121
        Me.grdConsultaRapida.Text = "C1TrueDBGrid1"
        Me.grdConsultaRapida.Visible = False
        Me.grdConsultaRapida.PropBag = resources.GetString("grdConsultaRapida.PropBag")
        '
        'txtConsulta
        '
        Me.txtConsulta.Location = New System.Drawing.Point(267, 259)
        Me.txtConsulta.Name = "txtConsulta"
        Me.txtConsulta.Size = New System.Drawing.Size(137, 22)
        Me.txtConsulta.TabIndex = 148
        Me.txtConsulta.Tag = Nothing
        Me.txtConsulta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtConsulta.Visible = False
        '
        'cnfFrmBase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(880, 575)
        Me.Controls.Add(Me.txtConsulta)
        Me.Controls.Add(Me.grdConsultaRapida)
        Me.Controls.Add(Me.btnCerrar)
        Me.Controls.Add(Me.lblEncabezadoForma)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "cnfFrmBase"
        Me.Text = "cnfFrmBase"
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents lblEncabezadoForma As Infragistics.Win.Misc.UltraLabel
    Public WithEvents btnCerrar As System.Windows.Forms.Button
    Friend WithEvents toolTipBase As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Public WithEvents grdConsultaRapida As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Public WithEvents txtConsulta As C1.Win.C1Input.C1TextBox

End Class
