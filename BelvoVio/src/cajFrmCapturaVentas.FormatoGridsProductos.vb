' Handles the sales-capture form's grids, buttons and product lines. It sets up the products and
' clients grids and switches the main action buttons on or off together. It also creates the
' product lookup objects and turns a scanned code into the code a sale line is stored under. Lines
' of the current sale are found or removed by that code, and a removal also clears the matching
' follow-up, loyalty-program and lot-stock rows. InicializaObjetos has to run before
' RegresaCodigoRelacionado, because it creates lclsProductos and ldsProductos, which that function
' reads and may replace.
Imports C1.Win.C1TrueDBGrid
Imports ModuloCatalogos
Imports ModuloInventarios.InventariosLoteDS
Imports ProyectoBase

Partial Public Class cajFrmCapturaVentas
    Inherits BelvoVio.cnfFrmBase

#Region "Metodos comunes"
    ''' <summary>
    ''' Configures grdProductos so rows can be added but not deleted, sorted, filtered, moved or
    ''' resized. The lC names are used here as column indexes alongside literal numbers 0 to 19.
    ''' Every column touched below is locked, so none of them takes typed edits.
    ''' </summary>
    Private Sub FormatoGridProductos()
        Try
            With grdProductos

                ' The shared base settings are applied first so the specific settings that follow
                ' override them.
                CaracteristicasTrueBDGrid(grdProductos)

                .AllowAddNew = True
                .AllowColMove = False
                .AllowDelete = False
                .AllowFilter = False
                .AllowHorizontalSplit = False
                .AllowRowSizing = RowSizingEnum.None
                .AllowSort = False
                .AllowVerticalSplit = False
                ' Stretches the last visible column to fill any leftover width of the grid.
                .ExtendRightColumn = True

                ' Hides the internal columns. Only 4 and 5 are made visible explicitly, while 6, 7
                ' and 19 are simply left unhidden and are captioned below.
                .Splits(0).DisplayColumns(0).Visible = False
                .Splits(0).DisplayColumns(1).Visible = False
                .Splits(0).DisplayColumns(2).Visible = False
                .Splits(0).DisplayColumns(3).Visible = False

                .Splits(0).DisplayColumns(4).Visible = True
                .Splits(0).DisplayColumns(5).Visible = True

                .Splits(0).DisplayColumns(8).Visible = False
                .Splits(0).DisplayColumns(9).Visible = False
                .Splits(0).DisplayColumns(10).Visible = False

                .Splits(0).DisplayColumns(lCcodigoTasaIVA).Visible = False
                .Splits(0).DisplayColumns(lCporcentajeTasaIVA).Visible = False
                .Splits(0).DisplayColumns(lCimporteTasaIVA).Visible = False
                .Splits(0).DisplayColumns(lCcostoUnitario).Visible = False
                .Splits(0).DisplayColumns(lCtiempoAire).Visible = False
                .Splits(0).DisplayColumns(16).Visible = False
                .Splits(0).DisplayColumns(17).Visible = False
                .Splits(0).DisplayColumns(18).Visible = False
                .Splits(0).DisplayColumns(lCunidad).Visible = False
                .Splits(0).DisplayColumns(lCprecioUnitarioConIVA).Visible = False
                .Splits(0).DisplayColumns(lCimporteDescuentoconIVA).Visible = False
                .Splits(0).DisplayColumns(lCprecioPublicoVenta).Visible = False
                .Splits(0).DisplayColumns(lCdescuentoXVolumen).Visible = False
                .Splits(0).DisplayColumns(lCubicacionInventario).Visible = False

                ' Locking and sizing are set in separate passes over the same column list, so
                ' adding a column means adding it to each pass.
                .Splits(0).DisplayColumns(0).Locked = True
                .Splits(0).DisplayColumns(1).Locked = True
                .Splits(0).DisplayColumns(2).Locked = True
                .Splits(0).DisplayColumns(3).Locked = True
                .Splits(0).DisplayColumns(8).Locked = True
                .Splits(0).DisplayColumns(9).Locked = True
                .Splits(0).DisplayColumns(10).Locked = True
                .Splits(0).DisplayColumns(lCcodigoTasaIVA).Locked = True
                .Splits(0).DisplayColumns(lCporcentajeTasaIVA).Locked = True
                .Splits(0).DisplayColumns(lCimporteTasaIVA).Locked = True
                .Splits(0).DisplayColumns(lCcostoUnitario).Locked = True
                .Splits(0).DisplayColumns(lCtiempoAire).Locked = True
                .Splits(0).DisplayColumns(16).Locked = True
                .Splits(0).DisplayColumns(17).Locked = True
                .Splits(0).DisplayColumns(18).Locked = True
                .Splits(0).DisplayColumns(lCunidad).Locked = True
                .Splits(0).DisplayColumns(lCprecioUnitarioConIVA).Locked = True
                .Splits(0).DisplayColumns(lCimporteDescuentoconIVA).Locked = True
                .Splits(0).DisplayColumns(lCprecioPublicoVenta).Locked = True
                .Splits(0).DisplayColumns(lCdescuentoXVolumen).Locked = True
                .Splits(0).DisplayColumns(lCubicacionInventario).Locked = True

                ' Even the displayed columns (code, description, quantity, price, amount) are
                ' locked, so the grid itself accepts no cell edits on them.
                .Splits(0).DisplayColumns(4).Locked = True
                .Splits(0).DisplayColumns(5).Locked = True
                .Splits(0).DisplayColumns(6).Locked = True
                .Splits(0).DisplayColumns(7).Locked = True
                .Splits(0).DisplayColumns(19).Locked = True

                .Splits(0).DisplayColumns(0).AllowSizing = False
                .Splits(0).DisplayColumns(1).AllowSizing = False
                .Splits(0).DisplayColumns(2).AllowSizing = False
                .Splits(0).DisplayColumns(3).AllowSizing = False
                .Splits(0).DisplayColumns(8).AllowSizing = False
                .Splits(0).DisplayColumns(9).AllowSizing = False
                .Splits(0).DisplayColumns(10).AllowSizing = False
                .Splits(0).DisplayColumns(lCcodigoTasaIVA).AllowSizing = False
                .Splits(0).DisplayColumns(lCporcentajeTasaIVA).AllowSizing = False
                .Splits(0).DisplayColumns(lCimporteTasaIVA).AllowSizing = False
                .Splits(0).DisplayColumns(lCcostoUnitario).AllowSizing = False
                .Splits(0).DisplayColumns(lCtiempoAire).AllowSizing = False
                .Splits(0).DisplayColumns(16).AllowSizing = False
                .Splits(0).DisplayColumns(17).AllowSizing = False
                .Splits(0).DisplayColumns(18).AllowSizing = False
                .Splits(0).DisplayColumns(lCunidad).AllowSizing = False
                .Splits(0).DisplayColumns(lCprecioUnitarioConIVA).AllowSizing = False
                .Splits(0).DisplayColumns(lCimporteDescuentoconIVA).AllowSizing = False
                .Splits(0).DisplayColumns(lCprecioPublicoVenta).AllowSizing = False
                .Splits(0).DisplayColumns(lCdescuentoXVolumen).AllowSizing = False
                .Splits(0).DisplayColumns(lCubicacionInventario).AllowSizing = False

                .Splits(0).DisplayColumns(4).AllowSizing = False
                .Splits(0).DisplayColumns(5).AllowSizing = False
                .Splits(0).DisplayColumns(6).AllowSizing = False
                .Splits(0).DisplayColumns(7).AllowSizing = False
                .Splits(0).DisplayColumns(19).AllowSizing = False


                ' Widths apply only to the five displayed columns, and the description column gets
                ' most of the space.
                .Splits(0).DisplayColumns(4).Width = 118
                .Splits(0).DisplayColumns(5).Width = 450
                .Splits(0).DisplayColumns(6).Width = 75
                .Splits(0).DisplayColumns(7).Width = 90
                .Splits(0).DisplayColumns(19).Width = 95

                .Columns(4).Caption = "Código"
                .Columns(5).Caption = "Descripción"
                .Columns(6).Caption = "Cantidad"
                .Columns(7).Caption = "Precio"
                .Columns(19).Caption = "Importe"

                ' Price and amount show two decimals with thousands separators, so 1234.5 displays
                ' as "1,234.50".
                .Splits(0).DisplayColumns(7).DataColumn.NumberFormat = "###,##0.00"
                .Splits(0).DisplayColumns(6).DataColumn.NumberFormat = "###,##0.##0"
                .Splits(0).DisplayColumns(19).DataColumn.NumberFormat = "###,##0.00"

            End With
        Catch ex As Exception
            ' The original exception is kept as the inner exception so the real cause survives the
            ' rethrow.
            Throw New Exception("Error al tratar de configurar el grid de productos", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the client list table and makes the grid read-only with whole-row selection, showing
    ''' only column 1 as "Cliente".
    ''' </summary>
    Private Sub FormatoGridClientes()
        Try

            CaracteristicasTrueBDGrid(grdClientes)

            With grdClientes
                .DataSource = ldtlistadoClientes
                .AllowRowSelect = True
                .AllowColSelect = False
                .AllowUpdate = False

                .AllowSort = False

                ' Column 0 is hidden but still bound, so its value remains available from the
                ' selected row.
                .Splits(0).DisplayColumns(0).Visible = False

                .Columns(1).Caption = "Cliente"

                .Splits(0).DisplayColumns(1).Locked = True
                .Splits(0).DisplayColumns(1).HeadingStyle.HorizontalAlignment = AlignHorzEnum.Center
            End With

        Catch ex As Exception
            Throw New Exception("Error al tratar de dar formato al grid de consulta de productos", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Switches eight action buttons together, so they are either all usable or all disabled,
    ''' depending on estatus.
    ''' </summary>
    Private Sub ActivaDesactivaBotones(ByVal estatus As Boolean)
        Try
            btnCambiarCliente.Enabled = estatus
            btnF4CantidadProductos.Enabled = estatus
            btnF9Pendiente.Enabled = estatus
            btnSupr.Enabled = estatus
            btnCotizacion.Enabled = estatus
            btnF3Vendedor.Enabled = estatus
            btnProgramaBeneficios.Enabled = estatus
            btnRecetaElectronica.Enabled = estatus

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Creates the product lookup object on the form's connection and an empty products dataset. It
    ''' also clears the pending-delete flag and resets three buttons to the default text color.
    ''' </summary>
    Private Sub InicializaObjetos()
        Try
            lclsProductos = New Productos(lcnConexion)
            ldsProductos = New ProductosDS
            lSuprimeProducto = False

            btnCambiarCliente.Appearance.ForeColor = SystemColors.ControlText
            btnF4CantidadProductos.Appearance.ForeColor = SystemColors.ControlText
            btnSupr.Appearance.ForeColor = SystemColors.ControlText

        Catch ex As Exception
            Throw New Exception("Error al tratar de inicializar los objetos.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the first sale-detail line whose codigoRelacionado matches, together with its
    ''' dependent rows. It returns True only when such a detail line existed.
    ''' </summary>
    Private Function EliminaProducto(ByVal codigoRelacionado As String) As Boolean
        Try
            Dim lResultado As Boolean = False
            With VentasDS1.VentasDetDT
                Dim lRenglon As ModuloVentas.VentasDS.VentasDetDTRow
                Dim lRenglones() As ModuloVentas.VentasDS.VentasDetDTRow
                Dim lRenglonesSeguimiento() As ModuloVentas.VentasDS.ventasSeguimientoDTRow
                Dim lRenglonSeguimiento As ModuloVentas.VentasDS.ventasSeguimientoDTRow

                ' The code is placed inside quotes in the filter expression, so the comparison is
                ' done as text.
                lRenglones = .Select("codigoRelacionado = '" & codigoRelacionado & "'")

                If lRenglones.Length > 0 Then
                    lRenglon = lRenglones(0)
                    ' Only the first matching detail line is deleted.
                    lRenglon.Delete()

                    ' Follow-up and loyalty rows are removed only when a detail line was found.
                    ' Each table's AcceptChanges turns the Delete into a physical removal, so its
                    ' row count drops right away.
                    If ldtVentasSeguimiento.Rows.Count > 0 Then
                        lRenglonesSeguimiento = ldtVentasSeguimiento.Select("codigoRelacionado='" & codigoRelacionado & "'")

                        If lRenglonesSeguimiento.Length > 0 Then
                            lRenglonSeguimiento = lRenglonesSeguimiento(0)
                            lRenglonSeguimiento.Delete()
                            ldtVentasSeguimiento.AcceptChanges()
                        End If
                    End If

                    If ldtProductosProgramaLealtad.Rows.Count > 0 Then

                        Dim drFilaProgramaLealtad() As System.Data.DataRow = ldtProductosProgramaLealtad.Select("codigoRelacionado='" & codigoRelacionado & "'")

                        If drFilaProgramaLealtad.Length > 0 Then
                            Dim drFilaProducto As System.Data.DataRow = drFilaProgramaLealtad(0)

                            drFilaProducto.Delete()

                            ldtProductosProgramaLealtad.AcceptChanges()
                        End If

                    End If

                    lResultado = True
                End If

                ' Runs even when nothing matched. After a Delete it removes the row for good, so
                ' the Rows.Count check below counts only the remaining lines.
                .AcceptChanges()
            End With

            ' Once no loyalty-program products remain, benefits stop applying. This is checked
            ' even when no detail line was removed.
            If ldtProductosProgramaLealtad.Rows.Count = 0 Then
                lAplicaBeneficios = False
            End If

            ' Unlike the other tables, every lot-stock row for the code is deleted, and this
            ' happens whether or not a detail line was found.
            With ldtExistenciasLote
                Dim lRenglones() As ExistenciasLoteDTRow = .Select("codigoRelacionado = '" & codigoRelacionado & "'")
                For j As Integer = 0 To lRenglones.Length - 1
                    lRenglones(j).Delete()
                Next

                .AcceptChanges()
            End With

            ' With no lines left, the F9 button goes back to offering a pending sale to load
            ' instead of whatever it showed while a sale was in progress.
            If VentasDS1.VentasDetDT.Rows.Count = 0 Then
                btnF9Pendiente.Text = "<F9> Seleccionar venta pendiente"
                btnF9Pendiente.Appearance.Image = My.Resources.Uploads_Folder
            End If

            Return lResultado

        Catch ex As Exception
            Throw New Exception("Error al tratar de actualizar el producto.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Resolves a scanned code to the code a sale line uses, and returns the internal product
    ''' number and unit through the ByRef arguments. Example: the code looks up product 57 with
    ''' renglon 1, so a second lookup for 57 with 2 runs and returns that row's codigoRelacionado.
    ''' If that lookup finds nothing, it reuses the code of an existing line for product 57, or else
    ''' returns the input code. An unknown code returns an empty string.
    ''' </summary>
    Private Function RegresaCodigoRelacionado(ByVal codigoRelacionado As String, ByRef codigoInterno As Integer, ByRef unidad As Double) As String
        Try
            lclsProductos.FillDataProductosCodigos(codigoRelacionado, ldsProductos.ProductosCodigosDT)
            lclsProductos.prProductosCodigosDT = ldsProductos.ProductosCodigosDT

            ' codigoInterno and unidad are always taken from the first row of the first lookup.
            If lclsProductos.HayDatosProductosCodigos Then
                Dim lRenglon As ProductosDS.ProductosCodigosDTRow = CType(ldsProductos.ProductosCodigosDT.Rows(0), ProductosDS.ProductosCodigosDTRow)

                codigoInterno = lRenglon.codigoProducto
                unidad = lRenglon.unidad

                ' A renglon of 2 means the scanned row already has the code to return, so no
                ' second lookup is needed.
                If lRenglon.renglon <> 2 Then
                    ' A fresh dataset is used for the second lookup, and it stays in ldsProductos
                    ' for later calls.
                    ldsProductos = New ProductosDS
                    lclsProductos.FillDataProductosCodigos(codigoInterno, ldsProductos.ProductosCodigosDT, 2)
                    lclsProductos.prProductosCodigosDT = ldsProductos.ProductosCodigosDT

                    If lclsProductos.HayDatosProductosCodigos Then
                        lRenglon = CType(ldsProductos.ProductosCodigosDT.Rows(0), ProductosDS.ProductosCodigosDTRow)
                        Return lRenglon.codigoRelacionado
                    Else
                        Dim lRenglones() As ModuloVentas.VentasDS.VentasDetDTRow
                        Dim lRenglonVentasDet As ModuloVentas.VentasDS.VentasDetDTRow

                        ' The product number is numeric, so this filter has no quotes, unlike the
                        ' text filters on codigoRelacionado.
                        lRenglones = VentasDS1.VentasDetDT.Select("codigoProducto = " & CStr(codigoInterno) & "")

                        If lRenglones.Length > 0 Then
                            lRenglonVentasDet = lRenglones(0)
                            ' lRenglon is still the row from the first lookup here, so unidad
                            ' keeps that value.
                            unidad = lRenglon.unidad
                            ' Returning the existing line's code lets the same product be matched
                            ' to the line already captured instead of starting a second one.
                            Return lRenglonVentasDet.codigoRelacionado
                        Else
                            Return codigoRelacionado
                        End If

                    End If

                Else
                    Return lRenglon.codigoRelacionado
                End If
            Else
                Return ""
            End If

        Catch ex As Exception
            Throw New Exception("Error al tratar de determinar el código relacionado", ex)
        End Try
    End Function

    ''' <summary>
    ''' Returns every detail line with the code. An empty array means the product is not yet in the
    ''' sale, so callers can test Length.
    ''' </summary>
    Private Function ProductoCapturado(ByVal codigoRelacionado As String) As ModuloVentas.VentasDS.VentasDetDTRow()
        Try
            With VentasDS1.VentasDetDT
                Return .Select("codigoRelacionado = '" & codigoRelacionado & "'")
            End With

        Catch ex As Exception
            Throw New Exception("Error al tratar de validar si el producto ya esta validado.", ex)
        End Try

    End Function

#End Region

End Class
