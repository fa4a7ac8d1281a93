' Supports a purchase-return form: it loads a chosen purchase as the set of returnable lines,
' takes scanned or typed product codes as return quantities, and keeps the header amounts and
' lot/expiry captures in step. traeDatosCompra must run first. It fills ComprasDs1.ComprasDetDT,
' the comDevolucionesDet limits and the single comDevolucionesCab row that BuscaProducto and
' agregaCantidad later read and change. BuscaProducto validates each entry and then calls
' agregaCantidad, which prices the on-screen line and, through agregarLotesCaducidad, reopens lot
' capture for that code. ldtExistenciasLote is the form-wide store of captured lots, keyed by
' codigoRelacionado.
Imports ModuloCatalogos
Imports ModuloCompras
Imports ModuloInventarios
Imports Infragistics.Win


Partial Public Class comFrmComprasDevoluciones
    Inherits cnfFrmBase

#Region "InicializarVariables"

#End Region

    ''' <summary>
    ''' Sets the line quantity to cant, or adds one unit when cant is 0, and then reprices the line.
    ''' It copies the quantity to the matching detail row as cantidadDevuelta. Any error is only
    ''' shown in a message box, so callers carry on as if the change succeeded.
    ''' </summary>
    Private Sub agregaCantidad(ByVal dr As DevolucionesDS.DevolucionDTRow, Optional ByVal cant As Double = 0)
        Try
            Dim leerCompra As Boolean = True
            Dim importeIVA As Double = 0
            If leerCompra Then
                ' Both lookups use the line's codigoRelacionado. The purchase row supplies the
                ' per-unit IVA amount, and the detail row receives the returned quantity.
                Dim compraDet() As ComprasDS.ComprasDetDTRow = ComprasDs1.ComprasDetDT.Select("codigoRelacionado = '" & dr.CodRelacionado & "'")
                Dim devolucionDet() As DevolucionesDS.comDevolucionesDetRow = DevolucionesDS.comDevolucionesDet.Select("codigoRelacionado = '" & dr.CodRelacionado & "'")
                If compraDet.Length > 0 Then
                    Dim q As ComprasDS.ComprasDetDTRow = compraDet(0)
                    ' If no purchase row matches, IVA counts as 0, so the line amount is then just
                    ' price less discount.
                    importeIVA = CDbl(q.importeTasaIVA)
                Else
                    importeIVA = 0
                End If

                If cant = 0 Then
                    dr.Cantidad += 1
                Else
                    dr.Cantidad = CDec(cant)
                End If

                ' Per-unit price less discount plus IVA, times quantity. For example, Precio 100,
                ' Descuento 10, IVA 14.4 and Cantidad 2 give (100 - 10 + 14.4) * 2 = 208.8.
                dr.Importe = (dr.Precio - dr.Descuento + importeIVA) * CDbl(dr.Cantidad)
                ' Lot capture reopens only when a detail row exists for the code, and it is always
                ' called as an outgoing movement for the full new line quantity.
                If devolucionDet.Length > 0 Then
                    Dim y As DevolucionesDS.comDevolucionesDetRow = devolucionDet(0)
                    y.cantidadDevuelta = dr.Cantidad
                    agregarLotesCaducidad(dr.Codigo, dr.CodRelacionado, CDbl(dr.Cantidad), False)
                End If

                txtConsultaProducto.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show("Ocurrió un error al intentar agregar la cantidad", "BelvoVio", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

#Region "InicializarValores"

    ''' <summary>
    ''' Returns True only when a purchase row is selected and its detail loads. In that case the
    ''' return tables are rebuilt and the capture panel is shown. An empty listing falls through to
    ''' the default False, and exceptions are wrapped and rethrown to the caller.
    ''' </summary>
    Private Function traeDatosCompra() As Boolean

        Try
            Dim dblTotalIva As Double = 0
            Dim dblSubtotal As Double = 0
            Dim dblTotal As Double = 0
            Dim CompraCabRow As ComprasDS.ComprasCabDTRow
            ComprasDs1.Clear()
            Dim docCpra As String = ""

            If ComprasDS.ListadoComprasCab.Rows.Count > 0 Then
                ' A grid with more rows than the listing table means the selected row index cannot
                ' be trusted, so loading stops.
                If grdListadoCompras.Splits(0).Rows.Count > ComprasDS.ListadoComprasCab.Rows.Count Then Return False

                Dim filasCabCompras As ComprasDS.ListadoComprasCabRow() = Nothing
                ' The selected grid row's index reads folio and document straight from the listing
                ' table, so the grid and the table must keep the same row order.
                Dim folio As String = ComprasDS.ListadoComprasCab.Item(grdListadoCompras.Row).folioCompra
                docCpra = ComprasDS.ListadoComprasCab.Item(grdListadoCompras.Row).documento

                ' Loads credit-note bonuses for the folio; each detail line below picks its bonus
                ' amount from them.
                lClsBonificacionesNC.fillData(lClsConfiguracionGeneral.prCodigoSucursal, folio)

                ' All three return tables are emptied before rebuilding, so nothing from a
                ' previously selected purchase remains.
                DevolucionesDS.comDevolucionesDet.Clear()
                DevolucionesDS.comDevolucionesCab.Clear()
                DevolucionesDS.DevolucionDT.Clear()
                'Pasando datos a dataset auxiliar

                Dim filasCompra As ComprasDS.ListadoComprasDetRow() = ComprasDS.ListadoComprasDet.Select("folioCompra= '" & folio & "'")
                Dim contador As Integer
                If filasCompra.Length > 0 Then
                    For contador = 0 To filasCompra.Length - 1
                        Dim importeBonificacionNC As Double = 0
                        If lClsBonificacionesNC.hayDatos Then
                            Dim filasBoniNC() As BonificacionesNCDS.BonificacionesNCDetDTRow = CType(lClsBonificacionesNC.prBonificacionesNCDet.Select("codigoRelacionado= '" & filasCompra(contador).codigoRelacionado & "'"), BonificacionesNCDS.BonificacionesNCDetDTRow())
                            If filasBoniNC.Length > 0 Then
                                importeBonificacionNC = CDbl(filasBoniNC(0).importeBonificacion)
                            End If
                        End If

                        ' The cantidad column receives purchased minus already-returned units, so
                        ' it holds the returnable remainder that BuscaProducto checks against.
                        ' cantidadDevuelta starts at 0. The IVA amount goes through CInt and is
                        ' stored rounded to a whole number.
                        DevolucionesDS.comDevolucionesDet.AddcomDevolucionesDetRow("", lClsConfiguracionGeneral.prCodigoSucursal, filasCompra(contador).codigoProducto, 0, filasCompra(contador).codigoRelacionado, filasCompra(contador).descripcionProducto, filasCompra(contador).cantidadCompra - filasCompra(contador).cantidadDevuelta, 0, filasCompra(contador).precioUnitario, CDbl(filasCompra(contador).porcentajeOferta), filasCompra(contador).importeOferta, CDbl(filasCompra(contador).porcentajeFinanciero), filasCompra(contador).importeFinanciero, filasCompra(contador).codigoTasaIVA, filasCompra(contador).porcentajeTasaIVA, CInt(filasCompra(contador).importeTasaIVA), 0, "", importeBonificacionNC)
                    Next
                End If

                lcodigoProveedor = ComprasDS.ListadoComprasCab.Item(grdListadoCompras.Row).codigoProveedor
                filasCabCompras = ComprasDS.ListadoComprasCab.Select("folioCompra= '" & folio & "'")
                lblProveedor.Text = filasCabCompras(0).nombreProveedor
                lblPedido.Text = filasCabCompras(0).folioPedido
                lblFecha.Text = CStr(filasCabCompras(0).fechaCompra.Date)
                lblDocumento.Text = filasCabCompras(0).documento

                ' Loads the purchase by trimmed document, branch and supplier. It is the source of
                ' both the per-line IVA lookup table and the header amounts.
                lClsCompras.FillData(docCpra.Trim, lClsConfiguracionGeneral.prCodigoSucursal, lcodigoProveedor)

                If lClsCompras.hayDatos() Then

                    ' These copies in ComprasDs1.ComprasDetDT are the rows that agregaCantidad and
                    ' BuscaProducto search by codigoRelacionado.
                    For Each row As ComprasDS.ComprasDetDTRow In lClsCompras.prCOmprasDetDT()
                        ComprasDs1.ComprasDetDT.AddComprasDetDTRow(row.folioCompra, row.codigoSucursal, row.codigoProducto, row.renglon, row.codigoRelacionado, row.descripcionProducto, row.cantidadCompra, row.cantidadDevuelta, row.cantidadPedida, row.cantidadSurtida, row.precioUnitario, row.porcentajeOferta, row.importeOferta, row.porcentajeFinanciero, row.importeFinanciero, row.codigoTasaIVA, row.porcentajeTasaIVA, row.importeTasaIVA)
                    Next


                    For Each CompraCabRow In ComprasDs1.ComprasCabDT.Rows
                        lblImporteTotal.Text = Format(CDbl(CompraCabRow.subTotal - CompraCabRow.importeOferta - CompraCabRow.importeFinanciero + CompraCabRow.importeIVA), "###,###0.00")
                    Next
                    Dim dblTotalDev As Double = 0

                    ' Sums price less offer and financial discounts plus IVA, times quantity, over
                    ' the auxiliary detail table; a later assignment in this method replaces the
                    ' label text.
                    For Each dr As DevolucionesDS.comDevolucionesDetRow In DSDevolucionesAux.comDevolucionesDet
                        dblTotalDev += (dr.precioUnitario - dr.importeOferta - dr.importeFinanciero + dr.importeTasaIVA) * CDbl(dr.cantidad)
                    Next
                    lblImporteTotal.Text = dblTotalDev.ToString("###,###,##0.00")

                    DevolucionesDS.comDevolucionesCab.Clear()

                    ' Creates the only header row, which BuscaProducto reads as row 0. It is
                    ' seeded with the purchase's amounts, a 1900-01-01 placeholder date and id
                    ' "1".
                    DevolucionesDS.comDevolucionesCab.AddcomDevolucionesCabRow("1", CInt(lClsCompras.prUnRegistro(Compras.campo.codigoSucursal)), CInt(lClsCompras.prUnRegistro(Compras.campo.codigoProveedor)), New Date(1900, 1, 1), CStr(lClsCompras.prUnRegistro(Compras.campo.folioCompra)), CStr(lClsCompras.prUnRegistro(Compras.campo.documento)), CDbl(lClsCompras.prUnRegistro(Compras.campo.subTotal)), CDbl(lClsCompras.prUnRegistro(Compras.campo.importeOferta)), CDbl(lClsCompras.prUnRegistro(Compras.campo.importeFinanciero)), CDbl(lClsCompras.prUnRegistro(Compras.campo.importeIVA)), CStr(lClsCompras.prUnRegistro(Compras.campo.usuarioCreacion)), "", 0)

                    'Ocultando y visualizando paneles
                    For Each c As Control In Me.Controls
                        ' Only top-level Panel controls are toggled, and the one named
                        ' pnlCapturaDevolucion is the only one left visible.
                        If TypeOf c Is Panel Then
                            If c.Name = "pnlCapturaDevolucion" Then
                                c.Visible = True
                            Else
                                c.Visible = False
                            End If
                        End If
                    Next

                    lblEncabezadoForma.Text = Me.Text & " "
                    lblTotalPiezas.Text = "0"
                    ' Piece count and amount start at zero here, whatever was written to the label
                    ' earlier in this method.
                    lblImporteTotal.Text = "$ 0.00"
                    txtConsultaProducto.Focus()
                    HabilitarBotones(False)
                    Calculos()

                    Return True
                Else
                    ' The purchase could not be loaded, so focus goes back to a cleared filter for
                    ' a new search.
                    mostrarMensaje(82)
                    txtFiltro.Text = ""
                    txtFiltro.Focus()
                    Return False
                End If

            End If

        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los datos de la compra.", ex)
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Handles one entry in the product box. The text may hold a quantity prefix such as "3*". In
    ''' delete mode the line is removed; otherwise the entry is checked against the returnable
    ''' quantity and then added to the line and to the header totals.
    ''' </summary>
    Private Sub BuscaProducto(ByVal codigoRelacionado As String)
        Try
            Dim dblCantMul As Double = 0
            Dim intOpMul As Integer = 0
            Dim dblCantFindevolucion As Double = 0
            Dim dblCantFinDevolucion2 As Double = 0
            Dim dblCantDecomprada As Double = 0

            ' InStr is 1-based and returns 0 when there is no '*'. For "3*7501" it returns 2, and
            ' Mid takes "3" as the quantity.
            intOpMul = InStr(txtConsultaProducto.Text.Trim, "*")

            ' Both a missing prefix and a zero prefix mean one unit. A non-numeric prefix makes
            ' CDbl throw, which ends in the error message box.
            If intOpMul > 0 Then
                dblCantMul = CDbl(Mid(txtConsultaProducto.Text.Trim, 1, intOpMul - 1))
                If dblCantMul = 0 Then
                    dblCantMul = 1
                End If
            Else
                dblCantMul = 1
            End If

            Dim dt As ComprasDS.ComprasDetDTRow() = ComprasDs1.ComprasDetDT.Select("codigoRelacionado = '" & codigoRelacionado & "'")

            ' Delete mode removes the whole return line, subtracts the line's quantity from the
            ' header totals, and drops every lot row captured for the code. It then leaves delete
            ' mode.
            If lSuprimeProducto = True Then
                Dim drDev() As DevolucionesDS.DevolucionDTRow = DevolucionesDS.DevolucionDT.Select("CodRelacionado= '" & codigoRelacionado & "'")

                If drDev.Length > 0 Then
                    Dim dr As DevolucionesDS.DevolucionDTRow = drDev(0)

                    Dim dtDev() As DevolucionesDS.comDevolucionesDetRow = DevolucionesDS.comDevolucionesDet.Select("codigoRelacionado = '" & codigoRelacionado & "'")
                    If dtDev.Length > 0 Then
                        Dim row2 As DevolucionesDS.comDevolucionesDetRow = dtDev(0)
                        With DevolucionesDS.comDevolucionesCab(0)
                            .subTotal = .subTotal - ((dr.Precio) * CDbl(dr.Cantidad))
                            .importeOferta = .importeOferta - (dr.Descuento * CDbl(dr.Cantidad))
                            .importeFinanciero = .importeFinanciero - (dr.Financiero * CDbl(dr.Cantidad))
                            .importeIVA = .importeIVA - (CDbl(dt(0).importeTasaIVA) * CDbl(dr.Cantidad))
                            row2.cantidadDevuelta = 0
                        End With
                    End If

                    dr.Delete()
                    With ldtExistenciasLote
                        Dim dr1() As InventariosLoteDS.ExistenciasLoteDTRow = .Select("codigoRelacionado = '" & codigoRelacionado & "'")
                        For i As Integer = 0 To dr1.Length - 1
                            dr1(i).Delete()
                        Next
                        .AcceptChanges()
                    End With

                    btnSupr.ForeColor = System.Drawing.SystemColors.ControlText
                    lSuprimeProducto = False
                Else
                    mostrarMensaje(128)
                    txtConsultaProducto.Focus()
                    InicializaObjetos()
                End If

            ElseIf dt.Length > 0 Then
                ' A fractional quantity is detected by a '.' in its text. It is refused unless the
                ' product's tasaIVA field is "G".
                If dblCantMul.ToString.Contains(".") Then
                    If lClsProductos.prUnRegistro(Productos.campo.tasaIVA) <> "G" Then
                        mostrarMensaje(188)
                        Exit Sub
                    End If
                End If
                ' Units already returned for this code, taken from the auxiliary detail table.
                If Not IsDBNull(DSDevolucionesAux.comDevolucionesDet.Compute("SUM(cantidadDevuelta)", "codigoRelacionado = " & "'" & codigoRelacionado & "'")) Then
                    dblCantDecomprada = CDbl(DSDevolucionesAux.comDevolucionesDet.Compute("SUM(cantidadDevuelta)", "codigoRelacionado = " & "'" & codigoRelacionado & "'"))
                Else
                    dblCantDecomprada = 0
                End If

                ' Units already captured on the on-screen return line for this code.
                If Not IsDBNull(DevolucionesDS.DevolucionDT.Compute("SUM(cantidad)", "CodRelacionado = " & "'" & codigoRelacionado & "'")) Then
                    dblCantFindevolucion = CDbl(DevolucionesDS.DevolucionDT.Compute("SUM(cantidad)", "CodRelacionado = " & "'" & codigoRelacionado & "'"))
                Else
                    dblCantFindevolucion = 0
                End If

                ' Returnable remainder for the code, as set by traeDatosCompra from purchased
                ' minus returned units.
                If Not IsDBNull(DevolucionesDS.comDevolucionesDet.Compute("SUM(cantidad)", "codigoRelacionado = " & "'" & codigoRelacionado & "'")) Then
                    dblCantFinDevolucion2 = CDbl(DevolucionesDS.comDevolucionesDet.Compute("SUM(cantidad)", "codigoRelacionado = " & "'" & codigoRelacionado & "'"))
                Else
                    dblCantFinDevolucion2 = 0
                End If

                If (intOpMul <= 0) Then 'NO ENTRA POR CODIGO DE BARRAS
                    ' A plain entry adds units, so everything already counted plus the new
                    ' quantity must fit. For example, with returnable 5, none returned before and
                    ' 4 captured, one more gives 5 and is allowed; the next one gives 6 and is
                    ' refused.
                    If (dblCantDecomprada + dblCantFindevolucion + dblCantMul) > dblCantFinDevolucion2 Then
                        mostrarMensaje(80)
                        txtConsultaProducto.Focus()
                        Exit Sub
                    End If
                Else  'ENTRA POR CODIGO DE BARRAS
                    ' A '*' entry replaces the line quantity, so only the new quantity is compared
                    ' with the returnable remainder.
                    If dblCantMul > dblCantFinDevolucion2 Then
                        mostrarMensaje(80)
                        txtConsultaProducto.Focus()
                        Exit Sub
                    End If
                End If

                Dim dr() As DevolucionesDS.DevolucionDTRow = DevolucionesDS.DevolucionDT.Select("CodRelacionado= '" & codigoRelacionado & "'")
                Dim dblCantAgregada As Double = dblCantMul

                ' A new line is created first and then read back, so agregaCantidad sets its
                ' quantity and reopens lot capture on the new row.
                If dr.Length = 0 Then
                    Dim drProd As ComprasDS.ComprasDetDTRow = dt(0)
                    Me.agregaDevoluciones(drProd.codigoProducto, drProd.descripcionProducto, dblCantMul, CDbl(drProd.precioUnitario), CDbl(drProd.importeOferta), CDbl(drProd.importeFinanciero), CDbl(drProd.precioUnitario) * dblCantMul, drProd.codigoRelacionado)
                    Dim dr2() As DevolucionesDS.DevolucionDTRow = DevolucionesDS.DevolucionDT.Select("CodRelacionado= '" & codigoRelacionado & "'")


                    agregaCantidad(dr2(0), dblCantMul)
                Else
                    If intOpMul > 0 Then
                        ' Only the difference reaches the header. With 3 units on the line and
                        ' "5*" typed, 2 units are added; a smaller number gives a negative
                        ' difference that lowers the totals.
                        dblCantAgregada = dblCantMul - CDbl(dr(0).Cantidad)
                        agregaCantidad(dr(0), dblCantMul)
                    Else
                        ' Without a prefix the line grows by one unit, and dblCantAgregada keeps
                        ' its value of 1 for the header update.
                        agregaCantidad(dr(0), 0)
                    End If
                End If

                ' IVA for the header comes from the purchase row, because the return line does not
                ' keep it.
                Dim rowCom As ComprasDS.ComprasDetDTRow = dt(0)

                Dim rowDev As DevolucionesDS.comDevolucionesCabRow = CType(DevolucionesDS.comDevolucionesCab.Rows(0), DevolucionesDS.comDevolucionesCabRow)
                Dim rowDevDet As DevolucionesDS.DevolucionDTRow = CType(DevolucionesDS.DevolucionDT.Select("CodRelacionado = '" & codigoRelacionado & "'")(0), DevolucionesDS.DevolucionDTRow)
                With rowDev

                    ' Every header amount is scaled by the units added to the line * iUnidad. If
                    ' iUnidad is 0, nothing is added.
                    .subTotal = .subTotal + ((rowDevDet.Precio) * (dblCantAgregada * iUnidad))
                    .importeOferta = .importeOferta + (rowDevDet.Descuento * (dblCantAgregada * iUnidad))
                    .importeFinanciero = .importeFinanciero + (rowDevDet.Financiero * (dblCantAgregada * iUnidad))
                    .importeIVA = .importeIVA + (CDbl(rowCom.importeTasaIVA) * (dblCantAgregada * iUnidad))
                End With

            Else
                mostrarMensaje(81)
                txtConsultaProducto.Focus()
                InicializaObjetos()
            End If

        Catch ex As Exception
            MessageBox.Show("Ocurrió un error al intentar buscar un producto.", "BelvoVio", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub


    ''' <summary>
    ''' Leaves delete mode and restores the normal colour of the function-key buttons.
    ''' </summary>
    Private Sub InicializaObjetos()

        'Inicializando Objetos

        Try
            lSuprimeProducto = False
            btnF4.ForeColor = System.Drawing.SystemColors.ControlText
            btnSupr.ForeColor = System.Drawing.SystemColors.ControlText

        Catch ex As Exception
            Throw New Exception("Error al tratar de inicializar los objetos.", ex)
        End Try

    End Sub

#Region "Agregar Lotes Caducidad"

    ''' <summary>
    ''' Opens lot/expiry capture for one code when the product, the general settings and the
    ''' no-negative-stock rule all require it, and reports through caducidad whether it did. It
    ''' returns True only when lot rows exist after the dialog. When capture is not required the
    ''' local table stays empty, so the result is False.
    ''' </summary>
    Private Function agregarLotesCaducidad(ByVal codigoProducto As Integer, ByVal codigoRelacionado As String, ByVal cantidad As Double, ByVal entrada As Boolean, Optional ByRef caducidad As Boolean = False) As Boolean

        Try
            Dim lClsProducto As New Productos(lcnConexion)
            Dim dtExistenciasLote As New InventariosLoteDS.ExistenciasLoteDTDataTable
            Dim drExistenciasLote() As InventariosLoteDS.ExistenciasLoteDTRow
            Dim cantidadTotal As Double = 0
            Dim folioCompra As String = ""
            ' The dialog receives the purchase folio from the header row, or an empty folio before
            ' a header exists.
            If DevolucionesDS.comDevolucionesCab.Rows.Count > 0 Then
                folioCompra = DevolucionesDS.comDevolucionesCab.Item(0).folioCompra
            End If
            Dim tipoMov As invFrmCapturaLoteCaducidad.uTipoMovimiento
            If entrada Then
                tipoMov = invFrmCapturaLoteCaducidad.uTipoMovimiento.entrada
            Else
                tipoMov = invFrmCapturaLoteCaducidad.uTipoMovimiento.salida
            End If

            ' An unknown product skips lot capture and leaves caducidad unchanged.
            If Not lClsProducto.fillData(codigoProducto) Then
                Return False
            End If

            If lClsProducto.prUnRegistro(Productos.campo.pedirLoteCaducidad) And lClsConfiguracionGeneral.prPedirLoteCaducidad And Not lClsConfiguracionGeneral.prExistenciaNegativo Then
                caducidad = True

                ' Lots already captured for this code are taken out of the shared table so the
                ' dialog can edit them as a set.
                drExistenciasLote = ldtExistenciasLote.Select("codigoRelacionado='" & codigoRelacionado.Trim & "'")

                For i As Integer = 0 To drExistenciasLote.Length - 1
                    cantidadTotal += CDbl(drExistenciasLote(i).existenciaActual)
                Next

                ' When the captured lots total more than the new quantity, every lot is reset to 0
                ' so the user captures them again. For example, lots of 3 and 1 with a new
                ' quantity of 3 are both zeroed, while a quantity of 5 keeps them.
                For j As Integer = 0 To drExistenciasLote.Length - 1
                    If cantidadTotal > cantidad Then
                        drExistenciasLote(j).existenciaActual = 0
                    End If
                    dtExistenciasLote.ImportRow(drExistenciasLote(j))
                    drExistenciasLote(j).Delete()
                Next
                ' Accepting changes removes the deleted rows from the shared table, so the rows
                ' imported after the dialog do not duplicate them.
                ldtExistenciasLote.AcceptChanges()

                ' The dialog is modal, so the rows are copied back only after the user closes it.
                Dim frmEnt As New invFrmCapturaLoteCaducidad(lcnConexion, lClsConfiguracionGeneral, codigoProducto, codigoRelacionado, cantidad, CStr(lClsProducto.prUnRegistro(Productos.campo.descripcion).Trim()), tipoMov, dtExistenciasLote, "", folioCompra)
                frmEnt.ShowInTaskbar = False
                frmEnt.ShowDialog(Me.ParentForm)
                ' Whatever rows the local table holds when the dialog closes become the code's
                ' lots in the shared table.
                For k As Integer = 0 To dtExistenciasLote.Rows.Count - 1
                    ldtExistenciasLote.ImportRow(dtExistenciasLote(k))
                Next
                frmEnt.Dispose()

                ldtExistenciasLote.AcceptChanges()
            Else
                caducidad = False
            End If

            Return (dtExistenciasLote.Rows.Count > 0)
        Catch ex As Exception
            Throw New Exception("Error al tratar de agregar los lotes Caducidad", ex)

        End Try
    End Function


#End Region

End Class
