Partial Class cajFrmCapturaVentasProgramasBeneficios
    Inherits BelvoVio.cnfFrmBase

    Public WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Public WithEvents pnlActivarTarjeta As System.Windows.Forms.Panel
End Class
