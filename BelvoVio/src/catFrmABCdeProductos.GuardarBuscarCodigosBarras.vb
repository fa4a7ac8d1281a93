' Saves and looks up products for the catalog form, and runs four overlay panels for departments,
' messages, price changes and laboratories. Guardar picks its work from whichever overlay is
' visible, commits that panel's grid in its own transaction, and resets the toolbar for the list
' or detail view underneath. With no overlay open, it asks the user to confirm, copies the detail
' controls into the product record, rebuilds the record's barcode and supplier-code tables, can
' post an opening stock movement, and then commits or rolls back on the result. Buscar and
' BuscarProducto load a product through traeDatos, and the listing grid's Enter key and double
' click pass a successful Buscar on to mostrarPanelDetalle. The barcode grid handlers pass state
' between events through lAbortaChange and lCodigoRelacionadoAnterior.
Imports C1.C1Excel
Imports C1.Win.C1TrueDBGrid
Imports System.Drawing.Color
Imports ModuloEmpaqueMagnetico
Imports ModuloCatalogos.Productos
Imports ModuloCompras.Compras
Imports ModuloFacturacionElectronica.mobjFact
Imports ProyectoBase.ClaseBase
Imports ModuloInventarios
Imports ModuloInventarios.InventariosDS

Partial Public Class catFrmABCdeProductos
    Inherits cnfFrmBaseCatalogos

#Region " Buscar en Base de datos "
    ''' <summary>
    ''' The overlay panels are checked in a fixed order: departments, messages, price changes,
    ''' laboratories. Only the first visible one is saved, and the function then exits. The product
    ''' path runs only when none of them is visible. respuesta passes the user's Yes, No or Cancel
    ''' back to the caller, so a caller can tell a cancel apart from a plain False.
    ''' </summary>
    Function Guardar(Optional ByRef respuesta As DialogResult = DialogResult.None) As Boolean
        Try
            If pnlDepartamentos.Visible = True Then
                Try
                    If cambiosDeptos() = True Then
                        ' Exit Try skips the rest of this inner block. The Exit Function below
                        ' then returns the function's default False, and no transaction has been
                        ' started.
                        If ValidaDepartamentos() = False Then Exit Try

                        ' The department grid is written inside one transaction. If AfectaBD
                        ' throws, the Catch rolls back the whole batch, so rows are never partly
                        ' saved.
                        lcnConexion.BeginTran()
                        lclsDepartamentos.AfectaBD(DepartamentosDS1.DepartamentoGridDT)
                        lcnConexion.CommitTran()

                        mostrarMensaje(mensajes.msgGuardadoCorrecto)
                        ' After a successful commit the overlay is hidden and its dataset is
                        ' emptied, so the saved rows are not shown again the next time the panel
                        ' opens.
                        pnlDepartamentos.Visible = False
                        DepartamentosDS1.Clear()

                        ' The buttons are reset for the view under the overlay. The list view
                        ' disables Guardar and Buscar. The detail view re-enables the detail panel
                        ' and leaves Modificar off.
                        If pnlListadoCatalogo.Visible = True Then
                            grdListadoProductos.Enabled = True
                            btnGuardar.Enabled = False
                            btnNuevo.Enabled = True
                            btnModificar.Enabled = True
                            btnImprimir.Enabled = True
                            btnBuscar.Enabled = False
                        ElseIf pnlDetalleCatalogo.Visible = True Then
                            pnlDetalleCatalogo.Enabled = True
                            btnGuardar.Enabled = True
                            btnNuevo.Enabled = True
                            btnModificar.Enabled = False
                            btnImprimir.Enabled = True
                            btnBuscar.Enabled = True
                        End If

                        Return True
                    Else
                        Return False
                    End If

                Catch ex As Exception
                    ' A failure here is shown to the user and not rethrown. Execution then reaches
                    ' Exit Function, and the caller gets False.
                    lcnConexion.RollbackTran()
                    mostrarMensaje(ex)
                Finally
                End Try
                Exit Function
            ElseIf pnlMensajes.Visible = True Then
                Try
                    ' Same order as the department branch: check for changes, validate, save
                    ' MensajesGridDT in one transaction, then clear only that table.
                    If cambiosMensajes() = True Then
                        If ValidaMensajes() = False Then Exit Try

                        lcnConexion.BeginTran()
                        lclsProductos.AfectaBDMensajes(ProductosDS1.MensajesGridDT)
                        lcnConexion.CommitTran()

                        mostrarMensaje(mensajes.msgGuardadoCorrecto)
                        pnlMensajes.Visible = False
                        ProductosDS1.MensajesGridDT.Clear()

                        If pnlListadoCatalogo.Visible = True Then
                            grdListadoProductos.Enabled = True
                            btnGuardar.Enabled = False
                            btnNuevo.Enabled = True
                            btnModificar.Enabled = True
                            btnImprimir.Enabled = True
                            btnBuscar.Enabled = False
                        ElseIf pnlDetalleCatalogo.Visible = True Then
                            pnlDetalleCatalogo.Enabled = True
                            btnGuardar.Enabled = True
                            btnNuevo.Enabled = True
                            btnModificar.Enabled = False
                            btnImprimir.Enabled = True
                            btnBuscar.Enabled = True
                        End If

                        Return True
                    Else
                        Return False
                    End If
                Catch ex As Exception
                    lcnConexion.RollbackTran()
                    mostrarMensaje(ex)
                Finally
                End Try
                Exit Function
            ElseIf pnlCambioPrecios.Visible = True Then
                Try
                    ' Unlike the other overlays, this one has no change check and no validation
                    ' step. Any row in CambioPreciosGridDT triggers a save, stamped with the
                    ' current local date and time. An empty grid returns False.
                    If ProductosDS1.CambioPreciosGridDT.Rows.Count > 0 Then
                        lcnConexion.BeginTran()
                        lclsProductos.AfectaBDCambioPrecios(Date.Now, ProductosDS1.CambioPreciosGridDT)
                        lcnConexion.CommitTran()
                        mostrarMensaje(mensajes.msgGuardadoCorrecto)
                        pnlCambioPrecios.Visible = False
                        ' Both the grid table and CambioPreciosDT are cleared, so the panel opens
                        ' empty next time.
                        ProductosDS1.CambioPreciosGridDT.Clear()
                        ProductosDS1.CambioPreciosDT.Clear()

                        If pnlListadoCatalogo.Visible = True Then
                            grdListadoProductos.Enabled = True
                            btnGuardar.Enabled = False
                            btnNuevo.Enabled = True
                            btnModificar.Enabled = True
                            btnImprimir.Enabled = True
                            btnBuscar.Enabled = False
                        ElseIf pnlDetalleCatalogo.Visible = True Then
                            pnlDetalleCatalogo.Enabled = True
                            btnGuardar.Enabled = True
                            btnNuevo.Enabled = True
                            btnModificar.Enabled = False
                            btnImprimir.Enabled = True
                            btnBuscar.Enabled = True
                        End If

                        Return True
                    Else
                        Return False
                    End If


                Catch ex As Exception
                    lcnConexion.RollbackTran()
                    mostrarMensaje(ex)
                Finally
                End Try
                Exit Function
            ElseIf pnlLaboratorios.Visible = True Then

                Try

                    ' Validation failure leaves the Try through Exit Try, and the Exit Function
                    ' below returns False without touching the database.
                    If cambiosLabs() = True Then
                        If ValidaLaboratorios() = False Then
                            Exit Try
                        End If


                        lcnConexion.BeginTran()
                        lclsLaboratorios.AfectaBD(LaboratoriosDS1.LaboratoriosGridDT)
                        lcnConexion.CommitTran()
                        mostrarMensaje(mensajes.msgGuardadoCorrecto)
                        pnlLaboratorios.Visible = False
                        LaboratoriosDS1.Clear()
                        If pnlListadoCatalogo.Visible = True Then
                            grdListadoProductos.Enabled = True
                            btnGuardar.Enabled = False
                            btnNuevo.Enabled = True
                            btnModificar.Enabled = True
                            btnImprimir.Enabled = True
                            btnBuscar.Enabled = False
                        ElseIf pnlDetalleCatalogo.Visible = True Then
                            pnlDetalleCatalogo.Enabled = True
                            btnGuardar.Enabled = True
                            btnNuevo.Enabled = True
                            btnModificar.Enabled = False
                            btnImprimir.Enabled = True
                            btnBuscar.Enabled = True
                        End If

                        Return True
                    Else
                        Return False
                    End If


                Catch ex As Exception
                    lcnConexion.RollbackTran()
                    mostrarMensaje(ex)
                Finally
                End Try
                Exit Function

            End If

            ' blnResultado stays False unless the product save succeeds. When cambios() reports no
            ' changes, the function returns False without asking the user anything.
            Dim blnResultado As Boolean = False
            Dim dtMovimientoInventarioDet As New MovimientosInventarioDetDTDataTable

            If cambios() Then
                Dim inMensaje As Integer
                ' msgGuardar is used when either lComponentesInicializados or lCargado is set.
                ' Only when both are False does the user get the msgGuardarInsert prompt.
                If lComponentesInicializados Then
                    inMensaje = mensajes.msgGuardar
                ElseIf lCargado Then
                    inMensaje = mensajes.msgGuardar
                Else
                    inMensaje = mensajes.msgGuardarInsert
                End If


                ' Yes saves the product. No drops the edits and resets the form through
                ' Nuevo(True). Cancel leaves the form as it is. Both No and Cancel fall through to
                ' return False. Any other answer returns False at once.
                Select Case mostrarMensaje(inMensaje)
                    Case Windows.Forms.DialogResult.Yes

                        respuesta = Windows.Forms.DialogResult.Yes

                        ' A failed validation leaves the outer Try before BeginTran. The function
                        ' then ends with its default False, and nothing has been written.
                        If validaDatos() = False Then
                            Exit Try
                        End If

                        lcnConexion.BeginTran()

                        With lclsProductos

                            ' When the class holds no record yet (a new product), addItem creates
                            ' one. Otherwise the loaded prUnRegistro row is overwritten in place.
                            If .hayDatos = False Then
                                .addItem()
                            End If

                            ' The barcode table is rebuilt from scratch on every save. The code
                            ' typed in txtCodigoBarras goes first, with sequence 1, unit 1 and
                            ' flag True. The product code is taken from field 0 of the record.
                            .prProductosCodigosDT.Clear()
                            .prProductosCodigosDT.AddProductosCodigosDTRow(.prUnRegistro(0), txtCodigoBarras.Text.Trim, 1, 1, True)

                            .prUnRegistro(ModuloCatalogos.Productos.campo.descripcionProducto) = txtDescripcion.Text.Trim
                            .prUnRegistro(ModuloCatalogos.Productos.campo.codigoDepartamento) = cboDepartamento.SelectedValue
                            .prUnRegistro(ModuloCatalogos.Productos.campo.codigoLaboratorio) = cboLaboratorio.SelectedValue
                            ' When no message is selected, codigoMensaje is stored as an empty
                            ' string and not as the combo's empty value.
                            If cboMensajes.SelectedValue = Nothing Then
                                .prUnRegistro(ModuloCatalogos.Productos.campo.codigoMensaje) = ""
                            Else
                                .prUnRegistro(ModuloCatalogos.Productos.campo.codigoMensaje) = cboMensajes.SelectedValue
                            End If
                            .prUnRegistro(ModuloCatalogos.Productos.campo.lleva_Seguimiento) = chkSeguimiento.Checked
                            .prUnRegistro(ModuloCatalogos.Productos.campo.lleva_Caducidad) = chkCaducidad.Checked

                            ' Each radio button maps to one code: unit gives "U", granel gives
                            ' "G", and any other state gives "S", the value saved when rdbServicio
                            ' is the checked one.
                            If rdbUnidad.Checked = True Then
                                .prUnRegistro(ModuloCatalogos.Productos.campo.tipoProducto) = "U"
                            ElseIf rdbGranel.Checked = True Then
                                .prUnRegistro(ModuloCatalogos.Productos.campo.tipoProducto) = "G"
                            Else
                                .prUnRegistro(ModuloCatalogos.Productos.campo.tipoProducto) = "S"
                            End If

                            .prUnRegistro(ModuloCatalogos.Productos.campo.precioNController) = txtPrecioDos.Text
                            .prUnRegistro(ModuloCatalogos.Productos.campo.precioCosto) = txtCosto.Text
                            .prUnRegistro(ModuloCatalogos.Productos.campo.precioUno) = txtPrecioUno.Text
                            .prUnRegistro(ModuloCatalogos.Productos.campo.precioMaximoPublico) = txtPrecioMaximoPublico.Text
                            .prUnRegistro(ModuloCatalogos.Productos.campo.gravado) = chkGravaIVA.Checked
                            ' The active check box is saved as "A" when checked and "I" when not.
                            .prUnRegistro(ModuloCatalogos.Productos.campo.Estado) = IIf(chkActivo.Checked, "A", "I")
                            If ldtProductosCodigos.Rows.Count > 0 Then
                                ' Related codes follow the main barcode with sequence i + 2 and
                                ' flag False. For example, three rows at i = 0, 1, 2 get sequences
                                ' 2, 3 and 4 after the main code's 1. Every row is read without a
                                ' RowState check; the Delete key handler calls AcceptChanges, so
                                ' removed rows are gone from the table before this loop runs.
                                For i As Integer = 0 To ldtProductosCodigos.Rows.Count - 1
                                    With ldtProductosCodigos(i)
                                        lclsProductos.prProductosCodigosDT.AddProductosCodigosDTRow(.codigoProducto, .codigoRelacionado, i + 2, .unidad, False)
                                    End With
                                Next
                            End If

                            ' Supplier rows marked Deleted are skipped, because ADO.NET throws
                            ' when the current values of a deleted row are read. Rows with a blank
                            ' supplier product code are skipped as well.
                            For i As Integer = 0 To ldtProductosProveedoresCodigos.Rows.Count - 1
                                With ldtProductosProveedoresCodigos(i)
                                    If .RowState <> DataRowState.Deleted Then
                                        If .codigoProductoProveedor <> "" Then
                                            lclsProductos.prProductosProveedoresCodigosDT.AddProveedoresCodigosDTRow(.codigoProducto, .codigoProveedor, .codigoProductoProveedor)
                                        End If
                                    End If
                                End With
                            Next

                            ' The commit below runs only when this returns True. The success
                            ' message and the form reset also depend on the result.
                            blnResultado = .Guardar(False)

                            ' An opening stock movement of type AltasAlInventario is posted only
                            ' when the quantity is above zero and lComponentesInicializados is
                            ' True. It uses the typed barcode, the quantity and the cost, and runs
                            ' after the product save inside the open transaction.
                            If txtExistencia.Value > 0 Then
                                If lComponentesInicializados = True Then
                                    dtMovimientoInventarioDet.AddMovimientosInventarioDetDTRow(lclsProductos.prUnRegistro(ModuloCatalogos.Productos.campo.codigoProducto), txtCodigoBarras.Text, 1, txtExistencia.Text, txtCosto.Text)

                                    'Guarda el movimiento Inventario de alllenado del inventario
                                    If Not lclsInventarios.GuardaMovimientosDeInventario(lClsConfiguracionGeneral.prCodigoSucursal, Inventarios.TipoMovimiento.AltasAlInventario, lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado, "Alta de Producto", dtMovimientoInventarioDet, Nothing, InventariosLote.uTipoMovimiento.AltasAlInventario) Then
                                        ' A failed movement rolls back and throws. The outer Catch
                                        ' then wraps that error and rethrows it, so the success
                                        ' message and the form reset are skipped.
                                        lcnConexion.RollbackTran()
                                        Throw New Exception("Error al tratar de guardar las existencias del producto")
                                    End If
                                End If
                            End If
                        End With

                        If blnResultado = True Then
                            lcnConexion.CommitTran()
                        Else
                            lcnConexion.RollbackTran()
                        End If

                        If blnResultado = True Then

                            ' The confirmation wording depends on the same flag as the prompt:
                            ' msgGuardadoCorrecto when lComponentesInicializados is set,
                            ' msgInserccion otherwise. In both cases Nuevo(True) then resets the
                            ' form for the next entry.
                            If lComponentesInicializados Then
                                mostrarMensaje(mensajes.msgGuardadoCorrecto)
                            Else
                                mostrarMensaje(mensajes.msgInserccion)
                            End If
                            Nuevo(True)
                        End If

                    Case Windows.Forms.DialogResult.No
                        respuesta = Windows.Forms.DialogResult.No

                        Nuevo(True)
                    Case Windows.Forms.DialogResult.Cancel
                        respuesta = Windows.Forms.DialogResult.Cancel
                    Case Else
                        Return False
                End Select
            End If
            Return blnResultado
        Catch ex As Exception
            ' Any failure on the product path is rolled back and rethrown, so callers of Guardar
            ' must handle the exception. The sub-panel branches show theirs and return False.
            lcnConexion.RollbackTran()
            Throw New Exception("Error al tratar de guardar los datos", ex)
        End Try
    End Function
    ''' <summary>
    ''' While an overlay is open, Buscar only moves focus to that overlay's grid and returns False.
    ''' Callers therefore do not switch to the detail panel. The departments case tests the grid's
    ''' visibility, while the others test their panels.
    ''' </summary>
    Function Buscar() As Boolean
        Try
            If grdDepartamentos.Visible = True Then
                grdDepartamentos.Focus()
                Return False

            ElseIf pnlMensajes.Visible = True Then
                grdMensajes.Focus()
                Return False
            ElseIf pnlCambioPrecios.Visible = True Then
                grdCambioPrecios.Focus()
                Return False
            ElseIf pnlLaboratorios.Visible = True Then
                grdLaboratorios.Focus()
                Return False
            End If


            ' The product code is read from column 2 of the current listing row. The return value
            ' is whatever traeDatos reports. An exception is shown to the user, and the function
            ' then returns False.
            Dim strCodigo As String = grdListadoProductos(grdListadoProductos.Row, 2).ToString
            Return traeDatos(strCodigo)

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Function

    ''' <summary>
    ''' The typed barcode is looked up with traeDatos first. If that finds nothing, traeDatosBase is
    ''' tried with the same code. The fallback's outcome is not passed on, so that path still
    ''' returns False.
    ''' </summary>
    Function BuscarProducto() As Boolean
        Try


            Dim strCodigo As String = txtCodigoBarras.Text
            If traeDatos(strCodigo) = True Then

                Return True


            Else
                traeDatosBase(strCodigo)
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try


    End Function
    Function llenaListado() As Boolean
        Try
            ' The class's cached data is cleared first, and then the grid's current source, so
            ' rows from the previous fill are not kept when the listing is reloaded.
            CType(claseCatalogos, ModuloCatalogos.Productos).limpiarDatos()

            If Not grdListadoProductos.DataSource Is Nothing Then
                grdListadoProductos.DataSource.clear()
            End If

            ' The listing is filled for the configured branch code. configuraGrid runs after the
            ' fill so it works on the new rows. Any error is wrapped and rethrown to the caller.
            CType(claseCatalogos, ModuloCatalogos.Productos).fillDataListado(lClsConfiguracionGeneral.prCodigoSucursal, 1, 2)
            configuraGrid()

        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar el listado", ex)
        End Try
    End Function

    Function habilitarBtnImpresion() As Boolean
        Try
            With CType(claseCatalogos, ModuloCatalogos.Productos)
                ' True when the listing table has at least one row. An empty listing gives False.
                Return .prProductosListadoDT.Rows.Count > 0
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de habilitar el boton impresion", ex)
        End Try
    End Function

#End Region

    Private Sub btnDepartamentos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDepartamentos.Click
        Try
            ' The department overlay does not open while the messages or price-change overlay is
            ' showing, so only one of these two overlays can be active.
            If pnlMensajes.Visible = True Or pnlCambioPrecios.Visible = True Then
                Exit Sub
            End If

            configuraGridDeptos()

            CerrarPantallaEsc = False

            ' Only the panel that is currently showing is disabled. The department overlay is
            ' brought to the front and takes focus on its first row.
            If pnlListadoCatalogo.Visible = True Then
                pnlListadoCatalogo.Enabled = False
            ElseIf pnlDetalleCatalogo.Visible = True Then
                pnlDetalleCatalogo.Enabled = False
            End If

            ' Every toolbar and overlay button is turned off while departments are edited. The
            ' department branch of Guardar turns Guardar, Nuevo, Modificar, Imprimir and Buscar
            ' back on after a successful save.
            btnGuardar.Enabled = False
            btnNuevo.Enabled = False
            btnModificar.Enabled = False
            btnImpExpCatalogo.Enabled = False
            btnImprimir.Enabled = False
            btnBuscar.Enabled = False
            btnMensajes.Enabled = False
            btnCambioPrecios.Enabled = False
            btnLaboratorios.Enabled = False
            pnlDepartamentos.Visible = True
            pnlDepartamentos.BringToFront()
            grdDepartamentos.Visible = True
            grdDepartamentos.Focus()
            grdDepartamentos.Row = 0
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdListadoProductos_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListadoProductos.DoubleClick
        Try
            ' The detail panel opens only when Buscar reports a successful load. With an overlay
            ' open, Buscar returns False, so a double click does nothing.
            If Buscar() Then
                mostrarPanelDetalle()
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdListadoProductos_FilterChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListadoProductos.FilterChange
        Try
            ' The grid's filter text is applied to the listing DataTable of the product class, not
            ' to the grid's own rows.
            filtrarTrueDBGridPorTextCaptura(sender, CType(claseCatalogos, ModuloCatalogos.Productos).prProductosListadoDT)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdListadoProductos_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListadoProductos.GotFocus
        Try
            ' Modificar is enabled only when ldtProductos has rows. Focus then moves to column 1,
            ' and Update and UpdateData push any pending cell edit.
            If ldtProductos.Rows.Count > 0 Then
                btnModificar.Enabled = True
            End If


            grdListadoProductos.Col = 1
            grdListadoProductos.Update()
            grdListadoProductos.UpdateData()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub
    Private Sub grdListadoProductos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdListadoProductos.KeyDown
        Try
            With grdListadoProductos
                Select Case e.KeyCode
                    Case Keys.Enter, Keys.Return
                        ' Enter on a row whose column 0 is blank does nothing. This stops Buscar
                        ' from being run on an empty line.
                        If .Item(.Row, 0).ToString.Trim = "" Then Return
                        If Buscar() = True Then
                            'Carga el panel de detalle de catálogo
                            mostrarPanelDetalle()
                        End If
                    ' Escape, Backspace, arrow keys and Delete get no special handling, so they
                    ' keep their normal grid behaviour.
                    Case Keys.Escape, Keys.Back
                    Case Keys.Left, Keys.Up, Keys.Right, Keys.Down
                    Case Keys.Delete
                    Case Else
                        ' Any other key turns on the filter bar, so typing in the listing starts
                        ' filtering it.
                        If ChrW(e.KeyCode) <> ControlChars.Back Then
                            .FilterActive = True
                        End If
                End Select
            End With
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdListadoProductos_RowColChange(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.RowColChangeEventArgs) Handles grdListadoProductos.RowColChange
        Try
            With CType(sender, C1.Win.C1TrueDBGrid.C1TrueDBGrid)
                Dim intFila As Integer = .Row
            End With
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub rdbUnidad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbServicio.CheckedChanged, rdbGranel.CheckedChanged, rdbUnidad.CheckedChanged
        Try
            RadioButtonJanusChecked(sender)
            ' Granel products show the quantity with the bulk format. Unit and service products
            ' share the unit format.
            If rdbGranel.Checked = True Then
                txtExistencia.CustomFormat = FORMATCantProductosGranel
            Else
                txtExistencia.CustomFormat = FORMATCantProductosUnidad
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub


#Region "Codigo de Barras"
    Private Sub grdCodigoBarras_AfterColUpdate(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ColEventArgs) Handles grdCodigoBarras.AfterColUpdate
        Try
            ' After a barcode cell is committed, agregarCodigoRelacionado receives the grid and
            ' the index of the edited column.
            agregarCodigoRelacionado(sender, e.ColIndex)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdCodigoBarras_BeforeColEdit(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.BeforeColEditEventArgs) Handles grdCodigoBarras.BeforeColEdit
        Try
            With grdCodigoBarras
                Select Case e.ColIndex
                    ' The unit cell cannot be edited while the same row's related code is still
                    ' DBNull, so a unit can only be entered after a code.
                    Case colRel.unidad
                        If .Item(.Row, colRel.codigoRelacionado) Is DBNull.Value Then
                            e.Cancel = True
                        End If
                    Case colRel.codigoRelacionado
                        If lAbortaChange Then
                            ' Previene el cambio en la celda actual al tratar de oprimir "F2" sobre una celda
                            e.Cancel = True
                            ' The flag is cleared here, so only the first edit attempt after F2 is
                            ' cancelled.
                            lAbortaChange = False
                        End If
                End Select

            End With
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdCodigoBarras_BeforeColUpdate(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.BeforeColUpdateEventArgs) Handles grdCodigoBarras.BeforeColUpdate
        Try
            With CType(sender, C1.Win.C1TrueDBGrid.C1TrueDBGrid)
                Select Case e.ColIndex
                    Case colRel.codigoRelacionado
                        ' The previous related code is kept before the new value is written. A
                        ' DBNull old value is stored as the literal string "vacio", so the field
                        ' always holds a string.
                        lCodigoRelacionadoAnterior = IIf(IsDBNull(e.OldValue), "vacio", e.OldValue.ToString)
                    Case Else
                End Select
            End With
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdCodigoBarras_BeforeUpdate(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.CancelEventArgs) Handles grdCodigoBarras.BeforeUpdate
        Try
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdCodigoBarras_Error(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ErrorEventArgs) Handles grdCodigoBarras.Error
        Try
            ' Setting Handled suppresses the grid's own error dialog for data errors in this grid.
            e.Handled = True
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdCodigoBarras_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdCodigoBarras.GotFocus
        ' On focus the grid highlights a single cell and places the cursor on the related-code
        ' column of the first row.
        grdCodigoBarras.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightCell
        grdCodigoBarras.Col = colRel.codigoRelacionado
        grdCodigoBarras.Row = 0
    End Sub
    Private Sub grdCodigoBarras_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdCodigoBarras.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Delete
                    ' Delete works only when the table has rows. A row whose product code is blank
                    ' is not removed, and the key is marked handled. When the table is empty, the
                    ' key falls through to the grid's default handling.
                    If ldtProductosCodigos.Rows.Count > 0 Then
                        If grdCodigoBarras.Item(grdCodigoBarras.Row, colRel.codigoProducto).ToString.Trim.Length = 0 Then
                            e.Handled = True
                        Else
                            CType(sender, C1.Win.C1TrueDBGrid.C1TrueDBGrid).Delete()
                            ' AcceptChanges after Delete removes the row from ldtProductosCodigos
                            ' for good. The save loop in Guardar reads every row without checking
                            ' RowState, so it never meets a deleted one.
                            ldtProductosCodigos.AcceptChanges()
                        End If
                        Exit Sub
                    End If
                Case Keys.F2
                    ' F2 sets lAbortaChange. BeforeColEdit uses it to cancel one edit of the
                    ' related-code cell.
                    lAbortaChange = True
            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    Private Sub grdCodigoBarras_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles grdCodigoBarras.KeyPress
        Try
            ' Every keystroke typed in the barcode grid is passed to the product class's
            ' CampoNumerico with an empty second argument.
            lclsProductos.CampoNumerico(e.KeyChar, "")
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

#End Region


End Class
