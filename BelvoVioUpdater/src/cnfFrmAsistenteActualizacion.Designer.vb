<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cnfFrmAsistenteActualizacion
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cnfFrmAsistenteActualizacion))
        Me.nicActualizacion = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.btnPuntoVenta = New System.Windows.Forms.Button()
        Me.pnlProgresoArchivos = New System.Windows.Forms.Panel()
        Me.lblArchivo = New System.Windows.Forms.Label()
        Me.lblEtiquetaArchivo = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.btnActualizar = New System.Windows.Forms.Button()
        Me.lblPorcentaje = New System.Windows.Forms.Label()
        Me.btnCerrarPuntoVenta = New System.Windows.Forms.Button()
        Me.btnEjecutaScript = New System.Windows.Forms.Button()
        Me.lblEstado = New System.Windows.Forms.Label()
        Me.Imagen = New System.Windows.Forms.PictureBox()
        CType(Me.Imagen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'nicActualizacion
        '
        Me.nicActualizacion.BalloonTipText = "Presione para actualizar el Sistema"
        Me.nicActualizacion.BalloonTipTitle = "BelvoVio"
        Me.nicActualizacion.Icon = CType(resources.GetObject("nicActualizacion.Icon"), System.Drawing.Icon)
        Me.nicActualizacion.Text = "NotifyIcon1"
        '
        'btnPuntoVenta
        '
        Me.btnPuntoVenta.Location = New System.Drawing.Point(167, 279)
        Me.btnPuntoVenta.Name = "btnPuntoVenta"
        Me.btnPuntoVenta.Size = New System.Drawing.Size(138, 23)
        Me.btnPuntoVenta.TabIndex = 0
        Me.btnPuntoVenta.Text = "Abrir Punto de Venta"
        Me.btnPuntoVenta.UseVisualStyleBackColor = True
        Me.btnPuntoVenta.Visible = False
        '
        'pnlProgresoArchivos
        '
        Me.pnlProgresoArchivos.BackColor = System.Drawing.Color.Transparent
        Me.pnlProgresoArchivos.Location = New System.Drawing.Point(412, 161)
        Me.pnlProgresoArchivos.Name = "pnlProgresoArchivos"
        Me.pnlProgresoArchivos.Size = New System.Drawing.Size(115, 74)
        Me.pnlProgresoArchivos.TabIndex = 1
        Me.pnlProgresoArchivos.Visible = False
        '
        'lblArchivo
        '
        Me.lblArchivo.AutoSize = True
        Me.lblArchivo.BackColor = System.Drawing.Color.Transparent
        Me.lblArchivo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArchivo.ForeColor = System.Drawing.Color.DarkRed
        Me.lblArchivo.Location = New System.Drawing.Point(26, 128)
        Me.lblArchivo.Name = "lblArchivo"
        Me.lblArchivo.Size = New System.Drawing.Size(12, 17)
        Me.lblArchivo.TabIndex = 2
        Me.lblArchivo.Text = "."
        '
        'lblEtiquetaArchivo
        '
        Me.lblEtiquetaArchivo.AutoSize = True
        Me.lblEtiquetaArchivo.BackColor = System.Drawing.Color.Transparent
        Me.lblEtiquetaArchivo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEtiquetaArchivo.ForeColor = System.Drawing.Color.DarkRed
        Me.lblEtiquetaArchivo.Location = New System.Drawing.Point(22, 155)
        Me.lblEtiquetaArchivo.Name = "lblEtiquetaArchivo"
        Me.lblEtiquetaArchivo.Size = New System.Drawing.Size(59, 17)
        Me.lblEtiquetaArchivo.TabIndex = 1
        Me.lblEtiquetaArchivo.Text = "Archivo:"
        Me.lblEtiquetaArchivo.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(10, 67)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(479, 23)
        Me.ProgressBar1.TabIndex = 0
        Me.ProgressBar1.Value = 30
        '
        'btnActualizar
        '
        Me.btnActualizar.Location = New System.Drawing.Point(-2, 279)
        Me.btnActualizar.Name = "btnActualizar"
        Me.btnActualizar.Size = New System.Drawing.Size(147, 23)
        Me.btnActualizar.TabIndex = 2
        Me.btnActualizar.Text = "Actualizar Punto de Venta"
        Me.btnActualizar.UseVisualStyleBackColor = True
        Me.btnActualizar.Visible = False
        '
        'lblPorcentaje
        '
        Me.lblPorcentaje.BackColor = System.Drawing.Color.Transparent
        Me.lblPorcentaje.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPorcentaje.ForeColor = System.Drawing.Color.DarkRed
        Me.lblPorcentaje.Location = New System.Drawing.Point(10, 95)
        Me.lblPorcentaje.Name = "lblPorcentaje"
        Me.lblPorcentaje.Size = New System.Drawing.Size(479, 20)
        Me.lblPorcentaje.TabIndex = 4
        Me.lblPorcentaje.Text = "0 %"
        Me.lblPorcentaje.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCerrarPuntoVenta
        '
        Me.btnCerrarPuntoVenta.Location = New System.Drawing.Point(350, 279)
        Me.btnCerrarPuntoVenta.Name = "btnCerrarPuntoVenta"
        Me.btnCerrarPuntoVenta.Size = New System.Drawing.Size(138, 23)
        Me.btnCerrarPuntoVenta.TabIndex = 5
        Me.btnCerrarPuntoVenta.Text = "Cerrar Punto de Venta"
        Me.btnCerrarPuntoVenta.UseVisualStyleBackColor = True
        Me.btnCerrarPuntoVenta.Visible = False
        '
        'btnEjecutaScript
        '
        Me.btnEjecutaScript.Location = New System.Drawing.Point(400, 250)
        Me.btnEjecutaScript.Name = "btnEjecutaScript"
        Me.btnEjecutaScript.Size = New System.Drawing.Size(138, 23)
        Me.btnEjecutaScript.TabIndex = 6
        Me.btnEjecutaScript.Text = "Ejecuta Script"
        Me.btnEjecutaScript.UseVisualStyleBackColor = True
        Me.btnEjecutaScript.Visible = False
        '
        'lblEstado
        '
        Me.lblEstado.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblEstado.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstado.ForeColor = System.Drawing.Color.White
        Me.lblEstado.Image = My.Resources.Resources.PHEBannerEncabezadoGridTinto
        Me.lblEstado.Location = New System.Drawing.Point(0, 0)
        Me.lblEstado.Name = "lblEstado"
        Me.lblEstado.Size = New System.Drawing.Size(499, 50)
        Me.lblEstado.TabIndex = 20
        Me.lblEstado.Text = "Instalando Actualizaciones"
        Me.lblEstado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Imagen
        '
        Me.Imagen.BackColor = System.Drawing.Color.Transparent
        Me.Imagen.BackgroundImage = My.Resources.Resources.system_software_update
        Me.Imagen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Imagen.Location = New System.Drawing.Point(410, 90)
        Me.Imagen.Name = "Imagen"
        Me.Imagen.Size = New System.Drawing.Size(90, 90)
        Me.Imagen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Imagen.TabIndex = 19
        Me.Imagen.TabStop = False
        '
        'cnfFrmAsistenteActualizacion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(499, 172)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblEstado)
        Me.Controls.Add(Me.Imagen)
        Me.Controls.Add(Me.btnEjecutaScript)
        Me.Controls.Add(Me.btnCerrarPuntoVenta)
        Me.Controls.Add(Me.lblPorcentaje)
        Me.Controls.Add(Me.btnActualizar)
        Me.Controls.Add(Me.lblArchivo)
        Me.Controls.Add(Me.pnlProgresoArchivos)
        Me.Controls.Add(Me.lblEtiquetaArchivo)
        Me.Controls.Add(Me.btnPuntoVenta)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(515, 210)
        Me.MinimumSize = New System.Drawing.Size(515, 210)
        Me.Name = "cnfFrmAsistenteActualizacion"
        Me.Text = "BelvoVio - Asistente de Actualización"
        CType(Me.Imagen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents nicActualizacion As System.Windows.Forms.NotifyIcon
    Friend WithEvents btnPuntoVenta As System.Windows.Forms.Button
    Friend WithEvents pnlProgresoArchivos As System.Windows.Forms.Panel
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents lblArchivo As System.Windows.Forms.Label
    Friend WithEvents lblEtiquetaArchivo As System.Windows.Forms.Label
    Friend WithEvents btnActualizar As System.Windows.Forms.Button
    Friend WithEvents lblPorcentaje As System.Windows.Forms.Label
    Friend WithEvents btnCerrarPuntoVenta As System.Windows.Forms.Button
    Friend WithEvents btnEjecutaScript As System.Windows.Forms.Button
    Friend WithEvents Imagen As System.Windows.Forms.PictureBox
    Friend WithEvents lblEstado As System.Windows.Forms.Label

End Class
