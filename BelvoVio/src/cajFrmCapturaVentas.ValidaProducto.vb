' Validates a scanned or typed product code on the sales capture form and then adds it to the sale
' or updates its line. ValidaProducto loads the product, then runs a series of guards: deletion
' mode, bulk-only decimal quantities, the daily and monthly global-invoice locks, stock, price and
' minimum margin. Only after all of these pass does it pick an add or update path from the
' quantity, discount and price that lClsBase parsed from txtEntradaDatos. It then recomputes
' totals and benefits. The two helper functions query invoice headers for the branch's "caja"
' client RFC, which acts as the global-invoice lock.
Imports ModuloVentas
Imports ModuloCatalogos
Imports ModuloVentas.VentasDS
Imports ModuloCatalogos.ProductosDS
Imports ModuloInventarios.InventariosDS
Partial Public Class cajFrmCapturaVentas
    Inherits BelvoVio.cnfFrmBase

    ''' <summary>
    ''' Returns a RespuestaValidaproducto for most outcomes. Each early Exit Function returns the
    ''' enum's default zero value after showing a message. Several outcomes only show a message and
    ''' return without touching the sale.
    ''' </summary>
    Private Function ValidaProducto(ByVal codigoRelacionado As String, ByVal cantidadArticulos As Double, ByVal precioVenta As Double, ByVal porcentajeDescuento As Double) As RespuestaValidaproducto


        Try
            Dim dtInventario As New ModuloInventarios.InventariosDS.ExistenciasDTDataTable
            Dim lProductoNuevo As Boolean = False
            Dim lMuestraMensajeLimiteCaducidad As Boolean = False
            Dim lcostoPromedio As Double
            Dim lrIVA As Double = 0, lrPrecio As Double = 0
            Dim lEliminarFila As Boolean = False
            Dim lmensajesProducto As String = ""
            Dim lcodBarras As String = ""
            Dim lcodigoOriginal As String
            Dim lcubicarProductoPedido As Boolean

            ' An empty code and an oversized quantity are rejected before any database lookup.
            ' Each shows the message tied to that enum value and returns it.
            If codigoRelacionado = "" Then
                Call mostrarMensaje(RespuestaValidaproducto.NoSeCapturoCodigoProducto)
                Return RespuestaValidaproducto.NoSeCapturoCodigoProducto
            ElseIf cantidadArticulos > 9999999 Then
                Call mostrarMensaje(RespuestaValidaproducto.CantidadDeProductosMuyGrande)
                Return RespuestaValidaproducto.CantidadDeProductosMuyGrande
            End If

            ' The typed code is kept so that deletion mode can still use it if codigoRelacionado
            ' has been blanked.
            lcodigoOriginal = codigoRelacionado
            If Not lclsProductos.fillData(codigoRelacionado) Then
                Call mostrarMensaje("Código de producto proporcionado no existe", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                Return RespuestaValidaproducto.CodigoProductoNoExiste
            End If

            Dim lCodigoProd As Integer = lclsProductos.prUnRegistro(ModuloCatalogos.Productos.campo.codigoProducto)
            ' This is the unit factor of the first matched code row. Every stock comparison below
            ' multiplies quantities by it.
            Dim lUnidad As Double = lclsProductos.prProductosCodigosDT(0).unidad

            ' In deletion mode the scan removes the product instead of adding it. Totals are
            ' recalculated, and the item counter is reset to zero when the last detail row is
            ' gone.
            If lSuprimeProducto Then 'si el producto fue eliminado
                If codigoRelacionado = "" Then
                    codigoRelacionado = lcodigoOriginal
                End If
                If Not EliminaProducto(codigoRelacionado) Then
                    Return RespuestaValidaproducto.ProductoEliminadoError
                Else
                    If VentasDS1.VentasDetDT.Rows.Count = 0 Then
                        lblCantidadArticulos.Text = Format(0, FORMATCantProductosUnidad)
                    End If
                    Call Totales(lTipoPrecio)
                    Return RespuestaValidaproducto.ProductoEliminadoOK
                End If
            End If

            ldsProductos = New ModuloCatalogos.ProductosDS

            ' Only products of type "G" may take a quantity whose text form has a dot. For
            ' example, 1.5 on any other type returns ProductoNoEsGranel without a message.
            If cantidadArticulos.ToString.Contains(".") Then
                If lclsProductos.prUnRegistro(ModuloCatalogos.Productos.campo.tipoProducto) <> "G" Then
                    Return RespuestaValidaproducto.ProductoNoEsGranel 'si es decimal no es un producto a peso.
                End If
            End If

            ' Sales are blocked once a valid global invoice exists for today (message 231) or for
            ' the current month. In both cases the method returns before any stock or price work.
            If existeFacturaGlobal() Then
                Call mostrarMensaje(231)
                Exit Function
            End If

            If existeFacturaGlobalMensual(Date.Now) Then
                Call mostrarMensaje("Ya se realizó la factura global del mes actual, para poder seguir realizando ventas en este mes, favor de cancelar la factura de este mes", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                Exit Function
            End If

            Dim gProdCap As VentasDS.VentasDetDTRow() = ProductoCapturado(codigoRelacionado)

            Dim lpresentacionproducto As Short = 0
            Dim lGeneral As Boolean = 0
            ' A truthy tieneIva makes every price below be treated as VAT-inclusive.
            lGeneral = CBool(lclsProductos.prUnRegistro(ModuloCatalogos.Productos.campo.tieneIva))
            lcubicarProductoPedido = lclsProductos.prUnRegistro(lCubicacionInventario)

            lcodBarras = CStr(lclsProductos.prUnRegistro(ModuloCatalogos.Productos.campo.codigoBarras))

            ' Products of type "S" skip the stock check entirely. Their lcostoPromedio therefore
            ' stays 0 for the margin check and for AgregaProducto.
            If lclsProductos.prUnRegistro(ModuloCatalogos.Productos.campo.tipoProducto) <> "S" Then
                lclsInventarios.traerExistencias(lCodigoProd, lClsConfiguracionGeneral.prCodigoSucursal, lFechaApertura.Year, dtInventario, ModuloInventarios.Inventarios.tipoAlmacen.Almacen)
                If dtInventario.Rows.Count > 0 Then
                    Dim lCantidadEnVenta As Double = 0
                    Dim lexistencias As Double = dtInventario.Rows(0)("existenciaActual")
                    ' Sums cantidad times unidad over every line of this product already in the
                    ' sale, giving the base units that are already committed.
                    Dim lSelect As VentasDetDTRow() = VentasDS1.VentasDetDT.Select("codigoProducto =" & lCodigoProd)
                    For i = 0 To lSelect.Length - 1
                        lCantidadEnVenta = lCantidadEnVenta + (lSelect(i).cantidad * lSelect(i).unidad)
                    Next
                    ' A zero quantity means one more unit on top of what is already in the sale.
                    ' For example, 9.5 committed plus 1 × 1 is 10.5, which is above stock 10, so
                    ' message 45 appears unless negative stock is allowed.
                    If cantidadArticulos = 0 Then
                        If ((lCantidadEnVenta + (IIf(cantidadArticulos = 0, 1, cantidadArticulos) * lUnidad)) > lexistencias) Then
                            If lClsConfiguracionGeneral.prExistenciaNegativo Then
                                'no hacer nada
                            Else
                                Call mostrarMensaje(45)
                                Exit Function
                            End If
                        End If
                    Else
                        ' With an explicit quantity, only that quantity times the unit factor is
                        ' compared with stock. Lines already in the sale are not added in.
                        If (IIf(cantidadArticulos = 0, 1, cantidadArticulos) * lUnidad) > lexistencias Then
                            If lClsConfiguracionGeneral.prExistenciaNegativo Then
                                'no hacer nada
                            Else
                                Call mostrarMensaje(45)
                                Exit Function
                            End If
                        End If
                    End If


                    ' The average cost comes from the branch warehouse row. If no inventory row
                    ' exists, the catalog's costoUnitario is used instead.
                    lcostoPromedio = dtInventario.Rows(0)("costoPromedio")
                Else
                    ' A missing inventory row counts as zero stock, so the product is refused
                    ' unless the configuration allows negative stock.
                    If lClsConfiguracionGeneral.prExistenciaNegativo Then
                        'no hacer nada
                    Else
                        Call mostrarMensaje(45)
                        Exit Function
                    End If

                    lcostoPromedio = lclsProductos.prUnRegistro(ModuloCatalogos.Productos.campo.costoUnitario)
                End If

            End If

            '==============================================================================================
            Dim lPrecio As Double
            Dim lprecioDescuentoXmonto As Double
            Dim lPorcentajeDescuentoPrecio As Double

            If lclsClientes.hayDatos Then
                ' The client's price type selects the price: precio1 for FinalVenta, the
                ' lCdescuentoXVolumen column for EspecialVenta, and precio2 for any other type.
                Select Case lclsClientes.prUnRegistro(ModuloCatalogos.Clientes.campo.tipoPrecio)
                    Case tipoPrecio.FinalVenta
                        lPrecio = CDbl(lclsProductos.prUnRegistro(ModuloCatalogos.Productos.campo.precio1))
                    Case tipoPrecio.EspecialVenta
                        lPrecio = CDbl(lclsProductos.prUnRegistro(lCdescuentoXVolumen))
                    Case Else
                        lPrecio = CDbl(lclsProductos.prUnRegistro(ModuloCatalogos.Productos.campo.precio2))
                End Select
                ' precio2 acts as the reference price. The discount amount is the gap between the
                ' reference price and the chosen price, both net of VAT when the product is taxed.
                lPrecioMaximoPublico = CDbl(lclsProductos.prUnRegistro(ModuloCatalogos.Productos.campo.precio2))
                lprecioDescuentoXmonto = lPrecio
                If lGeneral Then
                    lPrecioMaximoPublico = lPrecioMaximoPublico / (1 + (lClsConfiguracionGeneral.prTasaIVASucursal / 100))
                    lprecioDescuentoXmonto = lprecioDescuentoXmonto / (1 + (lClsConfiguracionGeneral.prTasaIVASucursal / 100))
                End If
                If lPrecioMaximoPublico > 0 Then
                    ' The percentage uses gross prices. For example, precio2 116 and price 104.4
                    ' give (1 − 0.9) × 100 = 10. At 16% VAT the net values are 100 and 90, so
                    ' lImporteDescuento is 10.
                    lPorcentajeDescuentoPrecio = ((1 - (lPrecio / lclsProductos.prUnRegistro(ModuloCatalogos.Productos.campo.precio2))) * 100)
                Else
                    lPorcentajeDescuentoPrecio = 0
                End If


                lImporteDescuento = lPrecioMaximoPublico - lprecioDescuentoXmonto
            Else
                ' Without a client there is no client discount: lPrecioMaximoPublico is this
                ' product's precio1, net of the branch VAT rate like above, lImporteDescuento is 0
                ' and lPorcentajeDescuentoPrecio stays 0.
                lPrecio = CDbl(lclsProductos.prUnRegistro(ModuloCatalogos.Productos.campo.precio1))
                lPrecioMaximoPublico = lPrecio
                If lGeneral Then
                    lPrecioMaximoPublico = lPrecioMaximoPublico / (1 + (lClsConfiguracionGeneral.prTasaIVASucursal / 100))
                End If
                lImporteDescuento = 0
            End If


            ' A zero or negative price refuses the product with message 232, after stock has
            ' already been checked.
            If lPrecio <= 0 Then
                Call mostrarMensaje(232)
                Exit Function
            End If

            '============================================
            'Validar margen de ganancia del producto
            If lClsConfiguracionGeneral.prRestringirMargen Then
                ' Strips lPorcentajeTasaIVA from taxed prices and rounds to two decimals before
                ' computing the margin. For example, 116 at 16% gives 100.00, which Margen
                ' compares against the average cost.
                Dim lprecioSinIva As Double = Math.Round(lPrecio / (1 + IIf(lGeneral, lPorcentajeTasaIVA / 100, 0)), 2)
                Dim lMargen As Double = lclsProductos.Margen(lcostoPromedio, lprecioSinIva)
                If lMargen < lClsConfiguracionGeneral.prPorcentajeUtilidadMinima Then
                    Call mostrarMensaje("El producto no soporta el margen de utilidad", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                    Exit Function
                End If
            End If
            '============================================

            If cantidadArticulos = 0 Then
                cantidadArticulos = 1
            End If
            With lClsBase
                Dim lCodigolrow As VentasDS.VentasDetDTRow() = ProductoCapturado(codigoRelacionado)
                ' If the entry text contains "*" but the parsed quantity is 0, or contains "$" but
                ' the parsed price is 0, nothing is added or changed.
                If (.prCantidad = 0 And (InStr(txtEntradaDatos.Text, "*", CompareMethod.Text) > 0)) Or (.prPrecio = 0 And (InStr(txtEntradaDatos.Text, "$", CompareMethod.Text) > 0)) Then
                    Exit Function
                End If
                ' For products flagged for cubication, at most one ventasSeguimiento row is kept
                ' per codigoRelacionado. Single quotes are doubled so the code can sit inside the
                ' Select filter string.
                If lcubicarProductoPedido Then
                    If ldtVentasSeguimiento.Rows.Count > 0 Then
                        Dim dr As VentasDS.ventasSeguimientoDTRow() = ldtVentasSeguimiento.Select("codigoRelacionado='" & codigoRelacionado.Replace("'", "''") & "'")
                        If dr.Length <= 0 Then
                            ldtVentasSeguimiento.AddventasSeguimientoDTRow("", lClsConfiguracionGeneral.prCodigoSucursal, lCodigoProd, codigoRelacionado, "", "", "", "", False, 0, 0)
                        End If
                    Else
                        ldtVentasSeguimiento.AddventasSeguimientoDTRow("", lClsConfiguracionGeneral.prCodigoSucursal, lCodigoProd, codigoRelacionado, "", "", "", "", False, 0, 0)
                    End If

                End If


                ' Plain scan with no modifier and no special characters. An existing line goes
                ' through the ActualizaProducto overload that takes 1 and the unit factor;
                ' otherwise a new row is built from the computed price.
                If .prCantidad = 0 And .prPorcentajeDescuento = 0 And .prPrecio = 0 And Not .TieneCaracteresEspeciales(txtEntradaDatos.Text) Then
                    If lCodigolrow.Length > 0 Then

                        Dim dRow As VentasDS.VentasDetDTRow = lCodigolrow(0)
                        ' Lines flagged NIPNatural are never changed by a rescan. The method
                        ' returns ProductoNoAgregadoEsGratisCS, and totals are not recalculated.
                        If dRow.NIPNatural Then
                            Return RespuestaValidaproducto.ProductoNoAgregadoEsGratisCS 'no hace nada
                        End If
                        Call ActualizaProducto(1, lUnidad, dRow, lrIVA, lrPrecio, lEliminarFila, porcentajeDescuento)
                    Else
                        Dim drw As VentasDS.VentasDetDTRow = VentasDS1.VentasDetDT.NewRow
                        Call AgregaProducto(codigoRelacionado, lclsProductos.prUnRegistro(ModuloCatalogos.Productos.campo.codigoInterno), lCodigoProd, drw, cantidadArticulos, lPrecio, porcentajeDescuento, IIf(lGeneral, lPorcentajeTasaIVA, 0), lpresentacionproducto, lcostoPromedio, lclsProductos.prUnRegistro(lCtiempoAire), lUnidad, lPrecio, lrIVA, lrPrecio, lEliminarFila, lclsProductos.prUnRegistro(lCimporteDescuentoconIVA), lPrecioMaximoPublico, lPorcentajeDescuentoPrecio, lImporteDescuento)

                        ' After a new line is added, the product's messages are loaded by barcode
                        ' and the first one is shown without buttons.
                        If lcodBarras.Trim.Length > 0 Then
                            ProductosDS1.MensajesGridDT.Clear()
                            lclsProductos.fillDataMensajes(lcodBarras, ProductosDS1.MensajesGridDT, 1)
                            Call mostrarMensaje(ProductosDS1.MensajesGridDT(0).mensaje, cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                        End If
                    End If
                ElseIf Not .prCantidad = 0 And .prPorcentajeDescuento = 0 And .prPrecio = 0 Or InStr(txtEntradaDatos.Text, "*", CompareMethod.Text) > 0 Then
                    If lCodigolrow.Length > 0 Then
                        Dim dRow As VentasDS.VentasDetDTRow = lCodigolrow(0)
                        If dRow.NIPNatural Then
                            Return RespuestaValidaproducto.ProductoNoAgregadoEsGratisCS  'no hace nada
                        End If
                        Call ActualizaProducto(dRow, cantidadArticulos, porcentajeDescuento, lrIVA, lrPrecio, lEliminarFila)
                    Else
                        Dim drw As VentasDS.VentasDetDTRow = VentasDS1.VentasDetDT.NewRow
                        Call AgregaProducto(codigoRelacionado, lclsProductos.prUnRegistro(ModuloCatalogos.Productos.campo.codigoInterno), lCodigoProd, drw, cantidadArticulos, lPrecio, porcentajeDescuento, IIf(lGeneral, lPorcentajeTasaIVA, 0), lpresentacionproducto, lcostoPromedio, lclsProductos.prUnRegistro(lCtiempoAire), lUnidad, lPrecio, lrIVA, lrPrecio, lEliminarFila, lclsProductos.prUnRegistro(lCimporteDescuentoconIVA), lPrecioMaximoPublico, lPorcentajeDescuentoPrecio, lImporteDescuento)

                        If lcodBarras.Trim.Length > 0 Then
                            ProductosDS1.MensajesGridDT.Clear()
                            lclsProductos.fillDataMensajes(lcodBarras, ProductosDS1.MensajesGridDT, 1)
                            Call mostrarMensaje(ProductosDS1.MensajesGridDT(0).mensaje, cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                        End If
                    End If

                ' Runs when only a discount was parsed, or whenever the entry contains "%". An
                ' existing line keeps its own cantidad and takes the parsed
                ' .prPorcentajeDescuento. A new line instead uses the porcentajeDescuento
                ' argument.
                ElseIf .prCantidad = 0 And Not .prPorcentajeDescuento = 0 And .prPrecio = 0 Or InStr(txtEntradaDatos.Text, "%", CompareMethod.Text) > 0 Then
                    If lCodigolrow.Length > 0 Then
                        Dim dRow As VentasDS.VentasDetDTRow = lCodigolrow(0)
                        If dRow.NIPNatural Then
                            Return RespuestaValidaproducto.ProductoNoAgregadoEsGratisCS  'no hace nada
                        End If
                        Call ActualizaProducto(dRow, dRow.cantidad, .prPorcentajeDescuento, lrIVA, lrPrecio, lEliminarFila)
                    Else
                        Dim drw As VentasDS.VentasDetDTRow = VentasDS1.VentasDetDT.NewRow
                        Call AgregaProducto(codigoRelacionado, lclsProductos.prUnRegistro(ModuloCatalogos.Productos.campo.codigoInterno), lCodigoProd, drw, cantidadArticulos, lPrecio, porcentajeDescuento, IIf(lGeneral, lPorcentajeTasaIVA, 0), lpresentacionproducto, lcostoPromedio, lclsProductos.prUnRegistro(lCtiempoAire), lUnidad, lPrecio, lrIVA, lrPrecio, lEliminarFila, lclsProductos.prUnRegistro(lCimporteDescuentoconIVA), lPrecioMaximoPublico, lPorcentajeDescuentoPrecio, lImporteDescuento)
                        If lcodBarras.Trim.Length > 0 Then
                            ProductosDS1.MensajesGridDT.Clear()
                            lclsProductos.fillDataMensajes(lcodBarras, ProductosDS1.MensajesGridDT, 1)
                            Call mostrarMensaje(ProductosDS1.MensajesGridDT(0).mensaje, cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                        End If
                    End If
                ' Runs when only a price was parsed, or whenever the entry contains "$". A new
                ' line is priced with precioVenta in both price arguments instead of the catalog
                ' price lPrecio.
                ElseIf .prCantidad = 0 And .prPorcentajeDescuento = 0 And Not .prPrecio = 0 Or InStr(txtEntradaDatos.Text, "$", CompareMethod.Text) > 0 Then
                    If lCodigolrow.Length > 0 Then
                        Dim dRow As VentasDS.VentasDetDTRow = lCodigolrow(0)
                        If dRow.NIPNatural Then
                            Return RespuestaValidaproducto.ProductoNoAgregadoEsGratisCS  'no hace nada
                        End If
                        Call ActualizaProducto(porcentajeDescuento, precioVenta, lrIVA, lrPrecio, dRow, lEliminarFila)
                    Else
                        Dim drw As VentasDS.VentasDetDTRow = VentasDS1.VentasDetDT.NewRow
                        Call AgregaProducto(codigoRelacionado, lclsProductos.prUnRegistro(ModuloCatalogos.Productos.campo.codigoInterno), lCodigoProd, drw, cantidadArticulos, precioVenta, porcentajeDescuento, IIf(lGeneral, lPorcentajeTasaIVA, 0), lpresentacionproducto, lcostoPromedio, lclsProductos.prUnRegistro(lCtiempoAire), lUnidad, precioVenta, lrIVA, lrPrecio, lEliminarFila, lclsProductos.prUnRegistro(lCimporteDescuentoconIVA), lPrecioMaximoPublico, lPorcentajeDescuentoPrecio, lImporteDescuento)
                        If lcodBarras.Trim.Length > 0 Then
                            ProductosDS1.MensajesGridDT.Clear()
                            lclsProductos.fillDataMensajes(lcodBarras, ProductosDS1.MensajesGridDT, 1)
                            Call mostrarMensaje(ProductosDS1.MensajesGridDT(0).mensaje, cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                        End If
                    End If
                End If
            End With

            ' Totals are recomputed only after an add or update. Every early return above leaves
            ' them as they were.
            Call Totales(lTipoPrecio)

            ' If this product already took part in a benefit, the benefit program is run again by
            ' invoking its button handler directly with no sender or arguments.
            If HayProductosConBeneficios(codigoRelacionado) Then
                mostrarMensaje("A este producto ya se le aplicó un beneficio, se recalcularán las promociones. Si cancela se quitarán las promociones.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                btnProgramaBeneficios_Click(Nothing, Nothing)
            End If

            Return RespuestaValidaproducto.ProductoAgregadoOK

        Catch ex As Exception
            ' Any failure, including those raised inside the helpers, is rethrown with a generic
            ' message and the original exception kept as InnerException.
            Throw New Exception("Error al tratar de validar el producto.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Returns True when an invoice header dated today holds the branch "caja" client's RFC and has
    ''' estatus "V". Today is the date from FechaActual, not the local clock.
    ''' </summary>
    Private Function existeFacturaGlobal() As Boolean
        Try
            Dim lClsFacturas As New ModuloVentas.Facturas(lcnConexion, ProyectoBase.ClaseBase.uTipoConsulta.Muchos)
            Dim lclsClientes As New ModuloCatalogos.Clientes(lcnConexion)
            Dim ldtFacturasCab As New ModuloVentas.FacturasDS.FacturasCabDTDataTable
            Dim lFecha As Date = lClsFacturas.FechaActual(lcnConexion)
            Dim lRFCSucursal As String = ""
            ' The RFC of the branch's "caja" client marks an invoice as global. If that client is
            ' not found, the RFC keeps its initial value.
            If lclsClientes.FillData(clsFacturas.tipoCliente.caja, lClsConfiguracionGeneral.prCodigoSucursal) Then
                lRFCSucursal = CStr(lclsClientes.prUnRegistro(Clientes.campo.RFC))
            End If

            ' Loads every header of the branch for that date. The first matching row ends the
            ' search.
            If lClsFacturas.fillDataCab(lFecha, lClsConfiguracionGeneral.prCodigoSucursal, ldtFacturasCab) Then
                For i = 0 To ldtFacturasCab.Rows.Count - 1
                    If ldtFacturasCab(i).RFC = lRFCSucursal And ldtFacturasCab(i).estatus = "V" Then
                        Return True
                    End If
                Next
            End If

            Return False

        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar la factura global.", ex)
        End Try
    End Function
    ''' <summary>
    ''' Returns True when the branch has a header with estatus "V" and ImporteCopago equal to 1
    ''' within the calendar month of fecha. The RFC filter is passed to fillDataCab.
    ''' </summary>
    Private Function existeFacturaGlobalMensual(ByVal fecha As Date) As Boolean
        Try
            Dim lClsFacturas As New ModuloVentas.Facturas(lcnConexion, ProyectoBase.ClaseBase.uTipoConsulta.Muchos)
            Dim lclsClientes As New ModuloCatalogos.Clientes(lcnConexion)
            Dim ldtFacturasCab As New ModuloVentas.FacturasDS.FacturasCabDTDataTable
            Dim lFechaInicial As Date
            Dim lFechaFinal As Date
            Dim lRFCSucursal As String = ""
            If lclsClientes.FillData(clsFacturas.tipoCliente.caja, lClsConfiguracionGeneral.prCodigoSucursal) Then
                lRFCSucursal = CStr(lclsClientes.prUnRegistro(Clientes.campo.RFC))
            End If

            ' The first day of the following month minus one day gives the month's last day. This
            ' covers 28-, 29-, 30- and 31-day months, and a December date rolls into January of
            ' the next year.
            Dim lPrimerDiaSiguienteMes As Date = New Date(fecha.AddMonths(1).Year, fecha.AddMonths(1).Month, 1)
            lFechaFinal = lPrimerDiaSiguienteMes.AddDays(-1)

            lFechaInicial = New Date(fecha.Year, fecha.Month, 1)
            If lClsFacturas.fillDataCab(lFechaInicial, lFechaFinal, lRFCSucursal, lClsConfiguracionGeneral.prCodigoSucursal, ldtFacturasCab) Then
                For i = 0 To ldtFacturasCab.Rows.Count - 1
                    ' Both conditions must hold on the same row. A row with estatus "V" whose
                    ' ImporteCopago is not 1 does not block sales.
                    If ldtFacturasCab(i).estatus = "V" And ldtFacturasCab(i).ImporteCopago = 1 Then
                        Return True
                    End If
                Next
            End If

            Return False

        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar la factura global mensual.", ex)
        End Try
    End Function
End Class
