' Partial definition of a Windows Forms form derived from cnfFrmBase, holding the
' designer-declared controls, the component cleanup and the class-level state. The form combines
' standard labels and buttons with grids, editors, labels and tooltips from the C1, Infragistics
' and Janus control libraries. The Variables region keeps business objects from the ModuloCompras,
' ModuloCatalogos and ProyectoBase libraries alongside typed DataTables, a supplier code and two
' flags. Other parts of the class can share these fields because they sit on the instance.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class comFrmCompras
    Inherits BelvoVio.cnfFrmBase

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when no designer component needs a container, so the check
        ' avoids a null call. Owned components are only disposed on the explicit disposing path,
        ' not during finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both paths, so cnfFrmBase and the Form chain still release their
        ' resources after this class's components are gone.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtDocumento As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblSubTotal As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblImporteOferta As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblImporteDescuento As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblPiezas As System.Windows.Forms.Label
    Friend WithEvents lblDescripcionProducto As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents btnNuevo As System.Windows.Forms.Button
    Friend WithEvents btnGuardar As System.Windows.Forms.Button
    Friend WithEvents tooltipCompras As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents grdDetalleCompra As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents lblTotalPiezas As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblImporteTotal As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtNombreProveedor As C1.Win.C1Input.C1TextBox
    Friend WithEvents lblImporteIVA As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents grdProductosPrecios As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents pnlActualizarPrecioEspecial As System.Windows.Forms.Panel
    Friend WithEvents btnCancelar As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnF9OK As Janus.Windows.EditControls.UIButton
    Friend WithEvents lblImporteBonificacionPorProductoNC As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblImporteBonificacionTotalNC As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblAplicaIVA As System.Windows.Forms.Label

#Region "Variables"

    ''' <summary>
    ''' Class-level Dim makes these private instance fields. Each starts as Nothing, so any code
    ''' using them must assign them first.
    ''' </summary>
    Dim lclsCompras As ModuloCompras.Compras
    Dim lclsPedidos As ModuloCompras.Pedidos
    Dim lclsProveedores As ModuloCatalogos.Proveedores
    Dim lclsProductos As ModuloCatalogos.Productos
    Dim lclsBaseLocal As ProyectoBase.ClaseBase
    Dim lclsFolios As ModuloCatalogos.Folios

    ''' <summary>
    ''' Typed DataTables from the dataset libraries, also Nothing until assigned. They hold the
    ''' form's working data, separate from the controls above.
    ''' </summary>
    Dim ldtComprasDetGrid As ModuloCompras.ComprasDS.ComprasDetGridDTDataTable
    Dim ldtPedidosListado As ModuloCompras.PedidosDS.ListadoDTDataTable
    Dim ldtProveedoresListado As ModuloCatalogos.ProveedoresDS.ProveedoresListadoDTDataTable
    Dim ldtProductosPrecios As ModuloCompras.ComprasDS.productosPrecioDTDataTable
    Dim ldtFacturas As ModuloCompras.ComprasDS.FacturaDTDataTable
    Dim ldtExistenciasLote As ModuloInventarios.InventariosLoteDS.ExistenciasLoteDTDataTable

    ''' <summary>
    ''' Integer field that starts at 0 until code on the form assigns a value.
    ''' </summary>
    Dim lCodigoProveedor As Integer

    ''' <summary>
    ''' Both flags start as False. They persist for the form's lifetime and are not reset by
    ''' anything shown here.
    ''' </summary>
    Dim lAbortaChange As Boolean
    Dim lFactura As Boolean

#End Region

End Class
