' Applies a loyalty program's benefits to the sale being captured, through one button that behaves
' differently on each press according to form-level state. A first press with no program selected
' opens a dialog that captures the card, the program and the service session. Later presses keep a
' snapshot of the sale lines at regular prices in ldtVentasCopia, send their related codes and
' quantities to the WSCirculodelaSalud web service, and build ldtProductosProgramaLealtad with
' offer prices, free pieces and branch stock. When the cashier confirms that table, the sale lines
' are rebuilt from the snapshot and repriced so paid amounts are spread over free pieces, and
' offered products not yet sold are added as new lines. lAplicaBeneficios tells the next press
' whether the live lines already carry benefits, and Totales and agregarLotesCaducidad are rerun
' after each changed line.
Imports System.Math
Imports ModuloCatalogos
Imports ModuloVentas.VentasDS
Imports ModuloVentas
Imports ModuloCompras
Imports ModuloInventarios
Imports BelvoVio.CirculoDeLaSaludWS

Partial Public Class cajFrmCapturaVentas
    Inherits BelvoVio.cnfFrmBase


    ''' <summary>
    ''' Works in stages across presses, using form-level fields to know which stage the sale is in.
    ''' With no program chosen it only registers a card. With a program chosen and sale lines
    ''' present, it asks the web service for benefits and, on confirmation, rewrites the sale lines.
    ''' lAplicaBeneficios records whether the current lines already carry benefit prices, which
    ''' decides whether the snapshot is taken fresh or reconciled. Any exception from the service or
    ''' from data access ends in the outer catch block with a message.
    ''' </summary>
    Private Sub btnProgramaBeneficios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgramaBeneficios.Click
        Try
            ' The service client is created on each press. Its Url is replaced below from the
            ' program configuration when a configuration row exists; otherwise it keeps its
            ' default.
            Dim WSCirculodelaSalud As New WSCirculodelaSalud
            Dim dtProgramasBeneficios As ProgramasBeneficiosDS.programasBeneficiosDTDataTable
            Dim comboProgramas As New ProgramasBeneficiosDS.comboProgramasDTDataTable
            Dim beneficios As ResponseBonusList()
            Dim productosSinVentas As Boolean
            ' Committing pending changes drops rows marked as deleted and leaves the rest
            ' Unchanged, so the Copy and the Select lookups below work only on lines that are
            ' still in the sale.
            VentasDS1.VentasDetDT.AcceptChanges()
            ' Loads only programs whose use is loyalty. An empty result means nothing is
            ' configured, and the handler stops before any dialog or service call.
            lClsConfiguracionGeneral.fillDataComboProgramas(comboProgramas, cajFrmCapturaVentasProgramasBeneficios.UsoDelPrograma.lealtad)
            If comboProgramas.Rows.Count = 0 Then
                mostrarMensaje("No hay programas de beneficios activos. Revise su configuración.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                Exit Sub
            End If
            ' This check comes before every stage, so with negative-stock selling enabled the
            ' button never opens a dialog. The free-piece capping further down compares piece
            ' counts against branch stock.
            If lClsConfiguracionGeneral.prExistenciaNegativo Then
                mostrarMensaje("No se permite utilizar programas de beneficios cuando está habilitada la venta sin existencia. Verifique su configuración.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                Exit Sub
            End If
            ' First stage, no program yet. The dialog opens in card-capture mode, returns the
            ' chosen program and card number, and may open a session with the service. The handler
            ' then exits, so benefits are queried only on a later press.
            If lProgramaBeneficiosSeleccionado = cajFrmCapturaVentasProgramasBeneficios.ProgramaBeneficios.ninguno Then

                Dim objcajFrmCapturaVentasProgramasBeneficios As New cajFrmCapturaVentasProgramasBeneficios(lcnConexion, lClsConfiguracionGeneral, ldtProductosProgramaLealtad, cajFrmCapturaVentasProgramasBeneficios.tipoValidacion.capturaTarjeta, "", "")
                ' The dialog receives the current session, and its value is read back after
                ' closing to see whether a new session was opened.
                objcajFrmCapturaVentasProgramasBeneficios.prSesionCirculoDeLaSalud = lSesionCirculoDeLaSalud
                Dim resultado As System.Windows.Forms.DialogResult = objcajFrmCapturaVentasProgramasBeneficios.ShowDialog(Me.ParentForm)

                ' Only a Yes result stores the program and card. Any other result leaves
                ' lProgramaBeneficiosSeleccionado at ninguno, so the next press returns to this
                ' stage.
                If resultado = Windows.Forms.DialogResult.Yes Then
                    lProgramaBeneficiosSeleccionado = objcajFrmCapturaVentasProgramasBeneficios.prProgramaSeleccionado
                    lNumeroTarjetaCirculoDeLaSalud = objcajFrmCapturaVentasProgramasBeneficios.prNumeroTarjeta
                    ' The caption changes because the next press runs the benefits query instead
                    ' of card capture.
                    btnProgramaBeneficios.Text = "<CRTL+B> Consultar Beneficios"
                End If
                ' The session, chain code and branch code are adopted only when none was held and
                ' the dialog produced one, so an existing session is not overwritten here. This
                ' runs whatever the dialog result was.
                If lSesionCirculoDeLaSalud = "" And Not objcajFrmCapturaVentasProgramasBeneficios.prSesionCirculoDeLaSalud = "" Then
                    lSesionCirculoDeLaSalud = objcajFrmCapturaVentasProgramasBeneficios.prSesionCirculoDeLaSalud
                    lCodigoCadenaProgramaBeneficios = objcajFrmCapturaVentasProgramasBeneficios.prCodigoCadenaCirculoDeLaSalud
                    lCodigoSucursalProgramaBeneficios = objcajFrmCapturaVentasProgramasBeneficios.prCodigoSucursalCirculoDeLaSalud
                End If
                Exit Sub
            End If

            ' With a program chosen but no sale lines, the dialog opens in no-products mode with
            ' an empty table. Either result clears lAplicaBeneficios and ends the press, so
            ' nothing is sent to the service.
            If VentasDS1.VentasDetDT.Rows.Count = 0 Then
                Dim dtTemporalVacio As New DataTable
                Dim objcajFrmCapturaVentasProgramasBeneficios As New cajFrmCapturaVentasProgramasBeneficios(lcnConexion, lClsConfiguracionGeneral, dtTemporalVacio, cajFrmCapturaVentasProgramasBeneficios.tipoValidacion.circuloSinProductos, lSesionCirculoDeLaSalud, lNumeroTarjetaCirculoDeLaSalud)
                Dim actualizarPrecios, actualizarEncabezado As Boolean
                Dim resultado As System.Windows.Forms.DialogResult = objcajFrmCapturaVentasProgramasBeneficios.ShowDialog(Me.ParentForm)
                If resultado = Windows.Forms.DialogResult.Yes Then
                    lAplicaBeneficios = False
                    Exit Sub
                Else
                    lAplicaBeneficios = False
                    Exit Sub
                End If
            End If


            ' Before benefits are applied, the snapshot is a full copy of the lines at their
            ' regular prices. Once benefits are applied, the live lines carry benefit prices and
            ' quantities, so the snapshot is kept and only brought in line with lines added or
            ' removed since.
            If Not lAplicaBeneficios Then
                ldtVentasCopia = CType(VentasDS1.VentasDetDT.Copy, VentasDS.VentasDetDTDataTable)
            Else
                Dim rowsVentasDetTemp As VentasDS.VentasDetDTRow()
                Dim BePromo As Boolean = False

                ' Adds to the snapshot each live line whose codigoRelacionado it does not yet
                ' contain.
                For i As Integer = 0 To VentasDS1.VentasDetDT.Rows.Count - 1
                    rowsVentasDetTemp = ldtVentasCopia.Select("codigoRelacionado = '" & VentasDS1.VentasDetDT.Rows(i).Item("codigoRelacionado") & "'")

                    If rowsVentasDetTemp.Length = 0 Then        'El producto no se encuentra en el DT
                        ' A line priced exactly 0.01 is skipped because that is the price this
                        ' handler gives to lines made up only of free pieces; such lines are
                        ' therefore not taken into the snapshot as regular lines.
                        If VentasDS1.VentasDetDT.Rows(i).Item("precioUnitario") <> 0.01 Then
                            ' The copied row takes the live row's values column by column, except
                            ' the first column, which is set to an empty string, and the fourth,
                            ' which is set to 0.
                            ldtVentasCopia.AddVentasDetDTRow("", VentasDS1.VentasDetDT.Rows(i).Item(1), VentasDS1.VentasDetDT.Rows(i).Item(2), 0, VentasDS1.VentasDetDT.Rows(i).Item(4), VentasDS1.VentasDetDT.Rows(i).Item(5), VentasDS1.VentasDetDT.Rows(i).Item(6), VentasDS1.VentasDetDT.Rows(i).Item(7), VentasDS1.VentasDetDT.Rows(i).Item(8), VentasDS1.VentasDetDT.Rows(i).Item(9), VentasDS1.VentasDetDT.Rows(i).Item(10), VentasDS1.VentasDetDT.Rows(i).Item(lCcodigoTasaIVA), VentasDS1.VentasDetDT.Rows(i).Item(lCporcentajeTasaIVA), VentasDS1.VentasDetDT.Rows(i).Item(lCimporteTasaIVA), VentasDS1.VentasDetDT.Rows(i).Item(lCcostoUnitario), VentasDS1.VentasDetDT.Rows(i).Item(lCtiempoAire), VentasDS1.VentasDetDT.Rows(i).Item(16), VentasDS1.VentasDetDT.Rows(i).Item(17), VentasDS1.VentasDetDT.Rows(i).Item(18), VentasDS1.VentasDetDT.Rows(i).Item(19), VentasDS1.VentasDetDT.Rows(i).Item(lCunidad), VentasDS1.VentasDetDT.Rows(i).Item(lCprecioUnitarioConIVA), VentasDS1.VentasDetDT.Rows(i).Item(lCimporteDescuentoconIVA), VentasDS1.VentasDetDT.Rows(i).Item(lCprecioPublicoVenta), VentasDS1.VentasDetDT.Rows(i).Item(lCdescuentoXVolumen), VentasDS1.VentasDetDT.Rows(i).Item(lCubicacionInventario), VentasDS1.VentasDetDT.Rows(i).Item(26), VentasDS1.VentasDetDT.Rows(i).Item(27), VentasDS1.VentasDetDT.Rows(i).Item(28))
                            ' Accepting right after each add leaves the row Unchanged, so a later
                            ' Delete in the next loop marks it rather than removing it at once.
                            ldtVentasCopia.AcceptChanges()
                        End If
                    End If
                Next

                ' Removes from the snapshot each line that the cashier deleted from the sale since
                ' benefits were applied. Rows are only marked deleted here, so the loop's count
                ' and indexes stay the same until AcceptChanges removes them after the loop.
                For i As Integer = 0 To ldtVentasCopia.Rows.Count - 1
                    rowsVentasDetTemp = VentasDS1.VentasDetDT.Select("codigoRelacionado = '" & ldtVentasCopia.Rows(i).Item("codigoRelacionado") & "'")
                    'Eliminar los que esten en la dt original pero que la cantidad original sea 0(osea se elimino el detalle)
                    If rowsVentasDetTemp.Length = 0 Then        'El producto no se encuentra en el DT
                        ldtVentasCopia.Rows(i).Delete()
                    End If
                Next
                ldtVentasCopia.AcceptChanges()
            End If

            ' Only the circuloDeLaSalud program is queried. For any other selected program, the
            ' press ends after the snapshot is refreshed.
            If lProgramaBeneficiosSeleccionado = cajFrmCapturaVentasProgramasBeneficios.ProgramaBeneficios.circuloDeLaSalud Then
                ' The chain code is fixed at 1 when loading the program configuration that
                ' supplies the service URL.
                Dim CodigoCadena As Integer = 1
                ' The live lines are reset to the snapshot, which drops benefit prices, quantities
                ' and free products added by an earlier application. From this point on, every
                ' exit leaves the sale at these regular values unless the benefits are confirmed.
                VentasDS1.VentasDetDT.Clear()

                For Each Venta As VentasDS.VentasDetDTRow In ldtVentasCopia
                    VentasDS1.VentasDetDT.ImportRow(Venta)
                Next

                ' A new table replaces the previous benefits table, so the columns added below do
                ' not clash with earlier ones.
                ldtProductosProgramaLealtad = New DataTable
                ' Each snapshot line becomes one request item. The related code is the SKU, and
                ' the quantity is converted with CLng, which rounds fractional quantities to a
                ' whole number.
                Dim productosBonus(ldtVentasCopia.Rows.Count - 1) As BonusProductList
                For i As Integer = 0 To ldtVentasCopia.Rows.Count - 1
                    productosBonus(i) = New BonusProductList
                    productosBonus(i).Sku = ldtVentasCopia(i).codigoRelacionado
                    productosBonus(i).Piezas = CLng(ldtVentasCopia(i).cantidad)
                Next

                dtProgramasBeneficios = New ProgramasBeneficiosDS.programasBeneficiosDTDataTable
                lClsConfiguracionGeneral.fillDataProgramasBeneficios(CodigoCadena, dtProgramasBeneficios)
                If dtProgramasBeneficios.Rows.Count > 0 Then
                    With dtProgramasBeneficios.Rows(0)
                        Try
                            ' Column 7 of the first configuration row holds the service address.
                            ' If the assignment throws, the press ends with a message, and the
                            ' sale lines stay reset to the snapshot.
                            WSCirculodelaSalud.Url = .Item(7)
                        Catch ex As Exception
                            mostrarMensaje("Formato de URL incorrecto. Revise su configuración", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)
                            Exit Sub
                        End Try
                    End With
                End If

                ' Each returned entry carries a SKU, piece counts (to buy, free, accumulated,
                ' pending), a price-type flag and one kind of discount: percentage, amount or
                ' fixed price.
                beneficios = WSCirculodelaSalud.GetBonusProductList(lSesionCirculoDeLaSalud, lNumeroTarjetaCirculoDeLaSalud, productosBonus)

                ' Columns are read by name further down, so the names must match exactly,
                ' including the spelling of piezasPorEntregrar.
                With ldtProductosProgramaLealtad
                    .Columns.Add("codigoRelacionado", GetType(String))
                    .Columns.Add("descripcionProducto", GetType(String))
                    .Columns.Add("piezasPorComprar", GetType(Double))
                    .Columns.Add("piezasGratis", GetType(Double))
                    .Columns.Add("piezasAcumuladas", GetType(Double))
                    .Columns.Add("piezasPendientes", GetType(Double))
                    .Columns.Add("precioOferta", GetType(Double))
                    .Columns.Add("precioSistema", GetType(Double))
                    .Columns.Add("porcentajeDescuento", GetType(Double))
                    .Columns.Add("precioFijo", GetType(Double))
                    .Columns.Add("piezasPorEntregrar", GetType(Double))
                    .Columns.Add("existencia", GetType(Double))
                    .Columns.Add("tipoPrecioDescuento", GetType(Integer))
                    .Columns.Add("montoDescuento", GetType(Double))
                End With

                ' Entries flagged with an error are skipped without a message; only the others can
                ' produce benefit rows.
                For Each benef As ResponseBonusList In beneficios
                    If Not (benef.HuboError) Then
                        Dim precioSistema As Double = 0
                        Dim precioOferta As Double = 0
                        Dim precioRemoto As Double = 0
                        Dim piezasEntregar As Double = 0
                        Dim existenciaSucursal As Double = 0
                        Dim ImporteIVA As Double
                        Dim ventadet As VentasDS.VentasDetDTRow()
                        Dim existenciasDT As New InventariosDS.ExistenciasDTDataTable
                        ' A SKU that is not among the snapshot lines is a product the program
                        ' offers that is not yet in the sale.
                        ventadet = ldtVentasCopia.Select("codigoRelacionado = '" & benef.Sku & "'")
                        If ventadet.Length = 0 Then
                            Dim productoEnVenta As Boolean = False
                            ' Pieces to deliver are paid plus free plus pending pieces; for
                            ' example, 2 + 1 + 1 gives 4. This total is compared with branch stock
                            ' when the dialog is confirmed.
                            piezasEntregar = benef.PiezasPorComprar + benef.PiezasGratis + benef.PiezasPendientes
                            If lclsProductos.fillData(benef.Sku) Then
                                Dim codigoProducto As Integer = lclsProductos.prUnRegistro(Productos.campo.codigo)
                                Dim unidad As Integer = lclsProductos.prProductosCodigosDT(0).unidad
                                ' Stock is read for this branch and the year of lFechaApertura,
                                ' and existenciaActual is divided by the product's unidad before
                                ' it is compared with piece counts.
                                lclsInventarios.traerExistencias(codigoProducto, lClsConfiguracionGeneral.prCodigoSucursal, lFechaApertura.Year, existenciasDT, 1)
                                ' A product with no stock record is left out of the benefits
                                ' table, so it cannot be added to the sale as an offered product.
                                If (existenciasDT.Rows.Count > 0) Then
                                    existenciaSucursal = existenciasDT(0).existenciaActual / unidad
                                    Dim costoPromedio As Decimal = existenciasDT(0).costoPromedio
                                    ImporteIVA = obtenerPrecioVentaConIVA(codigoProducto)
                                    ' The offer price column is 0 for these products. If the
                                    ' cashier confirms, their line price is worked out from the
                                    ' product's own price list.
                                    ldtProductosProgramaLealtad.Rows.Add(benef.Sku, lclsProductos.prUnRegistro(Productos.campo.descripcion), benef.PiezasPorComprar, benef.PiezasGratis, benef.PiezasAcumuladas, benef.PiezasPendientes, 0, ImporteIVA, benef.PorcentajeDescuento, benef.PrecioFijo, piezasEntregar, existenciaSucursal, benef.TipoPrecioDescuento, benef.MontoDescuento)
                                End If
                            End If
                        Else
                            ' The product is already in the sale, so an IVA-inclusive offer price
                            ' is computed from the first matching snapshot line. The discount
                            ' kinds are checked in the order percentage, amount, fixed price, and
                            ' only the first positive one is used.
                            Dim productoEnVenta As Boolean = True
                            'Editar precio de venta por promocion

                            ImporteIVA = obtenerPrecioVentaConIVA(ventadet(0).codigoProducto)
                            ' Both values of TipoPrecioDescuento lead to the same formulas. With
                            ' maximum-public pricing, the percentage applies to
                            ' precioMaximoPublico; otherwise it applies to the line's
                            ' IVA-inclusive price taken net. Example: a price of 116 with 16% IVA
                            ' is 100 net, 10% off gives 90, and adding IVA afterwards gives 104.4.
                            If benef.PorcentajeDescuento > 0.0 Then
                                If benef.TipoPrecioDescuento = 1 Then
                                    If lTipoPrecioVenta = tipoPrecio.MaximoPublico Then
                                        precioOferta = CDbl(ventadet(0).precioMaximoPublico) - CDbl(ventadet(0).precioMaximoPublico) * (benef.PorcentajeDescuento / 100)
                                    Else
                                        Dim precioSinDescuentoFinal = ImporteIVA / (1 + (ventadet(0).porcentajeTasaIVA / 100))
                                        precioOferta = precioSinDescuentoFinal - precioSinDescuentoFinal * (benef.PorcentajeDescuento / 100)
                                    End If
                                Else
                                    If lTipoPrecioVenta = tipoPrecio.MaximoPublico Then
                                        precioOferta = CDbl(ventadet(0).precioMaximoPublico) - CDbl(ventadet(0).precioMaximoPublico) * (benef.PorcentajeDescuento / 100)
                                    Else
                                        Dim precioSinDescuentoFinal = ImporteIVA / (1 + (ventadet(0).porcentajeTasaIVA / 100))
                                        precioOferta = precioSinDescuentoFinal - precioSinDescuentoFinal * (benef.PorcentajeDescuento / 100)
                                    End If
                                End If
                                precioOferta = precioOferta + (precioOferta * (ventadet(0).porcentajeTasaIVA / 100))
                            ElseIf benef.MontoDescuento > 0 Then
                                If benef.TipoPrecioDescuento = 1 Then
                                    If lTipoPrecioVenta = tipoPrecio.MaximoPublico Then
                                        precioOferta = CDbl(ventadet(0).precioMaximoPublico - benef.MontoDescuento)
                                    Else
                                        Dim precioSinDescuentoFinal = ImporteIVA / (1 + (ventadet(0).porcentajeTasaIVA / 100))
                                        precioOferta = precioSinDescuentoFinal - CDbl(benef.MontoDescuento)
                                    End If
                                Else
                                    If lTipoPrecioVenta = tipoPrecio.MaximoPublico Then
                                        precioOferta = CDbl(ventadet(0).precioMaximoPublico - benef.MontoDescuento)
                                    Else
                                        Dim precioSinDescuentoFinal = ImporteIVA / (1 + (ventadet(0).porcentajeTasaIVA / 100))
                                        precioOferta = precioSinDescuentoFinal - CDbl(benef.MontoDescuento)
                                    End If
                                End If
                                precioOferta = precioOferta + (precioOferta * (ventadet(0).porcentajeTasaIVA / 100))
                            ElseIf benef.PrecioFijo > 0 Then
                                precioOferta = CDbl(benef.PrecioFijo + benef.PrecioFijo * ventadet(0).porcentajeTasaIVA / 100)
                            End If

                            ' The regular IVA-inclusive price is kept next to the offer price.
                            precioSistema = ImporteIVA

                            piezasEntregar = benef.PiezasPorComprar + benef.PiezasGratis + benef.PiezasPendientes
                            ' Stock is divided by the line's unidad. Without a stock record,
                            ' existence stays 0, so any positive number of pieces to deliver
                            ' exceeds it.
                            lclsInventarios.traerExistencias(ventadet(0).codigoProducto, lClsConfiguracionGeneral.prCodigoSucursal, lFechaApertura.Year, existenciasDT, 1)
                            If existenciasDT.Rows.Count > 0 Then
                                existenciaSucursal = existenciasDT(0).existenciaActual / ventadet(0).unidad
                            End If

                            ldtProductosProgramaLealtad.Rows.Add(benef.Sku, ventadet(0).descripcion, benef.PiezasPorComprar, benef.PiezasGratis, benef.PiezasAcumuladas, benef.PiezasPendientes, precioOferta, precioSistema, benef.PorcentajeDescuento, benef.PrecioFijo, piezasEntregar, existenciaSucursal, benef.TipoPrecioDescuento, benef.MontoDescuento)
                        End If
                    End If
                Next

                ' With no usable benefit, the handler stops before the confirmation dialog, and
                ' the sale lines stay reset to the snapshot.
                If ldtProductosProgramaLealtad.Rows.Count = 0 Then
                    mostrarMensaje("Ningún producto tiene promoción.", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                    Exit Sub
                End If

                ' The validation dialog receives the benefits table, and only a Yes result applies
                ' it.
                Dim objcajFrmCapturaVentasProgramasBeneficios As New cajFrmCapturaVentasProgramasBeneficios(lcnConexion, lClsConfiguracionGeneral, ldtProductosProgramaLealtad, cajFrmCapturaVentasProgramasBeneficios.tipoValidacion.validacionCirculoDeLaSalud, lSesionCirculoDeLaSalud, lNumeroTarjetaCirculoDeLaSalud)
                productosSinVentas = False
                Dim pregunto As Boolean = False
                Dim actualizarPrecios As Boolean = False

                Dim actualizarEncabezado As Boolean = False
                Dim disminuyoIva10, aplicaDescuento As Boolean
                Dim entregarBeneficios As Boolean = True
                Dim resultado As System.Windows.Forms.DialogResult = objcajFrmCapturaVentasProgramasBeneficios.ShowDialog(Me.ParentForm)
                ' Yes marks the benefits as applied, so the next press reconciles the snapshot
                ' instead of copying the priced lines. The lines are rebuilt from the snapshot
                ' again so that each benefit starts from regular values.
                If resultado = Windows.Forms.DialogResult.Yes Then
                    lAplicaBeneficios = True
                    VentasDS1.VentasDetDT.Clear()
                    For Each Venta As VentasDS.VentasDetDTRow In ldtVentasCopia
                        VentasDS1.VentasDetDT.ImportRow(Venta)
                    Next

                    For i As Integer = 0 To ldtProductosProgramaLealtad.Rows.Count - 1
                        With ldtProductosProgramaLealtad.Rows(i)

                            ' The flag is not reset between rows, so once one product lacks stock,
                            ' the capping below is entered for the remaining rows too; that
                            ' capping checks stock again itself. pregunto drives the single
                            ' message shown after the loop.
                            If .Item("piezasPorEntregrar") > .Item("existencia") Then
                                productosSinVentas = True
                                pregunto = True
                            End If


                            ' A match means the benefit concerns a product already sold.
                            ' Otherwise, the else branch adds the product as a new line.
                            Dim ventadet As VentasDS.VentasDetDTRow() = VentasDS1.VentasDetDT.Select("codigoRelacionado = '" & .Item("codigoRelacionado").ToString & "'")
                            If ventadet.Length > 0 Then
                                ' The percentage branch has identical code for both
                                ' TipoPrecioDescuento values. With maximum-public pricing, the
                                ' discount, IVA and price are rebuilt from precioMaximoPublico:
                                ' 100 with 10% off and 16% IVA gives a discount of 10, IVA of 14.4
                                ' and a price of 104.4. Otherwise the price is the offer price,
                                ' and the discount and percentage are worked back from its net
                                ' value.
                                If .Item("porcentajeDescuento") > 0 Then
                                    If .Item("tipoPrecioDescuento") = 1 Then
                                        If lTipoPrecioVenta = tipoPrecio.MaximoPublico Then
                                            ventadet(0).porcDescuento = .Item("porcentajeDescuento")
                                            ventadet(0).importeTotalDescuento = ventadet(0).precioMaximoPublico * (.Item("porcentajeDescuento") / 100)
                                            ventadet(0).importeTasaIVA = CDbl(ventadet(0).precioMaximoPublico - ventadet(0).importeTotalDescuento) * (ventadet(0).porcentajeTasaIVA / 100)
                                            ventadet(0).precioUnitario = CDbl(ventadet(0).precioMaximoPublico - ventadet(0).importeTotalDescuento) + ventadet(0).importeTasaIVA
                                            ventadet(0).precioUnitarioConIva = ventadet(0).precioUnitario
                                        Else
                                            ' Example: an offer of 104.4 at 16% IVA gives 90 net,
                                            ' so with precioMaximoPublico at 100 the discount is
                                            ' 10 and porcDescuento is 10.
                                            Dim precioUnitarioSinDescuento As Double = .Item("precioOferta") / (1 + ventadet(0).porcentajeTasaIVA / 100)
                                            ventadet(0).importeTotalDescuento = CDbl(ventadet(0).precioMaximoPublico) - precioUnitarioSinDescuento
                                            ventadet(0).precioUnitario = .Item("precioOferta")
                                            ventadet(0).precioUnitarioConIva = ventadet(0).precioUnitario
                                            ventadet(0).porcDescuento = CDbl(1 - (precioUnitarioSinDescuento / ventadet(0).precioMaximoPublico)) * 100
                                            ventadet(0).importeTasaIVA = CDbl(ventadet(0).precioMaximoPublico - ventadet(0).importeTotalDescuento) * (ventadet(0).porcentajeTasaIVA / 100)
                                        End If
                                    Else
                                        If lTipoPrecioVenta = tipoPrecio.MaximoPublico Then
                                            ventadet(0).porcDescuento = .Item("porcentajeDescuento")
                                            ventadet(0).importeTotalDescuento = ventadet(0).precioMaximoPublico * (.Item("porcentajeDescuento") / 100)
                                            ventadet(0).importeTasaIVA = CDbl(ventadet(0).precioMaximoPublico - ventadet(0).importeTotalDescuento) * (ventadet(0).porcentajeTasaIVA / 100)
                                            ventadet(0).precioUnitario = CDbl(ventadet(0).precioMaximoPublico - ventadet(0).importeTotalDescuento) + ventadet(0).importeTasaIVA
                                            ventadet(0).precioUnitarioConIva = ventadet(0).precioUnitario
                                        Else
                                            Dim precioUnitarioSinDescuento As Double = .Item("precioOferta") / (1 + ventadet(0).porcentajeTasaIVA / 100)
                                            ventadet(0).importeTotalDescuento = CDbl(ventadet(0).precioMaximoPublico) - precioUnitarioSinDescuento
                                            ventadet(0).precioUnitario = .Item("precioOferta")
                                            ventadet(0).precioUnitarioConIva = ventadet(0).precioUnitario
                                            ventadet(0).porcDescuento = CDbl(1 - (precioUnitarioSinDescuento / ventadet(0).precioMaximoPublico)) * 100
                                            ventadet(0).importeTasaIVA = CDbl(ventadet(0).precioMaximoPublico - ventadet(0).importeTotalDescuento) * (ventadet(0).porcentajeTasaIVA / 100)
                                        End If
                                    End If

                                ' For amount discounts, the discount field takes the amount
                                ' directly. In the maximum-public branch, porcDescuento takes the
                                ' row's percentage, which is not positive here because the
                                ' percentage branch was not taken.
                                ElseIf .Item("montoDescuento") > 0 Then
                                    If .Item("tipoPrecioDescuento") = 1 Then
                                        If lTipoPrecioVenta = tipoPrecio.MaximoPublico Then
                                            ventadet(0).importeTotalDescuento = .Item("montoDescuento")
                                            ventadet(0).porcDescuento = .Item("porcentajeDescuento")
                                            ventadet(0).importeTasaIVA = CDbl(ventadet(0).precioMaximoPublico - ventadet(0).importeTotalDescuento) * (ventadet(0).porcentajeTasaIVA / 100)
                                            ventadet(0).precioUnitario = CDbl(ventadet(0).precioMaximoPublico - ventadet(0).importeTotalDescuento) + ventadet(0).importeTasaIVA
                                            ventadet(0).precioUnitarioConIva = ventadet(0).precioUnitario
                                        Else
                                            Dim precioUnitarioSinDescuento As Double = .Item("precioOferta") / (1 + ventadet(0).porcentajeTasaIVA / 100)
                                            ventadet(0).importeTotalDescuento = .Item("montoDescuento")
                                            ventadet(0).precioUnitario = .Item("precioOferta")
                                            ventadet(0).precioUnitarioConIva = ventadet(0).precioUnitario
                                            ventadet(0).porcDescuento = CDbl(1 - (precioUnitarioSinDescuento / ventadet(0).precioMaximoPublico)) * 100
                                            ventadet(0).importeTasaIVA = CDbl(ventadet(0).precioMaximoPublico - ventadet(0).importeTotalDescuento) * (ventadet(0).porcentajeTasaIVA / 100)
                                        End If
                                    Else
                                        If lTipoPrecioVenta = tipoPrecio.MaximoPublico Then
                                            ventadet(0).importeTotalDescuento = .Item("montoDescuento")
                                            ventadet(0).porcDescuento = .Item("porcentajeDescuento")
                                            ventadet(0).importeTasaIVA = CDbl(ventadet(0).precioMaximoPublico - ventadet(0).importeTotalDescuento) * (ventadet(0).porcentajeTasaIVA / 100)
                                            ventadet(0).precioUnitario = CDbl(ventadet(0).precioMaximoPublico - ventadet(0).importeTotalDescuento) + ventadet(0).importeTasaIVA
                                            ventadet(0).precioUnitarioConIva = ventadet(0).precioUnitario
                                        Else
                                            Dim precioUnitarioSinDescuento As Double = .Item("precioOferta") / (1 + ventadet(0).porcentajeTasaIVA / 100)
                                            ventadet(0).importeTotalDescuento = .Item("montoDescuento")
                                            ventadet(0).precioUnitario = .Item("precioOferta")
                                            ventadet(0).precioUnitarioConIva = ventadet(0).precioUnitario
                                            ventadet(0).porcDescuento = CDbl(1 - (precioUnitarioSinDescuento / ventadet(0).precioMaximoPublico)) * 100
                                            ventadet(0).importeTasaIVA = CDbl(ventadet(0).precioMaximoPublico - ventadet(0).importeTotalDescuento) * (ventadet(0).porcentajeTasaIVA / 100)
                                        End If
                                    End If
                                ' A fixed price only sets the unit price. The discount fields are
                                ' recomputed from it just below, as they are for every matched
                                ' line.
                                ElseIf .Item("precioFijo") > 0 Then
                                    ventadet(0).precioUnitario = .Item("precioOferta")
                                    ventadet(0).precioUnitarioConIva = ventadet(0).precioUnitario
                                    ventadet(0).porcentajeDescuento = 0
                                End If

                                ' Pending pieces are delivered together with this purchase's free
                                ' pieces.
                                Dim piezasComprar As Double = CDbl(.Item("piezasPorComprar"))
                                Dim piezasGratis As Double = CDbl(.Item("piezasGratis") + .Item("piezasPendientes"))

                                If productosSinVentas Then
                                    ' Free and pending pieces are cut to whatever stock is left
                                    ' after the paid pieces. For example, stock 5, buy 3 and free
                                    ' 4 gives 2 free. When stock covers no more than the paid
                                    ' pieces, no free pieces are given. The reduced figure is
                                    ' written back to the benefits row.
                                    If piezasComprar + piezasGratis > .Item("existencia") Then
                                        If .Item("existencia") - piezasComprar <= 0 Then
                                            piezasGratis = 0
                                            .Item("piezasGratis") = 0
                                        ElseIf piezasGratis > .Item("existencia") - piezasComprar Then
                                            piezasGratis = .Item("existencia") - piezasComprar
                                            .Item("piezasGratis") = piezasGratis
                                        End If
                                    End If
                                End If
                                ' The paid amount is spread over all delivered pieces, so the line
                                ' total stays what the paid pieces cost. Example: a price of 104.4
                                ' with 2 paid and 1 free gives 69.6 per piece on a quantity of 3,
                                ' for a total of 208.8.
                                ventadet(0).precioUnitario = (piezasComprar * ventadet(0).precioUnitario) / (piezasComprar + piezasGratis)
                                ventadet(0).cantidad = piezasComprar + piezasGratis
                                ' A zero price, which occurs when no pieces are paid, is raised to
                                ' 0.01. The snapshot reconciliation above recognises such lines by
                                ' that exact value.
                                If ventadet(0).precioUnitario = 0 Then
                                    ventadet(0).precioUnitario = 0.01
                                End If
                                ' Discount, percentage and IVA are recomputed from the spread
                                ' price, overwriting what the discount branches wrote. Example:
                                ' 69.6 with 16% IVA is 60 net, so against precioMaximoPublico of
                                ' 100 the discount is 40 and porcDescuento is 40.
                                ventadet(0).importeTotalDescuento = CDbl(ventadet(0).precioMaximoPublico - (ventadet(0).precioUnitario / (1 + (ventadet(0).porcentajeTasaIVA / 100))))
                                ventadet(0).porcDescuento = CDbl((1 - (ventadet(0).precioUnitario / (1 + (ventadet(0).porcentajeTasaIVA / 100))) / ventadet(0).precioMaximoPublico) * 100)
                                ventadet(0).importeTasaIVA = CDbl(ventadet(0).precioMaximoPublico - ventadet(0).importeTotalDescuento) * (ventadet(0).porcentajeTasaIVA / 100)
                                ventadet(0).precioUnitarioConIva = ventadet(0).precioUnitario
                                ' Totals are recalculated after each changed line, and the lot and
                                ' expiry assignment is redone for the new quantity.
                                Totales("")
                                agregarLotesCaducidad(ventadet(0).codigoProducto, ventadet(0).codigoRelacionado, ventadet(0).cantidad, False, False)
                            Else
                                ' The product is not yet in the sale and is loaded by its related
                                ' code. If it cannot be loaded, the benefit is skipped without a
                                ' message.
                                If lclsProductos.fillData(.Item("codigoRelacionado")) Then
                                    Dim codigoProducto As Integer = lclsProductos.prUnRegistro(Productos.campo.codigo)
                                    Dim codigoRelacionado As String = .Item("codigoRelacionado")
                                    Dim existenciasDT = New InventariosDS.ExistenciasDTDataTable
                                    Dim unidad As Integer = lclsProductos.prProductosCodigosDT(0).unidad
                                    Dim precioVenta As Double
                                    Dim cantidad As Integer
                                    Dim precioUnitario, existenciaSucursal, porcentajeDescuento As Double
                                    Dim importeTotalDescuento As Decimal
                                    Dim precioVentaNuevoSinIva As Double
                                    Dim costoPromedio As Decimal
                                    Dim precioUnitarioIVA As Decimal
                                    ' Stock and average cost are read only when CostoSinIVA is not
                                    ' "S"; otherwise costoPromedio stays 0 on the new line.
                                    ' Without a stock record, the product's own cost is used.
                                    If lclsProductos.prUnRegistro(Productos.campo.CostoSinIVA) <> "S" Then
                                        lclsInventarios.traerExistencias(codigoProducto, lClsConfiguracionGeneral.prCodigoSucursal, lFechaApertura.Year, existenciasDT, 1)
                                        If existenciasDT.Rows.Count > 0 Then
                                            existenciaSucursal = existenciasDT.Rows(0).Item("existenciaActual")
                                            costoPromedio = existenciasDT.Rows(0).Item("costoPromedio")
                                        Else
                                            costoPromedio = lclsProductos.prUnRegistro(Productos.campo.costo)
                                        End If
                                    End If

                                    ' Prices are made net by this factor, which is 1 when the
                                    ' product's price carries no IVA.
                                    Dim factorIvaProducto As Double = 1
                                    If CBool(lclsProductos.prUnRegistro(Productos.campo.precio)) Then
                                        factorIvaProducto = 1 + (lClsConfiguracionGeneral.prTasaIVASucursal / 100)
                                    End If

                                    ' A loaded customer's price level selects the sale price.
                                    ' Without a customer, the final price is used, and it is also
                                    ' the maximum public price, net of IVA as in the customer branch.
                                    If lclsClientes.hayDatos Then
                                        Select Case lclsClientes.prUnRegistro(Clientes.campo.precio)
                                            Case tipoPrecio.FinalVenta
                                                precioVenta = lclsProductos.prUnRegistro(Productos.campo.precioFinal)
                                            Case tipoPrecio.EspecialVenta
                                                precioVenta = lclsProductos.prUnRegistro(Productos.campo.precioEspecial)
                                            Case Else
                                                precioVenta = lclsProductos.prUnRegistro(Productos.campo.precioNormal)
                                        End Select
                                        ' With a customer, the maximum public price is the normal
                                        ' price, taken net of IVA when the product price carries
                                        ' it. lImporteDescuento is its difference from the net
                                        ' sale price. The percentage computed here is replaced
                                        ' further down whenever the line is actually added.
                                        lPrecioMaximoPublico = lclsProductos.prUnRegistro(Productos.campo.precioNormal)
                                        precioVentaNuevoSinIva = precioVenta
                                        If CBool(lclsProductos.prUnRegistro(Productos.campo.precio)) Then
                                            Dim factorIva As Double = 1 + (lClsConfiguracionGeneral.prTasaIVASucursal / 100)
                                            lPrecioMaximoPublico = lPrecioMaximoPublico / factorIva
                                            precioVentaNuevoSinIva = precioVentaNuevoSinIva / factorIva
                                        End If
                                        If lPrecioMaximoPublico > 0 Then
                                            porcentajeDescuento = (1 - (precioVenta / lclsProductos.prUnRegistro(Productos.campo.precioNormal))) * 100
                                        Else
                                            porcentajeDescuento = 0
                                        End If
                                        lImporteDescuento = lPrecioMaximoPublico - precioVentaNuevoSinIva
                                    Else
                                        precioVenta = lclsProductos.prUnRegistro(Productos.campo.precioFinal)
                                        lPrecioMaximoPublico = precioVenta / factorIvaProducto
                                    End If
                                    ' The same capping as for products already sold applies here,
                                    ' as the comment above explains.
                                    Dim piezasComprar As Double = CDbl(.Item("piezasPorComprar"))
                                    Dim piezasGratis As Double = CDbl(.Item("piezasGratis") + .Item("piezasPendientes"))

                                    If productosSinVentas Then
                                        If piezasComprar + piezasGratis > .Item("existencia") Then
                                            If .Item("existencia") - piezasComprar <= 0 Then
                                                piezasGratis = 0
                                                .Item("piezasGratis") = 0
                                            ElseIf piezasGratis > .Item("existencia") - piezasComprar Then
                                                piezasGratis = .Item("existencia") - piezasComprar
                                                .Item("piezasGratis") = piezasGratis
                                            End If
                                        End If
                                    End If

                                    ' With no pieces at all, price and quantity are 0 and no line
                                    ' is added. cantidad is an Integer, so a fractional piece
                                    ' total is rounded when assigned.
                                    If piezasComprar + piezasGratis = 0 Then
                                        precioUnitario = 0
                                        cantidad = piezasComprar + piezasGratis
                                    Else
                                        ' Example: 1 paid piece at 50 plus 1 free piece gives 25
                                        ' each. With 0 paid and 2 free, the price is 0, and it is
                                        ' raised to 0.01 below.
                                        precioUnitario = (piezasComprar * precioVenta) / (piezasComprar + piezasGratis)
                                        cantidad = piezasComprar + piezasGratis
                                    End If
                                    If cantidad <> 0 Then
                                        If precioUnitario = 0 Then
                                            precioUnitario = 0.01
                                        End If

                                        ' The discount compares net prices: IVA is taken out of the unit
                                        ' price only when the product's price carries it, as it is out of
                                        ' lPrecioMaximoPublico.
                                        importeTotalDescuento = lPrecioMaximoPublico - (precioUnitario / factorIvaProducto)
                                        ' Example: a net maximum price of 50, a unit price of 0.01
                                        ' and a factor of 1.16 give a discount of about 49.99 and
                                        ' a percentage of about 99.98.
                                        porcentajeDescuento = (1 - (precioUnitario / factorIvaProducto) / lPrecioMaximoPublico) * 100
                                        ' The line amount is computed from this price, with or without IVA.
                                        precioUnitarioIVA = precioUnitario
                                        Dim importeIVA As Decimal
                                        Dim tasaIVA As Decimal
                                        If CBool(lclsProductos.prUnRegistro(Productos.campo.precio)) Then
                                            ' IVA per unit is taken on the net maximum price minus
                                            ' the discount, which equals the net unit price.
                                            ' Products whose price carries no IVA get a rate and
                                            ' amount of 0.
                                            importeIVA = (lPrecioMaximoPublico - importeTotalDescuento) * (lClsConfiguracionGeneral.prTasaIVASucursal / 100)
                                            tasaIVA = lClsConfiguracionGeneral.prTasaIVASucursal
                                        Else
                                            importeIVA = 0
                                            tasaIVA = 0
                                        End If

                                        ' Arguments are positional and follow the column order of
                                        ' VentasDetDT. The line amount is unit price times
                                        ' quantity, and lPrecioMaximoPublico, porcentajeDescuento
                                        ' and importeTotalDescuento fill the last three positions.
                                        VentasDS1.VentasDetDT.AddVentasDetDTRow("", CInt(lClsConfiguracionGeneral.prCodigoSucursal), codigoProducto, 0, .Item("descripcionProducto"), codigoRelacionado, cantidad, precioUnitario, 0, 0, 0, 0, tasaIVA, importeIVA, costoPromedio, False, True, "", 0, precioUnitario * cantidad, unidad, precioUnitarioIVA, 0, precioVenta, False, "0", lPrecioMaximoPublico, porcentajeDescuento, importeTotalDescuento)

                                        Totales("")
                                        agregarLotesCaducidad(codigoProducto, codigoRelacionado, cantidad, False, False)

                                        ' For inventory-controlled products, a tracking row is
                                        ' added for the related code unless one already exists.
                                        ' The count check only avoids a Select on an empty table,
                                        ' since both paths add the same row.
                                        If lclsProductos.prUnRegistro(Productos.campo.controlarInventario) = 1 Then
                                            If ldtVentasSeguimiento.Rows.Count > 0 Then
                                                Dim dr() As VentasDS.ventasSeguimientoDTRow
                                                dr = ldtVentasSeguimiento.Select("codigoRelacionado='" & codigoRelacionado & "'")
                                                If dr.Length <= 0 Then
                                                    ldtVentasSeguimiento.AddventasSeguimientoDTRow("", CInt(lClsConfiguracionGeneral.prCodigoSucursal), codigoProducto, codigoRelacionado, "", "", "", "", False, 0, 0)
                                                End If
                                            Else

                                                ldtVentasSeguimiento.AddventasSeguimientoDTRow("", CInt(lClsConfiguracionGeneral.prCodigoSucursal), codigoProducto, codigoRelacionado, "", "", "", "", False, 0, 0)
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End With
                    Next

                    ' One message covers every product whose free pieces could not be fully
                    ' delivered.
                    If pregunto Then
                        mostrarMensaje("Existencia insuficiente para surtir las piezas gratis. Informe al cliente que se le entregarán en su próxima compra", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                    End If
                Else
                    ' A declined dialog leaves the lines as reset from the snapshot, at regular
                    ' prices, and totals are recalculated with the current price type.
                    lAplicaBeneficios = False
                    Totales(lTipoPrecio)

                End If

            End If
        Catch ex As Exception
            ' Any error, including one from the service call, is shown to the cashier. Lines
            ' already reset or changed before the error stay as they are.
            mostrarMensaje(ex)
        End Try

    End Sub


End Class
