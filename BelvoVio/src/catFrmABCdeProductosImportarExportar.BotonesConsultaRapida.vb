' Handles the confirm, return and export buttons, the preview grids and the supplier quick lookup
' for the products import/export form. A supplier is chosen by typing "?" in txtNombreProveedor
' and picking a row in grdConsultaRapida; its code is then passed to
' importarIntegrarArchivoProveedor. The rows in ldtProductosIntegracion are committed through
' lclsProductos, as an update or an insert depending on lTipoIntegracion. Export turns the
' selection checkboxes into filter values and writes the result as pipe-delimited text or as
' Excel. The quick lookup fields are set when "?" is pressed and read later by the grid's Enter
' and double-click handlers.
Imports ModuloCatalogos.ProductosDS
Imports System.IO

Partial Public Class catFrmABCdeProductosImportarExportar
    Inherits BelvoVio.cnfFrmBase

#Region "Botones"


    ''' <summary>
    ''' Commits the loaded rows only when ldtProductosIntegracion has at least one row; with an
    ''' empty table nothing happens. lTipoIntegracion chooses between the update and insert
    ''' confirmations.
    ''' </summary>
    Private Sub btnImportarProductosAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportarProductosAceptar.Click
        Try
            If (ldtProductosIntegracion.Rows.Count > 0) Then
                Dim lDialogResult As System.Windows.Forms.DialogResult

                ' Only the two integration types listed here are handled; any other value of
                ' lTipoIntegracion does nothing.
                Select Case lTipoIntegracion
                    Case UtipoIntegracion.actualizacion
                        ' Answering Yes runs the update, No skips it but still reaches Limpiar
                        ' below, and Cancel leaves the form untouched.
                        lDialogResult = mostrarMensaje("¿Está seguro de actualizar los productos?", cnfFrmMensajes.tipoBotones.YesNoCancel, cnfFrmMensajes.tipoIcono.tipoPregunta)
                        If (lDialogResult = Windows.Forms.DialogResult.Yes) Then
                            Me.Cursor = Cursors.WaitCursor
                            ' When the update returns False, no message is shown, the cursor is
                            ' restored in Finally, and Limpiar still runs.
                            If (lclsProductos.actualizarCatalogoProductos) Then
                                Me.Cursor = Cursors.Default
                                mostrarMensaje("Productos actualizados satisfactoriamente", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                            End If
                        ElseIf (lDialogResult = Windows.Forms.DialogResult.Cancel) Then

                            ' Leaving here skips Limpiar, so the loaded rows stay on screen for
                            ' another attempt.
                            Exit Sub
                        End If
                        ' Reached after either Yes or No in the update branch.
                        Limpiar()
                    Case UtipoIntegracion.insercion
                        lDialogResult = mostrarMensaje("¿Está seguro de integrar los productos?", cnfFrmMensajes.tipoBotones.YesNoCancel, cnfFrmMensajes.tipoIcono.tipoPregunta)
                        Select Case lDialogResult
                            Case Windows.Forms.DialogResult.Yes
                                Me.Cursor = Cursors.WaitCursor
                                ' On success Limpiar runs here and again after the Select; after a
                                ' No answer it runs only once, below.
                                If (lclsProductos.integrarCatalogoProductos) Then
                                    Me.Cursor = Cursors.Default
                                    mostrarMensaje("Productos integrados satisfactoriamente", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                                    Limpiar()
                                End If
                            Case Windows.Forms.DialogResult.Cancel
                                Exit Sub
                        End Select
                        Limpiar()
                End Select
            End If
        Catch ex As Exception
            ' Any exception from the commit shows here, and Finally still restores the default
            ' cursor.
            mostrarMensaje(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Shows the preview panel again for the current integration type, then reloads its rows.
    ''' Clearing the rows first keeps the reload from adding to rows that are already there.
    ''' </summary>
    Private Sub btnImportarProductosRegresar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImportarProductosRegresar.Click
        Try
            mostrarPanelCargaPrevia(lTipoIntegracion)
            ldtProductosIntegracion.Rows.Clear()
            Select Case lTipoIntegracion
                Case UtipoIntegracion.actualizacion
                    ' Each fill method writes into the same ldtProductosIntegracion that the
                    ' grids' FilterChange handler filters.
                    lclsProductos.fillDataCatalogoProductosCargaPreviaActualizacion(ldtProductosIntegracion)
                Case UtipoIntegracion.insercion
                    lclsProductos.fillDataCatalogoProductosCargaPreviaInsercion(ldtProductosIntegracion)
            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Exports the product catalog, either whole or filtered by the selection checkboxes, to a file
    ''' the user picks.
    ''' </summary>
    Private Sub btnExportarProductosExportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportarProductosExportar.Click
        Try
            Dim lArchivo As System.IO.StreamWriter
            Dim lDialogoGuardar As New SaveFileDialog()
            Dim ldtProductosExportar As New DataTable()
            Dim lDepartamentoCodigo As Integer = 0
            ' The byte filters start at 2 and are passed as 2 when their criterion is not chosen;
            ' a chosen criterion gives 1 or 0. Likewise the department stays 0 and the status and
            ' product type stay empty.
            Dim lGrabaIVA As Byte = 2
            Dim lEstatus As String = ""
            Dim lTipoProducto As String = ""
            Dim lSeguimiento As Byte = 2
            Dim lExistencia As Byte = 2
            Dim lCaducidad As Byte = 2

            ' Stops before any query when validaDatosExportar returns False.
            If Not validaDatosExportar() Then
                Exit Sub
            End If

            ' The selection criteria are read only when OptExportarSeleccion is checked; otherwise
            ' every filter keeps its starting value.
            If (OptExportarSeleccion.Checked) Then
                If (chkSelDepartamento.Checked And cboSelDepartamento.SelectedValue <> Nothing) Then
                    lDepartamentoCodigo = cboSelDepartamento.SelectedValue
                End If
                If (chkSelSeguimiento.Checked) Then
                    lSeguimiento = IIf(rdbSeguimientoSi.Checked = True, 1, 0)
                End If
                If (chkSelGravaIVA.Checked) Then
                    lGrabaIVA = IIf(rdbGravaIvaSi.Checked = True, 1, 0)
                End If
                If (chkSelEstatus.Checked) Then
                    lEstatus = IIf(rdbEstatusActivo.Checked = True, "A", "I")
                End If
                If (chkSelTipoProducto.Checked) Then
                    If (rdbTipoProductoUnidad.Checked) Then
                        ' The product type radio buttons map to "U" or "G", and any other choice
                        ' becomes "S".
                        lTipoProducto = "U"
                    ElseIf (rdbTipoProductoGramos.Checked) Then
                        lTipoProducto = "G"
                    Else : lTipoProducto = "S"
                    End If
                End If
                If (chkSelExistencia.Checked) Then
                    lExistencia = IIf(rdbConExistencia.Checked = True, 1, 0)
                End If
                'Existencias: Código Departamento, Grava IVA, Tipo Producto, Estatus, con o sin Existencia, Caducidad
                If (chkSelCaducidad.Checked) Then
                    lCaducidad = IIf(rdbCaducable.Checked = True, 1, 0)
                End If

            End If

            ' The results are read from ldtProductosExportar afterwards, so
            ' exportarCatalogoProductos must fill that table in place. A False return stops the
            ' export before the save dialog opens.
            ldtProductosIntegracion.Rows.Clear()
            If Not lclsProductos.exportarCatalogoProductos(lDepartamentoCodigo, lSeguimiento, lGrabaIVA, lEstatus, lTipoProducto, lExistencia, lCaducidad, ldtProductosExportar) Then
                mostrarMensaje("No hay información para exportar", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                Exit Sub
            End If

            lDialogoGuardar.Title = "Guardar archivo"
            lDialogoGuardar.DefaultExt = "xls"
            ' The .xls extension is the default. Only a name ending in ".txt" takes the text path;
            ' that check is case-sensitive, so other names, including ".TXT", go through Excel.
            lDialogoGuardar.Filter = "Archivos de Excel 1997-2003|*.xls|Archivos de Excel 2007-2010|*.xlsx|Archivos de texto|*.txt"
            If lDialogoGuardar.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.Cursor = Cursors.WaitCursor

                ' Writes one line per row, with each value trimmed and separated by "|" and no
                ' separator after the last value. For example, three columns holding " A", "B "
                ' and "C" produce "A|B|C".
                If (lDialogoGuardar.FileName.ToString().EndsWith(".txt")) Then
                    lArchivo = New StreamWriter(lDialogoGuardar.FileName)
                    Dim lLinea As String
                    For lRow As Integer = 0 To ldtProductosExportar.Rows.Count - 1
                        lLinea = ""
                        For lColumn As Integer = 0 To ldtProductosExportar.Columns.Count - 1
                            lLinea = lLinea + ldtProductosExportar.Rows(lRow)(lColumn).ToString.Trim
                            ' The separator goes after every column except the last: with 3
                            ' columns, Count - 2 = 1, so only columns 0 and 1 are followed by "|".
                            If (lColumn <= ldtProductosExportar.Columns.Count - 2) Then
                                lLinea = lLinea + "|"
                            End If
                        Next
                        lArchivo.WriteLine(lLinea)
                    Next
                    ' The writer is flushed and closed before the success message, so the file is
                    ' complete by the time the user sees it.
                    lArchivo.Flush()
                    lArchivo.Close()
                    Me.Cursor = Cursors.Default
                    ' The format "##,##0" groups thousands; for example, 1234 rows show as "1,234"
                    ' under a culture whose group separator is a comma.
                    mostrarMensaje(Format(ldtProductosExportar.Rows.Count, "##,##0") & " Registros exportados correctamente", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                    Limpiar()
                Else
                    ' Works on a copy, so the Excel routine cannot change the table that was
                    ' counted and filled.
                    Dim ldtDataTable As DataTable = ldtProductosExportar.Copy
                    Dim lMensaje As String = ""
                    Try
                        ' Any existing file at the chosen path is deleted before
                        ' exportarExcelConInterop writes it.
                        If IO.File.Exists(lDialogoGuardar.FileName) Then
                            IO.File.Delete(lDialogoGuardar.FileName)
                        End If

                        If exportarExcelConInterop(ldtDataTable, lDialogoGuardar.FileName) Then
                            Me.Cursor = Cursors.Default
                            mostrarMensaje(Format(ldtDataTable.Rows.Count, "##,##0") & " Registros exportados correctamente", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                            Limpiar()
                        End If
                    Catch ex As Exception
                        ' Failures in the Excel path show only the exception text with an
                        ' exclamation icon, instead of going to the outer handler.
                        mostrarMensaje(ex.Message, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    End Try
                End If
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Hides the export panel and returns to the import/export choice panel.
    ''' </summary>
    Private Sub btnExportarProductosRegresar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportarProductosRegresar.Click
        Try
            pnlExportarCatalogo.Visible = False
            pnlSeleccionarImportarExportar.Visible = True
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

#End Region

#Region "Grid"

    ''' <summary>
    ''' Copies the new column width from the header grid to the same column index in grdCargaPrevia.
    ''' This requires both grids to have matching columns in split 0.
    ''' </summary>
    Private Sub grdCargaPreviaCabecero_ColResize(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ColResizeEventArgs) Handles grdCargaPreviaCabecero.ColResize
        Try
            Me.grdCargaPrevia.Splits(0).DisplayColumns(e.ColIndex).Width = Me.grdCargaPreviaCabecero.Splits(0).DisplayColumns(e.ColIndex).Width
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Paints a row tomato when its "estatus" cell has any non-blank text, and opaque white
    ''' otherwise.
    ''' </summary>
    Private Sub grdCargaPrevia_FetchRowStyle(sender As System.Object, e As C1.Win.C1TrueDBGrid.FetchRowStyleEventArgs) Handles grdCargaPrevia.FetchRowStyle
        Try
            If (grdCargaPrevia.Columns("estatus").CellText(e.Row).ToString.Trim <> "") Then
                e.CellStyle.BackColor = Color.Tomato
            Else
                e.CellStyle.BackColor = System.Drawing.Color.FromArgb(255, 255, 255, 255)
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' grdCargaPrevia and grdImportarProductos share this handler. The grid that raised the event
    ''' is passed as sender, and both filter the same ldtProductosIntegracion.
    ''' </summary>
    Private Sub grdCargaPreviaImportar_FilterChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdCargaPrevia.FilterChange, grdImportarProductos.FilterChange
        Try
            filtrarTrueDBGridPorTextCaptura(sender, ldtProductosIntegracion)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub


#End Region

#Region "Exportar"
    ''' <summary>
    ''' The criteria group is enabled only for a selective export; disabling it fires
    ''' gpoSeleccProductosExportar_EnabledChanged, which unchecks the criteria.
    ''' </summary>
    Private Sub OptExportarSeleccion_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptExportarSeleccion.CheckedChanged
        Try
            gpoSeleccProductosExportar.Enabled = OptExportarSeleccion.Checked
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each criterion checkbox enables the panel that holds its radio buttons.
    ''' </summary>
    Private Sub chkSelSeguimiento_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSelSeguimiento.CheckedChanged
        Try
            pnlSeguimiento.Enabled = chkSelSeguimiento.Checked
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub chkSelGravaIVA_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSelGravaIVA.CheckedChanged
        Try
            pnlGravaIva.Enabled = chkSelGravaIVA.Checked
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub chkSelEstatus_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSelEstatus.CheckedChanged
        Try
            pnlEstatus.Enabled = chkSelEstatus.Checked
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub chkSelTipoProducto_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSelTipoProducto.CheckedChanged
        Try
            pnlTipoProducto.Enabled = chkSelTipoProducto.Checked
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub chkSelExistencia_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSelExistencia.CheckedChanged
        Try
            pnlExistencia.Enabled = chkSelExistencia.Checked
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Both branches reset the selection to -1, so a newly checked department starts empty. With no
    ''' department selected, the export keeps the department code at 0.
    ''' </summary>
    Private Sub chkSelDepartamento_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSelDepartamento.CheckedChanged
        Try
            Try
                If (chkSelDepartamento.Checked) Then
                    cboSelDepartamento.Enabled = True
                    cboSelDepartamento.SelectedIndex = -1
                Else
                    cboSelDepartamento.Enabled = False
                    cboSelDepartamento.SelectedIndex = -1
                End If
            Catch ex As Exception
                mostrarMensaje(ex)
            End Try
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Unchecking these boxes fires their own CheckedChanged handlers, which disable the matching
    ''' panels and clear the department combo.
    ''' </summary>
    Private Sub gpoSeleccProductosExportar_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gpoSeleccProductosExportar.EnabledChanged
        Try
            If (gpoSeleccProductosExportar.Enabled = False) Then
                chkSelDepartamento.Checked = False
                chkSelEstatus.Checked = False
                chkSelExistencia.Checked = False
                chkSelGravaIVA.Checked = False
                chkSelSeguimiento.Checked = False
                chkSelTipoProducto.Checked = False
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

#End Region 'Exportar

#Region "Consulta Rapida"
    ''' <summary>
    ''' Passes the key to the shared txtConsulta_KeyDown handler.
    ''' </summary>
    Private Sub txtNombreProveedor_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNombreProveedor.KeyDown
        Try
            txtConsulta_KeyDown(sender, e)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Typing "?" opens the supplier quick lookup grid. The grid searches on codigoProveedor and
    ''' filters on nombreProveedor.
    ''' </summary>
    Private Sub txtNombreProveedor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNombreProveedor.KeyPress
        Try
            Dim lclsProveedores As New ModuloCatalogos.Proveedores(lcnConexion, ProyectoBase.ClaseBase.uTipoConsulta.consultaIndividual)
            Dim ldtListadoProveedores As New ModuloCatalogos.ProveedoresDS.ProveedoresListadoDTDataTable()

            ' The shared txtConsulta_KeyPress handler runs first for every key, before the "?"
            ' check below.
            txtConsulta_KeyPress(sender, e)

            If e.KeyChar = "?" Then
                GridConsultaRapidaColumnaBusqueda = "codigoProveedor"
                GridConsultaRapidaColumnaFiltro = "nombreProveedor"
                ' Records which text box opened the lookup, so the grid's Enter and double-click
                ' handlers know which field to fill.
                EntradaDatosConsultaRapida = sender.Name()

                If (lclsProveedores.FillDataListado()) Then
                    Dim lCicloProveedores As Integer = 0
                    ' Clearing before ImportRow keeps repeated "?" presses from duplicating
                    ' suppliers. If FillDataListado returns False, the list stays as it was.
                    ldtProveedoresListado.Clear()
                    For lCicloProveedores = 0 To lclsProveedores.prListadoDT.Rows.Count - 1
                        ldtProveedoresListado.ImportRow(lclsProveedores.prListadoDT(lCicloProveedores))
                    Next
                End If

                GridConsultaRapidaDT = ldtProveedoresListado
                ' The data source is detached before configuraGridProveedores sets up the grid.
                grdConsultaRapida.DataSource = Nothing
                configuraGridProveedores()
                grdConsultaRapida.Visible = True
                ' The grid sits in the form's coordinates, so the offsets of the text box and its
                ' two containing group boxes are added together.
                grdConsultaRapida.Left = Me.txtNombreProveedor.Left + Me.gpoProveedor.Left + Me.gpoImportar.Left
                ' Subtracting the grid's height places it above the text box instead of over it.
                grdConsultaRapida.Top = Me.txtNombreProveedor.Top + Me.gpoProveedor.Top + Me.gpoImportar.Top + Me.pnlSeleccionarImportarExportar.Top - grdConsultaRapida.Height
                grdConsultaRapida.Focus()
                grdConsultaRapida.Row = 0
                ' The grid gets focus briefly so Row = 0 takes effect. Focus then returns to the
                ' text box, with the caret after the trimmed text.
                sender.Focus()
                sender.SelectionStart = sender.Text.Trim.Length
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enter on an empty box clears the form. Otherwise, when the lookup grid is showing, Enter
    ''' builds a supplier code and loads that supplier; when the grid is hidden, Enter does nothing
    ''' here.
    ''' </summary>
    Private Sub txtNombreProveedor_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles txtNombreProveedor.PreviewKeyDown
        Try
            Dim lsCadenaBusCod As String = ""
            Dim lTextBox As C1.Win.C1Input.C1TextBox = CType(sender, C1.Win.C1Input.C1TextBox)
            If (e.KeyCode = Windows.Forms.Keys.Enter) Then
                If (lTextBox.Text = "") Then
                    Me.Limpiar()
                Else
                    If (grdConsultaRapida.Visible = True) Then
                        lsCadenaBusCod = ""
                        ' A leading "?" means the code is simply the grid's current row value in
                        ' the search column.
                        If (lTextBox.Text.Substring(0, 1) = "?") Then
                            Me.grdConsultaRapida.Focus()
                            lsCadenaBusCod = grdConsultaRapida(grdConsultaRapida.Row, GridConsultaRapidaColumnaBusqueda)
                        Else
                            ' Otherwise, the characters before the first "?" are kept and the
                            ' grid's code is appended. For example, text "1?" with selected code
                            ' "5" gives "15".
                            Dim liCicloBusCod As Integer
                            For liCicloBusCod = 0 To lTextBox.Text.Trim.Length - 1
                                If (lTextBox.Text.Substring(liCicloBusCod, 1) = "?") Then
                                    Exit For
                                Else
                                    lsCadenaBusCod = lsCadenaBusCod + lTextBox.Text.Substring(liCicloBusCod, 1)
                                End If
                            Next

                            lsCadenaBusCod = lsCadenaBusCod + grdConsultaRapida(grdConsultaRapida.Row, GridConsultaRapidaColumnaBusqueda)
                        End If

                        ' AvanzarControlEnter is set to False on every Enter handled with the grid
                        ' showing.
                        AvanzarControlEnter = False
                        If (lsCadenaBusCod <> "") Then
                            'Busca la Información del Proveedor por su código (el texto es el código)
                            If (lclsProveedor.FillData(CInt(lsCadenaBusCod))) Then
                                ' The Tag keeps a copy of the displayed name. The grid is hidden
                                ' before importarIntegrarArchivoProveedor receives the code.
                                lCodigoProveedor = lsCadenaBusCod
                                txtNombreProveedor.Value = lclsProveedor.prUnRegistro(lclsProveedor.campo.nombreComercialProveedor)
                                txtNombreProveedor.Tag = txtNombreProveedor.Text
                                txtConsulta.Focus()
                                grdConsultaRapida.Visible = False
                                'Enviamos el Codigo para cargar los archivos
                                importarIntegrarArchivoProveedor(lclsProveedor.prUnRegistro(lclsProveedor.campo.codigoProveedor))
                            Else
                                ' When no supplier is found, the code, text and Tag are reset and
                                ' focus returns to the box for another try.
                                lCodigoProveedor = 0
                                txtNombreProveedor.Value = ""
                                txtNombreProveedor.Tag = ""
                                txtNombreProveedor.Enabled = True
                                txtNombreProveedor.Focus()

                            End If
                        Else
                            ' An empty code selects the typed text so it can be replaced.
                            lTextBox.SelectAll()
                        End If
                        CType(sender, C1.Win.C1Input.C1TextBox).Focus()
                    End If
                End If
            End If
            lTextBox = Nothing

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the text change to the shared txtConsulta_TextChanged handler.
    ''' </summary>
    Private Sub txtNombreProveedor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombreProveedor.TextChanged
        Try
            txtConsulta_TextChanged(sender, e)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Picking a row by double-click loads that supplier in the same way as the Enter path, except
    ''' that the grid is not hidden here. Only txtNombreProveedor is handled as a lookup source.
    ''' </summary>
    Private Sub grdConsultaRapida_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdConsultaRapida.DoubleClick
        Try
            Select Case EntradaDatosConsultaRapida
                Case txtNombreProveedor.Name
                    With txtNombreProveedor
                        ' The grid value is used as the code directly, with no "?" prefix
                        ' handling.
                        If (lclsProveedor.FillData(grdConsultaRapida(grdConsultaRapida.Row, GridConsultaRapidaColumnaBusqueda))) Then
                            lCodigoProveedor = grdConsultaRapida(grdConsultaRapida.Row, GridConsultaRapidaColumnaBusqueda)
                            txtNombreProveedor.Value = lclsProveedor.prUnRegistro(lclsProveedor.campo.nombreComercialProveedor)
                            txtNombreProveedor.Tag = txtNombreProveedor.Text
                            txtConsulta.Focus()
                            'Enviamos el Codigo para cargar los archivos
                            importarIntegrarArchivoProveedor(lclsProveedor.prUnRegistro(lclsProveedor.campo.codigoProveedor))
                        Else
                            lCodigoProveedor = 0
                            txtNombreProveedor.Value = ""
                            txtNombreProveedor.Tag = ""
                            txtNombreProveedor.Enabled = True
                            txtNombreProveedor.Focus()

                        End If
                        ' Focus moves to txtConsulta whether or not the supplier was found, which
                        ' replaces the Focus on txtNombreProveedor set in the failure branch.
                        txtConsulta.Focus()
                    End With

            End Select

            Exit Sub

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enter inside the grid applies its current row in the same way as a double-click; other keys
    ''' are ignored.
    ''' </summary>
    Private Sub grdConsultaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdConsultaRapida.KeyDown
        Try
            If (e.KeyCode = Windows.Forms.Keys.Enter) Then
                Select Case EntradaDatosConsultaRapida
                    Case txtNombreProveedor.Name
                        With txtNombreProveedor
                            ' When FillData fails, the supplier fields reset and focus returns to
                            ' txtNombreProveedor so another name can be typed.
                            If (lclsProveedor.FillData(grdConsultaRapida(grdConsultaRapida.Row, GridConsultaRapidaColumnaBusqueda))) Then
                                lCodigoProveedor = grdConsultaRapida(grdConsultaRapida.Row, GridConsultaRapidaColumnaBusqueda)
                                txtNombreProveedor.Value = lclsProveedor.prUnRegistro(lclsProveedor.campo.nombreComercialProveedor)
                                txtNombreProveedor.Tag = txtNombreProveedor.Text
                                txtConsulta.Focus()
                                'Enviamos el Codigo para cargar los archivos
                                importarIntegrarArchivoProveedor(lclsProveedor.prUnRegistro(lclsProveedor.campo.codigoProveedor))
                            Else
                                lCodigoProveedor = 0
                                txtNombreProveedor.Value = ""
                                txtNombreProveedor.Tag = ""
                                txtNombreProveedor.Enabled = True
                                txtNombreProveedor.Focus()

                            End If
                        End With
                End Select
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

#End Region 'Consulta Rapida

End Class
