' Saves a purchase return and supports the capture form that builds it. Guardar checks that some
' detail line has a returned quantity and asks the user to confirm. It then validates stock and
' lots and, inside one transaction on lcnConexion, writes the header, each detail line, the
' purchase backorder adjustment, inventory movements, the daily summary and lot movements,
' committing only if every step succeeds. agregaDevoluciones adds captured lines to DevolucionDT,
' Calculos totals them into the summary labels that Guardar later sends to the header, and limpiar
' resets datasets, labels and flags between returns. The FormatoGrid methods set captions,
' visibility, widths and formats by column enum position, and HabilitarBotones switches the
' toolbar between listing and capture modes.
Imports ModuloCompras
Partial Public Class comFrmComprasDevoluciones
    Inherits BelvoVio.cnfFrmBase

    ''' <summary>
    ''' Returns True only when the user confirms and the whole transaction commits; every other
    ''' path, including the validation exits, ends with the Boolean default False. Respuesta reports
    ''' which button the user picked, so the caller can tell a discard (No) from staying in the form
    ''' (Cancel).
    ''' </summary>
    Public Function Guardar(Optional ByRef Respuesta As DialogResult = Windows.Forms.DialogResult.None) As Boolean
        Dim vlFolioHija As String
        Dim vlCodigoProducto As String
        Dim vlSubTotalSinDto, vlImporteDescuento, vlImporteOferta, vlImporteVenta, vlImporteFinanciero As Double
        Dim vlPrecioMovInv As Double
        Dim vlYear, vlSucursal As Integer
        Dim vlFolioCompra As String
        Dim vlClsFolios As New ModuloCatalogos.Folios(lcnConexion)
        Dim vlCodigoProveedor As String
        Dim vlFechaCompra As DateTime
        Dim Contador As Integer
        Dim vlFolioVenta As String = String.Empty
        Dim unidades As Short

        Contador = 1 'Utlimo consecutivo del detalle

        vlSucursal = 0
        vlYear = Year(lblFecha.Text)
        Dim lConcentrado As Integer = 1
        vlFolioHija = ""
        vlCodigoProducto = ""
        vlSubTotalSinDto = 0
        vlImporteDescuento = 0
        vlImporteVenta = 0
        vlImporteOferta = 0
        vlImporteFinanciero = 0
        vlFolioCompra = ""
        vlCodigoProveedor = ""
        vlFechaCompra = DateTime.Now

        Try
            ' One detail row with a positive cantidadDevuelta is enough to continue; rows left at
            ' zero are skipped later in the detail loop.
            Dim lprDevoluciones As Boolean = False
            For Each lRow As DevolucionesDS.comDevolucionesDetRow In DevolucionesDS.comDevolucionesDet
                If lRow.cantidadDevuelta > 0 Then
                    lprDevoluciones = True
                End If
            Next

            If Not lprDevoluciones Then
                mostrarMensaje(MENSAJE.DevoluciondSinCantidad)
                ' Leaves before the confirmation prompt, so Respuesta keeps whatever value the
                ' caller passed in.
                Exit Function
            End If

            ' Yes saves, No throws away the capture and returns to the listing without writing
            ' anything, and Cancel only reports the choice and leaves the capture on screen.
            Select Case mostrarMensaje(MENSAJE.DevolucionCompraSinContraVale)
                Case Windows.Forms.DialogResult.Yes
                    Respuesta = Windows.Forms.DialogResult.Yes

                    ' Stock is checked only when the configuration forbids negative stock;
                    ' otherwise returning more than is on hand is allowed.
                    If Not lClsConfiguracionGeneral.prExistenciaNegativo Then
                        If Not ValidaExistencia() Then
                            Exit Function
                        End If
                    End If

                    If Not validaLotesCaducidad() Then
                        Return False
                    End If

                    ' Everything from here to CommitTran runs in one transaction, so every failure
                    ' branch below must roll back before it leaves.
                    lcnConexion.BeginTran()
                    ' The generated folio is passed into GrabaDevolucionCab, which returns the
                    ' folio actually used; an empty return is treated as a failed header write.
                    vlFolioVenta = lClsFolios.GeneraFolio(ModuloCatalogos.ConfiguracionesEspeciales.Foliadores.DevolucionesCompras)

                    For Each lRow As DevolucionesDS.comDevolucionesCabRow In DevolucionesDS.comDevolucionesCab.Rows
                        With lRow
                            ' Header amounts are taken from the summary labels filled by Calculos,
                            ' not recomputed here.
                            vlFolioVenta = lClsDevoluciones.GrabaDevolucionCab(vlFolioVenta, .codigoSucursal, .codigoProveedor, DateTime.Now, .folioCompra, .documento, lblSubTotal.Text, lblOferta.Text, lblDescuento.Text, lblIVA.Text, .estatus, .folioNota, _
                                                                               lblImporteBonificacionTotalNC.Text)
                            If vlFolioVenta = "" Then
                                mostrarMensaje(MENSAJE.ErrorGuardarDev)
                                lcnConexion.RollbackTran()
                                Exit Function
                            End If
                            ' With several header rows, the sucursal and purchase folio of the
                            ' last one are what the detail loop uses.
                            vlSucursal = .codigoSucursal
                            vlFolioCompra = .folioCompra
                        End With
                    Next

                    ' vlFolioHija links the inventory and lot movements below; when lTiempoAire is
                    ' set no folio is generated and it stays empty.
                    If Not lTiempoAire Then
                        vlFolioHija = vlClsFolios.GeneraFolio(ModuloCatalogos.ConfiguracionesEspeciales.Foliadores.Inventarios)
                    End If
                    ' One timestamp is shared by all inventory movements of this return.
                    Dim vlFechaActual As DateTime = lClsConfiguracionGeneral.FechaActual(ProyectoBase.ClaseBase.uTipoFecha.FechaHora)

                    ' Contador numbers only the lines actually written: with returned quantities
                    ' 3, 0 and 2 the detail lines get consecutives 1 and 2.
                    For Each lRow As DevolucionesDS.comDevolucionesDetRow In DevolucionesDS.comDevolucionesDet.Rows
                        With lRow
                            unidades = 0
                            ' A new table for each row keeps codes loaded for an earlier product
                            ' out of the lookup below.
                            Dim lDtProductosCodigos As New ModuloCatalogos.ProductosDS.ProductosCodigosDTDataTable
                            If lRow.cantidadDevuelta > 0 Then

                                lClsProductos.FillDataProductosCodigos(.codigoRelacionado, lDtProductosCodigos)

                                ' unidades converts the captured quantity into base units: it is
                                ' the unidad of the first code row matching codigoRelacionado, or
                                ' 1 when the product has no code rows.
                                If lDtProductosCodigos.Rows.Count > 0 Then
                                    Dim lrow2() As ModuloCatalogos.ProductosDS.ProductosCodigosDTRow
                                    lrow2 = lDtProductosCodigos.Select("codigoRelacionado='" & .codigoRelacionado & "'")
                                    unidades = lrow2(0).unidad
                                Else
                                    unidades = 1
                                End If

                                ' Tax on the net price per captured unit: price 100, offer 10,
                                ' financial 5, bonus 5 and rate 16 give (100 - 10 - 5 - 5) × 0.16
                                ' = 12.8, which is then divided by unidades like the other
                                ' amounts.
                                vlPrecioMovInv = ((.precioUnitario - .importeOferta - .importeFinanciero - .importeBonificacion) * (.porcentajeTasaIVA / 100))

                                ' Quantities are multiplied and unit amounts divided by unidades,
                                ' so the line total stays the same: 2 boxes of 12 at 120 become 24
                                ' pieces at 10.
                                lClsDevoluciones.GrabaDevolucionDet(vlFolioVenta, vlSucursal, .codigoProducto, _
                                Contador, .codigoRelacionado, _
                                (.cantidadDevuelta * unidades), (.precioUnitario / unidades), .porcentajeOferta, (.importeOferta / unidades), .porcentajeFinanciero, (.importeFinanciero / unidades), .codigoTasaIVA, .porcentajeTasaIVA, vlPrecioMovInv / unidades, .importeUnitarioDevolver, .tipoIncidencia, _
                                .importeBonificacion / unidades)

                                'Esta es solo para sacar cantidades que se han devuelto (backorder)
                                lClsDevoluciones.ConfiguraComprasDet(vlFolioCompra, .codigoProducto, _
                                                                     0, .codigoRelacionado, _
                                                                     0.0, .cantidadDevuelta * unidades, _
                                                                     0.0, 0.0, 0.0, _
                                                                     0.0, 0.0, 0.0, _
                                                                     0.0, _
                                                                     0, 0.0, 0.0, 2, "dbo.upMComprasDet")
                                ' ConfiguraComprasDet only prepares the stored procedure call on
                                ' lcnConexion; this line executes it inside the open transaction,
                                ' so the two must stay together and in this order.
                                lcnConexion.ExecSPNonQuery()

                                ' The inventory movement uses the same folio, consecutive and
                                ' base-unit quantity as the detail line, and its cost is the net
                                ' price without tax divided by unidades; a False result rolls back
                                ' everything written so far.
                                If Not lClsInventarios.AfectarInventario(vlFolioHija, lRow.codigoProducto, lClsConfiguracionGeneral.prCodigoSucursal, _
                                                                         vlFechaActual, ModuloInventarios.Inventarios.TipoMovimiento.DevolucionCompra, vlFolioVenta, _
                                                                         lRow.codigoRelacionado, Contador, lRow.cantidadDevuelta * unidades, (lRow.precioUnitario - lRow.importeOferta - lRow.importeFinanciero - lRow.importeBonificacion) / unidades, lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado) Then

                                    lcnConexion.RollbackTran()
                                    mostrarMensaje("Error al tratar de guardar las existencias de devoluciones", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                    Return False
                                End If
                                ' Adds the returned quantity to the daily movement summary through
                                ' upConcetrardoInformacion; this call passes cantidadDevuelta as
                                ' captured, without the unidades factor used above.
                                lClsDevoluciones.afectarBD("conResumenDiarioMovimientos", "upConcetrardoInformacion", _
                                                           "", 5, _
                                                           "numeroLicencia", "", _
                                                           "fecha", Now.Date, _
                                                            "codigoRelacionado", lRow.codigoRelacionado, _
                                                            "descripcionProducto", lRow.descripcionProducto, _
                                                           "cantidadVendida", 0, _
                                                           "cantidadDevueltaVenta", 0, _
                                                           "cantidadPedida", 0, "cantidadCompra", 0, "cantidadDevueltaCompra", lRow.cantidadDevuelta)
                                Contador += 1
                            End If
                        End With
                    Next

                    'para afectar las existencias de lote
                    If ldtExistenciasLote IsNot Nothing AndAlso ldtExistenciasLote.Rows.Count > 0 Then
                        Dim vlMensaje As String = ""
                        ' Lot movements run only when ldtExistenciasLote holds rows, and they use
                        ' the same connection and vlFolioHija, so they join this transaction.
                        Dim vlClsInventariosLote As New ModuloInventarios.InventariosLote(lcnConexion)
                        vlClsInventariosLote.prDTinventariosLotes = ldtExistenciasLote
                        If Not vlClsInventariosLote.Guardar(False, ModuloInventarios.InventariosLote.uTipoMovimiento.DevolucionCompra, vlFolioHija, vlMensaje) Then
                            lcnConexion.RollbackTran()
                            ' Guardar may fill vlMensaje with its own reason; the generic text is
                            ' used only when it comes back empty.
                            If vlMensaje.Length = 0 Then
                                vlMensaje = "Error al tratar de guardar los movimientos de inventario lote"
                            End If
                            mostrarMensaje(vlMensaje, cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                            Return False
                        End If
                    End If

                    ' Reached only after the header, every written line and the lot movements have
                    ' all succeeded.
                    lcnConexion.CommitTran()
                    Guardar = True
                    mostrarMensaje(MENSAJE.DevolucionGuardadaConContraVale)

                    ' After a successful save the form returns to the listing exactly as on No:
                    ' capture cleared, listing panel shown, buttons in listing mode, filter
                    ' emptied and focused.
                    limpiar()
                    pnlCapturaDevolucion.Visible = False
                    pnlListadoDevoluciones.Visible = True
                    HabilitarBotones(True)
                    ' lAbortaChange is raised only while the filter text is cleared, so code that
                    ' checks the flag sees this change as programmatic.
                    lAbortaChange = True
                    txtFiltro.Enabled = True
                    txtFiltro.Text = String.Empty
                    lAbortaChange = False
                    txtFiltro.Focus()

                Case Windows.Forms.DialogResult.No
                    Respuesta = Windows.Forms.DialogResult.No
                    ' Nothing has been written on this path, so no rollback is needed before
                    ' clearing.
                    limpiar()
                    pnlCapturaDevolucion.Visible = False
                    pnlListadoDevoluciones.Visible = True
                    HabilitarBotones(True)
                    lAbortaChange = True
                    txtFiltro.Enabled = True
                    txtFiltro.Text = String.Empty
                    lAbortaChange = False
                    txtFiltro.Focus()
                Case Windows.Forms.DialogResult.Cancel
                    ' Cancel leaves the captured data and the panels untouched.
                    Respuesta = Windows.Forms.DialogResult.Cancel
                Case Else
            End Select

        Catch ex As Exception
            ' Any exception rolls back and is rethrown wrapped, keeping the original as
            ' InnerException; the caller must handle it.
            lcnConexion.RollbackTran()
            Throw New Exception("Error al tratar de guardar la devolución.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Shows the supplier list from lClsProveedores.prListadoDT with only the name visible and
    ''' every column read-only; the ColumnaGridConsultaProveedores values are used as column
    ''' positions, so they must match the order of that table.
    ''' </summary>
    Private Sub FormatoGridConsultaRapidaProveedores()
        Try
            With grdConsultaRapida
                .DataSource = lClsProveedores.prListadoDT
                .AllowRowSelect = True
                .AllowColSelect = False
                .AllowUpdate = False
                .AllowSort = False
                .Width = 600

                'División de columnas
                .Splits(0).DisplayColumns(ColumnaGridConsultaProveedores.codigoProveedor).Visible = False
                .Splits(0).DisplayColumns(ColumnaGridConsultaProveedores.nombreProveedor).Visible = True
                .Splits(0).DisplayColumns(ColumnaGridConsultaProveedores.estatus).Visible = False
                '--------------

                'Nombre de columnas
                .Columns(ColumnaGridConsultaProveedores.codigoProveedor).Caption = "codigo"
                .Columns(ColumnaGridConsultaProveedores.nombreProveedor).Caption = "Proveedor"
                .Columns(ColumnaGridConsultaProveedores.estatus).Caption = "Estatus"
                '--------------

                'Bloquear columnas
                .Splits(0).DisplayColumns(ColumnaGridConsultaProveedores.codigoProveedor).Locked = True
                .Splits(0).DisplayColumns(ColumnaGridConsultaProveedores.nombreProveedor).Locked = True
                .Splits(0).DisplayColumns(ColumnaGridConsultaProveedores.estatus).Locked = True
                '--------------

                'Ancho de columnas
                .Splits(0).DisplayColumns(ColumnaGridConsultaProveedores.codigoProveedor).Width = 10
                .Splits(0).DisplayColumns(ColumnaGridConsultaProveedores.nombreProveedor).Width = 600
                .Splits(0).DisplayColumns(ColumnaGridConsultaProveedores.estatus).Width = 132
                '--------------

                'Impedir cambio de tamaño
                .Splits(0).DisplayColumns(ColumnaGridConsultaProveedores.codigoProveedor).AllowSizing = False
                .Splits(0).DisplayColumns(ColumnaGridConsultaProveedores.nombreProveedor).AllowSizing = False
                .Splits(0).DisplayColumns(ColumnaGridConsultaProveedores.estatus).AllowSizing = False
                '--------------
            End With
        Catch ex As Exception
            ' The rethrown exception carries the original's full text, including its stack trace,
            ' as its message.
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Formats whatever columns grdListadoCompras already holds, since no DataSource is set here;
    ''' the ColumnaGridListadoCompras positions must match that data. Folio, supplier code and
    ''' invoice folio are hidden but still locked.
    ''' </summary>
    Private Sub FormatoGridListadoCompras()
        Try
            With grdListadoCompras
                .AllowRowSelect = True
                .AllowColSelect = False
                .AllowUpdate = False
                .AllowSort = False
                .Width = 860

                'Nombre de columnas
                .Columns(ColumnaGridListadoCompras.folioCompra).Caption = "Folio Compra"
                .Columns(ColumnaGridListadoCompras.documento).Caption = "Documento"
                .Columns(ColumnaGridListadoCompras.fechaCompra).Caption = "Fecha"
                .Columns(ColumnaGridListadoCompras.nombreProveedor).Caption = "Proveedor"
                .Columns(ColumnaGridListadoCompras.folioFactura).Caption = "Folio Factura"
                .Columns(ColumnaGridListadoCompras.folioPedido).Caption = "Pedido"
                '--------------

                'Bloquear columnas
                .Splits(0).DisplayColumns(ColumnaGridListadoCompras.folioCompra).Locked = True
                .Splits(0).DisplayColumns(ColumnaGridListadoCompras.fechaCompra).Locked = True
                .Splits(0).DisplayColumns(ColumnaGridListadoCompras.codigoProveedor).Locked = True
                .Splits(0).DisplayColumns(ColumnaGridListadoCompras.nombreProveedor).Locked = True
                .Splits(0).DisplayColumns(ColumnaGridListadoCompras.documento).Locked = True
                .Splits(0).DisplayColumns(ColumnaGridListadoCompras.folioFactura).Locked = True
                .Splits(0).DisplayColumns(ColumnaGridListadoCompras.folioPedido).Locked = True
                '--------------

                'Ocultar columnas del grid
                .Splits(0).DisplayColumns(ColumnaGridListadoCompras.folioCompra).Visible = False
                .Splits(0).DisplayColumns(ColumnaGridListadoCompras.codigoProveedor).Visible = False
                .Splits(0).DisplayColumns(ColumnaGridListadoCompras.folioFactura).Visible = False
                '--------------

                'División de columnas
                .Splits(0).DisplayColumns(ColumnaGridListadoCompras.documento).Width = 100
                .Splits(0).DisplayColumns(ColumnaGridListadoCompras.fechaCompra).Width = 100
                .Splits(0).DisplayColumns(ColumnaGridListadoCompras.nombreProveedor).Width = 310
                .Splits(0).DisplayColumns(ColumnaGridListadoCompras.folioPedido).Width = 100
                '--------------

                .Splits(0).DisplayColumns(ColumnaGridListadoCompras.documento).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(ColumnaGridListadoCompras.fechaCompra).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(ColumnaGridListadoCompras.nombreProveedor).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(ColumnaGridListadoCompras.folioPedido).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center

                .Splits(0).DisplayColumns(ColumnaGridListadoCompras.fechaCompra).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                ' Dates show as day, abbreviated month name and four-digit year.
                .Splits(0).DisplayColumns(ColumnaGridListadoCompras.fechaCompra).DataColumn.NumberFormat = "dd/MMM/yyyy"
            End With
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern for the purchase detail grid: only code, description, quantity and price with
    ''' tax are shown and locked, while the other columns stay in the data but are hidden.
    ''' </summary>
    Private Sub FormatoGridDetalleCompras()
        Try
            With grdDetalleCompra
                .AllowRowSelect = True
                .AllowColSelect = False
                .AllowUpdate = False
                .AllowSort = False
                .Width = 860

                'División de columnas
                .Splits(0).DisplayColumns(ColumnaGridDetalleCompras.folioCompra).Visible = False
                .Splits(0).DisplayColumns(ColumnaGridDetalleCompras.codigoProducto).Visible = False
                .Splits(0).DisplayColumns(ColumnaGridDetalleCompras.codigoRelacionado).Visible = True
                .Splits(0).DisplayColumns(ColumnaGridDetalleCompras.descripcionProducto).Visible = True
                .Splits(0).DisplayColumns(ColumnaGridDetalleCompras.cantidadCompra).Visible = True
                .Splits(0).DisplayColumns(ColumnaGridDetalleCompras.precioUnitario).Visible = False
                .Splits(0).DisplayColumns(ColumnaGridDetalleCompras.porcentajeOferta).Visible = False
                .Splits(0).DisplayColumns(ColumnaGridDetalleCompras.importeOferta).Visible = False
                .Splits(0).DisplayColumns(ColumnaGridDetalleCompras.porcentajeFinanciero).Visible = False
                .Splits(0).DisplayColumns(ColumnaGridDetalleCompras.importeFinanciero).Visible = False
                .Splits(0).DisplayColumns(ColumnaGridDetalleCompras.codigoTasaIVA).Visible = False
                .Splits(0).DisplayColumns(ColumnaGridDetalleCompras.porcentajeTasaIVA).Visible = False
                .Splits(0).DisplayColumns(ColumnaGridDetalleCompras.importeTasaIVA).Visible = False
                .Splits(0).DisplayColumns(ColumnaGridDetalleCompras.cantidadDevuelta).Visible = False
                .Splits(0).DisplayColumns(ColumnaGridDetalleCompras.precioConIVA).Visible = True
                '--------------

                'Nombre de columnas
                .Columns(ColumnaGridDetalleCompras.folioCompra).Caption = "Folio Venta"
                .Columns(ColumnaGridDetalleCompras.codigoRelacionado).Caption = "Código"
                .Columns(ColumnaGridDetalleCompras.descripcionProducto).Caption = "Descripción"
                .Columns(ColumnaGridDetalleCompras.cantidadCompra).Caption = "Cantidad"
                .Columns(ColumnaGridDetalleCompras.precioConIVA).Caption = "Precio"
                '--------------

                'Bloquear columnas
                .Splits(0).DisplayColumns(ColumnaGridDetalleCompras.folioCompra).Locked = True
                .Splits(0).DisplayColumns(ColumnaGridDetalleCompras.codigoRelacionado).Locked = True
                .Splits(0).DisplayColumns(ColumnaGridDetalleCompras.descripcionProducto).Locked = True
                .Splits(0).DisplayColumns(ColumnaGridDetalleCompras.cantidadCompra).Locked = True
                .Splits(0).DisplayColumns(ColumnaGridDetalleCompras.precioConIVA).Locked = True
                '--------------

                .Splits(0).DisplayColumns(ColumnaGridDetalleCompras.folioCompra).Width = 10
                .Splits(0).DisplayColumns(ColumnaGridDetalleCompras.codigoRelacionado).Width = 105
                .Splits(0).DisplayColumns(ColumnaGridDetalleCompras.descripcionProducto).Width = 340
                .Splits(0).DisplayColumns(ColumnaGridDetalleCompras.cantidadCompra).Width = 85
                .Splits(0).DisplayColumns(ColumnaGridDetalleCompras.precioConIVA).Width = 85

                .Splits(0).DisplayColumns(ColumnaGridDetalleCompras.folioCompra).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(ColumnaGridDetalleCompras.codigoRelacionado).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(ColumnaGridDetalleCompras.descripcionProducto).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(ColumnaGridDetalleCompras.cantidadCompra).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
                .Splits(0).DisplayColumns(ColumnaGridDetalleCompras.precioConIVA).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far

                ' The rightmost 0 fixes three decimals, so 1234.5 shows as 1,234.500; prices use
                ' two.
                .Splits(0).DisplayColumns(ColumnaGridDetalleCompras.cantidadCompra).DataColumn.NumberFormat = "###,##0.##0"
                .Splits(0).DisplayColumns(ColumnaGridDetalleCompras.precioConIVA).DataColumn.NumberFormat = "###,##0.00"
            End With
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' True puts the toolbar in listing mode (search and return enabled, save and line edits
    ''' disabled); False is capture mode, the reverse except for search, which stays enabled in
    ''' both. Any exception here is discarded.
    ''' </summary>
    Private Sub HabilitarBotones(ByVal mostrarListadoDevoluciones As Boolean)
        Try
            If mostrarListadoDevoluciones Then
                btnBuscar.Enabled = True
                btnDevolver.Enabled = True
                btnGuardar.Enabled = False
                btnF4.Enabled = False
                btnSupr.Enabled = False
            Else
                btnBuscar.Enabled = True
                btnDevolver.Enabled = False
                btnGuardar.Enabled = True
                btnF4.Enabled = True
                btnSupr.Enabled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Takes the code after the first "*", so a quantity can be typed in front. Example: "3*7501"
    ''' gives "7501". Without "*", InStr gives 0 and the whole text is used. An empty result is
    ''' not found, and "" is returned.
    ''' </summary>
    Private Function obtenerCodProducto() As String
        Try
            Dim posicionChar As Integer
            Dim vlresult As String = String.Empty
            posicionChar = InStr(txtConsultaProducto.Text.Trim, "*")
            vlresult = txtConsultaProducto.Text.Trim.Substring(posicionChar)
            ' A leading "?" is dropped the same way, so "?7501" gives "7501".
            If vlresult.StartsWith("?") Then
                posicionChar = InStr(vlresult.Trim, "?")
                vlresult = vlresult.Substring(posicionChar)
            End If
            ' When the quick lookup grid is shown, the code of its current row replaces whatever
            ' was typed.
            If grdConsultaRapida.Visible Then
                vlresult = grdConsultaRapida(grdConsultaRapida.Row, "codigoRelacionado")
            End If
            ' iUnidad is set on both paths: to the unidad of the first code row of the loaded
            ' product, or to 1 when the code is not found.
            If lClsProductos.fillData(vlresult) Then
                iUnidad = lClsProductos.prProductosCodigosDT(0).unidad
                Return vlresult
            Else
                iUnidad = 1
                Return ""
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de obtener el código del producto.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Resets every dataset used by the capture, the bonus and lot data, the summary labels and the
    ''' state flags, and moves focus to the filter; Guardar calls it after saving and on discard.
    ''' </summary>
    Private Sub limpiar()
        Try
            DevolucionesDS.DevolucionDT.Clear()
            DevolucionesDS.comDevolucionesDet.Clear()
            DevolucionesDS.comDevolucionesCab.Clear()
            DSDevolucionesAux.DevolucionDT.Clear()
            DSDevolucionesAux.comDevolucionesDet.Clear()
            DSDevolucionesAux.comDevolucionesCab.Clear()
            DevolucionesDS.Clear()
            ComprasDs1.ComprasDetDT.Clear()
            ComprasDs1.ComprasCabDT.Clear()
            ComprasDs1.Clear()
            DTDevolucionDetAux.Clear()
            ComprasDS.Clear()
            ComprasDS.ListadoComprasCab.Clear()
            ComprasDS.ListadoComprasDet.Clear()

            lClsBonificacionesNC.limpiarDatos()

            ldtExistenciasLote.Clear()

            txtFiltro.Value = String.Empty
            lblTotalPiezas.Text = "0"
            lblProveedor.Text = ""
            lblFecha.Text = ""
            lblDocumento.Text = ""
            lblPedido.Text = ""
            lblImporteTotal.Text = "$ 0.00"
            lblSubTotal.Text = "$ 0.00"
            lblOferta.Text = "$ 0.00"
            lblDescuento.Text = "$ 0.00"
            lblIVA.Text = "$ 0.00"
            lblImporteBonificacionPorProductoNC.Text = "$ 0.00"
            lblImporteBonificacionTotalNC.Text = "$ 0.00"

            Dim Fecha = DateTime.Now


            lSuprimeProducto = False

            lCargaDevolucion = False
            lTieneContraVales = False
            lAfectaVales = False
            lEstatusContraVale = ""
            txtFiltro.Focus()
        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar la forma.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes the return totals from DevolucionDT and writes them to the summary labels;
    ''' Guardar sends lblSubTotal, lblOferta, lblDescuento, lblIVA and lblImporteBonificacionTotalNC
    ''' to the header, so those values reflect the lines only as of the last call.
    ''' </summary>
    Private Sub Calculos()
        Try
            Dim cantidad As Double = 0.0
            Dim importeTotal As Double = 0.0
            Dim vlTotalImporteTasaIVA As Double = 0.0
            Dim subtotal As Double = 0.0
            Dim lRows() As ComprasDS.ComprasDetDTRow
            Dim totalImporteOferta As Double = 0.0
            Dim totalImporteFinanciero As Double = 0.0
            Dim totalImporteTasaIVA As Double = 0.0
            Dim lRow As ComprasDS.ComprasDetDTRow = Nothing
            Dim lImporteBonificacionTotal As Double = 0.0
            Dim lImporteBonificacionPorCadaProducto As Double = 0.0

            Dim lRowBonificacionesNC() As BonificacionesNCDS.BonificacionesNCDetDTRow

            For Each lRowDev As DevolucionesDS.DevolucionDTRow In DevolucionesDS.DevolucionDT.Rows
                ' IVA comes from the matching purchase detail row as a per-unit amount; with no
                ' match that line adds no IVA.
                lRows = ComprasDs1.ComprasDetDT.Select("codigoRelacionado = '" & lRowDev.CodRelacionado & "'")

                If lRows.Length > 0 Then
                    lRow = lRows(0)
                    vlTotalImporteTasaIVA = lRow.importeTasaIVA
                Else
                    vlTotalImporteTasaIVA = 0
                End If
                cantidad = cantidad + lRowDev.Cantidad
                subtotal = subtotal + (lRowDev.Cantidad * lRowDev.Precio)
                totalImporteOferta = totalImporteOferta + (lRowDev.Cantidad * lRowDev.Descuento)
                totalImporteFinanciero = totalImporteFinanciero + (lRowDev.Cantidad * lRowDev.Financiero)

                lImporteBonificacionPorCadaProducto = 0.0

                If lClsBonificacionesNC.hayDatos Then
                    ' When a bonus exists for the code, its importeBonificacion times the returned
                    ' quantity is added to the bonus total.
                    lRowBonificacionesNC = lClsBonificacionesNC.prBonificacionesNCDet.Select("codigoRelacionado='" & lRowDev.CodRelacionado & "'")
                    If lRowBonificacionesNC.Length > 0 Then
                        lImporteBonificacionPorCadaProducto = lRowBonificacionesNC(0).importeBonificacion * lRowDev.Cantidad
                        lImporteBonificacionTotal = lImporteBonificacionTotal + lRowBonificacionesNC(0).importeBonificacion * lRowDev.Cantidad
                    End If
                End If

                Dim vlImporteIVA As Double
                vlImporteIVA = ((subtotal - totalImporteOferta - totalImporteFinanciero - lImporteBonificacionPorCadaProducto) * (If(lRow IsNot Nothing, lRow.porcentajeTasaIVA, 0) / 100))
                ' The IVA total is quantity times the purchase's per-unit IVA, not a rate applied
                ' to the net amount.
                totalImporteTasaIVA = totalImporteTasaIVA + (lRowDev.Cantidad * vlTotalImporteTasaIVA)

                ' Line total per row: quantity 2, price 100, discount 10, financial 5, no bonus
                ' and IVA 13.6 per unit give 2 × (100 - 10 - 5 + 13.6) = 197.2.
                importeTotal = importeTotal + (lRowDev.Cantidad * (lRowDev.Precio - lRowDev.Descuento - lRowDev.Financiero - lImporteBonificacionPorCadaProducto + vlTotalImporteTasaIVA))

            Next

            ' "###,###0.##0" always shows three decimals, so 5 pieces appear as 5.000.
            lblTotalPiezas.Text = Format(cantidad, "###,###0.##0")
            lblImporteTotal.Text = Format(importeTotal, "$ ###,###0.00")
            lblSubTotal.Text = Format(subtotal, "$ ###,###0.00")
            lblOferta.Text = Format(totalImporteOferta, "$ ###,###0.00")
            lblDescuento.Text = Format(totalImporteFinanciero, "$ ###,###0.00")
            lblIVA.Text = Format(totalImporteTasaIVA, "$ ###,###0.00")
            lblImporteBonificacionTotalNC.Text = "$ " & Format(lImporteBonificacionTotal, "##,###,##0.00")
            lblImporteBonificacionPorProductoNC.Text = "$ 0.00"
            ' The per-product bonus label follows the row selected in
            ' grdDetalleCompraSeleccionada, using its cantidadDevuelta; it stays at $ 0.00 when no
            ' bonus exists for that code.
            If lClsBonificacionesNC.hayDatos Then
                With grdDetalleCompraSeleccionada
                    lRowBonificacionesNC = lClsBonificacionesNC.prBonificacionesNCDet.Select("codigoRelacionado='" & .Item(.Row, "codigoRelacionado").ToString.Trim & "'")
                    If lRowBonificacionesNC.Length > 0 Then
                        lImporteBonificacionPorCadaProducto = .Item(.Row, "cantidadDevuelta") * lRowBonificacionesNC(0).importeBonificacion
                        lblImporteBonificacionPorProductoNC.Text = Format(lImporteBonificacionPorCadaProducto, "$ ###,##0.00")
                    End If
                End With
            End If

            txtConsultaProducto.Focus()
        Catch ex As Exception
            ' Errors are shown to the user and not rethrown, so the caller continues with whatever
            ' labels were already updated.
            MessageBox.Show("Ocurrió un error al intentar obtener los calculos.", "BelvoVio", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub agregaDevoluciones(ByVal codigo As Integer, ByVal desc As String, _
                                   ByVal cantidad As Double, ByVal precio As Double, _
                                   ByVal descuento As Double, ByVal financiero As Double, _
                                   ByVal importe As Double, ByVal codRelacionado As String)
        Try


            ' The limit is the cantidad of the comDevolucionesDet row with the same code; with no
            ' such row the quantity is not checked.
            Dim lFila() As DevolucionesDS.comDevolucionesDetRow = DevolucionesDS.comDevolucionesDet.Select("codigoRelacionado = '" & codRelacionado & "'")
            'Validamos que no se ingrese mas cantidad a la ingresada en la compra
            If lFila.Length > 0 Then
                ' Only this call's quantity is compared; lines already added for the same code are
                ' not summed.
                If cantidad > lFila(0).cantidad Then
                    mostrarMensaje(MENSAJE.CantidadMayorRecepcionada)
                    Exit Sub
                End If
            End If

            Dim row As DevolucionesDS.DevolucionDTRow
            ' Each call adds a new row, so the same code added twice appears as two lines in
            ' DevolucionDT.
            row = DevolucionesDS.DevolucionDT.NewDevolucionDTRow

            row.Codigo = codigo
            row.Descripcion = desc
            row.Cantidad = cantidad
            row.Precio = precio
            row.Descuento = descuento
            row.Importe = importe
            row.CodRelacionado = codRelacionado
            ' The location comes from the product currently held by lClsProductos, not from the
            ' parameters.
            row.ubicacionInventario = lClsProductos.prUnRegistro(ModuloCatalogos.Productos.campo.ubicacionInventario)
            row.Financiero = financiero

            'Agrego fila nueva
            DevolucionesDS.DevolucionDT.AddDevolucionDTRow(row)
            txtConsultaProducto.Focus()

        Catch ex As Exception
            ' Failures only show a message; no row is added if the exception happens before
            ' AddDevolucionDTRow.
            MessageBox.Show("Ocurrió un error al intentar agregar la Devolucion", "BelvoVio", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

End Class
