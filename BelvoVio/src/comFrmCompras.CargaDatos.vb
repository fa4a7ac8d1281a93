' Builds and fills the purchase-entry form: it lays out the quick-lookup grid for either orders or
' providers, lays out the product price grid, resets the form, and loads detail lines into
' ldtComprasDetGrid from an order, an invoice or a single product code. Each loader fills a helper
' object (lclsPedidos, lclsProductos, lclsProveedores, lclsCompras) from the database. It scales
' the product prices by the package unit, looks up a per-product bonus for the current provider
' and date, appends a row, and finally calls calculaTotales. lCodigoProveedor is the shared state
' that links them. limpiar sets it to 0, traeDatosPedidos and traeDatosFactura set it from the
' loaded document, and agregarProducto reads it for its bonus lookup, so the provider should be
' loaded before products are added one by one. Every method wraps any failure in a new Exception
' with a Spanish message and keeps the original as the inner exception.
Imports System.Data.SqlClient
Imports ProyectoBase
Imports ModuloCompras
Imports ModuloCatalogos


Partial Public Class comFrmCompras
    Inherits cnfFrmBase

    ''' <summary>
    ''' Binds the shared grdConsultaRapida to the order list and makes it read-only. It shows only
    ''' folio, date and provider name, with widths of 100 + 100 + 195 = 395, which fits inside the
    ''' grid width of 400 set below.
    ''' </summary>
    Private Sub configuraGridPedidos()
        Try
            Dim grd As C1.Win.C1TrueDBGrid.C1TrueDBGrid
            grd = Me.grdConsultaRapida
            ' Clears the previous binding first, because configuraGridProveedores binds this same
            ' grid to the provider list.
            grd.DataSource = Nothing
            grd.DataSource = ldtPedidosListado
            grd.DataMember = ldtPedidosListado.TableName
            ' Turns off resizing for every column by index. This relies on split 0 having one
            ' display column per bound column, in the same order.
            For i As Integer = 0 To grd.Columns.Count - 1
                grd.Splits(0).DisplayColumns(i).AllowSizing = False
            Next
            grd.AllowAddNew = False
            grd.AllowDelete = False
            grd.AllowUpdate = False
            grd.AllowFilter = False
            grd.AllowSort = False
            grd.Width = 400
            grd.AllowColMove = False
            grd.AllowDrag = False
            grd.AllowHorizontalSplit = False
            grd.AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.None
            grd.AllowVerticalSplit = False

            ' The colPed values index both Columns and DisplayColumns, so they must match the
            ' column order of ldtPedidosListado.
            grd.Splits(0).DisplayColumns(colPed.codigoSucursal).Visible = False
            grd.Splits(0).DisplayColumns(colPed.codigoProveedor).Visible = False
            '******************************************************************
            grd.Splits(0).DisplayColumns(colPed.folioPedido).Width = 100
            grd.Columns(colPed.folioPedido).Caption = "Fólio Pedido"
            grd.Splits(0).DisplayColumns(colPed.fechaPedido).Width = 100
            grd.Columns(colPed.fechaPedido).Caption = "Fecha Pedido"
            ' This is a date pattern with day, abbreviated month name and four-digit year,
            ' separated by slashes.
            grd.Columns(colPed.fechaPedido).NumberFormat = "dd/MMM/yyyy"
            grd.Splits(0).DisplayColumns(colPed.nombreProveedor).Width = 195
            grd.Columns(colPed.nombreProveedor).Caption = "Proveedor"
            '******************************************************************
            grd.Splits(0).DisplayColumns(colPed.folioPedido).AllowSizing = False
            grd.Splits(0).DisplayColumns(colPed.codigoSucursal).AllowSizing = False
            grd.Splits(0).DisplayColumns(colPed.codigoProveedor).AllowSizing = False
            grd.Splits(0).DisplayColumns(colPed.fechaPedido).AllowSizing = False
            grd.Splits(0).DisplayColumns(colPed.nombreProveedor).AllowSizing = False
            '******************************************************************
            grd.Splits(0).DisplayColumns(colPed.folioPedido).Locked = True
            grd.Splits(0).DisplayColumns(colPed.codigoSucursal).Locked = True
            grd.Splits(0).DisplayColumns(colPed.codigoProveedor).Locked = True
            grd.Splits(0).DisplayColumns(colPed.fechaPedido).Locked = True
            grd.Splits(0).DisplayColumns(colPed.nombreProveedor).Locked = True
            ' This only drops the local reference; the grid keeps the settings applied above.
            grd = Nothing
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el grid de consulta rapida de pedidos", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Binds the same grdConsultaRapida to the provider list. It hides the code and status columns
    ''' and gives the provider name column the full width of 500, matching the grid width.
    ''' </summary>
    Private Sub configuraGridProveedores()
        Try
            Dim grd As C1.Win.C1TrueDBGrid.C1TrueDBGrid
            grd = Me.grdConsultaRapida
            grd.DataSource = ldtProveedoresListado
            grd.DataMember = ldtProveedoresListado.TableName
            For i As Integer = 0 To grd.Columns.Count - 1
                grd.Splits(0).DisplayColumns(i).AllowSizing = False
            Next
            grd.AllowAddNew = False
            grd.AllowDelete = False
            grd.AllowUpdate = False
            grd.AllowFilter = False
            grd.AllowSort = False
            grd.Width = 500
            ' Each column is hidden twice here; setting Visible = False a second time has no
            ' further effect.
            grd.Splits(0).DisplayColumns(colProv.codigoProveedor).Visible = False
            grd.Splits(0).DisplayColumns(colProv.codigoProveedor).Visible = False
            grd.Splits(0).DisplayColumns(colProv.estatus).Visible = False
            grd.Splits(0).DisplayColumns(colProv.estatus).Visible = False
            '******************************************************************
            grd.Splits(0).DisplayColumns(colProv.nombreProveedor).Width = 500
            grd.Columns(colProv.nombreProveedor).Caption = "Proveedor"
            grd = Nothing
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el grid de consulta rapida de proveedores", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Lays out grdProductosPrecios for the loaded product prices. Unlike the lookup grids,
    ''' AllowUpdate is not turned off, so editing is controlled per column through Locked. The
    ''' visible widths add up to 140 for the description plus 7 × 65 = 455 for the prices, which is
    ''' 595 and fits in the grid width of 627.
    ''' </summary>
    Private Sub configuraGridProductos()
        Try
            Dim grd As C1.Win.C1TrueDBGrid.C1TrueDBGrid
            grd = Me.grdProductosPrecios
            ' Clears the old binding so the columns are rebuilt from ldtProductosPrecios.
            grd.DataSource = Nothing
            grd.DataSource = ldtProductosPrecios
            grd.DataMember = ldtProductosPrecios.TableName
            For i As Integer = 0 To grd.Columns.Count - 1
                grd.Splits(0).DisplayColumns(i).AllowSizing = False
            Next
            grd.AllowAddNew = False
            grd.AllowDelete = False
            grd.AllowFilter = False
            grd.AllowSort = False
            grd.Width = 627
            ' Codes, cost, net price and IVA rate stay in the table for calculations but are
            ' hidden from the user.
            grd.Splits(0).DisplayColumns(colProd.codigoProducto).Visible = False
            grd.Splits(0).DisplayColumns(colProd.codigoRelacionado).Visible = False
            grd.Splits(0).DisplayColumns(colProd.costo).Visible = False
            grd.Splits(0).DisplayColumns(colProd.precio2).Visible = True
            grd.Splits(0).DisplayColumns(colProd.precioNeto).Visible = False
            grd.Splits(0).DisplayColumns(colProd.precioPublico).Visible = True
            grd.Splits(0).DisplayColumns(colProd.precioEspecial).Visible = True
            grd.Splits(0).DisplayColumns(colProd.margen).Visible = True
            grd.Splits(0).DisplayColumns(colProd.descuento1).Visible = True
            grd.Splits(0).DisplayColumns(colProd.descuento2).Visible = True
            grd.Splits(0).DisplayColumns(colProd.margenPV).Visible = True
            grd.Splits(0).DisplayColumns(colProd.porcentajeTasaIVA).Visible = False


            ' Among the columns locked or unlocked here, only precioEspecial is left editable.
            ' precio2, descuento1 and descuento2 are not touched, so they keep the grid's default
            ' lock state.
            grd.Splits(0).DisplayColumns(colProd.descripcion).Locked = True
            grd.Splits(0).DisplayColumns(colProd.precioEspecial).Locked = False
            grd.Splits(0).DisplayColumns(colProd.margen).Locked = True
            grd.Splits(0).DisplayColumns(colProd.margenPV).Locked = True
            grd.Splits(0).DisplayColumns(colProd.precioPublico).Locked = True
            '******************************************************************


            '******************************************************************
            grd.Splits(0).DisplayColumns(colProd.descripcion).Width = 140
            grd.Columns(colProd.descripcion).Caption = "Descripción"
            grd.Splits(0).DisplayColumns(colProd.precioPublico).Width = 65
            grd.Columns(colProd.precioPublico).Caption = "Precio Público"
            ' This format adds thousands separators and two decimals; for example, 1234.5 displays
            ' as 1,234.50.
            grd.Columns(colProd.precioPublico).NumberFormat = "##,##0.00"
            grd.Splits(0).DisplayColumns(colProd.descuento1).Width = 65
            grd.Columns(colProd.descuento1).Caption = "Descto. 1"
            grd.Columns(colProd.descuento1).NumberFormat = "##,##0.00"
            grd.Splits(0).DisplayColumns(colProd.precio2).Width = 65
            grd.Columns(colProd.precio2).Caption = "Precio Venta"
            grd.Columns(colProd.precio2).NumberFormat = "##,##0.00"
            grd.Splits(0).DisplayColumns(colProd.descuento2).Width = 65
            grd.Columns(colProd.descuento2).Caption = "Descto. 2"
            grd.Columns(colProd.descuento2).NumberFormat = "##,##0.00"
            grd.Splits(0).DisplayColumns(colProd.precioEspecial).Width = 65
            grd.Columns(colProd.precioEspecial).Caption = "Precio Especial"
            grd.Columns(colProd.precioEspecial).NumberFormat = "##,##0.00"
            grd.Splits(0).DisplayColumns(colProd.margen).Width = 65
            grd.Columns(colProd.margen).Caption = "Margen P.E. %"
            grd.Columns(colProd.margen).NumberFormat = "##,##0.00"
            grd.Splits(0).DisplayColumns(colProd.margenPV).Width = 65
            grd.Columns(colProd.margenPV).Caption = "Margen P.V. %"
            grd.Columns(colProd.margenPV).NumberFormat = "##,##0.00"

            ' Highlights only the current cell rather than the whole row, which suits editing one
            ' price at a time.
            grd.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightCell
            grd = Nothing
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el grid de consulta rapida de pedidos", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the form to its empty state. It clears the inputs and sets the amount labels to "$
    ''' 0.00". It clears the detail, order, price and lot tables and every helper object, resets the
    ''' provider and the invoice flag, and reloads the folio prefix.
    ''' </summary>
    Private Sub limpiar()
        Try

            txtDocumento.Value = ""
            txtDocumento.Tag = ""
            txtFolioPedido.Value = ""
            txtFolioPedido.Tag = ""
            ' traeDatosPedidos and traeDatosFactura disable txtNombreProveedor after loading a
            ' document; these lines make it editable again.
            txtFolioPedido.Enabled = True
            txtNombreProveedor.Value = ""
            txtNombreProveedor.Tag = ""
            txtNombreProveedor.Enabled = True

            txtConsulta.Value = ""
            txtConsulta.Tag = ""
            lblDescripcionProducto.Text = ""
            lblImporteBonificacionPorProductoNC.Text = "$ 0.00"
            lblImporteBonificacionTotalNC.Text = "$ 0.00"
            lblSubTotal.Text = "$ 0.00"
            lblImporteOferta.Text = "$ 0.00"
            lblImporteDescuento.Text = "$ 0.00"
            lblImporteIVA.Text = "$ 0.00"
            lblImporteTotal.Text = "$ 0.00"
            lblTotalPiezas.Text = "0"
            ' Clear() empties the tables in place, so the grids stay bound to the same DataTable
            ' objects.
            ldtComprasDetGrid.Clear()
            ldtPedidosListado.Clear()
            ldtProductosPrecios.Clear()
            ldtExistenciasLote.Clear()

            lclsProductos.limpiarDatos()
            lclsProveedores.limpiarDatos()
            lclsPedidos.limpiarDatos()
            ' The bonus data hangs off lclsCompras and is cleared before lclsCompras clears its
            ' own data.
            lclsCompras.pclsBonificacionesNC.limpiarDatos()
            lclsCompras.limpiarDatos()
            ' After this, agregarProducto looks up bonuses with provider 0 until an order or
            ' invoice sets a provider again.
            lCodigoProveedor = 0
            ErrorProvider1.Clear()
            lclsFolios.LimpiarDatos()
            ' Reloads the folio record for key 19. When no record comes back, the order prefix is
            ' set to an empty string instead of keeping the previous value.
            lclsFolios.FillData(19)
            If lclsFolios.HayDatos Then
                lPrefijoPedido = lclsFolios.prPrefijoFolio
            Else
                lPrefijoPedido = ""
            End If
            pnlActualizarPrecioEspecial.Visible = False
            ' lFactura is set to True only by traeDatosFactura, so it marks that the current lines
            ' came from an invoice.
            lFactura = False
            lblAplicaIVA.Text = ""
        Catch ex As Exception
            Throw New Exception("Error al tratar de Limpiar", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Delegates to lclsCompras.FillData and passes its result straight back. The loaded purchase
    ''' stays inside lclsCompras for the caller to read.
    ''' </summary>
    Private Function traeDatos(ByVal documento As String, ByVal codigoSucursal As Integer, ByVal codigoProveedor As Integer) As Boolean
        Try
            If lclsCompras.FillData(documento, codigoSucursal, codigoProveedor) Then
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw New Exception("Error al tratar de traer los datos de las compras", ex)
        End Try
    End Function
    ''' <summary>
    ''' Loads an order by folio and branch into the detail grid. A cancelled order shows message 90
    ''' and returns False without touching the grid. A missing order shows message 89 and returns
    ''' False. Otherwise the order's provider is loaded and each order line whose codigoRelacionado
    ''' is not already in the grid becomes a new row. The result is True even when every line was
    ''' already present.
    ''' </summary>
    Private Function traeDatosPedidos(ByVal folioPedido As String, ByVal codigoSucursal As Integer) As Boolean
        Try
            Dim lPrecioFarmacia As Boolean
            Dim lPrecioCompraVenta, lDescuento1, lPrecioCompraEspecial, lPrecioVenta As Double
            Dim lUnidadEmpaque As Short
            Dim lDescripcion As String
            Dim cantPiezasCaja As Double
            Dim dtbonificacionNC As ComprasDS.ProductosProveedoresBonificacionNCDTDataTable
            ' The date is taken once, so every bonus lookup in the loop uses the same timestamp.
            Dim lFecha As Date = lclsCompras.FechaActual(ClaseBase.uTipoFecha.FechaHora)
            Dim lBonificacionPorProductoNC As Double = 0
            'Si se hace algun cambio mirar que tambien en micros FrmPedidos se ha modificado
            If lclsPedidos.hayDatos Then
                lclsPedidos.limpiarDatos()
            End If
            If lclsPedidos.fillData(folioPedido, codigoSucursal) Then
                With lclsPedidos
                    ' The cancelled field holds "S" when the order is cancelled. The helper is
                    ' cleared so later code does not see the rejected order as loaded.
                    If .prUnRegistro(Pedidos.campo.cancelado) = "S" Then
                        mostrarMensaje(90)
                        .limpiarDatos()
                        Return False
                    Else
                        'Asigno el codigo del proveedor del pedido para traer los precios
                        If lclsProveedores.FillData(.prUnRegistro(Pedidos.campo.codigoProveedor)) Then
                            lCodigoProveedor = .prUnRegistro(Pedidos.campo.codigoProveedor)
                            txtNombreProveedor.Value = lclsProveedores.prUnRegistro(Proveedores.campo.nombreProveedor)
                            txtNombreProveedor.Tag = txtNombreProveedor.Text
                            txtNombreProveedor.Enabled = False
                        Else
                            txtNombreProveedor.Value = ""
                            txtNombreProveedor.Tag = ""
                            txtNombreProveedor.Enabled = False
                        End If
                        ' Lines whose product is already in the grid are skipped, not merged. This
                        ' differs from agregarProducto, which adds 1 to the existing row instead.
                        For i As Integer = 0 To .prPedidosDetDT.Rows.Count - 1
                            With .prPedidosDetDT(i)
                                'Antes de agregar el producto se tiene que verificar que no este en el gridView
                                If ldtComprasDetGrid.Select("codigoRelacionado='" & .codigoRelacionado & "'").Length = 0 Then
                                    'LLeno los datos del producto
                                    If lclsProductos.fillData(.codigoRelacionado) Then
                                        lUnidadEmpaque = lclsProductos.prProductosCodigosDT(0).unidad
                                    Else
                                        lUnidadEmpaque = 1
                                    End If
                                    With lclsProductos
                                        lDescripcion = .prUnRegistro(Productos.campo.nombreProducto)
                                        ' Per-piece catalog amounts are multiplied by the package
                                        ' unit. For example, a purchase price of 10 with a unit of
                                        ' 12 gives 120. Both lPrecioCompraVenta and lPrecioVenta
                                        ' come from the same catalog price.
                                        lPrecioCompraVenta = .prUnRegistro(Productos.campo.precioFarmaciaCompra) * lUnidadEmpaque
                                        lPrecioFarmacia = .prUnRegistro(Productos.campo.tieneIVA)
                                        lPrecioVenta = .prUnRegistro(Productos.campo.precioFarmaciaCompra) * lUnidadEmpaque
                                        lDescuento1 = .prUnRegistro(Productos.campo.descuento1) * lUnidadEmpaque
                                        lPrecioCompraEspecial = .prUnRegistro(Productos.campo.precioCompraEspecial) * lUnidadEmpaque
                                        cantPiezasCaja = lclsProductos.prUnRegistro(Productos.campo.unidadesCaja) * lUnidadEmpaque
                                    End With
                                    'Si se hace algun cambio mirar que tambien en micros FrmPedidos se ha modificado
                                    'Por ultimo agrego el productoa al gridview
                                    dtbonificacionNC = New ComprasDS.ProductosProveedoresBonificacionNCDTDataTable
                                    ' Resetting to 0 for each line stops a product without a bonus
                                    ' row from inheriting the previous product's bonus.
                                    lBonificacionPorProductoNC = 0
                                    If lclsCompras.FillDataBonificacionNC(lFecha, lCodigoProveedor, .codigoProducto, dtbonificacionNC) Then
                                        ' The bonus is the order's unit price times the package
                                        ' unit times the bonus percentage. For example, 50 × 2 ×
                                        ' (5 / 100) = 5.
                                        lBonificacionPorProductoNC = .precioUnitario * lUnidadEmpaque * (dtbonificacionNC(0).porcentajeBonificacion / 100)
                                    End If
                                    ' Both quantity columns start at charged plus free pieces; for
                                    ' example, 10 charged and 2 free gives 12 in each. The unit
                                    ' price comes from the order, while the discount columns left
                                    ' at 0 are filled later.
                                    ldtComprasDetGrid.AddComprasDetGridDTRow(.codigoProducto, .codigoRelacionado, lDescripcion, .cantidadPedidaConCargo + .cantidadPedidaSinCargo, .cantidadPedidaConCargo + .cantidadPedidaSinCargo,
                                                                             lPrecioVenta, .precioUnitario * lUnidadEmpaque, .porcentajeOferta, 0, .porcentajeFinanciero,
                                                                             0, 0, .tasaIVA, 0, 0, lPrecioCompraVenta, lDescuento1, lPrecioCompraEspecial, cantPiezasCaja, lBonificacionPorProductoNC, 0)
                                    lblDescripcionProducto.Text = lDescripcion
                                End If
                            End With
                        Next
                        'Agrego la descripcion
                        If ldtComprasDetGrid.Rows.Count > 0 Then
                            ' After the loop, the label shows the first grid row rather than the
                            ' last product added.
                            lblDescripcionProducto.Text = ldtComprasDetGrid(0).descripcionProducto
                        End If
                        ' Totals are recalculated once, after all lines have been added.
                        calculaTotales()
                    End If
                End With
                Return True
            Else
                mostrarMensaje(89)
                Return False
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de traer los datos de las compras", ex)
        End Try
    End Function
    ''' <summary>
    ''' Loads an invoice into the detail grid. It fills ldtFacturas, sets lFactura, and takes the
    ''' provider from the first invoice row. It then adds each product not already in the grid,
    ''' using the invoice's price, offer, financial discount and IVA rate. It returns False only
    ''' when the invoice fill fails.
    ''' </summary>
    Private Function traeDatosFactura(ByVal documento As String, ByVal codigoSucursal As Integer) As Boolean
        Try
            Dim lPrecioFarmacia As Boolean
            Dim lPrecioCompraVenta, lDescuento1, lPrecioCompraEspecial, lPrecioVenta As Double
            Dim lUnidadEmpaque As Short
            Dim lTasaIVA, lDescuentoFinanciero_SinIVA, lDescuentoFinanciero_ConIVA, lPrecioFarmaciaLleno As Double
            Dim lDescripcion As String
            Dim cantPiezasCaja As Double
            Dim lcodigoBonificacion As Integer
            Dim dtbonificacionNC As ComprasDS.ProductosProveedoresBonificacionNCDTDataTable
            Dim lFecha As Date = lclsCompras.FechaActual(ClaseBase.uTipoFecha.FechaHora)
            Dim lBonificacionPorProductoNC As Double = 0
            ' If the fill succeeds but returns no rows, no provider is set, the loop is skipped,
            ' totals are recalculated and the function still returns True.
            If lclsCompras.fillDataFacturas(documento, codigoSucursal, ldtFacturas, 1) Then
                If lclsPedidos.hayDatos Then
                    lclsPedidos.limpiarDatos()
                End If
                If ldtFacturas.Rows.Count > 0 Then
                    lFactura = True
                    'Asigno el codigo del proveedor del pedido para traer los precios
                    If lclsProveedores.FillData(ldtFacturas.Rows(0)("codigoProveedor")) Then
                        lCodigoProveedor = ldtFacturas.Rows(0)("codigoProveedor")
                        txtNombreProveedor.Value = lclsProveedores.prUnRegistro(Proveedores.campo.nombreProveedor)
                        txtNombreProveedor.Tag = txtNombreProveedor.Text
                        txtNombreProveedor.Enabled = False
                    Else
                        txtNombreProveedor.Value = ""
                        txtNombreProveedor.Tag = ""
                        txtNombreProveedor.Enabled = False
                    End If

                End If
                For i As Integer = 0 To ldtFacturas.Rows.Count - 1
                    With ldtFacturas(i)
                        'Antes de agregar el producto se tiene que verificar que no este en el gridView
                        If ldtComprasDetGrid.Select("codigoRelacionado='" & .codigoRelacionado & "'").Length = 0 Then
                            'LLeno los datos del producto
                            If lclsProductos.fillData(.codigoRelacionado) Then
                                lUnidadEmpaque = lclsProductos.prProductosCodigosDT(0).unidad
                            Else
                                lUnidadEmpaque = 1
                            End If
                            With lclsProductos
                                ' This value is replaced a few lines below by the invoice row's
                                ' codigoProducto, so the bonus lookup and the new row use the
                                ' invoice's product code.
                                lcodigoBonificacion = .prUnRegistro(Productos.campo.codigoProducto)
                                lDescripcion = .prUnRegistro(Productos.campo.nombreProducto)
                                lPrecioVenta = .prUnRegistro(Productos.campo.precioFarmaciaCompra) * lUnidadEmpaque
                                lPrecioFarmacia = .prUnRegistro(Productos.campo.tieneIVA)
                                lPrecioCompraVenta = .prUnRegistro(Productos.campo.precioFarmaciaCompra) * lUnidadEmpaque
                                lDescuento1 = .prUnRegistro(Productos.campo.descuento1) * lUnidadEmpaque
                                lPrecioCompraEspecial = .prUnRegistro(Productos.campo.precioCompraEspecial) * lUnidadEmpaque
                                cantPiezasCaja = lclsProductos.prUnRegistro(Productos.campo.unidadesCaja) * lUnidadEmpaque
                            End With
                            'Por ultimo agrego el productoa al gridview
                            lcodigoBonificacion = .Item("codigoProducto")
                            ' The net price is the invoice price minus both financial discounts,
                            ' and the IVA amount is a percentage of that net price. For example,
                            ' with a price of 200, no discounts and a rate of 16, the net price is
                            ' 200 and the IVA amount is 32.
                            lPrecioFarmaciaLleno = .precioFarmacia - lDescuentoFinanciero_SinIVA - lDescuentoFinanciero_ConIVA
                            lTasaIVA = lPrecioFarmaciaLleno * (.tasaIVA / 100)
                            dtbonificacionNC = New ComprasDS.ProductosProveedoresBonificacionNCDTDataTable
                            lBonificacionPorProductoNC = 0
                            If lclsCompras.FillDataBonificacionNC(lFecha, lCodigoProveedor, lcodigoBonificacion, dtbonificacionNC) Then
                                ' Unlike the order path, this bonus is taken from the invoice's
                                ' net price and is not multiplied by the package unit. For
                                ' example, 200 × (5 / 100) = 10.
                                lBonificacionPorProductoNC = lPrecioFarmaciaLleno * (dtbonificacionNC(0).porcentajeBonificacion / 100)
                            End If
                            ' The price column receives the invoice price as it is, without
                            ' package-unit scaling; only the catalog-derived values are scaled.
                            ldtComprasDetGrid.AddComprasDetGridDTRow(lcodigoBonificacion, .codigoRelacionado, lDescripcion, .cantidadConCargo + .cantidadSinCargo, .cantidadConCargo + .cantidadSinCargo, _
                                                                     lPrecioVenta, .precioFarmacia, .descuentoOferta, lDescuentoFinanciero_SinIVA, .descuentoFinanciero, lDescuentoFinanciero_ConIVA,
                                                                     0, .tasaIVA, lTasaIVA, lPrecioFarmaciaLleno, lPrecioCompraVenta, lDescuento1, lPrecioCompraEspecial,
                                                                     cantPiezasCaja, lBonificacionPorProductoNC, 0)
                            lblDescripcionProducto.Text = lDescripcion
                        End If
                    End With
                Next
                'Agrego la descripcion
                If ldtComprasDetGrid.Rows.Count > 0 Then
                    lblDescripcionProducto.Text = ldtComprasDetGrid(0).descripcionProducto
                End If
                calculaTotales()
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de traer los datos de las compras", ex)
        End Try
    End Function
    ''' <summary>
    ''' Adds one piece of a product by its code. If the code is not in the grid, the product must
    ''' exist (otherwise message 40) and have state "A" (otherwise message 192). It is then added as
    ''' a new row with quantity 1, its lot is registered, totals are recalculated and the cursor
    ''' moves to the new row. If the code is already in the grid, that row's cantidadCompra is
    ''' increased by 1 and a lot is registered for the extra piece.
    ''' </summary>
    Private Sub agregarProducto(ByVal codigoRelacionado As String)
        Try
            'Creo las variables que necesito
            Dim lPrecioFarmacia As Boolean
            Dim lPrecioUnitario, lPrecioCompraVenta, lDescuento1, lPrecioCompraEspecial, lPrecioVenta As Double
            Dim lUnidadEmpaque As Short
            Dim lCantPiezasCajas As Double
            Dim lCodigoProducto As Integer
            Dim lDescripcion As String
            Dim dtbonificacionNC As ComprasDS.ProductosProveedoresBonificacionNCDTDataTable
            Dim lFecha As Date = lclsCompras.FechaActual(ClaseBase.uTipoFecha.FechaHora)
            Dim lBonificacionPorProductoNC As Double = 0

            ' The duplicate check uses a DataTable.Select filter on codigoRelacionado, built by
            ' putting the code inside single quotes.
            If ldtComprasDetGrid.Select("codigoRelacionado='" & codigoRelacionado & "'").Length = 0 Then
                'LLeno los datos del producto
                If lclsProductos.fillData(codigoRelacionado) Then
                    If lclsProductos.prUnRegistro(Productos.campo.estado) = "A" Then
                        With lclsProductos
                            ' Here fillData has succeeded, so the package unit is read directly
                            ' from the first code row, with no fallback to 1.
                            lUnidadEmpaque = lclsProductos.prProductosCodigosDT(0).unidad
                            lCodigoProducto = .prUnRegistro(Productos.campo.codigoProducto)
                            lDescripcion = .prUnRegistro(Productos.campo.nombreProducto)
                            lPrecioVenta = .prUnRegistro(Productos.campo.descuento1) * lUnidadEmpaque
                            lPrecioUnitario = .prUnRegistro(Productos.campo.precioFarmaciaCompra) * lUnidadEmpaque
                            lPrecioFarmacia = .prUnRegistro(Productos.campo.tieneIVA)
                            lPrecioCompraVenta = .prUnRegistro(Productos.campo.precioFarmaciaCompra) * lUnidadEmpaque
                            lDescuento1 = .prUnRegistro(Productos.campo.descuento1) * lUnidadEmpaque
                            lPrecioCompraEspecial = .prUnRegistro(Productos.campo.precioCompraEspecial) * lUnidadEmpaque
                            lCantPiezasCajas = lclsProductos.prUnRegistro(Productos.campo.unidadesCaja) * lUnidadEmpaque
                        End With
                        'Por ultimo agrego el productoa al gridview
                        'si ya esta bonificacion va ser 0
                        dtbonificacionNC = New ComprasDS.ProductosProveedoresBonificacionNCDTDataTable
                        lBonificacionPorProductoNC = 0
                        If lclsCompras.FillDataBonificacionNC(lFecha, lCodigoProveedor, lCodigoProducto, dtbonificacionNC) Then
                            ' The bonus is lPrecioVenta times the bonus percentage, using the
                            ' provider currently held in lCodigoProveedor.
                            lBonificacionPorProductoNC = lPrecioVenta * (dtbonificacionNC(0).porcentajeBonificacion / 100)
                        End If
                        ' The first quantity column gets 1 and the second gets 0, unlike order and
                        ' invoice rows, where both get the same total. The IVA rate is the branch
                        ' rate only when the product carries IVA, otherwise 0. VB's IIf evaluates
                        ' both branches, so prTasaIVASucursal is read either way.
                        ldtComprasDetGrid.AddComprasDetGridDTRow(lCodigoProducto, codigoRelacionado, lDescripcion, 1, 0, _
                                                                 lPrecioUnitario, lPrecioVenta, 0, 0, 0, 0, 0, IIf(lPrecioFarmacia = True, lClsConfiguracionGeneral.prTasaIVASucursal, 0), 0, 0, lPrecioCompraVenta, lDescuento1, lPrecioCompraEspecial, _
                                                                 lCantPiezasCajas, lBonificacionPorProductoNC, 0)
                        ' Registers one piece against the product's lot and expiry records,
                        ' matching the quantity of 1 just added.
                        agregarLotesCaducidad(lCodigoProducto, codigoRelacionado, 1, True, False)
                        lblDescripcionProducto.Text = lDescripcion
                        calculaTotales()
                        ' Moves the detail grid to the row that was just appended.
                        grdDetalleCompra.MoveLast()
                    Else
                        mostrarMensaje(192)
                    End If
                Else
                    mostrarMensaje(40)
                End If
            Else
                ' Fetches the existing row again as a typed row so its quantity can be changed.
                Dim rows As ComprasDS.ComprasDetGridDTRow() = ldtComprasDetGrid.Select("codigoRelacionado='" & codigoRelacionado & "'")
                If rows.Length > 0 Then
                    ' Only cantidadCompra grows, for example from 3 to 4. The other quantity
                    ' column and the bonus amount keep their previous values.
                    rows(0).cantidadCompra += 1
                    lCodigoProducto = rows(0).codigoProducto
                    lDescripcion = rows(0).descripcionProducto
                End If
                ' AcceptChanges marks every row in the table as Unchanged, so later code that
                ' checks row states sees no pending edits.
                ldtComprasDetGrid.AcceptChanges()
                agregarLotesCaducidad(lCodigoProducto, codigoRelacionado, 1, True, False)
                lblDescripcionProducto.Text = lDescripcion
                ' Totals are recalculated so they reflect the higher quantity.
                calculaTotales()

            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de agregar un producto", ex)
        End Try
    End Sub
End Class
