<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cnfFrmPublicidad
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
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cnfFrmPublicidad))
        Me.picPublicidad = New System.Windows.Forms.PictureBox()
        Me.lblMensajeBanner = New Infragistics.Win.Misc.UltraLabel()
        Me.timMensajesBanner = New System.Windows.Forms.Timer(Me.components)
        Me.timRecorreImagenes = New System.Windows.Forms.Timer(Me.components)
        Me.wbExplorador = New System.Windows.Forms.WebBrowser()
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPublicidad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblEncabezadoForma
        '
        Me.lblEncabezadoForma.Font = New System.Drawing.Font("Arial", 14.725!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEncabezadoForma.Location = New System.Drawing.Point(0, 37)
        Me.lblEncabezadoForma.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.lblEncabezadoForma.Size = New System.Drawing.Size(395, 34)
        Me.lblEncabezadoForma.Text = "cnfFrmBase"
        '
        'btnCerrar
        '
        Me.btnCerrar.Font = New System.Drawing.Font("Arial", 10.075!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCerrar.Location = New System.Drawing.Point(629, 0)
        Me.btnCerrar.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnCerrar.Size = New System.Drawing.Size(52, 37)
        '
        'txtConsulta
        '
        Me.txtConsulta.Font = New System.Drawing.Font("Arial", 10.075!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConsulta.Location = New System.Drawing.Point(368, 268)
        Me.txtConsulta.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtConsulta.Size = New System.Drawing.Size(189, 23)
        '
        'picPublicidad
        '
        Me.picPublicidad.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.picPublicidad.Image = Global.BelvoVio.My.Resources.Resources.ImagenPublicidadDefault2
        Me.picPublicidad.Location = New System.Drawing.Point(0, -293)
        Me.picPublicidad.Name = "picPublicidad"
        Me.picPublicidad.Size = New System.Drawing.Size(395, 575)
        Me.picPublicidad.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picPublicidad.TabIndex = 0
        Me.picPublicidad.TabStop = False
        '
        'lblMensajeBanner
        '
        Appearance1.ForeColor = System.Drawing.Color.White
        Appearance1.ImageBackground = Global.BelvoVio.My.Resources.Resources.PHEBannerEncabezadoGridTinto
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblMensajeBanner.Appearance = Appearance1
        Me.lblMensajeBanner.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblMensajeBanner.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMensajeBanner.Location = New System.Drawing.Point(0, 0)
        Me.lblMensajeBanner.Name = "lblMensajeBanner"
        Me.lblMensajeBanner.Size = New System.Drawing.Size(395, 37)
        Me.lblMensajeBanner.TabIndex = 121
        Me.lblMensajeBanner.Text = "lblMensajeBanner"
        Me.lblMensajeBanner.WrapText = False
        '
        'timMensajesBanner
        '
        Me.timMensajesBanner.Interval = 250
        '
        'timRecorreImagenes
        '
        Me.timRecorreImagenes.Interval = 5000
        '
        'wbExplorador
        '
        Me.wbExplorador.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.wbExplorador.Location = New System.Drawing.Point(0, 282)
        Me.wbExplorador.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wbExplorador.Name = "wbExplorador"
        Me.wbExplorador.Size = New System.Drawing.Size(395, 343)
        Me.wbExplorador.TabIndex = 149
        Me.wbExplorador.Visible = False
        '
        'cnfFrmPublicidad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.CerrarPantallaEsc = False
        Me.ClientSize = New System.Drawing.Size(395, 625)
        Me.Controls.Add(Me.lblMensajeBanner)
        Me.Controls.Add(Me.picPublicidad)
        Me.Controls.Add(Me.wbExplorador)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Arial", 10.075!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Location = New System.Drawing.Point(0, 650)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "cnfFrmPublicidad"
        Me.Controls.SetChildIndex(Me.wbExplorador, 0)
        Me.Controls.SetChildIndex(Me.txtConsulta, 0)
        Me.Controls.SetChildIndex(Me.picPublicidad, 0)
        Me.Controls.SetChildIndex(Me.lblMensajeBanner, 0)
        Me.Controls.SetChildIndex(Me.lblEncabezadoForma, 0)
        Me.Controls.SetChildIndex(Me.btnCerrar, 0)
        Me.Controls.SetChildIndex(Me.grdConsultaRapida, 0)
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPublicidad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents picPublicidad As System.Windows.Forms.PictureBox
    Friend WithEvents lblMensajeBanner As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents timMensajesBanner As System.Windows.Forms.Timer
    Friend WithEvents timRecorreImagenes As System.Windows.Forms.Timer
    Friend WithEvents wbExplorador As System.Windows.Forms.WebBrowser
End Class
