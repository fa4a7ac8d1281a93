' Saves, rewrites and deletes inventory-count listings for this form, all through
' lclsInventarioSelectivo and transactions on lcnConexion. Guardar drives the main path: after
' confirmation it opens a transaction, writes the listing header, and for partial listings calls
' generarDetalleLista to pick products, then guardarDetalleLista to write their detail lines,
' committing only when every step succeeds and then optionally printing a ticket.
' generarDetalleLista fills ldtSeleccionadosAuxiliar and guardarDetalleLista reads it, so the
' first must run before the second. ActualizaListados and ActualizaListadosEsc copy the loaded
' listing's detail rows from ldtListadoCab/ldtListadoDet, drop incomplete lot rows and overwrite
' the stored detail. EliminaListados deletes the loaded listing after confirmation.
Imports ProyectoBase
Imports ModuloInventarios
Imports ModuloCatalogos

Partial Public Class invFrmTomaInventario
    Inherits cnfFrmBase

#Region "Declaraciones"


#End Region
    
#Region "Funciones/Procedimientos"

    ''' <summary>
    ''' Builds the product sample for a partial listing and returns False only when the chosen
    ''' filter yields no products, which Guardar turns into message 167 and a rollback. For a random
    ''' cap of N (10, 20 or 50), it samples N distinct products only when more than N candidates
    ''' exist. Otherwise, or for rbTodos, ldtSeleccionadosAuxiliar is pointed at the whole candidate
    ''' table rather than filled row by row.
    ''' </summary>
    Private Function generarDetalleLista() As Boolean
        Dim lRenglon As Integer
        Dim contador As Integer
        Dim lAgregado As Boolean
        Try
            ' Seeds Rnd from the system timer, so each save draws a different sample instead of
            ' repeating the same sequence.
            Randomize()
            ' The candidate table is emptied first so that the fill below replaces rather than
            ' appends to the previous candidates.
            lclsInventarioSelectivo.pdtListadoSeleccionados.Clear()
            ' The filter comes from whichever button was last chosen: a date range of sales, a
            ' department, or a price range. If none matches, the table stays empty and the
            ' function returns False.
            If lBotonSeleccionado = btnMasVendidos.Name Then
                lclsInventarioSelectivo.fillSeleccionados(dtpInicio.Value, dtpFin.Value)
            ElseIf lBotonSeleccionado = btnDepartamento.Name Then
                lclsInventarioSelectivo.fillSeleccionados(CInt(cboDepartamento.SelectedValue))
            ElseIf lBotonSeleccionado = btnRangoPrecios.Name Then
                lclsInventarioSelectivo.fillSeleccionados(System.Double.Parse(txtPrecioInicio.Value), System.Double.Parse(txtPrecioFin.Value))
            End If

            ' An empty candidate set leaves nothing to sample or save.
            If lclsInventarioSelectivo.pdtListadoSeleccionados.Rows.Count = 0 Then
                Return False
            End If

            ' Each cap has its own block with the same logic; only the count (10, 20, 50) differs,
            ' and rbTodos takes every candidate.
            If rb10.Checked Then
                If lclsInventarioSelectivo.pdtListadoSeleccionados.Rows.Count > 10 Then
                    contador = 0
                    ' contador runs from 0 to 9, so exactly ten distinct products are imported.
                    While contador <= 9
                        lAgregado = False
                        ' Draws repeatedly until it hits a product code not yet in the auxiliary
                        ' table, which guarantees distinct rows in the sample.
                        While lAgregado = False
                            ' Rnd is in [0,1), and the Double result is rounded when stored in the
                            ' Integer, so the index covers 0 to Count-1. For example, with 15
                            ' rows, 14*Rnd lies in [0,14), and values at or above 13.5 round to
                            ' row 14.
                            lRenglon = ((lclsInventarioSelectivo.pdtListadoSeleccionados.Rows.Count - 1) * Rnd())
                            ' The filter compares codigoProducto as an unquoted value, so a match
                            ' means the product was already picked in an earlier draw.
                            If ldtSeleccionadosAuxiliar.Select("codigoProducto = " & lclsInventarioSelectivo.pdtListadoSeleccionados(lRenglon).codigoProducto.ToString).Length = 0 Then
                                ldtSeleccionadosAuxiliar.ImportRow(lclsInventarioSelectivo.pdtListadoSeleccionados.Rows(lRenglon))
                                ' Commits the imported row so later Select calls and consumers see
                                ' it as unchanged data.
                                ldtSeleccionadosAuxiliar.AcceptChanges()
                                lAgregado = True
                            End If
                        End While
                        contador += 1
                    End While
                Else
                    ' With 10 or fewer candidates, all of them are used and both variables now
                    ' refer to the same table.
                    ldtSeleccionadosAuxiliar = lclsInventarioSelectivo.pdtListadoSeleccionados
                End If
            ElseIf rb20.Checked Then
                If lclsInventarioSelectivo.pdtListadoSeleccionados.Rows.Count > 20 Then
                    contador = 0
                    ' Same sampling as the 10-item case, looping twenty times.
                    While contador <= 19
                        lAgregado = False
                        While lAgregado = False
                            lRenglon = ((lclsInventarioSelectivo.pdtListadoSeleccionados.Rows.Count - 1) * Rnd())
                            If ldtSeleccionadosAuxiliar.Select("codigoProducto = " & lclsInventarioSelectivo.pdtListadoSeleccionados(lRenglon).codigoProducto.ToString).Length = 0 Then
                                ldtSeleccionadosAuxiliar.ImportRow(lclsInventarioSelectivo.pdtListadoSeleccionados.Rows(lRenglon))
                                ldtSeleccionadosAuxiliar.AcceptChanges()
                                lAgregado = True
                            End If
                        End While
                        contador += 1
                    End While
                Else
                    ldtSeleccionadosAuxiliar = lclsInventarioSelectivo.pdtListadoSeleccionados
                End If
            ElseIf rb50.Checked Then
                If lclsInventarioSelectivo.pdtListadoSeleccionados.Rows.Count > 50 Then
                    contador = 0
                    ' Same sampling as the 10-item case, looping fifty times.
                    While contador <= 49
                        lAgregado = False
                        While lAgregado = False
                            lRenglon = ((lclsInventarioSelectivo.pdtListadoSeleccionados.Rows.Count - 1) * Rnd())
                            If ldtSeleccionadosAuxiliar.Select("codigoProducto = " & lclsInventarioSelectivo.pdtListadoSeleccionados(lRenglon).codigoProducto.ToString).Length = 0 Then
                                ldtSeleccionadosAuxiliar.ImportRow(lclsInventarioSelectivo.pdtListadoSeleccionados.Rows(lRenglon))
                                ldtSeleccionadosAuxiliar.AcceptChanges()
                                lAgregado = True
                            End If
                        End While
                        contador += 1
                    End While
                Else
                    ldtSeleccionadosAuxiliar = lclsInventarioSelectivo.pdtListadoSeleccionados
                End If
            ElseIf rbTodos.Checked Then
                ' No sampling: every candidate product goes into the listing.
                ldtSeleccionadosAuxiliar = lclsInventarioSelectivo.pdtListadoSeleccionados
            End If

            Return True
        Catch ex As Exception
            ' Wraps the original error as the inner exception so Guardar's handler can roll back
            ' and rethrow with the cause kept.
            Throw New Exception("Error al tratar de generar el listado.", ex)
        End Try

    End Function

    Private Sub guardarDetalleLista()
        Dim existencias As New InventariosDS.ExistenciasDTDataTable

        Dim rowSeleccionado As InventarioSelectivoDS.catProductosSeleccionadosDTRow

        Try
            Dim lRenglon As Long = 1
            Dim lrecepcionLotes As InventariosLote
            Dim lContadorAux As Integer
            Dim lAnioActual As String
            ' The server's current year is passed as text to traerExistencias so that stock is
            ' read for the current period.
            lAnioActual = lClsBase.FechaActual(lcnConexion, ClaseBase.uTipoFecha.FechaHoraServidor).Year.ToString

            With lclsInventarioSelectivo
                ' Adds a blank detail item when none exists, before the detail properties below
                ' are assigned.
                If Not .HayDatosListadoTomaInventarioDet Then
                    .AddItemDetalle("", 0, "", 0, 0, 0, False, "", Nothing)
                End If
                ' Existing detail for this folio is removed first, so re-saving a folio replaces
                ' its lines instead of duplicating them.
                .eliminarDetalle(.prFolioListado)
                .prFolioListadoDet = .prFolioListado
                ' These values are shared by every line written in the loop; only the product, lot
                ' and counts change per line.
                .prExistenciaFisica = 0
                .prCapturaAbortada = False
                For Each rowSeleccionado In ldtSeleccionadosAuxiliar.Rows
                    ' Uses a non-short-circuit And, so both the product's caducidad flag and the
                    ' configuration setting are evaluated. The lot path is taken only when
                    ' caducidad is 1 and lots are requested.
                    If rowSeleccionado.caducidad = 1 And lClsConfiguracionGeneral.prPedirLoteCaducidad Then
                        lrecepcionLotes = New InventariosLote(lcnConexion)
                        If lrecepcionLotes.fillData(rowSeleccionado.codigoProducto, "", lClsConfiguracionGeneral.prCodigoSucursal) Then
                            ' Each lot of the product becomes its own line carrying that lot's
                            ' current stock, number and expiry date.
                            For lContadorAux = 0 To lrecepcionLotes.prDTinventariosLotes.Rows.Count - 1
                                .prExistenciaTeorica = Convert.ToDouble(lrecepcionLotes.prDTinventariosLotes(lContadorAux).existenciaActual)
                                .prRenglon = lRenglon
                                lRenglon += 1
                                .prCodigoProductoDet = rowSeleccionado.codigoProducto
                                .prCodigoRelacionado = rowSeleccionado.codigoRelacionado
                                .prNumeroLote = lrecepcionLotes.prDTinventariosLotes(lContadorAux).numeroLote
                                .prFechaCaducidad = lrecepcionLotes.prDTinventariosLotes(lContadorAux).fechaCaducidad
                                .GuardarDetalle(False)
                            Next
                        Else
                            ' A lot-tracked product with no lots at this branch still gets one
                            ' line with zero stock, no lot and the 1900-01-01 placeholder date.
                            .prExistenciaTeorica = 0
                            .prRenglon = lRenglon
                            lRenglon += 1
                            .prCodigoProductoDet = rowSeleccionado.codigoProducto
                            .prCodigoRelacionado = rowSeleccionado.codigoRelacionado
                            .prNumeroLote = ""
                            .prFechaCaducidad = "1900-01-01"
                            .GuardarDetalle(False)
                        End If
                    Else
                        ' For products without lot handling, stock is read per product, branch and
                        ' year into the reused existencias table. Only its first row is used.
                        lclsinventario.traerExistencias(rowSeleccionado.codigoProducto, lClsConfiguracionGeneral.prCodigoSucursal, lAnioActual, existencias, 1)
                        If existencias.Rows.Count > 0 Then
                            .prExistenciaTeorica = existencias.Rows(0)("existenciaActual")
                        Else
                            .prExistenciaTeorica = 0
                        End If
                        .prRenglon = lRenglon
                        lRenglon += 1
                        .prCodigoProductoDet = rowSeleccionado.codigoProducto
                        .prCodigoRelacionado = rowSeleccionado.codigoRelacionado
                        .prNumeroLote = ""
                        ' Non-lot lines use the same 1900-01-01 placeholder date as lot products
                        ' with no lots.
                        .prFechaCaducidad = "1900-01-01"
                        .GuardarDetalle(False)
                    End If

                Next
            End With

        Catch ex As Exception
            ' The original exception is not attached here, so only this message reaches Guardar's
            ' handler, which rolls back the whole save.
            Throw New Exception("Error al tratar de guardar el detalle")
        End Try
    End Sub
    ''' <summary>
    ''' Asks for confirmation and reports the choice through respuesta (Yes, No or Cancel). It
    ''' returns True only when the header was saved and the transaction committed. On No, the form
    ''' is reset with Nuevo; on Cancel, nothing changes. Any exception raised while the transaction
    ''' is open rolls back both header and detail.
    ''' </summary>
    Public Function Guardar(Optional ByRef respuesta As System.Windows.Forms.DialogResult = System.Windows.Forms.DialogResult.None) As Boolean
        ' Tracks whether a transaction is open so the catch block rolls back only then. It is
        ' cleared before each explicit rollback and right after commit, so a later error in
        ' messages or printing never rolls back committed work.
        Dim lTransaccionAbierta As Boolean = False
        Try
            Dim lRetorno As Boolean = False
            Dim lMensaje As System.Windows.Forms.DialogResult
            Dim lDescripcion As String
            lMensaje = mostrarMensaje(93)

            Select Case lMensaje
                Case System.Windows.Forms.DialogResult.Yes
                    respuesta = System.Windows.Forms.DialogResult.Yes
                    lcnConexion.BeginTran()
                    lTransaccionAbierta = True
                    ' Adds a blank header item when none exists, before the header properties are
                    ' assigned.
                    If Not lclsInventarioSelectivo.hayDatos Then
                        lclsInventarioSelectivo.AddItem("", 0, "", Date.Parse("01/01/01"), "", 0, 0, 0, Date.Parse("01/01/01"), Date.Parse("01/01/01"), 0, "")
                    End If

                    ' A total listing has no filter: its description is "Total", its type is "T",
                    ' and its prices, dates and department are neutral. It takes the same size
                    ' code 4 as rbTodos.
                    If lTotal Then
                        With lclsInventarioSelectivo
                            .prDescripcionListado = "Total"
                            .prEstatus = "V"
                            .prFecha = lClsBase.FechaActual(lcnConexion, ClaseBase.uTipoFecha.FechaHoraServidor)
                            ' Takes a new folio from the inventory-count foliador inside the open
                            ' transaction.
                            .prFolioListado = lclsFolios.GeneraFolio(ConfiguracionesEspeciales.Foliadores.invTomaInventario)
                            .prCantidadArticulosMostrar = 4
                            .prTipoListado = "T"
                            .prPrecioFinal = 0
                            .prPrecioInicial = 0
                            .prFechaFinal = Date.Now
                            .prFechaInicial = Date.Now
                            .prCodigoDepartamento = 0
                            .prCodigoSucursal = lClsConfiguracionGeneral.prCodigoSucursal
                        End With
                    Else
                        With lclsInventarioSelectivo
                            lDescripcion = ""
                            If lBotonSeleccionado = btnDepartamento.Name Then
                                lDescripcion = "Departamento : " & cboDepartamento.Text
                            ElseIf lBotonSeleccionado = btnMasVendidos.Name Then
                                lDescripcion = "Mas vendidos del " & Format(dtpInicio.Value, "dd/MMM/yyyy") & " al " & Format(dtpFin.Value, "dd/MMM/yyyy")
                            ElseIf lBotonSeleccionado = btnRangoPrecios.Name Then
                                lDescripcion = "Rango de precios del " & Format(txtPrecioInicio.Value, "##,###,##0.00") & " al " & Format(txtPrecioFin.Value, "##,###,##0.00")
                            End If
                            .prDescripcionListado = lDescripcion
                            .prCodigoSucursal = lClsConfiguracionGeneral.prCodigoSucursal
                            .prEstatus = "V"
                            .prFecha = lClsBase.FechaActual(lcnConexion, ClaseBase.uTipoFecha.FechaHoraServidor)
                            .prFolioListado = lclsFolios.GeneraFolio(ConfiguracionesEspeciales.Foliadores.invTomaInventario)
                            ' Stores a size code rather than a count: 1, 2, 3 and 4 stand for 10,
                            ' 20, 50 and all products.
                            If rb10.Checked Then
                                .prCantidadArticulosMostrar = 1
                            ElseIf rb20.Checked Then
                                .prCantidadArticulosMostrar = 2
                            ElseIf rb50.Checked Then
                                .prCantidadArticulosMostrar = 3
                            ElseIf rbTodos.Checked Then
                                .prCantidadArticulosMostrar = 4
                            End If
                            If lBotonSeleccionado = btnRangoPrecios.Name Then
                                .prTipoListado = "P"
                                .prPrecioFinal = txtPrecioFin.Text
                                .prPrecioInicial = txtPrecioInicio.Text
                            ElseIf lBotonSeleccionado = btnMasVendidos.Name Then
                                .prTipoListado = "V"
                                ' Appending the times to the dates makes the stored range cover
                                ' the whole of both days. For example, a range from the 1st to the
                                ' 5th spans 00:00:00 on the 1st to 23:59:59 on the 5th.
                                .prFechaFinal = dtpFin.Value.Date & " 23:59:59"
                                .prFechaInicial = dtpInicio.Value.Date & " 00:00:00"
                            ElseIf lBotonSeleccionado = btnDepartamento.Name Then
                                .prTipoListado = "D"
                                .prCodigoDepartamento = cboDepartamento.SelectedValue
                            End If
                        End With
                    End If
                    ' The header must be saved before the detail because guardarDetalleLista uses
                    ' its prFolioListado.
                    lRetorno = lclsInventarioSelectivo.Guardar(False)
                    If Not lRetorno Then
                        lTransaccionAbierta = False
                        lcnConexion.RollbackTran()
                        Return False
                    End If

                    If Not lTotal Then

                        ' The sample is generated only after the header is saved, so an empty
                        ' sample rolls back the header and its newly taken folio.
                        If Not generarDetalleLista() Then
                            mostrarMensaje(167)
                            lTransaccionAbierta = False
                            lcnConexion.RollbackTran()
                            Return False
                        Else
                            guardarDetalleLista()
                        End If

                    End If
                    ' Commit comes before the success message and printing, so the listing stays
                    ' saved even if printing fails.
                    lcnConexion.CommitTran()
                    lTransaccionAbierta = False
                    mostrarMensaje(94)

                    If lRetorno Then
                        ' labortaChange is True only for the duration of the printing block and is
                        ' reset afterwards.
                        labortaChange = True
                        ' lFolio here is the form-level field that keeps the saved folio for later
                        ' use.
                        lFolio = lclsInventarioSelectivo.prFolioListado

                        If Not lTotal Then
                            ' A ticket is printed only for sampled partial listings, never for
                            ' total or all-products listings, and only when ticket printing is
                            ' enabled and a printer path is configured.
                            If Not rbTodos.Checked Then

                                lclsInventarioSelectivo.fillProductosSeleccionadosImprimir(lFolio)
                                If lClsConfiguracionGeneral.prImprimirTicketVenta And lClsConfiguracionGeneral.prRutaImpresora.Trim <> "" Then
                                    If Not lClsConfiguracionGeneral.existeImpresora Then
                                        mostrarMensaje(Mensaje.impresoraNoDisponible)
                                    Else
                                        Try
                                            lclsInventarioSelectivo.TicketListadoInventario(lFolio, False, lClsConfiguracionGeneral)
                                        Catch ex As Exception
                                            ' Printing errors are handled here and not rethrown,
                                            ' so a print failure after commit still lets Guardar
                                            ' return True. A base message of "239" is treated as
                                            ' an unavailable printer.
                                            If ex.GetBaseException.Message = "239" Then
                                                mostrarMensaje(Mensaje.impresoraNoDisponible)
                                            Else
                                                mostrarMensaje(ex.GetBaseException.Message, cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                            End If
                                        End Try
                                    End If
                                End If
                            End If
                        End If
                        labortaChange = False
                    End If
                Case System.Windows.Forms.DialogResult.No
                    respuesta = System.Windows.Forms.DialogResult.No
                    ' Declining the save discards the capture, resets the form and returns focus
                    ' to the total-inventory option.
                    Nuevo()
                    rbInventarioTotal.Focus()

                Case System.Windows.Forms.DialogResult.Cancel
                    respuesta = System.Windows.Forms.DialogResult.Cancel
            End Select
            ' Stays False for No and Cancel, since lRetorno is set only in the Yes branch.
            Return lRetorno
        Catch ex As Exception
            If lTransaccionAbierta Then
                lcnConexion.RollbackTran()
            End If
            Throw New Exception("Error al tratar de guardar el listado", ex)
        End Try
    End Function
    ''' <summary>
    ''' Writes the edited detail of the loaded listing back to storage, then reloads the branch's
    ''' listings and shows them again. It does nothing unless header and detail rows are loaded. The
    ''' local header and detail tables are cleared after the overwrite call whether or not it
    ''' succeeded.
    ''' </summary>
    Public Sub ActualizaListados()
        Dim rowDistinct As InventarioSelectivoDS.invListadosInventarioDetDTRow
        Dim lsdtListadosDETauxDT As New InventarioSelectivoDS.ListadoTomaInventarioDetDTDataTable
        Dim lFolioListadoInventario As String
        Dim lNumero As Integer = 0
        Dim lGuardado As Boolean
        Try
            ' Requires both a loaded header in the dataset and at least one detail row.
            If InventarioSelectivoDS1.invListadosInventarioCabDT.Rows.Count > 0 AndAlso ldtListadoDet.Rows.Count > 0 Then
                lblEntradas.Text = 0
                lblSalidas.Text = 0
                lblListado.Text = ""
                If ldtListadoCab.Rows.Count > 0 Then
                    lFolioListadoInventario = ldtListadoCab(0).folioListado
                    lFolioListado = ldtListadoCab(0).folioListado
                    For Each rowDistinct In ldtListadoDet
                        With rowDistinct
                            ' caducidad is numeric, and the Boolean in parentheses converts to -1
                            ' or 0, so the And keeps caducidad only when the lot or date is blank.
                            ' For example, caducidad 1 with a blank lot gives 1 And -1 = 1, so the
                            ' row is skipped, while caducidad 0 always gives 0, so the row is
                            ' kept.
                            If Not ((.caducidad And ((.numeroLote.Trim = "") Or (.fechaCaducidad = ""))) <> 0) Then
                                ' Empty expiry dates are replaced with 1900-01-01 because the
                                ' target column needs a Date.
                                lsdtListadosDETauxDT.AddListadoTomaInventarioDetDTRow(.folioListado,
                                                                                      .codigoProducto,
                                                                                      .codigoRelacionado,
                                                                                      .renglon,
                                                                                      .existenciaTeorica,
                                                                                      .existenciaFisica,
                                                                                      .capturaAbortada,
                                                                                      .Ajuste,
                                                                                      .tipoAjuste,
                                                                                      .NoLeido,
                                                                                      .codigoRelacionadoAnterior,
                                                                                      .codigoRelacionadoSiguiente,
                                                                                      .costoArchivo,
                                                                                      .numeroLote,
                                                                                      CDate(IIf(.fechaCaducidad = "", "1900-01-01", .fechaCaducidad)))
                            End If
                        End With
                    Next
                    ' Marks the copied rows as unchanged before they are handed to
                    ' sobreescribirListadoDet.
                    lsdtListadosDETauxDT.AcceptChanges()
                    lcnConexion.BeginTran()

                    ' Replaces the stored detail of this folio with the filtered rows inside the
                    ' transaction.
                    lGuardado = lclsInventarioSelectivo.sobreescribirListadoDet(lFolioListadoInventario, lsdtListadosDETauxDT)
                    ldtListadoCab.Clear()
                    ldtListadoDet.Clear()

                    ' Resets lNumeroListado after the overwrite attempt, whatever its result.
                    lNumeroListado = 0
                    If lGuardado Then
                        lcnConexion.CommitTran()
                        InventarioSelectivoDS1.Clear()
                        ' Reloads the branch's listings into the cleared dataset so CargaListado
                        ' shows the stored state.
                        lclsInventarioSelectivo.fnFillDataListados("", lClsConfiguracionGeneral.prCodigoSucursal, 0, Date.Now, Date.Now, Date.Now.Year, 1, InventarioSelectivoDS1)
                        CargaListado()
                    Else
                        lcnConexion.RollbackTran()
                    End If
                End If
            End If

        Catch ex As Exception
            lcnConexion.RollbackTran()
            Throw New Exception("Error al tratar de actualizar los listados", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Performs the same filtered overwrite as ActualizaListados, but without touching labels or
    ''' reloading listings. After a successful commit it only empties the dataset. Here the header
    ''' table is cleared before the copy rather than after the overwrite.
    ''' </summary>
    Public Sub ActualizaListadosEsc()
        Dim rowDistinct As InventarioSelectivoDS.invListadosInventarioDetDTRow
        Dim lsdtListadosDETauxDT As New InventarioSelectivoDS.ListadoTomaInventarioDetDTDataTable
        Dim lFolioListadoInventario As String
        Dim lGuardado As Boolean
        Try
            If InventarioSelectivoDS1.invListadosInventarioCabDT.Rows.Count > 0 AndAlso ldtListadoCab.Rows.Count > 0 AndAlso ldtListadoDet.Rows.Count > 0 Then
                lFolioListadoInventario = ldtListadoCab(0).folioListado
                lFolioListado = ldtListadoCab(0).folioListado
                ldtListadoCab.Clear()
                For Each rowDistinct In ldtListadoDet
                    With rowDistinct
                        ' AndAlso and Or together exclude rows that carry caducidad but lack a lot
                        ' or date. The empty Then branch is the skip, and every other row is
                        ' copied.
                        If .caducidad <> 0 AndAlso (.numeroLote.Trim = "" Or .fechaCaducidad = "") Then
                        Else
                            lsdtListadosDETauxDT.AddListadoTomaInventarioDetDTRow(.folioListado,
                                                                                  .codigoProducto,
                                                                                  .codigoRelacionado,
                                                                                  .renglon,
                                                                                  .existenciaTeorica,
                                                                                  .existenciaFisica,
                                                                                  .capturaAbortada,
                                                                                  .Ajuste,
                                                                                  .tipoAjuste,
                                                                                  .NoLeido,
                                                                                  .codigoRelacionadoAnterior,
                                                                                  .codigoRelacionadoSiguiente,
                                                                                  .costoArchivo,
                                                                                  .numeroLote,
                                                                                  CDate(IIf(.fechaCaducidad = "", "1900-01-01", .fechaCaducidad)))
                        End If

                    End With
                Next
                lsdtListadosDETauxDT.AcceptChanges()
                lcnConexion.BeginTran()
                lGuardado = lclsInventarioSelectivo.sobreescribirListadoDet(lFolioListadoInventario, lsdtListadosDETauxDT)

                ldtListadoDet.Clear()

                ' Resets lNumeroListado after the overwrite attempt, whatever its result.
                lNumeroListado = 0
                If lGuardado Then
                    lcnConexion.CommitTran()
                    InventarioSelectivoDS1.Clear()
                Else
                    lcnConexion.RollbackTran()
                End If

            End If

        Catch ex As Exception
            lcnConexion.RollbackTran()
            Throw New Exception("Error al tratar de actualizar los listados", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the listing that is currently loaded, after confirmation with message 132, in its
    ''' own transaction. On success it clears the screen, reloads the branch's listings and
    ''' recalculates the totals. On failure it rolls back and leaves the loaded data in place.
    ''' </summary>
    Public Sub EliminaListados()
        Try
            ' This local lFolio shadows the form-level field that Guardar assigns, so deleting
            ' does not change that field.
            Dim lFolio As String
            Dim lResultado As Boolean
            If InventarioSelectivoDS1.invListadosInventarioCabDT.Rows.Count > 0 Then
                ' Only OK proceeds; Cancel and any other result leave the listing untouched.
                Select Case mostrarMensaje(132)
                    Case System.Windows.Forms.DialogResult.OK
                    Case System.Windows.Forms.DialogResult.Cancel
                        Exit Sub
                    Case Else
                        Exit Sub
                End Select

                ' The folio comes from the first row of ldtListadoCab, which holds the loaded
                ' listing's header.
                lFolio = ldtListadoCab(0).folioListado
                lcnConexion.BeginTran()
                lResultado = lclsInventarioSelectivo.EliminaListado(lFolio)
                If lResultado Then
                    lcnConexion.CommitTran()
                    ldtListadoDet.Clear()
                    InventarioSelectivoDS1.Clear()
                    lblEntradas.Text = 0
                    lblSalidas.Text = 0
                    lblListado.Text = ""
                    lclsInventarioSelectivo.fnFillDataListados("", lClsConfiguracionGeneral.prCodigoSucursal, 0, Date.Now, Date.Now, Date.Now.Year, 1, InventarioSelectivoDS1)
                    ' After the reload, CambiaListado and then Calculos refresh the selection and
                    ' the totals.
                    CambiaListado()
                    Calculos()
                Else
                    lcnConexion.RollbackTran()
                End If
            End If

        Catch ex As Exception
            lcnConexion.RollbackTran()
            Throw New Exception("Error al tratar de eliminar los listados", ex)
        End Try
    End Sub
#End Region

End Class
