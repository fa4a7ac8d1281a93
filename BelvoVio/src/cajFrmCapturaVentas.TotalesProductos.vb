' Keeps the running figures of a point-of-sale capture screen: it fills or updates sale detail
' rows with price, discount, IVA and commission amounts, sums those rows into totals, checks
' prescription and payment data, and switches the screen to payment capture. AgregaProducto and
' the three ActualizaProducto overloads write rows of VentasDS1.VentasDetDT, and two of the
' overloads also adjust the matching row in ldtVentasCopia. Totales reads those rows into the
' form-level fields lSubTotal, lDescuento, lIva, lCopago and lRedondeo and into the total labels.
' ValidaDatos loads FormasPagoCapturaDT, and TotalizarVenta, called from MostrarFormasPago, writes
' the totals into it. Each method rethrows any failure as a new exception with a Spanish message
' and the original as inner exception.
Option Explicit On
Imports System.Data.SqlClient
Imports ModuloCatalogos
Imports ModuloVentas
Imports ModuloInventarios
Imports C1.Win.C1TrueDBGrid
Imports C1.Win.C1List
Imports Janus.Windows.UI.Tab
Imports System.IO.Ports
Imports SyteTia
Imports System.Net.Mail
Imports System.Xml.Serialization
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Windows.Forms

Imports solmeLia
Partial Public Class cajFrmCapturaVentas
    Inherits cnfFrmBase

    ''' <summary>
    ''' Sums the detail rows into the form's total fields and labels, so it must run again after any
    ''' row change before TotalizarVenta reuses lSubTotal and lRedondeo.
    ''' </summary>
    Private Sub Totales(ByVal tipoPrecio As String)
        Try
            Dim dtTotales2 As DataTable
            Dim filtro As String = ""
            Dim filtroCant As String = ""
            ' Both filters keep only rows whose codigoRelacionado is non-empty; rows where it is
            ' null also fail the comparison and are left out of every sum.
            filtro = "codigoRelacionado <> ''"
            filtroCant = "codigoRelacionado <> ''"

            ' A copy is used so the computed columns below are added to a throwaway table, not to
            ' the table bound to the sale.
            dtTotales2 = VentasDS1.VentasDetDT.Copy

            dtTotales2.Columns.Add("TotalSubTotal", Type.GetType("System.Double"))
            ' Per-row line total, for example 2 units at 58.00 give 116.00.
            dtTotales2.Columns("TotalSubTotal").Expression = "precioUnitarioConIva * cantidad"
            dtTotales2.Columns("TotalSubTotal").DefaultValue = 0

            dtTotales2.Columns.Add("TotalDescuento", Type.GetType("System.Double"))
            dtTotales2.Columns("TotalDescuento").Expression = "importeTotalDescuento * cantidad"
            dtTotales2.Columns("TotalDescuento").DefaultValue = 0

            dtTotales2.Columns.Add("TotalDescuentoConIva", Type.GetType("System.Double"))
            dtTotales2.Columns("TotalDescuentoConIva").Expression = "importeDescuentoConIva * cantidad"
            dtTotales2.Columns("TotalDescuentoConIva").DefaultValue = 0

            dtTotales2.Columns.Add("TotalIva", Type.GetType("System.Double"))
            dtTotales2.Columns("TotalIva").Expression = "importeTasaIva * cantidad"
            dtTotales2.Columns("TotalIva").DefaultValue = 0


          
            ' Sum returns DBNull when no row matches the filter, so that case falls back to
            ' showing zero in the unit format.
            If Not IsDBNull(VentasDS1.VentasDetDT.Compute("Sum(cantidad)", filtroCant)) Then
                ' A fractional total picks the bulk format: 2.5 gives Mod 1 = 0.5, so the bulk
                ' format is used, while 3 gives 0 and the unit format.
                If VentasDS1.VentasDetDT.Compute("Sum(cantidad)", filtroCant) Mod 1 > 0 Then
                    lblCantidadArticulos.Text = Format(VentasDS1.VentasDetDT.Compute("Sum(cantidad)", filtroCant), FORMATCantProductosGranel)
                Else
                    lblCantidadArticulos.Text = Format(VentasDS1.VentasDetDT.Compute("Sum(cantidad)", filtroCant), FORMATCantProductosUnidad)
                End If
            Else
                lblCantidadArticulos.Text = Format(0, FORMATCantProductosUnidad)
            End If

            


            ' Each total below is rounded to two decimals, or set to 0 when the filtered sum is
            ' DBNull because no row qualifies.
            If Not IsDBNull(dtTotales2.Compute("Sum(TotalSubTotal)", filtro)) Then
                lSubTotal = Math.Round(dtTotales2.Compute("Sum(TotalSubTotal)", filtro), 2)
            Else
                lSubTotal = 0
            End If

            If Not IsDBNull(dtTotales2.Compute("Sum(TotalDescuento)", filtro)) Then
                lDescuento = Math.Round(dtTotales2.Compute("Sum(TotalDescuento)", filtro), 2)
            Else
                lDescuento = 0
            End If

            If Not IsDBNull(dtTotales2.Compute("Sum(TotalIva)", filtro)) Then
                lIva = Math.Round(dtTotales2.Compute("Sum(TotalIva)", filtro), 2)
            Else
                lIva = 0
            End If

            If Not IsDBNull(dtTotales2.Compute("Sum(importeCopago)", filtro)) Then
                lCopago = Math.Round(dtTotales2.Compute("Sum(importeCopago)", filtro), 2)
            Else
                lCopago = 0
            End If

            ' The rounding amount comes from lClsBase.Redondear applied to the two-decimal
            ' subtotal and the configured prRedondeo setting. It is added to the subtotal for the
            ' displayed sale total.
            lRedondeo = Math.Round(lClsBase.Redondear(Math.Round(lSubTotal, 2), lClsConfiguracionGeneral.prRedondeo), 2)

            lblImporteTotalVenta.Text = Format(Math.Round(lSubTotal, 2) + lRedondeo, "$ ###,###,##0.00")
            ' The savings label shows the summed discount only.
            lblAhorro.Text = Format(Math.Round(lDescuento, 2), "$ ###,###,##0.00")

        Catch ex As Exception
            Throw New System.Exception("Error al tratar de calcular los totales.", ex)
        End Try
    End Sub
    '*****************************************************************************
    'FECHA DE INICIO:	NOVIEMBRE 2011
    'ESTE PROCEDIMIEN SE USA PARA: PONER LOS DATOS DEL PRODUCTO EN LA DATAROW DEL DETALLE
    '*****************************************************************************
    Private Sub ActualizaProducto(ByVal cantidad As Double, ByVal unidad As Short, ByRef DRVentasDet As ModuloVentas.VentasDS.VentasDetDTRow, ByVal importeComision As Double, ByVal porcentajeComision As Double, ByVal descuentoXVolumen As Boolean, ByVal porcentajeDescuento As Double)
        ' Adds cantidad to the row's existing quantity and then recalculates its money fields, so
        ' calling it twice with 1 leaves the row 2 units higher.
        Try
            Dim drFiltro() As ModuloVentas.VentasDS.VentasDetDTRow

            With DRVentasDet
                .cantidad = .cantidad + cantidad
                .porcentajeDescuento = porcentajeDescuento
                ' Discount per unit is the public price times the percentage, with the rate
                ' rounded to four places: 100.00 at 10% gives 10.0000.
                .importeDescuento = Math.Round(.precioPublicoVenta * Math.Round(.porcentajeDescuento / 100, 4), 4)
                ' IVA is taken out of a price that already includes it: with precioUnitario 116,
                ' no discount and 16%, 116 - 116/1.16 leaves 16.0000.
                .importeTasaIVA = Math.Round(.precioUnitario - .importeDescuento, 4) - Math.Round((.precioUnitario - .importeDescuento) / (1 + Math.Round(.porcentajeTasaIVA / 100, 4)), 4)
                .precioUnitarioConIva = .precioPublicoVenta
                .importeDescuentoConIva = 0


                ' A fixed commission amount takes priority over a percentage. When both are zero
                ' or negative the row keeps whatever importeComision it already had.
                If importeComision > 0 Then
                    .importeComision = Math.Round(importeComision, 4)
                ElseIf porcentajeComision > 0 Then
                    .importeComision = Math.Round((.precioUnitario - .importeDescuento + .importeTasaIVA) * Math.Round(porcentajeComision / 100, 4), 4)
                End If
                .descuentoXVolumen = descuentoXVolumen
                '20180813-- se agrega para calcular costos
                agregarLotesCaducidad(.codigoProducto, .codigoRelacionado, .cantidad, False, False)
            End With

            ' The copy table gets the same quantity increase on the first row with the same
            ' codigoRelacionado. AcceptChanges then leaves that table with no pending row changes.
            drFiltro = ldtVentasCopia.Select("codigoRelacionado = '" & DRVentasDet.codigoRelacionado & "'")
            If drFiltro.Length > 0 Then
                drFiltro(0).cantidad = drFiltro(0).cantidad + cantidad
            End If
            ldtVentasCopia.AcceptChanges()

        Catch ex As Exception
            Throw New System.Exception("Error al tratar de actualizar el producto.", ex)
        End Try
    End Sub

    'PRECIOS DE MAYOREO
    Private Sub ActualizaProducto(ByVal porcentajeDescuento As Double, ByVal precio As Double, ByVal importeComision As Double, ByVal porcentajeComision As Double, ByRef DRVentasDet As ModuloVentas.VentasDS.VentasDetDTRow, ByVal descuentoXVolumen As Boolean)
        ' Applies a new price and discount to an existing row without touching its quantity or
        ' ldtVentasCopia. The given precio is stored unchanged as both public and unit price
        ' before discount and IVA are recalculated.
        Try
            With DRVentasDet
                .porcentajeDescuento = porcentajeDescuento
                .precioPublicoVenta = precio
                .precioUnitario = precio
                .importeDescuento = Math.Round(.precioPublicoVenta * Math.Round(.porcentajeDescuento / 100, 4), 4)
                .importeTasaIVA = Math.Round(.precioUnitario - .importeDescuento, 4) - Math.Round((.precioUnitario - .importeDescuento) / (1 + Math.Round(.porcentajeTasaIVA / 100, 4)), 4)
                .precioUnitarioConIva = .precioPublicoVenta
                .importeDescuentoConIva = 0

                If importeComision > 0 Then
                    .importeComision = Math.Round(importeComision, 4)
                ElseIf porcentajeComision > 0 Then
                    .importeComision = Math.Round((.precioUnitario - .importeDescuento + .importeTasaIVA) * Math.Round(porcentajeComision / 100, 4), 4)
                End If
                .descuentoXVolumen = descuentoXVolumen
                ' Lot and expiry data is refreshed with the row's current quantity, which this
                ' overload leaves unchanged.
                agregarLotesCaducidad(.codigoProducto, .codigoRelacionado, .cantidad, False, False)
            End With

        Catch ex As Exception
            Throw New System.Exception("Error al tratar de actualizar el producto.", ex)
        End Try
    End Sub

    Private Sub ActualizaProducto(ByRef DRVentasDet As ModuloVentas.VentasDS.VentasDetDTRow, ByVal cantidad As Double, ByVal porcentajeDescuento As Double, ByVal importeComision As Double, ByVal porcentajeComision As Double, ByVal descuentoXVolumen As Boolean)
        ' Unlike the first overload, sets the quantity to cantidad instead of adding to it. The
        ' copy row in ldtVentasCopia gets the same absolute value.
        Try
            Dim drFiltro() As ModuloVentas.VentasDS.VentasDetDTRow
            With DRVentasDet
                .porcentajeDescuento = porcentajeDescuento
                .cantidad = cantidad
                .importeDescuento = Math.Round(.precioPublicoVenta * Math.Round(.porcentajeDescuento / 100, 4), 4)
                .importeTasaIVA = Math.Round(.precioUnitario - .importeDescuento, 4) - Math.Round((.precioUnitario - .importeDescuento) / (1 + Math.Round(.porcentajeTasaIVA / 100, 4)), 4)
                .precioUnitarioConIva = .precioPublicoVenta
                .importeDescuentoConIva = 0
                If importeComision > 0 Then
                    .importeComision = Math.Round(importeComision, 4)
                ElseIf porcentajeComision > 0 Then
                    .importeComision = Math.Round((.precioUnitario - .importeDescuento + .importeTasaIVA) * Math.Round(porcentajeComision / 100, 4), 4)
                End If

                .descuentoXVolumen = descuentoXVolumen
                agregarLotesCaducidad(.codigoProducto, .codigoRelacionado, .cantidad, False, False)
            End With

            drFiltro = ldtVentasCopia.Select("codigoRelacionado = '" & DRVentasDet.codigoRelacionado & "'")
            If drFiltro.Length > 0 Then
                drFiltro(0).cantidad = cantidad
            End If
            ldtVentasCopia.AcceptChanges()

        Catch ex As Exception
            Throw New System.Exception("Error al tratar de actualizar el producto.", ex)
        End Try
    End Sub


    Private Sub AgregaProducto(ByVal codigoRelacionado As String, ByVal descripcion As String, ByVal codigoProducto As Integer, ByRef DRVentasDet As ModuloVentas.VentasDS.VentasDetDTRow, ByVal cantidad As Double, ByVal precio As Double, ByVal porcentajeDescuento As Double, ByVal porcentajeTasaIVA As Double, ByVal codigoTasaIVA As Short, ByVal costoUnitario As Double, ByVal tiempoAire As Boolean, ByVal unidad As Short, ByVal precioPublicoVenta As Double, ByVal importeComision As Double, ByVal porcentajeComision As Double, ByVal descuentoXVolumen As Boolean, ByVal ubicacionInventario As String, ByVal importeMaximoPublico As Double, ByVal porcDescuento As Double, ByVal importeTotalDescuento As Double)
        ' DRVentasDet must be a new row not yet in VentasDetDT, because adding a row that already
        ' belongs to the table raises an error.
        Try
            With DRVentasDet
                .codigoRelacionado = codigoRelacionado
                .codigoProducto = codigoProducto
                .codigoSucursal = lClsConfiguracionGeneral.prCodigoSucursal
                .renglon = 0
                .folioVenta = ""
                .descripcion = descripcion
                .cantidad = cantidad
                ' Per-unit prices are scaled by unidad, for example precio 12.50 with unidad 6
                ' stores 75.00. The public, maximum and total discount amounts get the same
                ' scaling.
                .precioUnitario = precio * unidad
                .porcentajeDescuento = porcentajeDescuento
                .porcentajeTasaIVA = porcentajeTasaIVA
                .codigoTasaIVA = codigoTasaIVA
                .costoUnitario = costoUnitario
                .tiempoAire = tiempoAire
                .folioFactura = ""
                .unidad = unidad
                .precioPublicoVenta = precioPublicoVenta * unidad
                .importeDescuento = Math.Round(.precioPublicoVenta * Math.Round(.porcentajeDescuento / 100, 4), 4)
                ' IVA is worked out only when the Grava_IVA field read through
                ' lclsProductos.prUnRegistro is true. Otherwise the row carries zero IVA even if
                ' porcentajeTasaIVA is set.
                If lclsProductos.prUnRegistro(Productos.campo.Grava_IVA) Then
                    .importeTasaIVA = Math.Round(.precioUnitario - .importeDescuento, 4) - Math.Round((.precioUnitario - .importeDescuento) / (1 + Math.Round(.porcentajeTasaIVA / 100, 4)), 4)
                Else
                    .importeTasaIVA = 0
                End If
                .precioUnitarioConIva = Math.Round(precioPublicoVenta * unidad, 2)
                ' Discount including IVA, for example 75.00 at 10% with 16% IVA gives 75 × 0.10 ×
                ' 1.16 = 8.70.
                .importeDescuentoConIva = Math.Round(.precioPublicoVenta * Math.Round(.porcentajeDescuento / 100, 4) * (1 + Math.Round(.porcentajeTasaIVA / 100, 4)), 2)
                .precioMaximoPublico = importeMaximoPublico * unidad
                .porcDescuento = porcDescuento
                .importeTotalDescuento = importeTotalDescuento * unidad
                If importeComision > 0 Then
                    .importeComision = Math.Round(importeComision, 4)
                ElseIf porcentajeComision > 0 Then
                    .importeComision = Math.Round((.precioUnitario - .importeDescuento + .importeTasaIVA) * Math.Round(porcentajeComision / 100, 4), 4)
                End If
                .descuentoXVolumen = descuentoXVolumen
                .ubicacionInventario = ubicacionInventario '20170720
                '20180813 se agrea para sacar costos 
                agregarLotesCaducidad(.codigoProducto, .codigoRelacionado, .cantidad, False, False)
            

            End With

            VentasDS1.VentasDetDT.AddVentasDetDTRow(DRVentasDet)

            ' The table has just received a row, so the pending-sale button always gets this
            ' caption and image here.
            If VentasDS1.VentasDetDT.Rows.Count > 0 Then
                btnF9Pendiente.Text = "<F9> Agregar venta pendiente"
                btnF9Pendiente.Appearance.Image = My.Resources.Downloads_Folder
            End If

        Catch ex As Exception
            Throw New System.Exception("Error al tratar de agregar un producto.", ex)
        End Try
    End Sub


    ''' <summary>
    ''' Checks the doctor's licence number, name and address in that order. The first empty box
    ''' shows its message, takes focus and makes the check return False; text made only of spaces
    ''' passes.
    ''' </summary>
    Private Function ValidaReceta() As Boolean
        Try
            If txtCedula.Text = "" Then
                mostrarMensaje("Capture la cédula del médico", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                txtCedula.Focus()
                Return False
            End If
            If txtNombreDoctor.Text = "" Then
                mostrarMensaje("Capture el nombre del médico", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                txtNombreDoctor.Focus()
                Return False
            End If
            If txtDomicilioDoctor.Text = "" Then
                mostrarMensaje("Capture la dirección del médico", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                txtDomicilioDoctor.Focus()
                Return False
            End If

            Return True
        Catch ex As Exception
            Throw New System.Exception("Error al tratar de validar los datos.", ex)
        End Try
    End Function

    Private Function ValidaDatos() As Boolean
        '20171124+++++++++++++++++++++++++++++++++++++++
        'Verifica que se cargue una forma de pago
        Dim isValid As Boolean
        Dim drFiltro() As FormasPagoDS.FormasPagoCapturaDTRow

        Try
            ' Reloads the payment options on every call. The argument given to fillData depends on
            ' whether either card payment option is on, on the sale type and on the credit flag.
            clsFormasPago = New FormasPago(lcnConexion)

            FormasPagoDS1.FormasPagoCapturaDT.Clear()

            If lClsConfiguracionGeneral.prPagoConTarjetaCDP = False And lClsConfiguracionGeneral.prPagoConTarjetaLDI = False Then
                If lTipoVenta = "C" Then
                    clsFormasPago.fillData(FormasPagoDS1.FormasPagoCapturaDT, 5) 'efectivo
                ElseIf lTipoVenta = "R" And esCredito = True Then
                    clsFormasPago.fillData(FormasPagoDS1.FormasPagoCapturaDT, 7) 'credito

                    ' For credit sales the current payment grid row gets the displayed total text
                    ' as its importe, and the change is committed at once.
                    grdFormasPago.Item(grdFormasPago.Row, "importe") = lblImporteTotalVenta.Text
                    grdFormasPago.UpdateData()
                    FormasPagoDS1.FormasPagoCapturaDT.AcceptChanges()
                ElseIf lTipoVenta = "R" And esCredito = False Then
                    clsFormasPago.fillData(FormasPagoDS1.FormasPagoCapturaDT, 5) 'efectivo
                End If
            Else
                If lTipoVenta = "C" Then
                    clsFormasPago.fillData(FormasPagoDS1.FormasPagoCapturaDT, 8) 'efectivo
                    picTD.Visible = False
                ElseIf lTipoVenta = "R" And esCredito = True Then
                     clsFormasPago.fillData(FormasPagoDS1.FormasPagoCapturaDT, 7) 'credito

                    grdFormasPago.Item(grdFormasPago.Row, "importe") = lblImporteTotalVenta.Text
                    grdFormasPago.UpdateData()
                    FormasPagoDS1.FormasPagoCapturaDT.AcceptChanges()
                ElseIf lTipoVenta = "R" And esCredito = False Then
                    clsFormasPago.fillData(FormasPagoDS1.FormasPagoCapturaDT, 8) 'efectivo
                    picTD.Visible = False
                End If
            End If


            ' A sale type other than C or R loads nothing, so it ends here with message 42 and
            ' focus back on the entry box.
            If FormasPagoDS1.FormasPagoCapturaDT.Rows.Count = 0 Then
                mostrarMensaje(42)
                txtEntradaDatos.Focus()
                Return False
            End If

            drFiltro = FormasPagoDS1.FormasPagoCapturaDT.Select("codigoFormaPago = 4")

            '20171124------------------------------------------------------------

            Return True
        Catch ex As Exception
            Throw New System.Exception("Error al tratar de validar los datos.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Hides the product grid and shows the payment panel. The order matters because TotalizarVenta
    ''' needs the payment rows loaded by ValidaDatos and the totals from Totales.
    ''' </summary>
    Private Sub MostrarFormasPago()
        Try

            grdProductos.Visible = False

            grdFormasPago.MarqueeStyle = MarqueeEnum.HighlightCell
            pnlFormasPago.Visible = True
            txtEntradaDatos.Visible = False
            txtEntradaDatos.Value = ""
            InicializaObjetos()
            ActivaDesactivaBotones(False)
            TotalizarVenta(lTipoPrecio)
            pnlFormasPago.Focus()
            grdFormasPago.Focus()
            ' The pending capture quantity and amount are cleared so that entry in the payment
            ' grid starts from zero.
            lCantidadAnterior = 0

            lImporteCaptura = 0

            ' On credit sales the grid's edit mode is switched off, so the filled amount is not
            ' being edited.
            If esCredito = True Then
                grdFormasPago.EditActive = False
            End If
        Catch ex As Exception
            Throw New System.Exception("Error al tratar de mostrar la forma de pago.", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Copies the current total into the payment rows. It relies on lSubTotal and lRedondeo from
    ''' the last Totales call and on a matching row already being present in FormasPagoCapturaDT.
    ''' </summary>
    Private Sub TotalizarVenta(ByVal tipoPrecio As String)
        Dim drFormasPago() As FormasPagoDS.FormasPagoCapturaDTRow
        Dim drFormasPago2() As FormasPagoDS.FormasPagoCapturaDTRow

        Try

            lblImporteTotalVenta.Text = Format((Math.Round(lSubTotal, 2) + lRedondeo), "$ ###,###,##0.00")


            ' A credit sale needs a row with codigoFormaPago 4. Indexing element 0 fails when none
            ' is loaded, and that failure comes back as the wrapped exception.
            If lTipoVenta = "R" And rbCredito.Checked Then
                esCredito = True
                lblCambio.Appearance.BackColor = lColorFondoCambio

                drFormasPago = FormasPagoDS1.FormasPagoCapturaDT.Select("codigoFormaPago = 4")

                ' The numeric total is parsed back from the label text, and 0 is used when the
                ' text is not numeric. importe keeps a formatted copy of the same figure.
                drFormasPago(0).importeCantidad = Math.Round(CDbl(IIf(IsNumeric(lblImporteTotalVenta.Text), lblImporteTotalVenta.Text, 0)), 2)
                drFormasPago(0).importe = drFormasPago(0).importeCantidad.ToString("###,###,##0.00")
            ElseIf lTipoVenta = "C" Then
                esCredito = False
                drFormasPago2 = FormasPagoDS1.FormasPagoCapturaDT.Select("codigoFormaPago = 1")

                drFormasPago2(0).importeCantidad = Math.Round(CDbl(IIf(IsNumeric(lblImporteTotalVenta.Text), lblImporteTotalVenta.Text, 0)), 2)
                drFormasPago2(0).importe = drFormasPago2(0).importeCantidad.ToString("###,###,##0.00")
                FormasPagoDS1.FormasPagoCapturaDT.AcceptChanges()
                '20172409------------------------
                CalculaPagos()
                '-----------------------------------
            End If

            grdFormasPago.Col = lcolImporte
        Catch ex As Exception
            Throw New System.Exception("Error al tratar de poner los totales.", ex)
        End Try

    End Sub


End Class
