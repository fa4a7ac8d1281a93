' Sets up the purchases form. The constructor hands the same connection to the base form and to
' every business object, creates the empty typed tables behind the grids and lookups, and loads
' the product list for the configured branch. It then styles the total labels, clears the screen
' and configures the orders grid. configuraGrid binds the purchase-detail grid to
' ldtComprasDetGrid, which must already exist from the constructor, and fixes column visibility,
' read-only state, widths, captions and number formats.
Imports ModuloCatalogos
Imports ModuloInventarios
Imports ModuloCompras

Partial Public Class comFrmCompras
    Inherits cnfFrmBase

    ''' <summary>
    ''' Declared WithEvents so Handles clauses in this class can bind to the textbox's events.
    ''' </summary>
    Public WithEvents txtFolioPedido As C1.Win.C1Input.C1TextBox

    ''' <summary>
    ''' Kept from the constructor argument; its prCodigoSucursal chooses the branch whose products
    ''' are loaded.
    ''' </summary>
    Dim lClsConfiguracionGeneral As ModuloCatalogos.ConfiguracionGeneral
    Friend lPrefijoPedido As String = ""


    Public Sub New(ByVal cn As Torvavan.ConexionSQL.Conexion, ByVal cnf As ModuloCatalogos.ConfiguracionGeneral)
        ' The base constructor receives the connection before InitializeComponent builds the
        ' controls.
        MyBase.New(cn)
        'Aquí va el tratamiento para capturar errores
        Try
            InitializeComponent()
            Me.CerrarPantallaEsc = True
            ' Must be assigned before the product load below reads prCodigoSucursal, or that call
            ' would hit a null reference.
            lClsConfiguracionGeneral = cnf

            ' All business objects share the connection passed in, so they work against the same
            ' database session object.
            lclsCompras = New Compras(cn)
            lclsPedidos = New Pedidos(cn)
            lclsProveedores = New Proveedores(cn)
            lclsProductos = New Productos(cn)
            lclsBaseLocal = New ProyectoBase.ClaseBase(cn)
            lclsFolios = New Folios(cn)


            ' New, empty typed tables; the detail grid binds to ldtComprasDetGrid in
            ' configuraGrid.
            ldtComprasDetGrid = New ComprasDS.ComprasDetGridDTDataTable
            ldtPedidosListado = New PedidosDS.ListadoDTDataTable
            ldtProveedoresListado = New ProveedoresDS.ProveedoresListadoDTDataTable
            ldtProductosPrecios = New ComprasDS.productosPrecioDTDataTable
            ldtFacturas = New ComprasDS.FacturaDTDataTable
            ldtExistenciasLote = New InventariosLoteDS.ExistenciasLoteDTDataTable

            ' CInt throws if the branch code cannot convert; the Catch below then wraps that
            ' error.
            lclsProductos.FillDataListadoProductos(0, 1, CInt(lClsConfiguracionGeneral.prCodigoSucursal), ldtlistadoProductos, 1)
            MuestraEtiquetaResaltada(lblTotalPiezas, AlineacionTexto.Derecha)
            MuestraEtiquetaResaltada(lblImporteTotal, AlineacionTexto.Derecha)
            ' Clearing and orders-grid setup run last, once every business object and table above
            ' exists.
            limpiar()
            configuraGridPedidos()
        Catch ex As Exception
            ' Any failure during construction reaches the caller as one exception with the
            ' original kept as InnerException.
            Throw New Exception("Error al tratar de instanciar el formulario de compras", ex)
        End Try
    End Sub

    Private Sub configuraGrid()
        Dim i As Integer
        Try
            With grdDetalleCompra
                .DataSource = ldtComprasDetGrid
                .DataMember = ldtComprasDetGrid.TableName

                ' Runs after binding because the column count comes from the bound table; it
                ' disables resizing on every column of split 0.
                For i = 0 To .Columns.Count - 1
                    .Splits(0).DisplayColumns(i).AllowSizing = False
                Next

                ' Rows come only from code; users may edit or delete them, and sorting stays off
                ' so row order is kept.
                .AllowAddNew = False
                .AllowDelete = True
                .AllowUpdate = True
                .AllowFilter = True
                .AllowSort = False


                ' Pricing, tax and bonus columns stay in the table but are hidden; importeTotal is
                ' the only one forced visible.
                .Splits(0).DisplayColumns(col.codigoProducto).Visible = False
                .Splits(0).DisplayColumns(col.cantidadPedida).Visible = False
                .Splits(0).DisplayColumns(col.importeOferta).Visible = False
                .Splits(0).DisplayColumns(col.importeFinanciero).Visible = False
                .Splits(0).DisplayColumns(col.codigoTasaIVA).Visible = False
                .Splits(0).DisplayColumns(col.porcentajeTasaIVA).Visible = False
                .Splits(0).DisplayColumns(col.importeTasaIVA).Visible = False
                .Splits(0).DisplayColumns(col.precioPublicoOriginal).Visible = False
                .Splits(0).DisplayColumns(col.costo).Visible = False
                .Splits(0).DisplayColumns(col.precio2).Visible = False
                .Splits(0).DisplayColumns(col.precioEspecial).Visible = False
                .Splits(0).DisplayColumns(col.importeBonificacion).Visible = False
                .Splits(0).DisplayColumns(col.importeTotal).Visible = True

                ' Locked columns cannot be edited, so the visible total cannot be typed over and
                ' stays as the data provides it.
                .Splits(0).DisplayColumns(col.precioPublicoOriginal).Locked = True
                .Splits(0).DisplayColumns(col.costo).Locked = True
                .Splits(0).DisplayColumns(col.precio2).Locked = True
                .Splits(0).DisplayColumns(col.precioEspecial).Locked = True
                .Splits(0).DisplayColumns(col.importeBonificacion).Locked = True
                .Splits(0).DisplayColumns(col.importeTotal).Locked = True

                .Splits(0).DisplayColumns(col.codigoRelacionado).Width = 100
                .Columns(col.codigoRelacionado).Caption = "Código"
                .Splits(0).DisplayColumns(col.descripcionProducto).Width = 225
                .Columns(col.descripcionProducto).Caption = "Decripción"
                .Splits(0).DisplayColumns(col.cantidadCompra).Width = 75
                .Columns(col.cantidadCompra).Caption = "Cantidad"
                ' DataWidth caps the characters entered: 9 for quantities, 8 for prices and 5 for
                ' percentages.
                .Columns(col.cantidadCompra).DataWidth = 9
                .Columns(col.cantidadCompra).NumberFormat = "##,##0.##0"
                .Splits(0).DisplayColumns(col.precioPublico).Width = 75
                .Columns(col.precioPublico).Caption = "Precio Público"
                .Columns(col.precioPublico).DataWidth = 8
                ' Prices show two decimals with group separators, e.g. 1234.5 displays as
                ' 1,234.50.
                .Columns(col.precioPublico).NumberFormat = "##,##0.00"
                .Splits(0).DisplayColumns(col.cantidadPedida).Width = 75
                ' cantidadPedida is hidden above yet still formatted, so showing it only needs
                ' Visible set to True.
                .Columns(col.cantidadPedida).Caption = "Cantidad P."
                .Columns(col.cantidadPedida).DataWidth = 9
                .Columns(col.cantidadPedida).NumberFormat = "##,##0.##0"
                .Splits(0).DisplayColumns(col.precioUnitario).Width = 75
                .Columns(col.precioUnitario).Caption = "Precio Farmacia"
                .Columns(col.precioUnitario).DataWidth = 8
                .Columns(col.precioUnitario).NumberFormat = "##,##0.00"
                .Splits(0).DisplayColumns(col.porcentajeOferta).Width = 75
                .Columns(col.porcentajeOferta).Caption = "% Oferta"
                .Columns(col.porcentajeOferta).DataWidth = 5
                .Columns(col.porcentajeOferta).NumberFormat = "##,##0.00"
                .Splits(0).DisplayColumns(col.porcentajeFinanciero).Width = 75
                .Columns(col.porcentajeFinanciero).Caption = "% Financ"
                .Columns(col.porcentajeFinanciero).DataWidth = 5
                .Columns(col.porcentajeFinanciero).NumberFormat = "##,##0.00"
                .Splits(0).DisplayColumns(col.precioNeto).Width = 75
                .Columns(col.precioNeto).Caption = "Precio Neto"
                .Columns(col.precioNeto).DataWidth = 8
                .Columns(col.precioNeto).NumberFormat = "##,##0.00"
                .Splits(0).DisplayColumns(col.importeTotal).Width = 72
                .Columns(col.importeTotal).Caption = "Total"
                .Columns(col.importeTotal).DataWidth = 8
                .Columns(col.importeTotal).NumberFormat = "##,##0.00"

                ' Highlights only the current cell instead of the whole row.
                .MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightCell

            End With
        Catch ex As Exception
            ' Grid setup errors are wrapped the same way as construction errors, keeping the
            ' original as InnerException.
            Throw New Exception("Error al tratar de configurar el grid", ex)
        End Try
    End Sub

End Class
