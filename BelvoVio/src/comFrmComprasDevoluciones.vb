' Holds the disposal routine and the private state of a form derived from cnfFrmBase. The state
' includes references to product, supplier, sales, purchase, return, folio, inventory,
' special-configuration and BonificacionesNC objects, client and supplier listing tables and a
' lot-stock table. It also keeps a supplier code and name, an authorizer string, two Short form
' heights and a Boolean flag.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class comFrmComprasDevoluciones
    Inherits cnfFrmBase

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on explicit disposal, and only when it was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs whether or not disposing is true, so cnfFrmBase can release its own
        ' resources.
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Private lClsProductos As ModuloCatalogos.Productos
    Private lClsProveedores As ModuloCatalogos.Proveedores
    Private lClsVentas As ModuloVentas.Ventas
    Private lClsCompras As ModuloCompras.Compras
    Private ldtlistadoClientes As ModuloCatalogos.ClientesDS.catClientesDTDataTable
    Private ldtlistadoProveedores As ModuloCatalogos.ProveedoresDS.ProveedoresListadoDTDataTable
    Private lClsDevoluciones As ModuloCompras.Devoluciones
    Private lClsFolios As ModuloCatalogos.Folios
    Private lClsInventarios As ModuloInventarios.Inventarios
    Private lClsConfigEsp As ModuloCatalogos.ConfiguracionesEspeciales
    Private lClsBonificacionesNC As ModuloCompras.BonificacionesNC
    Private lcodigoProveedor As Integer
    Private lnombreProveedor As String
    Private lAutorizo As String
    Private ldtExistenciasLote As ModuloInventarios.InventariosLoteDS.ExistenciasLoteDTDataTable
    Private lAlturaFormaNormal As Short
    Private lAlturaFormaCompleta As Short
    Private lTiempoAire As Boolean
End Class
