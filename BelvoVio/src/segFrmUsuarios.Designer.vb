<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class segFrmUsuarios
    Inherits cnfFrmBase


    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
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
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents gpbTipoUsuario As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents rdbOperativo As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents rdbAdministrador As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents chkActivo As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Protected WithEvents btnImprimir As System.Windows.Forms.Button
    Protected WithEvents btnBuscar As System.Windows.Forms.Button
    Protected WithEvents btnModificar As System.Windows.Forms.Button
    Protected WithEvents btnNuevo As System.Windows.Forms.Button
    Protected WithEvents btnGuardar As System.Windows.Forms.Button
    Public WithEvents pnlListadoCatalogo As System.Windows.Forms.Panel
    Friend WithEvents grdListadoUsuarios As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Public WithEvents pnlDetalleCatalogo As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtContraseñaDos As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtContraseña As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtUsuario As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtNombre As C1.Win.C1Input.C1TextBox
    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(segFrmUsuarios))
        Me.btnImprimir = New System.Windows.Forms.Button()
        Me.btnBuscar = New System.Windows.Forms.Button()
        Me.btnModificar = New System.Windows.Forms.Button()
        Me.btnNuevo = New System.Windows.Forms.Button()
        Me.btnGuardar = New System.Windows.Forms.Button()
        Me.pnlListadoCatalogo = New System.Windows.Forms.Panel()
        Me.grdListadoUsuarios = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.pnlDetalleCatalogo = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkActivo = New Janus.Windows.EditControls.UICheckBox()
        Me.gpbTipoUsuario = New Janus.Windows.EditControls.UIGroupBox()
        Me.rdbOperativo = New Janus.Windows.EditControls.UIRadioButton()
        Me.rdbAdministrador = New Janus.Windows.EditControls.UIRadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtContraseñaDos = New C1.Win.C1Input.C1TextBox()
        Me.txtContraseña = New C1.Win.C1Input.C1TextBox()
        Me.txtUsuario = New C1.Win.C1Input.C1TextBox()
        Me.txtNombre = New C1.Win.C1Input.C1TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlListadoCatalogo.SuspendLayout()
        CType(Me.grdListadoUsuarios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDetalleCatalogo.SuspendLayout()
        CType(Me.gpbTipoUsuario, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbTipoUsuario.SuspendLayout()
        CType(Me.txtContraseñaDos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContraseña, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUsuario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'btnImprimir
        '
        Me.btnImprimir.BackColor = System.Drawing.Color.White
        Me.btnImprimir.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnImprimir.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnImprimir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnImprimir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnImprimir.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimir.Image = My.Resources.Resources.impresora11
        Me.btnImprimir.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnImprimir.Location = New System.Drawing.Point(747, 503)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(60, 60)
        Me.btnImprimir.TabIndex = 154
        Me.btnImprimir.Text = "F5"
        Me.btnImprimir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnImprimir.UseVisualStyleBackColor = False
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
        Me.btnBuscar.TabIndex = 153
        Me.btnBuscar.Text = "F3"
        Me.btnBuscar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnBuscar.UseVisualStyleBackColor = False
        '
        'btnModificar
        '
        Me.btnModificar.BackColor = System.Drawing.Color.White
        Me.btnModificar.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnModificar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnModificar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnModificar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnModificar.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModificar.Image = My.Resources.Resources.pencil2
        Me.btnModificar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnModificar.Location = New System.Drawing.Point(686, 503)
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.Size = New System.Drawing.Size(60, 60)
        Me.btnModificar.TabIndex = 152
        Me.btnModificar.Text = "F4"
        Me.btnModificar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnModificar.UseVisualStyleBackColor = False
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
        Me.btnNuevo.Location = New System.Drawing.Point(564, 503)
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(60, 60)
        Me.btnNuevo.TabIndex = 151
        Me.btnNuevo.Text = "F2"
        Me.btnNuevo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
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
        Me.btnGuardar.Image = My.Resources.Resources.save1
        Me.btnGuardar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnGuardar.Location = New System.Drawing.Point(808, 503)
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(60, 60)
        Me.btnGuardar.TabIndex = 150
        Me.btnGuardar.Text = "F12"
        Me.btnGuardar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnGuardar.UseVisualStyleBackColor = False
        '
        'pnlListadoCatalogo
        '
        Me.pnlListadoCatalogo.Controls.Add(Me.grdListadoUsuarios)
        Me.pnlListadoCatalogo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlListadoCatalogo.Location = New System.Drawing.Point(3, 42)
        Me.pnlListadoCatalogo.Name = "pnlListadoCatalogo"
        Me.pnlListadoCatalogo.Size = New System.Drawing.Size(880, 472)
        Me.pnlListadoCatalogo.TabIndex = 155
        '
        'grdListadoUsuarios
        '
        Me.grdListadoUsuarios.AllowAddNew = True
        Me.grdListadoUsuarios.AllowColMove = False
        Me.grdListadoUsuarios.AllowColSelect = False
        Me.grdListadoUsuarios.AllowDelete = True
        Me.grdListadoUsuarios.AllowFilter = False
        Me.grdListadoUsuarios.AllowRowSelect = False
        Me.grdListadoUsuarios.AllowSort = False
        Me.grdListadoUsuarios.AlternatingRows = True
        Me.grdListadoUsuarios.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.grdListadoUsuarios.CaptionHeight = 22
        Me.grdListadoUsuarios.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdListadoUsuarios.EmptyRows = True
        Me.grdListadoUsuarios.ExtendRightColumn = True
        Me.grdListadoUsuarios.FilterBar = True
        Me.grdListadoUsuarios.GroupByCaption = "Drag a column header here to group by that column"
        Me.grdListadoUsuarios.Images.Add(CType(resources.GetObject("grdListadoUsuarios.Images"), System.Drawing.Image))
        Me.grdListadoUsuarios.Images.Add(CType(resources.GetObject("grdListadoUsuarios.Images1"), System.Drawing.Image))
        Me.grdListadoUsuarios.Images.Add(CType(resources.GetObject("grdListadoUsuarios.Images2"), System.Drawing.Image))
        Me.grdListadoUsuarios.Images.Add(CType(resources.GetObject("grdListadoUsuarios.Images3"), System.Drawing.Image))
        Me.grdListadoUsuarios.Images.Add(CType(resources.GetObject("grdListadoUsuarios.Images4"), System.Drawing.Image))
        Me.grdListadoUsuarios.Images.Add(CType(resources.GetObject("grdListadoUsuarios.Images5"), System.Drawing.Image))
        Me.grdListadoUsuarios.Images.Add(CType(resources.GetObject("grdListadoUsuarios.Images6"), System.Drawing.Image))
        Me.grdListadoUsuarios.LinesPerRow = 2
        Me.grdListadoUsuarios.Location = New System.Drawing.Point(3, 5)
        Me.grdListadoUsuarios.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdListadoUsuarios.Name = "grdListadoUsuarios"
        Me.grdListadoUsuarios.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdListadoUsuarios.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdListadoUsuarios.PreviewInfo.ZoomFactor = 75.0R
        Me.grdListadoUsuarios.PrintInfo.PageSettings = CType(resources.GetObject("grdListadoUsuarios.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdListadoUsuarios.RecordSelectors = False
        Me.grdListadoUsuarios.RecordSelectorWidth = 17
        Me.grdListadoUsuarios.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdListadoUsuarios.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.None
        Me.grdListadoUsuarios.RowHeight = 24
        Me.grdListadoUsuarios.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.grdListadoUsuarios.Size = New System.Drawing.Size(874, 435)
        Me.grdListadoUsuarios.TabIndex = 1
        Me.grdListadoUsuarios.Text = "C1TrueDBGrid1"
        Me.grdListadoUsuarios.PropBag = resources.GetString("grdListadoUsuarios.PropBag")
        '
        'pnlDetalleCatalogo
        '
        Me.pnlDetalleCatalogo.Controls.Add(Me.Label4)
        Me.pnlDetalleCatalogo.Controls.Add(Me.Label3)
        Me.pnlDetalleCatalogo.Controls.Add(Me.Label2)
        Me.pnlDetalleCatalogo.Controls.Add(Me.Label1)
        Me.pnlDetalleCatalogo.Controls.Add(Me.chkActivo)
        Me.pnlDetalleCatalogo.Controls.Add(Me.gpbTipoUsuario)
        Me.pnlDetalleCatalogo.Controls.Add(Me.txtContraseñaDos)
        Me.pnlDetalleCatalogo.Controls.Add(Me.txtContraseña)
        Me.pnlDetalleCatalogo.Controls.Add(Me.txtUsuario)
        Me.pnlDetalleCatalogo.Controls.Add(Me.txtNombre)
        Me.pnlDetalleCatalogo.Controls.Add(Me.Label6)
        Me.pnlDetalleCatalogo.Controls.Add(Me.Label7)
        Me.pnlDetalleCatalogo.Controls.Add(Me.Label8)
        Me.pnlDetalleCatalogo.Controls.Add(Me.Label9)
        Me.pnlDetalleCatalogo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlDetalleCatalogo.Location = New System.Drawing.Point(28, 105)
        Me.pnlDetalleCatalogo.Name = "pnlDetalleCatalogo"
        Me.pnlDetalleCatalogo.Size = New System.Drawing.Size(870, 450)
        Me.pnlDetalleCatalogo.TabIndex = 160
        Me.pnlDetalleCatalogo.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkRed
        Me.Label4.Location = New System.Drawing.Point(43, 157)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(200, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Ingrese la contraseña para el usuario."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkRed
        Me.Label3.Location = New System.Drawing.Point(43, 219)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Repita la contraseña."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkRed
        Me.Label2.Location = New System.Drawing.Point(43, 103)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(267, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Es el usuario con el que se va a ingresar al sistema."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkRed
        Me.Label1.Location = New System.Drawing.Point(43, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(402, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Ingrese el nombre del usuario. Este nombre aparece en la pantalla de ventas."
        '
        'chkActivo
        '
        Me.chkActivo.Location = New System.Drawing.Point(779, 22)
        Me.chkActivo.Name = "chkActivo"
        Me.chkActivo.Size = New System.Drawing.Size(73, 23)
        Me.chkActivo.TabIndex = 1
        Me.chkActivo.Text = "Activo"
        '
        'gpbTipoUsuario
        '
        Me.gpbTipoUsuario.Controls.Add(Me.rdbOperativo)
        Me.gpbTipoUsuario.Controls.Add(Me.rdbAdministrador)
        Me.gpbTipoUsuario.Controls.Add(Me.Label10)
        Me.gpbTipoUsuario.Controls.Add(Me.Label5)
        Me.gpbTipoUsuario.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gpbTipoUsuario.Location = New System.Drawing.Point(622, 62)
        Me.gpbTipoUsuario.Name = "gpbTipoUsuario"
        Me.gpbTipoUsuario.Size = New System.Drawing.Size(217, 142)
        Me.gpbTipoUsuario.TabIndex = 6
        Me.gpbTipoUsuario.Text = "Tipo de Usuario"
        '
        'rdbOperativo
        '
        Me.rdbOperativo.AutoSize = True
        Me.rdbOperativo.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.rdbOperativo.Location = New System.Drawing.Point(18, 83)
        Me.rdbOperativo.Name = "rdbOperativo"
        Me.rdbOperativo.Size = New System.Drawing.Size(75, 19)
        Me.rdbOperativo.TabIndex = 1
        Me.rdbOperativo.Text = "Operativo"
        '
        'rdbAdministrador
        '
        Me.rdbAdministrador.AutoSize = True
        Me.rdbAdministrador.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.rdbAdministrador.Location = New System.Drawing.Point(18, 23)
        Me.rdbAdministrador.Name = "rdbAdministrador"
        Me.rdbAdministrador.Size = New System.Drawing.Size(101, 19)
        Me.rdbAdministrador.TabIndex = 0
        Me.rdbAdministrador.Text = "Administrador"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DarkRed
        Me.Label10.Location = New System.Drawing.Point(33, 113)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(172, 13)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "Tiene acceso limitado al sistema."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkRed
        Me.Label5.Location = New System.Drawing.Point(33, 53)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(125, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Acceso total al sistema."
        '
        'txtContraseñaDos
        '
        Me.txtContraseñaDos.Location = New System.Drawing.Point(122, 179)
        Me.txtContraseñaDos.MaxLength = 50
        Me.txtContraseñaDos.Name = "txtContraseñaDos"
        Me.txtContraseñaDos.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9632)
        Me.txtContraseñaDos.Size = New System.Drawing.Size(344, 25)
        Me.txtContraseñaDos.TabIndex = 4
        Me.txtContraseñaDos.Tag = Nothing
        '
        'txtContraseña
        '
        Me.txtContraseña.Location = New System.Drawing.Point(122, 128)
        Me.txtContraseña.MaxLength = 50
        Me.txtContraseña.Name = "txtContraseña"
        Me.txtContraseña.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9632)
        Me.txtContraseña.Size = New System.Drawing.Size(344, 25)
        Me.txtContraseña.TabIndex = 3
        Me.txtContraseña.Tag = Nothing
        '
        'txtUsuario
        '
        Me.txtUsuario.Location = New System.Drawing.Point(122, 75)
        Me.txtUsuario.MaxLength = 50
        Me.txtUsuario.Name = "txtUsuario"
        Me.txtUsuario.Size = New System.Drawing.Size(344, 25)
        Me.txtUsuario.TabIndex = 2
        Me.txtUsuario.Tag = Nothing
        '
        'txtNombre
        '
        Me.txtNombre.Location = New System.Drawing.Point(122, 22)
        Me.txtNombre.MaxLength = 100
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(633, 25)
        Me.txtNombre.TabIndex = 0
        Me.txtNombre.Tag = Nothing
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(43, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 17)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Nombre"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(42, 179)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(77, 37)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Confirmar " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Contraseña"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(39, 128)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(77, 22)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Contraseña"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(43, 78)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 17)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Usuario"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'segFrmUsuarios
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CerrarPantallaEsc = False
        Me.ClientSize = New System.Drawing.Size(880, 575)
        Me.Controls.Add(Me.pnlDetalleCatalogo)
        Me.Controls.Add(Me.btnNuevo)
        Me.Controls.Add(Me.btnModificar)
        Me.Controls.Add(Me.btnImprimir)
        Me.Controls.Add(Me.btnGuardar)
        Me.Controls.Add(Me.btnBuscar)
        Me.Controls.Add(Me.pnlListadoCatalogo)
        Me.Name = "segFrmUsuarios"
        Me.Text = "Catálogo de Usuarios"
        Me.Controls.SetChildIndex(Me.lblEncabezadoForma, 0)
        Me.Controls.SetChildIndex(Me.txtConsulta, 0)
        Me.Controls.SetChildIndex(Me.btnCerrar, 0)
        Me.Controls.SetChildIndex(Me.grdConsultaRapida, 0)
        Me.Controls.SetChildIndex(Me.pnlListadoCatalogo, 0)
        Me.Controls.SetChildIndex(Me.btnBuscar, 0)
        Me.Controls.SetChildIndex(Me.btnGuardar, 0)
        Me.Controls.SetChildIndex(Me.btnImprimir, 0)
        Me.Controls.SetChildIndex(Me.btnModificar, 0)
        Me.Controls.SetChildIndex(Me.btnNuevo, 0)
        Me.Controls.SetChildIndex(Me.pnlDetalleCatalogo, 0)
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlListadoCatalogo.ResumeLayout(False)
        CType(Me.grdListadoUsuarios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDetalleCatalogo.ResumeLayout(False)
        Me.pnlDetalleCatalogo.PerformLayout()
        CType(Me.gpbTipoUsuario, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbTipoUsuario.ResumeLayout(False)
        Me.gpbTipoUsuario.PerformLayout()
        CType(Me.txtContraseñaDos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContraseña, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUsuario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
