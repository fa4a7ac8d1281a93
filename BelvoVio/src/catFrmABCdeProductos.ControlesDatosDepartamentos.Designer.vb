Partial Class catFrmABCdeProductos
    Inherits BelvoVio.cnfFrmBaseCatalogos

    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblDepartamento As System.Windows.Forms.Label
    Friend WithEvents txtDescripcion As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblDescripcion As System.Windows.Forms.Label
    Friend WithEvents txtCodigoBarras As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblCodigoBarras As System.Windows.Forms.Label
    Friend WithEvents gpbTipoProducto As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents chkGravaIVA As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chkActivo As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents btnDepartamentos As System.Windows.Forms.Button
    Friend WithEvents cboDepartamento As C1.Win.C1List.C1Combo
    Friend WithEvents tooltipABCProductos As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents grdListadoProductos As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents rdbServicio As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents rdbGranel As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents rdbUnidad As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents grdCodigoBarras As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents grdCodigosProveedor As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents txtMargenPrecioUno As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtMargenPrecioDos As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents DepartamentosDS1 As ModuloCatalogos.DepartamentosDS
    Friend WithEvents grdDepartamentos As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents txtDepartamento As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtCosto As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtExistencia As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtPrecioDos As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtPrecioUno As C1.Win.C1Input.C1TextBox
    Friend WithEvents pnlDepartamentos As System.Windows.Forms.Panel
    Public WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnDepartamentosCancelar As Janus.Windows.EditControls.UIButton
End Class
