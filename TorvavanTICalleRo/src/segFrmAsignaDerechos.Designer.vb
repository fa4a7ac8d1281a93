<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class segFrmAsignaDerechos
    Inherits Torvavan.TI.CalleRo.segFrmBase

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(segFrmAsignaDerechos))
        Me.txtNombUsuario = New C1.Win.C1Input.C1TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtLogIn = New C1.Win.C1Input.C1TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.picDenegar = New System.Windows.Forms.PictureBox()
        Me.picPermitir = New System.Windows.Forms.PictureBox()
        Me.picIndeterminado = New System.Windows.Forms.PictureBox()
        Me.cboAplicacion = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.grdCampos = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.dsDerechos = New Torvavan.TI.CalleRo.UsuarioRolDS()
        Me.grdOperaciociones = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.grdFunciones = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.grdModulos = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.txtIDUsuario = New C1.Win.C1Input.C1TextBox()
        Me.picDenegarFuncion = New System.Windows.Forms.PictureBox()
        Me.picIndeterminadoFuncion = New System.Windows.Forms.PictureBox()
        Me.picPermitirFuncion = New System.Windows.Forms.PictureBox()
        CType(Me.picBaseLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBaseBarra, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBaseGeneral.SuspendLayout()
        CType(Me.txtNombUsuario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLogIn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.picDenegar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPermitir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picIndeterminado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdCampos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsDerechos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdOperaciociones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdFunciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdModulos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIDUsuario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDenegarFuncion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picIndeterminadoFuncion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPermitirFuncion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picBaseBarra
        '
        Me.picBaseBarra.Size = New System.Drawing.Size(479, 42)
        '
        'grpBaseGeneral
        '
        Me.grpBaseGeneral.Controls.Add(Me.txtIDUsuario)
        Me.grpBaseGeneral.Controls.Add(Me.GroupBox1)
        Me.grpBaseGeneral.Controls.Add(Me.txtNombUsuario)
        Me.grpBaseGeneral.Controls.Add(Me.Label3)
        Me.grpBaseGeneral.Controls.Add(Me.Label1)
        Me.grpBaseGeneral.Controls.Add(Me.txtLogIn)
        Me.grpBaseGeneral.Controls.Add(Me.Label2)
        Me.grpBaseGeneral.Size = New System.Drawing.Size(464, 436)
        '
        'txtNombUsuario
        '
        Me.txtNombUsuario.Location = New System.Drawing.Point(68, 71)
        Me.txtNombUsuario.Name = "txtNombUsuario"
        Me.txtNombUsuario.ReadOnly = True
        Me.txtNombUsuario.Size = New System.Drawing.Size(389, 20)
        Me.txtNombUsuario.TabIndex = 5
        Me.txtNombUsuario.Tag = Nothing
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Nombre:"
        '
        'txtLogIn
        '
        Me.txtLogIn.Location = New System.Drawing.Point(68, 45)
        Me.txtLogIn.Name = "txtLogIn"
        Me.txtLogIn.ReadOnly = True
        Me.txtLogIn.Size = New System.Drawing.Size(161, 20)
        Me.txtLogIn.TabIndex = 3
        Me.txtLogIn.Tag = Nothing
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "LogIn:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Código:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.picPermitirFuncion)
        Me.GroupBox1.Controls.Add(Me.picIndeterminadoFuncion)
        Me.GroupBox1.Controls.Add(Me.picDenegarFuncion)
        Me.GroupBox1.Controls.Add(Me.picDenegar)
        Me.GroupBox1.Controls.Add(Me.picPermitir)
        Me.GroupBox1.Controls.Add(Me.picIndeterminado)
        Me.GroupBox1.Controls.Add(Me.cboAplicacion)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.grdCampos)
        Me.GroupBox1.Controls.Add(Me.grdOperaciociones)
        Me.GroupBox1.Controls.Add(Me.grdFunciones)
        Me.GroupBox1.Controls.Add(Me.grdModulos)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 97)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(451, 335)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        '
        'picDenegar
        '
        Me.picDenegar.Image = My.Resources.Resources.Denegar
        Me.picDenegar.Location = New System.Drawing.Point(47, 191)
        Me.picDenegar.Name = "picDenegar"
        Me.picDenegar.Size = New System.Drawing.Size(15, 15)
        Me.picDenegar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picDenegar.TabIndex = 8
        Me.picDenegar.TabStop = False
        Me.picDenegar.Visible = False
        '
        'picPermitir
        '
        Me.picPermitir.Image = My.Resources.Resources.Permitir
        Me.picPermitir.Location = New System.Drawing.Point(47, 191)
        Me.picPermitir.Name = "picPermitir"
        Me.picPermitir.Size = New System.Drawing.Size(15, 15)
        Me.picPermitir.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picPermitir.TabIndex = 7
        Me.picPermitir.TabStop = False
        Me.picPermitir.Visible = False
        '
        'picIndeterminado
        '
        Me.picIndeterminado.Image = My.Resources.Resources.Indeterminado
        Me.picIndeterminado.Location = New System.Drawing.Point(47, 191)
        Me.picIndeterminado.Name = "picIndeterminado"
        Me.picIndeterminado.Size = New System.Drawing.Size(15, 15)
        Me.picIndeterminado.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picIndeterminado.TabIndex = 6
        Me.picIndeterminado.TabStop = False
        Me.picIndeterminado.Visible = False
        '
        'cboAplicacion
        '
        Me.cboAplicacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAplicacion.FormattingEnabled = True
        Me.cboAplicacion.Location = New System.Drawing.Point(72, 20)
        Me.cboAplicacion.Name = "cboAplicacion"
        Me.cboAplicacion.Size = New System.Drawing.Size(248, 21)
        Me.cboAplicacion.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Aplicación:"
        '
        'grdCampos
        '
        Me.grdCampos.AllowColMove = False
        Me.grdCampos.AllowColSelect = False
        Me.grdCampos.AllowRowSelect = False
        Me.grdCampos.AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.None
        Me.grdCampos.AllowSort = False
        Me.grdCampos.CaptionHeight = 17
        Me.grdCampos.DataMember = "Modulos.FK_Modulos_Funciones.FK_Funciones_Operaciones.FK_Operaciones_OperacionesC" &
    "ampos"
        Me.grdCampos.DataSource = Me.dsDerechos
        Me.grdCampos.EmptyRows = True
        Me.grdCampos.ExtendRightColumn = True
        Me.grdCampos.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdCampos.Images.Add(CType(resources.GetObject("grdCampos.Images"), System.Drawing.Image))
        Me.grdCampos.Images.Add(CType(resources.GetObject("grdCampos.Images1"), System.Drawing.Image))
        Me.grdCampos.Images.Add(CType(resources.GetObject("grdCampos.Images2"), System.Drawing.Image))
        Me.grdCampos.Images.Add(CType(resources.GetObject("grdCampos.Images3"), System.Drawing.Image))
        Me.grdCampos.Location = New System.Drawing.Point(92, 219)
        Me.grdCampos.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdCampos.Name = "grdCampos"
        Me.grdCampos.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdCampos.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdCampos.PreviewInfo.ZoomFactor = 75.0R
        Me.grdCampos.PrintInfo.PageSettings = CType(resources.GetObject("grdCampos.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdCampos.RecordSelectorWidth = 17
        Me.grdCampos.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdCampos.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.Single
        Me.grdCampos.RowHeight = 15
        Me.grdCampos.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdCampos.Size = New System.Drawing.Size(336, 85)
        Me.grdCampos.TabIndex = 5
        Me.grdCampos.TabStop = False
        Me.grdCampos.Text = "C1TrueDBGrid1"
        Me.grdCampos.PropBag = resources.GetString("grdCampos.PropBag")
        '
        'dsDerechos
        '
        Me.dsDerechos.DataSetName = "UsuarioRolDS"
        Me.dsDerechos.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'grdOperaciociones
        '
        Me.grdOperaciociones.AllowColMove = False
        Me.grdOperaciociones.AllowColSelect = False
        Me.grdOperaciociones.AllowRowSelect = False
        Me.grdOperaciociones.AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.None
        Me.grdOperaciociones.AllowSort = False
        Me.grdOperaciociones.CaptionHeight = 17
        Me.grdOperaciociones.ChildGrid = Me.grdCampos
        Me.grdOperaciociones.DataMember = "Modulos.FK_Modulos_Funciones.FK_Funciones_Operaciones"
        Me.grdOperaciociones.DataSource = Me.dsDerechos
        Me.grdOperaciociones.EmptyRows = True
        Me.grdOperaciociones.ExtendRightColumn = True
        Me.grdOperaciociones.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdOperaciociones.Images.Add(CType(resources.GetObject("grdOperaciociones.Images"), System.Drawing.Image))
        Me.grdOperaciociones.Images.Add(CType(resources.GetObject("grdOperaciociones.Images1"), System.Drawing.Image))
        Me.grdOperaciociones.Images.Add(CType(resources.GetObject("grdOperaciociones.Images2"), System.Drawing.Image))
        Me.grdOperaciociones.Images.Add(CType(resources.GetObject("grdOperaciociones.Images3"), System.Drawing.Image))
        Me.grdOperaciociones.Location = New System.Drawing.Point(8, 188)
        Me.grdOperaciociones.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdOperaciociones.Name = "grdOperaciociones"
        Me.grdOperaciociones.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdOperaciociones.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdOperaciociones.PreviewInfo.ZoomFactor = 75.0R
        Me.grdOperaciociones.PrintInfo.PageSettings = CType(resources.GetObject("grdOperaciociones.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdOperaciociones.RecordSelectorWidth = 17
        Me.grdOperaciociones.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdOperaciociones.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.Single
        Me.grdOperaciociones.RowHeight = 15
        Me.grdOperaciociones.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdOperaciociones.Size = New System.Drawing.Size(436, 133)
        Me.grdOperaciociones.TabIndex = 4
        Me.grdOperaciociones.Text = "C1TrueDBGrid3"
        Me.grdOperaciociones.PropBag = resources.GetString("grdOperaciociones.PropBag")
        '
        'grdFunciones
        '
        Me.grdFunciones.AllowColMove = False
        Me.grdFunciones.AllowColSelect = False
        Me.grdFunciones.AllowRowSelect = False
        Me.grdFunciones.AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.None
        Me.grdFunciones.AllowSort = False
        Me.grdFunciones.CaptionHeight = 17
        Me.grdFunciones.DataMember = "Modulos.FK_Modulos_Funciones"
        Me.grdFunciones.DataSource = Me.dsDerechos
        Me.grdFunciones.EmptyRows = True
        Me.grdFunciones.ExtendRightColumn = True
        Me.grdFunciones.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdFunciones.Images.Add(CType(resources.GetObject("grdFunciones.Images"), System.Drawing.Image))
        Me.grdFunciones.Images.Add(CType(resources.GetObject("grdFunciones.Images1"), System.Drawing.Image))
        Me.grdFunciones.Images.Add(CType(resources.GetObject("grdFunciones.Images2"), System.Drawing.Image))
        Me.grdFunciones.Images.Add(CType(resources.GetObject("grdFunciones.Images3"), System.Drawing.Image))
        Me.grdFunciones.Images.Add(CType(resources.GetObject("grdFunciones.Images4"), System.Drawing.Image))
        Me.grdFunciones.Location = New System.Drawing.Point(192, 49)
        Me.grdFunciones.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdFunciones.Name = "grdFunciones"
        Me.grdFunciones.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdFunciones.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdFunciones.PreviewInfo.ZoomFactor = 75.0R
        Me.grdFunciones.PrintInfo.PageSettings = CType(resources.GetObject("grdFunciones.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdFunciones.RecordSelectorWidth = 17
        Me.grdFunciones.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdFunciones.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.Single
        Me.grdFunciones.RowHeight = 15
        Me.grdFunciones.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdFunciones.Size = New System.Drawing.Size(252, 133)
        Me.grdFunciones.TabIndex = 3
        Me.grdFunciones.Text = "C1TrueDBGrid2"
        Me.grdFunciones.PropBag = resources.GetString("grdFunciones.PropBag")
        '
        'grdModulos
        '
        Me.grdModulos.AllowColMove = False
        Me.grdModulos.AllowColSelect = False
        Me.grdModulos.AllowRowSelect = False
        Me.grdModulos.AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.None
        Me.grdModulos.AllowSort = False
        Me.grdModulos.CaptionHeight = 17
        Me.grdModulos.DataMember = "Modulos"
        Me.grdModulos.DataSource = Me.dsDerechos
        Me.grdModulos.EmptyRows = True
        Me.grdModulos.ExtendRightColumn = True
        Me.grdModulos.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdModulos.Images.Add(CType(resources.GetObject("grdModulos.Images"), System.Drawing.Image))
        Me.grdModulos.Location = New System.Drawing.Point(8, 49)
        Me.grdModulos.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdModulos.Name = "grdModulos"
        Me.grdModulos.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdModulos.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdModulos.PreviewInfo.ZoomFactor = 75.0R
        Me.grdModulos.PrintInfo.PageSettings = CType(resources.GetObject("grdModulos.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdModulos.RecordSelectorWidth = 17
        Me.grdModulos.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdModulos.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.Single
        Me.grdModulos.RowHeight = 15
        Me.grdModulos.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdModulos.Size = New System.Drawing.Size(178, 133)
        Me.grdModulos.TabIndex = 2
        Me.grdModulos.Text = "C1TrueDBGrid1"
        Me.grdModulos.PropBag = resources.GetString("grdModulos.PropBag")
        '
        'txtIDUsuario
        '
        Me.txtIDUsuario.EditMask = "99999"
        Me.txtIDUsuario.EmptyAsNull = True
        Me.txtIDUsuario.Location = New System.Drawing.Point(68, 19)
        Me.txtIDUsuario.MaskInfo.ShowLiterals = C1.Win.C1Input.ShowLiteralsEnum.Always
        Me.txtIDUsuario.Name = "txtIDUsuario"
        Me.txtIDUsuario.Size = New System.Drawing.Size(42, 20)
        Me.txtIDUsuario.TabIndex = 1
        Me.txtIDUsuario.Tag = Nothing
        '
        'picDenegarFuncion
        '
        Me.picDenegarFuncion.Image = My.Resources.Resources.Denegar
        Me.picDenegarFuncion.Location = New System.Drawing.Point(215, 52)
        Me.picDenegarFuncion.Name = "picDenegarFuncion"
        Me.picDenegarFuncion.Size = New System.Drawing.Size(15, 15)
        Me.picDenegarFuncion.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picDenegarFuncion.TabIndex = 9
        Me.picDenegarFuncion.TabStop = False
        Me.picDenegarFuncion.Visible = False
        '
        'picIndeterminadoFuncion
        '
        Me.picIndeterminadoFuncion.Image = My.Resources.Resources.Indeterminado
        Me.picIndeterminadoFuncion.Location = New System.Drawing.Point(215, 52)
        Me.picIndeterminadoFuncion.Name = "picIndeterminadoFuncion"
        Me.picIndeterminadoFuncion.Size = New System.Drawing.Size(15, 15)
        Me.picIndeterminadoFuncion.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picIndeterminadoFuncion.TabIndex = 10
        Me.picIndeterminadoFuncion.TabStop = False
        Me.picIndeterminadoFuncion.Visible = False
        '
        'picPermitirFuncion
        '
        Me.picPermitirFuncion.Image = My.Resources.Resources.Permitir
        Me.picPermitirFuncion.Location = New System.Drawing.Point(215, 52)
        Me.picPermitirFuncion.Name = "picPermitirFuncion"
        Me.picPermitirFuncion.Size = New System.Drawing.Size(15, 15)
        Me.picPermitirFuncion.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picPermitirFuncion.TabIndex = 11
        Me.picPermitirFuncion.TabStop = False
        Me.picPermitirFuncion.Visible = False
        '
        'segFrmAsignaDerechos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(473, 492)
        Me.Name = C_FormaAsignaDerechos
        Me.Text = C_FuncionAsignaDerechos
        CType(Me.picBaseLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBaseBarra, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBaseGeneral.ResumeLayout(False)
        Me.grpBaseGeneral.PerformLayout()
        CType(Me.txtNombUsuario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLogIn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.picDenegar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPermitir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picIndeterminado, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdCampos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsDerechos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdOperaciociones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFunciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdModulos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIDUsuario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDenegarFuncion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picIndeterminadoFuncion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPermitirFuncion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtNombUsuario As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtLogIn As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents grdOperaciociones As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents grdFunciones As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents grdModulos As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents dsDerechos As Torvavan.TI.CalleRo.UsuarioRolDS
    Friend WithEvents grdCampos As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents txtIDUsuario As C1.Win.C1Input.C1TextBox
    Friend WithEvents cboAplicacion As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents picIndeterminado As System.Windows.Forms.PictureBox
    Friend WithEvents picPermitir As System.Windows.Forms.PictureBox
    Friend WithEvents picDenegar As System.Windows.Forms.PictureBox
    Friend WithEvents picIndeterminadoFuncion As System.Windows.Forms.PictureBox
    Friend WithEvents picDenegarFuncion As System.Windows.Forms.PictureBox
    Friend WithEvents picPermitirFuncion As System.Windows.Forms.PictureBox
End Class
