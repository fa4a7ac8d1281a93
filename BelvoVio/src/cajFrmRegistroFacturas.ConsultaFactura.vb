' Loads a stored electronic invoice by folio and branch and fills the form from its XML: customer
' and address fields, folio, date, status, observations and the totals row. For an invoice whose
' state is "V" it also appends the linked sales to ldtVentasFacturacion. The other routines switch
' the form between query mode and editing, check an RFC's length and character classes, rebuild
' the totals row from the sales rows, and reset the screen (Limpiar, both Nuevo overloads). In
' this code ldtFacturasTotales only gains a row when it is empty; otherwise row 0 is overwritten
' in place. After each text box is loaded or cleared, its Tag is set to the same text, so Tag
' keeps the last loaded value.
Imports System.Xml
Imports SyteTia
Imports ModuloVentas
Imports ModuloVentas.Facturas

Partial Public Class cajFrmRegistroFacturas
    Inherits cnfFrmBase


    ''' <summary>
    ''' Returns True when the invoice is found and either its state is not "V" or its sales load.
    ''' Returns False when no invoice is found (after message 224) or the sales fetch fails. Any
    ''' exception is rethrown wrapped in a new Exception whose inner exception is the original.
    ''' </summary>
    Private Function traeFacturaElectronica(ByVal foliofactura As String, ByVal codigoSucursal As Integer) As Boolean
        Try
            Dim flagIEPS As String = ""
            ' Starts at zero and only one version branch runs, so the IVA figure holds just the
            ' transfer taxes of the loaded invoice.
            Dim lImporteImpuestosTrasladados As Double = 0
            Dim ldtDatosVentasFac As New FacturasDS.VentasFacturacionDTDataTable
            Dim ldrDatosVentasFac As FacturasDS.VentasFacturacionDTRow
            Dim doc As XmlDocument = New XmlDocument()
            Dim datosXML2012 As SyteTia.ComprobanteCFD2012
            Dim datosCFCBB As ModuloVentas.ComprobanteCFCBB
            Dim datosXML As SyteTia.Comprobante
            Dim datosXML2012v33 As SyteTia.ComproBanteCFDI
            Dim datosXML2012v40 As SyteTia.ComprobanteCFDI2012
            ' fillDataElectronica must succeed before prFacturasElectronicas is read. Its XMLSat
            ' entry is parsed once here to find the version and again by the loader the chosen
            ' branch uses.
            If lclsFacturacion.fillDataElectronica(foliofactura, codigoSucursal) Then

                doc.LoadXml(lclsFacturacion.prFacturasElectronicas(facturasEletronicas.XMLSat))
                Dim nodoRaiz As XmlNode
                nodoRaiz = doc.DocumentElement
                Dim VERSION As String
                ' The attribute is looked up by the lower-case name "version". If the root has no
                ' such attribute the indexer gives Nothing, .Value throws, and the Catch below
                ' wraps the error.
                VERSION = nodoRaiz.Attributes("version").Value

                ' "2.0" and "2.2" must match exactly after Trim, while the later branches test
                ' untrimmed prefixes. So "3.2.1" reaches the "3.2" branch and "1.0" the last one.
                ' A version matching no branch leaves the customer fields, folio, date and totals
                ' as they were, but status and observations are still set.
                If (VERSION.Trim = "2.0") Then
                    datosXML = New SyteTia.Comprobante
                    ' The new instance is only used to call fnCargarComprobanteXml; the object
                    ' that call returns replaces it.
                    datosXML = datosXML.fnCargarComprobanteXml(lclsFacturacion.prFacturasElectronicas(facturasEletronicas.XMLSat))

                    With datosXML.Receptor
                        txtNombreCliente.Value = .nombre
                        ' Copying Text into Tag right after setting Value stores the loaded text,
                        ' so the control's current text can later be compared against what came
                        ' from the invoice.
                        txtNombreCliente.Tag = txtNombreCliente.Text
                        txtDireccion.Value = .Domicilio.calle
                        txtDireccion.Tag = txtDireccion.Text
                        txtRFC.Value = .rfc
                        txtRFC.Tag = txtRFC.Text
                        txtColonia.Value = .Domicilio.colonia
                        txtColonia.Tag = txtColonia.Text
                        txtCodigoPostal.Value = .Domicilio.codigoPostal
                        txtCodigoPostal.Tag = txtCodigoPostal.Text
                        txtCiudad.Value = .Domicilio.localidad
                        txtCiudad.Tag = txtCiudad.Text
                        txtMunicipioDelegacion.Value = .Domicilio.municipio
                        txtMunicipioDelegacion.Tag = txtMunicipioDelegacion.Text
                        txtEstado.Value = .Domicilio.estado
                        txtEstado.Tag = txtEstado.Text

                        ' Both codes are reset to zero, so a customer code or payment-form code
                        ' from an earlier selection does not stay attached to this invoice.
                        lCodigoCliente = 0
                        lCodigoFormaPagoCliente = 0
                    End With

                    With datosXML
                        ' A non-empty serie is joined to the folio with a dash, e.g. serie "A" and
                        ' folio "125" show "A-125". A Nothing or empty serie shows just "125".
                        If Not .serie Is Nothing Then
                            If .serie.Length > 0 Then
                                lblFolioFactura.Text = String.Concat(.serie, "-", .folio)
                            Else
                                lblFolioFactura.Text = .folio
                            End If
                        Else
                            lblFolioFactura.Text = .folio
                        End If

                        ' The date text is parsed with the current culture and shown as day/month
                        ' abbreviation/year in upper case. The month abbreviation depends on that
                        ' culture.
                        lblFechaFactura.Text = DateTime.Parse(.fecha).ToString("dd/MMM/yyyy").ToUpper
                        ' Adds every transfer tax amount, e.g. entries of 16.00 and 8.00 give
                        ' 24.00, which is stored as IVA. If Traslados is Nothing, reading Length
                        ' throws.
                        For i As Integer = 0 To .Impuestos.Traslados.Length - 1
                            lImporteImpuestosTrasladados += Convert.ToDouble(.Impuestos.Traslados(i).importe)
                        Next

                        ' An empty totals table gets its first row here; otherwise row 0 is
                        ' overwritten, so the table does not gain extra rows.
                        If ldtFacturasTotales.Rows.Count = 0 Then
                            ldtFacturasTotales.AddFacturasTotalesDTRow(Convert.ToDouble(.subTotal), Convert.ToDouble(.descuento), lImporteImpuestosTrasladados, Convert.ToDouble(.total))
                        Else
                            ' Inside this nested With the implicit target is the totals row, so
                            ' the invoice's amounts are read through datosXML by name.
                            With ldtFacturasTotales(0)
                                .subTotal = Convert.ToDouble(datosXML.subTotal)
                                .descuento = Convert.ToDouble(datosXML.descuento)
                                .IVA = lImporteImpuestosTrasladados
                                .total = Convert.ToDouble(datosXML.total)
                            End With
                        End If
                    End With
                ElseIf VERSION.Trim = "2.2" Then
                    ' Same steps as the "2.0" branch, using the ComprobanteCFD2012 loader.
                    datosXML2012 = New SyteTia.ComprobanteCFD2012
                    datosXML2012 = datosXML2012.fnCargarComprobanteXml(lclsFacturacion.prFacturasElectronicas(facturasEletronicas.XMLSat))

                    With datosXML2012.Receptor
                        txtNombreCliente.Value = .nombre
                        txtNombreCliente.Tag = txtNombreCliente.Text
                        txtDireccion.Value = .Domicilio.calle
                        txtDireccion.Tag = txtDireccion.Text
                        txtRFC.Value = .rfc
                        txtRFC.Tag = txtRFC.Text
                        txtColonia.Value = .Domicilio.colonia
                        txtColonia.Tag = txtColonia.Text
                        txtCodigoPostal.Value = .Domicilio.codigoPostal
                        txtCodigoPostal.Tag = txtCodigoPostal.Text
                        txtCiudad.Value = .Domicilio.localidad
                        txtCiudad.Tag = txtCiudad.Text
                        txtMunicipioDelegacion.Value = .Domicilio.municipio
                        txtMunicipioDelegacion.Tag = txtMunicipioDelegacion.Text
                        txtEstado.Value = .Domicilio.estado
                        txtEstado.Tag = txtEstado.Text

                        lCodigoCliente = 0
                        lCodigoFormaPagoCliente = 0
                    End With

                    With datosXML2012
                        If Not .serie Is Nothing Then
                            If .serie.Length > 0 Then
                                lblFolioFactura.Text = String.Concat(.serie, "-", .folio)
                            Else
                                lblFolioFactura.Text = .folio
                            End If
                        Else
                            lblFolioFactura.Text = .folio
                        End If


                        lblFechaFactura.Text = DateTime.Parse(.fecha).ToString("dd/MMM/yyyy").ToUpper
                        ' The accumulator is still zero here because only this branch ran.
                        For i As Integer = 0 To .Impuestos.Traslados.Length - 1
                            lImporteImpuestosTrasladados += Convert.ToDouble(.Impuestos.Traslados(i).importe)
                        Next

                        If ldtFacturasTotales.Rows.Count = 0 Then
                            ldtFacturasTotales.AddFacturasTotalesDTRow(Convert.ToDouble(.subTotal), Convert.ToDouble(.descuento), lImporteImpuestosTrasladados, Convert.ToDouble(.total))
                        Else
                            With ldtFacturasTotales(0)
                                .subTotal = Convert.ToDouble(datosXML2012.subTotal)
                                .descuento = Convert.ToDouble(datosXML2012.descuento)
                                .IVA = lImporteImpuestosTrasladados
                                .total = Convert.ToDouble(datosXML2012.total)
                            End With
                        End If
                    End With
                ElseIf VERSION.StartsWith("3.0") Then
                    ' Same steps again, using the ComproBanteCFDI loader for any version starting
                    ' with "3.0".
                    datosXML2012v33 = New SyteTia.ComproBanteCFDI
                    datosXML2012v33 = datosXML2012v33.fnCargarComprobanteXml(lclsFacturacion.prFacturasElectronicas(facturasEletronicas.XMLSat))

                    With datosXML2012v33.Receptor
                        txtNombreCliente.Value = .nombre
                        txtNombreCliente.Tag = txtNombreCliente.Text
                        txtDireccion.Value = .Domicilio.calle
                        txtDireccion.Tag = txtDireccion.Text
                        txtRFC.Value = .rfc
                        txtRFC.Tag = txtRFC.Text
                        txtColonia.Value = .Domicilio.colonia
                        txtColonia.Tag = txtColonia.Text
                        txtCodigoPostal.Value = .Domicilio.codigoPostal
                        txtCodigoPostal.Tag = txtCodigoPostal.Text
                        txtCiudad.Value = .Domicilio.localidad
                        txtCiudad.Tag = txtCiudad.Text
                        txtMunicipioDelegacion.Value = .Domicilio.municipio
                        txtMunicipioDelegacion.Tag = txtMunicipioDelegacion.Text
                        txtEstado.Value = .Domicilio.estado
                        txtEstado.Tag = txtEstado.Text

                        lCodigoCliente = 0
                        lCodigoFormaPagoCliente = 0
                    End With

                    With datosXML2012v33
                        If Not .serie Is Nothing Then
                            If .serie.Length > 0 Then
                                lblFolioFactura.Text = String.Concat(.serie, "-", .folio)
                            Else
                                lblFolioFactura.Text = .folio
                            End If
                        Else
                            lblFolioFactura.Text = .folio
                        End If


                        lblFechaFactura.Text = DateTime.Parse(.fecha).ToString("dd/MMM/yyyy").ToUpper
                        For i As Integer = 0 To .Impuestos.Traslados.Length - 1
                            lImporteImpuestosTrasladados += Convert.ToDouble(.Impuestos.Traslados(i).importe)
                        Next

                        If ldtFacturasTotales.Rows.Count = 0 Then
                            ldtFacturasTotales.AddFacturasTotalesDTRow(Convert.ToDouble(.subTotal), Convert.ToDouble(.descuento), lImporteImpuestosTrasladados, Convert.ToDouble(.total))
                        Else
                            With ldtFacturasTotales(0)
                                .subTotal = Convert.ToDouble(datosXML2012v33.subTotal)
                                .descuento = Convert.ToDouble(datosXML2012v33.descuento)
                                .IVA = lImporteImpuestosTrasladados
                                .total = Convert.ToDouble(datosXML2012v33.total)
                            End With
                        End If
                    End With
                ElseIf VERSION.StartsWith("3.2") Then
                    ' Same steps, using the ComprobanteCFDI2012 loader for any version starting
                    ' with "3.2".
                    datosXML2012v40 = New SyteTia.ComprobanteCFDI2012
                    datosXML2012v40 = datosXML2012v40.fnCargarComprobanteXml(lclsFacturacion.prFacturasElectronicas(facturasEletronicas.XMLSat))

                    With datosXML2012v40.Receptor
                        txtNombreCliente.Value = .nombre
                        txtNombreCliente.Tag = txtNombreCliente.Text
                        txtDireccion.Value = .Domicilio.calle
                        txtDireccion.Tag = txtDireccion.Text
                        txtRFC.Value = .rfc
                        txtRFC.Tag = txtRFC.Text
                        txtColonia.Value = .Domicilio.colonia
                        txtColonia.Tag = txtColonia.Text
                        txtCodigoPostal.Value = .Domicilio.codigoPostal
                        txtCodigoPostal.Tag = txtCodigoPostal.Text
                        txtCiudad.Value = .Domicilio.localidad
                        txtCiudad.Tag = txtCiudad.Text
                        txtMunicipioDelegacion.Value = .Domicilio.municipio
                        txtMunicipioDelegacion.Tag = txtMunicipioDelegacion.Text
                        txtEstado.Value = .Domicilio.estado
                        txtEstado.Tag = txtEstado.Text

                        lCodigoCliente = 0
                        lCodigoFormaPagoCliente = 0
                    End With

                    With datosXML2012v40
                        If Not .serie Is Nothing Then
                            If .serie.Length > 0 Then
                                lblFolioFactura.Text = String.Concat(.serie, "-", .folio)
                            Else
                                lblFolioFactura.Text = .folio
                            End If
                        Else
                            lblFolioFactura.Text = .folio
                        End If


                        lblFechaFactura.Text = DateTime.Parse(.fecha).ToString("dd/MMM/yyyy").ToUpper
                        For i As Integer = 0 To .Impuestos.Traslados.Length - 1
                            lImporteImpuestosTrasladados += Convert.ToDouble(.Impuestos.Traslados(i).importe)
                        Next

                        If ldtFacturasTotales.Rows.Count = 0 Then
                            ldtFacturasTotales.AddFacturasTotalesDTRow(Convert.ToDouble(.subTotal), Convert.ToDouble(.descuento), lImporteImpuestosTrasladados, Convert.ToDouble(.total))
                        Else
                            With ldtFacturasTotales(0)
                                .subTotal = Convert.ToDouble(datosXML2012v40.subTotal)
                                .descuento = Convert.ToDouble(datosXML2012v40.descuento)
                                .IVA = lImporteImpuestosTrasladados
                                .total = Convert.ToDouble(datosXML2012v40.total)
                            End With
                        End If
                    End With
                ElseIf VERSION.StartsWith("1") Then
                    ' The loader for versions starting with "1" comes from ModuloVentas rather
                    ' than SyteTia, but the fields read and the way they are shown are the same.
                    datosCFCBB = New ModuloVentas.ComprobanteCFCBB
                    datosCFCBB = datosCFCBB.fnCargarComprobanteXml(lclsFacturacion.prFacturasElectronicas(facturasEletronicas.XMLSat))

                    With datosCFCBB.Receptor
                        txtNombreCliente.Value = .nombre
                        txtNombreCliente.Tag = txtNombreCliente.Text
                        txtDireccion.Value = .Domicilio.calle
                        txtDireccion.Tag = txtDireccion.Text
                        txtRFC.Value = .rfc
                        txtRFC.Tag = txtRFC.Text
                        txtColonia.Value = .Domicilio.colonia
                        txtColonia.Tag = txtColonia.Text
                        txtCodigoPostal.Value = .Domicilio.codigoPostal
                        txtCodigoPostal.Tag = txtCodigoPostal.Text
                        txtCiudad.Value = .Domicilio.localidad
                        txtCiudad.Tag = txtCiudad.Text
                        txtMunicipioDelegacion.Value = .Domicilio.municipio
                        txtMunicipioDelegacion.Tag = txtMunicipioDelegacion.Text
                        txtEstado.Value = .Domicilio.estado
                        txtEstado.Tag = txtEstado.Text

                        lCodigoCliente = 0
                        lCodigoFormaPagoCliente = 0
                    End With

                    With datosCFCBB
                        If Not .serie Is Nothing Then
                            If .serie.Length > 0 Then
                                lblFolioFactura.Text = String.Concat(.serie, "-", .folio)
                            Else
                                lblFolioFactura.Text = .folio
                            End If
                        Else
                            lblFolioFactura.Text = .folio
                        End If


                        lblFechaFactura.Text = DateTime.Parse(.fecha).ToString("dd/MMM/yyyy").ToUpper
                        For i As Integer = 0 To .Impuestos.Traslados.Length - 1
                            lImporteImpuestosTrasladados += Convert.ToDouble(.Impuestos.Traslados(i).importe)
                        Next

                        If ldtFacturasTotales.Rows.Count = 0 Then
                            ldtFacturasTotales.AddFacturasTotalesDTRow(Convert.ToDouble(.subTotal), Convert.ToDouble(.descuento), lImporteImpuestosTrasladados, Convert.ToDouble(.total))
                        Else
                            With ldtFacturasTotales(0)
                                .subTotal = Convert.ToDouble(datosCFCBB.subTotal)
                                .descuento = Convert.ToDouble(datosCFCBB.descuento)
                                .IVA = lImporteImpuestosTrasladados
                                .total = Convert.ToDouble(datosCFCBB.total)
                            End With
                        End If
                    End With
                End If
                ' State "V" shows VIGENTE. Any other value, including an empty one, shows
                ' CANCELADA. IIf returns an Object that is converted to the label's String.
                lblEstatus.Text = IIf(lclsFacturacion.prFacturasElectronicas(facturasEletronicas.Estado) = "V", "VIGENTE", "CANCELADA")
                txtObservaciones.Value = lclsFacturacion.prFacturasElectronicas(facturasEletronicas.Observaciones)
                txtObservaciones.Tag = txtObservaciones.Text
                ' The sales panel is shown only after the header fields, status and observations
                ' have been filled.
                mostrarPanelFacturacionVentas(True)

                ' Only a current invoice loads its sales. For any other state the method returns
                ' True and ldtVentasFacturacion is left unchanged.
                If lclsFacturacion.prFacturasElectronicas(facturasEletronicas.Estado) = "V" Then

                    ' Rows are appended without clearing ldtVentasFacturacion first, so rows
                    ' already in it stay. If this fetch fails, the header stays filled and the
                    ' method returns False.
                    If lclsFacturacion.fillDataVentasFacturas(foliofactura, codigoSucursal, ldtDatosVentasFac) Then
                        For Each ldrDatosVentasFac In ldtDatosVentasFac
                            With ldrDatosVentasFac
                                ' fechaVenta is parsed and cut to its date part, so the time of
                                ' day is dropped.
                                ldtVentasFacturacion.AddVentasFacturacionDTRow(.codigoCliente, .folioVenta, DateTime.Parse(.fechaVenta).Date, .subTotal,
                                                                                .importeDescuento, .importeIVA, .total)
                            End With
                        Next
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return True
                End If
            Else
                ' Message 224 is shown when fillDataElectronica finds no invoice for this folio
                ' and branch.
                mostrarMensaje(224)
                Return False
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de traer una factura electrónica", ex)
        End Try
    End Function

    ''' <summary>
    ''' Passing True puts the form in query mode: customer fields, RFC, filter and observations are
    ''' disabled, the folio, date and status labels are shown, and lConsulta is True. Passing False
    ''' does the reverse. habilitarCampos gets the negated value because editing is the opposite of
    ''' query mode.
    ''' </summary>
    Private Sub habilitarConsulta(ByVal valor As Boolean)
        Try
            habilitarCampos(Not valor)
            txtRFC.Enabled = Not valor
            lblEtiquetaFolio.Visible = valor
            lblFolioFactura.Visible = valor
            lblEtiquetaFecha.Visible = valor
            lblFechaFactura.Visible = valor
            lblEtiquetaEstatus.Visible = valor
            lblEstatus.Visible = valor
            txtFiltro.Enabled = Not valor
            txtObservaciones.Enabled = Not valor
            lConsulta = valor
        Catch ex As Exception
            Throw New Exception("Error al tratar de habilitar la consulta de la factura", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the trimmed RFC has 12 or 13 characters in this pattern. For 12
    ''' characters: three letters or "&amp;", six digits, then three letters or digits. For 13
    ''' characters: four letters or "&amp;", six digits, then three letters or digits.
    ''' "ABC123456XY1" passes; "ABC12345XXY1" fails because its ninth character is not a digit.
    ''' </summary>
    Private Function validaRFC(ByVal RFC As String) As Boolean
        Try
            Dim ok As Boolean = True
            Dim c As Integer
            ' The RFC is trimmed once here, so the later Trim calls change nothing. A Nothing
            ' argument throws at this line and is wrapped by the Catch.
            RFC = RFC.Trim
            If ((RFC.Trim.Length = 13) Or (RFC.Trim.Length = 12)) Then
                If RFC.Trim.Length = 12 Then
                    ' Char.IsLetter accepts any Unicode letter, including Ñ, and IsNumber accepts
                    ' any Unicode numeric character, not just 0 to 9.
                    For c = 0 To 2
                        ' Loops keep checking after a failure. Since ok is only ever set to False,
                        ' the result does not change.
                        If Not Char.IsLetter(RFC(c)) And RFC(c) <> "&" Then
                            ok = False
                        End If
                    Next
                    For c = 3 To 8
                        If Not Char.IsNumber(RFC(c)) Then
                            ok = False
                        End If
                    Next
                    For c = 9 To 11
                        If Not Char.IsLetterOrDigit(RFC(c)) Then
                            ok = False
                        End If
                    Next
                Else
                    For c = 0 To 3
                        If Not Char.IsLetter(RFC(c)) And RFC(c) <> "&" Then
                            ok = False
                        End If
                    Next
                    For c = 4 To 9
                        If Not Char.IsNumber(RFC(c)) Then
                            ok = False
                        End If
                    Next
                    For c = 10 To 12
                        If Not Char.IsLetterOrDigit(RFC(c)) Then
                            ok = False
                        End If
                    Next
                End If
            Else
                ' Any length other than 12 or 13, including an empty string, fails.
                ok = False
            End If

            Return ok
        Catch ex As Exception
            Throw New Exception("Error al validar el RFC", ex)
        End Try
    End Function

    ''' <summary>
    ''' Enables or disables only the name and address controls. The RFC box is switched separately
    ''' in habilitarConsulta.
    ''' </summary>
    Private Sub habilitarCampos(ByVal valor As Boolean)
        Try
            txtNombreCliente.Enabled = valor
            txtDireccion.Enabled = valor
            txtColonia.Enabled = valor
            txtCiudad.Enabled = valor
            txtMunicipioDelegacion.Enabled = valor
            txtEstado.Enabled = valor
            txtCodigoPostal.Enabled = valor
        Catch ex As Exception
            Throw New Exception("Error al tratar de bloquear/desbloquear los controles.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Zeroes totals row 0 (creating it if the table is empty) and then adds up every row of
    ''' ldtVentasFacturacion. Two sales with subtotals 100 and 50 and IVA 16 and 8 give a subtotal
    ''' of 150 and IVA of 24. With no sales rows, all four totals stay 0.
    ''' </summary>
    Private Sub calcularTotales()
        Try
            Dim i As Integer
            If ldtFacturasTotales.Rows.Count = 0 Then
                ldtFacturasTotales.AddFacturasTotalesDTRow(0, 0, 0, 0)
            Else
                With ldtFacturasTotales(0)
                    .subTotal = 0
                    .descuento = 0
                    .IVA = 0
                    .total = 0
                End With
            End If
            For i = 0 To ldtVentasFacturacion.Rows.Count - 1
                With ldtVentasFacturacion(i)
                    ldtFacturasTotales(0).subTotal += .subTotal
                    ldtFacturasTotales(0).descuento += .importeDescuento
                    ldtFacturasTotales(0).IVA += .importeIVA
                    ldtFacturasTotales(0).total += .total
                End With
            Next
        Catch ex As Exception
            Throw New Exception("Error al tratar de calcular los totales", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the screen to an empty invoice: inputs and their Tags, all data tables, customer
    ''' codes, customer type, mode flags, option buttons, labels and the global-invoice panel.
    ''' </summary>
    Private Sub Limpiar()
        Try
            ErrorProvider1.Clear()
            txtNombreCliente.Value = ""
            txtNombreCliente.Tag = ""
            txtDireccion.Value = ""
            txtDireccion.Tag = ""
            txtColonia.Value = ""
            txtColonia.Tag = ""
            txtCiudad.Value = ""
            txtCiudad.Tag = ""
            txtMunicipioDelegacion.Value = ""
            txtMunicipioDelegacion.Tag = ""
            txtEstado.Value = ""
            txtEstado.Tag = ""
            txtCodigoPostal.Value = ""
            txtCodigoPostal.Tag = ""
            txtCliente.Value = ""
            txtCliente.Tag = ""

            ' The totals table is emptied here, so the calcularTotales call below adds a fresh
            ' all-zero row 0 instead of keeping an old one.
            ldtFacturasTotales.Rows.Clear()
            ldtVentasFacturacion.Rows.Clear()
            ldtFacturasDetalle.Rows.Clear()
            ldtFacturasListado.Rows.Clear()
            ldtVentasListadoDet.Rows.Clear()
            VentasListadoDS1.ListadoVentasCab.Rows.Clear()

            lCodigoCliente = 0
            lCodigoFormaPagoCliente = 0
            tipoCliente = uTipoCliente.contado
            ' Resetting lConsulta here leaves the enabled state of the controls unchanged; that is
            ' only switched by habilitarConsulta.
            lConsulta = False
            lSuprimeProducto = False
            btnSupr.ForeColor = System.Drawing.SystemColors.ControlText
            ' Runs after ldtVentasFacturacion is cleared, so the sum loop has no rows and the
            ' totals show zero.
            calcularTotales()
            ' lclsFacturacion's own data is cleared too, so a later fillDataElectronica starts
            ' from an empty state on this form.
            lclsFacturacion.limpiarDatos()
            rbSemana.Checked = True
            rdbFacturaSemana.Checked = True
            mostrarPanelFacturacionVentas(False)
            lblFolioFactura.Text = ""
            lblEstatus.Text = ""
            lblFechaFactura.Text = ""
            pnlFacturaGlobal.Visible = False
            txtFiltro.Value = ""
            ' The global-invoice date picker is reset to the value lclsFacturacion.FechaActual
            ' returns for argument 1.
            dtpFacturaGlobal.Value = lclsFacturacion.FechaActual(1)
            esEgreso = False
            txtObservaciones.Value = ""
            txtObservaciones.Tag = ""
            hayVentaCredito = False
        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar la pantalla.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Calls Guardar first and clears the form only for certain results. Because And binds tighter
    ''' than Or, the test reads: saved with Yes, or not saved with No, or not saved with None. Any
    ''' other result, such as Cancel, keeps the current data on screen.
    ''' </summary>
    Public Overloads Sub Nuevo()
        Try
            Dim lResultado As Byte
            Dim guardado As Boolean
            guardado = Me.Guardar(lResultado)
            If guardado And lResultado = System.Windows.Forms.DialogResult.Yes Or Not guardado And lResultado = System.Windows.Forms.DialogResult.No Or Not guardado And lResultado = System.Windows.Forms.DialogResult.None Then
                ' lAbortaChange is True only while txtRFC is being cleared, so code that checks it
                ' can tell this change apart from user input.
                lAbortaChange = True
                txtRFC.Value = ""
                txtRFC.Tag = ""
                lAbortaChange = False
                ' The RFC box is cleared here rather than in Limpiar because Limpiar does not
                ' touch txtRFC.
                Limpiar()
                mostrarPanelFacturacionVentas(False)
                txtRFC.Focus()
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar la pantalla.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the form without calling Guardar, and only when guardaPrincipal is True; False does
    ''' nothing. Limpiar already hides the sales panel, so no separate mostrarPanelFacturacionVentas
    ''' call is made here.
    ''' </summary>
    Public Overloads Sub Nuevo(ByVal guardaPrincipal As Boolean)
        Try
            If guardaPrincipal Then
                lAbortaChange = True
                txtRFC.Value = ""
                txtRFC.Tag = ""
                lAbortaChange = False
                Limpiar()
                txtRFC.Focus()
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar la pantalla.", ex)
        End Try
    End Sub
End Class
