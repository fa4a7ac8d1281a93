Partial Class mdiFrmMenu
    Inherits System.Windows.Forms.Form

    Friend WithEvents chkNMTImprimirTicket As System.Windows.Forms.CheckBox
    Friend WithEvents btnNMTAceptar As Janus.Windows.EditControls.UIButton
    Friend WithEvents lblNMTCorreo As System.Windows.Forms.Label
    Friend WithEvents txtNMTCorreoCliente As C1.Win.C1Input.C1TextBox
    Friend WithEvents lblNMTCP As System.Windows.Forms.Label
    Friend WithEvents pnlNMTDevoluciones As System.Windows.Forms.Panel
    Friend WithEvents lblNMTImprimirTicketDevoluciones As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents chkNMTImprimirTicketDevoluciones As System.Windows.Forms.CheckBox
    Friend WithEvents btnNMTAceptarDevoluciones As Janus.Windows.EditControls.UIButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtNMTCorreoClienteDevoluciones As C1.Win.C1Input.C1TextBox
    Private WithEvents temporizadorDescargas As System.Timers.Timer
    Private WithEvents ServidorLicencia As ServidorLicenciasDll.SocketClienteCls
End Class
