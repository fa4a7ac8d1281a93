' Handles the step between capturing a sale and saving it: pre-save validation, the paid and
' change totals, payment-form hot keys, card charging and panel switching. CalculaPagos writes
' lblTotalPago, and ValidaDatosAntesGuardar later reads it back, so the totals must be
' recalculated after any payment row changes. MostrarVenta and CalculaPagos both clear the shared
' edit flags lPresionaEscape, lAbortaAfterColEdit and lCantidadAnterior. Payment sums are taken
' from a copy of FormasPagoCapturaDT, so the grid's bound table is never altered. Every method
' catches any exception and rethrows it wrapped in a new Exception with a Spanish message, keeping
' the original as the inner exception.
Imports ModuloVentas.Ventas
Imports ModuloCatalogos.Productos
Imports ModuloCatalogos.Clientes
Imports ModuloInventarios.Inventarios
Imports ProyectoBase.ClaseBase
Imports C1.Win.C1TrueDBGrid
Imports System.IO
Imports Infragistics.Win.UltraWinGrid
Imports Torvavan.TI.CalleRo

Partial Public Class cajFrmCapturaVentas
    Inherits BelvoVio.cnfFrmBase

    ''' <summary>
    ''' Switches the form from the payment panel back to product capture. It re-enables the buttons,
    ''' clears the entry box and the edit flags, and returns focus to the entry box.
    ''' ValidaDatosAntesGuardar calls it when the stock check fails.
    ''' </summary>
    Private Sub MostrarVenta()
        Try
            grdProductos.Visible = True
            pnlFormasPago.Visible = False
            ActivaDesactivaBotones(True)
            txtEntradaDatos.Visible = True
            txtEntradaDatos.Value = ""
            lPresionaEscape = False
            lCantidadAnterior = ""
            lAbortaAfterColEdit = False
            txtEntradaDatos.Focus()
        Catch ex As Exception
            Throw New Exception("Error al tratar de salir de la forma de pago.", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Runs the save checks in a fixed order: credit, paid amount, stock, the daily and monthly
    ''' global invoices, then lots and expiry. The first check that fails shows its message and
    ''' returns False, so later checks, including the invoice queries, run only when the earlier
    ''' ones pass.
    ''' </summary>
    Private Function ValidaDatosAntesGuardar() As Boolean
        Try
            If esCredito = True Then
                ' A credit sale is refused outright when the customer's available credit is zero
                ' or negative (message 52).
                If lclsClientes.creditoDisponible(lCodigoCliente) <= 0 Then
                    mostrarMensaje(52)
                    grdProductos.Focus()
                    ValidaDatosAntesGuardar = False
                    Exit Function
                ElseIf lAplicaBeneficios And ldtProductosProgramaLealtad.Rows.Count > 0 Then
                    mostrarMensaje("No se permite realizar una venta de crédito cuando se aplican promociones de un programa de beneficios.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                    rbContado.Checked = True
                    grdProductos.Focus()
                    ValidaDatosAntesGuardar = False
                    Exit Function
                ElseIf lclsClientes.creditoDisponible(lCodigoCliente) < CDbl(lblImporteTotalVenta.Text) Then
                    mostrarMensaje(53)
                    grdProductos.Focus()
                    ValidaDatosAntesGuardar = False
                    Exit Function
                End If
            End If

            If lTipoVenta = "R" And lCopago > 0 Then
                If CDbl(IIf(IsNumeric(lblTotalPago.Text), lblTotalPago.Text, "0")) < CDbl(IIf(IsNumeric(""), "", "0")) Then
                    mostrarMensaje(44)
                    grdProductos.Focus()
                    ValidaDatosAntesGuardar = False
                    Exit Function
                End If
            ElseIf lTipoVenta = "R" And rbContado.Checked = True Then
                If CDbl(IIf(IsNumeric(lblTotalPago.Text), lblTotalPago.Text, "0")) < CDbl(IIf(IsNumeric(lblImporteTotalVenta.Text), lblImporteTotalVenta.Text, "0")) Then
                    mostrarMensaje(44)
                    grdProductos.Focus()
                    ValidaDatosAntesGuardar = False
                    Exit Function
                End If
            ElseIf lTipoVenta = "C" Then
                If CDbl(IIf(IsNumeric(lblTotalPago.Text), lblTotalPago.Text, "0")) < CDbl(IIf(IsNumeric(lblImporteTotalVenta.Text), lblImporteTotalVenta.Text, "0")) Then
                    mostrarMensaje(44)
                    grdProductos.Focus()
                    ValidaDatosAntesGuardar = False
                    Exit Function
                End If
            End If

            ' Stock is checked only when the configuration disallows negative stock. On failure
            ' the view returns to product capture through MostrarVenta.
            If Not lClsConfiguracionGeneral.prExistenciaNegativo Then
                If Not ValidaExistencia() Then
                    MostrarVenta()
                    ValidaDatosAntesGuardar = False
                    Exit Function
                End If
            End If
            ' Blocks the sale once the daily global invoice exists; the next check does the same
            ' for the current month using Date.Now.
            If existeFacturaGlobal() Then
                mostrarMensaje("Ya se realizó la factura global del día seleccionado, para seguir vendiendo es necesario cancelar la factura global", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                ValidaDatosAntesGuardar = False
                Exit Function
            End If

            If existeFacturaGlobalMensual(Date.Now) Then
                mostrarMensaje("Ya se realizó la factura global del mes actual, para poder seguir realizando ventas en este mes, favor de cancelar la factura de este mes", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                ValidaDatosAntesGuardar = False
                Exit Function
            End If

            ' Lot and expiry validation runs last and shows no message here.
            If Not validaLotesCaducidad() Then
                ValidaDatosAntesGuardar = False
                Exit Function
            End If

            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de validar los datos antes de guardar.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Checks each detail row of VentasDS1.VentasDetDT. For each row it loads the product's stock
    ''' for the configured branch and the year of lFechaApertura into ldtExistenciasProducto, and
    ''' compares the sold quantity with existenciaActual in the first row returned.
    ''' </summary>
    Private Function ValidaExistencia() As Boolean
        Try
            Dim lDetalleVenta As ModuloVentas.VentasDS.VentasDetDTRow
            Dim ldtExistenciasProducto As New ModuloInventarios.InventariosDS.ExistenciasDTDataTable

            For Each lDetalleVenta In VentasDS1.VentasDetDT
                With lDetalleVenta
                    lclsInventarios.traerExistencias(.codigoProducto, lClsConfiguracionGeneral.prCodigoSucursal, lFechaApertura.Year, ldtExistenciasProducto, 1)

                    ' Loads the product record so its resurtible flag can be read.
                    lclsProductos.fillData(.codigoProducto)
                    If lclsProductos.hayDatos Then
                        If lclsProductos.prUnRegistro(lclsProductos.campo.resurtible) = "S" Then
                            Return True
                        End If
                    End If
                    ' Having no stock row at all counts as no stock (message 45). The comparison
                    ' is strictly greater than: quantity 3 against existenciaActual 2 fails, while
                    ' 2 against 2 passes.
                    If ldtExistenciasProducto.Rows.Count > 0 Then
                        If .cantidad > ldtExistenciasProducto.Rows(0).Item("existenciaActual") Then
                            mostrarMensaje(45)
                            Return False
                        End If
                    Else
                        mostrarMensaje(45)
                        Return False
                    End If

                End With
            Next

            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de validar la existencia.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Recomputes the paid total and the change or remaining amount from the payment rows, then
    ''' sets the label text and colour. Only non-credit sales sum the payments; credit sales show
    ''' the sale total with no change.
    ''' </summary>
    Private Sub CalculaPagos()
        Try
            ' lTotal is everything paid; lTotalTC is the amount paid with forms that restrict
            ' change (restringirCambio0 = 1); lTotalRestaCambio0 is the amount paid with forms
            ' that allow change; lTotalRestaCambio1 is the sale total to cover.
            Dim lTotal, lTotalTC, lTotalRestaCambio0, lTotalRestaCambio1, lCambio As Double
            lTotal = 0
            lTotalTC = 0
            lTotalRestaCambio0 = 0
            lTotalRestaCambio1 = 0
            lCambio = 0

            Dim dtmExpresion As DataTable
            ' Works on a copy so the computed Total column is never added to the table bound to
            ' the grid.
            dtmExpresion = FormasPagoDS1.FormasPagoCapturaDT.Copy
            dtmExpresion.Columns.Add("Total", Type.GetType("System.Double"))
            ' Total converts foreign-currency rows to pesos through tipoCambio. Rows whose
            ' tipoCambio is zero or negative are summed later at face value instead.
            dtmExpresion.Columns("Total").Expression = "importeCantidad * tipoCambio"
            dtmExpresion.Columns("Total").DefaultValue = 0

            ' On credit, only a type R sale sets the target to the sale total. Here that value
            ' feeds only the colour check, where target equal to total shows "Cambio".
            If Not esCredito Then
            ElseIf lTipoVenta = "R" Then
                lTotalRestaCambio1 = CDbl(IIf(IsNumeric(lblImporteTotalVenta.Text), lblImporteTotalVenta.Text, "0"))
            End If

            If Not esCredito Then

                lTotalRestaCambio1 = CDbl(IIf(IsNumeric(lblImporteTotalVenta.Text), lblImporteTotalVenta.Text, "0"))

                'Calcula en base a Pesos
                If Not IsDBNull(dtmExpresion.Compute("Sum(importeCantidad)", "divisa = False And codigoFormaPago <> 4 " & vbCrLf & _
                                               "And restringirCambio0 = 0")) Then
                    ' Compute returns DBNull when no row matches the filter, so every sum is
                    ' guarded with IsDBNull before it is added. Peso rows with form code 4 are
                    ' left out of all three accumulators.
                    lTotalRestaCambio0 += dtmExpresion.Compute("Sum(importeCantidad)", "divisa = False And codigoFormaPago <> 4 " & vbCrLf & _
                                               "And restringirCambio0 = 0")
                End If

                'Calcula en base a Pesos
                If Not IsDBNull(dtmExpresion.Compute("Sum(importeCantidad)", "divisa = False And codigoFormaPago <> 4 " & vbCrLf & _
                                               "And restringirCambio0 = 1")) Then
                    lTotalTC += dtmExpresion.Compute("Sum(importeCantidad)", "divisa = False And codigoFormaPago <> 4 " & vbCrLf & _
                                               "And restringirCambio0 = 1")
                End If

                'Calcula en base a Pesos
                If Not IsDBNull(dtmExpresion.Compute("Sum(importeCantidad)", "divisa = False ")) Then
                    lTotal += dtmExpresion.Compute("Sum(importeCantidad)", "divisa = False  ")
                End If

                'Calcula en base a USD
                If Not IsDBNull(dtmExpresion.Compute("Sum(Total)", "divisa = True And tipoCambio > 0 And codigoFormaPago = 4  " & vbCrLf & _
                                               "And restringirCambio0 = 0")) Then
                    ' Foreign-currency rows with form code 4 and a positive rate add only to
                    ' lTotalRestaCambio0; the lTotalTC and lTotal sums below filter code 4 out.
                    lTotalRestaCambio0 += dtmExpresion.Compute("Sum(Total)", "divisa = True And tipoCambio > 0 And codigoFormaPago = 4 " & vbCrLf & _
                                               "And restringirCambio0 = 0")
                End If

                'Calcula en base a USD
                If Not IsDBNull(dtmExpresion.Compute("Sum(Total)", "divisa = True And tipoCambio > 0 And codigoFormaPago <> 4 " & vbCrLf & _
                                               "And restringirCambio0 = 1")) Then
                    lTotalTC += dtmExpresion.Compute("Sum(Total)", "divisa = True And tipoCambio > 0 And codigoFormaPago <> 4 " & vbCrLf & _
                                               "And restringirCambio0 = 1")
                End If

                'Calcula en base a USD
                If Not IsDBNull(dtmExpresion.Compute("Sum(Total)", "divisa = True And tipoCambio > 0 And codigoFormaPago <> 4 ")) Then
                    lTotal += dtmExpresion.Compute("Sum(Total)", "divisa = True And tipoCambio > 0 And codigoFormaPago <> 4 ")
                End If

                'Calcula en base a USD
                If Not IsDBNull(dtmExpresion.Compute("Sum(importeCantidad)", "divisa = True And tipoCambio <= 0 And " & vbCrLf & _
                            "codigoFormaPago <> 4 And restringirCambio0 = 0")) Then
                    ' Foreign-currency rows without a usable exchange rate are added by their raw
                    ' importeCantidad.
                    lTotalRestaCambio0 += dtmExpresion.Compute("Sum(importeCantidad)", "divisa = True And tipoCambio <= 0 And " & vbCrLf & _
                            "codigoFormaPago <> 4 And restringirCambio0 = 0")
                End If

                If Not IsDBNull(dtmExpresion.Compute("Sum(importeCantidad)", "divisa = True And tipoCambio <= 0 And " & vbCrLf & _
                            "codigoFormaPago <> 4 And restringirCambio0 = 1")) Then
                    lTotalTC += dtmExpresion.Compute("Sum(importeCantidad)", "divisa = True And tipoCambio <= 0 And " & vbCrLf & _
                            "codigoFormaPago <> 3 And restringirCambio0 = 1")
                End If

                If Not IsDBNull(dtmExpresion.Compute("Sum(importeCantidad)", "divisa = True And tipoCambio <= 0 And codigoFormaPago <> 4")) Then
                    lTotal += dtmExpresion.Compute("Sum(importeCantidad)", "divisa = True And tipoCambio <= 0 And codigoFormaPago <> 4")
                End If


                ' Change is taken only from what change-allowing forms paid beyond the part the
                ' restricted forms leave uncovered. Example with a total of 100: cash 120 gives
                ' 100 − 0 = 100, then 100 − 120 = −20, shown as Cambio $20.00. Card (restricted)
                ' 60 plus cash 50 gives 40 − 50 = −10, Cambio $10.00. Card 130 alone gives −30 ≤
                ' 0, then −0 = 0, so restricted forms never produce change.
                If lTotal <> 0 Then
                    lCambio = lTotalRestaCambio1 - lTotalTC
                    If lCambio <= 0 Then
                        lCambio = lTotalRestaCambio0 * -1
                    ElseIf lCambio > 0 Then
                        lCambio = lCambio - lTotalRestaCambio0
                    Else
                        lCambio = 0
                    End If
                Else
                    ' With no payments at all, the whole sale total is owed, which shows as
                    ' "Resta" when positive.
                    lCambio = CDbl(lblImporteTotalVenta.Text)
                End If
            Else
                ' Credit sales display the sale total as paid and never show change.
                lTotal = CDbl(lblImporteTotalVenta.Text)
                lCambio = 0
            End If

            ' A positive lCambio means money is still owed ("Resta"); a negative one means change
            ' is due ("Cambio"). At exactly zero, the target is compared with the paid total to
            ' pick the label.
            If lCambio = 0 Then
                If lTotalRestaCambio1 > lTotal Then
                    lblCambio.Appearance.BackColor = lColorFondoFalta
                    Label6.Text = "Resta"
                Else
                    lblCambio.Appearance.BackColor = lColorFondoCambio
                    Label6.Text = "Cambio"
                End If
            ElseIf lCambio > 0 Then
                lblCambio.Appearance.BackColor = lColorFondoFalta
                Label6.Text = "Resta"
            ElseIf lCambio < 0 Then
                lblCambio.Appearance.BackColor = lColorFondoCambio
                Label6.Text = "Cambio"
            End If

            ' The sign of lCambio is carried only by the label and colour; the amount is shown as
            ' an absolute value.
            lblTotalPago.Text = Format(lTotal, "$ ###,###,##0.00")
            lblCambio.Text = Format(Math.Abs(lCambio), "$ ###,###,##0.00")
            lPresionaEscape = False
            lAbortaAfterColEdit = False
            lCantidadAnterior = ""
        Catch ex As Exception
            Throw New Exception("Error al tratar de calcular los pagos.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the amount paid with change-restricting forms, using the same three filters as
    ''' lTotalTC in CalculaPagos but also excluding the given form code, so it covers only the other
    ''' restricted forms. Rows with code 4 are always excluded, and the result is 0 when nothing
    ''' matches. The integer code is concatenated straight into each filter string.
    ''' </summary>
    Public Function CalculaImporteFPRestringenCambio(ByVal codigoFormaPago As Integer) As Double
        Try
            Dim lTotal As Double
            lTotal = 0
            Dim dtmExpresion As DataTable
            dtmExpresion = FormasPagoDS1.FormasPagoCapturaDT.Copy
            dtmExpresion.Columns.Add("Total", Type.GetType("System.Double"))
            dtmExpresion.Columns("Total").Expression = "importeCantidad * tipoCambio"
            dtmExpresion.Columns("Total").DefaultValue = 0

            'Calcula en base a Pesos
            If Not IsDBNull(dtmExpresion.Compute("Sum(importeCantidad)", "divisa = False And codigoFormaPago <> 4 " & vbCrLf & _
                                          "And restringirCambio0 = 1 And codigoFormaPago <> " & codigoFormaPago)) Then
                lTotal += dtmExpresion.Compute("Sum(importeCantidad)", "divisa = False And codigoFormaPago <> 4 " & vbCrLf & _
                                           "And restringirCambio0 = 1 And codigoFormaPago <> " & codigoFormaPago)
            End If
            'Calcula en base a USD
            If Not IsDBNull(dtmExpresion.Compute("Sum(Total)", "divisa = True And tipoCambio > 0 And codigoFormaPago <> 4 " & vbCrLf & _
                                           "And restringirCambio0 = 1 And codigoFormaPago <> " & codigoFormaPago)) Then
                lTotal += dtmExpresion.Compute("Sum(Total)", "divisa = True And tipoCambio > 0 And codigoFormaPago <> 4 " & vbCrLf & _
                                           "And restringirCambio0 = 1 And codigoFormaPago <> " & codigoFormaPago)
            End If
            'Calcula en base a USD
            If Not IsDBNull(dtmExpresion.Compute("Sum(importeCantidad)", "divisa = True And tipoCambio <= 0 And " & vbCrLf & _
               "codigoFormaPago <> 4 And restringirCambio0 = 1 And codigoFormaPago <> " & codigoFormaPago)) Then
                lTotal += dtmExpresion.Compute("Sum(importeCantidad)", "divisa = True And tipoCambio <= 0 And " & vbCrLf & _
               "codigoFormaPago <> 4 And restringirCambio0 = 1 And codigoFormaPago <> " & codigoFormaPago)
            End If

            CalculaImporteFPRestringenCambio = lTotal
        Catch ex As Exception
            Throw New Exception("Error al tratar de calcular el importe de las formas de pago que restringen el cambio.", ex)
        End Try

    End Function

    ''' <summary>
    ''' Turns the pressed key into a character and looks for the first payment row whose teclaRapida
    ''' matches, doubling single quotes for the Select filter. If that row is not already the
    ''' current one, it moves the grid to that row's amount column.
    ''' </summary>
    Private Sub BuscarTecla(ByVal Tecla As Keys)
        Try
            Dim lFila As Object
            lFila = grdFormasPago.Row

            Dim lFilas() As ModuloCatalogos.FormasPagoDS.FormasPagoCapturaDTRow
            lFilas = FormasPagoDS1.FormasPagoCapturaDT.Select("teclaRapida = '" & Replace(CStr(ChrW(Tecla)), "'", "''") & "'")

            If lFilas.Length > 0 Then

                Dim lFilaEncontrada As ModuloCatalogos.FormasPagoDS.FormasPagoCapturaDTRow
                lFilaEncontrada = lFilas(0)

                Dim lIndice As Integer
                lIndice = FormasPagoDS1.FormasPagoCapturaDT.Rows.IndexOf(lFilaEncontrada)
                If lIndice <> lFila Then
                    With grdFormasPago
                        ' Closes any open cell edit before the current row changes.
                        If .EditActive Then
                            .EditActive = False
                        End If
                        If .Item(lIndice, "teclaRapida") <> "" Then
                            .Row = lIndice
                            .Col = lcolImporte
                            ' Rows with form code 4 get a locked amount column; all other rows
                            ' unlock it and open the editor right away.
                            If .Item(.Row, lcolCodigoFormaPago) = "4" Then
                                .Splits(0).DisplayColumns(.Col).Locked = True
                            Else
                                .Splits(0).DisplayColumns(.Col).Locked = False
                                .EditActive = True
                            End If

                        End If
                    End With
                End If
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de buscar la tecla rapida.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sends a direct EMV card sale through lclsPagoTarjeta, using connection and merchant settings
    ''' from the configuration plus fixed country, card medium, store and MXN currency values, then
    ''' branches on the response text. On "approved" it prints the voucher and returns True. On
    ''' "denied" or "error" it shows a message and returns False, and any other response text leaves
    ''' the default False. dbgEndOperation runs after any response but is skipped if an exception
    ''' occurs.
    ''' </summary>
    Private Function pagoConTarjetaCDP(importe As Double, fileWriter As StreamWriter, caracteresCortarPapel As String, folioVenta As String) As Boolean
        Try

            Dim url As String = lClsConfiguracionGeneral.prURLCDP
            Dim user As String = lClsConfiguracionGeneral.prUsuarioCDP
            Dim pass As String = lClsConfiguracionGeneral.prContrasenaCDP
            Dim cia As String = "USR"
            Dim branch As String = lClsConfiguracionGeneral.prCompaniaCDP
            Dim serial As String = lClsConfiguracionGeneral.prBranchCDP
            Dim country As String = "MEX"
            Dim medio As String = "V/MC"
            Dim merchant As String = lClsConfiguracionGeneral.prMerchantCDP
            Dim folio As String = folioVenta
            Dim tienda As String = "11"
            Dim moneda As String = "MXN"
            Dim productos As String = ""
            Dim numOperacion As String = Nothing
            Dim seguridad As String = Nothing

            lclsPagoTarjeta.sndVtaDirectaEMV(user, pass, cia, branch, serial, country,
                                                    medio, merchant, folio, tienda,
                                                    moneda, productos, numOperacion,
                                                    seguridad)



            Dim respuesta As String = lclsPagoTarjeta.getRspDsResponse()
            If respuesta = "approved" Then
                Dim voucher As String = lclsPagoTarjeta.getRspVoucher()
                ' Line feeds become spaces, and the voucher is split on '@' into the pieces passed
                ' to imprimirVoucher.
                Dim voucherMod As String = Replace(voucher, vbLf, " ")

                Dim arr() As String
                arr = voucherMod.Split("@")

                ' The panel shows the response, the operation number and the authorization code
                ' returned by the terminal.
                lblMensaje.Text = "Respuesta: " & lclsPagoTarjeta.getRspDsResponse() & vbCrLf
                lblMensaje.Text &= "Nro. Operación: " & lclsPagoTarjeta.getRspOperationNumber() & vbCrLf
                lblMensaje.Text &= "Autorización: " & lclsPagoTarjeta.getRspAuth()
                lclsVentas.imprimirVoucher(arr, lClsConfiguracionGeneral)
                pagoConTarjetaCDP = True
            ElseIf respuesta = "denied" Then
                lblMensaje.Text = "DENEGADO"
                mostrarMensaje("Respuesta: " & lclsPagoTarjeta.getRspDsResponse(), cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                pagoConTarjetaCDP = False
            ElseIf respuesta = "error" Then
                lblMensaje.Text = "ERROR " & lclsPagoTarjeta.getRspCdError()
                mostrarMensaje("Respuesta: " & lclsPagoTarjeta.getRspDsError(), cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)
                pagoConTarjetaCDP = False
            End If

            lclsPagoTarjeta.dbgEndOperation()
        Catch ex As Exception
            Throw New Exception("Error al tratar de cobrar con la tarjeta", ex)
        End Try
    End Function

    ''' <summary>
    ''' Puts the card panel back to its initial prompt with a zero amount to pay.
    ''' </summary>
    Private Sub limpiarPnlPagoTarjeta()
        Try
            lblMensaje.Text = "Inserte chip o deslice tarjeta..."
            lblMontoAPagar.Text = "$ 0.00"
        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar panel de tarjeta", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Shows or hides the electronic prescription panel. While it is visible, the capture,
    ''' totalize, pending, quote, customer and benefits buttons and the entry box are disabled, and
    ''' they are re-enabled when it is hidden.
    ''' </summary>
    Private Sub mostrarPanelRecetaElectronica(mostrar As Boolean)
        Try
            pnlRecetaElectronica.Visible = mostrar
            btnSupr.Enabled = Not mostrar
            btnF4CantidadProductos.Enabled = Not mostrar
            btnCambiarCliente.Enabled = Not mostrar
            btnRecetaElectronica.Enabled = Not mostrar
            btnCotizacion.Enabled = Not mostrar
            btnF9Pendiente.Enabled = Not mostrar
            btnF12Totalizar.Enabled = Not mostrar
            txtEntradaDatos.Enabled = Not mostrar
            btnProgramaBeneficios.Enabled = Not mostrar

        Catch ex As Exception
            Throw New Exception("Error al tratar de mostrar el panel de receta electrónica", ex)
        End Try
    End Sub

End Class
