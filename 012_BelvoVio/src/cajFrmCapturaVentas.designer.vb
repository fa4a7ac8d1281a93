Partial Class cajFrmCapturaVentas
    Inherits BelvoVio.cnfFrmBase

    Friend WithEvents lblNombreCliente As System.Windows.Forms.Label
    Friend WithEvents lblTipoVenta As System.Windows.Forms.Label
    Friend WithEvents lblFechaHora As System.Windows.Forms.Label
    Friend WithEvents lblArticulos As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblCantidadArticulos As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblTotalVenta As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblImporteTotalVenta As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblCajero As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnCambiarCliente As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnF4CantidadProductos As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnSupr As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnF9Pendiente As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnF12Totalizar As Infragistics.Win.Misc.UltraButton
    Friend WithEvents tabVentasPendientes As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents JanusSuperTip1 As Janus.Windows.Common.JanusSuperTip
    Friend WithEvents VentasDS1 As ModuloVentas.VentasDS
    Friend WithEvents ProductosDS1 As ModuloCatalogos.ProductosDS
    Friend WithEvents txtEntradaDatos As C1.Win.C1Input.C1TextBox
    Friend WithEvents tmrHora As System.Windows.Forms.Timer
    Friend WithEvents grdConsulta As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents grdVentasPendientes As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents pnlObservaciones As System.Windows.Forms.Panel
    Friend WithEvents txtObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents pnlFormasPago As System.Windows.Forms.Panel
    Friend WithEvents lblCambio As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblTotalPago As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents picTD As System.Windows.Forms.PictureBox
    Friend WithEvents picTC As System.Windows.Forms.PictureBox
    Friend WithEvents picEfectivo As System.Windows.Forms.PictureBox
    Friend WithEvents FormasPagoDS1 As ModuloCatalogos.FormasPagoDS
    Friend WithEvents grdClientes As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents grdFormasPago As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents grdProductos As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents picCredito As System.Windows.Forms.PictureBox
    Friend WithEvents btnObservacionesCancelar As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnObservacionesAceptar As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnInicializarVenta As Infragistics.Win.Misc.UltraButton
    Public WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents tooltipVentas As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
End Class
