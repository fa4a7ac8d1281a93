' Builds and saves a global invoice that rolls up one branch's sales for a chosen day or month,
' and declares the grid-column and type enums used by the invoice registration form.
' GuardarFacturaGlobal loads the period's rows through lclsFacturacion and sums them. It then
' opens a transaction on lcnConexion and fills the header and electronic-invoice rows of
' lclsFacturacion. Next it builds one of three comprobante objects from branch and configuration
' data, turns it into XML text and saves. It commits only when Guardar succeeds, and it rolls back
' on each failure after the transaction opens. Printing runs after the commit, so a print error
' leaves the invoice saved.
Imports ModuloCatalogos
Imports ModuloInventarios
Imports ModuloVentas
Imports solmeLia.ctrlLicencia
Imports Torvavan.TI.CalleRo

Partial Public Class cajFrmRegistroFacturas
    Inherits cnfFrmBase

    ''' <summary>
    ''' Numeric codes for the comprobante kinds, numbered from 1 rather than 0.
    ''' </summary>
    Private Enum uTipoComprobante
        CFD = 1
        CFDI = 2
        CFCBB = 3
        CFD2012 = 4
        CFDI2012 = 5
    End Enum

    ''' <summary>
    ''' Customer payment kind, with credit as 0 and cash as 1.
    ''' </summary>
    Private Enum uTipoCliente
        credito = 0
        contado = 1
    End Enum

    ''' <summary>
    ''' Column positions in the customer lookup grid; the grid's column order has to match these
    ''' indexes.
    ''' </summary>
    Private Enum ColumnaGridConsultaClientes
        codigoCliente = 0
        nombreCliente = 1
        limiteCredito = 2
    End Enum

    ''' <summary>
    ''' Column positions in the invoice detail grid, which read cells by these indexes.
    ''' </summary>
    Private Enum ColumnaGridDetalleFacturas
        codigoRelacionado = 0
        cantidad = 1
        unidad = 2
        precioUnitario = 3
        descripcionProducto = 4
        importe = 5
    End Enum

    ''' <summary>
    ''' Column positions for the detail lines of the selected sale, holding quantities, costs,
    ''' discounts, IVA rate and amount, and the line sum.
    ''' </summary>
    Private Enum ColumnaGridDetalleVentaSeleccionada
        folioVenta = 0
        codigoSucursal = 1
        codigoProducto = 2
        renglon = 3
        codigoRelacionado = 4
        descripcionProducto = 5
        cantidad = 6
        cantidadDevuelta = 7
        costounitario = 8
        precioUnitario = 9
        porcentajeDescuento = 10
        importeDescuento = 11
        codigoTasaIVA = 12
        porcentajeTasaIVA = 13
        importeTasaIVA = 14
        suma = 15
    End Enum

    ''' <summary>
    ''' Column positions in the sales detail grid; precioConIVA is the last column, at index 12.
    ''' </summary>
    Private Enum ColumnaGridDetalleVentas
        folioVenta = 0
        codigoProducto = 1
        codigoRelacionado = 2
        descripcionProducto = 3
        cantidad = 4
        devuelto = 5
        precioUnitario = 6
        porcentajeDescuento = 7
        importeDescuento = 8
        codigoTasaIVA = 9
        porcentajeTasaIVA = 10
        importeTasaIVA = 11
        precioConIVA = 12
    End Enum

    ''' <summary>
    ''' Column positions in the invoice listing grid.
    ''' </summary>
    Private Enum ColumnaGridListadoFacturas
        folioFactura = 0
        fechaFactura = 1
        codigoCliente = 2
        nombreCliente = 3
        estatus = 4
    End Enum

    ''' <summary>
    ''' Column positions in the sales listing grid.
    ''' </summary>
    Private Enum ColumnaGridListadoVentas
        folioVenta = 0
        fechaVenta = 1
        codigoCliente = 2
        nombreCliente = 3
        tipoVenta = 4
    End Enum

    ''' <summary>
    ''' Column positions in the totals grid, in the order subtotal, discount, IVA, total.
    ''' </summary>
    Private Enum ColumnaGridTotales
        subTotal = 0
        descuento = 1
        IVA = 2
        total = 3
    End Enum

    ''' <summary>
    ''' The selected-sale grid has a single indexed column, the sale folio.
    ''' </summary>
    Private Enum ColumnaGridVentaSeleccionada
        folioVenta = 0
    End Enum

    ''' <summary>
    ''' Column positions in the grid of sales pending invoicing, keyed by customer and folio.
    ''' </summary>
    Private Enum ColumnaGridVentasFacturacion
        codigoCliente = 0
        folioVenta = 1
        fechaVenta = 2
        subTotal = 3
        descuento = 4
        iva = 5
        total = 6
    End Enum

#Region "FACTURAS GLOBALES"
    ''' <summary>
    ''' Returns True only when the global invoice was saved and committed. It returns False when
    ''' there is no data for the period, no folio could be obtained, the certificate could not be
    ''' loaded, or Guardar failed. Other errors are rethrown, wrapped, after a rollback.
    ''' </summary>
    Private Function GuardarFacturaGlobal() As Boolean
        ' Holds the folio without its prefix, which is the value written into the comprobante's
        ' folio attribute.
        Dim lintFolioFacturaSinPrefijo As String

        Try
            Dim I, c As Integer
            Dim lcolFacturasElec As System.Data.DataTable = New System.Data.DataTable

            Dim ldtResultado As New FacturasDS.FacturaGlobalDTDataTable
            Dim lFolioFacturacion As String = ""
            Dim XMLComp As String = ""
            Dim ldtpFechaActual As Date

            ' The current date and time is read from the configuration class. Its hour, minute and
            ' second are reused to stamp the end of a monthly period.
            ldtpFechaActual = lClsConfiguracionGeneral.FechaActual(ProyectoBase.ClaseBase.uTipoFecha.FechaHora)

            Dim tipoSacarFacturaGlobal As Facturas.uTipoFacturaGlobal
            Dim ldtpFechaFinal As Date
            ' A setting of "D" selects a daily global invoice dated on the picked day; any other
            ' value selects a monthly one.
            If lClsConfiguracionGeneral.prFEfacturaGlobal = "D" Then
                tipoSacarFacturaGlobal = Facturas.uTipoFacturaGlobal.diaria
                ldtpFechaFinal = dtpFacturaGlobal.Value
            Else
                tipoSacarFacturaGlobal = Facturas.uTipoFacturaGlobal.mensual
                ' Takes the first day of the following month at the current clock time and
                ' subtracts one day. Picking the 10th of April gives the 1st of May minus a day,
                ' which is the 30th of April, so month length and leap years are handled.
                ldtpFechaFinal = (New Date((dtpFacturaGlobal.Value.AddMonths(1)).Year, (dtpFacturaGlobal.Value.AddMonths(1)).Month, 1, ldtpFechaActual.Hour, ldtpFechaActual.Minute, ldtpFechaActual.Second)).AddDays(-1)
            End If

            ' Fills ldtResultado with the period's rows for this branch. When it reports no data,
            ' the user is told and nothing is opened or written.
            If Not lclsFacturacion.fillDataFacturaGlobal(dtpFacturaGlobal.Value, lClsConfiguracionGeneral.prCodigoSucursal, tipoSacarFacturaGlobal, ldtResultado) Then
                mostrarMensaje(cnfFrmMensajes.uSeleccionMensaje.No_HayInformacion)
                Return False
            End If

            Dim lcurTotalFacturaGlobal As Decimal = 0
            Dim lcurTotalDescuentoFacturaGlobal As Decimal = 0
            Dim lcurTotalIVAFacturaGlobal As Decimal = 0

            ' Adds up subtotal, discount and IVA across all rows. These sums feed both the saved
            ' header and the comprobante totals.
            For I = 0 To ldtResultado.Rows.Count - 1
                With ldtResultado(I)
                    lcurTotalFacturaGlobal += .subTotal
                    lcurTotalDescuentoFacturaGlobal += .importeDescuento
                    lcurTotalIVAFacturaGlobal += .importeIVA
                End With
            Next

            With lclsFacturacion
                ' Everything from here to the commit or rollback runs inside one transaction, so
                ' each early exit below must roll back first.
                lcnConexion.BeginTran()

                If Not obtenerFolioFactura(lFolioFacturacion) Then
                    lcnConexion.RollbackTran()
                    Return False
                End If

                ' Adds an empty header row when none exists, so the indexed writes that follow
                ' have a row to write into.
                If Not .hayDatosCab Then
                    .AddItemCab("", 0, Today.Date, "", "", 0, 0, 0, 0, 0, "", Today.Date, "")
                End If

                .prFacturasCab(0) = lFolioFacturacion
                .prFacturasCab(3) = txtRFC.Text 'rfc
                .prFacturasCab(1) = lClsConfiguracionGeneral.prCodigoSucursal 'codigo sucursal

                ' The header date is the period end date, not the moment of saving: the picked day
                ' for daily invoices, or the month's last day for monthly ones.
                .prFacturasCab(2) = ldtpFechaFinal 'Fecha

                .prFacturasCab(4) = "C" 'tipo 
                .prFacturasCab(5) = lcurTotalFacturaGlobal 'subTotal
                .prFacturasCab(6) = lcurTotalDescuentoFacturaGlobal 'descuento
                .prFacturasCab(7) = lcurTotalIVAFacturaGlobal

                ' Stores 1 for a monthly global invoice and 0 for a daily one.
                .prFacturasCab(8) = IIf(tipoSacarFacturaGlobal = Facturas.uTipoFacturaGlobal.mensual, 1, 0)

                .prFacturasCab(10) = "V"
                .prFacturasCab(9) = 0

                ' Existing detail rows are cleared, so this invoice is saved as header plus
                ' electronic record, with no per-product details.
                .prFacturasDetDT.Rows.Clear()

                ' Like the header, an empty electronic-invoice row is created when missing so the
                ' indexed assignments further down have a target.
                If Not .hayDatosFacturaElectronica Then
                    .AddItemFacturaElectronica("", 0, "", Now, "", "", Now, "", "")
                End If

                ' Keeps the part after the first hyphen. "A-123" becomes "123", "A-12-3" becomes
                ' "12", and a folio with no hyphen is used whole.
                If lFolioFacturacion.IndexOf("-") > -1 Then
                    lintFolioFacturaSinPrefijo = lFolioFacturacion.Split("-"c)(1)
                Else
                    lintFolioFacturaSinPrefijo = lFolioFacturacion
                End If

                Dim lclsSucursales As New Sucursales(lcnConexion)

                Dim ldtConfiguracionFactura As New ModuloCatalogos.ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTDataTable

                ' All three comprobante objects are recreated on each call, so no data from an
                ' earlier invoice carries over. Only the one chosen by the billing setting is
                ' filled.
                Me.lclsComprobanteCFD2012 = New SyteTia.ComprobanteCFD2012
                Me.lclsComprobanteCFDI2012 = New SyteTia.ComprobanteCFDI2012
                Me.lclsComprobanteCFCBB = New ComprobanteCFCBB
                Dim lcEmisor As New SyteTia.Emisor2012
                Dim lcReceptor As New SyteTia.Receptor
                Dim lcDomFiscal As New SyteTia.DomicilioFiscal
                Dim lcExpedidoEn As New SyteTia.ExpedidoEn

                Dim lcRegimenFiscal() As SyteTia.RegimenFiscal
                ' The configured fiscal regimes are a comma-separated list; "601,612" yields two
                ' RegimenFiscal entries in the same order.
                Dim lcRegimenArreglo() As String = lClsConfiguracionGeneral.prRegimenFiscal.Split(","c)
                ReDim lcRegimenFiscal(lcRegimenArreglo.Length - 1)

                For I = 0 To lcRegimenArreglo.Length - 1
                    lcRegimenFiscal(I) = New SyteTia.RegimenFiscal
                    lcRegimenFiscal(I).Regimen = lcRegimenArreglo(I)
                Next

                ' The code reads row 0 of this configuration table below, so at least one row must
                ' come back. Otherwise the indexing throws and the catch rolls back.
                lClsConfiguracionGeneral.FillDataFacturasElectronicas(ldtConfiguracionFactura)
                lclsSucursales.FillData(lClsConfiguracionGeneral.prCodigoSucursal)

                ' Without branch data there is no issuer name, RFC or address, so saving is
                ' aborted through the exception handler.
                If Not lclsSucursales.HayDatos Then
                    Throw New Exception("No hay sucursales dadas de alta")
                End If

                ' The receiver is taken from the form's name and RFC fields, with only the country
                ' set on its address.
                With lcReceptor
                    .nombre = txtNombreCliente.Text
                    .rfc = txtRFC.Value
                    .Domicilio = New SyteTia.DomicilioFiscal
                    .Domicilio.pais = "MX"
                End With

                With lcDomFiscal
                    .calle = lclsSucursales.prDireccion
                    .colonia = lclsSucursales.prColonia
                    .codigoPostal = lclsSucursales.prCodigoPostal.Trim()
                    ' Localidad is assigned only when the branch city is non-blank after trimming.
                    If lclsSucursales.prCiudad.Trim.Length > 0 Then
                        .localidad = lclsSucursales.prCiudad
                    End If
                    .municipio = lclsSucursales.prMunicipioDelegacion
                    .estado = lclsSucursales.prEstado
                    .pais = "MX"
                End With

                ' The issue-place address comes from the branch's separate "expedido" fields, not
                ' from its fiscal address.
                With lcExpedidoEn
                    .calle = lclsSucursales.prExpedidoDireccion
                    .colonia = lclsSucursales.prExpedidoColonia
                    .codigoPostal = lclsSucursales.prExpedidoCodigoPostal
                    .localidad = lclsSucursales.prExpedidoCiudad
                    .municipio = lclsSucursales.prExpedidoMunicipioDelegacion
                    .estado = lclsSucursales.prExpedidoEstado
                    .pais = "MX"
                End With

                With lcEmisor
                    .DomicilioFiscal = lcDomFiscal
                    .nombre = lclsSucursales.prNombreSucursal
                    .rfc = lclsSucursales.prRFC
                    .ExpedidoEn = lcExpedidoEn
                    .RegimenFiscal = lcRegimenFiscal
                End With

                Dim ComprobanteXML As Object
                ' The billing setting picks which comprobante to fill. The two named constants
                ' select the two 2012 formats; anything else fills the CFCBB object, which uses
                ' approval data and an image instead.
                If lClsConfiguracionGeneral.prFETipoFacturacion = MEDIOSPROPIOS Then
                    With lclsComprobanteCFD2012
                        .Emisor = lcEmisor
                        .Receptor = lcReceptor
                        ' Serie is assigned only when configured, otherwise the comprobante keeps
                        ' its own value.
                        If ldtConfiguracionFactura(0).serie <> "" Then
                            .serie = ldtConfiguracionFactura(0).serie
                        End If
                        .folio = lintFolioFacturaSinPrefijo
                        .fecha = ldtpFechaFinal
                        .noAprobacion = ldtConfiguracionFactura(0).numeroAprobacion
                        .anoAprobacion = ldtConfiguracionFactura(0).añoAprobacion
                        .tipoDeComprobante = "ingreso" 'factura
                        .formaDePago = "PAGO EN UNA SOLA EXHIBICION"

                        .condicionesDePago = "CONTADO"
                        ' Amounts are formatted with thousands separators and two decimals; 1234.5
                        ' becomes "1,234.50".
                        .subTotal = Format(lcurTotalFacturaGlobal, "#,###,###,##0.00")
                        ' A discount is written only when positive, so a zero-discount invoice
                        ' leaves descuento unset.
                        If lcurTotalDescuentoFacturaGlobal > 0 Then
                            .descuento = Format(lcurTotalDescuentoFacturaGlobal, "#,###,###,##0.00")
                        End If

                        ' Total is subtotal minus discount plus IVA; 1000 - 50 + 152 gives
                        ' "1,102.00".
                        .total = Format(lcurTotalFacturaGlobal - lcurTotalDescuentoFacturaGlobal + lcurTotalIVAFacturaGlobal, "#,###,###,##0.00")
                        .metodoDePago = "EFECTIVO"
                        .LugarExpedicion = lclsSucursales.prExpedidoCiudad & ", " & lclsSucursales.prExpedidoMunicipioDelegacion & ", " & lclsSucursales.prExpedidoEstado
                    End With
                ElseIf lClsConfiguracionGeneral.prFETipoFacturacion = TERCEROS Then
                    With lclsComprobanteCFDI2012
                        .Emisor = lcEmisor
                        .Receptor = lcReceptor
                        If ldtConfiguracionFactura(0).serie <> "" Then
                            .serie = ldtConfiguracionFactura(0).serie
                        End If
                        .folio = lintFolioFacturaSinPrefijo
                        .fecha = ldtpFechaFinal
                        .tipoDeComprobante = "ingreso" 'factura
                        .formaDePago = "PAGO EN UNA SOLA EXHIBICION"

                        .condicionesDePago = "CONTADO"
                        .subTotal = Format(lcurTotalFacturaGlobal, "#,###,###,##0.00")
                        If lcurTotalDescuentoFacturaGlobal > 0 Then
                            .descuento = Format(lcurTotalDescuentoFacturaGlobal, "#,###,###,##0.00")
                        End If

                        .total = Format(lcurTotalFacturaGlobal - lcurTotalDescuentoFacturaGlobal + lcurTotalIVAFacturaGlobal, "#,###,###,##0.00")
                        .metodoDePago = "99"
                        .LugarExpedicion = lclsSucursales.prExpedidoCiudad & ", " & lclsSucursales.prExpedidoMunicipioDelegacion & ", " & lclsSucursales.prExpedidoEstado
                    End With
                Else
                    With lclsComprobanteCFCBB
                        .Emisor = lcEmisor
                        .Receptor = lcReceptor

                        If ldtConfiguracionFactura(0).serie <> "" Then
                            .serie = ldtConfiguracionFactura(0).serie
                        End If

                        .folio = lintFolioFacturaSinPrefijo 'numero de control de factura
                        .fecha = ldtpFechaFinal 'fecha
                        .fechaAprobacionFolio = ldtConfiguracionFactura(0).fechaAprobacionCBB
                        .noAprobacionSICOFI = ldtConfiguracionFactura(0).numeroAprobacionCBB 'numero de aprobacion de SICOFI
                        .tipoDeComprobante = "ingreso" 'factura
                        .formaDePago = "PAGO EN UNA SOLA EXHIBICION"

                        .condicionesDePago = "CONTADO"
                        .subTotal = Format(lcurTotalFacturaGlobal, "#,###,###,##0.00")
                        If lcurTotalDescuentoFacturaGlobal > 0 Then
                            .descuento = Format(lcurTotalDescuentoFacturaGlobal, "#,###,###,##0.00")
                        End If

                        .total = Format(lcurTotalFacturaGlobal - lcurTotalDescuentoFacturaGlobal + lcurTotalIVAFacturaGlobal, "#,###,###,##0.00")
                        .prImagenCBB = ldtConfiguracionFactura(0).imagenCBB
                    End With
                End If

                ' Each period row becomes one concept and one IVA transfer.
                Dim lNoIdentificacion As Integer = 1

                Dim lcTraslados As New SyteTia.Impuestos

                Dim listaConceptos As SyteTia.Concepto()
                ReDim listaConceptos(ldtResultado.Rows.Count - 1)
                Dim traslado As SyteTia.Traslado
                ' A row at 16 percent with subtotal 500 becomes a concept of quantity 1, unit
                ' value and amount 500, described "Tasa IVA 16%". It pairs with a transfer
                ' carrying that rate and the row's IVA amount.
                For c = 0 To ldtResultado.Rows.Count - 1
                    With ldtResultado(c)
                        listaConceptos(c) = New SyteTia.Concepto
                        listaConceptos(c).noIdentificacion = lNoIdentificacion.ToString
                        listaConceptos(c).cantidad = 1
                        listaConceptos(c).descripcion = "Tasa IVA " & Math.Round(.porcentajeTasaIVA, 0).ToString & "%"

                        listaConceptos(c).importe = .subTotal

                        listaConceptos(c).valorUnitario = .subTotal
                        listaConceptos(c).unidad = 1

                        traslado = New SyteTia.Traslado
                        traslado.tasa = .porcentajeTasaIVA
                        traslado.importe = Format(.importeIVA, "#,###,###,##0.00")
                        traslado.impuesto = "IVA"
                        lcTraslados.AgregarTraslado(traslado)
                    End With
                Next

                ' Concepts and taxes are attached to the comprobante chosen by the configuration
                ' table's tipoFacturacion letter: "P", "T", or any other value.
                If ldtConfiguracionFactura(0).tipoFacturacion = "P" Then
                    lclsComprobanteCFD2012.Conceptos = listaConceptos
                    lclsComprobanteCFD2012.Impuestos = lcTraslados
                ElseIf ldtConfiguracionFactura(0).tipoFacturacion = "T" Then
                    lclsComprobanteCFDI2012.Conceptos = listaConceptos
                    lclsComprobanteCFDI2012.Impuestos = lcTraslados
                Else
                    lclsComprobanteCFCBB.Conceptos = listaConceptos
                    lclsComprobanteCFCBB.Impuestos = lcTraslados
                End If

                ' The certificate is loaded for every billing setting other than "C". On failure
                ' the transaction is rolled back and the form reset before returning False.
                If lClsConfiguracionGeneral.prFETipoFacturacion <> "C" Then
                    If Not traerCertificado(ldtConfiguracionFactura) Then
                        lcnConexion.RollbackTran()
                        Nuevo(True)
                        Return False
                    End If
                End If

                '---------------------------------------------------------------------------------------------------------------------------------------------------------------
                'Leo el archivo dentro del xml
                '---------------------------------------------------------------------------------------------------------------------------------------------------------------
                If lClsConfiguracionGeneral.prFETipoFacturacion = MEDIOSPROPIOS Then
                    ' The serialized XML is kept as text for storage. The comprobante object
                    ' itself is kept so it can be printed after the commit.
                    XMLComp = lclsComprobanteCFD2012.fnComprobanteATextoXml(lclsComprobanteCFD2012)
                    ComprobanteXML = lclsComprobanteCFD2012
                ElseIf lClsConfiguracionGeneral.prFETipoFacturacion = TERCEROS Then
                    XMLComp = lclsComprobanteCFDI2012.fnComprobanteATextoXml(lclsComprobanteCFDI2012)
                    ComprobanteXML = lclsComprobanteCFDI2012
                Else
                    XMLComp = lclsComprobanteCFCBB.fnComprobanteATextoXml(lclsComprobanteCFCBB)
                    ComprobanteXML = lclsComprobanteCFCBB
                End If

                .prFacturasElectronicas(Facturas.facturasEletronicas.folioFacturacion) = lFolioFacturacion
                .prFacturasElectronicas(Facturas.facturasEletronicas.codigoSucursal) = lClsConfiguracionGeneral.prCodigoSucursal
                .prFacturasElectronicas(Facturas.facturasEletronicas.usuario) = lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado
                ' The certification date stored is the period end date, matching the header date.
                .prFacturasElectronicas(Facturas.facturasEletronicas.fechaCertificacion) = ldtpFechaFinal
                .prFacturasElectronicas(Facturas.facturasEletronicas.tipoTrans) = "V"
                .prFacturasElectronicas(Facturas.facturasEletronicas.facturaElectronica) = XMLComp

                .prFacturasCab(Facturas.facturasCab.observacion) = "COMPROBANTE GLOBAL DE OPERACIONES CON PÚBLICO EN GENERAL"

                ' The electronic-invoice consecutive is advanced before Guardar is called.
                lClsConfiguracionGeneral.actualizaConsecutivoFacturaElectronica()

                ' Guardar writes the header and electronic-invoice rows prepared above; its result
                ' decides commit or rollback.
                Dim lintResultado As Boolean = lclsFacturacion.Guardar(False)

                If lintResultado Then
                    lcnConexion.CommitTran()

                    ' Printing is wrapped separately, so a print failure is only shown to the user
                    ' and cannot undo the committed invoice.
                    Try
                        ' Prints either a ticket or a report, depending on the printing setting.
                        If lClsConfiguracionGeneral.prFEimpresionEnTicket = True Then
                            ticketFactura(ComprobanteXML, False)
                        Else
                            reporteFactura(ComprobanteXML)
                        End If
                    Catch exImpresion As Exception
                        mostrarMensaje(exImpresion)
                    End Try
                    mostrarMensaje("Factura Global guardada correctamente con el Folio: '" & lFolioFacturacion & "'", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)

                    ' Resets the form after a successful save.
                    Nuevo(True)
                Else
                    lcnConexion.RollbackTran()
                End If

                Return lintResultado
            End With

        Catch ex As Exception
            ' Any unexpected error rolls back the transaction. It is then rethrown with a Spanish
            ' message wrapping the original as the inner exception.
            lcnConexion.RollbackTran()
            Throw New Exception("Error al tratar de guardar los datos de la factura global.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Cancelling the global invoice hides the sales-invoicing panel; errors are shown instead of
    ''' propagated.
    ''' </summary>
    Private Sub btnFacturaGlobalCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFacturaGlobalCancelar.Click
        Try
            Me.mostrarPanelFacturacionVentas(False)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Starts a new invoice by resetting the form; errors are shown to the user.
    ''' </summary>
    Private Sub btnNuevo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Try
            Me.Nuevo()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

#End Region

#Region "Combo de metodos de pago"
    ''' <summary>
    ''' Marking every key press as handled throws away typed characters, so the payment-method combo
    ''' cannot be typed into.
    ''' </summary>
    Private Sub cboMetodoPago_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs)
        Try
            e.Handled = True
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub
#End Region

End Class
