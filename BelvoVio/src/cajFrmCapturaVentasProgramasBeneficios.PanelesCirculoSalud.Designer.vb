Partial Class cajFrmCapturaVentasProgramasBeneficios
    Inherits cnfFrmBase

    Public WithEvents pnlCSActualizarCliente As System.Windows.Forms.Panel
    Public WithEvents pnlCSPanelNoProductos As System.Windows.Forms.Panel
End Class
