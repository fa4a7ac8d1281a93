' Event handlers for an invoice-capture form in two areas. One area takes a customer from txtRFC,
' adds sales from the sales grid, saves, and maps function keys to the form's buttons. The other
' area lists electronic invoices for a date range, rebuilds the detail of the selected invoice
' from its stored XML, looks one up by folio, and cancels one. Several handlers share form-level
' flags: lAbortaChange mutes txtRFC validation during programmatic clears, and lSuprimeProducto
' records the delete mode. Guardar is called before leaving the capture (closing, switching to the
' invoice list), and its outcome decides whether the action goes ahead.
Imports System.Xml
Imports ModuloVentas.FacturasDS
Imports System.Web.Services.Protocols
Imports Torvavan.ConexionSQL
Imports C1.Win.C1Input

Partial Public Class cajFrmRegistroFacturas
    Inherits BelvoVio.cnfFrmBase

#Region "Facturacion"

    Private Sub txtRFC_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtRFC.Validating
        Try
            Dim lRFC As String
            Dim lencontro As Boolean
            ' lAbortaChange is raised only while txtRFC is cleared in code, as in
            ' btnBuscarFactura_Click, so that reset does not run a lookup or show a validation
            ' message.
            If lAbortaChange Then
                Exit Sub
            End If

            With txtRFC
                If .Text = "" Then
                    Exit Sub
                End If

                ' Tag holds the last value that passed validation. Leaving the field again without
                ' changing it skips the customer lookup, so the loaded data and any captured sales
                ' stay as they are.
                If .Value.ToString = .Tag.ToString Then
                    Exit Sub
                End If

                ' This compares against the masked control's blank text, so an untouched mask
                ' counts as empty just like the case above.
                If .Text = "             " Then
                    Exit Sub
                End If
                ' On success, Tag records the accepted value so the check above can skip it later,
                ' and sale capture is turned on. On failure, Tag is cleared and capture is turned
                ' off, so a second exit with the same bad text shows the message again.
                If validaRFC(.Text) Then
                    .Tag = .Text
                    lbCapturarVentas = True
                    ' Each part of the fixed-width text is trimmed and the parts are joined, so
                    ' padding inside the mask is dropped. For example, "ABC 123456XYZ" has a
                    ' padded fourth position; "ABC" and "123456XYZ" join to "ABC123456XYZ", which
                    ' is the key passed to traeDatos.
                    lRFC = Trim(Mid(.Text, 1, 4)) & Trim(Mid(.Text, 5, 9))

                    lencontro = traeDatos(lRFC)

                    txtFiltro.Enabled = True

                    If lencontro Then ' Es un cliente ya registrado
                        ' For a known customer of the contado type, the fields are enabled for
                        ' editing. For other known customers, the fields are locked only when
                        ' every address field came back filled. If any is blank, the form is reset
                        ' with Nuevo(True) after the message.
                        If tipoCliente = uTipoCliente.contado Then ' Listado de clientes de tipo Público en General
                            habilitarCampos(True)
                            txtFiltro.Focus()
                            Exit Sub
                        Else
                            If txtRFC.Text.Length = 0 Or txtColonia.Text.Length = 0 Or txtNombreCliente.Text.Length = 0 _
                             Or txtDireccion.Text.Length = 0 Or txtCodigoPostal.Text.Length = 0 _
                             Or txtMunicipioDelegacion.Text.Length = 0 Or txtEstado.Text.Length = 0 Then
                                mostrarMensaje(209)
                                Nuevo(True)
                            Else
                                habilitarCampos(False)
                                txtFiltro.Focus()
                                Exit Sub
                            End If
                        End If
                    Else
                        'Factura General
                        tipoCliente = uTipoCliente.contado
                        ' Any value not found is billed as the general customer with code 1. The
                        ' fields stay editable so the name can be typed, which is why focus goes
                        ' to txtNombreCliente.
                        lCodigoCliente = 1
                        habilitarCampos(True)
                        txtNombreCliente.Focus()
                    End If
                Else
                    .Tag = ""
                    mostrarMensaje(210)
                    txtFiltro.Enabled = False
                    lbCapturarVentas = False
                    Exit Sub
                End If

            End With
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnFacturar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFacturar.Click
        Try
            ' While a saved invoice is being viewed (lConsulta), the button starts a new capture.
            ' Otherwise it calls mostrarPanelFacturacionVentas(False).
            If lConsulta Then
                Nuevo()
            Else
                mostrarPanelFacturacionVentas(False)
            End If


        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

    Private Sub grdListadoVentas_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListadoVentas.DoubleClick
        Try
            ' The count check keeps the grid indexer from reading a row that does not exist. The
            ' folioVenta cell of the current row is handed to agregarVenta, and the panel call
            ' runs only when the sale was added.
            If Me.VentasListadoDS1.ListadoVentasCab.Rows.Count > 0 Then
                If agregarVenta(CStr(grdListadoVentas.Item(grdListadoVentas.Row, "folioVenta"))) Then
                    mostrarPanelFacturacionVentas(False)
                End If
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdListadoVentas_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles grdListadoVentas.PreviewKeyDown
        Try
            ' This is the keyboard twin of the double-click handler. When agregarVenta rejects the
            ' sale, AvanzarControlEnter is cleared so the Enter press is not also used by the
            ' form's Enter-to-advance behaviour.
            If e.KeyCode = Keys.Enter Then
                If Me.VentasListadoDS1.ListadoVentasCab.Rows.Count > 0 Then
                    If agregarVenta(CStr(grdListadoVentas.Item(grdListadoVentas.Row, "folioVenta"))) Then
                        mostrarPanelFacturacionVentas(False)
                    Else
                        AvanzarControlEnter = False
                    End If
                End If
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Try
            Guardar()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub cajFrmRegistroFacturas_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            Dim msgResult As New DialogResult
            ' Guardar is called with msgResult and sets lguardo. The close is cancelled when
            ' nothing was saved and the result is Yes or Cancel. Because And binds tighter than
            ' Or, the condition reads as (not saved and Yes) or (not saved and Cancel). Not saved
            ' with No lets the form close without saving.
            Dim lguardo As Boolean = Guardar(msgResult)
            If Not lguardo And msgResult = Windows.Forms.DialogResult.Yes Or Not lguardo And msgResult = Windows.Forms.DialogResult.Cancel Then
                e.Cancel = True
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub cajFrmRegistroFacturas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            ' Each shortcut calls the same handler as its button, but only while that button is
            ' enabled (and, for F8 and F9, visible). Exit Try leaves once a key is handled. A key
            ' whose guard fails simply reaches End Select, so nothing happens.
            Select Case e.KeyCode
                Case Keys.Escape
                    If pnlFacturaGlobal.Visible Then
                        btnFacturaGlobalCancelar_Click(sender, e)
                        Exit Try
                    End If
                Case Keys.Tab
                    ProcessTabKey(True)
                    Exit Try
                Case Keys.F2
                    btnNuevo_Click(sender, e)
                    Exit Try
                Case Keys.F3
                    If btnBuscar.Enabled Then
                        btnBuscar_Click(sender, e)
                        Exit Try
                    End If
                Case Keys.F4
                    If btnBuscarFactura.Enabled Then
                        btnBuscarFactura_Click(sender, e)
                        Exit Try
                    End If
                ' F5 cycles the period filter of whichever list panel is visible, in the order
                ' week, month, three months, then back to week. The sales list is checked first.
                ' If no radio button in the group is checked, the key does nothing.
                Case Keys.F5
                    If pnlListadoVentas.Visible Then
                        If rbSemana.Checked Then
                            rbMes.Checked = True
                            Exit Try
                        ElseIf rbMes.Checked Then
                            rb3Meses.Checked = True
                            Exit Try
                        ElseIf rb3Meses.Checked Then
                            rbSemana.Checked = True
                            Exit Try
                        End If
                    ElseIf pnlListadoFacturas.Visible Then
                        If rdbFacturaSemana.Checked Then
                            rdbFacturaMes.Checked = True
                        ElseIf rdbFacturaMes.Checked Then
                            rdbFactura3Meses.Checked = True
                        ElseIf rdbFactura3Meses.Checked Then
                            rdbFacturaSemana.Checked = True
                        End If
                        Exit Try
                    End If
                Case Keys.F6
                    If btnFacturar.Enabled Then
                        btnFacturar_Click(sender, e)
                        Exit Try
                    End If
                Case Keys.F7
                    If btnFacturaGlobal.Enabled Then
                        btnFacturaGlobal_Click(sender, e)
                        Exit Try
                    End If
                Case Keys.F8
                    If btnCancelarFactura.Enabled And btnCancelarFactura.Visible Then
                        btnCancelarFactura_Click(sender, e)
                        Exit Try
                    End If
                ' While the global-invoice panel is open, F9 accepts it. Printing takes F9 only
                ' when that panel is hidden.
                Case Keys.F9
                    If pnlFacturaGlobal.Visible Then
                        btnFacturaGlobalAceptar_Click(sender, e)
                        Exit Try
                    ElseIf btnImprimir.Enabled And btnImprimir.Visible Then
                        btnImprimir_Click(sender, e)
                        Exit Try

                    End If
                Case Keys.F12
                    btnGuardar_Click(sender, e)
                    Exit Try
            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

#End Region


#Region "Facturacion electronica"

    Private Sub btnBuscarFactura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarFactura.Click
        Try
            Dim lFechaFin As DateTime = New DateTime(1900, 1, 1)
            Dim lFechaInicio As DateTime = New DateTime(1900, 1, 1)
            Dim lFechaActual As DateTime = lclsFacturacion.FechaActual(lcnConexion, ProyectoBase.ClaseBase.uTipoFecha.fechaHora)
            Dim lclsFacturasElectronicas As New ModuloVentas.Facturas(lcnConexion)
            Dim xDoc As New XmlDocument
            Dim xNodo As XmlNode
            Dim lobjComprobanteElectronico As Object
            Dim lobjComprobante As SyteTia.Comprobante
            Dim lobjComprobanteCFDI As SyteTia.ComproBanteCFDI
            Dim lobjComprobanteCFD2012 As SyteTia.ComprobanteCFD2012
            Dim lobjComprobanteCFDI2012 As SyteTia.ComprobanteCFDI2012
            Dim lobjComprobanteCFCBB As ModuloVentas.ComprobanteCFCBB
            Dim xVersionNodo As String
            Dim i As Integer


            ' When the invoice list is not showing, this button first tries to leave the current
            ' capture. It clears txtRFC under lAbortaChange, empties the form, and opens the list
            ' only when Guardar saved after a Yes, or saved nothing after No or with no dialog
            ' (None). Cancel with nothing saved returns focus to capture.
            If Not pnlListadoFacturas.Visible Then
                Dim lMsgResultado As Byte
                Dim lResultado As Boolean
                lResultado = Guardar(lMsgResultado)

                If (lResultado And lMsgResultado = DialogResult.Yes) Or (Not lResultado And lMsgResultado = DialogResult.No) Or (Not lResultado And lMsgResultado = DialogResult.None) Then
                    lAbortaChange = True
                    txtRFC.Value = ""
                    txtRFC.Tag = ""
                    lAbortaChange = False
                    Limpiar()
                    mostrarPanelListadoFacturas()
                Else
                    If Not lResultado And lMsgResultado = Windows.Forms.DialogResult.Cancel Then
                        txtFiltro.Focus()
                    End If
                End If
                Exit Try
            End If

            ' Despite the names, lFechaInicio is the upper bound (now) and lFechaFin is the lower
            ' bound. They are passed to fillDataListado in the order lower, upper. Month starts at
            ' day 1 of the current month at midnight, and week goes back seven days from now. If
            ' no option is checked, the lower bound keeps its initial 1900 value.
            lFechaInicio = lFechaActual

            If rdbFactura3Meses.Checked Then
                lFechaFin = DateAdd(DateInterval.Month, -3, lFechaActual)
            ElseIf rdbFacturaMes.Checked Then
                lFechaFin = New DateTime(Year(lFechaActual), Month(lFechaActual), 1)
            ElseIf rdbFacturaSemana.Checked Then
                lFechaFin = lFechaInicio.AddDays(-7)
            End If

            If Not lclsFacturacion.fillDataListado(txtFiltroFactura.Text, lClsConfiguracionGeneral.prCodigoSucursal, lFechaFin, lFechaInicio, ldtFacturasListado) Then
                mostrarMensaje(MENSAJE.NO_HAY_INFORMACION)
            Else
                ' Only the grid's current row is expanded. Its first column is the folio used to
                ' fetch the stored electronic record for this branch.
                With grdListadoFacturas
                    ldtFacturasDetalle.Rows.Clear()
                    If .Item(.Row, 0) IsNot Nothing Then
                        If .Item(.Row, 0).ToString <> "" Then
                            If lclsFacturasElectronicas.fillDataElectronica(.Item(.Row, 0).ToString, lClsConfiguracionGeneral.prCodigoSucursal) Then
                                xDoc.LoadXml(lclsFacturasElectronicas.prFacturasElectronicas(ModuloVentas.Facturas.facturasEletronicas.prcComprobante))
                                xNodo = xDoc.DocumentElement
                                ' The version attribute of the root element picks the class that
                                ' parses the XML: 2.0, 3.0, 2.2 and 3.2 each have their own class,
                                ' and any other value goes to ComprobanteCFCBB. A root without
                                ' that attribute makes Attributes("version") return Nothing, so
                                ' .Value throws and the catch below reports it.
                                xVersionNodo = xNodo.Attributes("version").Value

                                If xVersionNodo = "2.0" Then
                                    lobjComprobante = New SyteTia.Comprobante
                                    lobjComprobante = lobjComprobante.fnCargarComprobanteXml(lclsFacturasElectronicas.prFacturasElectronicas(ModuloVentas.Facturas.facturasEletronicas.prcComprobante))
                                    lobjComprobanteElectronico = lobjComprobante
                                ElseIf xVersionNodo = "3.0" Then
                                    lobjComprobanteCFDI = New SyteTia.ComproBanteCFDI
                                    lobjComprobanteCFDI = lobjComprobanteCFDI.fnCargarComprobanteXml(lclsFacturasElectronicas.prFacturasElectronicas(ModuloVentas.Facturas.facturasEletronicas.prcComprobante))
                                    lobjComprobanteElectronico = lobjComprobanteCFDI
                                ElseIf xVersionNodo = "2.2" Then
                                    lobjComprobanteCFD2012 = New SyteTia.ComprobanteCFD2012
                                    lobjComprobanteCFD2012 = lobjComprobanteCFD2012.fnCargarComprobanteXml(lclsFacturasElectronicas.prFacturasElectronicas(ModuloVentas.Facturas.facturasEletronicas.prcComprobante))
                                    lobjComprobanteElectronico = lobjComprobanteCFD2012
                                ElseIf xVersionNodo = "3.2" Then
                                    lobjComprobanteCFDI2012 = New SyteTia.ComprobanteCFDI2012
                                    lobjComprobanteCFDI2012 = lobjComprobanteCFDI2012.fnCargarComprobanteXml(lclsFacturasElectronicas.prFacturasElectronicas(ModuloVentas.Facturas.facturasEletronicas.prcComprobante))
                                    lobjComprobanteElectronico = lobjComprobanteCFDI2012
                                Else
                                    lobjComprobanteCFCBB = New ModuloVentas.ComprobanteCFCBB
                                    lobjComprobanteCFCBB = lobjComprobanteCFCBB.fnCargarComprobanteXml(lclsFacturasElectronicas.prFacturasElectronicas(ModuloVentas.Facturas.facturasEletronicas.prcComprobante))
                                    lobjComprobanteElectronico = lobjComprobanteCFCBB
                                End If

                                ldtFacturasDetalle.Rows.Clear()

                                ' lobjComprobanteElectronico is typed Object, so Conceptos and its
                                ' members are late-bound. Each parser class must expose Conceptos
                                ' with noIdentificacion, cantidad, unidad, valorUnitario,
                                ' descripcion and importe, or this loop fails at run time. The
                                ' last column of every detail row is set to 0.
                                For i = 0 To lobjComprobanteElectronico.Conceptos.Length - 1
                                    With lobjComprobanteElectronico.Conceptos(i)
                                        ldtFacturasDetalle.AddFacturasDetalleDTRow(.noIdentificacion, .cantidad, .unidad, .valorUnitario, .descripcion, .importe, 0)
                                    End With
                                Next

                            End If
                        End If
                    End If
                End With
            End If
            ' Focus moves to the list whether or not any rows were found.
            grdListadoFacturas.Focus()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

    Private Sub grdListadoFacturas_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListadoFacturas.DoubleClick
        Try
            If Me.ldtFacturasListado.Rows.Count > 0 Then
                ' The first column of the current row is the folio, and it is loaded with the
                ' configured branch code.
                traeFacturaElectronica(CStr(grdListadoFacturas.Item(grdListadoFacturas.Row, 0)), lClsConfiguracionGeneral.prCodigoSucursal)
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub seleccionarFactura(ByVal codigoSucursal As Integer, ByVal folioFactura As String)
        Try
            If lclsFacturacion.fillDataCab(folioFactura, codigoSucursal) Then
                traeDatos(lclsFacturacion.prFacturasCab(ModuloVentas.Facturas.facturasCab.prcCaptura))
            End If
        Catch ex As Exception
            ' The error is wrapped with the original as inner exception and rethrown, so the
            ' calling handler's catch shows it. This method shows no message of its own.
            Throw New Exception("Error al tratar de agregar la factura electronica", ex)
        End Try

    End Sub

    ''' <summary>
    ''' The button toggles a product-delete mode kept in lSuprimeProducto, and the button turns
    ''' IndianRed while the mode is on. It does nothing unless txtFiltro is usable. With no captured
    ''' sales the mode can be switched off but not on.
    ''' </summary>
    Private Sub btnSupr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupr.Click
        Try
            If Not txtFiltro.Enabled Or Not txtFiltro.Visible Then
                Exit Sub
            End If

            If Me.ldtVentasFacturacion.Rows.Count = 0 And Not lSuprimeProducto Then
                Exit Sub
            End If

            If txtFiltro.Text.Trim.Length = 0 And Not lSuprimeProducto Then
                btnSupr.ForeColor = Color.IndianRed
                lSuprimeProducto = True
            ElseIf txtFiltro.Text.Trim.Length = 0 And lSuprimeProducto Then
                lSuprimeProducto = False
                btnSupr.ForeColor = SystemColors.ControlText
            ElseIf (txtFiltro.Text.Trim.Length = 1 And lSuprimeProducto And txtFiltro.SelectionStart = 0) Or (txtFiltro.SelectionLength = txtFiltro.Text.Trim.Length) Then
                lSuprimeProducto = False
                btnSupr.ForeColor = SystemColors.ControlText
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnCancelarFactura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelarFactura.Click
        Try
            Dim lFechaActual As DateTime = lclsFacturacion.FechaActual(lcnConexion, ProyectoBase.ClaseBase.uTipoFecha.fechaHora)
            ' The status of the loaded electronic record decides the action. "C" only shows a
            ' message. "V" asks for confirmation and then cancels. Any other status does nothing.
            ' After a successful cancellation the form is reset with Nuevo(True).
            If lclsFacturacion.hayDatosFacturaElectronica Then
                If lclsFacturacion.prFacturasElectronicas(ModuloVentas.Facturas.facturasEletronicas.prcStatus) = "C" Then
                    mostrarMensaje(211)
                    Exit Try
                Else
                    If lclsFacturacion.prFacturasElectronicas(ModuloVentas.Facturas.facturasEletronicas.prcStatus) = "V" Then
                        If mostrarMensaje(212) = DialogResult.Yes Then
                            If cancelarFactura() Then
                                mostrarMensaje(213)
                                Nuevo(True)
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Function cancelarFactura() As Boolean

        Try
            Dim xDoc As New XmlDocument
            Dim lmsgError As String = ""
            Dim lFechaActual As DateTime
            Dim lTotal As Double = 0
            Dim lFacturasDetalle As New VentasFacturacionDTDataTable

            lFechaActual = lclsFacturacion.FechaActual(lcnConexion, ProyectoBase.ClaseBase.uTipoFecha.fechaHora)

            ' The electronic record is loaded again by the folio shown in lblFolioFactura for the
            ' configured branch. The method returns False when that record cannot be loaded.
            If lclsFacturacion.fillDataElectronica(lblFolioFactura.Text, lClsConfiguracionGeneral.prCodigoSucursal) Then
                xDoc.LoadXml(lclsFacturacion.prFacturasElectronicas(ModuloVentas.Facturas.facturasEletronicas.prcComprobante))
                Dim xNodo As XmlNode = xDoc.DocumentElement
                Dim version As String = xNodo.Attributes("version").Value
                ' Only comprobantes whose version starts with 3.0 or 3.2 go through an external
                ' cancellation service, and both are parsed with ComprobanteCFDI2012. Any other
                ' version is marked cancelled only locally, in the Else branch below.
                If version.StartsWith("3.0") Or version.StartsWith("3.2") Then
                    ' Row 0 of the electronic-invoice configuration must exist here. A blank
                    ' cancellation service path stops the cancellation before anything is sent.
                    If ldtConfiguracionFacturaElectronica.Item(0).webServiceCancelacionProveedor.ToString = "" Then
                        mostrarMensaje("La ruta del web service de cancelación esta en blanco. Revise la configuración.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        Return False
                    End If
                    Dim lobjComprobanteElectronico As New SyteTia.ComprobanteCFDI2012
                    Dim lfolioCancelacion As String
                    lobjComprobanteElectronico = lobjComprobanteElectronico.fnCargarComprobanteXml(lclsFacturacion.prFacturasElectronicas(ModuloVentas.Facturas.facturasEletronicas.prcComprobante))

                    ' The cancellation folio is the folio followed by the serie when a serie is
                    ' present. For example, folio "120" and serie "A" give "120A".
                    If lobjComprobanteElectronico.serie <> Nothing Then
                        lfolioCancelacion = lobjComprobanteElectronico.folio & lobjComprobanteElectronico.serie
                    Else
                        lfolioCancelacion = lobjComprobanteElectronico.folio
                    End If

                    ' This inner handler turns any failure in a provider call or in the local
                    ' cancellation into one message and a False result. Only earlier failures,
                    ' such as XML loading or reading the configuration, reach the outer
                    ' wrap-and-rethrow.
                    Try
                        'Ojo: Aquí se debe especificar el proveedor de timbrado que se está usando
                        Select Case lClsConfiguracionGeneral.prProveedorTimbrado

                            Case SyteTia.Comprobante.tipoProveedorPac.diverza

                                Dim correcto As Boolean = False

                                ' The first provider is called up to ten times (0 To 9), and the
                                ' loop stops at the first success. Every attempt sends the same
                                ' UUID, taken from the first element of Complemento.Any, along
                                ' with the cancellation folio and both parties' values read from
                                ' the comprobante.
                                For respuestas As Integer = 0 To 9
                                    If lobjComprobanteElectronico.CancelarCFDI_Diverza( _
                                                 ldtConfiguracionFacturaElectronica.Item(0).webServiceCancelacionProveedor, _
                                                 ldtConfiguracionFacturaElectronica.Item(0).rutaCertificadoProveedor, _
                                                 lobjComprobanteElectronico.Complemento.Any(0).GetAttribute("UUID"), lfolioCancelacion, lobjComprobanteElectronico.Emisor.rfc, lobjComprobanteElectronico.Receptor.rfc) Then
                                        correcto = True
                                        Exit For
                                    End If
                                Next

                                ' The invoice is marked cancelled in the database only after the
                                ' provider reports success. The current date and the logged user's
                                ' encrypted ID are recorded with it.
                                If correcto Then
                                    lclsFacturacion.cancelarFactura( _
                                                               lclsFacturacion.prFacturasElectronicas(ModuloVentas.Facturas.facturasEletronicas.prcFolio), _
                                                               lClsConfiguracionGeneral.prCodigoSucursal, _
                                                               lFechaActual, lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado)
                                Else
                                    mostrarMensaje("Diverza: No se ha podido cancelar la factura, intente más tarde", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                    Return False
                                End If

                            Case SyteTia.Comprobante.tipoProveedorPac.pax
                                Dim correcto As Boolean = False
                                ' The second provider gets a single attempt, using the URL, user
                                ' and password from the same configuration row.
                                If lobjComprobanteElectronico.CancelarCFDI_PAX(ldtConfiguracionFacturaElectronica.Item(0).urlCancelacionPAX, lobjComprobanteElectronico.Emisor.rfc, lobjComprobanteElectronico.Complemento.Any(0).GetAttribute("UUID"), ldtConfiguracionFacturaElectronica.Item(0).usuarioCancelacionPAX, ldtConfiguracionFacturaElectronica.Item(0).contrasenaCancelacionPAX, False, 20000) Then
                                    correcto = True
                                End If
                                If correcto Then
                                    lclsFacturacion.cancelarFactura( _
                                       lclsFacturacion.prFacturasElectronicas(ModuloVentas.Facturas.facturasEletronicas.prcFolio), _
                                       lClsConfiguracionGeneral.prCodigoSucursal, _
                                       lFechaActual, lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado)
                                Else
                                    mostrarMensaje("No se pudo realizar la cancelación, por favor intente nuevamente.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                    Return False
                                End If


                        End Select

                    Catch ex As Exception
                        mostrarMensaje("No se ha podido cancelar la factura, intente más tarde", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        Return False
                    End Try

                Else
                    lclsFacturacion.cancelarFactura( _
                                               lclsFacturacion.prFacturasElectronicas(ModuloVentas.Facturas.facturasEletronicas.prcFolio), _
                                               lClsConfiguracionGeneral.prCodigoSucursal, _
                                               lFechaActual, lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado)
                End If
            Else
                Return False
            End If
            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de cancelar la factura", ex)
        End Try
    End Function

    Private Sub txtFiltroFactura_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFiltroFactura.KeyDown
    End Sub

    Private Sub txtFiltroFactura_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFiltroFactura.KeyPress
    End Sub

    ''' <summary>
    ''' Enter with non-blank text looks the invoice up by folio. In both outcomes
    ''' AvanzarControlEnter is cleared so Enter does not also move focus. On success the list and
    ''' filter are cleared and focus goes to the invoice's sales grid. On failure the text is
    ''' reselected so the user can retype it.
    ''' </summary>
    Private Sub txtFiltroFactura_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles txtFiltroFactura.PreviewKeyDown
        If e.KeyCode = Keys.Enter Then
            If txtFiltroFactura.Text.Trim.Length > 0 Then
                If traeFacturaElectronica(txtFiltroFactura.Text, lClsConfiguracionGeneral.prCodigoSucursal) Then
                    AvanzarControlEnter = False
                    Me.ldtFacturasListado.Rows.Clear()
                    txtFiltroFactura.Value = ""
                    grdVentasFacturacion.Focus()
                Else
                    AvanzarControlEnter = False
                    txtFiltroFactura.Focus()
                    txtFiltroFactura.SelectAll()
                End If
            End If
        End If
    End Sub


#End Region

End Class
