' Loads a sale into a return, offers the refund payment methods that the sale's own payments still
' allow, checks the entered amounts, captures lots and expiry dates for returned products, and
' lists sales for a chosen period. btnBuscar_Click fills the sales listing. llenarDatos loads one
' sale by folio into lDSVentas and builds the return header from it. mostrarFormasDePago builds
' ldtFormasDePago and calls calculoPago, and validaDatosAntesGuardar checks that table before
' saving. The payment and lot methods read lDSVentas.VentasCabDT(0), so llenarDatos must have
' found a sale first. The return total is shared as the text of lblImporteTotalVenta and is parsed
' back with CDbl.
Imports ModuloInventarios
Imports ModuloCatalogos
Imports ModuloVentas
Imports ProyectoBase
Imports Torvavan.ConexionSQL.Conexion
Imports System.Data.SqlDbType

Partial Public Class cajFrmCapturaDevoluciones
    Inherits BelvoVio.cnfFrmBase

#Region "Declaraciones"

    'variables para filtrar por Cliente


#End Region

    ''' <summary>
    ''' Returns True when the folio exists in the given branch, after the return header has been
    ''' rebuilt. Returns False after showing a message and resetting the filter box when no sale is
    ''' found.
    ''' </summary>
    Private Function llenarDatos(ByVal folio As String, ByVal codigoSucursal As Integer) As Boolean
        Try
            Dim lrowVenta As ModuloVentas.VentasDS.VentasCabDTRow
            Dim lTotalVenta, lTotalDescVenta, lTotalIVAVenta As Double
            Dim lrowDet As ModuloVentas.DevolucionesDS.venDevolucionesDetRow
            Dim lFolioCarta As String
            Dim lTotal As Double

            lTotalDescVenta = 0
            lTotalIVAVenta = 0
            lTotalVenta = 0

            ' The sale dataset is cleared first, so the sale header rows used below come only from
            ' this folio.
            Me.lDSVentas.Clear()
            lCLVentas.FillData(folio.Trim, codigoSucursal, False, lDSVentas)

            If lCLVentas.hayDatos(lDSVentas) Then
                'Si existen datos en la venta entonces pasaran al encabezado de la devolucion
                For Each lrowVenta In lDSVentas.VentasCabDT.Rows
                    'Obtiene los datos del total de la venta
                    With lrowVenta
                        lblImporteTotalVenta.Text = Microsoft.VisualBasic.Strings.Format((.subTotal - .importeDescuento + .importeIVA), "###,###0.00")
                    End With
                Next

                ' The return total is summed from the lines in lDSDevolucionesAux. Discount and
                ' VAT are taken per unit, before the quantity is applied. For example, price 100,
                ' discount 10, VAT 14.4 and quantity 2 give (100 - 10 + 14.4) * 2 = 208.8.
                lTotal = 0
                For Each lrowDet In lDSDevolucionesAux.venDevolucionesDet
                    With lrowDet
                        lTotal = lTotal + System.Convert.ToDouble(((.precioUnitario - .importeDescuento) + .importeTasaIVA) * .cantidad)
                    End With
                Next

                ' This text is read back with CDbl by mostrarFormasDePago and calculoPago. The
                ' format must therefore stay parseable as a number in the current culture; for
                ' example, 1234.5 shows as "1,234.50".
                lblImporteTotalVenta.Text = lTotal.ToString("###,###,##0.00")


                If Not lCLDevoluciones.hayDatos(Me.DevolucionesDS1) Then
                End If

                ' The header table is emptied, then gets exactly one row per sale header. Branch,
                ' sale type, folio and client are copied from the sale. The register code and the
                ' logged-in user's ID fill the cashier fields, and the trailing amounts start at
                ' zero.
                Me.DevolucionesDS1.venDevolucionesCab.Clear()
                For Each lrowVenta In lDSVentas.VentasCabDT.Rows
                    Me.DevolucionesDS1.venDevolucionesCab.AddvenDevolucionesCabRow("1", lrowVenta.codigoSucursal, New DateTime(1900, 1, 1), lrowVenta.tipoVenta, lrowVenta.folioVenta, lrowVenta.codigoCliente, _
                                                    Me.lClsConfiguracionGeneral.prCodigoCaja, Me.lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado, Me.lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado, 0, 0, 0, 0, 0)
                Next


                lFolioCarta = ""
                Calculos()

                llenarDatos = True
            Else
                ' When no sale is found, the filter is cleared and focused so a new folio can be
                ' typed straight away.
                mostrarMensaje(58)
                txtFiltro.Text = ""
                txtFiltro.Focus()
                llenarDatos = False
            End If

        Catch ex As Exception
            ' Wraps the error with context and rethrows it, leaving the caller to show it.
            Throw New Exception("Error al llenar datos.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Clears the product-removal flag and restores the default text colour of the F4 and Supr
    ''' buttons. Both mostrarFormasDePago and btnBuscar_Click call it when switching views.
    ''' </summary>
    Private Sub InicializaObjetos()
        Try
            Me.lSuprimeProducto = False

            btnF4.ForeColor = SystemColors.ControlText
            btnSupr.ForeColor = SystemColors.ControlText

        Catch ex As Exception
            Throw New Exception("Error al inicializar objetos.", ex)
        End Try
    End Sub

#Region "Forma de Pago"
    ''' <summary>
    ''' With mostrar False, hides the payment panel and re-enables product lookup. With True,
    ''' rebuilds the list of refund methods from what the sale was paid with and pre-fills the first
    ''' method with the whole total. Either way, the method table is emptied first, so no rows from
    ''' an earlier sale remain.
    ''' </summary>
    Private Sub mostrarFormasDePago(ByVal mostrar As Boolean)
        Try
            Me.ldtFormasDePago.Rows.Clear()

            InicializaObjetos()

            If Not mostrar Then
                pnlFormasPago.Visible = False
                txtConsultaProducto.Enabled = True

                Exit Sub
            End If


            'validar forma de pago credito en la devolucion
            Dim ldtFormasDePagoAux As New ModuloCatalogos.FormasPagoDS.FormasPagoCapturaDTDataTable
            Dim ldtFormasIngresos As New ModuloVentas.VentasDS.IngresosCajaDTDataTable
            Dim ldtFormasDevEgresos As New ModuloVentas.DevolucionesDS.DevolucionesEgresosDTDataTable
            Dim lImporteCancelado, lImporteDevolucion As Double

            ' Product lookup is disabled while the payment panel is open, so the return lines
            ' cannot change during payment capture.
            pnlFormasPago.Visible = True
            txtConsultaProducto.Enabled = False

            grdFormasPago.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.SolidCellBorder

            'validar forma de pago credito
            If lDSVentas.VentasCabDT.Rows.Count > 0 AndAlso lDSVentas.VentasCabDT(0).tipoVenta = lcVentaContado Then
                Me.lclsFormasPago.fillData(ldtFormasDePagoAux, 5)
                lCLVentas.fillDataIngresosFormaDePago(lDSVentas.VentasCabDT(0).folioVenta, ldtFormasIngresos)
                lCLDevoluciones.fillDataDevolucionesEgresosDeVenta(lDSVentas.VentasCabDT(0).folioVenta, ldtFormasDevEgresos)
                For lCont As Integer = 0 To ldtFormasDePagoAux.Rows.Count - 1
                    With ldtFormasDePagoAux(lCont)
                        ' The first catalog method is always offered. Every other method needs
                        ' income rows for this folio, and its income must exceed what earlier
                        ' returns already refunded through it. Code 6 is always excluded. For
                        ' example, card income 400 with 400 already refunded is not offered, while
                        ' 150 refunded keeps it.
                        If lCont = 0 Then
                            'agrega la primer forma de pago siempre
                            ldtFormasDePago.ImportRow(ldtFormasDePagoAux(lCont))
                        ElseIf ldtFormasIngresos.Select("codigoFormaPago=" & .codigoFormaPago).Length > 0 Then
                            ' Compute yields DBNull when no earlier return used this method, so
                            ' the refunded amount becomes 0. IIf evaluates both branches, so the
                            ' sum is computed twice.
                            lImporteCancelado = IIf(ldtFormasDevEgresos.Compute("SUM (importePago)", "codigoFormaPago=" & .codigoFormaPago) Is System.DBNull.Value, 0, _
                                                    ldtFormasDevEgresos.Compute("SUM (importePago)", "codigoFormaPago=" & .codigoFormaPago))
                            lImporteDevolucion = ldtFormasIngresos.Compute("SUM (importePago)", "codigoFormaPago=" & .codigoFormaPago)
                            If lImporteDevolucion > lImporteCancelado Then
                                If .codigoFormaPago <> 6 Then
                                    ldtFormasDePago.ImportRow(ldtFormasDePagoAux(lCont))
                                End If
                            End If
                        End If
                    End With
                Next

                'valida que no mande mas formas de pago
                Select Case ldtFormasDePago.Rows.Count
                    Case 1
                        grdFormasPago.Height = 75
                        picTC.Visible = False
                        picTD.Visible = False
                        picCredito.Visible = False
                        ldtFormasDePago.Item(0).importe = CDbl(lblImporteTotalVenta.Text)
                        ldtFormasDePago.Item(0).importeCantidad = CDbl(lblImporteTotalVenta.Text)
                        grdFormasPago.Splits(0).DisplayColumns(16).Locked = True
                    Case 2
                        grdFormasPago.Height = 115
                        picTC.Visible = True
                        picTD.Visible = False
                        picCredito.Visible = False
                        ldtFormasDePago.Item(0).importe = CDbl(lblImporteTotalVenta.Text)
                        ldtFormasDePago.Item(0).importeCantidad = CDbl(lblImporteTotalVenta.Text)
                        grdFormasPago.Splits(0).DisplayColumns(16).Locked = False
                    Case 3
                        grdFormasPago.Height = 156
                        picTC.Visible = True
                        picTD.Visible = True
                        picCredito.Visible = False
                        ldtFormasDePago.Item(0).importe = CDbl(lblImporteTotalVenta.Text)
                        ldtFormasDePago.Item(0).importeCantidad = CDbl(lblImporteTotalVenta.Text)
                        grdFormasPago.Splits(0).DisplayColumns(16).Locked = False
                End Select

                'pasa el cursor a la columna para introducir el pago
                grdFormasPago.Col = 16
            End If


            calculoPago()


            grdFormasPago.Focus()

        Catch ex As Exception
            Throw New Exception("Error al tratar de mostrar la forma de pago.", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Compares the total of the entered amounts with the return total. A positive difference shows
    ''' as "Falta"; zero or an excess shows as "Sobra" with the absolute value. For example, total
    ''' 500 with 450 entered shows Falta 50.00, and 520 entered shows Sobra 20.00.
    ''' </summary>
    Private Sub calculoPago()
        Try
            Dim lTotalPago, lTotal, lCambio As Double

            lTotalPago = 0
            lTotal = CDbl(lblImporteTotalVenta.Text)
            lCambio = 0

            For lcont As Integer = 0 To ldtFormasDePago.Rows.Count - 1
                With ldtFormasDePago(lcont)
                    lTotalPago = lTotalPago + .importeCantidad
                End With
            Next
            lblTotalPago.Text = Microsoft.VisualBasic.Strings.Format((lTotalPago), "##,###,##0.00")

            ' lCambio keeps its sign here so the branch below can tell a shortfall from an excess.
            lCambio = lTotal - lTotalPago

            If lCambio > 0.0 Then
                Label6.Text = "Falta"
                lblCambio.Appearance.BackColor = lColorFondoFalta
            Else
                Label6.Text = "Sobra"
                lCambio = lCambio * -1
                lblCambio.Appearance.BackColor = lColorFondoCambio
            End If


            ' The label is rounded to two decimals, and validaDatosAntesGuardar reads this rounded
            ' text, not the raw difference.
            lblCambio.Text = Microsoft.VisualBasic.Strings.Format((lCambio), "##,###,##0.00")


        Catch ex As Exception
            Throw New Exception("Error al tratar de calcular el pago.", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Saving is allowed only if every method is within its cap and the amounts match the total
    ''' exactly. A mismatch shows message 236 and puts focus back on the grid.
    ''' </summary>
    Private Function validaDatosAntesGuardar() As Boolean
        Try
            If Not validaFormasPago() Then
                Return False
            End If

            'valida que el importe del pago sea el correcto
            If CDbl(IIf(IsNumeric(lblCambio.Text), lblCambio.Text, "0")) <> 0 Then
                mostrarMensaje(236)
                grdFormasPago.Focus()
                Return False
            End If


            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de validar los datos.", ex)
        End Try
    End Function

#Region "Validaciones Devolucion Venta Credito 14/Nov/2013"
    ''' <summary>
    ''' Checks every method row that has a positive amount and no coin breakdown (desglosarMoneda)
    ''' against what the sale paid through that method, minus earlier refunds. Methods with no
    ''' income rows for the folio are not capped here. The first failing row is selected in the grid
    ''' in edit mode, and False is returned.
    ''' </summary>
    Private Function validaFormasPago() As Boolean
        Try
            Dim ldtFormasDePago As New ModuloCatalogos.FormasPagoDS.FormasPagoCapturaDTDataTable
            Dim lrowEfectivo() As ModuloVentas.VentasDS.IngresosCajaDTRow
            Dim ldtFormasIngresos As New ModuloVentas.VentasDS.IngresosCajaDTDataTable
            Dim ldtFormasDevEgresos As New ModuloVentas.DevolucionesDS.DevolucionesEgresosDTDataTable
            Dim lDiferencia, lImporteIngresos As Double

            ' Requires at least one sale header row, which llenarDatos provides. Income and
            ' earlier refunds are reloaded from the data layer on each validation, not reused from
            ' mostrarFormasDePago.
            lCLVentas.fillDataIngresosFormaDePago(lDSVentas.VentasCabDT.Item(0).folioVenta, ldtFormasIngresos)
            lCLDevoluciones.fillDataDevolucionesEgresosDeVenta(lDSVentas.VentasCabDT.Item(0).folioVenta, ldtFormasDevEgresos)

            For index As Integer = 0 To Me.ldtFormasDePago.Rows.Count - 1
                With Me.ldtFormasDePago(index)
                    ' And, not AndAlso, is used, so both conditions are always evaluated.
                    If .importeCantidad > 0 And Not .desglosarMoneda Then 'Compara forma por forma para saber si se tiene un monto Valido
                        lrowEfectivo = ldtFormasIngresos.Select("codigoFormaPago=" & .codigoFormaPago)
                        If lrowEfectivo.Length > 0 Then
                            lDiferencia = IIf(ldtFormasDevEgresos.Compute("SUM (importePago)", "codigoFormaPago=" & .codigoFormaPago) Is System.DBNull.Value, 0, ldtFormasDevEgresos.Compute("SUM (importePago)", "codigoFormaPago=" & .codigoFormaPago))
                            lImporteIngresos = ldtFormasIngresos.Compute("SUM (importePago)", "codigoFormaPago=" & .codigoFormaPago)
                            ' The cap for a method is the sum of its income rows minus everything
                            ' already refunded through it; for example 400 paid by card with 150
                            ' refunded allows at most 250.
                            If .importeCantidad > lImporteIngresos - lDiferencia Then
                                ' Grid row index is set from the table index, which assumes the
                                ' grid shows ldtFormasDePago rows in table order.
                                Me.mostrarMensaje("El importe de la forma de pago '" & .descripcionFormaPago & "' no puede ser mayor de " & Microsoft.VisualBasic.Strings.Format(lImporteIngresos - lDiferencia, "##,###,##0.00"), cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                Me.grdFormasPago.Col = 16
                                Me.grdFormasPago.Row = index
                                Me.grdFormasPago.EditActive = True
                                Return False
                            End If
                        End If
                    End If
                End With
            Next
            'Si pasa todas las validaciones retornamos 'True'
            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de validar las formas de pago.", ex)
        End Try
    End Function
#End Region

#Region "Lotes y Caducidad"
    ''' <summary>
    ''' Returns True when lot rows exist for the product after the capture dialog closes. The
    ''' caducidad argument tells the caller whether lot capture applied to this product. Returns
    ''' False with caducidad unchanged when the product cannot be loaded.
    ''' </summary>
    Private Function agregarLotesCaducidad(ByVal codigoProducto As Integer, ByVal codigoRelacionado As String, ByVal cantidad As Double, ByVal entrada As Boolean, Optional ByRef caducidad As Boolean = False) As Boolean
        Try
            Dim lrowsExistencias() As ModuloInventarios.InventariosLoteDS.ExistenciasLoteDTRow
            Dim lTotalLotes As Double
            Dim lCLInventariosLote As ModuloInventarios.InventariosLote
            Dim lclsProductos As New ModuloCatalogos.Productos(lcnConexion)
            Dim ldtExistencias As New ModuloInventarios.InventariosLoteDS.ExistenciasLoteDTDataTable
            Dim lFrmInventariosLoteCaducidades As invFrmCapturaLoteCaducidad
            Dim lTipoMovimiento As invFrmCapturaLoteCaducidad.uTipoMovimiento
            Dim lIndex, lIndex1 As Integer

            lTotalLotes = 0

            ' entrada selects the dialog's movement type. validaLotesCaducidad always passes True,
            ' because returned goods come back into stock.
            If entrada Then
                lTipoMovimiento = invFrmCapturaLoteCaducidad.uTipoMovimiento.entrada
            Else
                lTipoMovimiento = invFrmCapturaLoteCaducidad.uTipoMovimiento.salida
            End If

            'Trae la información del producto que se quiere capturar en el lote y Caducidades
            If Not lclsProductos.fillData(codigoProducto) Then
                Return False
            End If

            'Verifica si se pide los lotes y caducidades
            'Y que no exista existencia negativa
            If lclsProductos.prUnRegistro(ModuloCatalogos.Productos.campo.manejaLoteCaducidad) And _
               lClsConfiguracionGeneral.prPedirLoteCaducidad And _
               Not lClsConfiguracionGeneral.prExistenciaNegativo Then

                lCLInventariosLote = New ModuloInventarios.InventariosLote(lcnConexion)
                ' If the lot lookup for this product, branch and folio fails, the product counts
                ' as having no stock. The function returns True without touching caducidad, so no
                ' capture is demanded.
                If Not lCLInventariosLote.fillData(codigoProducto, codigoRelacionado, Me.lClsConfiguracionGeneral.prCodigoSucursal, lDSVentas.VentasCabDT(0).folioVenta) Then
                    'Toma que no hay existencia de este producto
                    Return True
                Else
                    caducidad = True
                End If

                'En esta de aqui, estoy recorriendo todas las existencias que se tienen en el DataTable Existencias Lote 
                'para asi, conocer cuanto hay en esa sucursal, este codigo de barra 
                lrowsExistencias = Me.ldtExistenciasLote.Select("codigoRelacionado='" & codigoRelacionado.Trim & "'")
                For lIndex = 0 To lrowsExistencias.Length - 1
                    lTotalLotes = lTotalLotes + System.Convert.ToDouble(lrowsExistencias(lIndex).existenciaActual)
                Next

                ' lTotalLotes is fixed before this loop. If the captured lots exceed the quantity,
                ' every row's quantity is zeroed so the user re-enters them. For example, lots of
                ' 3 and 4 (total 7) against 5 units are zeroed, while against 7 units they are
                ' kept.
                For lIndex = 0 To lrowsExistencias.Length - 1
                    If lTotalLotes > cantidad Then
                        lrowsExistencias(lIndex).existenciaActual = 0
                    End If
                    ldtExistencias.ImportRow(lrowsExistencias(lIndex))
                    lrowsExistencias(lIndex).Delete()
                Next
                ' AcceptChanges commits the deletions, so the moved rows are actually removed
                ' before the dialog runs.
                Me.ldtExistenciasLote.AcceptChanges()


                lFrmInventariosLoteCaducidades = New invFrmCapturaLoteCaducidad(Me.lcnConexion, Me.lClsConfiguracionGeneral, codigoProducto, _
                                                                                codigoRelacionado, cantidad, _
                                                                                lclsProductos.prUnRegistro(ModuloCatalogos.Productos.campo.descripcionProducto).Trim, _
                                                                                lTipoMovimiento, ldtExistencias, lDSVentas.VentasCabDT(0).folioVenta, "")

                lFrmInventariosLoteCaducidades.ShowInTaskbar = False
                ' The dialog is modal and edits ldtExistencias, whose rows are copied back once it
                ' closes.
                lFrmInventariosLoteCaducidades.ShowDialog(Me.ParentForm)


                'En esta parte se recorre todo el datatable de las existencias y se agregan al datatable de existencias lote
                For lIndex1 = 0 To ldtExistencias.Rows.Count - 1
                    Me.ldtExistenciasLote.ImportRow(ldtExistencias(lIndex1))
                Next
                Me.ldtExistenciasLote.AcceptChanges()

            Else
                caducidad = False
            End If

            Return (ldtExistencias.Rows.Count > 0)

        Catch ex As Exception
            Throw New Exception("Error al tratar de agregar los lotes Caducidad", ex)
        End Try
    End Function
    ''' <summary>
    ''' For each return line with no captured lots yet, runs lot capture as an incoming movement.
    ''' Fails with the incomplete-lot message only when the capture returned no rows and the product
    ''' does manage lots. Lines that already have lot rows are skipped.
    ''' </summary>
    Private Function validaLotesCaducidad() As Boolean
        Try
            ' caducidad is declared once and passed ByRef, so it keeps its last assigned value
            ' between lines until agregarLotesCaducidad sets it again.
            Dim caducidad As Boolean = False

            For index As Integer = 0 To DevolucionesDS1.DevolucionDT.Rows.Count - 1
                With DevolucionesDS1.DevolucionDT(index)
                    If Me.ldtExistenciasLote.Select("codigoRelacionado='" & .CodRelacionado.Trim & "'").Length = 0 Then
                        If Not agregarLotesCaducidad(.Codigo, .CodRelacionado, System.Convert.ToDouble(.Cantidad), True, caducidad) Then
                            If caducidad Then
                                mostrarMensaje(cnfFrmMensajes.titulosMensaje.ErrorLoteCaducidadIncompleto)
                                Return False
                            End If
                        End If
                    End If
                End With
            Next

            Return True

        Catch ex As Exception
            Throw New Exception("Error al validar los lotes y caducidad", ex)
        End Try
    End Function
#End Region

#End Region

    ''' <summary>
    ''' Switches to the sales listing and reloads it for the selected period and filter. Errors are
    ''' shown to the user here instead of being rethrown, unlike the helpers above.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Try
            Dim lControl As Control
            ' Among the form's direct Panel children, only the listing panel stays visible. Hiding
            ' the payment panel through mostrarFormasDePago(False) also clears the payment method
            ' table.
            For Each lControl In Controls
                If TypeOf (lControl) Is Panel Then
                    If lControl.Name = "pnlListadoDevoluciones" Then
                        lControl.Visible = True
                        mostrarFormasDePago(False)
                    Else
                        lControl.Visible = False
                        InicializaObjetos()
                    End If
                End If
            Next
            txtConsultaProducto.Value = ""

            Dim lBuscaSemana, b2Semanas, lBuscaMes, lBuscaHoy, b3Semanas, lBuscaMayorVenta As Boolean
            Dim lPrefijo As String = String.Empty
            Dim lFolio As String = ""
            Dim lCodigo As String = ""
            Dim lfechaInicial, lfechaFinal As Date
            ' If no period option is checked, both dates stay at 1900-01-01 and are passed as they
            ' are.
            lfechaInicial = New Date(1900, 1, 1)
            lfechaFinal = New Date(1900, 1, 1)
            lBuscaMayorVenta = False

            HabilitarBotones(Me.pnlListadoDevoluciones.Visible)
            lBuscaSemana = rbSemana.Checked
            lBuscaMes = rbMes.Checked
            b3Semanas = rb3Meses.Checked

            ' The three-month range starts on the first day of the month two months back and ends
            ' now. January and February roll back into the previous year. For example, April 15
            ' starts on February 1, and January starts on November 1 of the year before.
            If b3Semanas Then
                lfechaFinal = Now
                If Month(Now) < 3 Then
                    'entra a este If porque estamos en Enero y Febrero
                    If Month(Now) = 1 Then
                        lfechaInicial = New Date(Year(Now) - 1, 11, 1)
                    ElseIf Month(Now) = 2 Then
                        lfechaInicial = New Date(Year(Now) - 1, 12, 1)
                    Else
                        lfechaInicial = New Date(Year(Now) - 1, Month(Now) - 2, 1)
                    End If
                Else
                    lfechaInicial = New Date(Year(Now), Month(Now) - 2, 1)
                End If
            ElseIf lBuscaMes Then
                ' The month range starts on the first of the current month; the week range is the
                ' last seven days up to now.
                lfechaInicial = New Date(Year(Now), Month(Now), 1)
                lfechaFinal = Now
            ElseIf lBuscaSemana Then
                lfechaFinal = Now
                lfechaInicial = lfechaFinal.AddDays(-7)
            End If
            lblEncabezadoForma.Text = Me.Text & " - Listado"

            If txtFiltro.Text.Trim.Length > 0 Then
                ' A filter starting with "V" is passed as a folio search (mode 2). Any other text
                ' counts only if it still matches the client picked earlier. Otherwise the text
                ' and the stored client are cleared, and the search runs for all clients (mode 1).
                If txtFiltro.Text.Substring(0, 1) = "V" Then
                    VentasListadoDS1 = lCLVentas.FillData(lfechaInicial, lfechaFinal, 0, lClsConfiguracionGeneral.prCodigoSucursal, txtFiltro.Text, 2)
                Else
                    If txtFiltro.Text <> lnombreCliente Then
                        txtFiltro.Text = ""
                        'Si se hizo cambio en el nombre del cliente entonces limpiamos la variable del codigo del cliente
                        lcodigoCliente = 0
                        lnombreCliente = ""
                    End If
                    If lcodigoCliente > 0 Then
                        VentasListadoDS1 = lCLVentas.FillData(lfechaInicial, lfechaFinal, lcodigoCliente, lClsConfiguracionGeneral.prCodigoSucursal, "", 1)
                    Else
                        VentasListadoDS1 = lCLVentas.FillData(lfechaInicial, lfechaFinal, 0, lClsConfiguracionGeneral.prCodigoSucursal, "", 1)
                    End If
                End If
            Else
                VentasListadoDS1 = lCLVentas.FillData(lfechaInicial, lfechaFinal, 0, lClsConfiguracionGeneral.prCodigoSucursal, "", 1)
            End If

            ' With no results, both listing tables and both grids are emptied so no rows from an
            ' earlier search remain, and a no-information message is shown.
            If Me.VentasListadoDS1.ListadoVentasCab.Rows.Count = 0 Then
                Me.VentasListadoDS1.ListadoVentasCab.Rows.Clear()
                Me.VentasListadoDS1.ListadoVentasDet.Rows.Clear()
                Me.grdListadoVentas.Splits(0).Rows.Clear()
                Me.grdListadoVentas.Refresh()
                Me.grdDetalleVenta.Splits(0).Rows.Clear()
                Me.grdDetalleVenta.Refresh()
                mostrarMensaje(MENSAJE.NO_HAY_INFORMACION)
                Exit Sub
            End If
            Me.grdListadoVentas.DataSource = VentasListadoDS1
            Me.grdListadoVentas.DataMember = "ListadoVentasCab"
            Me.grdDetalleVenta.DataSource = VentasListadoDS1
            ' The detail grid is bound through the header-to-detail relation, so it shows only the
            ' lines of the sale selected in the listing grid.
            Me.grdDetalleVenta.DataMember = "ListadoVentasCab.ListadoVentasCab_ListadoVentasDet"

            FormatoGridListadoVentas()
            FormatoGridDetalleVentas()
            ' After a search started from the filter box, or with an empty filter, focus moves to
            ' the first sale. Otherwise the filter text is selected so it can be retyped.
            If Me.txtFiltro.Focused Or txtFiltro.Text.Trim.Length = 0 Then
                Me.grdListadoVentas.Focus()
                Me.grdListadoVentas.Row = 0
            Else
                Me.txtFiltro.Focus()
                Me.txtFiltro.SelectAll()
            End If
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

End Class
