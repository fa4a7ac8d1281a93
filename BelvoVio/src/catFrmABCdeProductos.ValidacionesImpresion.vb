' Validates the product catalog form before saving, detects unsaved edits, handles barcode entry
' in the related-codes grid, checks the department, laboratory and message grids, prints the
' product listing and resets the form. Duplicate checks look a code or description up with a
' separate Productos instance and compare its codNumerico with the product loaded in
' lclsProductos, so a product may keep its own codes. Change detection compares each working table
' with its Temp copy by position and then defers to a control-level comparison. limpiar empties
' both the working and Temp tables together, so a freshly cleared form starts with no detected
' changes.
Imports System.Windows.Forms
Imports ProyectoBase
Imports ModuloCatalogos

Partial Public Class catFrmABCdeProductos
    Inherits BelvoVio.cnfFrmBaseCatalogos

    Private Function validaDatos() As Boolean
        Try
            ' Separate lookup object, so searching the database never overwrites the product being
            ' edited in lclsProductos.
            Dim lProductos As New Productos(lcnConexion)
            ' Clears error marks from a previous attempt, so only problems found in this pass stay
            ' flagged.
            ErrorProvider1.Clear()
            ' Runs first so every blank required field is marked before any database lookup is
            ' made.
            If validaDatosObligatorios() = False Then
                mostrarMensaje(38)
                Return False
            End If
            If lclsDepartamentos.prDepartamentosDT.Rows.Count = 0 Then
                mostrarMensaje(6)
                Return False
            End If
            If lclsLaboratorios.prLaboratoriosDT.Rows.Count = 0 Then
                MsgBox("No existen Laboratorios registrados en el catálogo", MsgBoxStyle.Exclamation)
                Return False
            End If

            ' fillData returning True means some product already has this barcode. If the form
            ' holds no loaded product, any match is a duplicate. Otherwise it is a duplicate only
            ' when codNumerico differs: editing product 15 whose barcode resolves to 15 passes,
            ' while a match on product 22 fails.
            If lProductos.fillData(Me.txtCodigoBarras.Text) = True Then
                If lclsProductos.hayDatos = False Then
                    ErrorProvider1.SetError(txtCodigoBarras, "Este código de barras ya fue asignado a otro producto")
                    mostrarMensaje(2)
                    Me.txtCodigoBarras.Focus()
                    Return False
                End If
                If lclsProductos.prUnRegistro(Productos.campo.codNumerico) <> lProductos.prUnRegistro(Productos.campo.codNumerico) Then
                    ErrorProvider1.SetError(txtCodigoBarras, "Este código de barras ya fue asignado a otro producto")
                    mostrarMensaje(2)
                    Me.txtCodigoBarras.Focus()
                    Return False
                End If
            End If
            ' Each related barcode must differ from the main barcode and must not belong to
            ' another product. The same codNumerico rule as the main barcode applies.
            For i As Integer = 0 To ldtProductosCodigos.Rows.Count - 1
                Dim lRow As ProductosDS.ProductosCodigosDTRow = ldtProductosCodigos.Item(i)
                ' Skipped because reading a field of a deleted DataRow throws. Deleted codes are
                ' also no longer part of the product.
                If lRow.RowState <> DataRowState.Deleted Then
                    If lRow.codigoRelacionado = txtCodigoBarras.Text.Trim Then
                        mostrarMensaje(136)
                        Return False
                    End If
                    If lProductos.fillData(lRow.codigoRelacionado) = True Then
                        If lclsProductos.hayDatos = False Then
                            mostrarMensaje(2)
                            grdCodigoBarras.Focus()
                            Return False
                        End If
                        If lclsProductos.prUnRegistro(Productos.campo.codNumerico) <> lProductos.prUnRegistro(Productos.campo.codNumerico) Then
                            mostrarMensaje(2)
                            grdCodigoBarras.Focus()
                            Return False
                        End If
                    End If
                End If
            Next
            ' New instance so the description lookup starts from a clean object, not from the last
            ' barcode that was looked up.
            lProductos = New Productos(lcnConexion)
            ' Same ownership rule as for barcodes: a matching description blocks saving only when
            ' it belongs to a different product or when the form holds a new one.
            If lProductos.fillDataDescripcion(txtDescripcion.Text) = True Then
                If lclsProductos.hayDatos = False Then
                    mostrarMensaje(3)
                    txtDescripcion.Focus()
                    Return False
                End If
                If lclsProductos.prUnRegistro(Productos.campo.codNumerico) <> lProductos.prUnRegistro(Productos.campo.codNumerico) Then
                    mostrarMensaje(3)
                    txtDescripcion.Focus()
                    Return False
                End If
            End If

            ' Every supplier row in the grid needs the supplier's own product code. The first row
            ' with an empty code stops validation.
            For l As Integer = 0 To ldtProductosProveedoresCodigos.Rows.Count - 1
                Dim lrowProvCod As ProductosDS.ProveedoresCodigosGridDTRow
                lrowProvCod = ldtProductosProveedoresCodigos.Item(l)
                If lrowProvCod.codigoProductoProveedor = "" Then
                    ErrorProvider1.SetError(grdCodigosProveedor, "Hay proveedores sin capturar su código")
                    mostrarMensaje(137)
                    Return False
                End If
            Next
            If Me.txtPrecioUno.Value > Me.txtPrecioMaximoPublico.Value Then
                mostrarMensaje(179)
                Me.txtPrecioUno.Focus()
                Return False
            End If
            If Me.txtPrecioDos.Value > Me.txtPrecioMaximoPublico.Value Then
                mostrarMensaje(180)
                Me.txtPrecioDos.Focus()
                Return False
            End If
            ' Tag holds the checkbox's original state, so this applies only when expiry tracking
            ' is being turned on now. In that case existing stock must be zero.
            If Me.chkCaducidad.Checked = True And Me.chkCaducidad.Tag = False Then
                If Me.txtExistencia.Value <> 0 Then
                    mostrarMensaje(252)
                    Return False
                End If
            End If
            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de validar los datos", ex)
        End Try
    End Function

    ''' <summary>
    ''' All fields are checked before returning, so the user sees every missing field marked at
    ''' once, not just the first.
    ''' </summary>
    Private Function validaDatosObligatorios() As Boolean
        Try
            Dim lError As Boolean

            'a de Codigo de Barras
            If Me.txtCodigoBarras.Text.Trim.Length = 0 Then 'si esta en blanco me marca error
                ErrorProvider1.SetError(Me.txtCodigoBarras, "Escriba un Código de Barras")
                lError = True
            End If
            'a de Descripcion
            If Me.txtDescripcion.Text.Trim.Length = 0 Then 'si esta en blanco me marca error
                ErrorProvider1.SetError(Me.txtDescripcion, "Escriba una Descripción")
                lError = True
            End If
            'a de Departamento
            If Me.cboDepartamento.Text.Trim.Length = 0 Then 'si esta en blanco me marca error
                ErrorProvider1.SetError(Me.cboDepartamento, "Seleccione un Departamento")
                lError = True
            End If
            'a de Laboratorio
            If Me.cboLaboratorio.Text.Trim.Length = 0 Then 'si esta en blanco me marca error
                ErrorProvider1.SetError(Me.cboLaboratorio, "Seleccione un Laboratorio")
                lError = True
            End If
            'a de Costo
            If Val(Me.txtCosto.Text) = 0 Then 'si esta en blanco me marca error
                ErrorProvider1.SetError(Me.txtCosto, "Capture el precio de costo")
                lError = True
            End If
            'a de precio normal
            If Val(Me.txtPrecioUno.Text) = 0 Then 'si esta en blanco me marca error
                ErrorProvider1.SetError(Me.txtPrecioUno, "Capture el Precio de Venta")
                lError = True
            End If
            'a de precio especial
            If Val(Me.txtPrecioDos.Text) = 0 Then 'si esta en blanco me marca error
                ErrorProvider1.SetError(Me.txtPrecioDos, "Capture el precio Especial")
                lError = True
            End If
            'a de precio maximo publico
            If Val(Me.txtPrecioMaximoPublico.Text) = 0 Then 'si esta en blanco me marca error
                ErrorProvider1.SetError(Me.txtPrecioMaximoPublico, "Capture el Precio Máximo al Público")
                lError = True
            End If

            ' lError starts False and is only ever set to True, so the result is True only if no
            ' check failed.
            Return Not lError

        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar los datos obligatorios", ex)
        End Try
    End Function

    ''' <summary>
    ''' Reports True on the first difference found. A different row count, a deleted row, or a
    ''' changed code or unit at the same position counts as a change, so reordering rows also
    ''' reports a change.
    ''' </summary>
    Private Overloads Function cambios() As Boolean
        Try
            If ldtProductosCodigos.Rows.Count <> ldtProductosCodigosTemp.Rows.Count Then
                Return True
            End If

            For i As Integer = 0 To ldtProductosCodigos.Rows.Count - 1
                Dim lRow As ProductosDS.ProductosCodigosDTRow
                lRow = ldtProductosCodigos.Item(i)

                ' Tested before the field comparisons, because reading codigoRelacionado on a
                ' deleted row would throw.
                If lRow.RowState = DataRowState.Deleted Then
                    Return True
                End If

                If lRow.codigoRelacionado <> ldtProductosCodigosTemp.Item(i).codigoRelacionado Then
                    Return True
                End If

                If lRow.unidad <> ldtProductosCodigosTemp.Item(i).unidad Then
                    Return True
                End If
            Next

            ' Supplier codes are compared the same way, by count first and then position by
            ' position against the Temp copy.
            If ldtProductosProveedoresCodigos.Rows.Count <> ldtProductosProveedoresCodigosTemp.Rows.Count Then
                Return True
            End If

            For i As Integer = 0 To ldtProductosProveedoresCodigos.Rows.Count - 1
                Dim lRow As ProductosDS.ProveedoresCodigosGridDTRow
                lRow = ldtProductosProveedoresCodigos.Item(i)
                If lRow.codigoProveedor <> ldtProductosProveedoresCodigosTemp.Item(i).codigoProveedor Then
                    Return True
                End If

                If lRow.codigoProductoProveedor <> ldtProductosProveedoresCodigosTemp.Item(i).codigoProductoProveedor Then
                    Return True
                End If
            Next

            ' lCargado forces a change, so the control comparison is never reached while it is
            ' set. limpiar resets it to False.
            If lCargado Then
                Return True
            End If

            ' Only when both grids match their snapshots does the result depend on the detail
            ' panel's controls.
            Return cambios(Me.pnlDetalleCatalogo.Controls)
        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar los cambios", ex)
        End Try
    End Function

    ''' <summary>
    ''' Called after a cell in the related-barcode grid is edited, with col naming the edited
    ''' column. lCodigoRelacionadoAnterior holds the cell's previous code. Nothing or "vacio" means
    ''' there was no previous code, so the edit added a row.
    ''' </summary>
    Private Sub agregarCodigoRelacionado(ByVal sender As Object, ByVal col As Integer)
        Try
            Dim lexiste As Boolean
            Dim lProductos As New Productos(lcnConexion)
            lexiste = False

            Select Case col
                Case colRel.codigoRelacionado
                    With Me.grdCodigoBarras
                        ' A null cell becomes 0, so the code "0" is what gets looked up.
                        If .Item(.Row, .Col) Is DBNull.Value Then .Item(.Row, .Col) = 0
                        Dim lstrCodigoR As String = CStr(.Item(.Row, .Col))
                        If lProductos.fillData(lstrCodigoR) = True Then
                            ' Same ownership rule as validaDatos: the code clashes if it exists
                            ' while no product is loaded, or if it belongs to a different
                            ' codNumerico.
                            If lclsProductos.hayDatos = False Then
                                lexiste = True
                            Else
                                If lclsProductos.prUnRegistro(Productos.campo.codNumerico) <> lProductos.prUnRegistro(Productos.campo.codNumerico) Then
                                    lexiste = True
                                End If
                            End If

                            If lexiste = True Then
                                mostrarMensaje(2)
                                ' For a new row with a clashing code, the grid row is removed and
                                ' the cursor moves on. For an edited row, the previous code is
                                ' written back into the cell.
                                If lCodigoRelacionadoAnterior Is Nothing Then
                                    CType(sender, C1.Win.C1TrueDBGrid.C1TrueDBGrid).Delete()
                                    Me.grdCodigoBarras.Row = Me.grdCodigoBarras.Row + 1
                                Else
                                    If (lCodigoRelacionadoAnterior = "vacio") And lCodigoRelacionadoAnterior <> lstrCodigoR Then
                                        CType(sender, C1.Win.C1TrueDBGrid.C1TrueDBGrid).Delete()
                                        Me.grdCodigoBarras.Row = Me.grdCodigoBarras.Row + 1
                                    Else
                                        CType(sender, C1.Win.C1TrueDBGrid.C1TrueDBGrid).Columns(colRel.codigoRelacionado).Value = lCodigoRelacionadoAnterior
                                    End If
                                End If
                                Me.grdCodigoBarras.Col = colRel.codigoRelacionado
                                Me.grdCodigoBarras.Focus()
                                Exit Sub
                            End If
                        End If


                        ' Looks for the code among this product's own related codes. Single quotes
                        ' are doubled so a code containing an apostrophe cannot break the filter
                        ' expression.
                        Dim lRow() As ProductosDS.ProductosCodigosDTRow = ldtProductosCodigos.Select("codigoRelacionado='" & .Item(.Row, .Col).ToString.Replace("'", "''") & "'")
                        If lRow.Length = 0 Then
                            ' New code: a row is appended with unit 1 and codigoPedido False.
                            ' Edited code: the table row still holding the previous code is
                            ' renamed in place and gets the same defaults.
                            If lCodigoRelacionadoAnterior Is Nothing OrElse lCodigoRelacionadoAnterior = "vacio" Then
                                ldtProductosCodigos.AddProductosCodigosDTRow(0, lstrCodigoR, ldtProductosCodigos.Rows.Count, 1, False)
                            Else
                                Dim lrowaux() As ProductosDS.ProductosCodigosDTRow = ldtProductosCodigos.Select("codigoRelacionado='" & lCodigoRelacionadoAnterior.Replace("'", "''") & "'")
                                If lrowaux.Length > 0 Then
                                    lrowaux(0).codigoRelacionado = lstrCodigoR
                                    lrowaux(0).unidad = 1
                                    lrowaux(0).codigoPedido = False
                                End If
                            End If

                        Else
                            ' The code is already in this product's list. A new row is deleted. An
                            ' edited row gets its previous code back. The message is skipped when
                            ' the user re-entered the same code, since Select then finds that row
                            ' itself.
                            If lCodigoRelacionadoAnterior Is Nothing OrElse lCodigoRelacionadoAnterior = "vacio" Then
                                mostrarMensaje(157)
                                CType(sender, C1.Win.C1TrueDBGrid.C1TrueDBGrid).Delete()
                            Else
                                If lCodigoRelacionadoAnterior <> lstrCodigoR Then
                                    mostrarMensaje(157)
                                End If
                                CType(sender, C1.Win.C1TrueDBGrid.C1TrueDBGrid).Columns(colRel.codigoRelacionado).Value = lCodigoRelacionadoAnterior
                            End If

                            Me.grdCodigoBarras.Focus()
                            .Col = colRel.codigoRelacionado
                            .Row = .Row + 1
                            Exit Sub
                        End If
                        ' The previous-code marker is reset once a code is accepted, so the next
                        ' edit is treated as a new entry unless it is set again.
                        lCodigoRelacionadoAnterior = "vacio"

                        ' Moves the cursor to the unit column of the same row so the user can
                        ' enter the quantity next.
                        .Col = colRel.unidad

                    End With
                Case colRel.unidad
                    With Me.grdCodigoBarras
                        ' A blank unit defaults to 1, then the cursor jumps to the code column of
                        ' the next row, ready for another entry.
                        If .Item(.Row, .Col) Is DBNull.Value Then .Item(.Row, .Col) = 1
                        .Col = colRel.codigoRelacionado
                        .Row = .Row + 1
                    End With
                Case colRel.renglon
            End Select
        Catch ex As Exception
            Throw New Exception("Error al tratar de agregar un codigo Relacionado", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Any department row that was added, modified or deleted reports a change. An empty or
    ''' untouched table gives False. cambiosMensajes and cambiosLabs below apply the same test to
    ''' their own tables.
    ''' </summary>
    Private Function cambiosDeptos() As Boolean
        Try
            For Each lrow As DepartamentosDS.DepartamentoGridDTRow In DepartamentosDS1.DepartamentoGridDT
                If lrow.RowState = DataRowState.Deleted Then
                    Return True
                End If
                If lrow.RowState <> DataRowState.Unchanged Then
                    Return True
                End If
            Next
            Return False
        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar los cambios.", ex)
        End Try
    End Function
    Private Function cambiosMensajes() As Boolean
        Try
            For Each lrow As ProductosDS.MensajesGridDTRow In ProductosDS1.MensajesGridDT
                If lrow.RowState = DataRowState.Deleted Then
                    Return True
                End If
                If lrow.RowState <> DataRowState.Unchanged Then
                    Return True
                End If
            Next
            Return False
        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar los cambios.", ex)
        End Try
    End Function
    Private Function cambiosLabs() As Boolean
        Try
            For Each lrow As LaboratoriosDS.LaboratoriosGridDTRow In LaboratoriosDS1.LaboratoriosGridDT
                If lrow.RowState = DataRowState.Deleted Then
                    Return True
                End If
                If lrow.RowState <> DataRowState.Unchanged Then
                    Return True
                End If
            Next
            Return False
        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar los cambios.", ex)
        End Try
    End Function

    Private Function ValidaDepartamentos() As Boolean
        Try
            Dim I As Integer = 0
            ' Rows are counted on the table's default view, which leaves out deleted rows as the
            ' grid does, and values are read from grid cells by the same index. Column 1 and
            ' column 2 must both be non-blank.
            For I = 0 To DepartamentosDS1.DepartamentoGridDT.DefaultView.Count - 1

                If IsDBNull(grdDepartamentos(I, coldep.descripcionDepartamento)) = True Then
                    mostrarMensaje(84)
                    Return False
                ElseIf grdDepartamentos(I, coldep.descripcionDepartamento).ToString.Trim.Length = 0 Then
                    mostrarMensaje(84)
                    Return False
                End If

                If IsDBNull(grdDepartamentos(I, coldep.diasInventario)) = True Then
                    mostrarMensaje(85)
                    Return False
                ElseIf grdDepartamentos(I, coldep.diasInventario).ToString.Trim.Length = 0 Then
                    mostrarMensaje(85)
                    Return False
                End If
            Next
            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de validar el grid de departamentos", ex)
        End Try
    End Function
    ''' <summary>
    ''' Every row of the messages grid must have a non-blank value in column 1. Rows come from the
    ''' default view, so deleted rows are not checked.
    ''' </summary>
    Private Function ValidaMensajes() As Boolean
        Try
            Dim I As Integer = 0
            For I = 0 To ProductosDS1.MensajesGridDT.DefaultView.Count - 1

                If IsDBNull(grdMensajes(I, 1)) = True Then
                    mostrarMensaje(183)
                    Return False
                ElseIf grdMensajes(I, 1).ToString.Trim.Length = 0 Then
                    mostrarMensaje(183)
                    Return False
                End If

            Next
            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de validar el grid de departamentos", ex)
        End Try
    End Function
    ''' <summary>
    ''' Same check for column 1 of the laboratories grid. It reports a blank with message 84, the
    ''' same message used for a blank department description.
    ''' </summary>
    Private Function ValidaLaboratorios() As Boolean
        Try
            Dim I As Integer = 0
            For I = 0 To LaboratoriosDS1.LaboratoriosGridDT.DefaultView.Count - 1

                If IsDBNull(grdLaboratorios(I, 1)) = True Then
                    mostrarMensaje(84)
                    Return False
                ElseIf grdLaboratorios(I, 1).ToString.Trim.Length = 0 Then
                    mostrarMensaje(84)
                    Return False
                End If

            Next
            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de validar el grid de laboratorios", ex)
        End Try
    End Function

    ''' <summary>
    ''' Errors are shown to the user here instead of propagating out of the click handler.
    ''' </summary>
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Try
            imprimir()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The listing can only be printed while the list panel is visible. Otherwise, or when there is
    ''' no listing data, message 7 is shown and nothing is printed.
    ''' </summary>
    Private Sub imprimir()
        Try
            If pnlListadoCatalogo.Visible = True Then

                ' The application caption is the branch name followed by a fixed product label.
                Dim lstrSucursal As String = lClsConfiguracionGeneral.prNombreSucursal & " - BelvoVio 1.9"
                If fnReporteListadoProductos(Me.ParentForm, "", lClsBase.FechaActual(lcnConexion, ProyectoBase.ClaseBase.uTipoFecha.SoloFecha), lstrSucursal) = False Then
                    mostrarMensaje(7)
                    Exit Sub
                End If
            Else
                mostrarMensaje(7)
                'No se genera el reporte
                Exit Sub
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de imprimir el reporte", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Returns False without opening the viewer when lclsProductos has no listing data. Otherwise
    ''' it fills the report captions, binds the listing table to the report source named
    ''' "ListadoConsultaDT", hides the group tree and export button, and shows the report on screen.
    ''' </summary>
    Public Function fnReporteListadoProductos(ByVal objFormMDI As System.Windows.Forms.Form, ByVal descripcion As String, ByVal fecha As Date, ByVal datosGenerales As String) As Boolean
        Try
            Dim lResultado As Boolean = False
            Dim lrptP As New rptProductos
            Dim lfrmVR As New cnfFrmVisorReportes(lcnConexion, lrptP, objFormMDI, "Listado de Productos")
            If lclsProductos.hayDatosListado = True Then
                With lfrmVR
                    .prReportTextCaption("txtAplicacion") = datosGenerales
                    .prReportTextCaption("txtEncabezado") = "Listado de Productos"
                    ' The filter caption is always left blank in this listing.
                    .prReportTextCaption("txtFiltroReporte") = ""
                    .Item("ListadoConsultaDT") = lclsProductos.prProductosListadoDT
                    .prShowGroupTreeButton = False
                    .prDisplayGroupTree = False
                    .prShowExportButton = False
                    .sbGeneReporte_A_Pantalla()
                End With
                lResultado = True
            End If
            Return lResultado
        Catch ex As Exception
            Throw New Exception("Error al tratar de generar el reporte", ex)
        End Try
    End Function

    ''' <summary>
    ''' Resets the form through limpiar and puts the cursor on the barcode field for the next
    ''' product.
    ''' </summary>
    Private Sub Nuevo(ByVal guardaPrincipal As Boolean)
        Try
            limpiar()
            Me.txtCodigoBarras.Focus()
        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar los datos", ex)
        End Try
    End Sub

    Public Sub Nuevo()
        Try
        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar la pantalla Nuevo", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Puts the form in new-product state. Each Tag is set to the same value as its control,
    ''' following the pattern where Tag holds a control's starting value, as validaDatos does with
    ''' chkCaducidad.
    ''' </summary>
    Public Sub limpiar()
        Try
            Me.txtCodigoBarras.Focus()
            limpiarControles(Me.pnlDetalleCatalogo.Controls)
            Me.chkActivo.Checked = True
            Me.chkActivo.Tag = Me.chkActivo.Checked
            ' A new product always starts active, and the user cannot clear the checkbox here.
            Me.chkActivo.Enabled = False
            Me.txtExistencia.Enabled = True
            Me.lblCostoPromedio.Text = "0.00"

            ' Working tables and their Temp copies are both emptied, so cambios finds matching
            ' counts of zero and reports no change.
            ldtProductosCodigos.Rows.Clear()
            ldtProductosCodigosTemp.Rows.Clear()

            ldtProductosProveedoresCodigos.Rows.Clear()
            ldtProductosProveedoresCodigosTemp.Rows.Clear()

            ' The supplier list is reloaded after clearing so supplier choices are available for
            ' the new product.
            lclsProveedores.limpiarDatos()
            lclsProveedores.FillDataListado()

            ' Clears the loaded product as well, so the duplicate checks treat the form as holding
            ' a new product.
            lclsProductos.limpiarDatos()
            CType(claseCatalogos, Productos).limpiarDatos()

            rdbUnidad.Checked = True
            rdbUnidad.Tag = True

            rdbGranel.Checked = False
            rdbGranel.Tag = False

            rdbServicio.Checked = False
            rdbServicio.Tag = False

            txtCosto.Value = 0
            txtCosto.Tag = 0
            txtExistencia.Value = 0
            txtExistencia.Tag = 0
            txtPrecioDos.Value = 0
            txtPrecioDos.Tag = 0
            txtPrecioUno.Value = 0
            txtPrecioUno.Tag = 0
            txtPrecioMaximoPublico.Value = 0
            txtPrecioMaximoPublico.Tag = 0
            txtDescuento1.Value = 0
            txtDescuento1.Tag = 0
            txtDescuento2.Value = 0
            txtDescuento2.Tag = 0

            ' The stock field returns to the count format used for products sold by unit, matching
            ' rdbUnidad being checked above.
            txtExistencia.CustomFormat = FORMATCantProductosUnidad

            Me.ErrorProvider1.Clear()
            ' lCargado is cleared so cambios no longer forces a change for the empty form.
            lActualiza = True
            lCargado = False
            Me.txtCodigoBarras.Focus()
        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar la pantalla", ex)
        End Try
    End Sub
End Class
