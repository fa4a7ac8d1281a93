<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cajFrmActivarTarjetaProgramasBeneficios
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cajFrmActivarTarjetaProgramasBeneficios))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtATNombre = New System.Windows.Forms.TextBox
        Me.txtATApellidoPaterno = New System.Windows.Forms.TextBox
        Me.txtATApellidoMaterno = New System.Windows.Forms.TextBox
        Me.txtATTelefono = New System.Windows.Forms.TextBox
        Me.txtATEmail = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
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
        'grdConsultaRapida
        '
        Me.grdConsultaRapida.AlternatingRows = True
        Me.grdConsultaRapida.Location = New System.Drawing.Point(480, 480)
        Me.grdConsultaRapida.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightRow
        Me.grdConsultaRapida.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.grdConsultaRapida.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.grdConsultaRapida.PreviewInfo.ZoomFactor = 75
        Me.grdConsultaRapida.PrintInfo.PageSettings = CType(resources.GetObject("grdConsultaRapida.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.grdConsultaRapida.RowDivider.Color = System.Drawing.Color.DarkGray
        Me.grdConsultaRapida.RowDivider.Style = C1.Win.C1TrueDBGrid.LineStyleEnum.Single
        Me.grdConsultaRapida.PropBag = resources.GetString("grdConsultaRapida.PropBag")
        '
        'txtConsulta
        '
        Me.txtConsulta.Location = New System.Drawing.Point(480, 441)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtATEmail)
        Me.Panel1.Controls.Add(Me.txtATTelefono)
        Me.Panel1.Controls.Add(Me.txtATApellidoMaterno)
        Me.Panel1.Controls.Add(Me.txtATApellidoPaterno)
        Me.Panel1.Controls.Add(Me.txtATNombre)
        Me.Panel1.Location = New System.Drawing.Point(12, 84)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(646, 267)
        Me.Panel1.TabIndex = 149
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(327, 17)
        Me.Label1.TabIndex = 150
        Me.Label1.Text = "Ingrese los datos del cliente para activar la tarjeta"
        '
        'txtATNombre
        '
        Me.txtATNombre.Location = New System.Drawing.Point(19, 35)
        Me.txtATNombre.Name = "txtATNombre"
        Me.txtATNombre.Size = New System.Drawing.Size(268, 22)
        Me.txtATNombre.TabIndex = 0
        '
        'txtATApellidoPaterno
        '
        Me.txtATApellidoPaterno.Location = New System.Drawing.Point(19, 79)
        Me.txtATApellidoPaterno.Name = "txtATApellidoPaterno"
        Me.txtATApellidoPaterno.Size = New System.Drawing.Size(268, 22)
        Me.txtATApellidoPaterno.TabIndex = 1
        '
        'txtATApellidoMaterno
        '
        Me.txtATApellidoMaterno.Location = New System.Drawing.Point(19, 123)
        Me.txtATApellidoMaterno.Name = "txtATApellidoMaterno"
        Me.txtATApellidoMaterno.Size = New System.Drawing.Size(268, 22)
        Me.txtATApellidoMaterno.TabIndex = 2
        '
        'txtATTelefono
        '
        Me.txtATTelefono.Location = New System.Drawing.Point(19, 167)
        Me.txtATTelefono.Name = "txtATTelefono"
        Me.txtATTelefono.Size = New System.Drawing.Size(268, 22)
        Me.txtATTelefono.TabIndex = 3
        '
        'txtATEmail
        '
        Me.txtATEmail.Location = New System.Drawing.Point(19, 211)
        Me.txtATEmail.Name = "txtATEmail"
        Me.txtATEmail.Size = New System.Drawing.Size(268, 22)
        Me.txtATEmail.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 16)
        Me.Label2.TabIndex = 151
        Me.Label2.Text = "Nombre"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(101, 16)
        Me.Label3.TabIndex = 152
        Me.Label3.Text = "Apellido paterno"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(105, 16)
        Me.Label4.TabIndex = 153
        Me.Label4.Text = "Apellido materno"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 148)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 16)
        Me.Label5.TabIndex = 154
        Me.Label5.Text = "Telefono"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(16, 192)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 16)
        Me.Label6.TabIndex = 155
        Me.Label6.Text = "Email"
        '
        'cajFrmActivarTarjetaProgramasBeneficios
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.CerrarPantallaEsc = False
        Me.ClientSize = New System.Drawing.Size(670, 540)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Name = "cajFrmActivarTarjetaProgramasBeneficios"
        Me.Text = "Activación de tarjeta programas de beneficios"
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.Controls.SetChildIndex(Me.txtConsulta, 0)
        Me.Controls.SetChildIndex(Me.lblEncabezadoForma, 0)
        Me.Controls.SetChildIndex(Me.btnCerrar, 0)
        Me.Controls.SetChildIndex(Me.grdConsultaRapida, 0)
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtATEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtATTelefono As System.Windows.Forms.TextBox
    Friend WithEvents txtATApellidoMaterno As System.Windows.Forms.TextBox
    Friend WithEvents txtATApellidoPaterno As System.Windows.Forms.TextBox
    Friend WithEvents txtATNombre As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
