<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class segFrmAsignaUsuarioRol
    Inherits Torvavan.TI.CalleRo.segFrmBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(segFrmAsignaUsuarioRol))
        Me.txtLogIn = New C1.Win.C1Input.C1TextBox
        Me.txtIDUsuario = New C1.Win.C1Input.C1TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtNombUsuario = New C1.Win.C1Input.C1TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.grdDetalle = New C1.Win.C1TrueDBGrid.C1TrueDBGrid
        Me.dsUsuarioRolDS = New Torvavan.TI.CalleRo.UsuarioRolDS
        CType(Me.picBaseLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBaseBarra, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBaseGeneral.SuspendLayout()
        CType(Me.txtLogIn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIDUsuario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombUsuario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdDetalle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsUsuarioRolDS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picBaseBarra
        '
        Me.picBaseBarra.Size = New System.Drawing.Size(481, 42)
        '
        'grpBaseGeneral
        '
        Me.grpBaseGeneral.Controls.Add(Me.grdDetalle)
        Me.grpBaseGeneral.Controls.Add(Me.txtNombUsuario)
        Me.grpBaseGeneral.Controls.Add(Me.Label3)
        Me.grpBaseGeneral.Controls.Add(Me.txtLogIn)
        Me.grpBaseGeneral.Controls.Add(Me.txtIDUsuario)
        Me.grpBaseGeneral.Controls.Add(Me.Label2)
        Me.grpBaseGeneral.Controls.Add(Me.Label1)
        Me.grpBaseGeneral.Size = New System.Drawing.Size(466, 305)
        '
        'txtLogIn
        '
        Me.txtLogIn.Location = New System.Drawing.Point(66, 45)
        Me.txtLogIn.Name = "txtLogIn"
        Me.txtLogIn.ReadOnly = True
        Me.txtLogIn.Size = New System.Drawing.Size(161, 20)
        Me.txtLogIn.TabIndex = 7
        Me.txtLogIn.Tag = Nothing
        '
        'txtIDUsuario
        '
        Me.txtIDUsuario.EditMask = "99999"
        Me.txtIDUsuario.EmptyAsNull = True
        Me.txtIDUsuario.Location = New System.Drawing.Point(66, 19)
        Me.txtIDUsuario.MaskInfo.ShowLiterals = CType(2, C1.Win.C1Input.ShowLiteralsEnum)
        Me.txtIDUsuario.Name = "txtIDUsuario"
        Me.txtIDUsuario.Size = New System.Drawing.Size(42, 20)
        Me.txtIDUsuario.TabIndex = 5
        Me.txtIDUsuario.Tag = Nothing
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "LogIn:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Código:"
        '
        'txtNombUsuario
        '
        Me.txtNombUsuario.Location = New System.Drawing.Point(66, 71)
        Me.txtNombUsuario.Name = "txtNombUsuario"
        Me.txtNombUsuario.ReadOnly = True
        Me.txtNombUsuario.Size = New System.Drawing.Size(389, 20)
        Me.txtNombUsuario.TabIndex = 9
        Me.txtNombUsuario.Tag = Nothing
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Nombre:"
        '
        'grdDetalle
        '
        Me.grdDetalle.AllowColMove = False
        Me.grdDetalle.AllowColSelect = False
        Me.grdDetalle.AllowFilter = False
        Me.grdDetalle.AllowRowSelect = False
        Me.grdDetalle.AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.None
        Me.grdDetalle.AllowSort = False
        Me.grdDetalle.CaptionHeight = 17
        Me.grdDetalle.DataMember = "UsuariosAsignadosDecifrados"
        Me.grdDetalle.DataSource = Me.dsUsuarioRolDS
        Me.grdDetalle.EmptyRows = True
        Me.grdDetalle.ExtendRightColumn = True
        Me.grdDetalle.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdDetalle.Images.Add(CType(resources.GetObject("grdDetalle.Images"), System.Drawing.Image))
        Me.grdDetalle.Location = New System.Drawing.Point(12, 97)
        Me.grdDetalle.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdDetalle.Name = "grdDetalle"
        Me.grdDetalle.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdDetalle.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdDetalle.PreviewInfo.ZoomFactor = 75
        Me.grdDetalle.PrintInfo.PageSettings = CType(resources.GetObject("grdDetalle.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdDetalle.RecordSelectorWidth = 17
        Me.grdDetalle.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdDetalle.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.Single
        Me.grdDetalle.RowHeight = 15
        Me.grdDetalle.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdDetalle.Size = New System.Drawing.Size(443, 210)
        Me.grdDetalle.TabIndex = 10
        Me.grdDetalle.Text = "C1TrueDBGrid1"
        Me.grdDetalle.PropBag = resources.GetString("grdDetalle.PropBag")
        '
        'dsUsuarioRolDS
        '
        Me.dsUsuarioRolDS.DataSetName = "UsuarioRolDS"
        Me.dsUsuarioRolDS.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'segFrmAsignaUsuarioRol
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(475, 361)
        Me.Name = C_FormaAsignaUsuarioRol
        Me.Text = C_FuncionAsignaUsuarioRol
        CType(Me.picBaseLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBaseBarra, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBaseGeneral.ResumeLayout(False)
        Me.grpBaseGeneral.PerformLayout()
        CType(Me.txtLogIn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIDUsuario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombUsuario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdDetalle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsUsuarioRolDS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtLogIn As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtIDUsuario As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNombUsuario As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents grdDetalle As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents dsUsuarioRolDS As UsuarioRolDS
End Class
