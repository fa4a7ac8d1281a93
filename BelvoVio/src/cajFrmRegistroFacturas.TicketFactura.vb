' Builds and prints a text ticket for an electronic invoice object, after saving the invoice's XML
' and, for the stamped variants, a two-dimensional code image. The single function first
' classifies the late-bound comprobante by its runtime type. It then copies its concepts into a
' local typed table, taking per-line tax either as zero for the general-public receiver or from
' the form's detail table, which lclsFacturacion loads on demand. Header, item and total lines go
' into a ModuloCatalogos.Ticket in that order, with column positions tuned to the ticket width,
' and the ticket is printed last. Print failures are shown as messages, while any other failure is
' wrapped in a new exception.
Imports ModuloCatalogos

Partial Public Class cajFrmRegistroFacturas
    Inherits BelvoVio.cnfFrmBase


    ''' <summary>
    ''' cp is typed Object, so every member access on it is resolved at run time by late binding. An
    ''' unrecognised runtime type returns False before anything is saved or printed. True is
    ''' returned once printing has been attempted, even when the printer failed and the failure was
    ''' only reported.
    ''' </summary>
    Public Function ticketFactura(ByVal cp As Object, Optional ByVal abrirCajon As Boolean = False) As Boolean
        Try
            ' The ticket collects subheader, item and total lines until ImprimirTicket sends them
            ' out; its prColumnasTicket width drives every column calculation below.
            Dim tmpTicket As New ModuloCatalogos.Ticket(lClsConfiguracionGeneral)
            ' Local typed table with one row per concept, filled in AddFacturasDetalleDTRow
            ' argument order: code, quantity, unit, unit price, description, amount and IVA
            ' amount.
            Dim ldtDatosVenta As New ModuloVentas.FacturasDS.FacturasDetalleDTDataTable
            ' Untyped side table with a single "unidad" column. Its rows line up by index with
            ' ldtDatosVenta, so both item loops read the unit at the same index.
            Dim ldtValoresCalculados As New DataTable

            Dim ldrFilas() As ModuloVentas.FacturasDS.FacturasDetDTRow

            Dim lTotalIVA As Double

            'Variable para conservar el tipo del comprobante a generar
            Dim lTipoComprobante As uTipoComprobante

            ' The runtime type picks the variant, and the first matching TypeOf wins. CFCBB is the
            ' one variant that gets no XML file, no seal lines and no stamp data below.
            If TypeOf cp Is SyteTia.Comprobante Then
                lTipoComprobante = uTipoComprobante.CFD
            ElseIf TypeOf cp Is SyteTia.ComproBanteCFDI Then
                lTipoComprobante = uTipoComprobante.CFDI
            ElseIf TypeOf cp Is ModuloVentas.ComprobanteCFCBB Then
                lTipoComprobante = uTipoComprobante.CFCBB
            ElseIf TypeOf cp Is SyteTia.ComprobanteCFD2012 Then
                lTipoComprobante = uTipoComprobante.CFD2012
            ElseIf TypeOf cp Is SyteTia.ComprobanteCFDI2012 Then
                lTipoComprobante = uTipoComprobante.CFDI2012

            Else 'Un tipo de comprobante desconocido.
                Return False
            End If

            ldtValoresCalculados.Columns.Add("unidad")
            ' The invoice code is serie-folio, or just the folio when the serie is empty; e.g.
            ' serie A and folio 125 give "A-125". It keys the detail load and names the saved XML.
            Dim lCodigoFactura As String = CStr(IIf((cp.serie <> ""), cp.serie & "-" & cp.folio, cp.folio))



            'Variables necesarias para el proceso de impresion
            Dim index, i As Int32
            Dim lLineaPrecio As String

            ' As used below, CantidadVentaF is the quantity width and CantidadVentaT the 1-based
            ' column where the unit starts. PrecioVenta is the unit width, PrecioVentaF the price
            ' start column and PrecioVentaT the price width. TotalVenta is the IVA start column
            ' and TotalVentaF its width. DescripcionVentaT is the amount start column and
            ' TotalVentaT the amount width.
            Dim lPosicionDescripcionVenta, lPosicionCantidadVenta, lPosicionPrecioVenta, lPosicionTotalVenta As Int16
            Dim lPosicionCantidadVentaF, lPosicionPrecioVentaF, lPosicionTotalVentaF As Int16
            Dim lPosicionDescripcionVentaT, lPosicionCantidadVentaT, lPosicionPrecioVentaT, lPosicionTotalVentaT As Int16
            Dim lPuntoLineaPrecio As Int16

            'Calcular el total de IVA
            For i = 0 To (cp.Impuestos.Traslados.Length - 1)
                ' Adds every transferred tax amount, starting from zero; this sum is the IVA
                ' printed in the totals, separate from the per-line IVA.
                lTotalIVA += cp.Impuestos.Traslados(i).importe
            Next

            ' Details are loaded only while the form's table is empty, so rows already loaded on
            ' the form are reused; the lookup below needs them for receivers other than the
            ' general public.
            If (lclsFacturacion.prFacturasDetDT.Rows.Count = 0) Then
                lclsFacturacion.fillDataDet(lCodigoFactura, lClsConfiguracionGeneral.prCodigoSucursal)
            End If


            'Poblar el DataTable ldtDatosVenta con los conceptos del comprobante
            For i = 0 To cp.Conceptos.Length - 1
                ' For the general-public RFC the row comes only from the comprobante and its IVA
                ' is 0. Otherwise the IVA comes from the matching detail row on the form.
                If cp.Receptor.rfc = "XAXX010101000" Then 'Obtenemos la información de la venta desde los datos del archivo XML
                    ldtDatosVenta.AddFacturasDetalleDTRow(cp.Conceptos(i).noIdentificacion, _
                                     cp.Conceptos(i).cantidad, _
                                     cp.Conceptos(i).unidad, _
                                     cp.Conceptos(i).valorUnitario, _
                                     cp.Conceptos(i).descripcion, _
                                     cp.Conceptos(i).importe, _
                                     0)
                Else 'Obtenemos la informacion de la venta desde los detalles cargados en el formulario
                    ' Single quotes in the identifier are doubled to keep the Select filter
                    ' well-formed; e.g. AB'1 becomes codigoRelacionado= 'AB''1'. Only the first
                    ' matching row is used.
                    ldrFilas = lclsFacturacion.prFacturasDetDT.Select("codigoRelacionado= '" & Replace(CStr(cp.Conceptos(i).noIdentificacion), "'", "''") & "'")

                    ' Line IVA = detail quantity × per-unit IVA rate amount; e.g. 3 × 1.60 = 4.80.
                    ldtDatosVenta.AddFacturasDetalleDTRow(cp.Conceptos(i).noIdentificacion, _
                                         cp.Conceptos(i).cantidad, _
                                         cp.Conceptos(i).unidad, _
                                         cp.Conceptos(i).valorUnitario, _
                                         cp.Conceptos(i).descripcion, _
                                         cp.Conceptos(i).importe, _
                                         ldrFilas(0).cantidad * ldrFilas(0).importeTasaIVA)

                End If

                Dim ldr As DataRow
                ldr = ldtValoresCalculados.NewRow()
                ' The unit is copied in the same iteration, which keeps this table's row index
                ' equal to ldtDatosVenta's.
                ldr.Item("unidad") = cp.Conceptos(i).unidad
                ldtValoresCalculados.Rows.Add(ldr)
            Next

            Dim lDirectorioArchivosXMLyPDF As String = lClsConfiguracionGeneral.prFErutaArchivosXMLyPDF
            ' A trailing backslash is added when missing, so file names can be appended directly.
            If (Not lDirectorioArchivosXMLyPDF.EndsWith("\")) Then lDirectorioArchivosXMLyPDF += "\"
            Dim util As New SyteTia.Util

            ' Repeats the serie-folio rule but also accepts a Nothing serie. It names the JPG of
            ' the two-dimensional code.
            Dim idCFDI As String

            'Obteniendo el id que se usará para generar el código bidimensional
            If (cp.serie IsNot Nothing) Then
                If (cp.serie.ToString().Length > 0) Then
                    idCFDI = cp.serie & "-" & cp.folio
                Else
                    idCFDI = cp.folio
                End If
            Else
                idCFDI = cp.folio
            End If

            Dim archivoPDF As String

            Select Case lTipoComprobante
                Case uTipoComprobante.CFD, uTipoComprobante.CFDI, uTipoComprobante.CFD2012, uTipoComprobante.CFDI2012
                    ' The name is code_yyyyMMdd-hhmmss.xml, built from the comprobante date. hh is
                    ' the 12-hour clock, so a 14:05:09 issue time ends in "-020509".
                    archivoPDF = lDirectorioArchivosXMLyPDF + lCodigoFactura + "_" & DateTime.Parse(cp.fecha).ToString("yyyyMMdd-hhmmss") + ".xml"
                    cp.GuardaComprobanteXml(archivoPDF, cp)
            End Select

            'Obteniendo la cabecera a mostrar en el ticket
            tmpTicket.EncabezadoTicketGeneral(False, False)

            ' Reused buffer for each subheader and total line built below.
            Dim lFila As String
            'Imprimimos los datos del comprobante
            lFila = "Expedido en : "
            lFila += cp.Emisor.ExpedidoEn.calle & " " & _
                              cp.Emisor.ExpedidoEn.colonia & ", " & _
                              cp.Emisor.ExpedidoEn.localidad & ", " & _
                              cp.Emisor.ExpedidoEn.municipio & ", " & _
                              cp.Emisor.ExpedidoEn.estado & ". CP " & _
                              cp.Emisor.ExpedidoEn.codigoPostal

            ' Free-text lines pass through cambiarCaracteres before being added; several
            ' label-and-number lines, such as the folio and the regime, are added without it.
            tmpTicket.AnadirLineaSubcabeza(ModuloCatalogos.Ticket.cambiarCaracteres(lFila))
            ' Blank lines act as vertical spacing on the ticket.
            tmpTicket.AnadirLineaSubcabeza("  ")
            tmpTicket.AnadirLineaSubcabeza("  ")


            'Obtenemos el régimen fiscal únicamente para las versiones desde el 2012, desde aquí se condiciona
            If (lTipoComprobante = uTipoComprobante.CFD2012 Or lTipoComprobante = uTipoComprobante.CFDI2012) Then
                ' The regimes are joined with ", " and the trailing two characters are cut; e.g.
                ' regimes R1 and R2 give "R1, R2".
                lFila = ""
                For i = 0 To cp.Emisor.RegimenFiscal.Length - 1
                    lFila += cp.Emisor.RegimenFiscal(i).Regimen + ", "
                Next
                lFila = lFila.Substring(0, lFila.Length - 2)
                lFila = "Régimen Fiscal: " + lFila
                tmpTicket.AnadirLineaSubcabeza(lFila)
                tmpTicket.AnadirLineaSubcabeza(" ")
            End If

            'Imprimimos el número ( folio ) del comprobante
            lFila = "Folio factura : " + IIf((cp.serie <> ""), cp.serie & "-" & cp.folio, cp.folio)
            ' IIf yields an Object here; concatenation with the label turns it back into text.
            tmpTicket.AnadirLineaSubcabeza(lFila)
            tmpTicket.AnadirLineaSubcabeza(" ")
            tmpTicket.AnadirLineaSubcabeza(" ")

            'Imprimimos los datos del cliente
            lFila = "Cliente   : " + cp.Receptor.nombre.Trim()
            tmpTicket.AnadirLineaSubcabeza(ModuloCatalogos.Ticket.cambiarCaracteres(lFila))

            ' Name and RFC are trimmed; the address fields are printed as stored.
            lFila = "RFC       : " + cp.Receptor.rfc.Trim()

            tmpTicket.AnadirLineaSubcabeza(ModuloCatalogos.Ticket.cambiarCaracteres(lFila))
            lFila = "Direccion : " + cp.Receptor.Domicilio.calle

            tmpTicket.AnadirLineaSubcabeza(ModuloCatalogos.Ticket.cambiarCaracteres(lFila))

            lFila = "Colonia   : " + cp.Receptor.Domicilio.colonia
            tmpTicket.AnadirLineaSubcabeza(ModuloCatalogos.Ticket.cambiarCaracteres(lFila))

            lFila = "C.P.      : " + cp.Receptor.Domicilio.codigoPostal
            tmpTicket.AnadirLineaSubcabeza(ModuloCatalogos.Ticket.cambiarCaracteres(lFila))

            lFila = "Ciudad    : " + cp.Receptor.Domicilio.localidad
            tmpTicket.AnadirLineaSubcabeza(ModuloCatalogos.Ticket.cambiarCaracteres(lFila))

            ' The municipality line appears only when the value is non-null and non-empty; the
            ' other address lines print even when their values are blank.
            If (Not cp.Receptor.Domicilio.municipio Is Nothing) Then
                If (cp.Receptor.Domicilio.municipio.Length > 0) Then
                    lFila = "Mun./Del. : " + cp.Receptor.Domicilio.municipio
                    tmpTicket.AnadirLineaSubcabeza(ModuloCatalogos.Ticket.cambiarCaracteres(lFila))
                End If
            End If

            lFila = "Estado    : " + cp.Receptor.Domicilio.estado
            tmpTicket.AnadirLineaSubcabeza(ModuloCatalogos.Ticket.cambiarCaracteres(lFila))

            tmpTicket.AnadirLineaSubcabeza(" ")

            'Los comprobantes CFDI incluyen el datetime de certificación.
            Select Case lTipoComprobante
                Case uTipoComprobante.CFDI, uTipoComprobante.CFDI2012
                    ' Stamped variants show the stamping time read from the first complement
                    ' element, and the others show the comprobante date. Both use the
                    ' day/abbreviated month/year pattern plus the culture's short time,
                    ' uppercased.
                    lFila = "Fecha Certificación: " & DateTime.Parse(cp.Complemento.Any(0).GetAttribute("FechaTimbrado")).ToString("dd/MMM/yyyy").ToUpper & " " & String.Format("{0:t}", CDate(cp.Complemento.Any(0).GetAttribute("FechaTimbrado"))).ToUpper
                Case Else
                    lFila = "Fecha     : " & DateTime.Parse(cp.fecha).ToString("dd/MMM/yyyy").ToUpper & " " & String.Format("{0:t}", CDate(cp.fecha)).ToUpper
            End Select


            tmpTicket.AnadirLineaSubcabeza(lFila)
            ' A dashed rule spanning the full ticket width separates the customer block from the
            ' items.
            tmpTicket.AnadirLineaSubcabeza(StrDup(tmpTicket.prColumnasTicket, "-"))

            'Agregar titulos descripciones
            lPosicionDescripcionVenta = 14
            lPuntoLineaPrecio = tmpTicket.prColumnasTicket - lPosicionDescripcionVenta
            lPosicionCantidadVenta = 1
            lPosicionCantidadVentaF = 6
            lPosicionCantidadVentaT = 8
            lPosicionPrecioVenta = 6
            lPosicionPrecioVentaF = 20
            lPosicionPrecioVentaT = 8
            lPosicionTotalVenta = 30
            lPosicionTotalVentaF = 8
            lPosicionTotalVentaT = 9
            ' The default amount start column is width − 9 + 1, so the amount ends on the last
            ' column. Both branches keep it for widths 40-45 and for widths outside 40-60.
            lPosicionDescripcionVentaT = tmpTicket.prColumnasTicket - lPosicionTotalVentaT + 1

            'Llenar las columnas del recibo
            If cp.Receptor.rfc = "XAXX010101000" Then 'Facturas publico en general

                ' Widths outside 40 to 60 keep the defaults. With 40 columns: unit at 8, price at
                ' 24, amount at 32 (40 - 9 + 1). The 9-wide amount then ends exactly at column 40.
                Select Case tmpTicket.prColumnasTicket
                    ' e.g. 58 columns: unit from column 11, price from 29, and amount from 38
                    ' through 46.
                    Case 56 To 60
                        lPosicionDescripcionVentaT = 38
                        lPosicionPrecioVentaF = 29
                        lPosicionCantidadVentaT = 11
                    Case 51 To 55
                        lPosicionDescripcionVentaT = 37
                        lPosicionPrecioVentaF = 28
                        lPosicionCantidadVentaT = 10
                    Case 46 To 50
                        lPosicionDescripcionVentaT = 36
                        lPosicionPrecioVentaF = 27
                        lPosicionCantidadVentaT = 9
                    Case 40 To 45
                        lPosicionPrecioVentaF = 24
                        lPosicionCantidadVentaT = 8
                End Select

                ' The code is padded to 14 characters in the item lines, so the description
                ' heading lines up at column 15.
                lLineaPrecio = "CLAVE         DESCRIPCION"


                tmpTicket.AnadirLineaSubcabeza(lLineaPrecio)

                ' CANT sits right-aligned in the 6-wide quantity field. Each following Space(start
                ' - 1 - length) pads the line up to the next field's 1-based start column. That
                ' start column must be at least the current length + 1, because Space with a
                ' negative count throws.
                lLineaPrecio = Space(lPosicionCantidadVentaF - 4) & "CANT" 'Cantidad

                ' With the defaults the line is 6 long, so it pads to 7 and UNIDAD fills columns
                ' 8-13.
                lLineaPrecio += Space(lPosicionCantidadVentaT - 1 - lLineaPrecio.Length) & Space(lPosicionPrecioVenta - 6) & "UNIDAD"

                ' On 40 columns the line pads to 23, then two spaces and PRECIO right-align the
                ' heading in the 8-wide price field at 24-31.
                lLineaPrecio += Space(lPosicionPrecioVentaF - 1 - lLineaPrecio.Length) & Space(lPosicionPrecioVentaT - 6) & "PRECIO"

                ' Two spaces plus IMPORTE fill the 9-wide amount field, e.g. columns 32-40 on 40
                ' columns.
                lLineaPrecio += Space(lPosicionDescripcionVentaT - 1 - lLineaPrecio.Length) & Space(lPosicionTotalVentaT - 7) & "IMPORTE"

                tmpTicket.AnadirLineaSubcabeza(lLineaPrecio)
                tmpTicket.AnadirLineaSubcabeza(StrDup(tmpTicket.prColumnasTicket, "-"))

                'Imprimir cada producto con sus necesarios subtítulos.
                For index = 0 To ldtDatosVenta.Rows.Count - 1
                    Dim lrwVenta As ModuloVentas.FacturasDS.FacturasDetalleDTRow
                    Dim puntodecimal As Integer

                    lrwVenta = ldtDatosVenta(index)
                    ' The code is left-justified in 14 characters. PadRight does not cut longer
                    ' codes, so a longer code pushes the description right.
                    lLineaPrecio = lrwVenta.codigoRelacionado.PadRight(14, CChar(" "))

                    ' The description is cut to width − 15 characters, e.g. 25 on 40 columns, so
                    ' that 14 + 25 fits the line.
                    If lrwVenta.descripcionProducto.Trim().Length > (tmpTicket.prColumnasTicket - 15) Then
                        lLineaPrecio += lrwVenta.descripcionProducto.Trim().Substring(0, (tmpTicket.prColumnasTicket - 15))
                    Else
                        lLineaPrecio += lrwVenta.descripcionProducto.Trim()
                    End If
                    tmpTicket.AnadirElemento(ModuloCatalogos.Ticket.cambiarCaracteres(lLineaPrecio))

                    puntodecimal = 2
                    ' The decimal count comes from the quantity's default string form; e.g. 2.5
                    ' gives 1 and 3 gives none. The split is on ".", so with a culture whose
                    ' separator differs, every quantity counts as whole.
                    Dim arr As Array = lrwVenta.cantidad.ToString().Split(CChar("."))
                    If arr.Length > 1 Then
                        puntodecimal = arr(1).ToString().Length()
                    Else
                        puntodecimal = 0
                    End If
                    If puntodecimal > 0 Then 'Dividir la linea en los componentes necesarios
                        ' Fractional quantities are left-justified and cut to the field, e.g. 2.5
                        ' becomes "2.5   ". Whole ones are right-justified, e.g. 3 becomes "
                        ' 3".
                        lLineaPrecio = Strings.Left((lrwVenta.cantidad.ToString("#,##0." & StrDup(puntodecimal, "0")) & Space(lPosicionCantidadVentaF)), lPosicionCantidadVentaF)
                    Else
                        lLineaPrecio = Strings.Right(Space(lPosicionCantidadVentaF) & lrwVenta.cantidad.ToString("#,##0"), lPosicionCantidadVentaF)
                    End If

                    ' The unit is right-aligned in a 6-wide field, and a longer unit keeps only
                    ' its last six characters.
                    lLineaPrecio = lLineaPrecio & Space(lPosicionCantidadVentaT - 1 - lLineaPrecio.Length) & Strings.Right(Space(8) & ldtValoresCalculados.Rows.Item(index).Item("unidad"), lPosicionPrecioVenta)

                    ' The price is rounded to 2 decimals and right-aligned in 8; e.g. 12.5 becomes
                    ' "   12.50".
                    lLineaPrecio = lLineaPrecio & Space(lPosicionPrecioVentaF - 1 - lLineaPrecio.Length) & Strings.Right(Space(lPosicionPrecioVentaT) & Math.Round(lrwVenta.precioUnitario, 2).ToString("##0.00"), lPosicionPrecioVentaT)

                    ' The amount is recomputed as quantity × unit price rather than taken from the
                    ' stored amount; e.g. 3 × 12.50 prints 37.50 in the 9-wide field.
                    lLineaPrecio = lLineaPrecio & Space(lPosicionDescripcionVentaT - 1 - lLineaPrecio.Length) & Strings.Right(Space(lPosicionTotalVentaT) & Math.Round(lrwVenta.cantidad * lrwVenta.precioUnitario, 2).ToString("##0.00"), lPosicionTotalVentaT)

                    ' Item lines go through AnadirElemento, separate from the subheader and total
                    ' sections.
                    tmpTicket.AnadirElemento(lLineaPrecio)

                Next


            Else
                ' This branch adds an IVA column, so the price moves left. On 40-45 columns the
                ' unit starts at 8, the price at 16, the IVA at 24 and the amount at 32.
                Select Case tmpTicket.prColumnasTicket
                    Case 56 To 60
                        lPosicionDescripcionVentaT = 38
                        lPosicionTotalVenta = 29
                        lPosicionPrecioVentaF = 21
                        lPosicionCantidadVentaT = 11
                    Case 51 To 55
                        lPosicionDescripcionVentaT = 37
                        lPosicionTotalVenta = 28
                        lPosicionPrecioVentaF = 20
                        lPosicionCantidadVentaT = 10
                    Case 46 To 50
                        lPosicionDescripcionVentaT = 36
                        lPosicionTotalVenta = 27
                        lPosicionPrecioVentaF = 19
                        lPosicionCantidadVentaT = 9
                    Case 40 To 45
                        lPosicionTotalVenta = 24
                        lPosicionPrecioVentaF = 16
                        lPosicionCantidadVentaT = 8
                End Select

                lLineaPrecio = "CLAVE         DESCRIPCION"


                tmpTicket.AnadirLineaSubcabeza(lLineaPrecio)

                lLineaPrecio = Space(lPosicionCantidadVentaF - 4) & "CANT" 'Cantidad

                lLineaPrecio += Space(lPosicionCantidadVentaT - 1 - lLineaPrecio.Length) & Space(lPosicionPrecioVenta - 6) & "UNIDAD"

                lLineaPrecio += Space(lPosicionPrecioVentaF - 1 - lLineaPrecio.Length) & Space(lPosicionPrecioVentaT - 6) & "PRECIO"

                ' Five spaces plus IVA right-align the heading in the 8-wide IVA field starting at
                ' TotalVenta.
                lLineaPrecio += Space(lPosicionTotalVenta - 1 - lLineaPrecio.Length) & Space(lPosicionPrecioVentaT - 3) & "IVA"



                lLineaPrecio += Space(lPosicionDescripcionVentaT - 1 - lLineaPrecio.Length) & Space(lPosicionTotalVentaT - 7) & "IMPORTE"
                tmpTicket.AnadirLineaSubcabeza(lLineaPrecio)
                tmpTicket.AnadirLineaSubcabeza(StrDup(tmpTicket.prColumnasTicket, "-"))



                'Imprimir cada producto con sus necesarios subtítulos.
                For index = 0 To ldtDatosVenta.Rows.Count - 1
                    Dim lrwVenta As ModuloVentas.FacturasDS.FacturasDetalleDTRow
                    Dim puntodecimal As Integer
                    lrwVenta = ldtDatosVenta(index)
                    lLineaPrecio = lrwVenta.codigoRelacionado.PadRight(14, CChar(" "))

                    If lrwVenta.descripcionProducto.Trim().Length > (tmpTicket.prColumnasTicket - 15) Then
                        lLineaPrecio += lrwVenta.descripcionProducto.Trim().Substring(0, (tmpTicket.prColumnasTicket - 15))
                    Else
                        lLineaPrecio += lrwVenta.descripcionProducto.Trim()
                    End If
                    ' Same code and description handling as the general-public loop.
                    tmpTicket.AnadirElemento(ModuloCatalogos.Ticket.cambiarCaracteres(lLineaPrecio))
                    puntodecimal = 2
                    Dim arr As Array = lrwVenta.cantidad.ToString().Split(CChar("."))
                    If arr.Length > 1 Then
                        puntodecimal = arr(1).ToString().Length()
                    Else
                        puntodecimal = 0
                    End If
                    If puntodecimal > 0 Then 'Dividir la linea en los componentes necesarios
                        lLineaPrecio = Strings.Left((lrwVenta.cantidad.ToString("#,##0." & StrDup(puntodecimal, "0")) & Space(lPosicionCantidadVentaF)), lPosicionCantidadVentaF)
                    Else
                        lLineaPrecio = Strings.Right(Space(lPosicionCantidadVentaF) & lrwVenta.cantidad.ToString("#,##0"), lPosicionCantidadVentaF)
                    End If

                    lLineaPrecio = lLineaPrecio & Space(lPosicionCantidadVentaT - 1 - lLineaPrecio.Length) & Strings.Right(Space(8) & ldtValoresCalculados.Rows.Item(index).Item("unidad"), lPosicionPrecioVenta)

                    lLineaPrecio = lLineaPrecio & Space(lPosicionPrecioVentaF - 1 - lLineaPrecio.Length) & Strings.Right(Space(lPosicionPrecioVentaT) & Math.Round(lrwVenta.precioUnitario, 2).ToString("##0.00"), lPosicionPrecioVentaT)
                    ' The IVA comes from the row's importeIVA, which was computed from the form
                    ' details, and is right-aligned in TotalVentaF (8) characters.
                    lLineaPrecio = lLineaPrecio & Space(lPosicionTotalVenta - 1 - lLineaPrecio.Length) & Strings.Right(Space(lPosicionTotalVentaF) & Math.Round(lrwVenta.importeIVA, 2).ToString("##0.#0"), lPosicionTotalVentaF)
                    ' The amount is quantity × unit price, the same as the other branch, and it
                    ' excludes the IVA shown beside it.
                    lLineaPrecio = lLineaPrecio & Space(lPosicionDescripcionVentaT - 1 - lLineaPrecio.Length) & Strings.Right(Space(lPosicionTotalVentaT) & Math.Round(lrwVenta.cantidad * lrwVenta.precioUnitario, 2).ToString("##0.00"), lPosicionTotalVentaT)
                    tmpTicket.AnadirElemento(lLineaPrecio)
                Next


            End If

            ' Totals are right-aligned to width − 1 through the ticket's alinearTextoDerecha.
            tmpTicket.AnadirTotal(tmpTicket.alinearTextoDerecha("------------", (tmpTicket.prColumnasTicket - 1)))
            ' Amounts use grouping and are kept to their last 10 characters; e.g. 1234.5 gives "
            ' 1,234.50". This fits values up to 999,999.99.
            lFila = "Subtotal   : " & Strings.Right(Space(10) & Format(cp.subtotal, "##,###,##0.00"), 10)
            tmpTicket.AnadirTotal(tmpTicket.alinearTextoDerecha(lFila, (tmpTicket.prColumnasTicket - 1)))

            lFila = "Descuento   : " & Strings.Right(Space(10) & Format(cp.descuento, "##,###,##0.00"), 10)
            tmpTicket.AnadirTotal(tmpTicket.alinearTextoDerecha(lFila, (tmpTicket.prColumnasTicket - 1)))

            ' Uses the transferred-tax sum from the start, not the per-line IVA column.
            lFila = "IVA   : " & Strings.Right(Space(10) & Format(lTotalIVA, "##,###,##0.00"), 10)
            tmpTicket.AnadirTotal(tmpTicket.alinearTextoDerecha(lFila, (tmpTicket.prColumnasTicket - 1)))

            tmpTicket.AnadirTotal(tmpTicket.alinearTextoDerecha("------------", (tmpTicket.prColumnasTicket - 1)))
            lFila = "Total   : " & Strings.Right(Space(10) & Format(cp.total, "##,###,##0.00"), 10)
            tmpTicket.AnadirTotal(tmpTicket.alinearTextoDerecha(lFila, (tmpTicket.prColumnasTicket - 1)))
            tmpTicket.AnadirTotal(" ")

            tmpTicket.AnadirTotal(" ")
            ' ConLetra renders the total in words after "SON".
            tmpTicket.AnadirTotal("SON " & (tmpTicket.ConLetra(cp.total)))
            tmpTicket.AnadirTotal(" ")

            tmpTicket.AnadirTotal(" ")
            lFila = "Condiciones de Pago: " + cp.condicionesDePago
            tmpTicket.AnadirTotal(ModuloCatalogos.Ticket.cambiarCaracteres(lFila))
            tmpTicket.AnadirTotal(" ")

            If lTipoComprobante = uTipoComprobante.CFD2012 Or lTipoComprobante = uTipoComprobante.CFDI2012 Then
                ' The payment method is split on commas, and each code is mapped to a label; e.g.
                ' "01,04" prints "01 - EFECTIVO, 04 - TARJETA DE CRÉDITO". Codes are matched
                ' exactly, so " 04" with a leading space falls to NA.
                Dim metodoDePago As String() = cp.metodoDePago.Split(",")
                Dim metodoDePagoI As String = ""
                Dim metodoDePagoTM As String = ""
                Dim numeroMetodoDePago As String
                For metodoDePagoTmpIndice As Int32 = 0 To metodoDePago.Length - 1
                    numeroMetodoDePago = metodoDePago(metodoDePagoTmpIndice)
                    Select Case numeroMetodoDePago
                        Case "01"
                            metodoDePagoI = "01 - EFECTIVO"
                        Case "04"
                            metodoDePagoI = "04 - TARJETA DE CRÉDITO"
                        Case "28"
                            metodoDePagoI = "28 - TARJETA DE DÉBITO"
                        Case "02"
                            metodoDePagoI = "02 - CHEQUE NOMINATIVO"
                        Case "03"
                            metodoDePagoI = "03 - TRANSFERENCIA ELECTRÓNICA DE FONDOS"
                        Case "05"
                            metodoDePagoI = "05 - MONEDERO ELECTRÓNICO"
                        Case "06"
                            metodoDePagoI = "06 - DINERO ELECTRÓNICO"
                        Case "08"
                            metodoDePagoI = "08 - VALES DE DESPENSA"
                        Case "29"
                            metodoDePagoI = "29 - TARJETA DE SERVICIO"
                        Case "99"
                            metodoDePagoI = "99 - OTROS"
                        ' "100" and any unlisted code print the same NA label.
                        Case "100"
                            metodoDePagoI = "NA - NO IDENTIFICADO"
                        Case Else
                            metodoDePagoI = "NA - NO IDENTIFICADO"
                    End Select
                    ' The first label starts the list, and later labels are appended after ", ".
                    If metodoDePagoTM.ToString().Trim().Length = 0 Then
                        metodoDePagoTM = metodoDePagoI
                    Else
                        metodoDePagoTM = metodoDePagoTM + ", " + metodoDePagoI
                    End If

                Next
                lFila = "Metodo de pago: " & metodoDePagoTM
                tmpTicket.AnadirTotal(ModuloCatalogos.Ticket.cambiarCaracteres(lFila))
                tmpTicket.AnadirTotal(" ")
            End If

            ' Observations come from the form's text box and print only when they are not blank.
            If (txtObservaciones.Text.Trim().Length > 0) Then
                lFila = "Observaciones: " & txtObservaciones.Text
                tmpTicket.AnadirTotal(ModuloCatalogos.Ticket.cambiarCaracteres(lFila))
                tmpTicket.AnadirTotal(" ")
            End If

            'Datos para los tipos de comprobante relacionados a CFD
            If (lTipoComprobante = uTipoComprobante.CFD Or lTipoComprobante = uTipoComprobante.CFD2012 _
                        Or lTipoComprobante = uTipoComprobante.CFDI Or lTipoComprobante = uTipoComprobante.CFDI2012) Then
                ' The original string and the seal print for every variant except CFCBB.
                tmpTicket.AnadirTotal("Cadena original:")
                tmpTicket.AnadirTotal(cp.fnObtenerCadenaOriginal)
                tmpTicket.AnadirTotal(" ")
                tmpTicket.AnadirTotal("Sello digital:")
                tmpTicket.AnadirTotal(cp.sello)
                tmpTicket.AnadirTotal(" ")
            End If


            Select Case lTipoComprobante
                Case uTipoComprobante.CFD, uTipoComprobante.CFD2012
                    tmpTicket.AnadirTotal("Este documento es una representacion impresa de un CFD")
                    lFila = "Año-Numero Aprobacion: " & cp.anoAprobacion.ToString() & "-" & cp.noAprobacion.ToString()
                    tmpTicket.AnadirTotal(ModuloCatalogos.Ticket.cambiarCaracteres(lFila))

                    lFila = "No. Certificado: " + cp.noCertificado.Trim()
                    tmpTicket.AnadirTotal(ModuloCatalogos.Ticket.cambiarCaracteres(lFila))

                Case uTipoComprobante.CFDI, uTipoComprobante.CFDI2012
                    tmpTicket.AnadirTotal("Folio fiscal: ")
                    ' The folio fiscal is the UUID attribute of the first complement element,
                    ' trimmed.
                    lFila = (cp.Complemento.Any(0).GetAttribute("UUID")).Trim
                    tmpTicket.AnadirTotal(ModuloCatalogos.Ticket.cambiarCaracteres(lFila))
                    tmpTicket.AnadirTotal(" ")
                    tmpTicket.AnadirTotal(" ")

                    'Datos relacionados al timbrado digital
                    tmpTicket.AnadirTotal("Certificado SAT: ")
                    lFila = (cp.Complemento.Any(0).GetAttribute("noCertificadoSAT")).Trim
                    tmpTicket.AnadirTotal(ModuloCatalogos.Ticket.cambiarCaracteres(lFila))
                    tmpTicket.AnadirTotal(" ")
                    tmpTicket.AnadirTotal(" ")
                    tmpTicket.AnadirTotal("Sello del SAT: ")
                    lFila = (cp.Complemento.Any(0).GetAttribute("selloSAT")).Trim
                    tmpTicket.AnadirTotal(ModuloCatalogos.Ticket.cambiarCaracteres(lFila))
                    tmpTicket.AnadirTotal(" ")

                    Dim cadenaOriginalCDSAT As String

                    ' The fields join with "|" between a leading "||" and a closing "||", in the
                    ' order version, UUID, stamp time, CFD seal, SAT certificate; e.g. values v,
                    ' u, f, s, n give "||v|u|f|s|n||".
                    cadenaOriginalCDSAT = "|"
                    cadenaOriginalCDSAT += "|" & cp.Complemento.Any(0).GetAttribute("version")
                    cadenaOriginalCDSAT += "|" & cp.Complemento.Any(0).GetAttribute("UUID")
                    cadenaOriginalCDSAT += "|" & cp.Complemento.Any(0).GetAttribute("FechaTimbrado")
                    cadenaOriginalCDSAT += "|" & cp.Complemento.Any(0).GetAttribute("selloCFD")
                    cadenaOriginalCDSAT += "|" & cp.Complemento.Any(0).GetAttribute("noCertificadoSAT")
                    cadenaOriginalCDSAT += "||"

                    tmpTicket.AnadirTotal("Cadena original del complemento de certificación digital del SAT:")
                    lFila = cadenaOriginalCDSAT
                    tmpTicket.AnadirTotal(ModuloCatalogos.Ticket.cambiarCaracteres(lFila))
                    tmpTicket.AnadirTotal(" ")

                    tmpTicket.AnadirTotal("Este documento es una representacion impresa de un CFDI")

                    ' The image path uses idCFDI and the same timestamp pattern as the XML, in the
                    ' same folder.
                    Dim archivoJPG As String = lDirectorioArchivosXMLyPDF + idCFDI + "_" & DateTime.Parse(cp.fecha).ToString("yyyyMMdd-hhmmss") + ".jpg"
                    'Generando el código bidimensional.
                    lclsFacturacion.GenerarCodigoBidimensional(cp.Emisor.rfc, cp.Receptor.rfc, cp.total, cp.Complemento.Any(0).GetAttribute("UUID"), archivoJPG)

                    ' The file is opened right after the generation call, so it must exist by then
                    ' or the open throws into the outer Catch.
                    Dim fsCBB As New IO.FileStream(archivoJPG, IO.FileMode.Open, IO.FileAccess.Read)
                    ' A VB array bound is the last index, so bytes has one byte more than the file;
                    ' that last byte stays zero.
                    Dim bytes(CInt(fsCBB.Length)) As Byte
                    fsCBB.Read(bytes, 0, CInt(fsCBB.Length))
                    fsCBB.Close()

                    ' The decoded image is stored on the ticket, which handles placing it when it
                    ' prints.
                    tmpTicket.prImagenCodigoBidimensional = ModuloCatalogos.ConfiguracionGeneral.Bytes2Image(bytes)


                ' For CFCBB the taxpayer type "F" picks the payment-effects legend, and any other
                ' value picks the transparency-regime one.
                Case uTipoComprobante.CFCBB
                    'Obtener el efecto fiscal del documento
                    If (lClsConfiguracionGeneral.prFEtipoPersona = "F") Then
                        'Fisica con actividad empresarial 
                        tmpTicket.AnadirTotal("Efectos fiscales al pago")
                    Else
                        'Física con actividades empresariales y profesionales, Moral
                        tmpTicket.AnadirTotal("Contribuyente del Régimen de Transparencia")
                    End If

                    lFila = "Numero Aprobación SICOFI: " & cp.noAprobacionSICOFI.ToString()
                    tmpTicket.AnadirTotal(ModuloCatalogos.Ticket.cambiarCaracteres(lFila))
                    ' The CFCBB image comes from bytes the comprobante already holds, so no file
                    ' is generated or read.
                    tmpTicket.prImagenCodigoBidimensional = ModuloCatalogos.ConfiguracionGeneral.Bytes2Image(cp.prImagenCBB)

            End Select

            tmpTicket.AnadirTotal(" ")

            'Imprimir la forma de pago del documento
            tmpTicket.AnadirTotal(tmpTicket.centrarTexto(cp.formaDePago, tmpTicket.prColumnasTicket))
            ' The payment form is centred on the full ticket width as the last text line.
            tmpTicket.AnadirTotal(" ")

            ' Print errors are reported and swallowed here, so the function still returns True;
            ' failures before this point reach the outer Catch.
            Try
                tmpTicket.ImprimirTicket()
            Catch ex As Exception
                ' A base exception message of exactly "239" shows the configured printer message.
                ' Any other message is shown after a fixed prefix, with no buttons and an
                ' exclamation icon.
                If ex.GetBaseException.Message = "239" Then
                    mostrarMensaje(mensajes.cjMEnsajeImpresora)
                Else
                    mostrarMensaje("Problemas al tratar de imprimir el ticket de la factura. " & ex.GetBaseException.Message, cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                End If
            End Try

            Return True
        Catch ex As Exception
            ' Any earlier failure, including a member missing on the late-bound cp, is rethrown
            ' with the original as InnerException.
            Throw New Exception("Error al tratar de imprimir el ticket de la factura.", ex)
        End Try

    End Function

End Class
