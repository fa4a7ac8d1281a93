<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class catFrmABCdeProveedoresBonificacionesBuscar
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(catFrmABCdeProveedoresBonificacionesBuscar))
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Fecha Final", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Fecha Inicial", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo3 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Seleccionar Todos", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo4 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Deseleccionar Todos", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo5 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Aceptar", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo6 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Buscar", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Me.pnlListadoBonificaciones = New System.Windows.Forms.Panel
        Me.lblSelSubTotal = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.dtpFechaFin = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.dtpFechaIni = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.grdDetalleBonificaciones = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.grdListadoBonificaciones = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.btnSelecTodos = New System.Windows.Forms.Button
        Me.btnSelecNinguno = New System.Windows.Forms.Button
        Me.btnAceptar = New System.Windows.Forms.Button
        Me.btnBuscar = New System.Windows.Forms.Button
        Me.ttmProveedoresBuscar = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlListadoBonificaciones.SuspendLayout()
        CType(Me.grdDetalleBonificaciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdListadoBonificaciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblEncabezadoForma
        '
        Me.lblEncabezadoForma.Text = "cnfFrmBase"
        '
        'btnCerrar
        '
        Me.btnCerrar.Location = New System.Drawing.Point(633, 0)
        '
        'pnlListadoBonificaciones
        '
        Me.pnlListadoBonificaciones.Controls.Add(Me.lblSelSubTotal)
        Me.pnlListadoBonificaciones.Controls.Add(Me.Label3)
        Me.pnlListadoBonificaciones.Controls.Add(Me.dtpFechaFin)
        Me.pnlListadoBonificaciones.Controls.Add(Me.Label2)
        Me.pnlListadoBonificaciones.Controls.Add(Me.dtpFechaIni)
        Me.pnlListadoBonificaciones.Controls.Add(Me.Label1)
        Me.pnlListadoBonificaciones.Controls.Add(Me.grdDetalleBonificaciones)
        Me.pnlListadoBonificaciones.Controls.Add(Me.grdListadoBonificaciones)
        Me.pnlListadoBonificaciones.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlListadoBonificaciones.Location = New System.Drawing.Point(0, 34)
        Me.pnlListadoBonificaciones.Name = "pnlListadoBonificaciones"
        Me.pnlListadoBonificaciones.Size = New System.Drawing.Size(870, 450)
        Me.pnlListadoBonificaciones.TabIndex = 151
        '
        'lblSelSubTotal
        '
        Me.lblSelSubTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblSelSubTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSelSubTotal.Location = New System.Drawing.Point(728, 14)
        Me.lblSelSubTotal.Name = "lblSelSubTotal"
        Me.lblSelSubTotal.Size = New System.Drawing.Size(139, 22)
        Me.lblSelSubTotal.TabIndex = 172
        Me.lblSelSubTotal.Text = "0.00"
        Me.lblSelSubTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(675, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 17)
        Me.Label3.TabIndex = 170
        Me.Label3.Text = "Importe"
        '
        'dtpFechaFin
        '
        Me.dtpFechaFin.CustomFormat = "dd/MMM/yyyy"
        Me.dtpFechaFin.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaFin.Location = New System.Drawing.Point(363, 14)
        Me.dtpFechaFin.Name = "dtpFechaFin"
        Me.dtpFechaFin.Size = New System.Drawing.Size(115, 25)
        Me.dtpFechaFin.TabIndex = 169
        UltraToolTipInfo1.ToolTipText = "Fecha Final"
        Me.ttmProveedoresBuscar.SetUltraToolTip(Me.dtpFechaFin, UltraToolTipInfo1)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(284, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 17)
        Me.Label2.TabIndex = 168
        Me.Label2.Text = "Fecha Final"
        '
        'dtpFechaIni
        '
        Me.dtpFechaIni.CustomFormat = "dd/MMM/yyyy"
        Me.dtpFechaIni.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFechaIni.Location = New System.Drawing.Point(99, 14)
        Me.dtpFechaIni.Name = "dtpFechaIni"
        Me.dtpFechaIni.Size = New System.Drawing.Size(115, 25)
        Me.dtpFechaIni.TabIndex = 167
        UltraToolTipInfo2.ToolTipText = "Fecha Inicial"
        Me.ttmProveedoresBuscar.SetUltraToolTip(Me.dtpFechaIni, UltraToolTipInfo2)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 17)
        Me.Label1.TabIndex = 166
        Me.Label1.Text = "Fecha Inicial"
        '
        'grdDetalleBonificaciones
        '
        Me.grdDetalleBonificaciones.AllowAddNew = True
        Me.grdDetalleBonificaciones.AllowColMove = False
        Me.grdDetalleBonificaciones.AllowColSelect = False
        Me.grdDetalleBonificaciones.AllowDelete = True
        Me.grdDetalleBonificaciones.AllowFilter = False
        Me.grdDetalleBonificaciones.AllowRowSelect = False
        Me.grdDetalleBonificaciones.AllowSort = False
        Me.grdDetalleBonificaciones.AlternatingRows = True
        Me.grdDetalleBonificaciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdDetalleBonificaciones.CaptionHeight = 22
        Me.grdDetalleBonificaciones.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdDetalleBonificaciones.EmptyRows = True
        Me.grdDetalleBonificaciones.ExtendRightColumn = True
        Me.grdDetalleBonificaciones.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdDetalleBonificaciones.Images.Add(CType(resources.GetObject("grdDetalleBonificaciones.Images"), System.Drawing.Image))
        Me.grdDetalleBonificaciones.Images.Add(CType(resources.GetObject("grdDetalleBonificaciones.Images1"), System.Drawing.Image))
        Me.grdDetalleBonificaciones.Images.Add(CType(resources.GetObject("grdDetalleBonificaciones.Images2"), System.Drawing.Image))
        Me.grdDetalleBonificaciones.Images.Add(CType(resources.GetObject("grdDetalleBonificaciones.Images3"), System.Drawing.Image))
        Me.grdDetalleBonificaciones.Images.Add(CType(resources.GetObject("grdDetalleBonificaciones.Images4"), System.Drawing.Image))
        Me.grdDetalleBonificaciones.Images.Add(CType(resources.GetObject("grdDetalleBonificaciones.Images5"), System.Drawing.Image))
        Me.grdDetalleBonificaciones.Images.Add(CType(resources.GetObject("grdDetalleBonificaciones.Images6"), System.Drawing.Image))
        Me.grdDetalleBonificaciones.LinesPerRow = 2
        Me.grdDetalleBonificaciones.Location = New System.Drawing.Point(14, 315)
        Me.grdDetalleBonificaciones.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdDetalleBonificaciones.Name = "grdDetalleBonificaciones"
        Me.grdDetalleBonificaciones.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdDetalleBonificaciones.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdDetalleBonificaciones.PreviewInfo.ZoomFactor = 75
        Me.grdDetalleBonificaciones.PrintInfo.PageSettings = CType(resources.GetObject("grdDetalleBonificaciones.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdDetalleBonificaciones.RecordSelectors = False
        Me.grdDetalleBonificaciones.RecordSelectorWidth = 17
        Me.grdDetalleBonificaciones.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdDetalleBonificaciones.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdDetalleBonificaciones.RowHeight = 24
        Me.grdDetalleBonificaciones.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdDetalleBonificaciones.Size = New System.Drawing.Size(853, 124)
        Me.grdDetalleBonificaciones.TabIndex = 159
        Me.grdDetalleBonificaciones.Text = "C1TrueDBGrid1"
        Me.grdDetalleBonificaciones.PropBag = resources.GetString("grdDetalleBonificaciones.PropBag")
        '
        'grdListadoBonificaciones
        '
        Me.grdListadoBonificaciones.AllowColMove = False
        Me.grdListadoBonificaciones.AllowColSelect = False
        Me.grdListadoBonificaciones.AllowDelete = True
        Me.grdListadoBonificaciones.AllowFilter = False
        Me.grdListadoBonificaciones.AllowRowSelect = False
        Me.grdListadoBonificaciones.AllowSort = False
        Me.grdListadoBonificaciones.AlternatingRows = True
        Me.grdListadoBonificaciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdListadoBonificaciones.CaptionHeight = 22
        Me.grdListadoBonificaciones.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdListadoBonificaciones.EmptyRows = True
        Me.grdListadoBonificaciones.ExtendRightColumn = True
        Me.grdListadoBonificaciones.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdListadoBonificaciones.Images.Add(CType(resources.GetObject("grdListadoBonificaciones.Images"), System.Drawing.Image))
        Me.grdListadoBonificaciones.Images.Add(CType(resources.GetObject("grdListadoBonificaciones.Images1"), System.Drawing.Image))
        Me.grdListadoBonificaciones.Images.Add(CType(resources.GetObject("grdListadoBonificaciones.Images2"), System.Drawing.Image))
        Me.grdListadoBonificaciones.Images.Add(CType(resources.GetObject("grdListadoBonificaciones.Images3"), System.Drawing.Image))
        Me.grdListadoBonificaciones.Images.Add(CType(resources.GetObject("grdListadoBonificaciones.Images4"), System.Drawing.Image))
        Me.grdListadoBonificaciones.Images.Add(CType(resources.GetObject("grdListadoBonificaciones.Images5"), System.Drawing.Image))
        Me.grdListadoBonificaciones.Images.Add(CType(resources.GetObject("grdListadoBonificaciones.Images6"), System.Drawing.Image))
        Me.grdListadoBonificaciones.LinesPerRow = 2
        Me.grdListadoBonificaciones.Location = New System.Drawing.Point(14, 45)
        Me.grdListadoBonificaciones.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdListadoBonificaciones.Name = "grdListadoBonificaciones"
        Me.grdListadoBonificaciones.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdListadoBonificaciones.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdListadoBonificaciones.PreviewInfo.ZoomFactor = 75
        Me.grdListadoBonificaciones.PrintInfo.PageSettings = CType(resources.GetObject("grdListadoBonificaciones.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdListadoBonificaciones.RecordSelectors = False
        Me.grdListadoBonificaciones.RecordSelectorWidth = 17
        Me.grdListadoBonificaciones.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdListadoBonificaciones.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdListadoBonificaciones.RowHeight = 24
        Me.grdListadoBonificaciones.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdListadoBonificaciones.Size = New System.Drawing.Size(853, 268)
        Me.grdListadoBonificaciones.TabAction = C1.Win.C1TrueDBGrid.TabActionEnum.GridNavigation
        Me.grdListadoBonificaciones.TabIndex = 158
        Me.grdListadoBonificaciones.Text = "C1TrueDBGrid1"
        Me.grdListadoBonificaciones.PropBag = resources.GetString("grdListadoBonificaciones.PropBag")
        '
        'btnSelecTodos
        '
        Me.btnSelecTodos.BackColor = System.Drawing.Color.White
        Me.btnSelecTodos.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnSelecTodos.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnSelecTodos.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnSelecTodos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelecTodos.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelecTodos.Image = My.Resources.Resources.list_cheked_all
        Me.btnSelecTodos.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSelecTodos.Location = New System.Drawing.Point(686, 503)
        Me.btnSelecTodos.Name = "btnSelecTodos"
        Me.btnSelecTodos.Size = New System.Drawing.Size(60, 60)
        Me.btnSelecTodos.TabIndex = 190
        Me.btnSelecTodos.Text = "F5"
        Me.btnSelecTodos.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo3.ToolTipText = "Seleccionar Todos"
        Me.ttmProveedoresBuscar.SetUltraToolTip(Me.btnSelecTodos, UltraToolTipInfo3)
        Me.btnSelecTodos.UseVisualStyleBackColor = False
        '
        'btnSelecNinguno
        '
        Me.btnSelecNinguno.BackColor = System.Drawing.Color.White
        Me.btnSelecNinguno.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnSelecNinguno.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnSelecNinguno.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnSelecNinguno.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelecNinguno.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelecNinguno.Image = My.Resources.Resources.to_do_list
        Me.btnSelecNinguno.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSelecNinguno.Location = New System.Drawing.Point(747, 503)
        Me.btnSelecNinguno.Name = "btnSelecNinguno"
        Me.btnSelecNinguno.Size = New System.Drawing.Size(60, 60)
        Me.btnSelecNinguno.TabIndex = 189
        Me.btnSelecNinguno.Text = "F6"
        Me.btnSelecNinguno.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo4.ToolTipText = "Deseleccionar Todos"
        Me.ttmProveedoresBuscar.SetUltraToolTip(Me.btnSelecNinguno, UltraToolTipInfo4)
        Me.btnSelecNinguno.UseVisualStyleBackColor = False
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnAceptar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnAceptar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnAceptar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAceptar.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.Image = My.Resources.Resources.notebook_accept
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAceptar.Location = New System.Drawing.Point(808, 503)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(60, 60)
        Me.btnAceptar.TabIndex = 188
        Me.btnAceptar.Text = "F12"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo5.ToolTipText = "Aceptar"
        Me.ttmProveedoresBuscar.SetUltraToolTip(Me.btnAceptar, UltraToolTipInfo5)
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'btnBuscar
        '
        Me.btnBuscar.BackColor = System.Drawing.Color.White
        Me.btnBuscar.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnBuscar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnBuscar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnBuscar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBuscar.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscar.Image = My.Resources.Resources.lupa
        Me.btnBuscar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnBuscar.Location = New System.Drawing.Point(625, 503)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(60, 60)
        Me.btnBuscar.TabIndex = 187
        Me.btnBuscar.Text = "F3"
        Me.btnBuscar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo6.ToolTipText = "Buscar"
        Me.ttmProveedoresBuscar.SetUltraToolTip(Me.btnBuscar, UltraToolTipInfo6)
        Me.btnBuscar.UseVisualStyleBackColor = False
        '
        'ttmProveedoresBuscar
        '
        Me.ttmProveedoresBuscar.ContainingControl = Me
        '
        'catFrmABCdeProveedoresBonificacionesBuscar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.CerrarPantallaEsc = False
        Me.ClientSize = New System.Drawing.Size(880, 575)
        Me.Controls.Add(Me.btnSelecTodos)
        Me.Controls.Add(Me.btnSelecNinguno)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnBuscar)
        Me.Controls.Add(Me.pnlListadoBonificaciones)
        Me.Name = "catFrmABCdeProveedoresBonificacionesBuscar"
        Me.Text = "Bonificaciones / Devoluciones - Listado"
        Me.Controls.SetChildIndex(Me.lblEncabezadoForma, 0)
        Me.Controls.SetChildIndex(Me.txtConsulta, 0)
        Me.Controls.SetChildIndex(Me.btnCerrar, 0)
        Me.Controls.SetChildIndex(Me.grdConsultaRapida, 0)
        Me.Controls.SetChildIndex(Me.pnlListadoBonificaciones, 0)
        Me.Controls.SetChildIndex(Me.btnBuscar, 0)
        Me.Controls.SetChildIndex(Me.btnAceptar, 0)
        Me.Controls.SetChildIndex(Me.btnSelecNinguno, 0)
        Me.Controls.SetChildIndex(Me.btnSelecTodos, 0)
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlListadoBonificaciones.ResumeLayout(False)
        Me.pnlListadoBonificaciones.PerformLayout()
        CType(Me.grdDetalleBonificaciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdListadoBonificaciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlListadoBonificaciones As System.Windows.Forms.Panel
    Friend WithEvents lblSelSubTotal As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtpFechaFin As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpFechaIni As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents grdDetalleBonificaciones As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents grdListadoBonificaciones As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents btnSelecTodos As System.Windows.Forms.Button
    Friend WithEvents btnSelecNinguno As System.Windows.Forms.Button
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnBuscar As System.Windows.Forms.Button
    Friend WithEvents ttmProveedoresBuscar As Infragistics.Win.UltraWinToolTip.UltraToolTipManager

End Class
