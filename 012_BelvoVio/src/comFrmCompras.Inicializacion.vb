Imports ModuloCatalogos
Imports ModuloInventarios
Imports ModuloCompras

Partial Public Class comFrmCompras
    Inherits cnfFrmBase

    Public WithEvents txtFolioPedido As C1.Win.C1Input.C1TextBox

    Dim lClsConfiguracionGeneral As ModuloCatalogos.ConfiguracionGeneral
    Friend lPrefijoPedido As String = ""


    Public Sub New(ByVal cn As Torvavan.ConexionSQL.Conexion, ByVal cnf As ModuloCatalogos.ConfiguracionGeneral)
        MyBase.New(cn)
        'Aquí va el tratamiento para capturar errores
        Try
            InitializeComponent()
            Me.CerrarPantallaEsc = True
            ' The configuration has to be stored before the product listing below reads the branch
            ' code from it.
            lClsConfiguracionGeneral = cnf

            ' Every data class shares the one connection passed in.
            lclsCompras = New Compras(cn)
            lclsPedidos = New Pedidos(cn)
            lclsProveedores = New Proveedores(cn)
            lclsProductos = New Productos(cn)
            lclsBaseLocal = New ProyectoBase.ClaseBase(cn)
            lclsFolios = New Folios(cn)


            ' The tables are created empty here, so later fills and grid bindings have an object
            ' to work on.
            ldtComprasDetGrid = New ComprasDS.ComprasDetGridDTDataTable
            ldtPedidosListado = New PedidosDS.ListadoDTDataTable
            ldtProveedoresListado = New ProveedoresDS.ProveedoresListadoDTDataTable
            ldtProductosPrecios = New ComprasDS.productosPrecioDTDataTable
            ldtFacturas = New ComprasDS.FacturaDTDataTable
            ldtExistenciasLote = New InventariosLoteDS.ExistenciasLoteDTDataTable

            ' CInt throws if the branch code cannot be converted. Like any failure in this block,
            ' that ends in the wrapped exception below.
            lclsProductos.FillDataListadoProductos(0, 1, CInt(lClsConfiguracionGeneral.prCodigoSucursal), ldtlistadoProductos, 1)
            MuestraEtiquetaResaltada(lblTotalPiezas, AlineacionTexto.Derecha)
            MuestraEtiquetaResaltada(lblImporteTotal, AlineacionTexto.Derecha)
            limpiar()
            configuraGridPedidos()
        Catch ex As Exception
            ' The original error is kept as InnerException. Because the constructor throws, no
            ' partly built form reaches the caller.
            Throw New Exception("Error al tratar de instanciar el formulario de compras", ex)
        End Try
    End Sub

    Private Sub configuraGrid()
        Dim i As Integer
        Try
            With grdDetalleCompra
                ' Binding must come first, because the columns addressed by index below are
                ' generated from this table. Every index here follows the column order of
                ' ComprasDetGridDT, so adding or reordering a column in that table shifts every
                ' caption, width and visibility setting.
                .DataSource = ldtComprasDetGrid
                .DataMember = ldtComprasDetGrid.TableName

                ' The loop reads Columns.Count, so it locks the size of whatever columns the bound
                ' table produced. It only works after the binding above.
                For i = 0 To .Columns.Count - 1
                    .Splits(0).DisplayColumns(i).AllowSizing = False
                Next

                ' Rows cannot be added from the grid, only by code. The user can still edit and
                ' delete them.
                .AllowAddNew = False
                .AllowDelete = True
                .AllowUpdate = True
                .AllowFilter = True
                .AllowSort = False


                .Splits(0).DisplayColumns(0).Visible = False
                .Splits(0).DisplayColumns(4).Visible = False
                .Splits(0).DisplayColumns(8).Visible = False
                .Splits(0).DisplayColumns(10).Visible = False
                .Splits(0).DisplayColumns(11).Visible = False
                .Splits(0).DisplayColumns(12).Visible = False
                .Splits(0).DisplayColumns(13).Visible = False
                .Splits(0).DisplayColumns(15).Visible = False
                .Splits(0).DisplayColumns(16).Visible = False
                .Splits(0).DisplayColumns(17).Visible = False
                .Splits(0).DisplayColumns(18).Visible = False
                .Splits(0).DisplayColumns(19).Visible = False
                .Splits(0).DisplayColumns(20).Visible = True

                ' Columns 15 through 20 are read-only. Of these only 20, the Total, is shown, so
                ' it can be seen but never typed over.
                .Splits(0).DisplayColumns(15).Locked = True
                .Splits(0).DisplayColumns(16).Locked = True
                .Splits(0).DisplayColumns(17).Locked = True
                .Splits(0).DisplayColumns(18).Locked = True
                .Splits(0).DisplayColumns(19).Locked = True
                .Splits(0).DisplayColumns(20).Locked = True

                .Splits(0).DisplayColumns(1).Width = 100
                .Columns(1).Caption = "Código"
                .Splits(0).DisplayColumns(2).Width = 225
                .Columns(2).Caption = "Decripción"
                .Splits(0).DisplayColumns(3).Width = 75
                .Columns(3).Caption = "Cantidad"
                ' DataWidth caps the characters accepted in a cell: nine for quantities, eight for
                ' prices and totals, and five for percentages.
                .Columns(3).DataWidth = 9
                .Columns(3).NumberFormat = "##,##0.##0"
                .Splits(0).DisplayColumns(5).Width = 75
                .Columns(5).Caption = "Precio Público"
                .Columns(5).DataWidth = 8
                .Columns(5).NumberFormat = "##,##0.00"
                .Splits(0).DisplayColumns(4).Width = 75
                .Columns(4).Caption = "Cantidad P."
                .Columns(4).DataWidth = 9
                .Columns(4).NumberFormat = "##,##0.##0"
                .Splits(0).DisplayColumns(6).Width = 75
                .Columns(6).Caption = "Precio Farmacia"
                .Columns(6).DataWidth = 8
                .Columns(6).NumberFormat = "##,##0.00"
                .Splits(0).DisplayColumns(7).Width = 75
                .Columns(7).Caption = "% Oferta"
                .Columns(7).DataWidth = 5
                .Columns(7).NumberFormat = "##,##0.00"
                .Splits(0).DisplayColumns(9).Width = 75
                .Columns(9).Caption = "% Financ"
                .Columns(9).DataWidth = 5
                .Columns(9).NumberFormat = "##,##0.00"
                .Splits(0).DisplayColumns(14).Width = 75
                .Columns(14).Caption = "Precio Neto"
                .Columns(14).DataWidth = 8
                .Columns(14).NumberFormat = "##,##0.00"
                .Splits(0).DisplayColumns(20).Width = 72
                .Columns(20).Caption = "Total"
                .Columns(20).DataWidth = 8
                .Columns(20).NumberFormat = "##,##0.00"

                ' Only the current cell is highlighted, not the whole row.
                .MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightCell

            End With
        Catch ex As Exception
            ' Any setup failure reaches the caller as a single exception, with the grid error kept
            ' as the inner exception.
            Throw New Exception("Error al tratar de configurar el grid", ex)
        End Try
    End Sub

End Class
