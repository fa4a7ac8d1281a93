<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class catFrmConsultaVademecumProducto
    Inherits cnfFrmBase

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(catFrmConsultaVademecumProducto))
        Me.lblClienteFolio = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.txtMarca = New System.Windows.Forms.TextBox
        Me.txtPresentacion = New System.Windows.Forms.TextBox
        Me.txtDivision = New System.Windows.Forms.TextBox
        Me.txtPropaganda = New System.Windows.Forms.TextBox
        Me.txtLaboratorio = New System.Windows.Forms.TextBox
        Me.txtRegistro = New System.Windows.Forms.TextBox
        Me.txtClasificacionSSA = New System.Windows.Forms.TextBox
        Me.txtFechaAct = New System.Windows.Forms.TextBox
        Me.lstIngredientes = New System.Windows.Forms.ListBox
        Me.lstIndicaciones = New System.Windows.Forms.ListBox
        Me.lstContraIndicaciones = New System.Windows.Forms.ListBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.wbFormaFarmaceutica = New System.Windows.Forms.WebBrowser
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'txtConsulta
        '
        Me.txtConsulta.Location = New System.Drawing.Point(712, 224)
        '
        'lblClienteFolio
        '
        Me.lblClienteFolio.AutoSize = True
        Me.lblClienteFolio.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClienteFolio.Location = New System.Drawing.Point(9, 54)
        Me.lblClienteFolio.Name = "lblClienteFolio"
        Me.lblClienteFolio.Size = New System.Drawing.Size(163, 17)
        Me.lblClienteFolio.TabIndex = 121
        Me.lblClienteFolio.Text = "Marca (nombre comercial)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(290, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 17)
        Me.Label1.TabIndex = 166
        Me.Label1.Text = "Presentación"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(606, 513)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(268, 59)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 171
        Me.PictureBox1.TabStop = False
        '
        'txtMarca
        '
        Me.txtMarca.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtMarca.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMarca.Location = New System.Drawing.Point(12, 83)
        Me.txtMarca.Name = "txtMarca"
        Me.txtMarca.Size = New System.Drawing.Size(275, 25)
        Me.txtMarca.TabIndex = 173
        '
        'txtPresentacion
        '
        Me.txtPresentacion.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtPresentacion.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPresentacion.Location = New System.Drawing.Point(293, 83)
        Me.txtPresentacion.Name = "txtPresentacion"
        Me.txtPresentacion.Size = New System.Drawing.Size(275, 25)
        Me.txtPresentacion.TabIndex = 174
        '
        'txtDivision
        '
        Me.txtDivision.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtDivision.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDivision.Location = New System.Drawing.Point(574, 83)
        Me.txtDivision.Name = "txtDivision"
        Me.txtDivision.Size = New System.Drawing.Size(275, 25)
        Me.txtDivision.TabIndex = 175
        '
        'txtPropaganda
        '
        Me.txtPropaganda.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtPropaganda.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPropaganda.Location = New System.Drawing.Point(12, 147)
        Me.txtPropaganda.Name = "txtPropaganda"
        Me.txtPropaganda.Size = New System.Drawing.Size(275, 25)
        Me.txtPropaganda.TabIndex = 176
        '
        'txtLaboratorio
        '
        Me.txtLaboratorio.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtLaboratorio.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLaboratorio.Location = New System.Drawing.Point(293, 147)
        Me.txtLaboratorio.Name = "txtLaboratorio"
        Me.txtLaboratorio.Size = New System.Drawing.Size(275, 25)
        Me.txtLaboratorio.TabIndex = 177
        '
        'txtRegistro
        '
        Me.txtRegistro.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtRegistro.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRegistro.Location = New System.Drawing.Point(574, 147)
        Me.txtRegistro.Name = "txtRegistro"
        Me.txtRegistro.Size = New System.Drawing.Size(275, 25)
        Me.txtRegistro.TabIndex = 178
        '
        'txtClasificacionSSA
        '
        Me.txtClasificacionSSA.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtClasificacionSSA.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClasificacionSSA.Location = New System.Drawing.Point(12, 224)
        Me.txtClasificacionSSA.Name = "txtClasificacionSSA"
        Me.txtClasificacionSSA.Size = New System.Drawing.Size(275, 25)
        Me.txtClasificacionSSA.TabIndex = 179
        '
        'txtFechaAct
        '
        Me.txtFechaAct.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.txtFechaAct.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFechaAct.Location = New System.Drawing.Point(293, 224)
        Me.txtFechaAct.Name = "txtFechaAct"
        Me.txtFechaAct.Size = New System.Drawing.Size(275, 25)
        Me.txtFechaAct.TabIndex = 180
        '
        'lstIngredientes
        '
        Me.lstIngredientes.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstIngredientes.FormattingEnabled = True
        Me.lstIngredientes.Location = New System.Drawing.Point(606, 216)
        Me.lstIngredientes.Name = "lstIngredientes"
        Me.lstIngredientes.Size = New System.Drawing.Size(77, 30)
        Me.lstIngredientes.TabIndex = 181
        Me.lstIngredientes.Visible = False
        '
        'lstIndicaciones
        '
        Me.lstIndicaciones.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstIndicaciones.FormattingEnabled = True
        Me.lstIndicaciones.HorizontalScrollbar = True
        Me.lstIndicaciones.Location = New System.Drawing.Point(293, 294)
        Me.lstIndicaciones.Name = "lstIndicaciones"
        Me.lstIndicaciones.Size = New System.Drawing.Size(275, 212)
        Me.lstIndicaciones.TabIndex = 182
        '
        'lstContraIndicaciones
        '
        Me.lstContraIndicaciones.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstContraIndicaciones.FormattingEnabled = True
        Me.lstContraIndicaciones.HorizontalScrollbar = True
        Me.lstContraIndicaciones.Location = New System.Drawing.Point(574, 294)
        Me.lstContraIndicaciones.Name = "lstContraIndicaciones"
        Me.lstContraIndicaciones.Size = New System.Drawing.Size(275, 212)
        Me.lstContraIndicaciones.TabIndex = 183
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(571, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 17)
        Me.Label2.TabIndex = 177
        Me.Label2.Text = "División"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(571, 118)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 17)
        Me.Label4.TabIndex = 178
        Me.Label4.Text = "Registro"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(9, 118)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 17)
        Me.Label5.TabIndex = 179
        Me.Label5.Text = "Propaganda"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(290, 118)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(77, 17)
        Me.Label6.TabIndex = 184
        Me.Label6.Text = "Laboratorio"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(9, 188)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(105, 17)
        Me.Label7.TabIndex = 185
        Me.Label7.Text = "Clasificación SSA"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(290, 188)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 17)
        Me.Label8.TabIndex = 186
        Me.Label8.Text = "Fecha Actualización"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(9, 269)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(206, 17)
        Me.Label9.TabIndex = 187
        Me.Label9.Text = "Forma farmacéutica y formulación"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(290, 269)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(79, 17)
        Me.Label10.TabIndex = 188
        Me.Label10.Text = "Indicaciones"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(571, 269)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(118, 17)
        Me.Label11.TabIndex = 189
        Me.Label11.Text = "Contraindicaciones"
        '
        'wbFormaFarmaceutica
        '
        Me.wbFormaFarmaceutica.AllowNavigation = False
        Me.wbFormaFarmaceutica.IsWebBrowserContextMenuEnabled = False
        Me.wbFormaFarmaceutica.Location = New System.Drawing.Point(12, 294)
        Me.wbFormaFarmaceutica.Margin = New System.Windows.Forms.Padding(5)
        Me.wbFormaFarmaceutica.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbFormaFarmaceutica.Name = "wbFormaFarmaceutica"
        Me.wbFormaFarmaceutica.Size = New System.Drawing.Size(275, 212)
        Me.wbFormaFarmaceutica.TabIndex = 190
        '
        'catFrmConsultaVademecumProducto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CerrarPantallaEsc = False
        Me.ClientSize = New System.Drawing.Size(880, 575)
        Me.Controls.Add(Me.wbFormaFarmaceutica)
        Me.Controls.Add(Me.txtPresentacion)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtMarca)
        Me.Controls.Add(Me.txtDivision)
        Me.Controls.Add(Me.lblClienteFolio)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtPropaganda)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lstContraIndicaciones)
        Me.Controls.Add(Me.lstIndicaciones)
        Me.Controls.Add(Me.lstIngredientes)
        Me.Controls.Add(Me.txtFechaAct)
        Me.Controls.Add(Me.txtClasificacionSSA)
        Me.Controls.Add(Me.txtRegistro)
        Me.Controls.Add(Me.txtLaboratorio)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "catFrmConsultaVademecumProducto"
        Me.Text = "Información de Marca - Vademecum"
        Me.Controls.SetChildIndex(Me.lblEncabezadoForma, 0)
        Me.Controls.SetChildIndex(Me.txtConsulta, 0)
        Me.Controls.SetChildIndex(Me.btnCerrar, 0)
        Me.Controls.SetChildIndex(Me.grdConsultaRapida, 0)
        Me.Controls.SetChildIndex(Me.PictureBox1, 0)
        Me.Controls.SetChildIndex(Me.txtLaboratorio, 0)
        Me.Controls.SetChildIndex(Me.txtRegistro, 0)
        Me.Controls.SetChildIndex(Me.txtClasificacionSSA, 0)
        Me.Controls.SetChildIndex(Me.txtFechaAct, 0)
        Me.Controls.SetChildIndex(Me.lstIngredientes, 0)
        Me.Controls.SetChildIndex(Me.lstIndicaciones, 0)
        Me.Controls.SetChildIndex(Me.lstContraIndicaciones, 0)
        Me.Controls.SetChildIndex(Me.Label5, 0)
        Me.Controls.SetChildIndex(Me.Label6, 0)
        Me.Controls.SetChildIndex(Me.Label7, 0)
        Me.Controls.SetChildIndex(Me.Label8, 0)
        Me.Controls.SetChildIndex(Me.Label9, 0)
        Me.Controls.SetChildIndex(Me.Label10, 0)
        Me.Controls.SetChildIndex(Me.txtPropaganda, 0)
        Me.Controls.SetChildIndex(Me.Label11, 0)
        Me.Controls.SetChildIndex(Me.Label4, 0)
        Me.Controls.SetChildIndex(Me.lblClienteFolio, 0)
        Me.Controls.SetChildIndex(Me.txtDivision, 0)
        Me.Controls.SetChildIndex(Me.txtMarca, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.txtPresentacion, 0)
        Me.Controls.SetChildIndex(Me.wbFormaFarmaceutica, 0)
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblClienteFolio As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPropaganda As System.Windows.Forms.TextBox
    Friend WithEvents txtDivision As System.Windows.Forms.TextBox
    Friend WithEvents txtPresentacion As System.Windows.Forms.TextBox
    Friend WithEvents txtMarca As System.Windows.Forms.TextBox
    Friend WithEvents txtLaboratorio As System.Windows.Forms.TextBox
    Friend WithEvents txtRegistro As System.Windows.Forms.TextBox
    Friend WithEvents txtClasificacionSSA As System.Windows.Forms.TextBox
    Friend WithEvents txtFechaAct As System.Windows.Forms.TextBox
    Friend WithEvents lstIngredientes As System.Windows.Forms.ListBox
    Friend WithEvents lstIndicaciones As System.Windows.Forms.ListBox
    Friend WithEvents lstContraIndicaciones As System.Windows.Forms.ListBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents wbFormaFarmaceutica As WebBrowser
End Class
