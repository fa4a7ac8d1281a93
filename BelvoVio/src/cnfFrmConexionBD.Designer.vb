<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cnfFrmConexionBD
    Inherits System.Windows.Forms.Form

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
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Seleccione un archivo de Respaldo de Base de Datos", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Escriba el password del usuario de SQL", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo3 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Escriba el nombre de usuario de SQL", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cnfFrmConexionBD))
        Me.Label1 = New System.Windows.Forms.Label
        Me.rdbSeleccionarBDExistente = New Janus.Windows.EditControls.UIRadioButton
        Me.rdbRestaurarRespaldo = New Janus.Windows.EditControls.UIRadioButton
        Me.txtRutaBaseDatos = New C1.Win.C1Input.C1TextBox
        Me.btnBuscarRespaldo = New System.Windows.Forms.Button
        Me.OfficeFormAdorner1 = New Janus.Windows.Ribbon.OfficeFormAdorner(Me.components)
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.txtPassword = New C1.Win.C1Input.C1TextBox
        Me.txtUsuario = New C1.Win.C1Input.C1TextBox
        Me.ofdAbrirRespaldo = New System.Windows.Forms.OpenFileDialog
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblPassword = New System.Windows.Forms.Label
        Me.lblUsuario = New System.Windows.Forms.Label
        Me.rdbSQL = New Janus.Windows.EditControls.UIRadioButton
        Me.rdbWindows = New Janus.Windows.EditControls.UIRadioButton
        Me.pnlDatosConexion = New System.Windows.Forms.Panel
        Me.lblRestaurandoBD = New System.Windows.Forms.Label
        Me.pnlServidorBaseDatos = New System.Windows.Forms.Panel
        Me.lblMensajeBD = New System.Windows.Forms.Label
        Me.imagenRelog = New System.Windows.Forms.PictureBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cboBaseDatos = New System.Windows.Forms.ComboBox
        Me.cboServidor = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblEncabezado = New Infragistics.Win.Misc.UltraLabel
        Me.btnContinuar = New Janus.Windows.EditControls.UIButton
        Me.btnAtras = New Janus.Windows.EditControls.UIButton
        Me.btnCancelar = New Janus.Windows.EditControls.UIButton
        CType(Me.txtRutaBaseDatos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUsuario, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.pnlDatosConexion.SuspendLayout()
        Me.pnlServidorBaseDatos.SuspendLayout()
        CType(Me.imagenRelog, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkRed
        Me.Label1.Location = New System.Drawing.Point(0, 114)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(520, 37)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "¿Que desea hacer?"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rdbSeleccionarBDExistente
        '
        Me.rdbSeleccionarBDExistente.AutoSize = True
        Me.rdbSeleccionarBDExistente.Checked = True
        Me.rdbSeleccionarBDExistente.Location = New System.Drawing.Point(48, 171)
        Me.rdbSeleccionarBDExistente.Name = "rdbSeleccionarBDExistente"
        Me.rdbSeleccionarBDExistente.Size = New System.Drawing.Size(263, 19)
        Me.rdbSeleccionarBDExistente.TabIndex = 0
        Me.rdbSeleccionarBDExistente.TabStop = True
        Me.rdbSeleccionarBDExistente.Text = "Seleccionar una Base de Datos Existente"
        '
        'rdbRestaurarRespaldo
        '
        Me.rdbRestaurarRespaldo.AutoSize = True
        Me.rdbRestaurarRespaldo.Location = New System.Drawing.Point(48, 208)
        Me.rdbRestaurarRespaldo.Name = "rdbRestaurarRespaldo"
        Me.rdbRestaurarRespaldo.Size = New System.Drawing.Size(192, 19)
        Me.rdbRestaurarRespaldo.TabIndex = 1
        Me.rdbRestaurarRespaldo.Text = "Restaurar una Base de Datos"
        '
        'txtRutaBaseDatos
        '
        Me.txtRutaBaseDatos.Location = New System.Drawing.Point(66, 238)
        Me.txtRutaBaseDatos.Name = "txtRutaBaseDatos"
        Me.txtRutaBaseDatos.Size = New System.Drawing.Size(313, 25)
        Me.txtRutaBaseDatos.TabIndex = 2
        Me.txtRutaBaseDatos.Tag = Nothing
        '
        'btnBuscarRespaldo
        '
        Me.btnBuscarRespaldo.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnBuscarRespaldo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnBuscarRespaldo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnBuscarRespaldo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBuscarRespaldo.Location = New System.Drawing.Point(385, 237)
        Me.btnBuscarRespaldo.Name = "btnBuscarRespaldo"
        Me.btnBuscarRespaldo.Size = New System.Drawing.Size(32, 24)
        Me.btnBuscarRespaldo.TabIndex = 3
        Me.btnBuscarRespaldo.Text = "..."
        UltraToolTipInfo1.ToolTipText = "Seleccione un archivo de Respaldo de Base de Datos"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnBuscarRespaldo, UltraToolTipInfo1)
        Me.btnBuscarRespaldo.UseVisualStyleBackColor = True
        '
        'OfficeFormAdorner1
        '
        Me.OfficeFormAdorner1.Form = Me
        Me.OfficeFormAdorner1.Office2007CustomColor = System.Drawing.Color.Empty
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        '
        'txtPassword
        '
        Me.txtPassword.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword.Location = New System.Drawing.Point(95, 101)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(249, 25)
        Me.txtPassword.TabIndex = 3
        Me.txtPassword.Tag = Nothing
        UltraToolTipInfo2.ToolTipText = "Escriba el password del usuario de SQL"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.txtPassword, UltraToolTipInfo2)
        '
        'txtUsuario
        '
        Me.txtUsuario.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUsuario.Location = New System.Drawing.Point(95, 70)
        Me.txtUsuario.Name = "txtUsuario"
        Me.txtUsuario.Size = New System.Drawing.Size(249, 25)
        Me.txtUsuario.TabIndex = 2
        Me.txtUsuario.Tag = Nothing
        UltraToolTipInfo3.ToolTipText = "Escriba el nombre de usuario de SQL"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.txtUsuario, UltraToolTipInfo3)
        '
        'ofdAbrirRespaldo
        '
        Me.ofdAbrirRespaldo.FileName = "OpenFileDialog1"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtPassword)
        Me.GroupBox1.Controls.Add(Me.txtUsuario)
        Me.GroupBox1.Controls.Add(Me.lblPassword)
        Me.GroupBox1.Controls.Add(Me.lblUsuario)
        Me.GroupBox1.Controls.Add(Me.rdbSQL)
        Me.GroupBox1.Controls.Add(Me.rdbWindows)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(71, 29)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(375, 143)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "      Tipo Autenticación al servidor de Base de Datos        "
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPassword.Location = New System.Drawing.Point(24, 102)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(67, 17)
        Me.lblPassword.TabIndex = 23
        Me.lblPassword.Text = "Password:"
        '
        'lblUsuario
        '
        Me.lblUsuario.AutoSize = True
        Me.lblUsuario.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUsuario.Location = New System.Drawing.Point(24, 70)
        Me.lblUsuario.Name = "lblUsuario"
        Me.lblUsuario.Size = New System.Drawing.Size(56, 17)
        Me.lblUsuario.TabIndex = 21
        Me.lblUsuario.Text = "Usuario:"
        '
        'rdbSQL
        '
        Me.rdbSQL.AutoSize = True
        Me.rdbSQL.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbSQL.Location = New System.Drawing.Point(197, 33)
        Me.rdbSQL.Name = "rdbSQL"
        Me.rdbSQL.Size = New System.Drawing.Size(109, 22)
        Me.rdbSQL.TabIndex = 1
        Me.rdbSQL.Text = "MS-SQL Server"
        '
        'rdbWindows
        '
        Me.rdbWindows.AutoSize = True
        Me.rdbWindows.Checked = True
        Me.rdbWindows.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbWindows.Location = New System.Drawing.Point(21, 33)
        Me.rdbWindows.Name = "rdbWindows"
        Me.rdbWindows.Size = New System.Drawing.Size(98, 22)
        Me.rdbWindows.TabIndex = 0
        Me.rdbWindows.TabStop = True
        Me.rdbWindows.Text = "MS-Windows"
        '
        'pnlDatosConexion
        '
        Me.pnlDatosConexion.Controls.Add(Me.lblRestaurandoBD)
        Me.pnlDatosConexion.Controls.Add(Me.GroupBox1)
        Me.pnlDatosConexion.Location = New System.Drawing.Point(5, 107)
        Me.pnlDatosConexion.Name = "pnlDatosConexion"
        Me.pnlDatosConexion.Size = New System.Drawing.Size(522, 221)
        Me.pnlDatosConexion.TabIndex = 19
        '
        'lblRestaurandoBD
        '
        Me.lblRestaurandoBD.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRestaurandoBD.ForeColor = System.Drawing.Color.DarkRed
        Me.lblRestaurandoBD.Location = New System.Drawing.Point(4, 187)
        Me.lblRestaurandoBD.Name = "lblRestaurandoBD"
        Me.lblRestaurandoBD.Size = New System.Drawing.Size(516, 31)
        Me.lblRestaurandoBD.TabIndex = 20
        Me.lblRestaurandoBD.Text = "Restaurando la Base de Datos, espere por favor..."
        Me.lblRestaurandoBD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlServidorBaseDatos
        '
        Me.pnlServidorBaseDatos.Controls.Add(Me.lblMensajeBD)
        Me.pnlServidorBaseDatos.Controls.Add(Me.imagenRelog)
        Me.pnlServidorBaseDatos.Controls.Add(Me.GroupBox2)
        Me.pnlServidorBaseDatos.Location = New System.Drawing.Point(2, 104)
        Me.pnlServidorBaseDatos.Name = "pnlServidorBaseDatos"
        Me.pnlServidorBaseDatos.Size = New System.Drawing.Size(522, 221)
        Me.pnlServidorBaseDatos.TabIndex = 21
        '
        'lblMensajeBD
        '
        Me.lblMensajeBD.Font = New System.Drawing.Font("Segoe UI", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMensajeBD.ForeColor = System.Drawing.Color.Maroon
        Me.lblMensajeBD.Location = New System.Drawing.Point(74, 167)
        Me.lblMensajeBD.Name = "lblMensajeBD"
        Me.lblMensajeBD.Size = New System.Drawing.Size(370, 48)
        Me.lblMensajeBD.TabIndex = 19
        Me.lblMensajeBD.Text = "Espere mientras se localizan los posibles Servidores y Base de Datos"
        Me.lblMensajeBD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMensajeBD.Visible = False
        '
        'imagenRelog
        '
        Me.imagenRelog.Image = My.Resources.Resources.Hourglass
        Me.imagenRelog.Location = New System.Drawing.Point(456, 148)
        Me.imagenRelog.Name = "imagenRelog"
        Me.imagenRelog.Size = New System.Drawing.Size(62, 67)
        Me.imagenRelog.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imagenRelog.TabIndex = 20
        Me.imagenRelog.TabStop = False
        Me.imagenRelog.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cboBaseDatos)
        Me.GroupBox2.Controls.Add(Me.cboServidor)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(71, 29)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(375, 136)
        Me.GroupBox2.TabIndex = 18
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Seleccione Servidor de SQL y Base de Datos"
        '
        'cboBaseDatos
        '
        Me.cboBaseDatos.FormattingEnabled = True
        Me.cboBaseDatos.Location = New System.Drawing.Point(123, 85)
        Me.cboBaseDatos.Name = "cboBaseDatos"
        Me.cboBaseDatos.Size = New System.Drawing.Size(226, 25)
        Me.cboBaseDatos.TabIndex = 25
        '
        'cboServidor
        '
        Me.cboServidor.FormattingEnabled = True
        Me.cboServidor.Location = New System.Drawing.Point(123, 46)
        Me.cboServidor.Name = "cboServidor"
        Me.cboServidor.Size = New System.Drawing.Size(226, 25)
        Me.cboServidor.TabIndex = 24
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(19, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 17)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "Base de Datos:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(30, 49)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(87, 17)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "Servidor SQL:"
        '
        'lblEncabezado
        '
        appearance1.ForeColor = System.Drawing.Color.White
        appearance1.ImageBackground = My.Resources.Resources.PHEBannerEncabezadoGridTinto
        appearance1.TextHAlignAsString = "Center"
        appearance1.TextVAlignAsString = "Middle"
        Me.lblEncabezado.Appearance = appearance1
        Me.lblEncabezado.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblEncabezado.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEncabezado.Location = New System.Drawing.Point(0, 0)
        Me.lblEncabezado.Name = "lblEncabezado"
        Me.lblEncabezado.Size = New System.Drawing.Size(522, 103)
        Me.lblEncabezado.TabIndex = 21
        Me.lblEncabezado.Text = "Seleccione la configuración de Conexión, si no sabe cual elegir, seleccione 'MS-W" & _
            "indows'"
        '
        'btnContinuar
        '
        Me.btnContinuar.Appearance = Janus.Windows.UI.Appearance.Office2007
        Me.btnContinuar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnContinuar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnContinuar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnContinuar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContinuar.Image = My.Resources.Resources.next2
        Me.btnContinuar.ImageSize = New System.Drawing.Size(38, 38)
        Me.btnContinuar.Location = New System.Drawing.Point(423, 335)
        Me.btnContinuar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnContinuar.Name = "btnContinuar"
        Me.btnContinuar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.btnContinuar.Size = New System.Drawing.Size(87, 42)
        Me.btnContinuar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnContinuar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnContinuar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnContinuar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnContinuar.TabIndex = 24
        Me.btnContinuar.UseThemes = False
        '
        'btnAtras
        '
        Me.btnAtras.Appearance = Janus.Windows.UI.Appearance.Office2007
        Me.btnAtras.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnAtras.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnAtras.FlatBorderColor = System.Drawing.Color.Black
        Me.btnAtras.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAtras.Image = My.Resources.Resources.back2
        Me.btnAtras.ImageSize = New System.Drawing.Size(38, 38)
        Me.btnAtras.Location = New System.Drawing.Point(335, 335)
        Me.btnAtras.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnAtras.Name = "btnAtras"
        Me.btnAtras.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.btnAtras.Size = New System.Drawing.Size(87, 42)
        Me.btnAtras.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnAtras.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnAtras.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnAtras.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnAtras.TabIndex = 23
        Me.btnAtras.UseThemes = False
        '
        'btnCancelar
        '
        Me.btnCancelar.Appearance = Janus.Windows.UI.Appearance.Office2007
        Me.btnCancelar.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnCancelar.FlatBorderColor = System.Drawing.Color.Black
        Me.btnCancelar.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = My.Resources.Resources._1258767307_button_cancel
        Me.btnCancelar.ImageSize = New System.Drawing.Size(30, 30)
        Me.btnCancelar.Location = New System.Drawing.Point(247, 335)
        Me.btnCancelar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Office2007ColorScheme = Janus.Windows.UI.Office2007ColorScheme.Black
        Me.btnCancelar.Size = New System.Drawing.Size(87, 42)
        Me.btnCancelar.StateStyles.FormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCancelar.StateStyles.HotFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCancelar.StateStyles.PressedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCancelar.StateStyles.SelectedFormatStyle.BackColor = System.Drawing.Color.White
        Me.btnCancelar.TabIndex = 22
        Me.btnCancelar.UseThemes = False
        '
        'cnfFrmConexionBD
        '
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(522, 386)
        Me.Controls.Add(Me.pnlServidorBaseDatos)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pnlDatosConexion)
        Me.Controls.Add(Me.btnContinuar)
        Me.Controls.Add(Me.btnAtras)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.lblEncabezado)
        Me.Controls.Add(Me.btnBuscarRespaldo)
        Me.Controls.Add(Me.txtRutaBaseDatos)
        Me.Controls.Add(Me.rdbRestaurarRespaldo)
        Me.Controls.Add(Me.rdbSeleccionarBDExistente)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(530, 420)
        Me.MinimumSize = New System.Drawing.Size(530, 420)
        Me.Name = "cnfFrmConexionBD"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Asistente de Configuración de Base de Datos"
        CType(Me.txtRutaBaseDatos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OfficeFormAdorner1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUsuario, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pnlDatosConexion.ResumeLayout(False)
        Me.pnlServidorBaseDatos.ResumeLayout(False)
        CType(Me.imagenRelog, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rdbSeleccionarBDExistente As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents rdbRestaurarRespaldo As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents txtRutaBaseDatos As C1.Win.C1Input.C1TextBox
    Friend WithEvents btnBuscarRespaldo As System.Windows.Forms.Button
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents ofdAbrirRespaldo As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtPassword As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtUsuario As C1.Win.C1Input.C1TextBox
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents lblUsuario As System.Windows.Forms.Label
    Friend WithEvents rdbSQL As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents rdbWindows As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents pnlDatosConexion As System.Windows.Forms.Panel
    Friend WithEvents lblRestaurandoBD As System.Windows.Forms.Label
    Friend WithEvents lblEncabezado As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnCancelar As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnContinuar As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnAtras As Janus.Windows.EditControls.UIButton
    Friend WithEvents pnlServidorBaseDatos As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboBaseDatos As System.Windows.Forms.ComboBox
    Friend WithEvents cboServidor As System.Windows.Forms.ComboBox
    Friend WithEvents lblMensajeBD As System.Windows.Forms.Label
    Friend WithEvents imagenRelog As System.Windows.Forms.PictureBox
End Class
