' Handles the inventory-count form's movements grid, its expiry-date picker and its buttons. A
' cell edit passes through three events. BeforeColEdit decides whether the cell may be edited.
' BeforeColUpdate saves the old lot or expiry value. AfterColUpdate then acts on the edited
' column: it adds a product, recomputes the adjustment for a physical quantity, or rewrites lot
' and expiry as "MMM/yyyy" text and checks them against stored lots through InventariosLote. The
' picker writes the month and year back into the expiry cell, and the buttons import a count text
' file or start saving, adjusting, printing or deleting. Handlers share ldtListadoDet, ldtConteo,
' lRutaArchivo, lTotal, lLoteAnterior and lAbortaChangeRdbTotal.
Imports VB = Microsoft.VisualBasic
Imports BelvoVio.cnfFrmMensajes
Imports ModuloInventarios

Partial Public Class invFrmTomaInventario
    Inherits BelvoVio.cnfFrmBase


#Region "Grid para movimientos"


    ''' <summary>
    ''' Runs after the grid has accepted a cell value and dispatches on the edited column index. Any
    ''' exception is shown with mostrarMensaje and is not rethrown, so a failed edit leaves the grid
    ''' as it is.
    ''' </summary>
    Private Sub grdMovimientos_AfterColUpdate(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ColEventArgs) Handles grdMovimientos.AfterColUpdate


        Try
            Select Case e.ColIndex
                Case lCcodigoRelacionado
                    ' The product code typed in the cell is trimmed and passed to agregarProducto;
                    ' an empty cell is also passed as an empty string.
                    agregarProducto(grdMovimientos.Item(grdMovimientos.Row, lCcodigoRelacionado).ToString.Trim)
                Case lCexistenciaFisica
                    ' Ajuste holds the size of the adjustment and tipoAjuste its direction. For
                    ' example, theoretical 10 and physical 7 gives 3 "Salida"; theoretical 5 and
                    ' physical 8 gives 3 "Entrada"; theoretical -4 and physical 10 gives 14
                    ' "Entrada"; theoretical 0 and physical 6 gives 6 "Entrada". The grid's row
                    ' number is resolved through the table's default view, so filtering and
                    ' sorting still reach the row shown in the grid.
                    With ldtListadoDet(ldtListadoDet.Rows.IndexOf(ldtListadoDet.DefaultView(grdMovimientos.Row).Row))
                        If .existenciaTeorica < 0 Then
                            .Ajuste = (.existenciaTeorica * -1) + .existenciaFisica
                            .tipoAjuste = "Entrada"
                        ElseIf .existenciaTeorica > 0 Then
                            If .existenciaTeorica > .existenciaFisica Then
                                .Ajuste = .existenciaTeorica - .existenciaFisica
                                .tipoAjuste = "Salida"
                            ElseIf .existenciaTeorica < .existenciaFisica Then
                                .Ajuste = .existenciaFisica - .existenciaTeorica
                                .tipoAjuste = "Entrada"
                            Else
                                .Ajuste = 0
                                .tipoAjuste = ""
                            End If
                        Else
                            If .existenciaFisica > 0 Then
                                .Ajuste = .existenciaFisica
                                .tipoAjuste = "Entrada"
                            Else
                                .Ajuste = 0
                                .tipoAjuste = ""
                            End If
                        End If
                        ' AcceptChanges marks the row unchanged, so the computed Ajuste and
                        ' tipoAjuste are not left as pending modifications in the table's change
                        ' tracking.
                        .AcceptChanges()
                    End With
                    ' Calculos runs only after the row has been updated, so it sees the new Ajuste
                    ' and tipoAjuste.
                    Calculos()
                Case lCnumeroLote
                    With grdMovimientos
                        ' verificaLotesRepetidos receives the product, the lot and the current row
                        ' index. When it reports a repeat, the lot saved by BeforeColUpdate is put
                        ' back and the saved value is then cleared.
                        If verificaLotesRepetidos(.Item(.Row, lCcodigoProducto), .Item(.Row, lCnumeroLote), .Row) Then
                            mostrarMensaje(EnumMensajes.lotesRepetidos)
                            .Col = lCnumeroLote
                            .Item(.Row, lCnumeroLote) = lLoteAnterior
                            .Focus()
                            lLoteAnterior = ""
                        Else

                            ' The expiry is normalised only when the cell already holds something
                            ' that parses as a date. The day is dropped and the text becomes the
                            ' uppercased month abbreviation and four-digit year for the current
                            ' culture, so any day of a month gives the same text.
                            If .Item(.Row, lCfechaCaducidad) IsNot DBNull.Value AndAlso IsDate(.Item(.Row, lCfechaCaducidad)) Then
                                Dim lDTLoteFechaCaducidad As Date = .Item(.Row, lCfechaCaducidad)
                                .Item(.Row, lCfechaCaducidad) = New Date(lDTLoteFechaCaducidad.Year, lDTLoteFechaCaducidad.Month, 1).ToString("MMM/yyyy").ToUpper
                                ' UpdateData commits the rewritten text to the data source before
                                ' BuscaLotesRepetidos reads the cell back as its expiry argument.
                                .UpdateData()
                                Dim oBusca As New ModuloInventarios.InventariosLote(lcnConexion)
                                ' Looks the lot up by product, branch code, lot number and expiry.
                                ' True means the lot is already stored with a different expiry,
                                ' and the first row of prDTinventariosLotes supplies that stored
                                ' date.
                                If oBusca.BuscaLotesRepetidos(.Item(.Row, lCcodigoProducto), _
                                                                         lClsConfiguracionGeneral.prCodigoSucursal, _
                                                                         .Item(.Row, lCnumeroLote), _
                                                                         .Item(.Row, lCfechaCaducidad)) Then
                                    mostrarMensaje("El lote '" + .Item(.Row, lCnumeroLote).ToString + _
                                                   "' se encuentra registrado con una fecha de caducidad diferente '" + _
                                                   oBusca.prDTinventariosLotes(0).fechaCaducidad.ToString("MMM/yyyy").ToUpper + _
                                                   "' es necesario que tenga la misma fecha de caducidad", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                    ' The cell is overwritten with the stored date's month and
                                    ' year, so the same lot never keeps two expiries on this form.
                                    lDTLoteFechaCaducidad = oBusca.prDTinventariosLotes(0).fechaCaducidad
                                    .Item(.Row, lCfechaCaducidad) = New Date(lDTLoteFechaCaducidad.Year, lDTLoteFechaCaducidad.Month, 1).ToString("MMM/yyyy").ToUpper
                                    .UpdateData()
                                    .Col = lCexistenciaFisica
                                    ' Leaves the handler with the cursor moved to the quantity
                                    ' column. It skips the step below that would send the user to
                                    ' the expiry column.
                                    Exit Sub
                                End If

                            End If

                            ' Reached when no conflict was found or no date was present yet, so
                            ' the user is taken to the expiry cell next.
                            .Col = lCfechaCaducidad
                            .Focus()

                        End If

                    End With
                ' Uses the same normalisation and stored-lot lookup as the lot case but has no
                ' in-grid duplicate check. A non-date value is left untouched and the cursor does
                ' not move.
                Case lCfechaCaducidad
                    With grdMovimientos
                        If (.Item(.Row, lCfechaCaducidad) IsNot DBNull.Value) Then
                            If IsDate(.Item(.Row, lCfechaCaducidad)) Then
                                Dim lDTLoteFechaCaducidad As Date = .Item(.Row, lCfechaCaducidad)


                                .Item(.Row, lCfechaCaducidad) = New Date(lDTLoteFechaCaducidad.Year, lDTLoteFechaCaducidad.Month, 1).ToString("MMM/yyyy").ToUpper
                                .UpdateData()
                                Dim oBusca As New ModuloInventarios.InventariosLote(lcnConexion)
                                If oBusca.BuscaLotesRepetidos(.Item(.Row, lCcodigoProducto), _
                                                                         lClsConfiguracionGeneral.prCodigoSucursal, _
                                                                         .Item(.Row, lCnumeroLote), _
                                                                         .Item(.Row, lCfechaCaducidad)) Then
                                    mostrarMensaje("El lote '" + .Item(.Row, lCnumeroLote).ToString + _
                                                   "' se encuentra registrado con una fecha de caducidad diferente '" + _
                                                   oBusca.prDTinventariosLotes(0).fechaCaducidad.ToString("MMM/yyyy").ToUpper + _
                                                   "' es necesario que tenga la misma fecha de caducidad", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                    lDTLoteFechaCaducidad = oBusca.prDTinventariosLotes(0).fechaCaducidad
                                    .Item(.Row, lCfechaCaducidad) = New Date(lDTLoteFechaCaducidad.Year, lDTLoteFechaCaducidad.Month, 1).ToString("MMM/yyyy").ToUpper
                                    .UpdateData()
                                    ' On a conflict the cursor moves to quantity without calling
                                    ' Focus, unlike the branch below.
                                    .Col = lCexistenciaFisica
                                Else
                                    .Col = lCexistenciaFisica
                                    .Focus()
                                End If

                            End If
                        End If
                    End With
            End Select
        Catch ex As Exception

            mostrarMensaje(ex)

        End Try
    End Sub

    ''' <summary>
    ''' These edit rules hold: nothing is editable while the list is empty, and any edit is allowed
    ''' while the filter bar is active. The product code can be typed only where column lCagregado
    ''' is DBNull. Lot and expiry need a product code. On rows whose lCagregado is 0, they also need
    ''' the lCcaducidad flag to be 1 and column lCexistenciaTeorica to be zero or less. Quantity
    ''' needs a product code.
    ''' </summary>
    Private Sub grdMovimientos_BeforeColEdit(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.BeforeColEditEventArgs) Handles grdMovimientos.BeforeColEdit
        Try
            With grdMovimientos
                If ldtListadoDet.Rows.Count > 0 Then
                    ' While the filter bar is active, the edit is filter text, so the handler
                    ' returns without setting e.Cancel.
                    If .FilterActive Then Exit Sub
                    Select Case e.ColIndex
                        Case lCcodigoRelacionado
                            ' The empty Then branch means a DBNull lCagregado leaves e.Cancel
                            ' unset, so the code stays editable.
                            If .Item(.Row, lCagregado) Is DBNull.Value Then
                            Else
                                e.Cancel = True
                            End If

                        Case lCnumeroLote, lCfechaCaducidad
                            If .Item(.Row, lCcodigoRelacionado) Is DBNull.Value Then
                                e.Cancel = True
                            ElseIf .Item(.Row, lCcodigoRelacionado).ToString.Length > 0 Then
                                ' Rows whose lCagregado is DBNull or non-zero skip the inner
                                ' checks, so lot and expiry stay editable on them.
                                If .Item(.Row, lCagregado) IsNot DBNull.Value AndAlso .Item(.Row, lCagregado) = 0 Then
                                    If .Item(.Row, lCcaducidad) = 1 Then
                                        If .Item(.Row, lCexistenciaTeorica) > 0 Then
                                            e.Cancel = True
                                        End If
                                    Else
                                        e.Cancel = True
                                    End If
                                End If
                            Else
                                e.Cancel = True
                            End If
                        Case lCexistenciaFisica
                            If .Item(.Row, lCcodigoRelacionado) Is DBNull.Value Then
                                e.Cancel = True
                            ElseIf .Item(.Row, lCcodigoRelacionado).ToString.Length <= 0 Then
                                e.Cancel = True
                            End If
                    End Select
                Else
                    e.Cancel = True
                End If
            End With
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Importing a count file needs a selected listing header. Unless lTotal is set, the detail
    ''' listing must also have rows; otherwise a message is shown and nothing is read.
    ''' </summary>
    Private Sub btnF5Integrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnF5Integrar.Click
        Try

            'Si es parcial me debe mandar los productos para poder autoeretarla.
            If InventarioSelectivoDS1.invListadosInventarioCabDT.Rows.Count > 0 ' Si se ha seleccionado un listado.
                If Not lTotal And ldtListadoDet.Rows.Count = 0 Then
                    mostrarMensaje(EnumMensajes.terminarListadoVacio)
                    Exit Sub
                End If
                ' FileName is cleared so the dialog opens without the previous file preselected.
                AbrirConteoElectronico.FileName = ""
                AbrirConteoElectronico.Filter = "Archivos de texto|*.txt"
                ' The dialog result is not checked. If the user cancels, FileName stays empty, and
                ' the test below then skips integrarConteo.
                AbrirConteoElectronico.ShowDialog()
                lRutaArchivo = AbrirConteoElectronico.FileName
                If lRutaArchivo <> "" Then
                    integrarConteo(lRutaArchivo)
                End If
                ' The path is cleared after every attempt so that later reads of lRutaArchivo
                ' never pick up an old file.
                lRutaArchivo = ""
            Else

                mostrarMensaje(EnumMensajes.TerminarListadoCab)
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Integrates the file held in lRutaArchivo and then clears the path. Failures are wrapped with
    ''' a message and rethrown to the caller rather than shown here.
    ''' </summary>
    Private Sub ejecutaConteo()
        Try
            ' Turns off the Windows Forms check for cross-thread control access for the whole
            ' application before integrating.
            CheckForIllegalCrossThreadCalls = False
            integrarConteo(lRutaArchivo)
            lRutaArchivo = ""
        Catch ex As Exception
            Throw New System.Exception("Error al tratar de ejecutar el conteo", ex)
        End Try


    End Sub
    ''' <summary>
    ''' Fires when the user confirms a file in the dialog, and copies the chosen path into
    ''' lRutaArchivo.
    ''' </summary>
    Private Sub AbrirConteoElectronico_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles AbrirConteoElectronico.FileOk
        Try
            lRutaArchivo = AbrirConteoElectronico.FileName
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Saving is delegated to ActualizaListados. Errors are wrapped and rethrown out of the handler
    ''' instead of being passed to mostrarMensaje.
    ''' </summary>
    Private Sub btnF12Guardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnF12Guardar.Click
        Try
            ActualizaListados()
        Catch ex As Exception
            Throw New System.Exception("Error al tratar de guardar los listados", ex)
        End Try
    End Sub

    Private Sub btnF8Ajustar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnF8Ajustar.Click
        Try
            Dim lError As String = ""
            ' lError starts empty, and a non-empty value after RealizarAjuste is shown as a
            ' warning. Exceptions are wrapped and rethrown instead of shown.
            RealizarAjuste(lError, Nothing)
            If lError <> "" Then
                mostrarMensaje(lError, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                Exit Sub
            End If
        Catch ex As Exception
            Throw New System.Exception("Error al tratar de realizar el Ajuste", ex)
        End Try
    End Sub

    Private Sub btnF3Movimientos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnF3Movimientos.Click
        Try
            ' The wait cursor is restored in both the success and the error paths.
            Cursor.Current = Cursors.WaitCursor
            If ldtListadoDet.Rows.Count > 0 Then
                ' The report dataset is filled before printing, and only when the detail listing
                ' has rows.
                llenaDataSetReporte()
                ImprimirArticulosConMovimientos()
            Else
                mostrarMensaje(EnumMensajes.nohayinformacion)
            End If
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the incidents report from two sources. The first is count rows whose tipoIncidencia
    ''' is above zero. The second is listed products that never appear in the count, added with type
    ''' "3" and quantity 0.
    ''' </summary>
    Private Sub btnF4Incidencias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnF4Incidencias.Click
        Try
            Dim ldt As New InventarioSelectivoDS.ArticulosIncidentesOsinLecturaDTDataTable
            Dim I As Integer
            Me.Cursor = Cursors.WaitCursor
            For I = 0 To ldtConteo.Rows.Count - 1
                With ldtConteo(I)
                    If .tipoIncidencia > 0 Then
                        ' The truncation to 13 characters is written into the count row
                        ' itself, not only into the report copy.
                        If .codigoRelacionado.Trim.Length > 13 Then
                            .codigoRelacionado = .codigoRelacionado.Substring(0, 13)
                        End If
                        ldt.AddArticulosIncidentesOsinLecturaDTRow(.tipoIncidencia.ToString, .codigoRelacionado, .descripcionProducto, .cantidad)
                    End If

                End With
            Next
            ldt.AcceptChanges()
            For I = 0 To ldtListadoDet.Rows.Count - 1
                With ldtListadoDet(I)
                    ' The filter expression joins the product code without quotes, so ldtConteo is
                    ' searched by value. Zero matches means the listed product was never counted.
                    If ldtConteo.Select("codigoProducto=" & .codigoProducto.ToString).Length = 0 Then
                        ldt.AddArticulosIncidentesOsinLecturaDTRow("3", .codigoRelacionado, .descripcionProducto, 0)
                    End If
                End With
            Next
            ldt.AcceptChanges()

            ' An empty report table shows the no-information message instead of printing.
            If ldt.Rows.Count > 0 Then
                Imprimir("Reporte de incidencias", ldt)
            Else
                mostrarMensaje(EnumMensajes.nohayinformacion)
            End If

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' Unlike the other report button, the error is wrapped with its own message before
            ' being shown.
            mostrarMensaje(New System.Exception("Error al tratar de imprimir las incidencias", ex))
        End Try
    End Sub

    Private Sub btnF6EliminarListado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnF6EliminarListado.Click
        Try
            ' Deletion is delegated to EliminaListados. Errors reset the cursor and are wrapped
            ' and rethrown.
            EliminaListados()
        Catch ex As Exception
            Cursor.Current = Cursors.Default
            Throw New System.Exception("Error al tratar de eliminar el listado", ex)
        End Try
    End Sub

#End Region

    Private Sub rbInventarioPendiente_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbInventarioPendiente.CheckedChanged
        Try
            RadioButtonJanusChecked(sender)
            ' The selective-inventory group is enabled only while the selective option is checked.
            gpoInventarioSelectivo.Enabled = IIf(rbInventarioSelectivo.Checked, True, False)
            ' lTotal is True only when neither the pending nor the selective option is checked.
            ' Exceptions in this handler are swallowed without a message.
            If rbInventarioPendiente.Checked Or rbInventarioSelectivo.Checked Then
                lTotal = False
            Else
                lTotal = True
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub cboDepartamento_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboDepartamento.KeyDown
        Try
            If e.KeyCode = Keys.Back Then
                ' Backspace clears the department choice by setting SelectedValue to DBNull.
                cboDepartamento.SelectedValue = DBNull.Value
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the value a cell held before the edit. lLoteAnterior is what AfterColUpdate puts back
    ''' when a lot is repeated.
    ''' </summary>
    Private Sub grdMovimientos_BeforeColUpdate(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.BeforeColUpdateEventArgs) Handles grdMovimientos.BeforeColUpdate
        Try
            Dim grd As C1.Win.C1TrueDBGrid.C1TrueDBGrid = sender
            Select Case e.ColIndex
                'ESTO FUE NECESARIO PORQUE EL OLDVALUE VIENE FORMATEADO DE LA FORMA DD/MM/YYY
                Case lCfechaCaducidad
                    lFechaAnterior = e.OldValue.ToString
                Case lCnumeroLote
                    lLoteAnterior = e.OldValue.ToString
            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdMovimientos_FilterChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdMovimientos.FilterChange
        Try
            ' Filtering is delegated along with ldtListadoDet. The filtered default view is why
            ' row lookups elsewhere go through DefaultView.
            filtrarTrueDBGridPorTextCaptura(sender, ldtListadoDet)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Backspace acts only while the date picker is shown. It hides the picker and clears the
    ''' expiry filter text when the filter bar is active, or the expiry cell otherwise.
    ''' </summary>
    Private Sub grdMovimientos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdMovimientos.KeyDown
        Try
            With grdMovimientos
                Select Case e.KeyCode
                    Case Keys.Back
                        If dtpFechaCaducidad.Visible Then
                            dtpFechaCaducidad.Visible = False
                            If .FilterActive Then
                                .Columns(lCfechaCaducidad).FilterText = ""
                            Else
                                .Item(.Row, lCfechaCaducidad) = ""
                            End If
                            .Focus()
                        End If

                End Select
            End With
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdMovimientos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles grdMovimientos.KeyPress
        Try
            With grdMovimientos
                Select Case .Col
                    Case lCexistenciaFisica
                        ' Physical quantity accepts digits, backspace (code 8) and the period
                        ' (code 46), and discards any other key.
                        If Not IsNumeric(e.KeyChar) And Not Asc(e.KeyChar) = 8 And Not Asc(e.KeyChar) = 46 Then
                            e.Handled = True
                        ElseIf Asc(e.KeyChar) = 46 Then
                            ' A period is discarded if the column's current value already contains
                            ' one. For example, typing "." into "12.5" is ignored, while typing it
                            ' into "12" is allowed.
                            For i As Integer = 0 To grdMovimientos.Columns(lCexistenciaFisica).Value.ToString.Length - 1 Step 1
                                If grdMovimientos.Columns(lCexistenciaFisica).Value.ToString.Substring(i, 1) = "." Then e.Handled = True
                            Next

                        End If
                    Case lCnumeroLote
                        ' Lot numbers pass the alphanumeric filter, spaces are dropped and the
                        ' character is uppercased.
                        lClsConfiguracionGeneral.CampoAlfanumerico(e.KeyChar, "")
                        If e.KeyChar = " " Then e.KeyChar = ""
                        e.KeyChar = lClsConfiguracionGeneral.CampoMayusculas(e.KeyChar)
                    Case lCcodigoRelacionado, lCexistenciaTeorica, lCAjuste
                        ' Code, theoretical stock and adjustment columns take only what
                        ' CampoNumerico allows.
                        lClsConfiguracionGeneral.CampoNumerico(e.KeyChar, "")
                End Select
            End With
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub


    Private Sub txtPrecioInicio_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPrecioInicio.LostFocus
        Try
            ' When Down or Right was pressed on the total option, focus is pulled back to the
            ' start price box once and the flag is cleared.
            If lAbortaChangeRdbTotal Then
                txtPrecioInicio.Focus()
                lAbortaChangeRdbTotal = False
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub rbInventarioTotal_PreviewKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles rbInventarioTotal.PreviewKeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Down, Keys.Right
                    ' Arrow keys that would move off the total option set the flag read by
                    ' txtPrecioInicio_LostFocus.
                    lAbortaChangeRdbTotal = True
                Case Else
            End Select

        Catch ex As Exception
        End Try

    End Sub

    Private Sub dtpFechaCaducidad_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpFechaCaducidad.CloseUp
        Try
            dtpFechaCaducidad.Visible = False
            ' On close-up the picked date becomes the first of its month as "MMM/yyyy" text in the
            ' expiry cell, and UpdateData commits it.
            grdMovimientos.Item(grdMovimientos.Row, lCfechaCaducidad) = New Date(dtpFechaCaducidad.Value.Year, dtpFechaCaducidad.Value.Month, 1).ToString("MMM/yyyy").ToUpper
            grdMovimientos.Focus()
            grdMovimientos.Col = lCfechaCaducidad
            grdMovimientos.UpdateData()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub dtpFechaCaducidad_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpFechaCaducidad.GotFocus
        Try

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub dtpFechaCaducidad_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpFechaCaducidad.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    dtpFechaCaducidad.Visible = False
                    ' Enter writes the same month text but does not call UpdateData. Its errors go
                    ' through the default cnfFrmBase instance rather than this form.
                    grdMovimientos.Item(grdMovimientos.Row, lCfechaCaducidad) = New Date(dtpFechaCaducidad.Value.Year, dtpFechaCaducidad.Value.Month, 1).ToString("MMM/yyyy").ToUpper
                    grdMovimientos.Focus()
                    grdMovimientos.Col = lCfechaCaducidad
            End Select
        Catch ex As Exception
            My.Forms.cnfFrmBase.mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnCancaler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancaler.Click
        Try

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub dtpFechaCaducidad_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpFechaCaducidad.Leave
        Try

            dtpFechaCaducidad.Visible = False
            ' Leaving the picker writes and commits the month text the same way as close-up.
            grdMovimientos.Item(grdMovimientos.Row, lCfechaCaducidad) = New Date(dtpFechaCaducidad.Value.Year, dtpFechaCaducidad.Value.Month, 1).ToString("MMM/yyyy").ToUpper
            grdMovimientos.Focus()
            grdMovimientos.Col = lCfechaCaducidad
            grdMovimientos.UpdateData()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub dtpFechaCaducidad_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dtpFechaCaducidad.Validating
        Try
            dtpFechaCaducidad.Visible = False
            ' Validating also hides the picker and commits the month text. It never sets e.Cancel,
            ' so focus can always move on.
            grdMovimientos.Item(grdMovimientos.Row, lCfechaCaducidad) = New Date(dtpFechaCaducidad.Value.Year, dtpFechaCaducidad.Value.Month, 1).ToString("MMM/yyyy").ToUpper
            grdMovimientos.Focus()
            grdMovimientos.Col = lCfechaCaducidad
            grdMovimientos.UpdateData()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

End Class
