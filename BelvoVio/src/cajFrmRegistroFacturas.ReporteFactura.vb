' Builds the printed PDF of an electronic invoice from a late-bound comprobante object, then opens
' it. reporteFactura works out which comprobante scheme the object belongs to and fills a new
' venRptFacturaElectronica report's text objects. It builds the line-item table from the
' comprobante's concepts and, for most receivers, from the shared detail table in lclsFacturacion.
' It then binds an images table holding the company logo and a two-dimensional code. For every
' kind except CFCBB it also saves the XML beside the PDF in the configured folder, and exports the
' report to disk. Errors from Crystal export or file I/O are shown to the user; any other failure
' is rethrown wrapped.
Imports ModuloVentas.FacturasDS
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class cajFrmRegistroFacturas
    Inherits BelvoVio.cnfFrmBase

#Region "METODOS GENERACION DE FACTURA"

#Region "FACTURACION ELECTRONICA"

    'Genera y abre el pdf del comprobante
    Private Function reporteFactura(ByVal cp As Object) As Boolean
        ' Declared before the Try so the Finally block can dispose the report on any exception
        ' path.
        Dim lrptFactura As venRptFacturaElectronica = Nothing
        Try
            lrptFactura = New venRptFacturaElectronica
            ' The Ticket instance is only used near the end, to write the total in words through
            ' ConLetra.
            Dim lclsTicket As New ModuloCatalogos.Ticket(lClsConfiguracionGeneral)
            Dim ldtFacturasDetDT() As ModuloVentas.FacturasDS.FacturasDetDTRow
            Dim ldtFacturasDetalleDT As New ModuloVentas.FacturasDS.FacturasDetalleDTDataTable
            ' Sum of every transferred-tax importe, shown as the invoice VAT; for example 16.00 +
            ' 3.20 gives 19.20.
            Dim lIVA As Double = 0
            Dim lLugarExpedicion As String = ""
            Dim lDireccionEmisor As String = ""

            ' The comprobante kind chosen here drives both the Select Case that fills the
            ' certification fields and the later choice of image, XML and PDF location.
            Dim lComprobante As uTipoComprobante
            ' cp is typed Object, so every member access in this method is late-bound and resolved
            ' at run time; each accepted comprobante type must expose the members used below, such
            ' as serie, folio, Conceptos, Emisor and Receptor.
            If TypeOf cp Is SyteTia.Comprobante Then
                lComprobante = uTipoComprobante.CFD
            ElseIf TypeOf cp Is SyteTia.ComproBanteCFDI Then
                lComprobante = uTipoComprobante.CFDI
            ElseIf TypeOf cp Is ModuloVentas.ComprobanteCFCBB Then
                lComprobante = uTipoComprobante.CFCBB
            ElseIf TypeOf cp Is SyteTia.ComprobanteCFD2012 Then
                lComprobante = uTipoComprobante.CFD2012
            ElseIf TypeOf cp Is SyteTia.ComprobanteCFDI2012 Then
                lComprobante = uTipoComprobante.CFDI2012
            End If

            ' Builds the visible invoice id as serie-folio, or the folio alone when the serie is
            ' empty; serie "A" and folio "123" give "A-123". In VB a Nothing string compares equal
            ' to "", so a missing serie also yields just the folio.
            Dim lstrFactura As String = IIf(cp.serie <> "", cp.serie & "-" & cp.folio, cp.folio)

            For i As Integer = 0 To cp.Impuestos.Traslados.Length - 1
                lIVA += cp.Impuestos.Traslados(i).importe
            Next

            ' Loads the stored detail rows for this invoice and branch only when the shared table
            ' is still empty; rows already in it are reused as they are.
            If lclsFacturacion.prFacturasDetDT.Rows.Count = 0 Then
                lclsFacturacion.fillDataDet(lstrFactura, lClsConfiguracionGeneral.prCodigoSucursal)
            End If

            ' Each concept becomes one row of the report's detail table, copying identifier,
            ' quantity, unit, unit price, description and amount.
            For i As Integer = 0 To cp.Conceptos.Length - 1
                Dim con As Object = cp.Conceptos(i)
                ' For the receiver RFC XAXX010101000 the per-line VAT column is written as 0 and
                ' no stored detail row is looked up.
                If cp.Receptor.rfc = "XAXX010101000" Then
                    ldtFacturasDetalleDT.AddFacturasDetalleDTRow(con.noIdentificacion, con.cantidad, con.unidad, con.valorUnitario, con.descripcion, con.importe, 0)
                Else
                    ' Finds the stored detail rows whose codigoRelacionado matches the concept
                    ' identifier; only the first match is used. Each concept needs at least one
                    ' match, otherwise indexing element 0 throws and the outer Catch wraps the
                    ' error.
                    ldtFacturasDetDT = lclsFacturacion.prFacturasDetDT.Select("codigoRelacionado= '" & con.noIdentificacion & "'")
                    ' Line VAT is the stored quantity times the stored per-unit VAT amount; for
                    ' example 2 × 1.60 gives 3.20.
                    ldtFacturasDetalleDT.AddFacturasDetalleDTRow(con.noIdentificacion, con.cantidad, con.unidad, con.valorUnitario, con.descripcion, con.importe, (ldtFacturasDetDT(0).cantidad * ldtFacturasDetDT(0).importeTasaIVA))
                End If
                con = Nothing
            Next

            ' Binds the line items to the report; the images table is bound later with a second
            ' SetDataSource call.
            lrptFactura.SetDataSource(ldtFacturasDetalleDT)
            CType(lrptFactura.ReportDefinition.ReportObjects("txtFactura"), TextObject).Text = lstrFactura

            ' With the same fixed receiver RFC, the per-product VAT caption and the observations
            ' caption are blanked with a single space. The observations block further down runs
            ' after this and can set that caption again.
            If cp.Receptor.rfc = "XAXX010101000" Then
                CType(lrptFactura.ReportDefinition.ReportObjects("txtIVAProducto"), TextObject).Text = " "
                CType(lrptFactura.ReportDefinition.ReportObjects("txtCampoObservaciones"), TextObject).Text = " "
            End If

            ' Each scheme fills the certification area differently: CFD kinds show the issuer
            ' certificate and approval year-number, CFDI kinds show stamp data taken from the
            ' first complement element, and CFCBB reuses several boxes for fixed legends.
            Select Case lComprobante
                Case uTipoComprobante.CFD, uTipoComprobante.CFD2012
                    ' Emission date is parsed from cp.fecha and shown as day/abbreviated
                    ' month/year plus the culture's short time, all upper-cased.
                    CType(lrptFactura.ReportDefinition.ReportObjects("txtFechaEmision"), TextObject).Text = DateTime.Parse(cp.fecha).ToString("dd/MMM/yyyy").ToUpper & " " & String.Format("{0:t}", CDate(cp.fecha)).ToUpper
                    CType(lrptFactura.ReportDefinition.ReportObjects("txtCertificadoDigital"), TextObject).Text = cp.noCertificado
                    CType(lrptFactura.ReportDefinition.ReportObjects("txtAñoNoAprobacion"), TextObject).Text = cp.anoAprobacion.ToString & "-" & cp.noAprobacion.ToString
                    CType(lrptFactura.ReportDefinition.ReportObjects("txtCadenaOriginal"), TextObject).Text = cp.fnObtenerCadenaOriginal
                    CType(lrptFactura.ReportDefinition.ReportObjects("txtSelloDigital"), TextObject).Text = cp.sello

                    ' CFD documents carry no SAT stamp, so the SAT seal and SAT complement labels
                    ' and values are suppressed.
                    CType(lrptFactura.ReportDefinition.ReportObjects("lblSelloSat"), TextObject).ObjectFormat.EnableSuppress = True
                    CType(lrptFactura.ReportDefinition.ReportObjects("txtSelloSat"), TextObject).ObjectFormat.EnableSuppress = True
                    CType(lrptFactura.ReportDefinition.ReportObjects("lblComplementoSAT"), TextObject).ObjectFormat.EnableSuppress = True
                    CType(lrptFactura.ReportDefinition.ReportObjects("txtComplementoSAT"), TextObject).ObjectFormat.EnableSuppress = True

                    CType(lrptFactura.ReportDefinition.ReportObjects("txtLeyenda"), TextObject).Text = "Este documento es una representación impresa de un CFD"
                Case uTipoComprobante.CFDI, uTipoComprobante.CFDI2012
                    CType(lrptFactura.ReportDefinition.ReportObjects("lblFechaEmision"), TextObject).Text = "Fecha Certificación:"
                    ' For CFDI the date box shows the stamping date read from the FechaTimbrado
                    ' attribute of Complemento.Any(0), relabelled as the certification date.
                    CType(lrptFactura.ReportDefinition.ReportObjects("txtFechaEmision"), TextObject).Text = DateTime.Parse(cp.Complemento.Any(0).GetAttribute("FechaTimbrado")).ToString("dd/MMM/yyyy").ToUpper & " " & String.Format("{0:t}", CDate(cp.Complemento.Any(0).GetAttribute("FechaTimbrado"))).ToUpper

                    CType(lrptFactura.ReportDefinition.ReportObjects("lblCertificado"), TextObject).Text = "Certificado SAT:"

                    CType(lrptFactura.ReportDefinition.ReportObjects("txtCertificadoDigital"), TextObject).Text = cp.Complemento.Any(0).GetAttribute("noCertificadoSAT")
                    ' The approval caption is relabelled and the box shows the UUID, so the CFD
                    ' approval field is reused for the folio fiscal.
                    CType(lrptFactura.ReportDefinition.ReportObjects("lblAñoNoAprobacion"), TextObject).Text = "Folio fiscal:"
                    CType(lrptFactura.ReportDefinition.ReportObjects("txtAñoNoAprobacion"), TextObject).Text = cp.Complemento.Any(0).GetAttribute("UUID")

                    CType(lrptFactura.ReportDefinition.ReportObjects("txtSelloSat"), TextObject).Text = cp.Complemento.Any(0).GetAttribute("selloSAT")

                    CType(lrptFactura.ReportDefinition.ReportObjects("txtCadenaOriginal"), TextObject).Text = cp.fnObtenerCadenaOriginal
                    CType(lrptFactura.ReportDefinition.ReportObjects("txtSelloDigital"), TextObject).Text = cp.sello

                    ' Builds the complement chain from the stamp attributes. Starting with "|" and
                    ' prefixing each value with "|", values v, u, f, s, n produce "||v|u|f|s|n||".
                    Dim lstrCadenaCompSAT As String = "|"
                    lstrCadenaCompSAT += "|" & cp.Complemento.Any(0).GetAttribute("version")
                    lstrCadenaCompSAT += "|" & cp.Complemento.Any(0).GetAttribute("UUID")
                    lstrCadenaCompSAT += "|" & cp.Complemento.Any(0).GetAttribute("FechaTimbrado")
                    lstrCadenaCompSAT += "|" & cp.Complemento.Any(0).GetAttribute("selloCFD")
                    lstrCadenaCompSAT += "|" & cp.Complemento.Any(0).GetAttribute("noCertificadoSAT")
                    lstrCadenaCompSAT += "||"

                    CType(lrptFactura.ReportDefinition.ReportObjects("txtComplementoSAT"), TextObject).Text = lstrCadenaCompSAT

                    CType(lrptFactura.ReportDefinition.ReportObjects("txtLeyenda"), TextObject).Text = "Este documento es una representación impresa de un CFDI"
                Case uTipoComprobante.CFCBB
                    ' CFCBB uses the comprobante's own date, blanks the CFD caption and hides
                    ' every certificate, chain and seal caption.
                    CType(lrptFactura.ReportDefinition.ReportObjects("txtFechaEmision"), TextObject).Text = DateTime.Parse(cp.fecha).ToString("dd/MMM/yyyy").ToUpper & " " & String.Format("{0:t}", CDate(cp.fecha)).ToUpper

                    CType(lrptFactura.ReportDefinition.ReportObjects("lblCFD"), TextObject).Text = ""

                    CType(lrptFactura.ReportDefinition.ReportObjects("lblCertificado"), TextObject).ObjectFormat.EnableSuppress = True
                    CType(lrptFactura.ReportDefinition.ReportObjects("txtCertificadoDigital"), TextObject).ObjectFormat.EnableSuppress = True
                    ' The approval field is reused to show the SICOFI approval number.
                    CType(lrptFactura.ReportDefinition.ReportObjects("lblAñoNoAprobacion"), TextObject).Text = "Número aprobación SICOFI:"
                    CType(lrptFactura.ReportDefinition.ReportObjects("txtAñoNoAprobacion"), TextObject).Text = cp.noAprobacionSICOFI

                    CType(lrptFactura.ReportDefinition.ReportObjects("lblCadenaOriginal"), TextObject).ObjectFormat.EnableSuppress = True
                    CType(lrptFactura.ReportDefinition.ReportObjects("lblSelloDigital"), TextObject).ObjectFormat.EnableSuppress = True
                    CType(lrptFactura.ReportDefinition.ReportObjects("txtCadenaOriginal"), TextObject).ObjectFormat.EnableSuppress = True
                    CType(lrptFactura.ReportDefinition.ReportObjects("txtSelloDigital"), TextObject).ObjectFormat.EnableSuppress = True
                    CType(lrptFactura.ReportDefinition.ReportObjects("lblSelloSat"), TextObject).ObjectFormat.EnableSuppress = True
                    ' With no SAT seal, the seal and complement text boxes are reused for fixed
                    ' legends, the second one including the folio approval date from the
                    ' comprobante.
                    CType(lrptFactura.ReportDefinition.ReportObjects("txtSelloSat"), TextObject).Text = "La reproducción apócrifa de este comprobante constituye un delito en los términos de las disposiciones fiscales"
                    CType(lrptFactura.ReportDefinition.ReportObjects("lblComplementoSAT"), TextObject).ObjectFormat.EnableSuppress = True
                    CType(lrptFactura.ReportDefinition.ReportObjects("txtComplementoSAT"), TextObject).Text = "Este comprobante tendrá una vigencia de dos años contados a partir de la fecha de aprobación de la asignación de folios, la cual es: " & cp.fechaAprobacionFolio

                    ' The closing legend depends on the configured person type: "F" gives one
                    ' text, any other value gives the other.
                    If lClsConfiguracionGeneral.prFEtipoPersona = "F" Then
                        CType(lrptFactura.ReportDefinition.ReportObjects("txtLeyenda"), TextObject).Text = "Efectos fiscales al pago"
                    Else
                        CType(lrptFactura.ReportDefinition.ReportObjects("txtLeyenda"), TextObject).Text = "Contribuyente del Régimen de Transparencia"
                    End If
            End Select

            Dim lstrRegimen As String = ""
            ' Joins the issuer's fiscal regimes with ", " and then drops the trailing two
            ' characters; regimes "A " and "B" give "A, B". At least one regime is required, since
            ' an empty list makes Substring get a negative length.
            For i As Integer = 0 To cp.Emisor.RegimenFiscal.Length - 1
                lstrRegimen += cp.Emisor.RegimenFiscal(i).Regimen.Trim + ", "
            Next
            lstrRegimen = lstrRegimen.Substring(0, lstrRegimen.Length - 2)
            CType(lrptFactura.ReportDefinition.ReportObjects("txtRegimenFiscal"), TextObject).Text = lstrRegimen

            ' The payment method field may hold several comma-separated codes. Each piece is
            ' matched exactly as split, without trimming, so " 04" falls to the else branch.
            Dim lstrCodigoMetodoDePago() As String = cp.metodoDePago.Split(",")
            Dim lstrMetododDePago As String = ""
            Dim lstrMetododDePagoCompleto As String = ""
            For i As Integer = 0 To lstrCodigoMetodoDePago.Length - 1 Step 1
                Dim lstrCodigo = lstrCodigoMetodoDePago(i)
                ' Maps each code to its printed label; "100" and any unknown code both print "NA -
                ' NO IDENTIFICADO".
                Select Case lstrCodigo
                    Case "01"
                        lstrMetododDePago = "01 - EFECTIVO"
                    Case "04"
                        lstrMetododDePago = "04 - TARJETA DE CRÉDITO"
                    Case "28"
                        lstrMetododDePago = "28 - TARJETA DE DÉBITO"
                    Case "02"
                        lstrMetododDePago = "02 - CHEQUE NOMINATIVO"
                    Case "03"
                        lstrMetododDePago = "03 - TRANSFERENCIA ELECTRÓNICA DE FONDOS"
                    Case "05"
                        lstrMetododDePago = "05 - MONEDERO ELECTRÓNICO"
                    Case "06"
                        lstrMetododDePago = "06 - DINERO ELECTRÓNICO"
                    Case "08"
                        lstrMetododDePago = "08 - VALES DE DESPENSA"
                    Case "29"
                        lstrMetododDePago = "29 - TARJETA DE SERVICIO"
                    Case "99"
                        lstrMetododDePago = "99 - OTROS"
                    Case "100"
                        lstrMetododDePago = "NA - NO IDENTIFICADO"
                    Case Else
                        lstrMetododDePago = "NA - NO IDENTIFICADO"
                End Select
                ' The first label starts the text and later labels are appended after ", ";
                ' "01,04" gives "01 - EFECTIVO, 04 - TARJETA DE CRÉDITO".
                If lstrMetododDePagoCompleto.ToString.Trim().Length = 0 Then
                    lstrMetododDePagoCompleto = lstrMetododDePago
                Else
                    lstrMetododDePagoCompleto = lstrMetododDePagoCompleto & ", " & lstrMetododDePago
                End If
            Next

            CType(lrptFactura.ReportDefinition.ReportObjects("txtMetodoDePago"), TextObject).Text = lstrMetododDePagoCompleto
            ' The observations value comes from the form's text box, so the report reflects what
            ' is on screen when this method runs.
            CType(lrptFactura.ReportDefinition.ReportObjects("txtObservaciones"), TextObject).Text = IIf(txtObservaciones.Text.ToString().Length > 0, txtObservaciones.Text, "")

            ' Blank observations blank the caption with a space. The exact global-operations text
            ' restores the "Observaciones:" caption, which can undo the blanking done earlier for
            ' the fixed receiver RFC. Any other text keeps the value already set.
            If txtObservaciones.Text.Trim.Length > 0 Then
                If txtObservaciones.Text = "COMPROBANTE GLOBAL DE OPERACIONES CON PÚBLICO EN GENERAL" Then
                    CType(lrptFactura.ReportDefinition.ReportObjects("txtCampoObservaciones"), TextObject).Text = "Observaciones:"
                Else
                    CType(lrptFactura.ReportDefinition.ReportObjects("txtObservaciones"), TextObject).Text = IIf(txtObservaciones.Text.ToString().Length > 0, txtObservaciones.Text, "")
                End If
            Else
                CType(lrptFactura.ReportDefinition.ReportObjects("txtCampoObservaciones"), TextObject).Text = " "
            End If

            CType(lrptFactura.ReportDefinition.ReportObjects("txtCondicionesDePago"), TextObject).Text = cp.condicionesDePago
            CType(lrptFactura.ReportDefinition.ReportObjects("txtFormaDePago"), TextObject).Text = cp.formaDePago


            lLugarExpedicion = "Expedido en : "

            ' Place of issue is built from the ExpedidoEn address as street, neighbourhood,
            ' locality, municipality, state, country and postal code.
            With cp.Emisor.ExpedidoEn
                lLugarExpedicion += .calle & " " & .colonia & ", " & .localidad & ", " & .municipio & " " & .estado & ", " & .pais & ". CP: " & .codigoPostal
            End With

            CType(lrptFactura.ReportDefinition.ReportObjects("txtLugarExpedicion"), TextObject).Text = lLugarExpedicion

            CType(lrptFactura.ReportDefinition.ReportObjects("txtNombreEmisor"), TextObject).Text = cp.Emisor.nombre
            CType(lrptFactura.ReportDefinition.ReportObjects("txtRFCEmisor"), TextObject).Text = cp.Emisor.rfc

            With cp.Emisor.DomicilioFiscal
                ' lDireccionEmisor is still empty here, so nothing is inserted between the
                ' neighbourhood and the municipality.
                CType(lrptFactura.ReportDefinition.ReportObjects("txtDireccionEmisor"), TextObject).Text = .calle & " " & .colonia & " " & lDireccionEmisor & .municipio & ", " & .estado & ", Pais: " & .pais & " CP: " & .codigoPostal
            End With

            CType(lrptFactura.ReportDefinition.ReportObjects("txtNombreCliente"), TextObject).Text = cp.Receptor.nombre
            CType(lrptFactura.ReportDefinition.ReportObjects("txtRFCCliente"), TextObject).Text = cp.Receptor.rfc
            CType(lrptFactura.ReportDefinition.ReportObjects("txtDireccionCliente"), TextObject).Text = cp.Receptor.Domicilio.calle
            CType(lrptFactura.ReportDefinition.ReportObjects("txtColoniaCliente"), TextObject).Text = cp.Receptor.Domicilio.colonia
            CType(lrptFactura.ReportDefinition.ReportObjects("txtEstadoCliente"), TextObject).Text = cp.Receptor.Domicilio.estado
            CType(lrptFactura.ReportDefinition.ReportObjects("txtCiudadCliente"), TextObject).Text = cp.Receptor.Domicilio.localidad
            CType(lrptFactura.ReportDefinition.ReportObjects("txtMunicipioCliente"), TextObject).Text = cp.Receptor.Domicilio.municipio
            CType(lrptFactura.ReportDefinition.ReportObjects("txtCodigoPostalCliente"), TextObject).Text = cp.Receptor.Domicilio.codigoPostal
            CType(lrptFactura.ReportDefinition.ReportObjects("txtPaisCliente"), TextObject).Text = cp.Receptor.Domicilio.pais

            ' Amounts use a grouped two-decimal pattern; 1234.5 prints as "1,234.50" with the
            ' current culture's separators.
            CType(lrptFactura.ReportDefinition.ReportObjects("txtSubTotal"), TextObject).Text = Format(cp.subTotal, "##,###,##0.00")
            CType(lrptFactura.ReportDefinition.ReportObjects("txtDescuento"), TextObject).Text = Format(cp.descuento, "##,###,##0.00")
            CType(lrptFactura.ReportDefinition.ReportObjects("txtIVA"), TextObject).Text = Format(lIVA, "##,###,##0.00")
            CType(lrptFactura.ReportDefinition.ReportObjects("txtTotal"), TextObject).Text = Format(cp.total, "##,###,##0.00")

            ' Amount in words is built from cp.total, the same value shown in the total box.
            CType(lrptFactura.ReportDefinition.ReportObjects("txtImporteConLetra"), TextObject).Text = lclsTicket.ConLetra(cp.total)

            ' This inner block handles Crystal internal, Crystal export and I/O errors by showing
            ' a message and continuing, so the method still returns True. Other exceptions reach
            ' the outer Catch.
            Try
                lrptFactura.ExportOptions.ExportFormatType = ExportFormatType.PortableDocFormat
                Dim DestOpts As New DiskFileDestinationOptions
                Dim lstrRuta As String
                Dim Rendicion As New SyteTia.Util
                Dim ldtFacturasImagenesDT As New ModuloVentas.FacturasDS.FacturasImagenesDTDataTable
                lstrRuta = lClsConfiguracionGeneral.prFErutaArchivosXMLyPDF

                ' Guarantees a trailing backslash so file names can be appended directly to the
                ' configured folder.
                If Not lstrRuta.EndsWith("\") Then
                    lstrRuta = lstrRuta + "\"
                End If

                Dim lstrSerieFolio As String
                ' Same serie-folio rule as the displayed id, checked explicitly for Nothing and
                ' for length; it prefixes every generated file name.
                If cp.serie IsNot Nothing Then
                    If cp.serie.ToString.Length > 0 Then
                        lstrSerieFolio = cp.serie & "-" & cp.folio
                    Else
                        lstrSerieFolio = cp.folio
                    End If
                Else
                    lstrSerieFolio = cp.folio
                End If

                ' A single images row is created empty; the logo and the two-dimensional code are
                ' written into row 0 only when available.
                ldtFacturasImagenesDT.AddFacturasImagenesDTRow(Nothing, Nothing)

                If lClsConfiguracionGeneral.prLogoEmpresa IsNot Nothing Then
                    ' The configured logo image is converted to bytes because the report reads
                    ' images from the table as byte arrays.
                    ldtFacturasImagenesDT.Item(0).logoEmpresa = ModuloCatalogos.ConfiguracionGeneral.Image2Bytes(lClsConfiguracionGeneral.prLogoEmpresa)
                    ldtFacturasImagenesDT.AcceptChanges()
                End If

                Dim lstrNombreArchJpg As String
                Select Case lComprobante
                    Case uTipoComprobante.CFDI, uTipoComprobante.CFDI2012
                        ' The code image is written next to the XML and PDF, named
                        ' serie-folio_date-time, with a 12-hour clock because of the hh specifier.
                        lstrNombreArchJpg = lstrRuta & lstrSerieFolio & "_" & DateTime.Parse(cp.fecha).ToString("yyyyMMdd-hhmmss") & ".jpg"
                        ' Generates the two-dimensional code from issuer RFC, receiver RFC, total
                        ' and UUID into the jpg path, which is read back right after.
                        lclsFacturacion.GenerarCodigoBidimensional(cp.Emisor.rfc, cp.Receptor.rfc, cp.total, cp.Complemento.Any(0).GetAttribute("UUID"), lstrNombreArchJpg)
                        Dim fsCBB As System.IO.FileStream
                        ' Reads the generated jpg fully into memory and closes the stream before
                        ' storing the bytes in the images row.
                        fsCBB = New System.IO.FileStream(lstrNombreArchJpg, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                        Dim bytes(fsCBB.Length) As Byte
                        fsCBB.Read(bytes, 0, fsCBB.Length)
                        fsCBB.Close()
                        ldtFacturasImagenesDT.Item(0).logoCodigoBidimensional = bytes
                        ldtFacturasImagenesDT.AcceptChanges()
                    Case uTipoComprobante.CFCBB
                        ' CFCBB takes its code image from the comprobante itself; CFD kinds get no
                        ' code image at all.
                        If cp.prImagenCBB IsNot Nothing Then
                            ldtFacturasImagenesDT.Item(0).logoCodigoBidimensional = cp.prImagenCBB
                            ldtFacturasImagenesDT.AcceptChanges()
                        End If

                End Select

                ' Binds the images table so the report can show the logo and code alongside the
                ' line items bound earlier.
                lrptFactura.SetDataSource(ldtFacturasImagenesDT)

                Dim lstrNombreArchPDF As String
                ' CFCBB PDFs go to the user's temp folder and no XML is written; every other kind
                ' saves its XML and then its PDF in the configured folder with the same base name.
                If lComprobante = uTipoComprobante.CFCBB Then
                    Dim lDirectorioTemporal As String = My.Computer.FileSystem.SpecialDirectories.Temp
                    lstrNombreArchPDF = lDirectorioTemporal & "\" & lstrSerieFolio & "_" & DateTime.Parse(cp.fecha).ToString("yyyyMMdd-hhmmss") & ".pdf"
                Else
                    ' The jpg path variable is reused here to hold the XML file name.
                    lstrNombreArchJpg = lstrRuta & lstrSerieFolio & "_" & DateTime.Parse(cp.fecha).ToString("yyyyMMdd-hhmmss") & ".xml"
                    cp.GuardaComprobanteXml(lstrNombreArchJpg, cp)
                    lstrNombreArchPDF = lstrRuta & lstrSerieFolio & "_" & DateTime.Parse(cp.fecha).ToString("yyyyMMdd-hhmmss") & ".pdf"
                End If

                ' Export is set to a PDF file on disk at the chosen path before calling Export.
                DestOpts.DiskFileName = lstrNombreArchPDF
                lrptFactura.ExportOptions.DestinationOptions = DestOpts
                lrptFactura.ExportOptions.ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
                lrptFactura.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.DefaultPaperOrientation

                lrptFactura.Export()

                ' Opening the PDF is guarded on its own, so a viewer failure only shows a message
                ' after the file has already been written.
                Try
                    Abrirpdf(lstrNombreArchPDF)
                Catch ex As Exception
                    mostrarMensaje(ex.ToString(), cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                End Try

            Catch err As CrystalDecisions.CrystalReports.Engine.InternalException
                mostrarMensaje(err.Message & "       -----" & err.StackTrace, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
            Catch ex As CrystalDecisions.CrystalReports.Engine.ExportException
                mostrarMensaje("Se ha producido un error cargando los archivos a PDF. Error: " & ex.Message, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
            Catch eEmail As IO.IOException
                mostrarMensaje("Se ha producido un error cargando los archivos a PDF. Error: " & eEmail.Message, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
            End Try
            ' Disposing and clearing the reference here keeps the Finally block from disposing the
            ' report a second time.
            lrptFactura.Dispose()
            lrptFactura = Nothing

            Return True
        Catch ex As Exception
            ' Any failure outside the inner handlers reaches the caller wrapped in a generic
            ' report-generation exception, with the original as its inner exception.
            Throw New System.Exception("Error al tratar de generar el reporte.", ex)
        Finally
            ' The report is disposed here only when the normal path did not already release it,
            ' which happens when an exception left the Try early.
            If lrptFactura IsNot Nothing Then
                lrptFactura.Dispose()
            End If
        End Try
    End Function

#End Region
#End Region

End Class
