<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cnfFrmVisorReportes
    Inherits BelvoVio.cnfFrmBase

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cnfFrmVisorReportes))
        Me.crvVisor = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.txtConsulta.Location = New System.Drawing.Point(320, 299)
        Me.txtConsulta.Size = New System.Drawing.Size(165, 22)
        '
        'crvVisor
        '
        Me.crvVisor.ActiveViewIndex = -1
        Me.crvVisor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.crvVisor.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.crvVisor.Location = New System.Drawing.Point(-1, 34)
        Me.crvVisor.Name = "crvVisor"
        Me.crvVisor.SelectionFormula = ""
        Me.crvVisor.Size = New System.Drawing.Size(880, 565)
        Me.crvVisor.TabIndex = 0
        Me.crvVisor.ViewTimeSelectionFormula = ""
        '
        'cnfFrmVisorReportes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.CerrarPantallaEsc = False
        Me.ClientSize = New System.Drawing.Size(880, 575)
        Me.Controls.Add(Me.crvVisor)
        Me.Name = "cnfFrmVisorReportes"
        Me.Text = "frmVisorReportes"
        Me.Controls.SetChildIndex(Me.crvVisor, 0)
        Me.Controls.SetChildIndex(Me.lblEncabezadoForma, 0)
        Me.Controls.SetChildIndex(Me.txtConsulta, 0)
        Me.Controls.SetChildIndex(Me.grdConsultaRapida, 0)
        Me.Controls.SetChildIndex(Me.btnCerrar, 0)
        CType(Me.grdConsultaRapida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConsulta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents crvVisor As CrystalDecisions.Windows.Forms.CrystalReportViewer

End Class
