Partial Class cajFrmRegistroFacturas
    Inherits BelvoVio.cnfFrmBase

    Friend WithEvents pnlListadoVentas As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtFiltro As C1.Win.C1Input.C1TextBox
    Friend WithEvents rb3Meses As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents rbMes As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents rbSemana As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents grdDetalleVenta As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents grdListadoVentas As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents lblCliente As System.Windows.Forms.Label
    Friend WithEvents btnFacturar As System.Windows.Forms.Button
    Friend WithEvents btnBuscar As System.Windows.Forms.Button
    Friend WithEvents btnGuardar As System.Windows.Forms.Button
    Friend WithEvents VentasListadoDS1 As ModuloVentas.VentasListadoDS
    Friend WithEvents pnlFacturacionVentas As System.Windows.Forms.Panel
    Friend WithEvents grdVentasFacturacion As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCodigoPostal As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtEstado As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtCiudad As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtColonia As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtDireccion As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtRFC As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtNombreCliente As C1.Win.C1Input.C1TextBox
    Friend WithEvents ttmFacturas As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents grdTotales As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents txtCliente As C1.Win.C1Input.C1TextBox
    Friend WithEvents btnSupr As System.Windows.Forms.Button
    Friend WithEvents lblEstatus As System.Windows.Forms.Label
    Friend WithEvents lblEtiquetaEstatus As System.Windows.Forms.Label
    Friend WithEvents lblFechaFactura As System.Windows.Forms.Label
    Friend WithEvents lblEtiquetaFecha As System.Windows.Forms.Label
    Friend WithEvents lblFolioFactura As System.Windows.Forms.Label
    Friend WithEvents lblEtiquetaFolio As System.Windows.Forms.Label
    Protected WithEvents btnBuscarFactura As System.Windows.Forms.Button
    Friend WithEvents pnlListadoFacturas As System.Windows.Forms.Panel
    Friend WithEvents txtFiltroFactura As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents rdbFactura3Meses As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents rdbFacturaMes As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents rdbFacturaSemana As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents grdListadoFacturas As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents btnCancelarFactura As System.Windows.Forms.Button
    Friend WithEvents btnImprimir As System.Windows.Forms.Button
    Friend WithEvents grdDetalleFactura As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents btnFacturaGlobal As System.Windows.Forms.Button
    Friend WithEvents pnlFacturaGlobal As System.Windows.Forms.Panel

End Class
