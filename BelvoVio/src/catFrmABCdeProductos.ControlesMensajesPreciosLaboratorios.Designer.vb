Partial Class catFrmABCdeProductos
    Inherits cnfFrmBaseCatalogos

    Friend WithEvents btnDepartamentosAceptar As Janus.Windows.EditControls.UIButton
    Friend WithEvents cboProveedores As C1.Win.C1List.C1Combo
    Friend WithEvents btnPruebas As System.Windows.Forms.Button
    Friend WithEvents txtPrecioMaximoPublico As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtDescuento1 As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtDescuento2 As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents pnlMensajes As System.Windows.Forms.Panel
    Public WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grdMensajes As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents btnESCMensajes As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnF9Mensajes As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnMensajes As System.Windows.Forms.Button
    Friend WithEvents cboMensajes As C1.Win.C1List.C1Combo
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents chkSeguimiento As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ProductosDS1 As ModuloCatalogos.ProductosDS
    Friend WithEvents btnCambioPrecios As System.Windows.Forms.Button
    Friend WithEvents pnlCambioPrecios As System.Windows.Forms.Panel
    Public WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grdCambioPrecios As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents btnCambioPreciosCancelar As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnCambioPreciosAceptar As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnImpExpCatalogo As System.Windows.Forms.Button
    Friend WithEvents lblCostoPromedio As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents chkCaducidad As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents btnLaboratorios As System.Windows.Forms.Button
    Friend WithEvents cboLaboratorio As C1.Win.C1List.C1Combo
    Friend WithEvents lblLaboratorio As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents pnlLaboratorios As Panel
    Public WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grdLaboratorios As C1.Win.C1TrueDBGrid.C1TrueDBGrid
End Class
