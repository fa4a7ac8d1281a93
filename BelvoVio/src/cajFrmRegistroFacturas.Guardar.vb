' Completes the invoice registration form. It saves an invoice built from one or more selected
' sales and handles the sales-search panel, the filter box and the RFC box. Guardar asks for
' confirmation and opens a transaction, takes a folio and fills lclsFacturacion's header,
' consolidated detail, rounding and electronic-invoice records. It then builds the comprobante
' through crearFacturaElectronica, marks the source sales with the invoice number, persists
' everything, commits and prints. Form-level state links the handlers: lCodigoCliente,
' lAbortaChange, lSuprimeProducto and the tables ldtVentasListadoDet and ldtVentasFacturacion. A
' client must be chosen before btnBuscar lists sales, and changing the RFC after a client is
' loaded goes through Guardar.
Imports Infragistics.Win.UltraWinTabControl
Imports ProyectoBase
Imports ModuloVentas
Imports ModuloInventarios
Imports ModuloCompras
Imports ModuloCatalogos
Imports Torvavan.TI
Imports ProyectoBase.ClaseBase
Imports System.ServiceProcess
Imports Microsoft.Office.Interop
Imports SyteTia
Imports PXSecurity

Partial Public Class cajFrmRegistroFacturas

    Inherits cnfFrmBase

#Region "Declaraciones"


#End Region


#Region "Imprimir Factura"

    ''' <summary>
    ''' Builds the print preview dialog in code with a 400x300 client area and a 375x250 minimum
    ''' size. It replaces whatever instance PrintPreviewDialog1 held, so it must run before the
    ''' dialog is used.
    ''' </summary>
    Private Sub InitializePrintPreviewDialog()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        ' 
        ' PrintPreviewDialog1 
        ' 
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Location = New System.Drawing.Point(29, 29)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.MinimumSize = New System.Drawing.Size(375, 250)
        Me.PrintPreviewDialog1.UseAntiAlias = True
    End Sub

    ''' <summary>
    ''' Renders each page of document as one fixed line of text in 35-point Arial at the top-left
    ''' corner, and the Using block disposes the font once the page is drawn. HasMorePages is never
    ''' set, so printing stops after a single page.
    ''' </summary>
    Private Sub document_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles document.PrintPage
        Dim line As String = "In document_PrintPage method."

        Using printFont As Font = New Font("Arial", 35, FontStyle.Regular)
            e.Graphics.DrawString(line, printFont, System.Drawing.Brushes.Black, 0, 0)
        End Using
    End Sub

#End Region

#Region "DECLARACION DE FUNCIONES LOCALES"
    ''' <summary>
    ''' Returns True only when the user confirms, validation passes and lclsFacturacion.Guardar
    ''' succeeds. respuesta reports the button chosen, or None when nothing changed, so callers such
    ''' as txtRFC_TextChanged can tell a declined save from a failed one.
    ''' </summary>
    Public Function Guardar(Optional ByRef respuesta As DialogResult = DialogResult.None) As Boolean
        Dim lRetorno As Boolean
        ' Set immediately after CommitTran so the Catch block knows not to roll back a transaction
        ' that has already been committed.
        Dim lblnTransaccionConfirmada As Boolean = False

        Try
            Dim lstrNumeroFactura As String = ""
            Dim ldtImporteRedondeo As New DataTable
            Dim ldtTemp As New DataTable

            'Inicio de proceso de guardar
            If Not cambios() Then
                ' With no pending changes, no prompt is shown and the caller receives False with
                ' None, which txtRFC_TextChanged handles the same way as a declined save.
                respuesta = DialogResult.None
                Return False
            End If
            Select Case mostrarMensaje(mensajes.msgGuardarInsert) 'Pregunta si desea guardar los cambios
                Case DialogResult.Yes 'Si desea guardar los cambios 
                    respuesta = DialogResult.Yes
                    ' If validation fails, the function returns False with respuesta already set
                    ' to Yes, and no transaction has been opened yet.
                    If validaDatosAntesGuardar() Then
                        'Comienza la transaccion
                        Dim ldatFechaSistema As Date
                        Dim lintCont As Integer
                        Dim lstrImportesRedondeo As String
                        Dim lblnResultadoGuardar As Boolean
                        Dim lstrMetodosPago As String
                        Dim lstrNumeroFacturaSAT As String

                        With lclsFacturacion
                            ' Every write from here up to CommitTran runs inside this transaction.
                            ' The system date is read through the same connection, and that one
                            ' timestamp goes on both the header and the electronic-invoice record.
                            lcnConexion.BeginTran()
                            ldatFechaSistema = lclsFacturacion.FechaActual(lcnConexion, ClaseBase.uTipoFecha.fechaHora)

                            ' obtenerFolioFactura fills lstrNumeroFactura by reference. On failure
                            ' only the transaction is rolled back and the form keeps its data,
                            ' unlike the later comprobante failure, which also calls Nuevo.
                            If Not obtenerFolioFactura(lstrNumeroFactura) Then
                                'Encerar variables en caso de error
                                lcnConexion.RollbackTran()
                                Return False
                            End If

                            'SI EL ENCABEZADO YA TIENE DATOS NO SE AGREGA UN NUEVO ITEM_CAB_COT
                            If Not .hayDatosCab() Then
                                'CREANDO EL ENCABEZADO
                                .AddItemCab("", 0, Today.Date, "", "", 0, 0, 0, 0, 0, "", Today.Date, "")
                            End If

                            ' The header row is created once with placeholder values if missing,
                            ' and each field is then overwritten here. The RFC read from txtRFC is
                            ' reused later for the cash-customer record.
                            Dim lstrRFC As String
                            lstrRFC = txtRFC.Value

                            'CREANDO EL ENCABEZADO
                            .prFacturasCab(.facturasCab.numeroFactura) = lstrNumeroFactura
                            .prFacturasCab(.facturasCab.RFC) = lstrRFC
                            .prFacturasCab(.facturasCab.codigoSucursal) = lClsConfiguracionGeneral.prCodigoSucursal
                            .prFacturasCab(.facturasCab.fechaHora) = ldatFechaSistema
                            .prFacturasCab(.facturasCab.tipoComprobante) = "C" '"INGRESO"
                            ' Header totals come from the first row of ldtFacturasTotales, so that
                            ' table must already hold a computed row when saving.
                            .prFacturasCab(.facturasCab.subTotal) = ldtFacturasTotales(0).subTotal
                            .prFacturasCab(.facturasCab.descuento) = ldtFacturasTotales(0).descuento
                            .prFacturasCab(.facturasCab.importeImpuesto) = ldtFacturasTotales(0).IVA
                            .prFacturasCab(.facturasCab.importeRetencion) = 0

                            .prFacturasCab(.facturasCab.estado) = "V"
                            .prFacturasCab(.facturasCab.observaciones) = txtObservaciones.Text

                            Dim ldbPrecioUnitario As Double
                            Dim ldbPorcDescuento As Double
                            Dim ldbCantProducto As Double
                            Dim lintCorrelativo As Integer
                            Dim ldbImporteDescuento As Double
                            Dim ldbImporteImpuesto As Double

                            'Inicilizacion de Variables
                            ldbPrecioUnitario = 0
                            ldbPorcDescuento = 0
                            ldbCantProducto = 0
                            lintCorrelativo = 1

                            ldbImporteDescuento = 0
                            ldbImporteImpuesto = 0

                            'Llena el detalle
                            .prFacturasDetDT.Rows.Clear()
                            Dim ldrVentasListadoDet() As VentasDS.VentasDetDTRow

                            ' Consolidates the sale lines. Each line with a positive quantity is
                            ' grouped with all lines sharing its codigoProducto and
                            ' porcentajeTasaIVA, and one detail row is written for the first line
                            ' of each group. Later lines of that group are skipped because the
                            ' Select on prFacturasDetDT already finds the row, e.g. the filter
                            ' "codigoProducto=5 AND porcentajeTasaIVA=16".
                            For lintCont = 0 To ldtVentasListadoDet.Rows.Count - 1
                                Dim ldrFacturas As VentasDS.VentasDetDTRow
                                ldrFacturas = ldtVentasListadoDet(lintCont)

                                If ldrFacturas.cantidad > 0 Then
                                    If lclsFacturacion.prFacturasDetDT.Select("codigoProducto=" & ldrFacturas.codigoProducto.ToString() & " AND porcentajeTasaIVA=" & ldrFacturas.porcentajeTasaIVA.ToString()).Length = 0 Then

                                        'Obteniendo el precio del articulo

                                        ldrVentasListadoDet = ldtVentasListadoDet.Select("codigoProducto=" & ldrFacturas.codigoProducto.ToString() & " AND porcentajeTasaIVA=" & ldrFacturas.porcentajeTasaIVA.ToString)

                                        ldbPrecioUnitario = 0
                                        ldbCantProducto = 0
                                        ldbPorcDescuento = 0

                                        'Ciclo que suma las cantidades del mismo producto y los items del kit
                                        For lint As Integer = 0 To ldrVentasListadoDet.Length - 1
                                            ' This group comes from a Select that does not filter
                                            ' by quantity, so lines of the same product and rate
                                            ' with zero or negative quantity are summed as well.
                                            Dim lrowKIT As VentasDS.VentasDetDTRow = ldrVentasListadoDet(lint)
                                            ldbPrecioUnitario += lrowKIT.cantidad * lrowKIT.precioUnitario
                                            ldbPorcDescuento += lrowKIT.cantidad * lrowKIT.porcentajeDescuento
                                            ldbCantProducto += lrowKIT.cantidad
                                        Next
                                        ' Quantity-weighted averages. For example, 2 units at
                                        ' 10.00 with a 10% discount plus 1 unit at 16.00 with no
                                        ' discount give a price of (20+16)/3 = 12.00 and a
                                        ' discount of 20/3 ≈ 6.67%.
                                        ldbPrecioUnitario = ldbPrecioUnitario / ldbCantProducto
                                        ldbPorcDescuento = ldbPorcDescuento / ldbCantProducto

                                        ' Discount and tax are per-unit amounts taken from the
                                        ' averaged price and are not multiplied by quantity.
                                        ' Continuing the example, the discount is 12 × 0.0667 ≈
                                        ' 0.80, and 16% IVA on 12 − 0.80 gives about 1.79.
                                        ldbImporteDescuento = ldbPrecioUnitario * (ldbPorcDescuento / 100)
                                        ldbImporteImpuesto = (ldbPrecioUnitario - ldbImporteDescuento) * (ldrFacturas.porcentajeTasaIVA / 100)

                                        'Insertando el detalle
                                        lclsFacturacion.prFacturasDetDT.AddFacturasDetDTRow(lstrNumeroFactura, _
                                                                                            lClsConfiguracionGeneral.prCodigoSucursal, _
                                                                                            ldrFacturas.codigoProducto, _
                                                                                            lintCorrelativo, _
                                                                                            ldrFacturas.codigoRelacionado, _
                                                                                            ldbCantProducto, _
                                                                                            ldbPrecioUnitario, _
                                                                                            ldbImporteDescuento, _
                                                                                            ldbPorcDescuento, _
                                                                                            0, _
                                                                                            ldrFacturas.porcentajeTasaIVA, _
                                                                                            ldbImporteImpuesto, _
                                                                                            0)
                                    End If
                                End If
                            Next

                            'Obtener el importe de redondeo
                            lstrImportesRedondeo = ""
                            ' Joins the folios of the sales being invoiced into one
                            ' space-separated string, so "V1 V2 " becomes "V1 V2" after the
                            ' trailing space is cut. At least one sale is needed, since with none
                            ' Substring receives a length of −1 and throws into the Catch, which
                            ' rolls back.
                            For Each rowFacturas As FacturasDS.VentasFacturacionDTRow In ldtVentasFacturacion
                                lstrImportesRedondeo &= rowFacturas.folioVenta & " "
                            Next
                            lstrImportesRedondeo = lstrImportesRedondeo.Substring(0, lstrImportesRedondeo.Length - 1)

                            ' The same folio list feeds both the rounding lookup and
                            ' obtenerMetodoDePago. Only the first cell of the first returned row
                            ' is stored as the header's rounding amount.
                            ldtImporteRedondeo = lclsFacturacion.calcularImporteRedondeo(lstrImportesRedondeo)

                            'Grabar segunda parte de la cabecera (importe de redondeo y monedas)
                            .prFacturasCab(.facturasCab.importeRedondeo) = ldtImporteRedondeo.Rows(0).Item(0)

                            lstrMetodosPago = .obtenerMetodoDePago(lstrImportesRedondeo, Me.lCodigoCliente)

                            'VERIFICA SI EXISTE O NO EL ITEM
                            If Not .hayDatosFacturaElectronica() Then
                                .AddItemFacturaElectronica("", 0, "", Now, "", "", Now, "", "")
                            End If

                            Dim lstrComprobanteXML As String

                            ' The number given to crearFacturaElectronica drops everything up to
                            ' the first hyphen: "A-123" becomes "123". Split keeps only the second
                            ' piece, so "A-12-3" yields "12".
                            If lstrNumeroFactura.IndexOf("-") > -1 Then
                                lstrNumeroFacturaSAT = lstrNumeroFactura.Split("-")(1)
                            Else
                                lstrNumeroFacturaSAT = lstrNumeroFactura
                            End If

                            ' A failure here rolls back and also resets the form with Nuevo(True),
                            ' discarding the sales the user had gathered.
                            lblnResultadoGuardar = crearFacturaElectronica(ldatFechaSistema, lstrNumeroFacturaSAT, lstrMetodosPago, False)

                            If Not lblnResultadoGuardar Then
                                'Encerar variables en caso de error
                                lcnConexion.RollbackTran()
                                Nuevo(True)
                                Return False
                            End If

                            lstrComprobanteXML = ""

                            ' The comprobante object for the configured invoicing mode
                            ' (MEDIOSPROPIOS, TERCEROS or any other value) is serialized to XML
                            ' text and stored in the electronic record's codigoBidimencional
                            ' field. The same three-way choice is repeated after commit for
                            ' printing.
                            If lClsConfiguracionGeneral.prFETipoFacturacion = MEDIOSPROPIOS Then
                                lstrComprobanteXML = lclsComprobanteCFD2012.fnComprobanteATextoXml(lclsComprobanteCFD2012)
                            ElseIf lClsConfiguracionGeneral.prFETipoFacturacion = TERCEROS Then
                                lstrComprobanteXML = lclsComprobanteCFDI2012.fnComprobanteATextoXml(lclsComprobanteCFDI2012)
                            Else
                                lstrComprobanteXML = lclsComprobanteCFCBB.fnComprobanteATextoXml(lclsComprobanteCFCBB)
                            End If


                            .prFacturasElectronicas(.facturasEletronicas.numeroFactura) = lstrNumeroFactura
                            .prFacturasElectronicas(.facturasEletronicas.codigoSucursal) = lClsConfiguracionGeneral.prCodigoSucursal
                            .prFacturasElectronicas(.facturasEletronicas.codigoUsuario) = lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado
                            .prFacturasElectronicas(.facturasEletronicas.fechaHora) = ldatFechaSistema
                            .prFacturasElectronicas(.facturasEletronicas.tipoComprobante) = "V" '"INGRESO"
                            .prFacturasElectronicas(.facturasEletronicas.codigoBidimencional) = lstrComprobanteXML

                            'Guardando los datos del cliente contado
                            If tipoCliente = uTipoCliente.contado Then
                                ' Cash-customer data is written only for contado clients whose
                                ' fields changed. The row is created with empty placeholders when
                                ' missing and then overwritten with the form values.
                                If cambiosCliente() Then
                                    'verifica si existe informacion del cliente si no lo crea
                                    If Not .hayDatosClientesContado() Then
                                        .AddItemClientesContado("", "", "", "", "", "", "", "")
                                    End If

                                    lclsFacturacion.prClientesContado(.clientesContado.RFC) = lstrRFC
                                    lclsFacturacion.prClientesContado(.clientesContado.nombre) = txtNombreCliente.Text
                                    lclsFacturacion.prClientesContado(.clientesContado.direccion) = txtDireccion.Text
                                    lclsFacturacion.prClientesContado(.clientesContado.colonia) = txtColonia.Text
                                    lclsFacturacion.prClientesContado(.clientesContado.codigoPostal) = txtCodigoPostal.Text
                                    lclsFacturacion.prClientesContado(.clientesContado.ciudad) = txtCiudad.Text
                                    lclsFacturacion.prClientesContado(.clientesContado.estado) = txtEstado.Text
                                    lclsFacturacion.prClientesContado(.clientesContado.municipio) = txtMunicipioDelegacion.Text
                                End If
                            End If

                            'Actualiza el consecutivo de facturacion
                            lClsConfiguracionGeneral.actualizaConsecutivoFacturaElectronica()

                            ' The consecutive counter is advanced and each source sale is updated
                            ' with the new invoice number before lclsFacturacion.Guardar persists
                            ' the staged invoice. All of this runs between BeginTran and
                            ' CommitTran.
                            For Each rowFacturas As FacturasDS.VentasFacturacionDTRow In ldtVentasFacturacion
                                lclsFacturacion.afectaVentasCab(rowFacturas.folioVenta, lClsConfiguracionGeneral.prCodigoSucursal)
                                lclsFacturacion.afectaVentasDet(rowFacturas.folioVenta, 0, lstrNumeroFactura, lClsConfiguracionGeneral.prCodigoSucursal)
                            Next

                            lblnResultadoGuardar = lclsFacturacion.Guardar(False)

                            If lblnResultadoGuardar Then

                                ' The flag is set right after commit, so an error while printing
                                ' or showing the message no longer causes a rollback. The Catch
                                ' instead reports that the invoice was saved but a later step
                                ' failed.
                                lcnConexion.CommitTran()
                                lblnTransaccionConfirmada = True

                                '----tipo de boleta 1 generara la impresion de tickets
                                If lClsConfiguracionGeneral.prFEimpresionEnTicket Then
                                    ' With ticket printing configured, the invoice goes through
                                    ' ticketFactura; otherwise reporteFactura prints it. Both
                                    ' receive the comprobante for the configured mode.
                                    If lClsConfiguracionGeneral.prFETipoFacturacion = MEDIOSPROPIOS Then
                                        ticketFactura(lclsComprobanteCFD2012, False)
                                    ElseIf lClsConfiguracionGeneral.prFETipoFacturacion = TERCEROS Then
                                        ticketFactura(lclsComprobanteCFDI2012, False)
                                    Else
                                        ticketFactura(lclsComprobanteCFCBB, False)
                                    End If
                                Else
                                    'REGISTROS - Impresion de Facturas
                                    If lClsConfiguracionGeneral.prFETipoFacturacion = MEDIOSPROPIOS Then
                                        reporteFactura(lclsComprobanteCFD2012)
                                    ElseIf lClsConfiguracionGeneral.prFETipoFacturacion = TERCEROS Then
                                        reporteFactura(lclsComprobanteCFDI2012)
                                    Else
                                        reporteFactura(lclsComprobanteCFCBB)
                                    End If
                                End If

                                mostrarMensaje("Factura guardada correctamente con el Folio: '" & lstrNumeroFactura & "'", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)

                                ' The form is cleared for the next invoice only on success. When
                                ' the save fails it keeps its data, so the user can try again.
                                Nuevo(True)
                            Else
                                lcnConexion.RollbackTran()
                                mostrarMensaje("No se pudo guardar la factura.", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                            End If

                            lRetorno = lblnResultadoGuardar

                        End With
                    Else
                        Return False
                    End If
                Case DialogResult.No 'No desea guardar 
                    ' Declining the save discards the pending invoice through Nuevo(True) and
                    ' returns False with No.
                    respuesta = DialogResult.No
                    Nuevo(True)
                    lRetorno = False
                Case DialogResult.Cancel
                    respuesta = DialogResult.Cancel
                    ' lAbortaChange stays True while focus moves to the filter, so guarded change
                    ' handlers such as txtRFC_TextChanged do nothing during the move.
                    lAbortaChange = True
                    txtFiltro.Focus()
                    lAbortaChange = False
                    lRetorno = False
            End Select
        Catch ex As Exception
            ' Unless the invoice was already committed, everything from BeginTran onward is
            ' undone, and the error is rethrown with the original as its inner exception.
            If lblnTransaccionConfirmada Then
                Throw New Exception("La factura se guardó, pero ocurrió un error después de guardarla.", ex)
            End If
            lcnConexion.RollbackTran()
            Throw New Exception("Error al tratar de guardar los datos de la factura.", ex)
        End Try
        Return lRetorno
    End Function

#End Region

#Region "Metodos de eventos creados"

    ''' <summary>
    ''' Six radio buttons from both period groups share this handler, which passes the sender to
    ''' RadioButtonJanusChecked and shows any error instead of propagating it.
    ''' </summary>
    Private Sub rdbTodos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbFacturaSemana.CheckedChanged, rdbFacturaMes.CheckedChanged, rdbFactura3Meses.CheckedChanged, rb3Meses.CheckedChanged, rbMes.CheckedChanged, rbSemana.CheckedChanged
        Try
            RadioButtonJanusChecked(sender)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtFiltro_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFiltro.GotFocus
        Try
            ' Focusing the filter enables btnSupr, whose text color shows the delete mode toggled
            ' in txtFiltro_PreviewKeyDown.
            btnSupr.Enabled = True
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtFiltro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFiltro.KeyDown
        Try

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Delete and Backspace drive a two-state delete mode, kept in lSuprimeProducto and shown by
    ''' btnSupr's color (IndianRed when on). Enter submits the filter text as a sale number to
    ''' agregarVenta.
    ''' </summary>
    Private Sub txtFiltro_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles txtFiltro.PreviewKeyDown
        Try
            Dim lstrFiltro As String = ""
            Dim x As Boolean = True

            ' Delete on an empty box toggles the mode: the first press turns it on and a second
            ' press turns it off.
            If e.KeyCode = Keys.Delete And txtFiltro.Text.Trim.Length = 0 And lSuprimeProducto = False Then
                'Indica que se va a eliminar un producto
                btnSupr.ForeColor = Color.IndianRed
                lSuprimeProducto = True
            ElseIf e.KeyCode = Keys.Delete And txtFiltro.Text.Trim.Length = 0 And lSuprimeProducto Then
                'Si se presiona DELETE y se elimino el producto
                lSuprimeProducto = False
                btnSupr.ForeColor = SystemColors.ControlText
            ElseIf (e.KeyCode = Keys.Delete And txtFiltro.Text.Trim.Length = 1 And lSuprimeProducto And _
                    txtFiltro.SelectionStart = 0) Or _
                   (e.KeyCode = Keys.Delete And txtFiltro.SelectionLength = txtFiltro.Text.Trim.Length) Then
                'Si se presiona DELETE y se elimino el ultimo caracter del producto
                lSuprimeProducto = False
                ' The mode turns off when the last remaining character is deleted from the start,
                ' or when the whole trimmed text is selected; the second case applies even while
                ' the mode is already off.
                btnSupr.ForeColor = SystemColors.ControlText
            ElseIf e.KeyCode = Keys.Back And txtFiltro.Text.Trim.Length = 1 And lSuprimeProducto Then
                'Si se presiona BACKSPACE y se elimino el ultimo caracter del producto
                lSuprimeProducto = False
                btnSupr.ForeColor = SystemColors.ControlText
            ElseIf e.KeyCode = Keys.Enter Then
                'Si ha presionado la tecla ENTER

                If txtFiltro.Text.Trim.Length = 9 Then
                    'Si al buscar una venta no contiene una "V" al inicio del numero, verifica si el usuario no la ha digitado
                    For lintCont As Integer = 0 To txtFiltro.Text.Trim.Length - 1
                        ' A nine-character entry with no "V" anywhere gets one prepended, so
                        ' "000012345" becomes "V000012345" before the lookup.
                        If txtFiltro.Text.Substring(lintCont, 1) = "V" Then
                            x = False
                            Exit For
                        End If
                    Next

                    'Si al verificar la longitud de la cadena no se ha encontrado ninguna "V", se agrega la "V" al numero de la venta
                    If x Then
                        txtFiltro.Value = "V" & txtFiltro.Text
                    End If
                End If

                If txtFiltro.Text.Trim.Length > 0 Then
                    AvanzarControlEnter = False
                    ' If the sale cannot be added, the text is selected so the user can type over
                    ' it directly.
                    If Not agregarVenta(txtFiltro.Text) Then
                        txtFiltro.SelectAll()
                    End If
                End If
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Filter text changes are passed on unchanged to txtConsulta_TextChanged, and any error is
    ''' shown instead of propagated.
    ''' </summary>
    Private Sub txtFiltro_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFiltro.TextChanged
        Try
            txtConsulta_TextChanged(sender, e)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' When the quick-lookup grid was opened for txtFiltro, the returned value becomes the client
    ''' code and column 1 of the current row becomes the client name. The client's data is then
    ''' loaded with traeDatos.
    ''' </summary>
    Private Sub grdConsultaRapida_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdConsultaRapida.DoubleClick
        Try
            If EntradaDatosConsultaRapida = txtFiltro.Name Then
                lCodigoCliente = ConsultaRapidaValorRegresado
                lNombreCliente = grdConsultaRapida(grdConsultaRapida.Row, 1)
                txtFiltro.Text = grdConsultaRapida(grdConsultaRapida.Row, 1)
                traeDatos(lCodigoCliente)
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enter mirrors the double-click for txtFiltro and also serves txtFiltroFactura. For the
    ''' latter, only the client code, name and box text are set, and traeDatos is not called.
    ''' </summary>
    Private Sub grdConsultaRapida_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles grdConsultaRapida.PreviewKeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If EntradaDatosConsultaRapida = txtFiltro.Name Then
                    lCodigoCliente = ConsultaRapidaValorRegresado
                    lNombreCliente = grdConsultaRapida(grdConsultaRapida.Row, 1)
                    txtFiltro.Text = grdConsultaRapida(grdConsultaRapida.Row, 1)
                    traeDatos(lCodigoCliente)
                ElseIf EntradaDatosConsultaRapida = txtFiltroFactura.Name Then
                    lCodigoCliente = ConsultaRapidaValorRegresado
                    lNombreCliente = grdConsultaRapida(grdConsultaRapida.Row, 1)
                    txtFiltroFactura.Text = grdConsultaRapida(grdConsultaRapida.Row, 1)
                End If
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Two-stage button. While the sales panel is hidden, it requires a chosen client (otherwise
    ''' message 208 appears and focus goes to the RFC) and then shows the panel. Once the panel is
    ''' visible, it queries that client's sales for the selected period.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Try
            If pnlListadoVentas.Visible = False Then
                If Me.lCodigoCliente = 0 Then
                    mostrarMensaje(208)
                    Me.txtRFC.Focus()
                    Exit Sub
                End If
                mostrarPanelListadoVentas()
            Else
                'Manda a buscar las ventas de pedido hechas de acuerdo al periodo escogido
                Dim lblnFolio As Boolean = False
                Dim lblnEstado As Boolean = False
                Dim lSemana As Boolean = False
                Dim lMes As Boolean = False
                Dim l3Mes As Boolean = False
                Dim ldatFechaFinal As Date
                Dim ldatFechaInicial As Date
                Dim lstrDevueltas As String = String.Empty
                Dim lintcondicion As Integer
                Dim lstrcondicion As String = ""
                Dim lstrPeriodoFechas As String = ""
                ' Both dates default to 1 January 1900 and are passed unchanged when no period
                ' button is checked.
                ldatFechaInicial = New Date(1900, 1, 1)
                ldatFechaFinal = New Date(1900, 1, 1)

                lSemana = rbSemana.Checked
                lMes = rbMes.Checked
                l3Mes = rb3Meses.Checked

                ' Three months means the first day of the month two months back through now. In
                ' March the start is 1 January, while in January it wraps to 1 November and in
                ' February to 1 December of the previous year.
                If l3Mes Then
                    ldatFechaFinal = Now
                    If Month(Now) < 3 Then
                        If Month(Now) = 1 Then
                            ldatFechaInicial = New Date(Year(Now) - 1, 11, 1)
                        ElseIf Month(Now) = 2 Then
                            ldatFechaInicial = New Date(Year(Now) - 1, 12, 1)
                        Else
                            ldatFechaInicial = New Date(Year(Now) - 1, Month(Now) - 2, 1)
                        End If
                    Else
                        ldatFechaInicial = New Date(Year(Now), Month(Now) - 2, 1)
                    End If
                ElseIf lMes Then
                    ' The month option starts on the first day of the current month, and the week
                    ' option starts exactly seven days before now.
                    ldatFechaInicial = New Date(Year(Now), Month(Now), 1)
                    ldatFechaFinal = Now
                ElseIf lSemana Then
                    ldatFechaFinal = Now
                    ldatFechaInicial = ldatFechaFinal.AddDays(-7)
                End If

                VentasListadoDS1 = lclsVentas.FillData(ldatFechaInicial, ldatFechaFinal, Me.lCodigoCliente, lClsConfiguracionGeneral.prCodigoSucursal, "", 1)

                'Se verifica si hay alguna venta en el periodo, para limpiar los dataset y
                'grillas, sino es asi se muestran los datos en las grillas
                If VentasListadoDS1.ListadoVentasCab.Rows.Count = 0 Then
                    ' With no sales in the period, the tables and both grids are cleared so
                    ' results from an earlier search are not left showing.
                    VentasListadoDS1.ListadoVentasCab.Rows.Clear()
                    VentasListadoDS1.ListadoVentasDet.Rows.Clear()

                    grdListadoVentas.Splits(0).Rows.Clear()
                    grdListadoVentas.Refresh()
                    grdDetalleVenta.Splits(0).Rows.Clear()
                    grdDetalleVenta.Refresh()
                    mostrarMensaje(MENSAJE.NO_HAY_INFORMACION)
                    Exit Sub

                End If

                grdListadoVentas.DataSource = VentasListadoDS1
                grdListadoVentas.DataMember = "ListadoVentasCab"

                grdDetalleVenta.DataSource = VentasListadoDS1
                ' The detail grid binds through the relation from ListadoVentasCab, so it shows
                ' the lines of whichever sale is current in grdListadoVentas.
                grdDetalleVenta.DataMember = "ListadoVentasCab.ListadoVentasCab_ListadoVentasDet"

                FormatoGridListadoVentas()
                FormatoGridDetalleVentas()

                ' When the filter is focused or empty, focus moves to the first sale in the list;
                ' otherwise it returns to the filter with its text selected.
                If txtFiltro.Focused Or txtFiltro.Text.Trim.Length = 0 Then
                    grdListadoVentas.Focus()
                    grdListadoVentas.Row = 0
                Else
                    txtFiltro.Focus()
                    txtFiltro.SelectAll()
                End If
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Changing the RFC while a client is loaded asks, through Guardar, whether to save the current
    ''' invoice. respuesta is a Byte that receives the DialogResult value by reference, and
    ''' exceptions thrown by Guardar are shown by the Catch here.
    ''' </summary>
    Private Sub txtRFC_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRFC.TextChanged
        Dim respuesta As Byte
        Dim lblnResultadoGuardar As Boolean
        Try
            ' The guard lets this handler set txtRFC itself without re-entering the save prompt.
            If lAbortaChange Then Exit Sub

            If lCodigoCliente <> 0 Then
                'Pregunta si se desea guardar los datos cuando se aborta la ventana
                lblnResultadoGuardar = Guardar(respuesta)
                'Verifica segun la respuesta obtenida a traves de la funcion guardar si 
                'se continua con la factura que se tenia o si se empieza una nueva
                If lblnResultadoGuardar And respuesta = DialogResult.Yes Or _
                    Not lblnResultadoGuardar And respuesta = DialogResult.None Or _
                    Not lblnResultadoGuardar And respuesta = DialogResult.No Then
                    ' Because And binds tighter than Or, each line of the condition is one case:
                    ' saved, unchanged or declined. The RFC box and its Tag are blanked and the
                    ' form is cleared. A failed save after Yes matches neither branch and leaves
                    ' the typed RFC in place.
                    lAbortaChange = True
                    txtRFC.Value = ""
                    txtRFC.Tag = ""
                    lAbortaChange = False
                    Limpiar()
                    txtRFC.Focus()
                ElseIf Not lblnResultadoGuardar And respuesta = DialogResult.Cancel Then
                    lAbortaChange = True
                    ' On Cancel the previous RFC kept in Tag is restored, again with the guard set
                    ' so the restore does not prompt again.
                    txtRFC.Value = txtRFC.Tag
                    lAbortaChange = False
                End If
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
#End Region
End Class
