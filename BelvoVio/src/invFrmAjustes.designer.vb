<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class invFrmAjustes
    Inherits BelvoVio.cnfFrmBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(invFrmAjustes))
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo7 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Nuevo", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo9 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Ajustar Inventario", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo6 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Suprimir producto", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo5 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Capturar Cantidad de Productos", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo4 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Entrada de Inventario", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo3 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Salida de Inventario", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.txtObservaciones = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnNuevo = New System.Windows.Forms.Button()
        Me.btnGuardar = New System.Windows.Forms.Button()
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.btnSupr = New System.Windows.Forms.Button()
        Me.btnCantidad = New System.Windows.Forms.Button()
        Me.rbEntrada = New Janus.Windows.EditControls.UIRadioButton()
        Me.rbSalida = New Janus.Windows.EditControls.UIRadioButton()
        Me.lblTotalPiezas = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.grdDetalleProductos = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.InventariosDS = New ModuloInventarios.InventariosDS()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtObservaciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdDetalleProductos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InventariosDS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblEncabezadoForma
        '
        Me.lblEncabezadoForma.Text = "cnfFrmBase"
        '
        'btnCerrar
        '
        Me.btnCerrar.Location = New System.Drawing.Point(842, 0)
        Me.btnCerrar.TabIndex = 10
        '
        'txtConsulta
        '
        Me.txtConsulta.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConsulta.Location = New System.Drawing.Point(15, 423)
        Me.txtConsulta.Size = New System.Drawing.Size(853, 25)
        Me.txtConsulta.TabIndex = 1
        Me.txtConsulta.Visible = True
        '
        'txtObservaciones
        '
        Appearance7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance7.TextHAlignAsString = "Left"
        Appearance7.TextVAlignAsString = "Middle"
        Me.txtObservaciones.Appearance = Appearance7
        Me.txtObservaciones.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservaciones.Location = New System.Drawing.Point(112, 455)
        Me.txtObservaciones.Name = "txtObservaciones"
        Me.txtObservaciones.Size = New System.Drawing.Size(756, 26)
        Me.txtObservaciones.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 459)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 17)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Observaciones"
        '
        'btnNuevo
        '
        Me.btnNuevo.BackColor = System.Drawing.Color.White
        Me.btnNuevo.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnNuevo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnNuevo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnNuevo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNuevo.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNuevo.Image = My.Resources.Resources.blankpage1
        Me.btnNuevo.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnNuevo.Location = New System.Drawing.Point(747, 513)
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(60, 60)
        Me.btnNuevo.TabIndex = 8
        Me.btnNuevo.Text = "F2"
        Me.btnNuevo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo7.ToolTipText = "Nuevo"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnNuevo, UltraToolTipInfo7)
        Me.btnNuevo.UseVisualStyleBackColor = False
        '
        'btnGuardar
        '
        Me.btnGuardar.BackColor = System.Drawing.Color.White
        Me.btnGuardar.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnGuardar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnGuardar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnGuardar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGuardar.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGuardar.Image = My.Resources.Resources.Transfer_Document
        Me.btnGuardar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnGuardar.Location = New System.Drawing.Point(808, 513)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(60, 60)
        Me.btnGuardar.TabIndex = 9
        Me.btnGuardar.Text = "F12"
        Me.btnGuardar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo9.ToolTipText = "Ajustar Inventario"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnGuardar, UltraToolTipInfo9)
        Me.btnGuardar.UseVisualStyleBackColor = False
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        '
        'btnSupr
        '
        Me.btnSupr.BackColor = System.Drawing.Color.White
        Me.btnSupr.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnSupr.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnSupr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnSupr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSupr.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSupr.Image = My.Resources.Resources.editdelete
        Me.btnSupr.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSupr.Location = New System.Drawing.Point(625, 513)
        Me.btnSupr.Name = "btnSupr"
        Me.btnSupr.Size = New System.Drawing.Size(60, 60)
        Me.btnSupr.TabIndex = 6
        Me.btnSupr.Text = "Supr"
        Me.btnSupr.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo6.ToolTipText = "Suprimir producto"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnSupr, UltraToolTipInfo6)
        Me.btnSupr.UseVisualStyleBackColor = False
        '
        'btnCantidad
        '
        Me.btnCantidad.BackColor = System.Drawing.Color.White
        Me.btnCantidad.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnCantidad.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnCantidad.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnCantidad.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCantidad.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCantidad.Image = My.Resources.Resources.asterisco
        Me.btnCantidad.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCantidad.Location = New System.Drawing.Point(686, 513)
        Me.btnCantidad.Name = "btnCantidad"
        Me.btnCantidad.Size = New System.Drawing.Size(60, 60)
        Me.btnCantidad.TabIndex = 7
        Me.btnCantidad.Text = "F4"
        Me.btnCantidad.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        UltraToolTipInfo5.ToolTipText = "Capturar Cantidad de Productos"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnCantidad, UltraToolTipInfo5)
        Me.btnCantidad.UseVisualStyleBackColor = False
        '
        'rbEntrada
        '
        Me.rbEntrada.AutoSize = True
        Me.rbEntrada.Location = New System.Drawing.Point(82, 46)
        Me.rbEntrada.Name = "rbEntrada"
        Me.rbEntrada.Size = New System.Drawing.Size(66, 19)
        Me.rbEntrada.TabIndex = 2
        Me.rbEntrada.Text = "Entrada"
        UltraToolTipInfo4.ToolTipText = "Entrada de Inventario"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.rbEntrada, UltraToolTipInfo4)
        '
        'rbSalida
        '
        Me.rbSalida.AutoSize = True
        Me.rbSalida.Location = New System.Drawing.Point(391, 46)
        Me.rbSalida.Name = "rbSalida"
        Me.rbSalida.Size = New System.Drawing.Size(57, 19)
        Me.rbSalida.TabIndex = 3
        Me.rbSalida.Text = "Salida"
        UltraToolTipInfo3.ToolTipText = "Salida de Inventario"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.rbSalida, UltraToolTipInfo3)
        '
        'lblTotalPiezas
        '
        Appearance51.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(254, Byte), Integer))
        Appearance51.TextHAlignAsString = "Right"
        Appearance51.TextVAlignAsString = "Middle"
        Me.lblTotalPiezas.Appearance = Appearance51
        Me.lblTotalPiezas.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.lblTotalPiezas.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalPiezas.Location = New System.Drawing.Point(112, 513)
        Me.lblTotalPiezas.Name = "lblTotalPiezas"
        Me.lblTotalPiezas.Size = New System.Drawing.Size(111, 24)
        Me.lblTotalPiezas.TabIndex = 5
        Me.lblTotalPiezas.Text = "2"
        '
        'UltraLabel1
        '
        Appearance52.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance52
        Me.UltraLabel1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(16, 513)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(90, 23)
        Me.UltraLabel1.TabIndex = 4
        Me.UltraLabel1.Text = "Total Piezas"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkRed
        Me.Label3.Location = New System.Drawing.Point(644, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(224, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "< F5 > Para cambiar el tipo de movimiento"
        '
        'grdDetalleProductos
        '
        Me.grdDetalleProductos.AllowColMove = False
        Me.grdDetalleProductos.AllowColSelect = False
        Me.grdDetalleProductos.AllowDelete = True
        Me.grdDetalleProductos.AllowFilter = False
        Me.grdDetalleProductos.AllowRowSelect = False
        Me.grdDetalleProductos.AllowSort = False
        Me.grdDetalleProductos.AlternatingRows = True
        Me.grdDetalleProductos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdDetalleProductos.CaptionHeight = 22
        Me.grdDetalleProductos.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdDetalleProductos.DataMember = "productosAjusteDT"
        Me.grdDetalleProductos.DataSource = Me.InventariosDS
        Me.grdDetalleProductos.EmptyRows = True
        Me.grdDetalleProductos.ExtendRightColumn = True
        Me.grdDetalleProductos.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdDetalleProductos.Images.Add(CType(resources.GetObject("grdDetalleProductos.Images"), System.Drawing.Image))
        Me.grdDetalleProductos.Images.Add(CType(resources.GetObject("grdDetalleProductos.Images1"), System.Drawing.Image))
        Me.grdDetalleProductos.Images.Add(CType(resources.GetObject("grdDetalleProductos.Images2"), System.Drawing.Image))
        Me.grdDetalleProductos.Images.Add(CType(resources.GetObject("grdDetalleProductos.Images3"), System.Drawing.Image))
        Me.grdDetalleProductos.Images.Add(CType(resources.GetObject("grdDetalleProductos.Images4"), System.Drawing.Image))
        Me.grdDetalleProductos.Images.Add(CType(resources.GetObject("grdDetalleProductos.Images5"), System.Drawing.Image))
        Me.grdDetalleProductos.Images.Add(CType(resources.GetObject("grdDetalleProductos.Images6"), System.Drawing.Image))
        Me.grdDetalleProductos.LinesPerRow = 2
        Me.grdDetalleProductos.Location = New System.Drawing.Point(15, 80)
        Me.grdDetalleProductos.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdDetalleProductos.Name = "grdDetalleProductos"
        Me.grdDetalleProductos.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdDetalleProductos.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdDetalleProductos.PreviewInfo.ZoomFactor = 75.0R
        Me.grdDetalleProductos.PrintInfo.PageSettings = CType(resources.GetObject("grdDetalleProductos.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdDetalleProductos.RecordSelectors = False
        Me.grdDetalleProductos.RecordSelectorWidth = 17
        Me.grdDetalleProductos.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdDetalleProductos.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdDetalleProductos.RowHeight = 24
        Me.grdDetalleProductos.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdDetalleProductos.Size = New System.Drawing.Size(853, 342)
        Me.grdDetalleProductos.TabIndex = 15
        Me.grdDetalleProductos.Text = "C1TrueDBGrid1"
        Me.grdDetalleProductos.PropBag = resources.GetString("grdDetalleProductos.PropBag")
        '
        'InventariosDS
        '
        Me.InventariosDS.DataSetName = "InventariosDS"
        Me.InventariosDS.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkRed
        Me.Label2.Location = New System.Drawing.Point(109, 484)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(373, 13)
        Me.Label2.TabIndex = 122
        Me.Label2.Text = "Estas observaciones aparecerán en el reporte de movimientos ""Ajustes""."
        '
        'invFrmAjustes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.CerrarPantallaEsc = False
        Me.ClientSize = New System.Drawing.Size(880, 575)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.rbSalida)
        Me.Controls.Add(Me.rbEntrada)
        Me.Controls.Add(Me.grdDetalleProductos)
        Me.Controls.Add(Me.btnSupr)
        Me.Controls.Add(Me.btnCantidad)
        Me.Controls.Add(Me.lblTotalPiezas)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.btnNuevo)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.txtObservaciones)
        Me.Controls.Add(Me.Label1)
        Me.Name = "invFrmAjustes"
        Me.Text = "Ajustes de Inventario"
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.txtObservaciones, 0)
        Me.Controls.SetChildIndex(Me.btnGuardar, 0)
        Me.Controls.SetChildIndex(Me.btnNuevo, 0)
        Me.Controls.SetChildIndex(Me.UltraLabel1, 0)
        Me.Controls.SetChildIndex(Me.lblTotalPiezas, 0)
        Me.Controls.SetChildIndex(Me.btnCantidad, 0)
        Me.Controls.SetChildIndex(Me.btnSupr, 0)
        Me.Controls.SetChildIndex(Me.grdDetalleProductos, 0)
        Me.Controls.SetChildIndex(Me.rbEntrada, 0)
        Me.Controls.SetChildIndex(Me.rbSalida, 0)
        Me.Controls.SetChildIndex(Me.txtConsulta, 0)
        Me.Controls.SetChildIndex(Me.lblEncabezadoForma, 0)
        Me.Controls.SetChildIndex(Me.btnCerrar, 0)
        Me.Controls.SetChildIndex(Me.grdConsultaRapida, 0)
        Me.Controls.SetChildIndex(Me.Label3, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtObservaciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdDetalleProductos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InventariosDS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtObservaciones As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnNuevo As System.Windows.Forms.Button
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents btnGuardar As System.Windows.Forms.Button
    Friend WithEvents lblTotalPiezas As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnSupr As System.Windows.Forms.Button
    Friend WithEvents btnCantidad As System.Windows.Forms.Button
    Friend WithEvents grdDetalleProductos As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents rbSalida As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents rbEntrada As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents InventariosDS As ModuloInventarios.InventariosDS
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
