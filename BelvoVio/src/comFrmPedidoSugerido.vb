' Runs a suggested purchase order screen for one branch. A working list of products is loaded from
' the saved prepedido, filled by hand or from a server-side sales suggestion, and each row holds a
' quantity to order and a chosen supplier. The list is then either saved back as the prepedido or
' split into one purchase order per ticked supplier. ldtPrePedidosGrid is the list that two grids
' share, and ldtProveedoresPrecios is one price table that feeds the supplier combo, refilled for
' whichever product was last added or focused. Generating orders goes MostrarProveedores →
' btnProveedoresAceptar_Click → Guardar, while lPanelProveedores blocks the list buttons.
Imports System.IO
Imports System.Net
Imports ModuloCatalogos
Imports ModuloCompras


Public Class comFrmPedidoSugerido
    Inherits cnfFrmBase
#Region "Propiedades"

    ''' <summary>
    ''' Loads and saves the prepedido through prPrePedidosGrid and builds orders in prPedidosCabDT
    ''' and prPedidosDetDT; Guardar calls limpiarDatos before each supplier so one order's rows
    ''' never reach the next.
    ''' </summary>
    Dim lclsPedidos As ModuloCompras.Pedidos
    ''' <summary>
    ''' Shared product lookup: each fillData replaces its current record, which
    ''' grdDetallePedido_KeyPress, cboProveedores_GotFocus and Guardar read right after their own
    ''' call. agregarProducto uses a local instance instead.
    ''' </summary>
    Dim lclsProductos As Productos
    ''' <summary>
    ''' Created in Asignacion mode and filled once in the constructor; its LlenaCombo refills the
    ''' price tables for one product at a time.
    ''' </summary>
    Dim lclsProveedores As ModuloCatalogos.Proveedores
    ''' <summary>
    ''' Working list behind both grdDetallePedido and grdInformacionProducto. Each product appears
    ''' once, checked by codigoRelacionado in agregarProducto, and the RowState of its rows drives
    ''' cambios.
    ''' </summary>
    Dim ldtPrePedidosGrid As PedidosDS.PrePedidosGridDTDataTable
    ''' <summary>
    ''' Only data source of cboProveedores, cleared and refilled for one product by agregarProducto
    ''' and cboProveedores_GotFocus. Precio holds the unit-scaled price after any bonus and
    ''' ProveedorPrecio the text the combo shows; grdDetallePedido_AfterColEdit reads it, so it must
    ''' hold the edited row's product.
    ''' </summary>
    Dim ldtProveedoresPrecios As ProveedoresDS.ProveedoresPreciosDTDataTable
    ''' <summary>
    ''' Distinct suppliers of the rows that have a quantity, one check box each, rebuilt by
    ''' MostrarProveedores and read by Guardar and btnProveedoresAceptar_Click.
    ''' </summary>
    Dim ldtSeleccionaProveedores As PedidosDS.ProveedoresDTDataTable
    ''' <summary>
    ''' Set while grdDetallePedido_AfterColEdit writes cells itself, so the edit events those writes
    ''' raise return at once instead of recomputing prices again.
    ''' </summary>
    Dim lAbortaChange As Boolean
    ''' <summary>
    ''' True while the supplier selection panel is open; the list buttons and their function keys
    ''' check it and do nothing meanwhile.
    ''' </summary>
    Dim lPanelProveedores As Boolean

    ''' <summary>
    ''' Ordinals equal the column positions of PrePedidosGridDT. Both grids index columns with them,
    ''' AddPrePedidosGridDTRow takes its arguments in this order, and the handlers below use the
    ''' same positions as bare numbers (1, 4, 5, 6, 7, 13, 14, 15, 16), so reordering the table's
    ''' columns breaks all three.
    ''' </summary>
    Private Enum colPreP As Integer
        codigoSucursal = 0
        codigoProducto = 1
        codigoRelacionado = 2
        descripcionProducto = 3
        pedir = 4
        codigoProveedor = 5
        nombreProveedor = 6
        precioUnitario = 7
        codigoTasaIVA = 8
        importeIVA = 9
        porcentajeTasaIVA = 10
        existenciaActual = 11
        optimo = 12
        sugerido = 13
        precioFarmacia = 14
        precioUnitarioCompra = 15
        porcentajeBonificacion = 16
    End Enum
    ''' <summary>
    ''' Column positions of ProveedoresDT in grdSeleccionaProveedores, matching the argument order
    ''' of AddProveedoresDTRow: check, code, name.
    ''' </summary>
    Private Enum Proveedores As Integer
        pedir = 0
        codigoProveedor = 1
        nombreProveedor = 2
    End Enum

#End Region

#Region "Metodos"

    ''' <summary>
    ''' Order matters here: helpers and tables must exist before configuraGrid binds the grids and
    ''' configuraCombo binds the combo, and the saved prepedido rows are copied in before binding so
    ''' the grid opens with them. ImportRow keeps each copied row's values and RowState.
    ''' </summary>
    Public Sub New(ByVal cn As Torvavan.ConexionSQL.Conexion, ByVal cnf As ConfiguracionGeneral)
        MyBase.New(cn)
        Try
            InitializeComponent()
            CerrarPantallaEsc = True
            lClsConfiguracionGeneral = cnf
            lclsPedidos = New ModuloCompras.Pedidos(cn)
            lClsBase = New ProyectoBase.ClaseBase(cn)
            lclsProductos = New Productos(cn)
            lclsProveedores = New ModuloCatalogos.Proveedores(cn, ProyectoBase.ClaseBase.uTipoConsulta.Asignacion) 'para consultar solo los proveedores que manejan productos de la sucursal.
            lclsProveedores.FillDataListado()
            ldtPrePedidosGrid = New PedidosDS.PrePedidosGridDTDataTable
            ldtProveedoresPrecios = New ProveedoresDS.ProveedoresPreciosDTDataTable
            ldtSeleccionaProveedores = New PedidosDS.ProveedoresDTDataTable
            ' Fills ldtlistadoProductos with the branch's active products; the quick lookup opened
            ' from txtConsulta searches this table.
            lclsProductos.FillDataListadoProductos(0, Productos.vcEstatus.Activo, lClsConfiguracionGeneral.prCodigoSucursal, ldtlistadoProductos, 1)
            ' A False result leaves the list empty; otherwise every saved row is copied, so the
            ' grid's table stays separate from lclsPedidos.prPrePedidosGrid.
            If lclsPedidos.fillDataPrepedido(lClsConfiguracionGeneral.prCodigoSucursal) Then
                For i As Integer = 0 To lclsPedidos.prPrePedidosGrid.Rows.Count - 1
                    ldtPrePedidosGrid.ImportRow(lclsPedidos.prPrePedidosGrid.Item(i))
                Next
            End If
            configuraGrid()
            configuraCombo()
            txtConsulta.Focus()

        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar el formulario de pedido sugerido", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Both detail grids bind to ldtPrePedidosGrid and hide complementary columns: grdDetallePedido
    ''' shows code, description, quantity, supplier and purchase price for editing, while
    ''' grdInformacionProducto is read-only and shows stock, optimum and suggested amount.
    ''' grdSeleccionaProveedores binds to the supplier check list.
    ''' </summary>
    Private Sub configuraGrid()
        Try
            With grdDetallePedido
                .DataSource = ldtPrePedidosGrid
                .DataMember = ldtPrePedidosGrid.TableName
                For i As Integer = 0 To .Columns.Count - 1
                    .Splits(0).DisplayColumns(i).AllowSizing = False
                Next
                .AllowAddNew = False
                .AllowDelete = True
                .AllowUpdate = True
                .AllowFilter = False
                .AllowSort = True
                .FilterBar = True
                .Splits(0).DisplayColumns(colPreP.codigoSucursal).Visible = False
                .Splits(0).DisplayColumns(colPreP.codigoProducto).Visible = False
                .Splits(0).DisplayColumns(colPreP.precioUnitario).Visible = True
                .Splits(0).DisplayColumns(colPreP.codigoProveedor).Visible = False
                .Splits(0).DisplayColumns(colPreP.precioUnitario).Visible = False
                .Splits(0).DisplayColumns(colPreP.codigoTasaIVA).Visible = False
                .Splits(0).DisplayColumns(colPreP.importeIVA).Visible = False
                .Splits(0).DisplayColumns(colPreP.porcentajeTasaIVA).Visible = False
                .Splits(0).DisplayColumns(colPreP.existenciaActual).Visible = False
                .Splits(0).DisplayColumns(colPreP.optimo).Visible = False
                .Splits(0).DisplayColumns(colPreP.sugerido).Visible = False
                .Splits(0).DisplayColumns(colPreP.precioFarmacia).Visible = False
                .Splits(0).DisplayColumns(colPreP.porcentajeBonificacion).Visible = False


                .Splits(0).DisplayColumns(colPreP.codigoRelacionado).Width = 100
                .Columns(colPreP.codigoRelacionado).Caption = "Código"
                .Splits(0).DisplayColumns(colPreP.descripcionProducto).Width = 350
                .Columns(colPreP.descripcionProducto).Caption = "Decripción"
                .Splits(0).DisplayColumns(colPreP.pedir).Width = 90
                .Columns(colPreP.pedir).Caption = "Pedir"
                ' DataWidth 9 limits how many characters the quantity cell takes.
                .Columns(colPreP.pedir).DataWidth = 9
                .Columns(colPreP.pedir).NumberFormat = "##,##0.##0"

                .Splits(0).DisplayColumns(colPreP.nombreProveedor).Width = 200
                .Columns(colPreP.nombreProveedor).Caption = "Proveedor"
                ' Editing the supplier name opens cboProveedores inside the cell;
                ' grdDetallePedido_AfterColEdit copies its chosen value into codigoProveedor and
                ' sets the prices.
                .Columns(colPreP.nombreProveedor).Editor = cboProveedores

                .Splits(0).DisplayColumns(colPreP.precioUnitarioCompra).Width = 90
                .Columns(colPreP.precioUnitarioCompra).Caption = "Precio"
                .Columns(colPreP.precioUnitarioCompra).DataWidth = 9
                .Columns(colPreP.precioUnitarioCompra).NumberFormat = "##,##0.##0"
                ' Locked because the purchase price is set only by agregarProducto and by the
                ' supplier choice in grdDetallePedido_AfterColEdit.
                .Splits(0).DisplayColumns(colPreP.precioUnitarioCompra).Locked = True
                ' Lets the grid write back the supplier name the combo returns.
                ldtPrePedidosGrid.nombreProveedorColumn.ReadOnly = False
                .MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightCell

            End With
            ' Shares the table of grdDetallePedido, so both grids show the same rows; no editing,
            ' sorting or filtering here.
            With grdInformacionProducto
                .DataSource = ldtPrePedidosGrid
                .DataMember = ldtPrePedidosGrid.TableName
                For i As Integer = 0 To .Columns.Count - 1
                    .Splits(0).DisplayColumns(i).AllowSizing = False
                Next
                .AllowAddNew = False
                .AllowDelete = False
                .AllowUpdate = False
                .AllowFilter = False
                .AllowSort = False
                .FilterBar = False
                .Splits(0).DisplayColumns(colPreP.codigoSucursal).Visible = False
                .Splits(0).DisplayColumns(colPreP.codigoProducto).Visible = False
                .Splits(0).DisplayColumns(colPreP.precioUnitario).Visible = False
                .Splits(0).DisplayColumns(colPreP.codigoProveedor).Visible = False
                .Splits(0).DisplayColumns(colPreP.codigoTasaIVA).Visible = False
                .Splits(0).DisplayColumns(colPreP.importeIVA).Visible = False
                .Splits(0).DisplayColumns(colPreP.porcentajeTasaIVA).Visible = False
                .Splits(0).DisplayColumns(colPreP.codigoRelacionado).Visible = False
                .Splits(0).DisplayColumns(colPreP.descripcionProducto).Visible = False
                .Splits(0).DisplayColumns(colPreP.pedir).Visible = False
                .Splits(0).DisplayColumns(colPreP.nombreProveedor).Visible = False
                .Splits(0).DisplayColumns(colPreP.precioFarmacia).Visible = False
                .Splits(0).DisplayColumns(colPreP.precioUnitarioCompra).Visible = False
                .Splits(0).DisplayColumns(colPreP.porcentajeBonificacion).Visible = False

                .Splits(0).DisplayColumns(colPreP.existenciaActual).Width = 80
                .Columns(colPreP.existenciaActual).Caption = "Existencia"
                .Columns(colPreP.existenciaActual).NumberFormat = "##,##0"
                .Splits(0).DisplayColumns(colPreP.optimo).Width = 80
                .Columns(colPreP.optimo).Caption = "Óptimo"
                .Columns(colPreP.optimo).NumberFormat = "##,##0.##0"
                .Splits(0).DisplayColumns(colPreP.sugerido).Width = 85
                .Columns(colPreP.sugerido).Caption = "Sugerido"
                .Columns(colPreP.sugerido).NumberFormat = "##,##0.##0"
            End With
            With grdSeleccionaProveedores
                .DataSource = ldtSeleccionaProveedores
                .DataMember = ldtSeleccionaProveedores.TableName
                For i As Integer = 0 To .Columns.Count - 1
                    .Splits(0).DisplayColumns(i).AllowSizing = False
                Next
                .AllowAddNew = False
                .AllowDelete = False
                .AllowUpdate = True
                .AllowFilter = False
                .AllowSort = False
                .FilterBar = False
                ' Only the check box and the locked supplier name stay visible, so the user can
                ' just tick or untick suppliers.
                .Splits(0).DisplayColumns(Proveedores.codigoProveedor).Visible = False
                .Splits(0).DisplayColumns(Proveedores.pedir).Width = 45
                .Columns(Proveedores.pedir).Caption = ""
                .Splits(0).DisplayColumns(Proveedores.nombreProveedor).Width = 250
                .Columns(Proveedores.nombreProveedor).Caption = "Proveedor"
                .Splits(0).DisplayColumns(Proveedores.nombreProveedor).Locked = True
                ldtPrePedidosGrid.nombreProveedorColumn.ReadOnly = False
                .MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightCell
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el grid", ex)
        End Try
    End Sub
    ''' <summary>
    ''' The combo stores codigoProveedor as its value and nombreProveedor as its text, yet only
    ''' ProveedorPrecio, the name plus the price, is visible in the drop-down. LimitToList keeps the
    ''' cell to listed suppliers, and the combo starts hidden so it only appears as the editor of
    ''' the supplier column.
    ''' </summary>
    Private Sub configuraCombo()
        Dim lCodigoProveedor As String
        Dim lNombreProveedor As String
        Dim lProveedorPrecio As String
        Dim lPrecio As String
        Dim lEstatus As String

        Try
            lCodigoProveedor = ldtProveedoresPrecios.codigoProveedorColumn.ColumnName
            lNombreProveedor = ldtProveedoresPrecios.nombreProveedorColumn.ColumnName
            lProveedorPrecio = ldtProveedoresPrecios.ProveedorPrecioColumn.ColumnName
            lPrecio = ldtProveedoresPrecios.PrecioColumn.ColumnName
            lEstatus = ldtProveedoresPrecios.estatusColumn.ColumnName
            With cboProveedores
                .DataSource = ldtProveedoresPrecios
                .ValueMember = lCodigoProveedor
                .DisplayMember = lNombreProveedor
                .Splits(0).DisplayColumns(lCodigoProveedor).Visible = False
                .Splits(0).DisplayColumns(lEstatus).Visible = False
                .Splits(0).DisplayColumns(lPrecio).Visible = False
                .Splits(0).DisplayColumns(lNombreProveedor).Visible = False
                .Splits(0).DisplayColumns(lProveedorPrecio).Width = 300
                .Splits(0).DisplayColumns(lProveedorPrecio).AllowSizing = False
                .ColumnHeaders = False
                .AutoCompletion = True
                .LimitToList = True
                .SuperBack = True
                .Visible = False
                .Text = ""
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el combo", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Adds one product, given by its related code, to the working list with stock figures, a
    ''' preselected supplier and prices. Figures come from the per-product sales suggestion when it
    ''' exists, otherwise from inventory and department data. Supplier prices are scaled by the
    ''' product's unit, reduced by any bonus, and the cheapest supplier is chosen, favouring the
    ''' configured order supplier. An inactive, unknown or already listed product only shows a
    ''' message and adds nothing.
    ''' </summary>
    Private Sub agregarProducto(ByVal codigoRelacionado As String)
        Try
            ' This local Productos shadows the field, so the shared lookup's current record is
            ' left as it was.
            Dim lclsProductos As New Productos(lcnConexion)
            Dim lclsDepartamentos As New Departamentos(lcnConexion)
            Dim lclsInventarios As New ModuloInventarios.Inventarios(lcnConexion)
            Dim lclsCompras As New Compras(lcnConexion)
            Dim ldtExistencias As New ModuloInventarios.InventariosDS.ExistenciasDTDataTable
            Dim ldtTempPrePedidosGrid As New PedidosDS.PrePedidosGridDTDataTable
            Dim lCodigoProducto As Integer
            Dim lDescripcionProducto As String
            Dim lExistenciaActual As Double
            Dim ldFechaActual As Date
            Dim lGeneraIVA As Boolean
            Dim lImporteIVA As Double
            Dim lOptimo As Integer
            Dim lCodigoDescripcionDepto As Integer
            Dim lExistenciaOptima As Double
            Dim lBandera As Boolean
            Dim lNombreProveedor As String = ""
            Dim lCodigoProveedor As Integer = 0
            Dim lPrecioUnitario As Double
            Dim lDescuento As Double = 0.0
            Dim lPorcentajeDescuento As Double = 0.0
            Dim lSugerido As Double = 0.0
            Dim lUnidad As Short
            Dim lPrecioFarmacia As Double
            Dim lPrecioProveedorCero As Double = 0.0

            ' Today's date, used for the inventory year and to find bonuses valid now.
            ldFechaActual = lclsPedidos.FechaActual(lcnConexion, ProyectoBase.ClaseBase.uTipoFecha.[Date])
            If lclsProductos.fillData(codigoRelacionado) Then
                ' Only products whose estatus is "A" may be added.
                If lclsProductos.prUnRegistro(ModuloCatalogos.Productos.campo.estatus) = "A" Then
                    With lclsProductos
                        ' Unit of the first code row; the cost and every supplier price are
                        ' multiplied by it so they refer to the same pack. Example: cost 12.5 with
                        ' unit 6 gives 75.
                        lUnidad = .prProductosCodigosDT.Item(0).unidad()
                        lCodigoProducto = .prUnRegistro(ModuloCatalogos.Productos.campo.codigoProducto)
                        lDescripcionProducto = .prUnRegistro(ModuloCatalogos.Productos.campo.descripcionProducto)
                        ' Both start as cost times unit; lPrecioProveedorCero is later replaced by
                        ' the chosen supplier's price, while lPrecioFarmacia stays in the row as
                        ' the fallback price.
                        lPrecioProveedorCero = .prUnRegistro(ModuloCatalogos.Productos.campo.costoPromedio) * lUnidad
                        lPrecioFarmacia = .prUnRegistro(ModuloCatalogos.Productos.campo.costoPromedio) * lUnidad
                        lGeneraIVA = .prUnRegistro(ModuloCatalogos.Productos.campo.generaIVA)
                        lCodigoDescripcionDepto = .prUnRegistro(ModuloCatalogos.Productos.campo.codigoDescripcionDepto)
                    End With
                Else
                    mostrarMensaje(192)
                    Exit Sub
                End If
            Else
                mostrarMensaje(40)
                Exit Sub
            End If

            ' Asking for this one product returns the stock, optimum and suggested values of the
            ' sales suggestion; without a result they are rebuilt below and the suggested amount
            ' is 0.
            If lclsPedidos.fillDataGeneraPrepedidoVentas(lClsConfiguracionGeneral.prCodigoSucursal, ldtTempPrePedidosGrid, lCodigoProducto) Then
                lImporteIVA = ldtTempPrePedidosGrid.Item(0).importeIVA
                lExistenciaActual = ldtTempPrePedidosGrid.Item(0).existenciaActual
                lOptimo = ldtTempPrePedidosGrid.Item(0).optimo
                lSugerido = ldtTempPrePedidosGrid.Item(0).sugerido
            Else
                ' IVA on the unit-scaled cost, only when the product bears tax: cost 75 at rate 16
                ' gives 12.
                lImporteIVA = IIf(lGeneraIVA, lPrecioProveedorCero * (lClsConfiguracionGeneral.prTasaIVASucursal / 100), 0)
                lclsDepartamentos.fillData(lCodigoDescripcionDepto)
                ' Stock and optimum come from the current year's inventory row; with no row both
                ' are 0.
                lclsInventarios.traerExistencias(lCodigoProducto, lClsConfiguracionGeneral.prCodigoSucursal, ldFechaActual.Year.ToString, ldtExistencias, 1)
                If ldtExistencias.Rows.Count > 0 Then
                    lExistenciaActual = ldtExistencias.Item(0).existenciaActual
                    lExistenciaOptima = ldtExistencias.Item(0).inventarioOptimo
                Else
                    lExistenciaActual = 0
                    lExistenciaOptima = 0
                End If
                ' The department factor scales the inventory optimum and Math.Round rounds halves
                ' to even: factor 2 with optimum 7.4 gives 14.8, so 15, while optimum 6.25 gives
                ' 12.5, so 12.
                Dim Factor As Integer = lclsDepartamentos.prUnRegistro(ModuloCatalogos.Departamentos.campo.factorPedidos_Optimo)
                lOptimo = CInt(Math.Round(Factor * lExistenciaOptima, 0))
                lSugerido = 0
            End If

            ' Duplicate check by related code; the code is placed straight into the filter
            ' expression.
            If ldtPrePedidosGrid.Select("codigoRelacionado='" + codigoRelacionado + "'").Length = 0 Then
                ' Stays True while every supplier price is still zero after scaling and bonus; any
                ' non-zero price clears it.
                lBandera = True

                ldtProveedoresPrecios.Clear()
                ' Mode 2 is tried first and mode 1 only when it returns no supplier; the combo
                ' then lists whatever rows these calls leave.
                lclsProveedores.LlenaCombo(lCodigoProducto, ldtProveedoresPrecios, 2)
                If ldtProveedoresPrecios.Rows.Count = 0 Then lclsProveedores.LlenaCombo(lCodigoProducto, ldtProveedoresPrecios, 1)


                ' The typed columns are made writable so the loop can rescale prices and rebuild
                ' the display text; MaxLength 300 leaves room for the name plus the price.
                ldtProveedoresPrecios.PrecioColumn.ReadOnly = False
                ldtProveedoresPrecios.ProveedorPrecioColumn.ReadOnly = False
                ldtProveedoresPrecios.ProveedorPrecioColumn.MaxLength = 300
                For Each lProducto As ModuloCatalogos.ProveedoresDS.ProveedoresPreciosDTRow In ldtProveedoresPrecios
                    ' Scales the supplier's price to the product's unit before any comparison.
                    lProducto.Precio = lProducto.Precio * lUnidad

                    Dim dtBonificacionNC As New ComprasDS.ProductosProveedoresBonificacionNCDTDataTable
                    ' With a bonus valid today, a zero price is first replaced by the cost
                    ' fallback and then reduced: price 100 with 10 percent gives 90.
                    ' lPorcentajeDescuento keeps the last percent found and may be replaced below
                    ' for the chosen supplier.
                    If lclsCompras.FillDataBonificacionNC(ldFechaActual, lProducto.codigoProveedor, lCodigoProducto, dtBonificacionNC) = True Then
                        lPorcentajeDescuento = dtBonificacionNC(0).porcentajeBonificacion
                        lDescuento = IIf(lProducto.Precio = 0, lPrecioProveedorCero, lProducto.Precio) * (dtBonificacionNC(0).porcentajeBonificacion / 100)
                        lProducto.Precio = IIf(lProducto.Precio = 0, lPrecioProveedorCero, lProducto.Precio) - lDescuento

                    End If

                    ' A supplier still at zero shows only its name and takes the cost fallback as
                    ' price, so the sort below never compares a zero; a priced supplier shows
                    ' "name  --  $price".
                    If lProducto.Precio = 0 Then
                        lProducto.ProveedorPrecio = lProducto.nombreProveedor
                        lProducto.Precio = lPrecioProveedorCero
                    Else
                        lBandera = False
                        lProducto.ProveedorPrecio = lProducto.nombreProveedor & "  --  $" & Format(lProducto.Precio, "###,##0.00")
                    End If
                Next

                ' With no supplier rows the product is added without a supplier (code 0, empty
                ' name) and with the cost fallback as price.
                If ldtProveedoresPrecios.Rows.Count <> 0 Then
                    ' A single supplier is selected directly; its name and code are read back from
                    ' the combo.
                    If ldtProveedoresPrecios.Rows.Count = 1 Then
                        cboProveedores.SelectedIndex = 0
                        lNombreProveedor = cboProveedores.Text
                        lCodigoProveedor = CInt(cboProveedores.SelectedValue)
                        lPrecioProveedorCero = ldtProveedoresPrecios.Item(cboProveedores.SelectedIndex).Precio
                    Else
                        Dim lView As New DataView
                        Dim current As Integer
                        Dim Row As ModuloCatalogos.ProveedoresDS.ProveedoresPreciosDTRow
                        Dim Rows() As ModuloCatalogos.ProveedoresDS.ProveedoresPreciosDTRow
                        Dim PrecioProveedorPrincipal As Boolean = False

                        ' The configured order supplier's price is lowered by
                        ' prPorcentajeVentajaProveedor percent only for the comparison. Example:
                        ' advantage 5, that supplier at 104 and another at 100 give 98.8 against
                        ' 100, so it wins.
                        Rows = ldtProveedoresPrecios.Select("codigoProveedor = " & lClsConfiguracionGeneral.prProveedorPedidos)
                        If Rows.Length > 0 Then
                            Rows(0).Precio = (1 - (lClsConfiguracionGeneral.prPorcentajeVentajaProveedor / 100)) * Rows(0).Precio
                            PrecioProveedorPrincipal = True
                        End If

                        ' The choice runs only when some supplier has a real price or the order
                        ' supplier is among them; otherwise no supplier is preselected and the
                        ' user picks one.
                        If Not lBandera Or PrecioProveedorPrincipal Then


                            ' Sorting the default view by Precio puts the cheapest row first.
                            lView = ldtProveedoresPrecios.DefaultView
                            lView.Sort = "Precio"
                            Row = lView(0).Row
                            ' On a tie the order supplier is taken over another supplier with the
                            ' same adjusted price, even when the sort listed the other first.
                            If Row.codigoProveedor <> lClsConfiguracionGeneral.prProveedorPedidos Then
                                For current = 0 To ldtProveedoresPrecios.Rows.Count - 1
                                    If ldtProveedoresPrecios(current).codigoProveedor = lClsConfiguracionGeneral.prProveedorPedidos And Row.Precio = ldtProveedoresPrecios(current).Precio Then
                                        Row = ldtProveedoresPrecios(current)
                                        Exit For
                                    End If
                                Next
                            End If
                            ' Undoes the advantage by dividing by the same factor: 98.8 / 0.95
                            ' gives back 104, so the chosen row and the combo hold the real price
                            ' again.
                            Rows = ldtProveedoresPrecios.Select("codigoProveedor = " & lClsConfiguracionGeneral.prProveedorPedidos)
                            If Rows.Length > 0 Then
                                Rows(0).Precio = Rows(0).Precio / (1 - (lClsConfiguracionGeneral.prPorcentajeVentajaProveedor / 100))
                            End If

                            lCodigoProveedor = Row.codigoProveedor
                            ' Selecting by value moves the combo to that supplier so its Text
                            ' gives the name; lPrecioProveedorCero takes the restored price of the
                            ' chosen row.
                            cboProveedores.SelectedValue = lCodigoProveedor
                            lNombreProveedor = cboProveedores.Text
                            lPrecioProveedorCero = Row.Precio
                        End If
                    End If
                End If

                ' Se establece el precio del proveedor sin IVA, y posteriormente se calcula el IVA por unidad.
                lPrecioUnitario = lPrecioProveedorCero
                ' For a chosen supplier the price list is read again without the unit scaling and
                ' bonus applied above. precioUnitario gets that supplier's price from this fresh
                ' list, or the unit-scaled cost when it is zero or missing, while
                ' precioUnitarioCompra keeps lPrecioProveedorCero; IVA is recomputed from
                ' precioUnitario.
                Dim dtProveedoresTmpPrecios As New ProveedoresDS.ProveedoresPreciosDTDataTable
                If lCodigoProveedor > 0 Then
                    lclsProveedores.LlenaCombo(lCodigoProducto, dtProveedoresTmpPrecios, 2)
                    If dtProveedoresTmpPrecios.Rows.Count = 0 Then lclsProveedores.LlenaCombo(lCodigoProducto, dtProveedoresTmpPrecios, 1)
                    Dim dRows() As ModuloCatalogos.ProveedoresDS.ProveedoresPreciosDTRow
                    dRows = dtProveedoresTmpPrecios.Select("codigoProveedor=" & lCodigoProveedor.ToString)
                    If dRows.Length > 0 Then
                        lPrecioUnitario = IIf(dRows(0).Precio = 0, lPrecioFarmacia, dRows(0).Precio)
                    Else
                        lPrecioUnitario = lPrecioFarmacia
                    End If
                    Dim dtBonificacionNC As New ComprasDS.ProductosProveedoresBonificacionNCDTDataTable
                    ' The chosen supplier's own bonus percent replaces the one left by the loop,
                    ' when that supplier has one.
                    If lclsCompras.FillDataBonificacionNC(ldFechaActual, lCodigoProveedor, lCodigoProducto, dtBonificacionNC) = True Then
                        lPorcentajeDescuento = dtBonificacionNC(0).porcentajeBonificacion
                    End If
                    lImporteIVA = IIf(lGeneraIVA, lPrecioUnitario * (lClsConfiguracionGeneral.prTasaIVASucursal / 100), 0)
                End If
                ' Arguments follow colPreP order; quantity and codigoTasaIVA start at 0 and the
                ' tax percent is 0 for products without IVA. The new row is in state Added, so
                ' cambios reports it.
                ldtPrePedidosGrid.AddPrePedidosGridDTRow(lClsConfiguracionGeneral.prCodigoSucursal, lCodigoProducto, codigoRelacionado, lDescripcionProducto, 0, lCodigoProveedor, lNombreProveedor, lPrecioUnitario, 0, lImporteIVA, IIf(lGeneraIVA, lClsConfiguracionGeneral.prTasaIVASucursal, 0), lExistenciaActual, lOptimo, lSugerido, lPrecioFarmacia, lPrecioProveedorCero, lPorcentajeDescuento)
                Exit Sub
            Else
                mostrarMensaje(78)
                Exit Sub
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de agregar un producto", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Empties the list, the order data and the supplier check list, resets the panel flag and
    ''' clears every filter text of grdDetallePedido.
    ''' </summary>
    Private Sub Limpiar()
        Try
            ldtPrePedidosGrid.Rows.Clear()
            ldtPrePedidosGrid.AcceptChanges()
            lclsPedidos.limpiarDatos()
            ldtSeleccionaProveedores.Rows.Clear()
            lPanelProveedores = False
            For i As Integer = 0 To grdDetallePedido.Columns.Count - 1
                grdDetallePedido.Columns(i).FilterText = ""
            Next

        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar los datos", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True as soon as one row is Added or Modified. Rows marked Deleted do not count, and
    ''' rows removed outright, by Rows.Clear or by Delete followed by AcceptChanges, are no longer
    ''' in the table to be seen.
    ''' </summary>
    Private Function cambios() As Boolean
        Try
            For Each fila As PedidosDS.PrePedidosGridDTRow In ldtPrePedidosGrid
                If fila.RowState <> DataRowState.Unchanged AndAlso fila.RowState <> DataRowState.Deleted Then Return True
            Next
            Return False
        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar los cambios", ex)
        End Try
    End Function
    ''' <summary>
    ''' With True, opens the supplier panel and rebuilds its check list: pending grid edits are
    ''' accepted, then each supplier with at least one row having both a supplier and a non-zero
    ''' quantity is added once, ticked. CerrarPantallaEsc is turned off while the panel is open, and
    ''' the form's KeyDown closes the panel on Esc; False closes the panel and turns it back on.
    ''' </summary>
    Private Sub MostrarProveedores(ByVal bandera As Boolean)
        Try
            If bandera Then
                pnlSeleccionarProveedores.Visible = True
                lPanelProveedores = True
                CerrarPantallaEsc = False
                ldtSeleccionaProveedores.Clear()
                If ldtPrePedidosGrid.Rows.Count > 0 Then
                    ldtPrePedidosGrid.AcceptChanges()
                    For i As Integer = 0 To ldtPrePedidosGrid.Rows.Count - 1
                        With ldtPrePedidosGrid.Item(i)
                            ' Rows with no supplier or with quantity 0 add nothing; the Select
                            ' keeps each supplier once.
                            If Not .codigoProveedor = 0 And Not .pedir = 0 Then
                                If ldtSeleccionaProveedores.Select("codigoProveedor=" & .codigoProveedor.ToString).Length = 0 Then
                                    ldtSeleccionaProveedores.AddProveedoresDTRow(True, .codigoProveedor, .nombreProveedor)
                                End If
                            End If
                        End With
                        ldtSeleccionaProveedores.AcceptChanges()
                    Next
                Else : mostrarMensaje(159) : Exit Sub
                End If
            Else
                pnlSeleccionarProveedores.Visible = False
                lPanelProveedores = False
                CerrarPantallaEsc = True
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de mostrar el grid de proveedores a seleccionar", ex)
        End Try
    End Sub
    Public Sub Nuevo()
        Try
            Limpiar()
        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar la pantalla", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Turns the working list into purchase orders, one per ticked supplier, after confirmation,
    ''' and returns True only after they were saved. Respuesta reports the answer given and is left
    ''' untouched when no supplier is ticked. All orders are written in one transaction; a failure
    ''' rolls it back and restores the list from a copy taken before it started. Printing and file
    ''' upload run after the commit, and their errors do not undo the orders.
    ''' </summary>
    Public Function Guardar(Optional ByRef Respuesta As DialogResult = Nothing) As Boolean
        Dim ldtRespaldoGrid As PedidosDS.PrePedidosGridDTDataTable = Nothing
        Try
            Dim lclsFolio As New Folios(lcnConexion)
            Dim ldtProveedoresGuardar As New Data.DataTable
            Dim ldtpedidos As PedidosDS.PrePedidosGridDTRow()
            Dim lFila As Data.DataRow
            Dim lFechasActuales As Date = lclsPedidos.FechaActual(lcnConexion, ProyectoBase.ClaseBase.uTipoFecha.[Date])
            Dim lFolioPedido As String
            Dim lUnidad As Short
            Dim lDTProductosAPedirPrecios As Data.DataTable

            ' One row per ticked supplier: code, name and, once saved, the folio, later used for
            ' tickets and layout files.
            ldtProveedoresGuardar.Columns.Add("codigoProveedor")
            ldtProveedoresGuardar.Columns.Add("nombreProveedor")
            ldtProveedoresGuardar.Columns.Add("folioPedido")
            lclsPedidos.limpiarDatos()

            For i As Integer = 0 To ldtSeleccionaProveedores.Rows.Count - 1
                With ldtSeleccionaProveedores.Item(i)
                    If .pedir Then
                        lFila = ldtProveedoresGuardar.NewRow
                        lFila.Item("codigoProveedor") = .codigoProveedor
                        lFila.Item("nombreProveedor") = .nombreProveedor
                        lFila.Item("folioPedido") = ""
                        ldtProveedoresGuardar.Rows.Add(lFila)
                    End If
                End With
            Next
            ' Without a ticked supplier a message tells whether the list has rows at all, and
            ' nothing is saved.
            If ldtProveedoresGuardar.Rows.Count > 0 Then
                Select Case mostrarMensaje(76)
                    Case Windows.Forms.DialogResult.Yes
                        Respuesta = Windows.Forms.DialogResult.Yes
                        ' Copy of the list taken before the transaction so the catch can bring
                        ' back rows the loop deletes.
                        ldtRespaldoGrid = DirectCast(ldtPrePedidosGrid.Copy, PedidosDS.PrePedidosGridDTDataTable)
                        lcnConexion.BeginTran()

                        ' Runs the operation "upEPrepedidos" on pedPrepedidos with no parameters,
                        ' inside the same transaction as the orders.
                        lclsPedidos.afectarBD("pedPrepedidos", "upEPrepedidos", "", 1, New Object() {})
                        For i As Integer = 0 To ldtProveedoresGuardar.Rows.Count - 1
                            ' Each supplier gets its own folio from the order folio sequence, one
                            ' header row and its detail rows, saved before the next supplier
                            ' starts.
                            lFolioPedido = lclsFolio.GeneraFolio(ModuloCatalogos.ConfiguracionesEspeciales.Foliadores.Pedidos)
                            With ldtProveedoresGuardar.Rows(i)
                                lclsPedidos.limpiarDatos()
                                ' Header with folio, branch, supplier and today's date; the second
                                ' date and the two status letters are fixed values.
                                lclsPedidos.prPedidosCabDT.AddPedidosCabDTRow(lFolioPedido, lClsConfiguracionGeneral.prCodigoSucursal, .Item("codigoProveedor"), lFechasActuales, #1/1/2009#, "V", "A")
                                'esto es lo que afecta el rendimiento de esta pantalla
                                ldtPrePedidosGrid.AcceptChanges()
                                ' Pending edits are accepted first, then only this supplier's rows
                                ' are taken.
                                ldtpedidos = ldtPrePedidosGrid.Select("codigoProveedor=" & .Item("codigoProveedor").ToString)
                                For j As Integer = 0 To ldtpedidos.Length - 1
                                    With ldtpedidos(j)
                                        ' Rows with quantity 0 stay in the list and are not
                                        ' ordered.
                                        If Not .pedir = 0 Then
                                            'Se obtiene la unidad del producto para dejarlo por unidad. junio2011
                                            If lclsProductos.fillData(.codigoRelacionado) Then
                                                ' List prices refer to the product's unit, and
                                                ' dividing by it stores per-piece prices and IVA:
                                                ' unit 10 and price 250 give 25. A product not found
                                                ' counts as unit 1.
                                                lUnidad = lclsProductos.prProductosCodigosDT.Item(0).unidad
                                            Else
                                                lUnidad = 1
                                            End If

                                            lDTProductosAPedirPrecios = New Data.DataTable
                                            ' With offer data, two rows mean both catalogues exist
                                            ' and the row whose tipoCatalogo is "O" is used; one
                                            ' row is used as it is; with none, the list's
                                            ' precioUnitario is used with zero discounts. Tax data
                                            ' and bonus always come from the list row.
                                            If lclsPedidos.fillDataProductoPrecioOferta(.Item("codigoProveedor"), .codigoProducto, lDTProductosAPedirPrecios) = True Then
                                                ' Ambos Precios
                                                If lDTProductosAPedirPrecios.Rows.Count > 1 Then
                                                    If (lDTProductosAPedirPrecios.Rows(0).Item("tipoCatalogo") = "O") Then
                                                        lclsPedidos.prPedidosDetDT.AddPedidosDetDTRow(lFolioPedido, lClsConfiguracionGeneral.prCodigoSucursal, .codigoProducto, .codigoRelacionado, .pedir, 0, 0, lDTProductosAPedirPrecios.Rows(0).Item("precioUnitario") / lUnidad, lDTProductosAPedirPrecios.Rows(0).Item("descuentoOferta"), lDTProductosAPedirPrecios.Rows(0).Item("porcentajeDescuentoOferta"), lDTProductosAPedirPrecios.Rows(0).Item("descuentoFinanciero"), lDTProductosAPedirPrecios.Rows(0).Item("porcentajeDescuentoFinanciero"), .codigoTasaIVA, .importeIVA / lUnidad, .porcentajeTasaIVA, "V", .porcentajeBonificacion)
                                                    Else
                                                        lclsPedidos.prPedidosDetDT.AddPedidosDetDTRow(lFolioPedido, lClsConfiguracionGeneral.prCodigoSucursal, .codigoProducto, .codigoRelacionado, .pedir, 0, 0, lDTProductosAPedirPrecios.Rows(1).Item("precioUnitario") / lUnidad, lDTProductosAPedirPrecios.Rows(1).Item("descuentoOferta"), lDTProductosAPedirPrecios.Rows(1).Item("porcentajeDescuentoOferta"), lDTProductosAPedirPrecios.Rows(1).Item("descuentoFinanciero"), lDTProductosAPedirPrecios.Rows(1).Item("porcentajeDescuentoFinanciero"), .codigoTasaIVA, .importeIVA / lUnidad, .porcentajeTasaIVA, "V", .porcentajeBonificacion)
                                                    End If
                                                Else 'Solo Precio de Oferta
                                                    lclsPedidos.prPedidosDetDT.AddPedidosDetDTRow(lFolioPedido, lClsConfiguracionGeneral.prCodigoSucursal, .codigoProducto, .codigoRelacionado, .pedir, 0, 0, lDTProductosAPedirPrecios.Rows(0).Item("precioUnitario") / lUnidad, lDTProductosAPedirPrecios.Rows(0).Item("descuentoOferta"), lDTProductosAPedirPrecios.Rows(0).Item("porcentajeDescuentoOferta"), lDTProductosAPedirPrecios.Rows(0).Item("descuentoFinanciero"), lDTProductosAPedirPrecios.Rows(0).Item("porcentajeDescuentoFinanciero"), .codigoTasaIVA, .importeIVA / lUnidad, .porcentajeTasaIVA, "V", .porcentajeBonificacion)
                                                End If
                                            Else ' Ningun Precio de Oferta
                                                lclsPedidos.prPedidosDetDT.AddPedidosDetDTRow(lFolioPedido, lClsConfiguracionGeneral.prCodigoSucursal, .codigoProducto, .codigoRelacionado, .pedir, 0, 0, .precioUnitario / lUnidad, 0, 0, 0, 0, .codigoTasaIVA, .importeIVA / lUnidad, .porcentajeTasaIVA, "V", .porcentajeBonificacion)
                                            End If
                                            ' Marking the row Deleted keeps it out of the
                                            ' prepedido rebuilt below, which copies only rows not
                                            ' Deleted; the backup copy can still bring it back on
                                            ' failure.
                                            ldtpedidos(j).Delete()
                                        End If
                                    End With
                                Next
                                ' A failed save of one order rolls back everything written so far
                                ' and throws, which sends control to the catch below.
                                If Not lclsPedidos.Guardar(False) Then
                                    lcnConexion.RollbackTran()
                                    Throw New Exception("Error al tratar de guardar el pedido del proveedor: " & .Item("codigoProveedor").ToString)
                                End If
                            End With
                            ' The folio is stored only after this supplier's order was saved.
                            ldtProveedoresGuardar.Rows(i).Item("folioPedido") = lFolioPedido
                        Next
                        ' From the commit on, the orders stand even if later steps fail, so the
                        ' backup is dropped.
                        lcnConexion.CommitTran()
                        ldtRespaldoGrid = Nothing


                        mostrarMensaje(33)

                        'Buscamos el Código de la Impresora cada vez que se invoca la función. 02-Dic-2009
                        Try
                            ' Tickets print only when enabled and a printer path is set, one per
                            ' saved folio. An error whose base message is "239" shows the
                            ' printer-unavailable message, other print errors show their own text,
                            ' and any other failure here is swallowed.
                            If lClsConfiguracionGeneral.prImprimirTicketVenta = True And lClsConfiguracionGeneral.prRutaImpresora.Trim <> "" Then
                                If lClsConfiguracionGeneral.existeImpresora = False Then
                                    mostrarMensaje(Mensaje.impresoraNoDisponible)
                                Else
                                    Try
                                        For i As Integer = 0 To ldtProveedoresGuardar.Rows.Count - 1
                                            lclsPedidos.TicketPedido(ldtProveedoresGuardar.Rows(i).Item("folioPedido"), False, lClsConfiguracionGeneral)
                                        Next
                                    Catch ex As Exception
                                        If ex.GetBaseException.Message = "239" Then
                                            mostrarMensaje(Mensaje.impresoraNoDisponible)
                                        Else
                                            mostrarMensaje(ex.GetBaseException.Message, cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                        End If
                                    End Try
                                End If
                            End If
                        Catch ex As Exception
                        End Try

                        'Función que sube el archivo del pedido a generar 28-ene-2010
                        Try
                            ' An exception from one supplier shows a message, and the loop goes
                            ' on with the next one. Errors that subirArchivosPedido handles itself
                            ' only show a message, and the loop goes on.
                            For i As Integer = 0 To ldtProveedoresGuardar.Rows.Count - 1
                                With ldtProveedoresGuardar.Rows(i)
                                    Try
                                        subirArchivosPedido(.Item("codigoProveedor"), .Item("nombreProveedor"), .Item("folioPedido"))
                                    Catch exArchivo As Exception
                                        mostrarMensaje(exArchivo)
                                    End Try
                                End With
                            Next
                        Catch ex As Exception
                        End Try
                        ' Rebuilds the prepedido from the rows not marked Deleted: rows of
                        ' unticked suppliers, rows without a supplier and rows with quantity 0.
                        ' The copy is accepted so its rows enter with state Unchanged.
                        Dim lDtPedido As New PedidosDS.PrePedidosGridDTDataTable
                        For i As Integer = 0 To ldtPrePedidosGrid.Rows.Count - 1
                            With ldtPrePedidosGrid.Rows(i)
                                If Not .RowState = DataRowState.Deleted Then
                                    lDtPedido.ImportRow(ldtPrePedidosGrid.Item(i))
                                    lDtPedido.AcceptChanges()
                                End If
                            End With
                        Next
                        lclsPedidos.prPrePedidosGrid.Clear()
                        lclsPedidos.prPrePedidosGrid = DirectCast(lDtPedido.Copy, PedidosDS.PrePedidosGridDTDataTable)
                        ' GuardarPrePedido(True) stores these leftover rows as the prepedido;
                        ' afterwards the list is emptied whatever the result.
                        If lclsPedidos.GuardarPrePedido(True) Then
                            ldtPrePedidosGrid.AcceptChanges()
                            Limpiar()
                        End If
                        Limpiar()
                        lclsPedidos.limpiarDatos()
                        ldtSeleccionaProveedores.Clear()
                        lPanelProveedores = False
                        For i As Integer = 0 To grdDetallePedido.Columns.Count - 1
                            grdDetallePedido.Columns(i).FilterText = ""
                        Next
                        Return True
                    ' No and Cancel leave the list as it was and return the default False.
                    Case Windows.Forms.DialogResult.No
                        Respuesta = Windows.Forms.DialogResult.No
                        Exit Function
                    Case Windows.Forms.DialogResult.Cancel
                        Respuesta = Windows.Forms.DialogResult.Cancel
                        Exit Function
                End Select
            ElseIf ldtPrePedidosGrid.Rows.Count > 0 Then
                mostrarMensaje(138)
                Exit Function
            Else
                mostrarMensaje(159)
                Exit Function
            End If
            Return False
        Catch ex As Exception
            ' Rolls back and, when the backup exists, replaces the list with it so rows deleted by
            ' the loop reappear; before the Yes answer there is no backup and the list stays as it
            ' is.
            lcnConexion.RollbackTran()
            If ldtRespaldoGrid IsNot Nothing Then
                ldtPrePedidosGrid.Clear()
                ldtPrePedidosGrid.Merge(ldtRespaldoGrid)
            End If
            Throw New Exception("Error al tratar de guardar", ex)
        End Try

    End Function
    ''' <summary>
    ''' Saves the list as the branch's prepedido after confirmation, but only when cambios finds an
    ''' added or modified row, and returns True on a successful save. A failed save returns False
    ''' with Respuesta Yes, which comFrmPedidoSugerido_FormClosing treats as a reason to stay open;
    ''' with no changes Respuesta is left untouched.
    ''' </summary>
    Public Function GuardarPrepedido(Optional ByRef Respuesta As DialogResult = Nothing) As Boolean
        Try

            If cambios() Then
                Select Case mostrarMensaje(36)
                    Case Windows.Forms.DialogResult.Yes
                        Respuesta = Windows.Forms.DialogResult.Yes
                        lclsPedidos.prPrePedidosGrid.Clear()
                        ' A copy is handed over, so the grid's table stays separate from the saved
                        ' one; AcceptChanges afterwards makes cambios False until the next edit.
                        lclsPedidos.prPrePedidosGrid = DirectCast(ldtPrePedidosGrid.Copy, PedidosDS.PrePedidosGridDTDataTable)
                        If lclsPedidos.GuardarPrePedido(True) Then
                            mostrarMensaje(4)
                            ldtPrePedidosGrid.AcceptChanges()
                            Return True
                        End If
                    Case Windows.Forms.DialogResult.No
                        Respuesta = Windows.Forms.DialogResult.No
                        Exit Function
                    Case Windows.Forms.DialogResult.Cancel
                        Respuesta = Windows.Forms.DialogResult.Cancel
                        Exit Function
                End Select
            End If
            Return False
        Catch ex As Exception
            Throw New Exception("Error al tratar de Guardar el prepedido", ex)
        End Try
    End Function

    'Funcón que sube los archivos del Prepedido seleccionado siempre y cuando el Proveedor se rija según los 
    'parámetros que se adaptaron para subir el archivo a la página del Proveedor.
    Private Sub subirArchivosPedido(ByVal codigoProveedor As Integer, ByVal nombreProveedor As String, ByVal folioPedido As String)
        Try
            Dim ldtsConfiguracion As New ConfiguracionGeneralDS
            Dim dt As New Data.DataTable

            Dim archivoCrear As String = ""
            Dim archivoMarcador As String = ""
            Dim lOk As Boolean = False

            'Solo subiremos los prepedidos de los laboratorios que recibirán prepedidos, ya que los Archivos de pedidos via XML los haremos en otro método
            'Ej. de Prepedido: Pedidos NADRO en archivo TXT.
            nombreProveedor = nombreProveedor.ToUpper
            If nombreProveedor.IndexOf("NADRO") > -1 Or nombreProveedor.IndexOf("PROMESA") > -1 _
                Or nombreProveedor.IndexOf("MARZAM") > -1 Or nombreProveedor.IndexOf("FANASA") > -1 Or nombreProveedor.IndexOf("ALMACEN DE DROGAS") > -1 Then
            Else
                Exit Sub
            End If

            'Obtenemos los datos para crear el archivo de layOut, así como el FTP y el Directorio
            lClsConfiguracionGeneral.FillDataLayOut(lClsConfiguracionGeneral.prCodigoSucursal, codigoProveedor, ldtsConfiguracion, 1)

            'si el laboratorio no contiene datos de configuración NO GENERAREMOS NADA, solo cuando contiene datos de configuración.
            If ldtsConfiguracion.LayOutPedidosDT.Rows.Count = 0 Then Exit Sub
            If ldtsConfiguracion.LayOutPedidosDT.Item(0).rutaArchivo.Length = 0 Then Exit Sub

            If nombreProveedor.IndexOf("NADRO") > -1 Then
                ' First four characters of the node, left-padded with zeros, then the folio's last
                ' three: node "12" and a folio ending in 123 give NP000012.123.
                archivoCrear = "NP00" & Strings.Left(ldtsConfiguracion.LayOutPedidosDT(0).nodo.Trim(), 4).PadLeft(4, "0"c) & "." & Strings.Right(folioPedido, 3)
                lclsPedidos.fillDataPedidoNadro(folioPedido, dt)
            ElseIf nombreProveedor.IndexOf("PROMESA") > -1 Then
                ' Uses the folio's last four characters: a folio ending in 0123 gives
                ' BATCHPED0123.DTA.
                archivoCrear = "BATCHPED" & Strings.Right(folioPedido, 4) & ".DTA"
                lclsPedidos.fillDataPedidoPromesa(folioPedido, dt)
            ElseIf nombreProveedor.IndexOf("MARZAM") > -1 Then
                ' Supplier code trimmed, padded to five and cut to five, then the folio's last
                ' three: code "42" and a folio ending in 123 give FF00042123.DAT.
                archivoCrear = "FF" & ldtsConfiguracion.LayOutProveedoresDT(0).codigoPrincipalProveedor.Trim.PadLeft(5, "0"c).Substring(0, 5) & Strings.Right(folioPedido, 3) & ".DAT"
                lclsPedidos.fillDataPedidoMarzam(folioPedido, dt)
            ElseIf nombreProveedor.IndexOf("FANASA") > -1 Then
                Dim lPrecursor As String = "P"
                Dim lPostcursor As String = ldtsConfiguracion.LayOutProveedoresDT(0).codigoPrincipalProveedor.Trim
                ' The folio's last nine characters go through CInt, so leading zeros drop: a tail
                ' 000000123 gives 123 and a name P<code>123.txt. A tail that is not numeric
                ' throws, and the method fails.
                Dim lCorrelativo As Integer = Strings.Right(folioPedido, 9)

                archivoCrear = lPrecursor & lPostcursor & lCorrelativo.ToString & ".txt"
                lclsPedidos.fillDataPedidoFanasa(folioPedido, dt)

            ElseIf nombreProveedor.IndexOf("ALMACEN DE DROGAS") > -1 Then
                ' This case also writes a .M0 marker next to the data file; lOk selects the marker
                ' file and the FtpWebRequest upload below.
                archivoCrear = ldtsConfiguracion.LayOutProveedoresDT(0).codigoPrincipalProveedor & ".PED"
                lclsPedidos.fillDataPedidoADSA(folioPedido, dt)
                archivoMarcador = ldtsConfiguracion.LayOutProveedoresDT(0).codigoPrincipalProveedor & ".M0"
                lOk = True
            End If

            With ldtsConfiguracion.LayOutPedidosDT(0)

                ' Adds the trailing backslash the file names are appended to.
                If Not .rutaArchivo.EndsWith("\") Then .rutaArchivo = .rutaArchivo & "\"

                Try
                    'Creamos el Directorio donde se ubicará el archivo de LayOut
                    'Si ya existe, Entonces No genera o Crea el DIRECTORIO.
                    If System.IO.Directory.Exists(.rutaArchivo) = False Then System.IO.Directory.CreateDirectory(.rutaArchivo)

                    Dim plinea As StreamWriter
                    ' Each row's "datos" column becomes one line; the writer overwrites an
                    ' existing file of the same name.
                    plinea = New StreamWriter(.rutaArchivo & archivoCrear)
                    'ESCRIBIMOS            
                    For i As Integer = 0 To dt.Rows.Count - 1
                        plinea.WriteLine(dt.Rows(i).Item("datos"))
                    Next
                    plinea.Flush()
                    plinea.Close()
                    ' The marker file holds the single line "0".
                    If lOk Then
                        plinea = New StreamWriter(.rutaArchivo & archivoMarcador)
                        plinea.WriteLine("0")
                        plinea.Flush()
                        plinea.Close()
                    End If
                Catch ex As Exception
                    mostrarMensaje("Error al tratar de crear el archivo en la ruta '" + .rutaArchivo + archivoCrear + "'. " + ex.Message, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    Exit Sub
                End Try

                ' Uploads only when directory, user and password are all non-empty; otherwise the
                ' local file is the only output.
                If ldtsConfiguracion.LayOutPedidosDT(0).directorioFTP.Length > 0 And _
                    ldtsConfiguracion.LayOutPedidosDT(0).usuarioFTP.Length > 0 And _
                    ldtsConfiguracion.LayOutPedidosDT(0).passwordFTP.Length > 0 Then

                    ' Suppliers without a marker upload the data file once through WebClient and
                    ' return; the marker case falls through to the two FtpWebRequest uploads
                    ' below.
                    If lOk = False Then
                        'Preparamos la ubicación de la pagina principal del FTP
                        If Not .directorioFTP.EndsWith("/") Then .directorioFTP = .directorioFTP & "/"

                        'Subir el Archivo del LayOut al Dir del FTP.
                        Try
                            Using cliente As New WebClient()
                                cliente.Credentials = New NetworkCredential(.usuarioFTP, .passwordFTP)
                                ' No proxy, so the upload connects straight to the FTP host.
                                cliente.Proxy = Nothing
                                cliente.UploadFile(.directorioFTP & archivoCrear, .rutaArchivo & archivoCrear)
                                Exit Sub
                            End Using
                        Catch ex As Exception
                            mostrarMensaje("Error al tratar de subir el archivo '" + .rutaArchivo + archivoCrear + "' a la ruta '" + .directorioFTP + archivoCrear + "'. " + ex.Message, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                            Exit Sub
                        End Try
                    End If

                    'Preparamos los accesos al FTP y la ubicación del archivo.
                    Dim cantidadBytes As Int32
                    Dim datosEnviar As FileInfo = New FileInfo(ldtsConfiguracion.LayOutPedidosDT(0).rutaArchivo + archivoCrear)
                    Dim Marcador As FileInfo = New FileInfo(ldtsConfiguracion.LayOutPedidosDT(0).rutaArchivo + archivoMarcador)
                    ' The directory is not given a trailing slash on this path, so the separator
                    ' is added when building the URI.
                    Dim peticion As FtpWebRequest = DirectCast(WebRequest.Create(New Uri(ldtsConfiguracion.LayOutPedidosDT(0).directorioFTP + "/" + archivoCrear)), FtpWebRequest)
                    Dim peticionMarcador As FtpWebRequest

                    Dim archivo As FileStream
                    Dim bytesToWriteBuffers As Byte()
                    Dim bytesTransferidos As Int32

                    peticion.Credentials = New NetworkCredential(ldtsConfiguracion.LayOutPedidosDT(0).usuarioFTP, ldtsConfiguracion.LayOutPedidosDT(0).passwordFTP)
                    peticion.KeepAlive = False
                    ' Active mode, binary transfer and no kept-alive connection; ContentLength is
                    ' the local file's size.
                    peticion.UsePassive = False
                    peticion.Method = WebRequestMethods.Ftp.UploadFile
                    peticion.UseBinary = True
                    peticion.ContentLength = datosEnviar.Length
                    cantidadBytes = 2048
                    ' The file is copied in blocks of at most 2048 bytes until Read returns 0.
                    bytesToWriteBuffers = New Byte(cantidadBytes) {}

                    archivo = datosEnviar.OpenRead()

                    Dim corrienteFTP As Stream = Nothing
                    Try
                        corrienteFTP = peticion.GetRequestStream
                        bytesTransferidos = archivo.Read(bytesToWriteBuffers, 0, cantidadBytes)
                        While bytesTransferidos <> 0
                            corrienteFTP.Write(bytesToWriteBuffers, 0, bytesTransferidos)
                            bytesTransferidos = archivo.Read(bytesToWriteBuffers, 0, cantidadBytes)
                        End While

                        corrienteFTP.Close()
                        archivo.Close()
                    Catch ex As Exception
                        ' Both streams are closed before the message so the local file is not left
                        ' open.
                        archivo.Close()
                        If corrienteFTP IsNot Nothing Then corrienteFTP.Close()
                        mostrarMensaje("Error al tratar de subir el archivo '" + .rutaArchivo + archivoCrear + "' a la ruta '" + .directorioFTP + archivoCrear + "'. " + ex.Message, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        Exit Sub
                    End Try

                    ' The marker is uploaded only after the data file went through, with the same
                    ' settings and buffer.
                    peticionMarcador = DirectCast(WebRequest.Create(New Uri(ldtsConfiguracion.LayOutPedidosDT(0).directorioFTP + "/" + archivoMarcador)), FtpWebRequest)
                    peticionMarcador.Credentials = New NetworkCredential(ldtsConfiguracion.LayOutPedidosDT(0).usuarioFTP, ldtsConfiguracion.LayOutPedidosDT(0).passwordFTP)
                    peticionMarcador.KeepAlive = False
                    peticionMarcador.UsePassive = False
                    peticionMarcador.Method = WebRequestMethods.Ftp.UploadFile
                    peticionMarcador.UseBinary = True
                    peticionMarcador.ContentLength = Marcador.Length
                    cantidadBytes = 2048
                    archivo = Marcador.OpenRead()

                    Try
                        Dim corrienteMarcadorFTP As Stream = peticionMarcador.GetRequestStream
                        bytesTransferidos = archivo.Read(bytesToWriteBuffers, 0, cantidadBytes)
                        While bytesTransferidos <> 0
                            corrienteMarcadorFTP.Write(bytesToWriteBuffers, 0, bytesTransferidos)
                            bytesTransferidos = archivo.Read(bytesToWriteBuffers, 0, cantidadBytes)
                        End While

                        corrienteMarcadorFTP.Close()
                        archivo.Close()
                    Catch ex As Exception
                        mostrarMensaje("Error al tratar de subir el archivo '" + .rutaArchivo + archivoMarcador + "' a la ruta '" + .directorioFTP + archivoMarcador + "'. " + ex.Message, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        Exit Sub
                    End Try
                End If

            End With

        Catch ex As Exception
            ' Guardar catches this for each supplier, shows it and goes on with the next one.
            Throw New Exception("Error al tratar de subir el archivo de pedidos del proveedor '" + nombreProveedor + "'", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Adds the product picked in the quick lookup grid and empties the search box for the next
    ''' code.
    ''' </summary>
    Private Sub grdConsultaRapida_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdConsultaRapida.DoubleClick
        Try
            Me.agregarProducto(Me.ConsultaRapidaValorRegresado.ToString)
            txtConsulta.Value = ""
            txtConsulta.Focus()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    Private Sub grdConsultaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdConsultaRapida.KeyDown
        Try

            If e.KeyCode = Windows.Forms.Keys.Enter Then
                Me.agregarProducto(Me.ConsultaRapidaValorRegresado.ToString)
                txtConsulta.Value = ""
                txtConsulta.Focus()
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Typing "?" opens the quick lookup grid over ldtlistadoProductos, searching codigoRelacionado
    ''' and filtering by description, and focus returns to the box so typing goes on. Esc hides the
    ''' grid and keeps only what was typed before the first "?": "75?asp" becomes "75", and text
    ''' starting with "?" is cleared.
    ''' </summary>
    Private Sub txtConsulta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtConsulta.KeyPress
        Try
            Dim tmp As String = ""
            With DirectCast(sender, C1.Win.C1Input.C1TextBox)
                If e.KeyChar = "?" Then
                    GridConsultaRapidaColumnaBusqueda = "codigoRelacionado"
                    GridConsultaRapidaColumnaFiltro = "descripcionProducto"
                    EntradaDatosConsultaRapida = .Name
                    GridConsultaRapidaDT = ldtlistadoProductos
                    FormatoGridConsultaRapidaProductos()
                    Me.grdConsultaRapida.Visible = True
                    Me.grdConsultaRapida.Focus()
                    Me.grdConsultaRapida.Row = 0
                    .Focus()
                    .SelectionStart = .Text.Trim.Length
                End If
                If e.KeyChar = Chr(Keys.Escape) Then
                    Me.grdConsultaRapida.Visible = False
                    If .Text.Trim.Length > 0 Then
                        If .Text.Substring(0, 1) = "?" Then
                            .Text = ""
                        Else
                            For i As Integer = 0 To .Text.Trim.Length - 1
                                If .Text.Substring(i, 1) = "?" Then Exit For
                                tmp = tmp + .Text.Substring(i, 1)
                            Next
                            .Text = tmp
                            Me.grdConsultaRapida.Visible = False
                            .SelectionStart = .Text.Trim.Length
                        End If
                    End If
                End If
            End With
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Column 6 is the supplier name and column 4 the quantity, in colPreP order. After a supplier
    ''' choice the code goes to column 5, the price to column 7, the bonus percent to 16 and the
    ''' price after bonus to 15.
    ''' </summary>
    Private Sub grdDetallePedido_AfterColEdit(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ColEventArgs) Handles grdDetallePedido.AfterColEdit
        Try
            If lAbortaChange Then Exit Sub
            Select Case e.ColIndex
                Case 6 ' Proveedor
                    With grdDetallePedido
                        ' No supplier change is applied while a filter is active.
                        If .FilterActive Then Exit Sub
                        lAbortaChange = True
                        .Item(.Row, 5) = IIf(cboProveedores.SelectedValue Is Nothing, 0, cboProveedores.SelectedValue)
                        Dim lPrecio As Double
                        Dim lPrecioProveedores() As ModuloCatalogos.ProveedoresDS.ProveedoresPreciosDTRow
                        If Not cboProveedores.SelectedValue Is Nothing Then
                            ' Reads ldtProveedoresPrecios, which cboProveedores_GotFocus filled
                            ' for this row's product; a zero or missing price falls back to column
                            ' 14, precioFarmacia.
                            lPrecioProveedores = ldtProveedoresPrecios.Select("codigoProveedor=" & cboProveedores.SelectedValue.ToString)
                            If lPrecioProveedores.Length > 0 Then
                                If lPrecioProveedores(0).Precio > 0 Then
                                    lPrecio = lPrecioProveedores(0).Precio
                                Else
                                    lPrecio = .Item(.Row, 14)
                                End If
                            Else
                                lPrecio = .Item(.Row, 14)
                            End If
                            Dim lDescuento As Double = 0.0
                            Dim lPorcentajeDescuento As Double = 0.0
                            If Not cboProveedores.SelectedValue Is Nothing Then
                                Dim dtBonificacionNC As New ComprasDS.ProductosProveedoresBonificacionNCDTDataTable
                                Dim lclsCompras As New Compras(lcnConexion)
                                Dim ldfechaactual As Date = lclsCompras.FechaActual(ProyectoBase.ClaseBase.uTipoFecha.DateTime)
                                ' A bonus valid now for this supplier and the row's product
                                ' (column 1) reduces the price: 200 with 5 percent puts 190 in
                                ' column 15 while column 7 keeps 200.
                                If lclsCompras.FillDataBonificacionNC(ldfechaactual, CInt(cboProveedores.SelectedValue), .Item(.Row, 1), dtBonificacionNC) = True Then
                                    lPorcentajeDescuento = dtBonificacionNC(0).porcentajeBonificacion
                                    lDescuento = lPrecio * CDbl(dtBonificacionNC(0).porcentajeBonificacion / 100)
                                End If
                            End If
                            .Item(.Row, 7) = lPrecio
                            .Item(.Row, 16) = lPorcentajeDescuento
                            .Item(.Row, 15) = lPrecio - lDescuento
                        End If
                        lAbortaChange = False
                    End With
                Case 4 ' Pedir
                    With grdDetallePedido
                        ' An emptied quantity becomes 0, so pedir never stays DBNull.
                        If .Item(.Row, .Col) Is System.DBNull.Value Then .Item(.Row, .Col) = 0
                    End With
            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    Private Sub grdDetallePedido_BeforeColUpdate(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.BeforeColUpdateEventArgs) Handles grdDetallePedido.BeforeColUpdate
        Try
            Select Case e.ColIndex
                Case 4 ' Pedir
                    With grdDetallePedido
                        ' Same rule before the value is stored: an empty quantity is written as 0.
                        If .Item(.Row, .Col).ToString = "" Then .Item(.Row, .Col) = 0
                    End With
            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    Private Sub grdDetallePedido_Error(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ErrorEventArgs) Handles grdDetallePedido.Error
        Try
            ' Every grid error is marked handled, so the grid shows no dialog of its own for it.
            e.Handled = True
        Catch ex As Exception
        End Try
    End Sub
    Private Sub grdDetallePedido_FilterChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdDetallePedido.FilterChange
        Try
            ' Filtering is done by the shared helper on ldtPrePedidosGrid, since the grid's own
            ' AllowFilter is off.
            filtrarTrueDBGridPorTextCaptura(sender, ldtPrePedidosGrid)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Adds each product of the branch's sales suggestion that is not yet listed and refreshes the
    ''' suggested amount of the listed ones, leaving quantities to order alone. Unless reposition by
    ''' sales is configured, optimums are recalculated first. The wait cursor and label are reset on
    ''' every exit path.
    ''' </summary>
    Private Sub btnTraerPedidoSugerido_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTraerPedidoSugerido.Click
        Try
            If lPanelProveedores = True Then Exit Sub
            Dim lclsProductos As New Productos(lcnConexion)
            Dim lCodigoProducto As Integer = 0
            Dim lRow As PedidosDS.PrePedidosGridDTRow
            Dim lRows() As PedidosDS.PrePedidosGridDTRow
            Dim lArchivo As String = ""
            Dim ldtPedidoSugeridoTemporal As PedidosDS.PrePedidosGridDTDataTable
            ldtPedidoSugeridoTemporal = New PedidosDS.PrePedidosGridDTDataTable

            UseWaitCursor = True
            If lClsConfiguracionGeneral.prpedidosReposicionVenta = False Then
                lblInformacion.Text = "Actualizando Óptimos Espere..."
                lblInformacion.Visible = True
                Refresh()
                lclsPedidos.ActualizarOptimos()
            End If
            lblInformacion.Text = "Calculando el Pedido Sugerido Espere..."
            lblInformacion.Visible = True
            Refresh()

            If lclsPedidos.fillDataGeneraPrepedidoVentas(lClsConfiguracionGeneral.prCodigoSucursal, ldtPedidoSugeridoTemporal, 0) Then
                'Se afecta la grilla
                For Each lRow In ldtPedidoSugeridoTemporal
                    With lRow
                        ' Presence is checked by product code here, while agregarProducto checks
                        ' by related code and asks for the per-product suggestion again.
                        lRows = ldtPrePedidosGrid.Select("codigoProducto=" & .codigoProducto.ToString)
                        ' Si el producto no existe se Agrega
                        If lRows.Length = 0 Then
                            agregarProducto(.codigoRelacionado)
                        Else
                            ' Si el producto existe se actualiza la cantidad sugerida 
                            lRows(0).sugerido = .sugerido
                        End If
                    End With
                Next
                lblInformacion.Visible = False
                UseWaitCursor = False
                Refresh()
            Else
                lblInformacion.Visible = False
                UseWaitCursor = False
                Refresh()
                mostrarMensaje(158)
                txtConsulta.Focus()
            End If
        Catch ex As Exception
            lblInformacion.Visible = False
            UseWaitCursor = False
            Refresh()
            mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Copies column 13, the suggested amount, into column 4, the quantity, for each row of the
    ''' grid's first split.
    ''' </summary>
    Private Sub btnCantidadSugerida_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCantidadSugerida.Click
        Try
            If lPanelProveedores = True Then Exit Sub
            With grdDetallePedido
                For i As Integer = 0 To .Splits(0).Rows.Count - 1
                    .Item(i, 4) = .Item(i, 13) ' Se pide lo sugerido.
                Next
            End With
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    Private Sub btnGenerarPedido_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGenerarPedido.Click
        Try
            If lPanelProveedores = True Then Exit Sub
            MostrarProveedores(True)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    Private Sub btnGuardarPrePedido_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGuardarPrePedido.Click
        Try
            If lPanelProveedores = True Then Exit Sub
            ' An empty list only shows a message; otherwise GuardarPrepedido still asks only when
            ' there are changes.
            If ldtPrePedidosGrid.Rows.Count > 0 Then
                GuardarPrepedido()
            Else
                mostrarMensaje(159)
                Exit Sub
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    Private Sub btnImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            lclsPedidos.TicketPedido("P000000001", False, lClsConfiguracionGeneral)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' F2, F3 and F4 copy the current row's supplier code and name, columns 5 and 6, to other rows
    ''' without recalculating prices, and each needs a supplier on the current row. F2 overwrites
    ''' every row, F3 fills rows without a supplier, and F4 fills the rows right below until one
    ''' already has a supplier: from row 2, with rows 3 and 4 empty and row 5 set, rows 3 and 4
    ''' change.
    ''' </summary>
    Private Sub grdDetallePedido_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdDetallePedido.KeyDown
        Try
            With grdDetallePedido
                Select Case e.KeyCode
                    Case System.Windows.Forms.Keys.F2
                        If .Item(.Row, 5) Is DBNull.Value OrElse .Item(.Row, 5) = 0 Then Exit Sub
                        For i As Integer = 0 To .Splits(0).Rows.Count - 1
                            .Item(i, 5) = .Item(.Row, 5)
                            .Item(i, 6) = .Item(.Row, 6)
                        Next
                        e.Handled = True
                    Case Keys.F3
                        If .Item(.Row, 5) Is DBNull.Value OrElse .Item(.Row, 5) = 0 Then Exit Sub
                        For i As Integer = 0 To .Splits(0).Rows.Count - 1
                            If .Item(i, 5) = 0 Then
                                .Item(i, 5) = .Item(.Row, 5)
                                .Item(i, 6) = .Item(.Row, 6)
                            End If
                        Next
                    Case Keys.F4
                        If .Item(.Row, 5) Is DBNull.Value OrElse .Item(.Row, 5) = 0 Then Exit Sub
                        For i As Integer = .Row + 1 To .Splits(0).Rows.Count - 1
                            If Not .Item(i, 5) = 0 Then Exit For
                            .Item(i, 5) = .Item(.Row, 5)
                            .Item(i, 6) = .Item(.Row, 6)
                        Next
                    Case Windows.Forms.Keys.Delete
                        ' Delete is ignored while the supplier combo is open; otherwise the row is
                        ' removed and accepted at once, so it leaves the table for good.
                        If cboProveedores.Visible = True Then Exit Sub
                        If ldtPrePedidosGrid.Rows.Count > 0 AndAlso .Splits(0).Rows.Count > 0 Then
                            .Delete()
                            ldtPrePedidosGrid.AcceptChanges()
                            .EditActive = False
                        End If
                    Case Windows.Forms.Keys.Back
                        If cboProveedores.Visible = True Then
                            ' Backspace in the open combo clears its selection.
                            cboProveedores.SelectedValue = DBNull.Value
                        End If
                End Select
            End With
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Description and supplier columns take any key, and other columns pass each key except "." to
    ''' CampoNumerico. A dot is allowed only for products whose tipoProducto is "G", and only once:
    ''' it is refused when the quantity cell already holds one.
    ''' </summary>
    Private Sub grdDetallePedido_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles grdDetallePedido.KeyPress
        Try
            Select Case grdDetallePedido.Col
                Case colPreP.descripcionProducto, colPreP.nombreProveedor
                Case Else
                    If e.KeyChar <> "." Then
                        lclsPedidos.CampoNumerico(e.KeyChar, "")
                    Else
                        ' Loads the current row's product into the shared lookup.
                        lclsProductos.fillData(grdDetallePedido.Columns(colPreP.codigoProducto).Value)
                        If lclsProductos.prUnRegistro(ModuloCatalogos.Productos.campo.tipoProducto) <> "G" Then
                            e.Handled = True
                        Else
                            For i As Integer = 0 To grdDetallePedido.Columns(colPreP.pedir).Value.ToString.Trim.Length - 1
                                If grdDetallePedido.Columns(colPreP.pedir).Value.ToString.Substring(i, 1) = "." Then
                                    e.Handled = True
                                End If
                            Next
                        End If
                    End If
            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Enter adds a product. With the lookup grid open, the code is the selected grid row's search
    ''' column, prefixed by what was typed before "?" unless the text starts with it: "75?asp" with
    ''' row code "0123" gives "750123". lsCodigo goes to ObtieneValores and the product added is
    ''' ConsultaRapidaValorRegresado; with the grid closed the typed text is added as the code.
    ''' </summary>
    Private Sub txtConsulta_PreviewKeyDown_1(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles txtConsulta.PreviewKeyDown
        Try
            Dim lsCodigo As String = ""
            With DirectCast(sender, C1.Win.C1Input.C1TextBox)
                If ChrW(e.KeyCode) = "?" Then
                    GridConsultaRapidaColumnaBusqueda = "codigoRelacionado"
                    GridConsultaRapidaColumnaFiltro = "descripcionProducto"
                    EntradaDatosConsultaRapida = .Name
                    GridConsultaRapidaDT = ldtlistadoProductos
                    FormatoGridConsultaRapidaProductos()
                    Me.grdConsultaRapida.Visible = True
                    Me.grdConsultaRapida.Focus()
                    Me.grdConsultaRapida.Row = 0
                    .Focus()
                    .SelectionStart = .Text.Trim.Length
                End If
                If e.KeyCode = Keys.Enter Then
                    ' Empty text does nothing.
                    If txtConsulta.Text = "" Then Exit Sub
                    If grdConsultaRapida.Visible Then
                        lsCodigo = ""
                        If (sender.Text).Substring(0, 1) = "?" Then
                            Me.grdConsultaRapida.Focus()
                            lsCodigo = Me.grdConsultaRapida.Item(Me.grdConsultaRapida.Row, Me.GridConsultaRapidaColumnaBusqueda)
                            lClsBase.ObtieneValores(lsCodigo, 0)
                        Else
                            For i As Integer = 0 To sender.Text.Trim.Length - 1
                                If (sender.Text).Substring(i, 1) = "?" Then Exit For
                                lsCodigo = lsCodigo + (sender.Text).Substring(i, 1)
                            Next
                            lsCodigo = lsCodigo + Me.grdConsultaRapida.Item(Me.grdConsultaRapida.Row, Me.GridConsultaRapidaColumnaBusqueda)
                        End If
                        lClsBase.ObtieneValores(lsCodigo, 0)
                        AvanzarControlEnter = False
                        agregarProducto(ConsultaRapidaValorRegresado.ToString)
                        txtConsulta.Value = ""
                        txtConsulta.Focus()
                    Else
                        AvanzarControlEnter = False
                        agregarProducto(txtConsulta.Text.ToString)
                        txtConsulta.Text = ""
                    End If
                End If
            End With
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Offers to save the list before closing. Because And binds before Or, closing is cancelled
    ''' when the save did not succeed and the answer was Yes (a failed save) or Cancel; No, or no
    ''' pending changes with Respuesta None, lets the form close.
    ''' </summary>
    Private Sub comFrmPedidoSugerido_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            Dim lResultado As DialogResult
            Dim lGuardado As Boolean
            lGuardado = GuardarPrepedido(lResultado)
            If Not lGuardado And lResultado = Windows.Forms.DialogResult.Yes Or _
                Not lGuardado And lResultado = Windows.Forms.DialogResult.Cancel Then e.Cancel = True
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Esc closes the supplier panel when it is open. F6, F7, F8 and F12 call the list buttons,
    ''' each of which does nothing while the panel is open, and F9 accepts the panel only while it
    ''' is open; F10 and F11 do nothing.
    ''' </summary>
    Private Sub comFrmPedidoSugerido_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Escape AndAlso lPanelProveedores Then btnProveedoresCancelar_Click(btnProveedoresCancelar, New System.EventArgs)
            Select Case e.KeyCode
                Case Windows.Forms.Keys.F6
                    btnTraerPedidoSugerido_Click(btnTraerPedidoSugerido, New System.EventArgs)
                Case Windows.Forms.Keys.F7
                    btnCantidadSugerida_Click(btnCantidadSugerida, New System.EventArgs)
                Case Windows.Forms.Keys.F8
                    btnGenerarPedido_Click(btnCantidadSugerida, New System.EventArgs)
                Case Windows.Forms.Keys.F12
                    btnGuardarPrePedido_Click(btnGuardarPrePedido, New System.EventArgs)
                Case Windows.Forms.Keys.F9
                    If lPanelProveedores Then btnProveedoresAceptar_Click(btnProveedoresAceptar, New System.EventArgs)
                Case Windows.Forms.Keys.F10
                Case Windows.Forms.Keys.F11
            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    Private Sub comFrmPedidoSugerido_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            txtConsulta.Focus()
            grdDetallePedido.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightCell
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Refills the shared ldtProveedoresPrecios for the current row's product before the combo
    ''' opens, with the same unit scaling, bonus and labels as agregarProducto. The unit stays 1
    ''' when the product is not found, costoPromedio is taken without unit scaling as the fallback
    ''' for zero prices, and a row without a product code leaves the combo empty.
    ''' </summary>
    Private Sub cboProveedores_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProveedores.GotFocus
        Try
            Dim lclsCompras As New Compras(lcnConexion)
            Dim lfechaActual As Date = lClsBase.FechaActual(ProyectoBase.ClaseBase.uTipoFecha.DateTime)
            Dim lUnidad As Short = 1
            Dim lCodigoProducto As Integer = 0
            Dim lDescuento As Double = 0.0
            Dim lPorcentajeDescuento As Double = 0.0
            Dim lImporteDescuento As Double = 0.0

            ' Val of column 1, codigoProducto.
            lCodigoProducto = Val(grdDetallePedido.Item(grdDetallePedido.Row, 1))

            ldtProveedoresPrecios.Clear()
            If lCodigoProducto > 0 Then
                If lclsProductos.fillData(grdDetallePedido.Item(grdDetallePedido.Row, colPreP.codigoRelacionado)) Then
                    lUnidad = lclsProductos.prProductosCodigosDT.Item(0).unidad
                    lImporteDescuento = lclsProductos.prUnRegistro(ModuloCatalogos.Productos.campo.costoPromedio)
                End If
                lclsProveedores.LlenaCombo(lCodigoProducto, ldtProveedoresPrecios, 2)
                If ldtProveedoresPrecios.Rows.Count = 0 Then lclsProveedores.LlenaCombo(lCodigoProducto, ldtProveedoresPrecios, 1)


                ldtProveedoresPrecios.PrecioColumn.ReadOnly = False
                ldtProveedoresPrecios.ProveedorPrecioColumn.ReadOnly = False
                ' MaxLength 500 leaves room for the name plus the formatted price.
                ldtProveedoresPrecios.ProveedorPrecioColumn.MaxLength = 500
                For Each lProducto As ModuloCatalogos.ProveedoresDS.ProveedoresPreciosDTRow In ldtProveedoresPrecios
                    lProducto.Precio = lProducto.Precio * lUnidad
                    Dim dtBonificacionNC As New ComprasDS.ProductosProveedoresBonificacionNCDTDataTable
                    If lclsCompras.FillDataBonificacionNC(CDate(lfechaActual), CInt(lProducto.codigoProveedor), CInt(lCodigoProducto), dtBonificacionNC) = True Then
                        lPorcentajeDescuento = dtBonificacionNC(0).porcentajeBonificacion
                        lDescuento = IIf(lProducto.Precio = 0, lImporteDescuento, lProducto.Precio) * (dtBonificacionNC(0).porcentajeBonificacion / 100)
                        lProducto.Precio = IIf(lProducto.Precio = 0, lImporteDescuento, lProducto.Precio) - lDescuento
                    End If


                    If lProducto.Precio = 0 Then
                        lProducto.ProveedorPrecio = lProducto.nombreProveedor
                        lProducto.Precio = lImporteDescuento
                    Else
                        lProducto.ProveedorPrecio = lProducto.nombreProveedor & "  --  $" & Format(lProducto.Precio, "###,##0.00")
                    End If
                Next
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    Private Sub btnProveedoresCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnProveedoresCancelar.Click
        Try
            MostrarProveedores(False)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Requires at least one ticked supplier; the panel closes before Guardar runs, so it stays
    ''' closed whatever the confirmation answer is.
    ''' </summary>
    Private Sub btnProveedoresAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnProveedoresAceptar.Click
        Try
            Dim lSeleccionado As Boolean = False
            For i As Integer = 0 To ldtSeleccionaProveedores.Rows.Count - 1
                With ldtSeleccionaProveedores.Item(i)
                    If .pedir Then lSeleccionado = True
                End With
            Next
            If Not lSeleccionado Then
                mostrarMensaje("No hay ningun proveedor seleccionado para realizar el pedido.", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                Exit Sub
            End If

            MostrarProveedores(False)
            Guardar()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub


#End Region

End Class
