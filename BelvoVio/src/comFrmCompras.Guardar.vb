' Builds the purchase totals from the detail grid, checks the purchase, captures lots and expiry
' dates, and saves the purchase with its detail lines and lots. Nuevo calls GuardarPrecios, which
' asks the user whether to save. On Yes it runs validaDatos, then ValidaInfo, which ends by
' opening lot capture through validaLotesCaducidad and agregarLotesCaducidad, and then
' existeFactura. After that it either collects changed public prices into ldtProductosPrecios for
' a confirmation panel or calls Guardar at once. Guardar parses the header totals back out of the
' label text that calculaTotales writes, so calculaTotales must have run after the last grid edit.
' The methods share the form's ldtComprasDetGrid, ldtExistenciasLote, lclsCompras, lclsProductos
' and lCodigoProveedor.
Imports ModuloCompras
Imports ModuloInventarios
Imports ModuloCatalogos
Imports ProyectoBase
Partial Public Class comFrmCompras

    Inherits cnfFrmBase

#Region "Variables Generales"

#End Region

#Region "Métodos Privados"

    ''' <summary>
    ''' Works out the discounts in a chain for each row. The offer is a percentage of the unit
    ''' price, the financial discount is a percentage of the price left after the offer, and IVA is
    ''' charged on the price left after both. Example: unit price 100, offer 10%, financial 5%, IVA
    ''' 16% gives an offer of 10, a financial discount of 4.5 (5% of 90), IVA of 13.68 (16% of 85.5)
    ''' and a net price of 85.5. With quantity 2 the totals are a subtotal of 200, offer 20,
    ''' discount 9, IVA 27.36 and a total of 198.36.
    ''' </summary>
    Private Sub calculaTotales()
        Try
            Dim ldblTotalBonificacionesNC As Double
            Dim ldblTotalImporteOferta As Double
            Dim ldblTotalImporteDescuento As Double
            Dim ldblTotalImporteIVA As Double
            Dim ldblTotalVolumenCompra As Double
            Dim lintTotalPiezas As Integer
            Dim lintRow As Integer

            Dim ldtFecha As Date

            ' Only the date part is taken, and the same date is used for the bonus lookup of every
            ' row.
            ldtFecha = lclsCompras.FechaActual(ClaseBase.uTipoFecha.soloFecha)

            'Calculos del importe Oferta, financiero y iva ---- "SUMAS DE LA COMPRA EN TOTALES"
            ldtComprasDetGrid.AcceptChanges()

            ' The net price column is unlocked only while the loop writes the computed value into
            ' it, and it is locked again after the loop.
            ldtComprasDetGrid.precioNetoColumn.ReadOnly = False

            For lintRow = 0 To ldtComprasDetGrid.Rows.Count - 1
                Dim row As ComprasDS.ComprasDetGridDTRow = ldtComprasDetGrid(lintRow)
                'INICIO IMPORTE POR OFERTA
                row.importeOferta = row.precioUnitario * row.porcentajeOferta / 100
                ' Each total adds up a per-unit amount times the row quantity, while the row
                ' itself keeps the per-unit amount.
                ldblTotalImporteOferta = ldblTotalImporteOferta + row.cantidadCompra * row.importeOferta
                '************* 
                'IMPORTE SIN DESCUENTO
                row.importeFinanciero = (row.precioUnitario - row.importeOferta) * row.porcentajeFinanciero / 100
                ' Because the financial discount is taken on the price after the offer, the two
                ' percentages compound and do not simply add: 10% and 5% give 14.5% off, not 15%.
                ldblTotalImporteDescuento = ldblTotalImporteDescuento + row.cantidadCompra * row.importeFinanciero
                'END IMPORTE SIN DESCUENTO

                'IMPORTE IVA
                row.importeTasaIVA = ((row.precioUnitario - row.importeOferta - row.importeFinanciero) * (row.porcentajeTasaIVA / 100))
                ' The IVA base leaves out both discounts, so raising either discount also lowers
                ' the IVA.
                ldblTotalImporteIVA = ldblTotalImporteIVA + row.cantidadCompra * row.importeTasaIVA
                'END IMPORTE IVA

                'PRECIO NETO CON DESCUENTOS OTORGADOS
                row.precioNeto = row.precioUnitario - row.importeOferta - row.importeFinanciero

                ' SUB TOTAL (SUMATORIA DE CANTIDAD POR PRECIO UNITARIO)
                ldblTotalVolumenCompra = ldblTotalVolumenCompra + row.cantidadCompra * row.precioUnitario

                ' TOTAL TOTALES DE PIEZAS SEPARADOS POR RENGLON DEL GRID
                lintTotalPiezas = lintTotalPiezas + row.cantidadCompra

                ' OBTENER BONIFICACIONES NOTA CREDITO POR PRODUCTO
                '************************ BONIFICACIONES NOTAS DE CREDITO ********************
                row.importeTotal = row.precioNeto * row.cantidadCompra
                ' A new lookup table is created and filled for each row, so one recalculation runs
                ' one bonus query per grid row for the selected supplier and product.
                Dim ldtProductosProveedoresBonificacionNC As New ComprasDS.ProductosProveedoresBonificacionNCDTDataTable
                Dim dblImporteBonCred As Double = 0
                If (lclsCompras.FillDataBonificacionNC(ldtFecha, lCodigoProveedor, row.codigoProducto, ldtProductosProveedoresBonificacionNC) = True) Then
                    ' Only the first matching bonus row is used. Its percentage applies to the net
                    ' price before IVA, so a 3% bonus on a net price of 85.5 gives 2.565 per unit.
                    dblImporteBonCred = row.precioNeto * (ldtProductosProveedoresBonificacionNC.Item(0).porcentajeBonificacion / 100)
                End If
                ' Rows with no bonus get 0 explicitly, so a value left from an earlier
                ' recalculation is replaced.
                row.importeBonificacion = dblImporteBonCred

                'OBTENER TODOS LAS BONIFICACIONES NOTAS DE CREDITO DE TODOS LOS PRODUCTOS
                ldblTotalBonificacionesNC = ldblTotalBonificacionesNC + row.cantidadCompra * row.importeBonificacion

                row = Nothing
            Next

            ldtComprasDetGrid.precioNetoColumn.ReadOnly = True
            ldtComprasDetGrid.AcceptChanges()

            Dim ldblTotalCompra As Double
            ' The note-of-credit bonus total is not subtracted here; it is only shown in its own
            ' label.
            ldblTotalCompra = ldblTotalVolumenCompra - ldblTotalImporteOferta - ldblTotalImporteDescuento + ldblTotalImporteIVA

            ' The "$ " prefix is exactly two characters, and Guardar strips those two characters
            ' before parsing these labels. Changing the prefix or the format would change what
            ' gets saved. Of these labels, Guardar reads back the subtotal, offer, discount and
            ' IVA.
            lblSubTotal.Text = "$ " & Format(ldblTotalVolumenCompra, "##,###,##0.00")
            lblImporteOferta.Text = "$ " & Format(ldblTotalImporteOferta, "##,###,##0.00")
            lblImporteDescuento.Text = "$ " & Format(ldblTotalImporteDescuento, "##,###,##0.00")
            lblImporteIVA.Text = "$ " & Format(ldblTotalImporteIVA, "##,###,##0.00")
            lblImporteTotal.Text = "$ " & Format(ldblTotalCompra, "##,###,###0.00")
            lblTotalPiezas.Text = Format(lintTotalPiezas, "##,###,##0")
            lblImporteBonificacionTotalNC.Text = "$ " & Format(ldblTotalBonificacionesNC, "##,###,##0.00")

            ' Shows details for the row currently selected in grdDetalleCompra, reading grid
            ' columns by position, so reordering the grid columns changes what these lines read.
            If ldtComprasDetGrid.Rows.Count > 0 Then
                With grdDetalleCompra
                    lblDescripcionProducto.Text = (.Item(.Row, 2).ToString())

                    ' Val turns empty or non-numeric text into 0, so such a cell falls through to
                    ' the "$ 0.00" branch. Otherwise column 3 is multiplied by column 19.
                    If Val(.Item(.Row, 19)) > 0 Then
                        ' Calcula con la lista de productos en bonificaciones nc
                        Dim importeBonificacionNC As Double
                        importeBonificacionNC = .Item(.Row, 3) * .Item(.Row, 19)
                        lblImporteBonificacionPorProductoNC.Text = Format(importeBonificacionNC, "$ ###,##0.00")
                    Else
                        lblImporteBonificacionPorProductoNC.Text = "$ 0.00"
                    End If

                End With
            End If
        Catch ex As Exception
            ' The original exception is kept as the inner exception under a general message, and
            ' the same wrapping is used in every method of this class.
            Throw New Exception("Error al tratar de calcultar los datos", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Checks the header before any grid or database checks. All three checks always run, so every
    ''' failing field gets its own error marker at once and a single message is shown. It returns
    ''' True only when no check failed.
    ''' </summary>
    Private Function validaDatos() As Boolean
        Try
            Dim lclsCompras As New Compras(lcnConexion)
            Dim lswError As Boolean

            ' Valida codigoProveedor
            ErrorProvider1.Clear() 'Limpia los prompt de Error
            ' A supplier code of 0 is treated as no supplier selected.
            If lCodigoProveedor = 0 Then
                ErrorProvider1.SetError(txtNombreProveedor, "Capture un proveedor")
                lswError = True
            End If

            ' Valida Documento
            If LTrim(txtDocumento.Text).Length = 0 Then
                ErrorProvider1.SetError(txtDocumento, "Capture un Documento")
                lswError = True
            End If

            'Valida Grid
            If Me.ldtComprasDetGrid.Rows.Count = 0 Then
                ErrorProvider1.SetError(grdDetalleCompra, "Capture por lo menos un producto")
                lswError = True
            End If

            ' One shared message covers any number of failed checks; the specific problems are
            ' shown only through the error markers.
            If lswError Then
                mostrarMensaje(38)
            End If

            Return Not lswError
        Catch ex As Exception
            Throw New Exception("Error al tratar de validar los datos", ex)
        End Try
    End Function

    ''' <summary>
    ''' Runs three separate passes over the grid: zero quantity, then zero public price, then zero
    ''' unit price. Each pass stops at the first bad row with its own message, so a quantity error
    ''' is reported before any price error. Lot capture is reached only when all rows pass, so no
    ''' lot dialog opens for a grid that still has zeros.
    ''' </summary>
    Private Function ValidaInfo() As Boolean
        Try
            Dim lswErrorInfo As Boolean = False
            Dim lRow As Integer
            Dim lRow2 As Integer
            Dim lRow3 As Integer

            'VALIDA QUE NO HAYA CANTIDADES NI PRECIOS EN CERO
            For lRow = 0 To ldtComprasDetGrid.Rows.Count - 1
                With ldtComprasDetGrid

                    If .Item(lRow).cantidadCompra = 0 Then
                        mostrarMensaje(160)
                        Return False
                    End If
                End With
            Next

            For lRow2 = 0 To ldtComprasDetGrid.Rows.Count - 1
                With ldtComprasDetGrid
                    If .Item(lRow2).precioPublico = 0 Then
                        mostrarMensaje(161)
                        Return False
                    End If
                End With
            Next

            For lRow3 = 0 To ldtComprasDetGrid.Rows.Count - 1
                With ldtComprasDetGrid
                    If .Item(lRow3).precioUnitario = 0 Then
                        mostrarMensaje(162)
                        Return False
                    End If
                End With
            Next

            ' Comes last because it can open a modal lot capture dialog for each row.
            If Not validaLotesCaducidad() Then
                Return False
            End If

            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de validar los datos del grid", ex)
        End Try
    End Function

    ''' <summary>
    ''' Looks up the trimmed document for this branch and supplier. A hit marks the document box and
    ''' shows a message, and it returns True to block the save. The lookup runs on a local Compras
    ''' instance, so the form's lclsCompras record is not changed by it.
    ''' </summary>
    Private Function existeFactura() As Boolean
        Try
            Dim lclsCompras As New Compras(lcnConexion)

            ' Checar si el documento existe para el codigoProveedor
            If lclsCompras.FillData(txtDocumento.Text.Trim(), lClsConfiguracionGeneral.prCodigoSucursal, lCodigoProveedor) Then
                ErrorProvider1.SetError(txtDocumento, "Ya existe el Documento para el Proveedor seleccionado")
                mostrarMensaje(92)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar si existe el documento para el proveedor", ex)
        End Try
    End Function

    ''' <summary>
    ''' Only a non-empty grid counts as pending work, so a header typed with no products does not
    ''' trigger the save prompt.
    ''' </summary>
    Private Function cambios() As Boolean
        Try
            If Me.ldtComprasDetGrid.Rows.Count > 0 Then
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw New Exception("Error al tratar verificar los cambios", ex)
        End Try
    End Function

    ''' <summary>
    ''' Loads the bonus note data for the folio and shows it in the report viewer. It returns False
    ''' when the load fails or yields no rows, and True only after the report has been shown.
    ''' </summary>
    Public Function reporteBonificacionNC(ByVal folioBonificacion As String, ByVal codigoSucursal As Integer, ByVal objFormMDI As System.Windows.Forms.Form) As Boolean
        Try
            Dim lsCommand As String
            Dim lclsBonificacionesNC As New BonificacionesNC(lcnConexion)
            Dim ldtsBonificaciones As New BonificacionesNCDS.BonificacionNCReporteDTDataTable
            Dim lswHayImpresion As Boolean = False
            Dim lsNombreReporte As String

            Dim lfrmReportes As cnfFrmVisorReportes
            Dim lrptReporte As comRptBonificacionNC


            lsCommand = lClsConfiguracionGeneral.prNombreSucursal + " - BelvoVio 1.9"

            ' Obtiene datos para el reporte
            If lclsBonificacionesNC.fillDataReporte(folioBonificacion, lClsConfiguracionGeneral.prCodigoSucursal, ldtsBonificaciones) = False Then
                Return False
            End If

            ' The caption's purchase folio and document come from the record that fillDataReporte
            ' loaded into lclsBonificacionesNC, so this line must follow a successful fill.
            lsNombreReporte = "Folio Bonificación: " & folioBonificacion & "      Folio Compra: " & lclsBonificacionesNC.prUnRegistro(BonificacionesNC.campo.folioCompra).ToString() & "      Documento: " & lclsBonificacionesNC.prUnRegistro(BonificacionesNC.campo.documento).ToString()

            ' Muestra el reporte en pantalla
            lrptReporte = New comRptBonificacionNC
            ' The viewer is built before the row check, but it is configured and shown only when
            ' there is data.
            lfrmReportes = New cnfFrmVisorReportes(lcnConexion, lrptReporte, objFormMDI, "Bonificación Nota de Crédito")
            If ldtsBonificaciones.Rows.Count > 0 Then
                With lfrmReportes
                    .prReportTextCaption("txtAplicacion") = lsCommand
                    .prReportTextCaption("txtEncabezado") = "Bonificación Nota de Crédito"
                    .prReportTextCaption("txtFiltroReporte") = lsNombreReporte

                    'Envio de datasets
                    .prReportDatSource(ldtsBonificaciones.TableName) = ldtsBonificaciones

                    'Propiedades del Visor
                    .prShowGroupTreeButton = False
                    ' Turning off the group tree and the export button keeps the viewer
                    ' display-only.
                    .prDisplayGroupTree = False
                    .prShowExportButton = False

                    .sbGeneReporte_A_Pantalla()

                End With
                lswHayImpresion = True
            End If

            Return lswHayImpresion
        Catch ex As Exception
            Throw New Exception("Error al tratar de generar el reporte", ex)
        End Try
    End Function

    ''' <summary>
    ''' Lot capture is used only when the product requires lots and expiry dates, the configuration
    ''' asks for them and negative stock is not allowed. In that case it sets caducidad to True,
    ''' moves this code's existing lot rows out of the shared ldtExistenciasLote into a working
    ''' table and opens the capture dialog on it. It then puts back whatever rows the dialog left.
    ''' It returns True when the working table ends with rows; for products without lot control it
    ''' returns False with caducidad set to False.
    ''' </summary>
    Private Function agregarLotesCaducidad(ByVal codigoProducto As Integer, _
                                           ByVal codigoRelacionado As String, _
                                           ByVal cantidad As Double, _
                                           ByVal entrada As Boolean, _
                                           Optional ByRef caducidad As Boolean = False) As Boolean

        Dim ldtExistenciasMovimiento As InventariosLoteDS.ExistenciasLoteDTDataTable
        Dim ldtExistenciasMovimientoRows() As InventariosLoteDS.ExistenciasLoteDTRow

        Dim lintRow As Integer
        Dim lintRows As Integer
        Dim ldblExistenciaLote As Double


        Try
            Dim lclsProductos As New Productos(lcnConexion)
            ldtExistenciasMovimiento = New InventariosLoteDS.ExistenciasLoteDTDataTable
            ldblExistenciaLote = 0

            Dim ltipoMovimiento As invFrmCapturaLoteCaducidad.uTipoMovimiento
            If entrada Then
                ltipoMovimiento = invFrmCapturaLoteCaducidad.uTipoMovimiento.entrada
            Else
                ltipoMovimiento = invFrmCapturaLoteCaducidad.uTipoMovimiento.salida
            End If

            ' An unknown product returns False without touching caducidad, which keeps whatever
            ' value the caller passed in.
            If Not lclsProductos.fillData(codigoProducto) Then
                Return False
            End If

            If lclsProductos.prUnRegistro(Productos.campo.loteCaducidad) And lClsConfiguracionGeneral.prPedirLoteCaducidad And Not lClsConfiguracionGeneral.prExistenciaNegativo Then
                caducidad = True

                ' Collects every lot row already captured for this related code. The filter uses
                ' the trimmed code inside single quotes.
                ldtExistenciasMovimientoRows = ldtExistenciasLote.Select("codigoRelacionado='" + codigoRelacionado.Trim + "'")
                ' Adds up the quantity already captured across all of this code's lot rows.
                For lintRow = 0 To ldtExistenciasMovimientoRows.Length - 1
                    ldblExistenciaLote = ldblExistenciaLote + ldtExistenciasMovimientoRows(lintRow).existenciaActual
                Next

                For lintRows = 0 To ldtExistenciasMovimientoRows.Length - 1
                    ' The comparison uses the total for all rows, so either every moved row is
                    ' reset to 0 or none is. For a quantity of 10, lots totalling 12 are all
                    ' reset, while lots totalling exactly 10 are kept.
                    If ldblExistenciaLote > cantidad Then
                        ldtExistenciasMovimientoRows(lintRows).existenciaActual = 0
                    End If

                    ' The row is copied first, carrying any reset quantity, and then the original
                    ' is marked deleted. The AcceptChanges call that follows removes it, so while
                    ' the dialog is open these lots exist only in the working table.
                    ldtExistenciasMovimiento.ImportRow(ldtExistenciasMovimientoRows(lintRows))
                    ldtExistenciasMovimientoRows(lintRows).Delete()

                Next

                ldtExistenciasLote.AcceptChanges()
                Dim lfrmCapturaLoteCaducidad As New invFrmCapturaLoteCaducidad(lcnConexion, lClsConfiguracionGeneral, _
                                                                               codigoProducto, codigoRelacionado, _
                                                                               cantidad, lclsProductos.prUnRegistro(Productos.campo.descripcionProducto).Trim(), _
                                                                               ltipoMovimiento, ldtExistenciasMovimiento, "", "")
                With lfrmCapturaLoteCaducidad
                    .ShowInTaskbar = False
                    ' The dialog is modal over the parent form, and its result is not checked.
                    ' Whatever rows remain in the working table after it closes are taken as the
                    ' captured lots.
                    .ShowDialog(Me.ParentForm)
                End With


                ' Copies the dialog's rows back into the shared table, where validaLotesCaducidad
                ' and Guardar see them.
                For lintRows = 0 To ldtExistenciasMovimiento.Rows.Count - 1
                    ldtExistenciasLote.ImportRow(ldtExistenciasMovimiento(lintRows))
                Next
                lfrmCapturaLoteCaducidad.Dispose()

                Me.ldtExistenciasLote.AcceptChanges()
            Else
                caducidad = False
            End If
            Return (ldtExistenciasMovimiento.Rows.Count > 0)
        Catch ex As Exception
            Throw New Exception("Error al tratar de agregar los lotes Caducidad", ex)
        End Try
    End Function

    ''' <summary>
    ''' A purchase is an inbound movement, so capture always runs with entrada set to True. Rows
    ''' that already have lot entries are skipped, so saving again does not ask again. The check
    ''' fails only when capture produced no rows for a product that needs lots.
    ''' </summary>
    Private Function validaLotesCaducidad() As Boolean
        Try
            ' The flag is passed ByRef and shared across the loop, so each call to
            ' agregarLotesCaducidad can overwrite it.
            Dim lbooCaducidad As Boolean = False
            Dim lintRows As Integer

            For lintRows = 0 To Me.ldtComprasDetGrid.Rows.Count - 1
                Dim lrowComprasDet As ComprasDS.ComprasDetGridDTRow = Me.ldtComprasDetGrid(lintRows)

                If Me.ldtExistenciasLote.Select("codigoRelacionado='" + lrowComprasDet.codigoRelacionado.Trim + "'").Length = 0 Then
                    If Not agregarLotesCaducidad(lrowComprasDet.codigoProducto, _
                                           lrowComprasDet.codigoRelacionado, _
                                           lrowComprasDet.cantidadCompra, True, _
                                           lbooCaducidad) Then
                        If lbooCaducidad Then
                            mostrarMensaje(cnfFrmMensajes.titulosMensaje.ErrorLoteCaducidadIncompleto)
                            Return False
                        End If
                    End If
                End If
                lrowComprasDet = Nothing
            Next

            Return True
        Catch ex As Exception
            Throw New Exception("Error al validar los lotes y caducidad", ex)
        End Try
    End Function

#End Region

#Region "Metodos Generador"

    'Metodo nuevo
    Public Sub Nuevo()

        Try
            Dim lbooGuardados As Boolean
            Dim respuesta As DialogResult

            ' Lets GuardarPrecios prompt the user and run the save. Respuesta stays None when the
            ' grid is empty, because no prompt is shown.
            lbooGuardados = GuardarPrecios(respuesta)

            ' In Visual Basic And binds tighter than Or, so this is three alternatives. Answering
            ' Cancel, or answering Yes when the save does not complete, leaves the form as it is.
            If lbooGuardados And respuesta = Windows.Forms.DialogResult.Yes Or _
               Not lbooGuardados And respuesta = Windows.Forms.DialogResult.No Or _
               Not lbooGuardados And respuesta = Windows.Forms.DialogResult.None Then
                Me.limpiar()
                txtDocumento.Focus()
            End If

        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar la pantalla", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Clears the form with no prompt. Guardar calls it after a successful save and GuardarPrecios
    ''' calls it when the user answers No.
    ''' </summary>
    Private Sub Nuevo(ByVal guardaPrincipal As Boolean)

        Try
            Me.limpiar()
            txtDocumento.Focus()
        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar los datos", ex)
        End Try

    End Sub

    'Metodo de guardar
    Public Function Guardar(Optional ByRef Respuesta As DialogResult = Windows.Forms.DialogResult.None) As Boolean
        ' Fills the header on the form-level lclsCompras, rebuilds the detail lines from the grid
        ' and saves both together with the lot table. The header totals come from the labels, so
        ' calculaTotales must have run after the last grid change.
        Try
            Dim ldtFecha As Date
            Dim lswResultado As Boolean

            'LLENANDO COD_SUP DEL PROVEEDOR
            ldtFecha = lclsCompras.FechaActual(ClaseBase.uTipoFecha.soloFecha)
            ' The supplier's superior code is copied into the purchase header further down.
            lclsProveedores.FillData(lCodigoProveedor)
            Dim Cod_Prov As String = ""
            Cod_Prov = lclsProveedores.prUnRegistro(Proveedores.campo.codigoSuperior)


            With lclsCompras
                ' A new header record is added only when none is loaded, so calling this again
                ' overwrites the same record.
                If Not .hayDatos Then
                    .addItem()
                End If

                .prUnRegistro(Compras.campo.folio) = txtDocumento.Text.Trim()

                .prUnRegistro(Compras.campo.codigoSucursal) = lClsConfiguracionGeneral.prCodigoSucursal
                .prUnRegistro(Compras.campo.codigoProveedor) = lCodigoProveedor
                ' The full date and time comes through the connection, and the reception date is
                ' set to the same value.
                .prUnRegistro(Compras.campo.fecha) = .FechaActual(lcnConexion, ClaseBase.uTipoFecha.FechaFull)
                .prUnRegistro(Compras.campo.fechaRecepcion) = .prUnRegistro(Compras.campo.fecha)
                ' The purchase is linked to the loaded order's folio when an order is loaded, and
                ' otherwise gets an empty folio.
                If lclsPedidos.hayDatos Then
                    .prUnRegistro(Compras.campo.folioPedido) = lclsPedidos.prUnRegistro(Pedidos.campo.folio)
                Else
                    .prUnRegistro(Compras.campo.folioPedido) = ""
                End If
                ' Substring(2) drops the "$ " prefix, so "$ 1,234.50" becomes "1,234.50" and
                ' parses as 1234.5. The total field receives the gross subtotal label, not the
                ' final total.
                .prUnRegistro(Compras.campo.total) = Double.Parse(Me.lblSubTotal.Text.Substring(2, lblSubTotal.Text.Length - 2))
                .prUnRegistro(Compras.campo.importeOferta) = Double.Parse(Me.lblImporteOferta.Text.Substring(2, lblImporteOferta.Text.Length - 2))
                .prUnRegistro(Compras.campo.importeFinanciero) = Double.Parse(Me.lblImporteDescuento.Text.Substring(2, lblImporteDescuento.Text.Length - 2))
                .prUnRegistro(Compras.campo.tasaIVA) = Double.Parse(Me.lblImporteIVA.Text.Substring(2, lblImporteIVA.Text.Length - 2))
                .prUnRegistro(Compras.campo.estado) = "V"
                .prUnRegistro(Compras.campo.tipoInventario) = "F"
                .prUnRegistro(Compras.campo.codigoSalida) = ""
                .prUnRegistro(Compras.campo.codigoProveedorAdicional) = txtNombreProveedor.Text
                .prUnRegistro(Compras.campo.ubicacionUno) = ""


                .prUnRegistro(Compras.campo.ubicacionDosCodigoSuperior) = Cod_Prov

                ' Clearing first means the detail lines are rebuilt from the grid on every call,
                ' with no duplicates from an earlier attempt.
                .prCOmprasDetDT.Clear()

                Dim lTasarecargo As Short

                For lint As Integer = 0 To ldtComprasDetGrid.Rows.Count - 1
                    ' This assigns the form-level lclsProductos, so after the loop it holds the
                    ' last grid row's product; GuardarPrecios later uses that field for Margen.
                    lclsProductos = New Productos(lcnConexion)

                    With ldtComprasDetGrid(lint)

                        ' The unit of the product's first code row is the conversion factor, with
                        ' 1 when the code is not found. Quantities are multiplied and per-unit
                        ' amounts divided, so line totals do not change: 3 at 120 with a factor of
                        ' 12 is saved as 36 at 10. Detail lines are numbered from 1.
                        If lclsProductos.fillData(.codigoRelacionado) Then
                            lTasarecargo = lclsProductos.prProductosCodigosDT(0).unidad
                        Else
                            lTasarecargo = 1
                        End If

                        'GRABAR EN EL DETALLE COMPRAS
                        lclsCompras.prCOmprasDetDT.AddComprasDetDTRow("", _
                                                                     lClsConfiguracionGeneral.prCodigoSucursal, _
                                                                     .codigoProducto, _
                                                                     CShort(lint + 1), _
                                                                     .codigoRelacionado, _
                                                                     .descripcionProducto, _
                                                                     .cantidadCompra * lTasarecargo, _
                                                                     0, _
                                                                     .cantidadPedida * lTasarecargo, _
                                                                     .cantidadCompra * lTasarecargo, _
                                                                     .precioUnitario / lTasarecargo, _
                                                                     .porcentajeOferta, _
                                                                     .importeOferta / lTasarecargo, _
                                                                     .porcentajeFinanciero, _
                                                                     .importeFinanciero / lTasarecargo, _
                                                                     .codigoTasaIVA, _
                                                                     .porcentajeTasaIVA, _
                                                                     .importeTasaIVA / lTasarecargo)

                    End With
                Next

                'grabar detalle Lote
                lswResultado = .Guardar(True, lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado, _
                                        Me.ldtExistenciasLote)

                ' After the save call, a bonus note record held by the purchase object is shown as
                ' a report.
                If .pclsBonificacionesNC.hayDatos Then
                    reporteBonificacionNC(.pclsBonificacionesNC.prUnRegistro(BonificacionesNC.campo.folio), _
                                          lClsConfiguracionGeneral.prCodigoSucursal, Me.ParentForm)
                End If

            End With


            ' On success a confirmation message is shown and the form is cleared with no further
            ' prompt.
            If lswResultado Then
                mostrarMensaje(35)
                Nuevo(True)
            End If

            Return lswResultado
        Catch ex As Exception
            Throw New Exception("Error al tratar de guardar la compra", ex)
        End Try

    End Function

    ''' <summary>
    ''' The entry point for saving: it asks first, then validates and checks for a duplicate
    ''' document. If any row's public price differs from its original, the save waits for
    ''' confirmation in the price panel; otherwise Guardar runs at once.
    ''' </summary>
    Public Function GuardarPrecios(Optional ByRef Respuesta As System.Windows.Forms.DialogResult = Windows.Forms.DialogResult.None) As Boolean
        Try
            ' With an empty grid nothing is asked, Respuesta keeps the value passed in and the
            ' function returns Boolean's default of False.
            If cambios() Then
                Select Case mostrarMensaje(77)
                    Case Windows.Forms.DialogResult.Yes
                        Respuesta = Windows.Forms.DialogResult.Yes

                        ' Valida los datos
                        If Not validaDatos() Then
                            ' The checks run in order: header, grid rows and lots, then the
                            ' duplicate document. The database lookup for a duplicate runs only
                            ' after lot capture has finished.
                            Return False
                        End If

                        ' Valida info del grid
                        If Not ValidaInfo() Then
                            Return False
                        End If

                        ' Verifica la existencia del documento
                        If existeFactura() Then
                            Return False
                        End If

                        For Each lrowComprasGrid As ComprasDS.ComprasDetGridDTRow In ldtComprasDetGrid
                            With lrowComprasGrid
                                If .precioPublico <> .precioPublicoOriginal Then
                                    ' Each discount percentage is measured against the original
                                    ' public price. Example: an original of 200 with a precio2 of
                                    ' 180 gives 10%. When the original price is 0 the percentage
                                    ' is 0, avoiding a division by zero.
                                    ldtProductosPrecios.AddproductosPrecioDTRow(.codigoProducto, .descripcionProducto, .codigoRelacionado, .precioPublico, .costo, _
                                                                                IIf(.precioPublicoOriginal = 0, 0, (1 - (.precio2 / .precioPublicoOriginal)) * 100), _
                                                                                .precio2, IIf(.precioPublicoOriginal = 0, 0, (1 - (.precioEspecial / .precioPublicoOriginal)) * 100), _
                                                                                .precioEspecial, .precioNeto, 0, 0, .porcentajeTasaIVA)

                                End If

                            End With
                        Next

                        If ldtProductosPrecios.Rows.Count > 0 Then
                            For Each lrowProductosPrecios As ComprasDS.productosPrecioDTRow In ldtProductosPrecios
                                With lrowProductosPrecios
                                    ' Applies the kept discount percentages to the new public
                                    ' price, so a new price of 220 at 10% gives a precio2 of 198.
                                    .precio2 = .precioPublico - (.precioPublico * (.descuento1 / 100))
                                    .precioEspecial = .precioPublico - (.precioPublico * (.descuento2 / 100))
                                    ' The sale prices include IVA, so each one is divided by 1
                                    ' plus the rate before being compared with the net purchase
                                    ' price. At 16%, 232 becomes 200.
                                    .margen = lclsProductos.Margen(.precioNeto, .precioEspecial / (1 + .porcentajeTasaIVA / 100))
                                    .margenPV = CDec(lclsProductos.Margen(.precioNeto, .precio2 / (1 + .porcentajeTasaIVA / 100)))
                                End With
                            Next

                            ' The changed prices go to the panel, with the cursor placed on the
                            ' first row at column 5. Guardar is not called on this path.
                            pnlActualizarPrecioEspecial.Visible = True
                            grdProductosPrecios.Focus()
                            grdProductosPrecios.Row = 0
                            grdProductosPrecios.Col = 5

                        Else
                            Guardar()
                        End If

                    Case Windows.Forms.DialogResult.No
                        Respuesta = Windows.Forms.DialogResult.No
                        ' Answering No discards the purchase by clearing the form with no prompt.
                        Me.Nuevo(True)
                        Return False

                    Case Windows.Forms.DialogResult.Cancel
                        ' Answering Cancel leaves the grid and header as they are so the user can
                        ' keep editing.
                        Respuesta = Windows.Forms.DialogResult.Cancel
                        Return False

                End Select
            End If

        Catch ex As Exception
            Throw New Exception("Error al tratar de guardar el cambio de precios", ex)
        End Try
    End Function

#End Region

End Class
