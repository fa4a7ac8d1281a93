Imports ModuloCatalogos
Imports ProyectoBase
Imports System.Data.SqlClient

Partial Public Class catFrmABCdeProductosImportarExportar
    Inherits cnfFrmBase

    Private Enum UtipoIntegracion
        insercion
        actualizacion
    End Enum

    ''' <summary>
    ''' Column ordinals for the file-import grid; the order of members must follow the column order
    ''' of the bound table.
    ''' </summary>
    Private Enum col
        codigoRelacionado
        descripcionProducto
        aplicaIVA
        precioFarmaciaCompra
        precioPublicoVenta
        descuento1
        precioFinalVenta
        margenPrecioFinalVenta
        descuento2
        precioEspecialVenta
        margenPrecioEspecialVenta
        tipoProducto
        seguimiento
        activo
        departamento
        claveMensaje
        mensaje
        caducidad
    End Enum

    'CATALOGO BASE
    Private Enum colBase
        seleccionado
        codigoRelacionado
        descripcionProducto
        aplicaIVA
        precioFarmaciaCompra
        precioPublicoVenta
        descuento1
        precioFinalVenta
        margenPrecioFinalVenta
        descuento2
        precioEspecialVenta
        margenPrecioEspecialVenta
        tipoProducto
        seguimiento
        activo
        departamento
        claveMensaje
        mensaje
        caducidad
    End Enum

    Private Enum colProv
        codigoProveedor
        nombreProveedor
        estatus
    End Enum

    ''' <summary>
    ''' Several Escape checks are separate Ifs rather than ElseIf, so one key press can run more
    ''' than one step as panel visibility changes between them.
    ''' </summary>
    Private Sub catFrmABCdeProductosImportarExportar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Escape
                    If pnlSeleccionarImportarExportar.Visible = True And gpoProveedor.Visible = False Then
                        Me.Close()
                    End If

                    ' Hiding the provider group re-enables the three selection buttons, so F6, F7
                    ' and F9 work again on the selection panel.
                    If gpoProveedor.Visible = True Then
                        'CASO PROVEEDOR
                        txtNombreProveedor.Text = Nothing
                        gpoProveedor.Visible = False
                        btnImpArchivo.Enabled = True
                        btnImpCatalogoCompartido.Enabled = True
                        btnExportarCatalogo.Enabled = True
                    End If

                    'CASO EXPORTAR
                    If pnlExportarCatalogo.Visible = True Then
                        pnlExportarCatalogo.Visible = False
                        pnlSeleccionarImportarExportar.Visible = True
                    End If

                    If pnlCargaPrevia.Visible = True Then
                        'CASO PROCESO BULK COPY
                        Limpiar()
                    End If

                    If pnlImportarProductos.Visible = True And pnlImportarCatalogoBase.Visible = False Then
                        btnImportarProductosRegresar_Click(sender, e)
                    End If

                    If pnlImportarCatalogoBase.Visible = True Then
                        Limpiar()
                    End If

                ' Each Case value is a bitwise And of a key code with Booleans, which convert to
                ' -1 when True and 0 when False: F5 And -1 gives F5, F5 And 0 gives 0, so a case
                ' can match only while its panel condition holds.
                Case Keys.F5 And pnlCargaPrevia.Visible = True 'BOTON INCIDENCIAS
                    btnIncidencias_Click(sender, e)

                ' Select Case runs the first Case that matches, so when panels overlap the order
                ' of these F-key cases decides which handler wins.
                Case Keys.F6 And pnlSeleccionarImportarExportar.Visible = True And btnImpArchivo.Enabled = True
                    btnImpArchivo_Click(sender, e)

                Case Keys.F7 And pnlSeleccionarImportarExportar.Visible = True And btnImpCatalogoCompartido.Enabled = True
                    btnImpCatalogoCompartido_Click(sender, e)

                Case Keys.F8 And pnlSeleccionarImportarExportar.Visible = True
                    btnImpArchivoProveedor_Click(sender, e)

                Case Keys.F5 And pnlImportarCatalogoBase.Visible = True
                    btnCatalogoCompartidoTodos_Click(sender, e)

                Case Keys.F6 And pnlImportarCatalogoBase.Visible = True
                    btnCatalogoCompartidoNinguno_Click(sender, e)

                ' F9 goes to the first visible panel in this order: shared catalog, pre-load,
                ' product import, selection, export.
                Case Keys.F9 And pnlImportarCatalogoBase.Visible = True
                    btnImportarCatalogoBase_Click(sender, e)

                Case Keys.F9 And pnlCargaPrevia.Visible = True
                    btnCargaPreviaContinuar_Click(sender, e)

                Case Keys.F9 And pnlImportarProductos.Visible = True
                    btnImportarProductosAceptar_Click(sender, e)

                Case Keys.F9 And pnlSeleccionarImportarExportar.Visible = True And btnExportarCatalogo.Enabled = True
                    btnExportarCatalogo_Click1(sender, e)

                Case Keys.F9 And pnlExportarCatalogo.Visible = True
                    btnExportarProductosExportar_Click(sender, e)

            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only rows whose seleccionado column is True go to the server; with none ticked it warns and
    ''' returns focus to the grid.
    ''' </summary>
    Private Sub btnImportarCatalogoBase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCatalogoCompartidoImportar.Click
        Dim lConection As SqlConnection = Nothing
        Dim ldtProductosIntegracionTemporal As New ProductosDS.ProductosIntegracionDTDataTable
        Try

            For i As Integer = 0 To ldtProductosIntegracionBase.Rows.Count - 1
                If (ldtProductosIntegracionBase.Rows(i).Item(colBase.seleccionado) = True) Then
                    ' ImportRow matches columns by name, so the temporary table takes the values
                    ' of the columns it shares with the base table.
                    ldtProductosIntegracionTemporal.ImportRow(ldtProductosIntegracionBase.Item(i))
                End If
            Next

            ' AcceptChanges marks the copied rows as unchanged before the bulk copy.
            ldtProductosIntegracionTemporal.AcceptChanges()

            If (ldtProductosIntegracionTemporal.Rows.Count > 0) Then
                If mostrarMensaje("¿Está seguro de integrar los productos?", cnfFrmMensajes.tipoBotones.YesNoCancel, cnfFrmMensajes.tipoIcono.tipoPregunta) = Windows.Forms.DialogResult.Yes Then
                    'INTEGRAR
                    'Proceso Bulk Copy
                    Cursor = Cursors.WaitCursor
                    ' This runs before the bulk copy, so the integration call below works from the
                    ' rows loaded in this pass.
                    lclsProductos.borrarIntegracionProductos()

                    lConection = lcnConexion.Conection()
                    ' With no ColumnMappings, SqlBulkCopy maps by ordinal, so the column order of
                    ' ProductosIntegracionDTDataTable must match catProductosIntegracionTemp.
                    Using sbc As New SqlBulkCopy(lConection)
                    sbc.BatchSize = 100
                    sbc.DestinationTableName = "catProductosIntegracionTemp"

                    ' WriteToServer needs an open connection, so a closed one is opened here.
                    If (lConection.State = ConnectionState.Closed) Then
                        lConection.Open()
                    End If
                    sbc.WriteToServer(ldtProductosIntegracionTemporal)
                    End Using

                    ' Si la carga a la tabla temporal se realiza con exito, se inicia la integración de productos
                    If (lclsProductos.integrarCatalogoProductosBase("")) Then
                        Cursor = Windows.Forms.Cursors.Default
                        ' The format "##,##0" groups thousands, so 1234 rows show as "1,234" (the
                        ' separator follows the current culture) and 0 shows as "0".
                        mostrarMensaje("" & ldtProductosIntegracionTemporal.Rows.Count.ToString("##,##0") & " " & "Productos integrados satisfactoriamente", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                        Limpiar()
                    End If
                End If
            Else
                mostrarMensaje("No ha seleccionado productos a importar", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                grdImportarCatalogoBase.Focus()
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        Finally
            ' Runs on every path, including exceptions and a No or Cancel answer, so the wait
            ' cursor is always cleared.
            Cursor = Windows.Forms.Cursors.Default
        End Try
    End Sub

    Private Sub grdImportarCatalogoBase_FilterChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdImportarCatalogoBase.FilterChange
        Try
            ' Filtering is applied through the shared helper using ldtProductosIntegracionBase as
            ' the data source.
            filtrarTrueDBGridPorTextCaptura(sender, ldtProductosIntegracionBase)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnCatalogoCompartidoTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCatalogoCompartidoTodos.Click
        Try
            ' Ticks every row in the table's Rows collection, which selects everything the next
            ' import will send.
            For i As Integer = 0 To ldtProductosIntegracionBase.Rows.Count - 1
                ldtProductosIntegracionBase.Rows(i).Item(colBase.seleccionado) = True
            Next
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnCatalogoCompartidoNinguno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCatalogoCompartidoNinguno.Click
        Try
            For i As Integer = 0 To ldtProductosIntegracionBase.Rows.Count - 1
                ldtProductosIntegracionBase.Rows(i).Item(colBase.seleccionado) = False
            Next
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnCatalogoCompartidoRegresar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCatalogoCompartidoRegresar.Click
        Try
            Limpiar()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' A loaded row counts as an incidence when its estatus text, trimmed, is not empty; the first
    ''' such row ends the scan.
    ''' </summary>
    Private Sub btnIncidencias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIncidencias.Click
        Try
            Dim lblnRegistroProdInval As Boolean = False
            Dim lstrTituloReporte As String = ""
            Dim lstrSucursal As String = ""

            lstrSucursal = lClsConfiguracionGeneral.prNombreSucursal
            lstrTituloReporte = lstrSucursal & " - BelvoVio 1.9"

            If ldtProductosIntegracion.Rows.Count > 0 Then

                For i As Integer = 0 To ldtProductosIntegracion.Rows.Count - 1
                    With ldtProductosIntegracion.Rows(i)
                        If .Item("estatus").ToString.Trim.Length > 0 Then
                            lblnRegistroProdInval = True
                            Exit For
                        End If
                    End With
                Next
                If lblnRegistroProdInval Then
                    ' The report is printed with the current date and time from the server
                    ' connection and a title built from the branch name.
                    ImprimirReporteListadoProductos(ParentForm, "", lClsBase.FechaActual(lcnConexion, ClaseBase.uTipoFecha.FechaHora), lstrTituloReporte)
                Else
                    mostrarMensaje(240)
                End If
            Else
                ' An empty table and a table with no incidences both show message 240.
                mostrarMensaje(240)
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub chkSelCaducidad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSelCaducidad.CheckedChanged
        Try
            ' The caducidad panel can be edited only while its check box is ticked.
            pnlCaducidad.Enabled = chkSelCaducidad.Checked
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub
End Class
