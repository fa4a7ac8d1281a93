Imports BelvoVio.ModuloInventarios.InventariosDS
Imports BelvoVio.ModuloCatalogos.ClientesDS
Imports BelvoVio.ModuloCatalogos.ProductosDS
Imports BelvoVio.ModuloVentas.VentasDS
Imports BelvoVio.ModuloVentas.VentasDS.VentasDTDataTable
Imports BelvoVio.ModuloVentas.VentasDS.VentasDetDTDataTable
Imports BelvoVio.ModuloVentas.DevolucionesDS
Imports BelvoVio.ModuloCatalogos.ProductoPreciosDS
Imports BelvoVio.ModuloInventarios.InventariosLoteDS
Imports BelvoVio.ModuloCatalogos.FormasPagoDS
Imports BelvoVio.ModuloVentas.VentasDS.VentasPagosDataTable

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public Class cajFrmCapturaDevoluciones
    Inherits BelvoVio.cnfFrmBase

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only when Dispose is called explicitly, not from the finalizer,
        ' and the container stays Nothing when the designer adds no components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form's cleanup must run on both paths, so this call stays outside the If.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

#Region " Variables "

    ' LAS DECLARACIONES DE LAS CLASES, DATASETS, LA HEMOS AGREGADO POR QUE HEMOS IMPLEMENTADO CLASES 
    ' LAS DECLARACIONES POR EJEMPLO DE LA CAPA DE DATOS NO SON NECESARIAS NO LAS EJECUTAMOS CON LAS CLASES
    ' SON PARAMETROS DE ENTRADA Y DE SALIDA DE LOS PROCEDIMIENTOS GUARDADOS.


    ' INSTANCIA DE LA CLASE PRODUCTOS DE CATALOGOS
    Dim lCLProductos As ModuloCatalogos.Productos

    ''' <summary>
    ''' Fields declared with Dim at class level are Private and stay Nothing until assigned.
    ''' </summary>
    Dim lCLClientes As ModuloCatalogos.Clientes

    Dim lCLVentas As ModuloVentas.Ventas
    Dim lCLDevoluciones As ModuloVentas.Devoluciones
    Dim lCLFolios As ModuloCatalogos.Folios
    Dim lCLInventarios As ModuloInventarios.Inventarios

    ' DTS PARA MANIPULAR LAS CONSULTAS
    Dim lDTlistadoClientes As ModuloCatalogos.ClientesDS.catClientesDTDataTable

    Dim ldtFormasDePago As ModuloCatalogos.FormasPagoDS.FormasPagoCapturaDTDataTable
    Dim ldtExistenciasLote As ModuloInventarios.InventariosLoteDS.ExistenciasLoteDTDataTable

    Dim lAutorizo As String  ' codigo del que autorizo la devolucion de la venta

    ' Interbloquear eventos

    ' INDICAR SI EL CLIENTE TIENE CONTRAVALES QUE AFECTEN A LO QUE DEVUELVEN - descontar un contravale x c/cliente devolucion.

    ''' <summary>
    ''' Form heights are kept as Int16, which limits them to 32767 pixels.
    ''' </summary>
    Private lAlturaFormaNormal As Int16
    Private lAlturaFormaCompleta As Int16
    Private lTiempoAire As Boolean
    Private lcodigoCliente As Integer
    Private lnombreCliente As String

    Private lCostoPromedio As Double

    Private lAbortaAfterColEdit As Boolean

    Private lclsFormasPago As ModuloCatalogos.FormasPago
    ''' <summary>
    ''' Contado and credito sales are told apart by comparing against these one-letter codes, so the
    ''' stored sale type has to use exactly these strings.
    ''' </summary>
    Private Const lcVentaContado As String = "C"
    Private Const lcVentaCredito As String = "R"

    Private lNMT As NoMasTickets.POService
    Private nombreCajeroNMT As String

#End Region


End Class
