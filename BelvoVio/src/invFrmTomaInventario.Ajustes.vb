' Applies the results of a physical inventory count to stock. ActualizarSalir merges the edited
' count rows in ldtListadoDet into InventarioSelectivoDS1, saves that dataset and reloads it.
' RealizarAjuste asks for confirmation, then opens a single transaction on lcnConexion and walks
' ldtListadoDet. For each row it posts an entry or exit movement, and for lot-tracked products it
' rebuilds per-lot differences, which cambiosLotes checks and GuardarAjusteLotes saves. After
' commit it deletes the listing, prints ldtProductosAjustados and reloads the form data. Every
' early exit and every exception rolls back before leaving.
Imports ModuloCatalogos
Imports ModuloCompras
Imports ModuloInventarios
Imports ProyectoBase

Partial Public Class invFrmTomaInventario
    Inherits cnfFrmBase


    ''' <summary>
    ''' Copies the captured counts back into the dataset and saves it. If the listing's folio
    ''' already has detail rows in InventarioSelectivoDS1, their count fields are updated; otherwise
    ''' the working rows are appended. The save runs in its own transaction. A failed save only
    ''' rolls back and returns without raising, while an exception rolls back and is rethrown
    ''' wrapped.
    ''' </summary>
    Public Sub ActualizarSalir()
        Try

            ' Stays 0 unless the working rows had to be appended to the dataset. In that case it
            ' becomes 2, which selects the second mode argument of AfectaListadoDet below.
            Dim intCancelar As Integer = 0


            ' With no detail rows loaded at all, nothing is merged and the else branch just saves
            ' the empty table with mode 1.
            If InventarioSelectivoDS1.invListadosInventarioDetDT.Rows.Count > 0 Then

                ' Merging only happens when the form still holds captured rows; otherwise the
                ' dataset is saved as it stands.
                If ldtListadoDet.Rows.Count > 0 Then
                    lblEntradas.Text = "0"
                    lblSalidas.Text = "0"
                    lblListado.Text = ""
                    If ldtListadoCab.Rows.Count > 0 Then
                        Dim linStr As InventarioSelectivoDS.invListadosInventarioDetDTRow
                        Dim ldrListado() As InventarioSelectivoDS.invListadosInventarioDetDTRow
                        ' The folio must be read before ldtListadoCab.Clear() on the next line,
                        ' since clearing removes the row it comes from.
                        Dim lFolioListado As String = ldtListadoCab.Item(0).folioListado
                        ldtListadoCab.Clear()
                        ' Picks the dataset rows that belong to the same listing, so only that
                        ' listing's counts are overwritten.
                        ldrListado = InventarioSelectivoDS1.invListadosInventarioDetDT.Select("folioListado ='" & lFolioListado & "'")
                        If ldrListado.Length > 0 Then
                            For Each linStr In ldrListado
                                With linStr
                                    ' Matching is by codigoProducto only. If several working rows
                                    ' share a product, as lot rows can, each one overwrites the
                                    ' same fields and the last in table order is what remains.
                                    For lNoReglon As Integer = 0 To ldtListadoDet.Rows.Count - 1
                                        If ldtListadoDet.Item(lNoReglon).codigoProducto = linStr.codigoProducto Then
                                            .existenciaFisica = ldtListadoDet.Item(lNoReglon).existenciaFisica
                                            .Ajuste = ldtListadoDet.Item(lNoReglon).Ajuste
                                            .tipoAjuste = ldtListadoDet.Item(lNoReglon).tipoAjuste
                                            .NoLeido = ldtListadoDet.Item(lNoReglon).NoLeido
                                        End If
                                    Next
                                End With
                            Next
                        Else
                            ' No stored rows exist for this folio, so every working row is added
                            ' as new, and the save later uses mode 2.
                            intCancelar = 2
                            For Each linStr In ldtListadoDet
                                With linStr
                                    InventarioSelectivoDS1.invListadosInventarioDetDT.AddinvListadosInventarioDetDTRow(.folioListado, .codigoProducto, .renglon, .codigoRelacionado, _
                                                                                                                       .descripcionProducto, .costoPromedio, .existenciaTeorica, .existenciaFisica, .unidad, _
                                                                                                                       .Ajuste, .tipoAjuste, .NoLeido, .capturaAbortada, .codigoRelacionadoAnterior, .codigoRelacionadoSiguiente, .costoArchivo, _
                                                                                                                       .numeroLote, .fechaCaducidad, .caducidad, .agregado)
                                End With
                            Next
                        End If
                        ' Clearing the working table after the merge means the counts now live
                        ' only in InventarioSelectivoDS1 until it is saved.
                        ldtListadoDet.Clear()
                    End If
                End If


                Dim lblnRes As Boolean
                lNumeroListado = 0
                ' The save below is the only work inside this transaction; commit or rollback
                ' follows directly from its Boolean result.
                lcnConexion.BeginTran()
                If intCancelar = 2 Then
                    lblnRes = lclsInventarioSelectivo.AfectaListadoDet(ClaseBase.uTipoActualizacion.Actualizar, 2, InventarioSelectivoDS1.invListadosInventarioDetDT)
                Else
                    lblnRes = lclsInventarioSelectivo.AfectaListadoDet(ClaseBase.uTipoActualizacion.Actualizar, 1, InventarioSelectivoDS1.invListadosInventarioDetDT)
                End If
                If lblnRes = True Then

                    lcnConexion.CommitTran()

                    ' After a successful commit the dataset is emptied and refilled for the
                    ' current branch and year, so the grid reflects what was stored.
                    InventarioSelectivoDS1.Clear()
                    lclsInventarioSelectivo.fnFillDataListados("", lClsConfiguracionGeneral.prCodigoSucursal, 0, Date.Now, Date.Now, Date.Now.Year, 1, InventarioSelectivoDS1)
                Else
                    ' A False result is not reported to the caller; the changes are simply
                    ' discarded by the rollback.
                    lcnConexion.RollbackTran()
                End If

            Else
                lcnConexion.BeginTran()
                Dim lblnRes As Boolean = lclsInventarioSelectivo.AfectaListadoDet(ClaseBase.uTipoActualizacion.Actualizar, 1, InventarioSelectivoDS1.invListadosInventarioDetDT)
                If lblnRes = True Then
                    lcnConexion.CommitTran()

                    InventarioSelectivoDS1.Clear()
                    lclsInventarioSelectivo.fnFillDataListados("", lClsConfiguracionGeneral.prCodigoSucursal, 0, Date.Now, Date.Now, Date.Now.Year, 1, InventarioSelectivoDS1)
                Else
                    lcnConexion.RollbackTran()
                End If

            End If

        Catch ex As Exception
            ' Any exception, including one thrown after the commit during the reload, triggers a
            ' rollback before being rethrown with a wrapped message.
            lcnConexion.RollbackTran()
            Throw New Exception("Error al tratar de actualizar los listados", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Posts the inventory adjustment for the loaded listing after the user confirms. mensajeLotes
    ''' returns the error text for failures detected here, and Respuesta returns OK or Cancel.
    ''' Respuesta stays at its incoming value when ldtListadoDet is empty or the dialog returns
    ''' anything else, and it is already OK if the method later aborts.
    ''' </summary>
    Public Sub RealizarAjuste(ByRef mensajeLotes As String, Optional ByRef Respuesta As DialogResult = Windows.Forms.DialogResult.None)
        Try
            Dim cambiosEnLotes As Boolean
            Dim lclsInventarioLote As InventariosLote
            Dim LdtAjustesLote As InventariosLoteDS.AjustesLoteDTDataTable
            Dim ldrAjusteLote() As InventariosLoteDS.AjustesLoteDTRow
            Dim ldrDetalles() As InventarioSelectivoDS.invListadosInventarioDetDTRow


            Dim lbnRes As Boolean
            Dim ldrDet As InventarioSelectivoDS.invListadosInventarioDetDTRow
            ' Single-column table of codigoRelacionado values already handled. A lot-tracked
            ' product spread over several lot rows is therefore adjusted once, on its first row.
            Dim ldtproductosLote As New DataTable
            Dim lblnActualizoExistenciaLote As Boolean = False
            Dim ldblCantidadMovimiento As Double
            Dim ldblCantidadAjuste As Double
            Dim lTpMovimiento As Inventarios.TipoMovimiento
            Dim lTipoMovimientoLote As InventariosLote.uTipoMovimiento
            Dim lRespuesta As Inventarios.RespuestaTraerDatos

            ' Both folios start empty and are generated the first time any product shows lot
            ' differences, then reused for every later product in the same run.
            Dim lFolioMovimientoGeneral As String = ""
            Dim lFolioMovimientoLote As String = ""

            ldtproductosLote.Columns.Add("codigoRelacionado", GetType(System.String))
            If ldtListadoDet.Rows.Count > 0 Then
                ' Only OK and Cancel are handled; the adjustment happens only on OK.
                Select Case mostrarMensaje(164)
                    Case Windows.Forms.DialogResult.OK
                        Respuesta = Windows.Forms.DialogResult.OK
                        Dim folioLocal As String
                        ' The folio is kept in a local because ldtListadoCab is refilled by the
                        ' reload at the end, before eliminarListados uses this value.
                        folioLocal = ldtListadoCab.Item(0).folioListado

                        ' One transaction covers every movement, lot save and cost update below.
                        ' Each failure path rolls it back, so either all rows are applied or none
                        ' are.
                        lcnConexion.BeginTran()

                        ' One general folio is shared by every movement posted for non-lot rows
                        ' and for the first row of each lot-tracked product.
                        lclsinventario.prfolioMovimiento = lclsFolios.GeneraFolio(ConfiguracionesEspeciales.Foliadores.Inventarios)

                        ' Line number for the posted movements and report rows. It only advances
                        ' when a movement is actually posted, so skipped rows leave no gaps.
                        Dim Renglon As Integer = 1

                        ' One timestamp is taken so all movements and stock queries of this run
                        ' use the same date.
                        Dim ldatFecha As DateTime = lClsConfiguracionGeneral.FechaActual(ClaseBase.uTipoFecha.FechaHora)
                        Me.UseWaitCursor = True

                        For Each ldrDet In ldtListadoDet
                            ' These values are reset per row so a previous row's movement type or
                            ' lot flag never carries into a row that posts nothing.
                            ldblCantidadMovimiento = 0
                            lTpMovimiento = 0
                            lblnActualizoExistenciaLote = False
                            ' caducidad 0 marks a row without lots. Its captured Ajuste and
                            ' tipoAjuste are used directly; a tipoAjuste other than "Entrada" or
                            ' "Salida" leaves lTpMovimiento at 0 and no movement is posted.
                            If ldrDet.caducidad = 0 Then
                                ldblCantidadMovimiento = ldrDet.Ajuste
                                If ldrDet.tipoAjuste = "Entrada" Then
                                    lTpMovimiento = Inventarios.TipoMovimiento.Entradas
                                ElseIf ldrDet.tipoAjuste = "Salida" Then
                                    lTpMovimiento = Inventarios.TipoMovimiento.Salidas
                                End If
                            Else
                                ' Only the first row of each codigoRelacionado enters here. Later
                                ' rows of the same product keep lTpMovimiento at 0 and reach only
                                ' the cost update.
                                If ldtproductosLote.Select("codigoRelacionado='" & ldrDet.codigoRelacionado.ToString.Trim & "'").Length = 0 Then
                                    Dim ldblExistencia As Double = 0
                                    Dim ldblCantidad As Double = 0
                                    ' Compute returns DBNull when no row matches or all values are
                                    ' null, so the sum defaults to 0 in that case.
                                    If Not IsDBNull(ldtListadoDet.Compute("SUM(existenciaFisica)", "codigoRelacionado='" & ldrDet.codigoRelacionado.ToString & "'")) Then
                                        ldblExistencia = ldtListadoDet.Compute("SUM(existenciaFisica)", "codigoRelacionado='" & ldrDet.codigoRelacionado.ToString & "'")
                                    End If
                                    Dim dtProductoLote As New DataTable
                                    ' Reads the system existence for the product as of today. A
                                    ' missing result leaves ldblCantidad at 0, so the whole
                                    ' counted sum becomes an entry.
                                    dtProductoLote = lclsinventario.ConsultaMovimientos(lClsConfiguracionGeneral.prCodigoSucursal, ldrDet.codigoProducto, ldatFecha.Date, ldatFecha.Date, 0.0, Inventarios.TraeDatosInventario.ExistenciaAfectada, lRespuesta)
                                    If dtProductoLote.Rows.Count > 0 Then
                                        ldblCantidad = dtProductoLote.Rows.Item(0).Item("Existencia")
                                    End If

                                    ' Net adjustment for the product across all its lots. For
                                    ' example, lots counted as 5 and 7 give 12; against a system
                                    ' stock of 10 that is an entry of 2, against 15 an exit of 3,
                                    ' and against 12 no movement.
                                    If ldblExistencia > ldblCantidad Then
                                        ldblCantidadMovimiento = ldblExistencia - ldblCantidad
                                        lTpMovimiento = Inventarios.TipoMovimiento.Entradas
                                        lTipoMovimientoLote = InventariosLote.uTipoMovimiento.Entradas
                                    ElseIf ldblCantidad > ldblExistencia Then
                                        ldblCantidadMovimiento = ldblCantidad - ldblExistencia
                                        lTpMovimiento = Inventarios.TipoMovimiento.Salidas
                                        lTipoMovimientoLote = InventariosLote.uTipoMovimiento.Salidas
                                    End If

                                    ' Per-lot bookkeeping happens only when the configuration
                                    ' requires lot and expiry capture; otherwise only the net
                                    ' movement above is posted.
                                    If lClsConfiguracionGeneral.prPedirLoteCaducidad = True Then
                                        LdtAjustesLote = New InventariosLoteDS.AjustesLoteDTDataTable
                                        ldrDetalles = ldtListadoDet.Select("codigoRelacionado='" & ldrDet.codigoRelacionado.ToString & "'")
                                        For i As Integer = 0 To ldrDetalles.Length - 1
                                            Dim ldrDetalle As InventarioSelectivoDS.invListadosInventarioDetDTRow = ldrDetalles(i)
                                            ' A row without a lot number aborts the whole
                                            ' adjustment. The message is shown here, the
                                            ' transaction is rolled back, and mensajeLotes is left
                                            ' unchanged.
                                            If ldrDetalles(i).numeroLote.ToString.Length = 0 Then
                                                mostrarMensaje("Proporcione el lote para el producto " + ldrDetalles(i).descripcionProducto, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                                Me.UseWaitCursor = False
                                                lcnConexion.RollbackTran()
                                                Exit Sub
                                            End If
                                            If ldrDetalles(i).fechaCaducidad.ToString.Length = 0 Then
                                                mostrarMensaje("Proporcione la fecha de caducidad para el producto " + ldrDetalles(i).descripcionProducto + " con el lote " + ldrDetalles(i).numeroLote, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                                Me.UseWaitCursor = False
                                                lcnConexion.RollbackTran()
                                                Exit Sub
                                            End If

                                            ' Each counted lot starts with existenciaTeorica 0 and
                                            ' the counted amount as existenciaFisica; the
                                            ' theoretical side is filled from stored lot stock
                                            ' next.
                                            LdtAjustesLote.AddAjustesLoteDTRow(ldrDetalle.codigoProducto, lClsConfiguracionGeneral.prCodigoSucursal, ldrDetalle.numeroLote, ldrDetalle.fechaCaducidad, 0, ldrDetalle.existenciaFisica, False)
                                            ldrDetalle = Nothing
                                        Next

                                        lclsInventarioLote = New InventariosLote(lcnConexion)
                                        ' Merges stored lot stock into the counted lots by product
                                        ' and lot number. A stored lot that was not counted is
                                        ' added with existenciaFisica 0, so its whole stock
                                        ' becomes an exit.
                                        If lclsInventarioLote.fillData(ldrDet.codigoProducto, ldrDet.codigoRelacionado, lClsConfiguracionGeneral.prCodigoSucursal) Then
                                            Dim linfoL As InventariosLoteDS.ExistenciasLoteDTRow
                                            For i As Integer = 0 To lclsInventarioLote.prDTinventariosLotes.Rows.Count - 1
                                                linfoL = lclsInventarioLote.prDTinventariosLotes.Item(i)

                                                ldrAjusteLote = LdtAjustesLote.Select("codigoProducto=" + linfoL.codigoProducto.ToString + " AND numeroLote='" + linfoL.numeroLote + "'")
                                                If ldrAjusteLote.Length > 0 Then
                                                    ldrAjusteLote(0).existenciaTeorica = linfoL.existenciaActual
                                                Else
                                                    LdtAjustesLote.AddAjustesLoteDTRow(linfoL.codigoProducto, linfoL.codigoSucursal, linfoL.numeroLote, linfoL.fechaCaducidad, linfoL.existenciaActual, 0, False)
                                                End If


                                                linfoL = Nothing
                                            Next
                                        End If

                                        ' AcceptChanges leaves the merged rows unmodified, so the
                                        ' table handed on holds plain current values.
                                        LdtAjustesLote.AcceptChanges()


                                        ' The folios are requested only when some lot actually
                                        ' differs, and only while one of them is still empty.
                                        cambiosEnLotes = cambiosLotes(LdtAjustesLote)
                                        If cambiosEnLotes = True AndAlso (lFolioMovimientoGeneral = "" Or lFolioMovimientoLote = "") Then
                                            lFolioMovimientoGeneral = lclsFolios.GeneraFolio(ConfiguracionesEspeciales.Foliadores.Inventarios)
                                            lFolioMovimientoLote = lclsFolios.GeneraFolio(ConfiguracionesEspeciales.Foliadores.MovimientosLote)
                                        End If

                                        ' Passes False for the internal transaction so the lot
                                        ' save joins the outer one. On failure the outer
                                        ' transaction is rolled back here, using the callee's
                                        ' message or a default.
                                        If Not GuardarAjusteLotes(False, ldrDet.codigoProducto, ldrDet.codigoRelacionado, CDbl(ldrDet.costoPromedio), lFolioMovimientoGeneral, lFolioMovimientoLote, Renglon, LdtAjustesLote, mensajeLotes) Then
                                            If mensajeLotes = "" Then
                                                mensajeLotes = "No se pudo realizar el ajuste de inventarioLotes del producto ''" & ldrDet.descripcionProducto & "''"
                                            End If
                                            lcnConexion.RollbackTran()
                                            Me.UseWaitCursor = False
                                            Exit Sub
                                        End If
                                        ' Tells the report step below to write one row per
                                        ' differing lot instead of the single counted row.
                                        lblnActualizoExistenciaLote = True
                                    End If

                                    ' The product is marked handled even when lot capture is off,
                                    ' so its other lot rows are still skipped.
                                    ldtproductosLote.Rows.Add(ldrDet.codigoRelacionado)
                                    ldtproductosLote.AcceptChanges()
                                End If
                            End If

                            ' lTpMovimiento is nonzero only when a net difference or a typed
                            ' non-lot adjustment exists. The quantity is scaled by unidad, so an
                            ' Ajuste of 3 with unidad 12 posts 36. The cost is costoArchivo when
                            ' nonzero, otherwise costoPromedio.
                            If lTpMovimiento <> 0 Then
                                lbnRes = lclsinventario.AfectarInventario(lclsinventario.prfolioMovimiento, ldrDet.codigoProducto, lClsConfiguracionGeneral.prCodigoSucursal, ldatFecha, lTpMovimiento, ldtListadoCab.Item(0).folioListado, ldrDet.codigoRelacionado, Renglon, ldblCantidadMovimiento * ldrDet.unidad, IIf(ldrDet.costoArchivo = 0, ldrDet.costoPromedio, ldrDet.costoArchivo), lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado)

                                If lbnRes = False Then
                                    mensajeLotes = "Error al tratar de realizar el ajuste de inventario del producto ''" & ldrDet.descripcionProducto & "''"
                                    lcnConexion.RollbackTran()
                                    Me.UseWaitCursor = False
                                    Exit Sub
                                End If



                                'Inserta el detalle de los productos ajustados, por lote cuando se hayan aplicado ajustes por lotes
                                If lblnActualizoExistenciaLote = True Then
                                    ' Writes report rows only for lots that also appear among the
                                    ' counted rows and whose counts differ. For example,
                                    ' theoretical 7 against physical 4 yields a Salida of 3; lots
                                    ' added only from stored stock are left out.
                                    For r As Integer = 0 To LdtAjustesLote.Rows.Count - 1 'Ajustes por lote
                                        Dim ln As InventariosLoteDS.AjustesLoteDTRow = LdtAjustesLote.Item(r)
                                        ldrDetalles = ldtListadoDet.Select("codigoProducto=" + ln.codigoProducto.ToString + " AND numeroLote='" + ln.numeroLote + "'")
                                        If ldrDetalles.Length > 0 Then
                                            If Not ln.existenciaFisica = ln.existenciaTeorica Then
                                                Dim lcantidad As Double
                                                Dim ltipo As String

                                                If ln.existenciaFisica > ln.existenciaTeorica Then
                                                    ltipo = "Entrada"
                                                    lcantidad = ln.existenciaFisica - ln.existenciaTeorica
                                                Else
                                                    ltipo = "Salida"
                                                    lcantidad = ln.existenciaTeorica - ln.existenciaFisica
                                                End If

                                                ldtProductosAjustados.AddinvListadosInventarioDetDTRow(ldrDet.folioListado, ldrDet.codigoProducto, Renglon, ldrDet.codigoRelacionado, _
                                                                                                       ldrDet.descripcionProducto, ldrDet.costoPromedio, ln.existenciaTeorica, ln.existenciaFisica, ldrDet.unidad, _
                                                                                                       lcantidad, ltipo, ldrDet.NoLeido, ldrDet.capturaAbortada, ldrDet.codigoRelacionadoAnterior, ldrDet.codigoRelacionadoSiguiente, ldrDet.costoArchivo, _
                                                                                                       ln.numeroLote, ln.fechaCaducidad, ldrDet.caducidad, ldrDet.agregado)
                                                ldtProductosAjustados.AcceptChanges()
                                            End If
                                        End If
                                        ln = Nothing
                                    Next
                                    lblnActualizoExistenciaLote = False
                                Else
                                    ' Non-lot rows, and lot products saved without per-lot
                                    ' bookkeeping, go to the report exactly as captured.
                                    ldtProductosAjustados.AddinvListadosInventarioDetDTRow(ldrDet.folioListado, ldrDet.codigoProducto, Renglon, ldrDet.codigoRelacionado, _
                                                                                           ldrDet.descripcionProducto, ldrDet.costoPromedio, ldrDet.existenciaTeorica, ldrDet.existenciaFisica, ldrDet.unidad, _
                                                                                           ldrDet.Ajuste, ldrDet.tipoAjuste, ldrDet.NoLeido, ldrDet.capturaAbortada, ldrDet.codigoRelacionadoAnterior, ldrDet.codigoRelacionadoSiguiente, ldrDet.costoArchivo, _
                                                                                           ldrDet.numeroLote, ldrDet.fechaCaducidad, ldrDet.caducidad, ldrDet.agregado)
                                    ldtProductosAjustados.AcceptChanges()
                                End If

                                Renglon += 1
                            End If

                            ' The cost update is independent of any movement. It runs for every
                            ' row with a positive costoArchivo, including lot rows skipped above.
                            If ldrDet.costoArchivo > 0 Then
                                If lclsinventario.AfectarCosto(ldrDet.codigoProducto, ldrDet.costoArchivo) = False Then
                                    mensajeLotes = "Error al tratar de ajustar el costo del producto ''" & ldrDet.descripcionProducto & "''"
                                    lcnConexion.RollbackTran()
                                    Me.UseWaitCursor = False
                                    Exit Sub
                                End If
                            End If

                        Next

                        ' Reached only if every row succeeded; all movements and lot saves become
                        ' permanent together.
                        lcnConexion.CommitTran()

                        mostrarMensaje(97)

                        'Actualizando listado
                        lclsInventarioSelectivo.eliminarListados(folioLocal)
                        'Imprimiendo el reporte con los datos ajustados 
                        fnReporteAjustados(Me.ParentForm, lClsConfiguracionGeneral.prNombreSucursal + " - BelvoVio 1.9", "Listado de Toma de Inventario integrado: " & lblListado.Text, "", Date.Now, lClsBase.FechaActual(lcnConexion, ClaseBase.uTipoFecha.FechaHora), ldtProductosAjustados)

                        ' Clearing the report table after printing keeps its rows from being added
                        ' to the next adjustment.
                        ldtProductosAjustados.Clear()
                        ldtListadoDet.Clear()
                        Call InventarioSelectivoDS1.Clear()

                        lblEntradas.Text = "0"
                        lblSalidas.Text = "0"
                        lblListado.Text = ""

                        ' Reloads the listings for the current branch and year, then CambiaListado
                        ' refreshes the form for the new selection.
                        lclsInventarioSelectivo.fnFillDataListados("", lClsConfiguracionGeneral.prCodigoSucursal, 0, Date.Now, Date.Now, Date.Now.Year, 1, InventarioSelectivoDS1)
                        CambiaListado()
                    Case Windows.Forms.DialogResult.Cancel
                        Respuesta = Windows.Forms.DialogResult.Cancel
                End Select
            End If
        Catch ex As Exception
            ' Any exception rolls back the shared transaction and is rethrown with a wrapped
            ' message.
            lcnConexion.RollbackTran()
            Throw New Exception("Error al tratar de realizar el Ajuste de Inventario", ex)
        Finally
            ' Restores the cursor on every path, including the early Exit Sub returns.
            Me.UseWaitCursor = False
        End Try
    End Sub

    ''' <summary>
    ''' Turns per-lot theoretical and physical counts into lot exit and entry tables and records
    ''' them under folioMovimientoGeneral. It posts one inventory movement of type 19 with quantity
    ''' 0 before saving exits and then entries. When no lot differs it returns True without writing
    ''' anything. It opens, commits or rolls back a transaction only when usaTransaccionInterna is
    ''' True; otherwise the caller owns the transaction.
    ''' </summary>
    Private Function GuardarAjusteLotes(ByVal usaTransaccionInterna As Boolean, ByVal codigoProducto As Integer, ByVal codigoRelacionado As String, ByVal costo As Double,
                                        ByVal folioMovimientoGeneral As String, ByVal folioMovimientoLote As String, ByVal renglon As Integer, dtAjustesLote As InventariosLoteDS.AjustesLoteDTDataTable, ByRef mensaje As String) As Boolean
        Dim lclsInventarioLote As InventariosLote

        Try
            lclsInventarioLote = New InventariosLote(lcnConexion)
            Dim ldtExistenciasLoteEntradas As New InventariosLoteDS.ExistenciasLoteDTDataTable
            Dim ldtExistenciasLoteSalidas As New InventariosLoteDS.ExistenciasLoteDTDataTable

            For i As Integer = 0 To dtAjustesLote.Rows.Count - 1
                Dim ln As InventariosLoteDS.AjustesLoteDTRow = dtAjustesLote.Item(i)
                ' Each lot's difference is always stored as a positive quantity. For example,
                ' theoretical 7 against physical 4 gives an exit of 3, while physical 9 against
                ' theoretical 6 gives an entry of 3; equal counts are dropped.
                If ln.existenciaTeorica > ln.existenciaFisica Then 'Salidas
                    ldtExistenciasLoteSalidas.AddExistenciasLoteDTRow(codigoProducto, codigoRelacionado, ln.codigoSucursal, ln.numeroLote, ln.fechaCaducidad, ln.existenciaTeorica - ln.existenciaFisica)
                ElseIf ln.existenciaTeorica < ln.existenciaFisica Then 'Entradas
                    ldtExistenciasLoteEntradas.AddExistenciasLoteDTRow(ln.codigoProducto, codigoRelacionado, ln.codigoSucursal, ln.numeroLote, ln.fechaCaducidad, ln.existenciaFisica - ln.existenciaTeorica)
                End If
                ln = Nothing
            Next

            ' When both tables are empty no movement is posted and True is returned, matching what
            ' cambiosLotes reports for the same data.
            If ldtExistenciasLoteEntradas.Rows.Count > 0 Or ldtExistenciasLoteSalidas.Rows.Count > 0 Then
                If usaTransaccionInterna = True Then
                    lcnConexion.BeginTran()
                End If

                Dim fechaCorte As DateTime
                fechaCorte = lclsFolios.FechaActual(ClaseBase.uTipoFecha.FechaHora)

                ' Posts the general movement that the lot rows hang from, with type 19, quantity 0
                ' and folioMovimientoLote as its reference. A failure sets a fixed message and
                ' returns False.
                If lclsinventario.AfectarInventario(folioMovimientoGeneral, codigoProducto, lClsConfiguracionGeneral.prCodigoSucursal, fechaCorte, 19, folioMovimientoLote, codigoRelacionado, renglon, 0, costo, lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado) = False Then
                    mensaje = "No se pudo realizar el ajuste de inventario"
                    If usaTransaccionInterna = True Then
                        Call lcnConexion.RollbackTran()
                    End If
                    Return False
                End If


                With lclsInventarioLote
                    Dim lblnRes As Boolean

                    ' limpiarDatos runs before loading each table so the exit rows cannot leak
                    ' into the entry save; Copy gives the lot object its own table.
                    lclsInventarioLote.limpiarDatos()
                    lclsInventarioLote.prDTinventariosLotes = ldtExistenciasLoteSalidas.Copy                                'Llena el datatable de Salida del Lote
                    ' Exits are saved before entries. Guardar may fill mensaje itself, and a
                    ' default is used only when it comes back empty.
                    lblnRes = lclsInventarioLote.Guardar(False, InventariosLote.uTipoMovimiento.Salidas, folioMovimientoGeneral, mensaje)  'Agrega los registros en la tabla de inventarios lote
                    If lblnRes = False Then
                        If usaTransaccionInterna = True Then
                            Call lcnConexion.RollbackTran()
                        End If
                        If mensaje.Length = 0 Then
                            mensaje = "No se pudieron realizar las Salidas"
                        End If
                        Return False
                    End If

                    lclsInventarioLote.limpiarDatos()
                    lclsInventarioLote.prDTinventariosLotes = ldtExistenciasLoteEntradas.Copy                                'Llena el datatable de Entrada del Lote
                    lblnRes = lclsInventarioLote.Guardar(False, InventariosLote.uTipoMovimiento.Entradas, folioMovimientoGeneral, mensaje) 'Agrega los registros en la tabla de inventarios lote
                    If lblnRes = False Then
                        If usaTransaccionInterna = True Then
                            Call lcnConexion.RollbackTran()
                        End If
                        If mensaje.Length = 0 Then
                            mensaje = "No se pudieron realizar las Entradas"
                        End If
                        Return False
                    End If

                    If usaTransaccionInterna = True Then
                        lcnConexion.CommitTran()
                    End If
                    ' lblnRes is True here, since both saves succeeded.
                    Return lblnRes

                End With
            Else
                Return True
            End If

        Catch ex As Exception
            ' Rolls back only a transaction this function opened; with an outer transaction the
            ' caller's catch rolls back instead.
            If usaTransaccionInterna = True Then
                lcnConexion.RollbackTran()
            End If
            Throw New Exception("Error al tratar de guardar el ajuste por lotes", ex)
        End Try
    End Function

    ''' <summary>
    ''' Returns True at the first lot whose theoretical and physical counts differ, and False for an
    ''' empty table or when all lots match. It applies the same test GuardarAjusteLotes uses to
    ''' build its rows, so folios are generated only when that save will write something.
    ''' </summary>
    Private Function cambiosLotes(ByVal dtAjustesLote As InventariosLoteDS.AjustesLoteDTDataTable) As Boolean
        Try
            For i As Integer = 0 To dtAjustesLote.Rows.Count - 1
                Dim ln As InventariosLoteDS.AjustesLoteDTRow = dtAjustesLote.Item(i)
                If ln.existenciaTeorica > ln.existenciaFisica Then 'Salidas
                    Return True
                ElseIf ln.existenciaTeorica < ln.existenciaFisica Then 'Entradas
                    Return True
                End If
                ln = Nothing
            Next

            Return False
        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar los cambios.", ex)
        End Try
    End Function

End Class
