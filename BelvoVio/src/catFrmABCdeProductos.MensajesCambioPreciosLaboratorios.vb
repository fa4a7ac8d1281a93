' Runs the secondary panels of the product catalogue form: the messages catalogue, the
' price-change list, the laboratories catalogue, the barcode lookup and the import/export
' launcher. Each panel opener first returns if certain other panels are visible, then prepares its
' grid, disables the visible listing or detail panel and most toolbar buttons, and brings its own
' panel to the front. Accept handlers call Guardar(DialogResult.None), and cancel handlers clear
' the panel's tables; both then re-enable buttons according to whether the listing or the detail
' panel is showing. Grid edits save the old cell value in BeforeColUpdate into form fields, and
' AfterColUpdate puts it back when the new value is empty or a duplicate.
Imports ModuloCatalogos.Productos
Imports ModuloCatalogos.ProductosDS
Imports ModuloCatalogos.Laboratorios
Imports ModuloCatalogos.LaboratoriosDS

Imports ModuloCatalogos.Departamentos
Imports ModuloCatalogos.DepartamentosDS

Imports ModuloInventarios.Inventarios
Imports ModuloInventarios.InventariosDS

Imports ModuloVentas.PedidosCliente
Imports ModuloVentas.PedidosClienteDS

Imports ModuloCompras.Compras
Imports ModuloCompras.ComprasDS
Imports ModuloCompras.DetalleComprasDS

Imports ModuloCompras.Requisiciones

Imports ProyectoBase.ProyectoBaseDatos
Imports ProyectoBase.ProyectoBaseDatosDS
Imports PXSecurity.SecurityManager
Imports PXSecurity.SecurityDataSet
Imports PXSecurity.SecurityDB

Imports System.Drawing.Printing

Partial Public Class catFrmABCdeProductos
    Inherits cnfFrmBaseCatalogos

#Region "Controles"

#End Region

#Region "Campos"

    ''' <summary>
    ''' The implicit values run from 0 (codigoProducto) to 10 (precioMaximoPublico), so each member
    ''' is a zero-based column position.
    ''' </summary>
    Private Enum col As Integer
        codigoProducto
        descripcionProducto
        codigoRelacionado
        precioVenta
        descripcionDepartamento
        codigoDepartamento
        estatus
        gravaIVA
        existenciaActual
        unidad
        precioMaximoPublico
    End Enum
    ''' <summary>
    ''' grdMensajes handlers index cells by these values, so the grid columns must be code (0), text
    ''' (1), Modificar (2). A Modificar of 0 or empty marks a row that has not been saved yet.
    ''' </summary>
    Private Enum colMsg As Integer
        codigoMensaje
        mensaje
        Modificar
    End Enum
    ''' <summary>
    ''' The implicit values run from 0 (codigoProducto) to 4 (codigoPedido).
    ''' </summary>
    Private Enum colRel As Integer
        codigoProducto
        codigoRelacionado
        renglon
        unidad
        codigoPedido
    End Enum
    ''' <summary>
    ''' The implicit values run from 0 (codigoProducto) to 4 (precioPublicoNuevo), with the current
    ''' and new public prices in the last two positions.
    ''' </summary>
    Private Enum colPre As Integer
        codigoProducto
        codigoRelacionado
        descripcionProducto
        precioPublicoVenta
        precioPublicoNuevo
    End Enum
    ''' <summary>
    ''' The implicit values run from 0 (codigoDepartamento) to 3 (Modificar).
    ''' </summary>
    Private Enum coldep As Integer
        codigoDepartamento
        descripcionDepartamento
        diasInventario
        Modificar
    End Enum
    ''' <summary>
    ''' The implicit values run from 0 (codigoProducto) to 3 (codigoProductoProveedor).
    ''' </summary>
    Private Enum colProv As Integer
        codigoProducto
        codigoProveedor
        nombreProveedor
        codigoProductoProveedor
    End Enum
    ''' <summary>
    ''' The grdLaboratorios handlers index the grid by these members, so the grid columns must stay
    ''' in this order: code, description, Modificar.
    ''' </summary>
    Private Enum colLab As Integer
        codigoLaboratorio
        descripcionLaboratorio
        Modificar
    End Enum

#End Region

#Region "Botones Detalle"

    ''' <summary>
    ''' Closes the messages panel. It is also the last step of btnF9Mensajes_Click after saving.
    ''' Clearing MensajesGridDT drops every row typed into grdMensajes, whether saved or not.
    ''' </summary>
    Private Sub btnESCMensajes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnESCMensajes.Click
        Try
            pnlMensajes.Visible = False
            ProductosDS1.MensajesGridDT.Clear()

            ' btnMensajes is not re-enabled in either branch because btnMensajes_Click never
            ' disables it. In the listing view, Guardar and Buscar stay off. In the detail view,
            ' Guardar and Buscar come back and Modificar stays off.
            If pnlListadoCatalogo.Visible Then
                pnlListadoCatalogo.Enabled = True
                grdListadoProductos.Enabled = True
                btnGuardar.Enabled = False
                btnNuevo.Enabled = True

                ' Modificar needs at least one product row. With ldtProductos empty (0 rows) the
                ' button stays disabled.
                If ldtProductos.Rows.Count > 0 Then
                    btnModificar.Enabled = True
                Else
                    btnModificar.Enabled = False
                End If

                btnImprimir.Enabled = True
                btnBuscar.Enabled = False

                btnDepartamentos.Enabled = True
                btnCambioPrecios.Enabled = True
                btnImpExpCatalogo.Enabled = True
                btnLaboratorios.Enabled = True

                grdListadoProductos.Focus()
            ElseIf pnlDetalleCatalogo.Visible Then
                pnlDetalleCatalogo.Enabled = True
                btnGuardar.Enabled = True
                btnNuevo.Enabled = True
                btnModificar.Enabled = False
                btnImprimir.Enabled = True
                btnBuscar.Enabled = True

                btnDepartamentos.Enabled = True
                btnCambioPrecios.Enabled = True
                btnImpExpCatalogo.Enabled = True
                btnLaboratorios.Enabled = True
            End If

            btnImpExpCatalogo.Enabled = True
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

#End Region

#Region "Mensajes"

    ''' <summary>
    ''' Remembers the selected message code, reloads the list through llenaComboMensajes, and
    ''' re-selects the remembered code. With nothing selected, the remembered value is the empty
    ''' string.
    ''' </summary>
    Private Sub cboMensajes_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMensajes.GotFocus
        Try
            Dim lvalor As String
            With cboMensajes
                If Not .SelectedValue Is Nothing Then
                    lvalor = CStr(.SelectedValue)
                Else
                    lvalor = ""
                End If
            End With

            llenaComboMensajes()
            ' The re-selection is skipped when prProductosMensajesDT has no rows, leaving the
            ' reloaded combo without a selection.
            If lclsProductos.prProductosMensajesDT.Rows.Count > 0 Then
                cboMensajes.SelectedValue = lvalor
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    Private Sub cboMensajes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboMensajes.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Back
                    ' Backspace clears the choice by assigning DBNull.Value to SelectedValue.
                    cboMensajes.SelectedValue = DBNull.Value
            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Abre el catálogo de mensajes como los de departamentos y laboratorios: no se abre sobre el de
    ''' departamentos ni sobre el cambio de precios.
    ''' </summary>
    Private Sub btnMensajes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMensajes.Click
        Try
            If pnlDepartamentos.Visible = True Or pnlCambioPrecios.Visible = True Then
                Exit Sub
            End If

            ' The grid is prepared before any button or panel state changes, so an exception
            ' thrown there leaves the form as it was.
            configuraGridMsg()

            ' CerrarPantallaEsc is set to False by each panel opener in this file (messages, price
            ' change, laboratories).
            CerrarPantallaEsc = False
            If pnlListadoCatalogo.Visible = True Then
                pnlListadoCatalogo.Enabled = False
            ElseIf pnlDetalleCatalogo.Visible = True Then
                pnlDetalleCatalogo.Enabled = False
            End If
            ' btnMensajes itself is left enabled while its panel is open.
            btnGuardar.Enabled = False
            btnNuevo.Enabled = False
            btnModificar.Enabled = False
            btnImpExpCatalogo.Enabled = False
            btnImprimir.Enabled = False
            btnBuscar.Enabled = False
            btnDepartamentos.Enabled = False
            btnCambioPrecios.Enabled = False
            btnLaboratorios.Enabled = False

            pnlMensajes.Visible = True
            pnlMensajes.BringToFront()
            grdMensajes.Visible = True
            grdMensajes.Focus()
            ' Row 0 puts the cursor on the first message row.
            grdMensajes.Row = 0
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F9 del catálogo de mensajes: si todos tienen texto se guardan (Guardar) y el panel se cierra como con Esc.
    ''' </summary>
    Private Sub btnF9Mensajes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnF9Mensajes.Click
        Try
            ' When ActualizaGridMSG returns False, nothing is saved and the panel stays open for
            ' correction.
            If ActualizaGridMSG() = False Then
                Exit Sub
            End If
            ' Guardar must run before the Esc handler, because that handler clears MensajesGridDT
            ' and restores the toolbar.
            Guardar(DialogResult.None)
            btnESCMensajes_Click(btnESCMensajes, e)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub pnlMensajes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlMensajes.Paint

    End Sub

    ''' <summary>
    ''' Un código vacío o repetido regresa el anterior (mensaje 181); un mensaje vacío o repetido también
    ''' (mensajes 183 y 182). Con el código aceptado el cursor pasa al mensaje, y con el mensaje al siguiente renglón.
    ''' </summary>
    Private Sub grdMensajes_AfterColUpdate(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ColEventArgs) Handles grdMensajes.AfterColUpdate
        Dim lValor As String
        Try
            With grdMensajes
                Select Case e.ColIndex
                    Case colMsg.codigoMensaje
                        ' The value is trimmed only for the checks below; the cell keeps what was
                        ' typed. lcodigoMensajeAnterior was filled by grdMensajes_BeforeColUpdate
                        ' for this same edit.
                        lValor = .Item(.Row, colMsg.codigoMensaje).ToString.Trim
                        If lValor = "" Then
                            .Item(.Row, colMsg.codigoMensaje) = lcodigoMensajeAnterior
                        ElseIf lValor <> lcodigoMensajeAnterior AndAlso ProductosDS1.MensajesGridDT.Select("codigoMensaje='" & lValor.Replace("'", "''") & "'").Length > 0 Then
                            mostrarMensaje(181)
                            .Item(.Row, colMsg.codigoMensaje) = lcodigoMensajeAnterior
                        Else
                            .Col = colMsg.mensaje
                        End If
                    Case colMsg.mensaje
                        lValor = .Item(.Row, colMsg.mensaje).ToString.Trim
                        If lValor = "" Then
                            mostrarMensaje(183)
                            .Item(.Row, colMsg.mensaje) = lMensajeAnterior
                        ElseIf lValor <> lMensajeAnterior AndAlso ProductosDS1.MensajesGridDT.Select("mensaje='" & lValor.Replace("'", "''") & "'").Length > 0 Then
                            mostrarMensaje(182)
                            .Item(.Row, colMsg.mensaje) = lMensajeAnterior
                        Else
                            .Row += 1
                            .Col = colMsg.codigoMensaje
                        End If
                End Select
            End With
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' El código de un mensaje ya guardado (Modificar distinto de 0) no se edita, y el mensaje no se
    ''' escribe antes que su código.
    ''' </summary>
    Private Sub grdMensajes_BeforeColEdit(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.BeforeColEditEventArgs) Handles grdMensajes.BeforeColEdit
        Try
            With grdMensajes
                Select Case e.ColIndex
                    Case colMsg.codigoMensaje
                        ' An empty Modificar is treated like 0, so a new row's code can still be
                        ' typed before the row has a Modificar value.
                        If .Item(.Row, colMsg.Modificar).ToString <> "" AndAlso .Item(.Row, colMsg.Modificar).ToString <> "0" Then
                            e.Cancel = True
                        End If
                    Case colMsg.mensaje
                        ' Trim makes a code of only spaces count as missing, which blocks the text
                        ' column for that row.
                        If .Item(.Row, colMsg.codigoMensaje).ToString.Trim.Length = 0 Then
                            e.Cancel = True
                        End If
                End Select
            End With
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdMensajes_BeforeColUpdate(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.BeforeColUpdateEventArgs) Handles grdMensajes.BeforeColUpdate
        Try
            'El valor anterior se guarda para regresarlo en AfterColUpdate
            Select Case e.ColIndex
                Case colMsg.codigoMensaje
                    ' A DBNull old value is kept as "", so a new row whose code is cleared gets
                    ' back an empty string rather than DBNull.
                    lcodigoMensajeAnterior = IIf(IsDBNull(e.OldValue), "", e.OldValue.ToString)
                Case colMsg.mensaje
                    lMensajeAnterior = IIf(IsDBNull(e.OldValue), "", e.OldValue.ToString)
            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdMensajes_Error(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ErrorEventArgs) Handles grdMensajes.Error
        Try
            ' Marking the error as handled keeps the grid from raising its own error message; data
            ' errors in this grid are not reported.
            e.Handled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Supr quita sólo un renglón que aún no se guarda (Modificar en 0), como en laboratorios.
    ''' </summary>
    Private Sub grdMensajes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdMensajes.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                ' An empty Modificar (a row with nothing set yet) leaves before the numeric
                ' comparison below.
                If grdMensajes.Item(grdMensajes.Row, colMsg.Modificar).ToString = "" Then
                    Exit Sub
                End If
                If grdMensajes.Item(grdMensajes.Row, colMsg.Modificar) = 0 Then
                    ' Editing is ended before the delete. Rows(grdMensajes.Row) assumes the grid
                    ' row position matches the row order of MensajesGridDT.
                    grdMensajes.EditActive = False
                    ProductosDS1.MensajesGridDT.Rows(grdMensajes.Row).Delete()
                    grdMensajes.Refresh()
                End If
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdMensajes_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles grdMensajes.PreviewKeyDown
        Try
            'F9 guarda también lo que se está escribiendo en la celda
            If e.KeyCode = Keys.F9 Then
                ' UpdateData runs only while a cell is in edit mode; otherwise there is no pending
                ' value to commit.
                If grdMensajes.EditActive Then
                    grdMensajes.UpdateData()
                End If
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

#End Region

#Region "Botones Cambio de Precios"

    Private Sub btnCambioPrecios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambioPrecios.Click
        Try

            ' Price change does not open over the departments or messages panels.
            If pnlDepartamentos.Visible Or pnlMensajes.Visible Then
                Exit Sub
            End If

            ' A False result from configuraGridCambioPrecios returns before any panel or button is
            ' touched.
            If Not configuraGridCambioPrecios() Then
                Exit Sub
            End If

            CerrarPantallaEsc = False
            If pnlListadoCatalogo.Visible = True Then
                pnlListadoCatalogo.Enabled = False
            ElseIf pnlDetalleCatalogo.Visible = True Then
                pnlDetalleCatalogo.Enabled = False
            ElseIf pnlDepartamentos.Visible = True Then
                pnlDepartamentos.Enabled = False
            End If

            btnGuardar.Enabled = False
            btnNuevo.Enabled = False
            btnModificar.Enabled = False
            btnImprimir.Enabled = False
            btnBuscar.Enabled = False
            btnDepartamentos.Enabled = False
            ' btnCambioPrecios itself is not disabled here; the accept and cancel handlers restore
            ' the rest.
            btnMensajes.Enabled = False

            btnImpExpCatalogo.Enabled = False
            btnLaboratorios.Enabled = False

            pnlCambioPrecios.Visible = True
            pnlCambioPrecios.BringToFront()
            grdCambioPrecios.Visible = True
            pnlCambioPrecios.Focus()
            grdCambioPrecios.Focus()
            Me.ActiveControl.Name = grdCambioPrecios.Name
            ' Col 1 and Row 0 put the cursor in the second column of the first row.
            grdCambioPrecios.Col = 1
            grdCambioPrecios.Row = 0
            grdCambioPrecios.Focus()

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub
    Private Sub btnCambioPreciosAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambioPreciosAceptar.Click
        Try
            ' Pending edits to the checkboxes are committed to CambioPreciosGridDT first, so the
            ' loop below reads the latest seleccionado values. AcceptChanges then marks every row
            ' unchanged.
            grdCambioPrecios.Update()
            grdCambioPrecios.UpdateData()
            ProductosDS1.CambioPreciosGridDT.AcceptChanges()

            Dim lRenglonSeleccionado As Boolean = False
            ' Stops at the first selected row. For example, with rows 0 to 9 and only row 4
            ' checked, the loop ends at 4 and saving proceeds.
            For lx As Integer = 0 To ProductosDS1.CambioPreciosGridDT.Rows.Count - 1
                If ProductosDS1.CambioPreciosGridDT.Rows(lx).Item("seleccionado") = True Then
                    lRenglonSeleccionado = True
                    Exit For
                End If
            Next

            If lRenglonSeleccionado Then
                ' After a successful save the panel is hidden, but CambioPreciosGridDT is not
                ' cleared here; only the cancel handler clears it.
                Guardar(DialogResult.None)

                pnlCambioPrecios.Visible = False

                If pnlListadoCatalogo.Visible Then
                    If ldtProductos.Rows.Count > 0 Then
                        btnModificar.Enabled = True
                    Else
                        btnModificar.Enabled = False
                    End If
                    pnlListadoCatalogo.Enabled = True
                ElseIf pnlDetalleCatalogo.Visible Then
                    btnGuardar.Enabled = True
                    btnBuscar.Enabled = True
                    pnlDetalleCatalogo.Enabled = True
                End If

                btnNuevo.Enabled = True
                btnImprimir.Enabled = True
                btnMensajes.Enabled = True
                btnDepartamentos.Enabled = True
                btnImpExpCatalogo.Enabled = True
                btnLaboratorios.Enabled = True

            Else
                ' With no row selected, nothing is saved and the panel stays open with all its
                ' selections.
                mostrarMensaje("No se ha seleccionado ningún producto, por favor seleccione cuales desea actualizar", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Discards the price-change list by clearing both CambioPreciosGridDT and CambioPreciosDT,
    ''' then restores buttons as btnESCMensajes_Click does for messages.
    ''' </summary>
    Private Sub btnCambioPreciosCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambioPreciosCancelar.Click
        Try
            pnlCambioPrecios.Visible = False
            ProductosDS1.CambioPreciosGridDT.Clear()
            ProductosDS1.CambioPreciosDT.Clear()

            If pnlListadoCatalogo.Visible Then
                pnlListadoCatalogo.Enabled = True
                grdListadoProductos.Enabled = True
                btnGuardar.Enabled = False
                btnNuevo.Enabled = True

                If ldtProductos.Rows.Count > 0 Then
                    btnModificar.Enabled = True
                Else
                    btnModificar.Enabled = False
                End If

                btnImprimir.Enabled = True
                btnBuscar.Enabled = False
                btnMensajes.Enabled = True
                btnCambioPrecios.Enabled = True

                btnDepartamentos.Enabled = True
                btnImpExpCatalogo.Enabled = True
                btnLaboratorios.Enabled = True
                grdListadoProductos.Focus()
            ElseIf pnlDetalleCatalogo.Visible Then
                pnlDetalleCatalogo.Enabled = True
                btnGuardar.Enabled = True
                btnNuevo.Enabled = True
                btnModificar.Enabled = False
                btnImprimir.Enabled = True
                btnBuscar.Enabled = True
                btnMensajes.Enabled = True
                btnCambioPrecios.Enabled = True

                btnDepartamentos.Enabled = True
                btnImpExpCatalogo.Enabled = True
                btnLaboratorios.Enabled = True
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    Private Sub grdCambioPrecios_FilterChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdCambioPrecios.FilterChange

        Try
            ' The grid raising the event and CambioPreciosGridDT are passed to
            ' filtrarTrueDBGridPorTextCaptura, which applies the grid's filter text to that table.
            filtrarTrueDBGridPorTextCaptura(CType(sender, C1.Win.C1TrueDBGrid.C1TrueDBGrid), ProductosDS1.CambioPreciosGridDT)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub
    Private Sub grdCambioPrecios_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdCambioPrecios.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then

            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Checks or unchecks seleccionado on every row of CambioPreciosGridDT, then commits the grid
    ''' and calls AcceptChanges, as btnCambioPreciosAceptar_Click does. The two branches differ only
    ''' in the value assigned.
    ''' </summary>
    Private Sub chkPreciosTodos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPreciosTodos.CheckedChanged
        Try

            If chkPreciosTodos.Checked Then
                For Each lrow As ModuloCatalogos.ProductosDS.CambioPreciosGridDTRow In ProductosDS1.CambioPreciosGridDT
                    lrow.seleccionado = True
                Next
                grdCambioPrecios.Update()
                grdCambioPrecios.UpdateData()
                ProductosDS1.CambioPreciosGridDT.AcceptChanges()
            Else
                For Each lrow As ModuloCatalogos.ProductosDS.CambioPreciosGridDTRow In ProductosDS1.CambioPreciosGridDT
                    lrow.seleccionado = False
                Next
                grdCambioPrecios.Update()
                grdCambioPrecios.UpdateData()
                ProductosDS1.CambioPreciosGridDT.AcceptChanges()
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
#End Region

#Region "Botones Integrar Catalogo"

    Private Sub btnIntegrarCatalogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImpExpCatalogo.Click
        Try
            ' lformaGeneral is reset before Instanciar, which creates the import/export form by
            ' its name and passes the connection and general configuration as constructor
            ' arguments under this form's MDI parent.
            lformaGeneral = Nothing
            lCreaInstancia.Instanciar(lformaGeneral, "catFrmABCdeProductosImportarExportar", New Object() {lcnConexion, lClsConfiguracionGeneral}, Me.MdiParent)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    Private Sub tabIntegrarProductos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

#End Region

#Region "Buscar Producto"
    Private Sub txtCodigoBarras_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigoBarras.KeyPress
        Try
            'Como en el grid de códigos de barras, sólo números
            lclsProductos.CampoNumerico(e.KeyChar, "")
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enter (el lector lo manda tras el código) pasa al siguiente control; al salir, txtCodigoBarras_Validating busca el producto.
    ''' </summary>
    Private Sub txtCodigoBarras_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles txtCodigoBarras.PreviewKeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                pnlDetalleCatalogo.SelectNextControl(txtCodigoBarras, True, True, True, True)
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Botón de pruebas (oculto al iniciar): revisa los datos capturados del producto sin guardarlos.
    ''' </summary>
    Private Sub btnPruebas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPruebas.Click
        Try
            validaDatos()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtCodigoBarras_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCodigoBarras.Validating
        Try
            ' The lookup runs only for non-blank text and only after lComponentesInicializados is
            ' set. e.Cancel is never set, so leaving the box is never blocked.
            If txtCodigoBarras.Text.Trim.Trim <> "" Then
                If lComponentesInicializados Then
                    ' Focus moves to the description only when BuscarProducto returns True;
                    ' otherwise it goes wherever the user was heading.
                    If BuscarProducto() Then
                        txtDescripcion.Focus()
                    End If
                End If
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
#End Region

#Region "Laboratorios"
    Private Sub btnLaboratorios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLaboratorios.Click
        Try
            ' Laboratories do not open over the messages or price-change panels. btnLaboratorios
            ' stays enabled while its own panel is open.
            If pnlMensajes.Visible = True Or pnlCambioPrecios.Visible Then
                Exit Sub
            End If


            ' configuraGridLabs runs before any panel or button state changes, like
            ' configuraGridMsg in btnMensajes_Click.
            configuraGridLabs()

            CerrarPantallaEsc = False
            If pnlListadoCatalogo.Visible = True Then
                pnlListadoCatalogo.Enabled = False
            ElseIf pnlDetalleCatalogo.Visible = True Then
                pnlDetalleCatalogo.Enabled = False
            End If
            btnGuardar.Enabled = False
            btnNuevo.Enabled = False
            btnModificar.Enabled = False

            btnImpExpCatalogo.Enabled = False

            btnImprimir.Enabled = False
            btnBuscar.Enabled = False
            btnMensajes.Enabled = False
            btnCambioPrecios.Enabled = False
            btnDepartamentos.Enabled = False

            pnlLaboratorios.Visible = True
            pnlLaboratorios.BringToFront()

            grdLaboratorios.Visible = True
            grdLaboratorios.Focus()
            grdLaboratorios.Row = 0

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    Private Sub btnLaboratoriosAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLaboratoriosAceptar.Click
        Try
            ' Saves with no validation step of its own, then hides the panel. LaboratoriosGridDT
            ' is not cleared here.
            Guardar(DialogResult.None)
            pnlLaboratorios.Visible = False

            If pnlListadoCatalogo.Visible Then
                If ldtProductos.Rows.Count > 0 Then
                    btnModificar.Enabled = True
                Else
                    btnModificar.Enabled = False
                End If
                pnlListadoCatalogo.Enabled = True
            ElseIf pnlDetalleCatalogo.Visible Then
                btnGuardar.Enabled = True
                btnBuscar.Enabled = True
                pnlDetalleCatalogo.Enabled = True
            End If

            ' btnLaboratorios is not re-enabled because btnLaboratorios_Click never disabled it.
            btnNuevo.Enabled = True
            btnImprimir.Enabled = True
            btnMensajes.Enabled = True
            btnCambioPrecios.Enabled = True
            btnImpExpCatalogo.Enabled = True
            btnDepartamentos.Enabled = True

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    Private Sub btnLaboratoriosCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLaboratoriosCancelar.Click
        Try

            pnlLaboratorios.Visible = False
            ' The grid table is cleared, then the whole LaboratoriosDS1 dataset, discarding every
            ' unsaved laboratory edit.
            LaboratoriosDS1.LaboratoriosGridDT.Clear()
            LaboratoriosDS1.Clear()

            If pnlListadoCatalogo.Visible Then
                pnlListadoCatalogo.Enabled = True
                grdListadoProductos.Enabled = True
                btnImpExpCatalogo.Enabled = True
                btnGuardar.Enabled = False
                btnNuevo.Enabled = True

                If ldtProductos.Rows.Count > 0 Then
                    btnModificar.Enabled = True
                Else
                    btnModificar.Enabled = False
                End If

                btnImprimir.Enabled = True
                btnBuscar.Enabled = False
                btnMensajes.Enabled = True
                btnCambioPrecios.Enabled = True

                btnDepartamentos.Enabled = True
                grdListadoProductos.Focus()
            ElseIf pnlDetalleCatalogo.Visible Then
                pnlDetalleCatalogo.Enabled = True
                btnGuardar.Enabled = True
                btnNuevo.Enabled = True
                btnModificar.Enabled = False
                btnImprimir.Enabled = True
                btnBuscar.Enabled = True
                btnMensajes.Enabled = True
                btnCambioPrecios.Enabled = True
                btnImpExpCatalogo.Enabled = True
                btnDepartamentos.Enabled = True
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Only the description column is handled. The value was already uppercased in BeforeColUpdate,
    ''' so the duplicate search compares uppercase text.
    ''' </summary>
    Private Sub grdLaboratorios_AfterColUpdate(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ColEventArgs) Handles grdLaboratorios.AfterColUpdate
        Dim lControl As C1.Win.C1TrueDBGrid.C1TrueDBGrid = CType(sender, C1.Win.C1TrueDBGrid.C1TrueDBGrid)
        Try
            Select Case e.ColIndex
                Case colLab.descripcionLaboratorio
                    Dim lLaboratorio As String = lControl.Item(lControl.Row, colLab.descripcionLaboratorio).ToString
                    ' Clearing a description on a row with no previous text (a new row) zeroes its
                    ' code and Modificar, then deletes the row. Clearing an existing one brings
                    ' back lLaboratorioAnterior.
                    If lLaboratorio = "" Then
                        If lLaboratorioAnterior = "" Then
                            lControl.Item(lControl.Row, colLab.codigoLaboratorio) = 0
                            lControl.Item(lControl.Row, colLab.Modificar) = 0
                            lControl.Delete()
                        Else
                            lControl.Item(lControl.Row, colLab.descripcionLaboratorio) = lLaboratorioAnterior
                        End If
                    Else
                        ' A description not found in LaboratoriosGridDT is accepted. The quote
                        ' doubling works as in grdMensajes_AfterColUpdate.
                        If LaboratoriosDS1.LaboratoriosGridDT.Select("descripcionLaboratorio='" & lLaboratorio.Replace("'", "''") & "'").Length = 0 Then
                            ' A grid row past the last table row is the grid's new-row line. For
                            ' example, with 3 rows (0 to 2) and the edit on row 3, since 3 > 2, a
                            ' row is added with code 0 and Modificar 0, which marks it unsaved.
                            If grdLaboratorios.Row > LaboratoriosDS1.LaboratoriosGridDT.Rows.Count - 1 Then
                                LaboratoriosDS1.LaboratoriosGridDT.AddLaboratoriosGridDTRow(0, lLaboratorio, 0)
                                grdLaboratorios.Focus()
                            End If
                            grdLaboratorios.Focus()
                            ' After an accepted description, the cursor moves to the description
                            ' column of the next row so the next laboratory can be typed.
                            grdLaboratorios.Row = grdLaboratorios.Row + 1
                            grdLaboratorios.Col = colLab.descripcionLaboratorio
                        Else
                            ' A duplicate is removed when it was typed on a new row (empty
                            ' previous value); otherwise the old description is put back.
                            mostrarMensaje(83)
                            If lLaboratorioAnterior = "" Then
                                lControl.Delete()
                            Else
                                lControl.Item(lControl.Row, colLab.descripcionLaboratorio) = lLaboratorioAnterior
                            End If
                        End If
                    End If
            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    Private Sub grdLaboratorios_BeforeColEdit(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.BeforeColEditEventArgs) Handles grdLaboratorios.BeforeColEdit
        Try
            Dim lcolumna As Integer = grdLaboratorios.Col
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    Private Sub grdLaboratorios_BeforeColUpdate(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.BeforeColUpdateEventArgs) Handles grdLaboratorios.BeforeColUpdate
        Try
            Dim lcolumna As Integer = grdLaboratorios.Col

            ' Branches on the grid's current column rather than e.ColIndex. For a non-blank
            ' description the cell is uppercased before it is committed, so 'abc lab' is stored as
            ' 'ABC LAB'.
            Select Case grdLaboratorios.Col
                Case colLab.descripcionLaboratorio
                    If grdLaboratorios.Item(grdLaboratorios.Row, colLab.descripcionLaboratorio).ToString.Trim.Length > 0 Then
                        grdLaboratorios.Item(grdLaboratorios.Row, colLab.descripcionLaboratorio) = grdLaboratorios.Item(grdLaboratorios.Row, colLab.descripcionLaboratorio).ToString.ToUpper()
                    End If
                    ' Keeps the old description for grdLaboratorios_AfterColUpdate, which uses it
                    ' to tell a new row (empty) from an edited one.
                    lLaboratorioAnterior = e.OldValue.ToString
            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    Private Sub grdLaboratorios_Error(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ErrorEventArgs) Handles grdLaboratorios.Error
        Try
            ' As with grdMensajes_Error, grid errors are marked handled and not shown.
            e.Handled = True
        Catch ex As Exception

        End Try
    End Sub
    Private Sub grdLaboratorios_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdLaboratorios.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                ' Same rule as grdMensajes_KeyDown: Delete removes only an unsaved row (Modificar
                ' 0) and leaves when Modificar is empty. The row index assumes grid and
                ' LaboratoriosGridDT rows are in the same order.
                If grdLaboratorios.Item(grdLaboratorios.Row, colLab.Modificar).ToString = "" Then
                    Exit Sub
                End If
                If grdLaboratorios.Item(grdLaboratorios.Row, colLab.Modificar) = 0 Then
                    grdLaboratorios.EditActive = False
                    LaboratoriosDS1.LaboratoriosGridDT.Rows(grdLaboratorios.Row).Delete()
                    grdLaboratorios.Refresh()
                    Exit Sub
                End If
            End If

            If e.KeyCode = Keys.Enter Then

            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    Private Sub grdLaboratorios_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles grdLaboratorios.KeyPress
        Try

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    Private Sub grdLaboratorios_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles grdLaboratorios.PreviewKeyDown
        Try
            If e.KeyCode = Keys.Escape Then

            End If

            If e.KeyCode = Keys.Enter Then

            End If

            If e.KeyCode = Keys.F9 Then
                If grdLaboratorios.EditActive Then

                Else

                End If
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    Private Sub cboLaboratorio_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboLaboratorio.GotFocus
        Try
            ' Works like cboMensajes_GotFocus, but the laboratory code is an Integer, so no
            ' selection is remembered as 0.
            Dim lvalor As Integer
            With cboLaboratorio
                If Not .SelectedValue Is Nothing Then
                    lvalor = .SelectedValue
                Else
                    lvalor = 0
                End If
            End With

            ' Re-selection is skipped when prLaboratoriosDT has no rows after llenaComboLabs
            ' reloads it.
            llenaComboLabs()
            If lclsLaboratorios.prLaboratoriosDT.Rows.Count > 0 Then
                cboLaboratorio.SelectedValue = lvalor
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    Private Sub cboLaboratorio_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboLaboratorio.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Back
                    ' Backspace clears the laboratory choice by setting SelectedValue to
                    ' DBNull.Value, as cboMensajes_KeyDown does.
                    cboLaboratorio.SelectedValue = DBNull.Value
            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
#End Region

End Class
