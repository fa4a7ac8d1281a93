' Event handlers for an invoice registration form that print a stored electronic invoice, show the
' line items of the invoice picked in the list grid, and create a global invoice for a day or a
' month. Stored invoice XML is loaded into an XmlDocument only to read the root "version"
' attribute. That value picks one of several comprobante classes, whose fnCargarComprobanteXml
' parses the same XML text again; the result is kept in an untyped variable and used late-bound.
' The global-invoice flow runs in two clicks: btnFacturaGlobal clears the form and opens the
' panel, and btnFacturaGlobalAceptar validates the picked date before calling
' GuardarFacturaGlobal. The lAbortaChange flag is raised around every programmatic change to
' txtRFC.
Imports ModuloVentas.VentasDS
Imports ModuloVentas.FacturasDS
Imports ModuloCatalogos.CatalogoDS
Imports ProyectoBase.ClaseBase
Imports C1.Win.C1Input

Imports SyteTia
Imports System.Xml

Partial Public Class cajFrmRegistroFacturas
    Inherits BelvoVio.cnfFrmBase

#Region "Constructores"
#End Region


    ''' <summary>
    ''' Acts only when the folio label has text and lclsFacturacion reports electronic invoice data.
    ''' Any exception, including failed XML parsing, ends in mostrarMensaje.
    ''' </summary>
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Try
            ' One instance of each loader class is created because fnCargarComprobanteXml is
            ' called on an instance. Its return value then replaces that instance.
            Dim lariComprobanteCFDI As New Comprobante
            Dim lVenComprobanteAnt As New ModuloVentas.ComprobanteCFCBB
            Dim lariComprobanteCFDI32 As New ComproBanteCFDI
            Dim lariComprobanteCFDI2012 As New ComprobanteCFD2012
            Dim lariComprobanteCFDI2012_x As New ComprobanteCFDI2012

            ' Declared without a type so it can hold whichever comprobante class matched the
            ' version. ticketFactura and reporteFactura receive it as is.
            Dim larrComprobanteFinal
            Dim xmlComprobante As XmlDocument
            xmlComprobante = New XmlDocument()

            If lblFolioFactura.Text.Length > 0 AndAlso lclsFacturacion.hayDatosFacturaElectronica Then

                xmlComprobante.LoadXml(lclsFacturacion.prFacturasElectronicas(ModuloVentas.Facturas.facturasEletronicas.comprobanteXML))
                Dim root As XmlNode = xmlComprobante.DocumentElement
                ' The attribute indexer returns Nothing when "version" is absent, so reading Value
                ' throws and control goes to the Catch.
                Dim vVersion As String = root.Attributes("version").Value


                ' Matching is by exact text. For example, a root with version="3.2" is loaded
                ' through ComprobanteCFDI2012 and "2.2" through ComprobanteCFD2012.
                If vVersion = "2.0" Then
                    lariComprobanteCFDI = lariComprobanteCFDI.fnCargarComprobanteXml(lclsFacturacion.prFacturasElectronicas(ModuloVentas.Facturas.facturasEletronicas.comprobanteXML))
                    larrComprobanteFinal = lariComprobanteCFDI
                ElseIf vVersion = "2.2" Then
                    lariComprobanteCFDI2012 = lariComprobanteCFDI2012.fnCargarComprobanteXml(lclsFacturacion.prFacturasElectronicas(ModuloVentas.Facturas.facturasEletronicas.comprobanteXML))
                    larrComprobanteFinal = lariComprobanteCFDI2012
                ElseIf vVersion = "3.0" Then
                    lariComprobanteCFDI32 = lariComprobanteCFDI32.fnCargarComprobanteXml(lclsFacturacion.prFacturasElectronicas(ModuloVentas.Facturas.facturasEletronicas.comprobanteXML))
                    larrComprobanteFinal = lariComprobanteCFDI32
                ElseIf vVersion = "3.2" Then
                    lariComprobanteCFDI2012_x = lariComprobanteCFDI2012_x.fnCargarComprobanteXml(lclsFacturacion.prFacturasElectronicas(ModuloVentas.Facturas.facturasEletronicas.comprobanteXML))
                    larrComprobanteFinal = lariComprobanteCFDI2012_x
                ElseIf vVersion = "1.0" Then
                    lVenComprobanteAnt = lVenComprobanteAnt.fnCargarComprobanteXml(lclsFacturacion.prFacturasElectronicas(ModuloVentas.Facturas.facturasEletronicas.comprobanteXML))
                    larrComprobanteFinal = lVenComprobanteAnt
                End If

                ' The configuration flag picks ticket output, with False as ticketFactura's second
                ' argument, or the report output.
                If lClsConfiguracionGeneral.prFEimpresionEnTicket Then
                    ticketFactura(larrComprobanteFinal, False)
                Else
                    reporteFactura(larrComprobanteFinal)
                End If
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enter loads the invoice whose key is in column 0 of the current grid row, for the configured
    ''' branch. It is ignored while the listing table is empty.
    ''' </summary>
    Private Sub grdListadoFacturas_PreviewKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles grdListadoFacturas.PreviewKeyDown
        Try
            If e.KeyCode = Keys.Enter AndAlso ldtFacturasListado.Rows.Count > 0 Then
                traeFacturaElectronica(grdListadoFacturas.Item(grdListadoFacturas.Row, 0), lClsConfiguracionGeneral.prCodigoSucursal)
            End If
        Catch ex As Exception
            mostrarMensaje(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds ldtFacturasDetalle from the concepts of the invoice in the newly selected row. A
    ''' separate Facturas object is used here, so the invoice held in lclsFacturacion stays as it
    ''' was.
    ''' </summary>
    Private Sub grdListadoFacturas_RowColChange(ByVal sender As System.Object, ByVal e As C1.Win.C1TrueDBGrid.RowColChangeEventArgs) Handles grdListadoFacturas.RowColChange
        Try

            Dim lclsFacturasClase As New ModuloVentas.Facturas(lcnConexion)
            Dim xmlComprobante As New System.Xml.XmlDocument

            ' Fires only when the row really changed. Moving between columns of the same row keeps
            ' the current detail.
            If e.LastRow <> grdListadoFacturas.Row Then
                With grdListadoFacturas
                    ' Column 0 must be non-null and non-empty before the lookup. When
                    ' fillDataElectronica returns False, the detail table is left untouched.
                    If .Item(.Row, 0) IsNot Nothing Then
                        If .Item(.Row, 0).ToString <> "" Then
                            If lclsFacturasClase.fillDataElectronica(.Item(.Row, 0).ToString, lClsConfiguracionGeneral.prCodigoSucursal) Then
                                xmlComprobante.LoadXml(lclsFacturasClase.prFacturasElectronicas(ModuloVentas.Facturas.facturasEletronicas.comprobanteXML))

                                Dim root As XmlNode = xmlComprobante.DocumentElement
                                Dim vComprobanteFE As String = root.Attributes("version").Value

                                ' Typed As Object so the Conceptos loop below can read any of the
                                ' comprobante classes late-bound.
                                Dim larrComprobanteCFDI As Object
                                Dim lariComprobante As Comprobante
                                Dim lariComprobanteCFDI32 As ComproBanteCFDI
                                Dim lariComprobanteCFDI2012 As ComprobanteCFD2012
                                Dim lariComprobanteCFDI2012_X As ComprobanteCFDI2012
                                Dim lVencmpCFCBB As ModuloVentas.ComprobanteCFCBB


                                ' Unlike btnImprimir, every version other than the four listed,
                                ' "1.0" included, falls to ModuloVentas.ComprobanteCFCBB.
                                If vComprobanteFE = "2.0" Then
                                    lariComprobante = New Comprobante
                                    lariComprobante = lariComprobante.fnCargarComprobanteXml(lclsFacturasClase.prFacturasElectronicas(ModuloVentas.Facturas.facturasEletronicas.comprobanteXML))
                                    larrComprobanteCFDI = lariComprobante
                                ElseIf vComprobanteFE = "3.0" Then
                                    lariComprobanteCFDI32 = New ComproBanteCFDI
                                    lariComprobanteCFDI32 = lariComprobanteCFDI32.fnCargarComprobanteXml(lclsFacturasClase.prFacturasElectronicas(ModuloVentas.Facturas.facturasEletronicas.comprobanteXML))
                                    larrComprobanteCFDI = lariComprobanteCFDI32
                                ElseIf vComprobanteFE = "2.2" Then
                                    lariComprobanteCFDI2012 = New ComprobanteCFD2012
                                    lariComprobanteCFDI2012 = lariComprobanteCFDI2012.fnCargarComprobanteXml(lclsFacturasClase.prFacturasElectronicas(ModuloVentas.Facturas.facturasEletronicas.comprobanteXML))
                                    larrComprobanteCFDI = lariComprobanteCFDI2012
                                ElseIf vComprobanteFE = "3.2" Then
                                    lariComprobanteCFDI2012_X = New ComprobanteCFDI2012
                                    lariComprobanteCFDI2012_X = lariComprobanteCFDI2012_X.fnCargarComprobanteXml(lclsFacturasClase.prFacturasElectronicas(ModuloVentas.Facturas.facturasEletronicas.comprobanteXML))
                                    larrComprobanteCFDI = lariComprobanteCFDI2012_X
                                Else
                                    lVencmpCFCBB = New ModuloVentas.ComprobanteCFCBB
                                    lVencmpCFCBB = lVencmpCFCBB.fnCargarComprobanteXml(lclsFacturasClase.prFacturasElectronicas(ModuloVentas.Facturas.facturasEletronicas.comprobanteXML))
                                    larrComprobanteCFDI = lVencmpCFCBB
                                End If

                                ' The detail table is cleared and then refilled with one row per
                                ' concept. For example, three Conceptos give three rows in their
                                ' original order, each ending with a fixed 0.
                                ldtFacturasDetalle.Rows.Clear()
                                For nConcepto As Integer = 0 To larrComprobanteCFDI.Conceptos.Length - 1
                                    Dim vConcepto = larrComprobanteCFDI.Conceptos(nConcepto)
                                    ldtFacturasDetalle.AddFacturasDetalleDTRow(vConcepto.noIdentificacion, vConcepto.cantidad, vConcepto.unidad, vConcepto.valorUnitario, vConcepto.descripcion, vConcepto.importe, 0)

                                Next
                            End If
                        End If
                    End If


                End With

            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

#Region "FacturaGlobal"
    ''' <summary>
    ''' Runs only while the panel is hidden. Guardar returns whether it saved and sets
    ''' lintResultadoMsg by reference. The panel opens after a save answered Yes, or when nothing
    ''' was saved and the answer was No or None. Cancel without a save only moves focus to the date
    ''' picker, and any other combination does nothing.
    ''' </summary>
    Private Sub btnFacturaGlobal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFacturaGlobal.Click
        Dim lintResultadoMsg As DialogResult
        Try

            If Not pnlFacturaGlobal.Visible Then

                Dim lbooResultado As Boolean = Guardar(lintResultadoMsg)

                If (lbooResultado And lintResultadoMsg = Windows.Forms.DialogResult.Yes) Or _
                    (Not lbooResultado And lintResultadoMsg = Windows.Forms.DialogResult.No) Or _
                    (Not lbooResultado And lintResultadoMsg = Windows.Forms.DialogResult.None) Then

                    ' lAbortaChange is true only during the two RFC assignments. Any code that
                    ' reads the flag sees it set just while txtRFC is being reset.
                    lAbortaChange = True
                    Me.txtRFC.Value = ""
                    txtRFC.Tag = ""
                    lAbortaChange = False
                    ' Limpiar runs before the panel is shown, so the panel opens over a cleared
                    ' form.
                    Limpiar()
                    mostrarPanelFacturaGlobal()
                ElseIf Not lbooResultado And lintResultadoMsg = Windows.Forms.DialogResult.Cancel Then
                    dtpFacturaGlobal.Focus()
                End If

            End If
        Catch ex As Exception

            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Validates the picked date according to prFEfacturaGlobal: "M" checks a whole month, and any
    ''' other value checks a single day. Each failed check shows its numbered message and exits
    ''' before anything is saved. The current date and time come from lclsVenta.FechaActual with the
    ''' connection.
    ''' </summary>
    Private Sub btnFacturaGlobalAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFacturaGlobalAceptar.Click
        Try
            Dim lclsClientes As New ModuloCatalogos.Clientes(lcnConexion)

            Dim lclsVenta As New ModuloVentas.Ventas(lcnConexion)
            Dim ldtsVentas As New ModuloVentas.VentasListadoDS
            Dim ldtsVentasDetalle As New ModuloVentas.VentasDS

            Dim lstMensajeVentasRev As String = ""

            Dim ldtFechaActual As Date = lclsVenta.FechaActual(lcnConexion, uTipoFecha.FechaHora)

            ' Monthly mode first rejects a month that already has a monthly global invoice, then a
            ' day that already has a daily one. Only after that are the month's sales loaded.
            If lClsConfiguracionGeneral.prFEfacturaGlobal = "M" Then

                If existeFacturaGlobalMensual(Me.dtpFacturaGlobal.Value) Then
                    mostrarMensaje(256)
                    Exit Sub
                End If

                If existeFacturaGlobalDiaria() Then
                    mostrarMensaje(214)
                    Exit Sub
                End If

                ' The range starts on the 1st of the picked month. The end is the last day of the
                ' picked month.
                ldtsVentas = lclsVentas.FillData(New Date(dtpFacturaGlobal.Value.Year, dtpFacturaGlobal.Value.Month, 1), New Date(dtpFacturaGlobal.Value.Year, dtpFacturaGlobal.Value.Month, 1).AddMonths(1).AddDays(-1), lCodigoCliente, lClsConfiguracionGeneral.prCodigoSucursal, "", 3)

                If ldtsVentas.ListadoVentasCab.Rows.Count = 0 Then
                    mostrarMensaje(257)
                    Exit Sub
                End If

                ' Each listed sale is reloaded into a fresh VentasDS, and its folio is appended
                ' with a trailing space when its header exists and facturado is False. For
                ' example, unbilled folios 10 and 12 give "10 12 ". An empty string means nothing
                ' is left to bill.
                For nVta As Integer = 0 To ldtsVentas.ListadoVentasCab.Rows.Count - 1
                    ldtsVentasDetalle = New ModuloVentas.VentasDS
                    lclsVenta.FillData(ldtsVentas.ListadoVentasCab(nVta).folioVenta, lClsConfiguracionGeneral.prCodigoSucursal, False, ldtsVentasDetalle)

                    If ldtsVentasDetalle.VentasCabDT.Rows.Count > 0 AndAlso Not ldtsVentasDetalle.VentasCabDT(0).facturado Then
                        lstMensajeVentasRev = lstMensajeVentasRev & ldtsVentasDetalle.VentasCabDT(0).folioVenta & " "
                    End If
                Next

                If lstMensajeVentasRev.Length = 0 Then
                    mostrarMensaje(258)
                    Exit Sub
                End If

            Else
                ' Daily mode runs its checks in a different order: the daily check first, then the
                ' day's sales, and the monthly check last.
                If existeFacturaGlobalDiaria() Then
                    mostrarMensaje(214)
                    Exit Sub
                End If

                ldtsVentas = lclsVentas.FillData(dtpFacturaGlobal.Value.Date, dtpFacturaGlobal.Value.Date, lCodigoCliente, lClsConfiguracionGeneral.prCodigoSucursal, "", 3)

                If ldtsVentas.ListadoVentasCab.Rows.Count = 0 Then
                    mostrarMensaje(215)
                    Exit Sub
                End If

                For nVta As Integer = 0 To ldtsVentas.ListadoVentasCab.Rows.Count - 1
                    ldtsVentasDetalle = New ModuloVentas.VentasDS
                    lclsVenta.FillData(ldtsVentas.ListadoVentasCab(nVta).folioVenta, lClsConfiguracionGeneral.prCodigoSucursal, False, ldtsVentasDetalle)

                    If ldtsVentasDetalle.VentasCabDT.Rows.Count > 0 AndAlso Not ldtsVentasDetalle.VentasCabDT(0).facturado Then
                        lstMensajeVentasRev = lstMensajeVentasRev & ldtsVentasDetalle.VentasCabDT(0).folioVenta & " "
                    End If
                Next

                ' This second pass repeats the first with True as the third FillData argument. It
                ' appends to the same string, so the emptiness test below passes if either pass
                ' finds an unbilled sale.
                For nVta As Integer = 0 To ldtsVentas.ListadoVentasCab.Rows.Count - 1
                    ldtsVentasDetalle = New ModuloVentas.VentasDS
                    lclsVenta.FillData(ldtsVentas.ListadoVentasCab(nVta).folioVenta, lClsConfiguracionGeneral.prCodigoSucursal, True, ldtsVentasDetalle)

                    If ldtsVentasDetalle.VentasCabDT.Rows.Count > 0 AndAlso Not ldtsVentasDetalle.VentasCabDT(0).facturado Then
                        lstMensajeVentasRev = lstMensajeVentasRev & ldtsVentasDetalle.VentasCabDT(0).folioVenta & " "
                    End If
                Next

                If lstMensajeVentasRev.Length = 0 Then
                    mostrarMensaje(216)
                    Exit Sub
                End If

                If existeFacturaGlobalMensual(Me.dtpFacturaGlobal.Value) Then
                    mostrarMensaje(256)
                    Exit Sub
                End If
            End If

            ' AndAlso means message 217 is shown only when the picked date equals today's date.
            ' Any answer other than Yes stops the process.
            If dtpFacturaGlobal.Value.Date = ldtFechaActual.Date AndAlso mostrarMensaje(217) <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If

            ' Customer code 1 of the branch supplies the RFC and name shown on the form. The
            ' existence checks use the same customer's RFC. If FillData fails, both fields keep
            ' their current values.
            If lclsClientes.FillData(1, lClsConfiguracionGeneral.prCodigoSucursal) Then

                lAbortaChange = True
                Me.txtRFC.Value = lclsClientes.prUnRegistro(ModuloCatalogos.Clientes.campo.rfc)
                txtRFC.Tag = Me.txtRFC.Text
                lAbortaChange = False

                txtNombreCliente.Value = lclsClientes.prUnRegistro(ModuloCatalogos.Clientes.campo.nombre)
            End If

            ' A False result from GuardarFacturaGlobal resets the form through Nuevo(True).
            If Not GuardarFacturaGlobal() Then

                Nuevo(True)

            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Returns True when the picked day already has a header with the RFC of customer 1, estatus
    ''' "V" and ImporteCopago 0. The day comes straight from dtpFacturaGlobal rather than from a
    ''' parameter. The RFC stays empty when that customer is not found. Errors are rethrown wrapped
    ''' with a message, so the caller's Catch shows them.
    ''' </summary>
    Private Function existeFacturaGlobalDiaria() As Boolean
        Try
            Dim lclsFacturas As New ModuloVentas.Facturas(lcnConexion, 2)
            Dim lclsCliente As New ModuloCatalogos.Clientes(lcnConexion)

            Dim ldtFacturasCabecera As New FacturasCabDTDataTable

            Dim lstRFC As String = ""

            If lclsCliente.FillData(1, lClsConfiguracionGeneral.prCodigoSucursal) Then
                lstRFC = lclsCliente.prUnRegistro(ModuloCatalogos.Clientes.campo.rfc)
            End If

            If lclsFacturas.fillDataCab(dtpFacturaGlobal.Value.Date, lClsConfiguracionGeneral.prCodigoSucursal, ldtFacturasCabecera) Then
                For nFca As Integer = 0 To ldtFacturasCabecera.Rows.Count - 1
                    ' And, not AndAlso, so all three conditions are evaluated for every row.
                    If ldtFacturasCabecera(nFca).RFC = lstRFC And _
                        ldtFacturasCabecera(nFca).estatus = "V" And _
                        ldtFacturasCabecera(nFca).ImporteCopago = 0 Then
                        Return True
                    End If
                Next
            End If

            Return False

        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar la factura global.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Returns True when any header of the month containing fecha, filtered by customer 1's RFC and
    ''' the branch, has estatus "V" and ImporteCopago 1. ImporteCopago 1 here and 0 in the daily
    ''' check is what tells the two kinds apart in these lookups.
    ''' </summary>
    Private Function existeFacturaGlobalMensual(ByVal fecha As Date) As Boolean
        Try
            Dim lclsFacturas As New ModuloVentas.Facturas(lcnConexion, 2)
            Dim lclsCliente As New ModuloCatalogos.Clientes(lcnConexion)

            Dim ldtFacturasCabecera As New FacturasCabDTDataTable

            Dim lstRFC As String = ""

            If lclsCliente.FillData(1, lClsConfiguracionGeneral.prCodigoSucursal) Then
                lstRFC = lclsCliente.prUnRegistro(ModuloCatalogos.Clientes.campo.rfc)
            End If

            ' The end date is the day before the 1st of the following month, with the year taken
            ' after AddMonths. For example, a December fecha gives 1 January of the next year
            ' minus one day, which is 31 December.
            Dim ldtFHasta As Date = New Date(fecha.AddMonths(1).Year, fecha.AddMonths(1).Month, 1).AddDays(-1)
            Dim ldtFDesde As Date = New Date(fecha.Year, fecha.Month, 1)

            If lclsFacturas.fillDataCab(ldtFDesde, ldtFHasta, lstRFC, lClsConfiguracionGeneral.prCodigoSucursal, ldtFacturasCabecera) Then

                For nFca As Integer = 0 To ldtFacturasCabecera.Rows.Count - 1
                    If ldtFacturasCabecera(nFca).estatus = "V" And _
                        ldtFacturasCabecera(nFca).ImporteCopago = 1 Then
                        Return True
                    End If
                Next

            End If

            Return False

        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar la factura global mensual.", ex)
        End Try
    End Function


#End Region

End Class
