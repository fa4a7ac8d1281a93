' The form merges an electronic count file into the inventory list it is taking, then totals the
' physical counts and can print the articles that have movements. integrarConteo_Old reads the
' file into a DataTable, flags each file row in an added Incidente column, and writes its
' quantities into ldtListadoDet. When lTotal is True it may also add new list rows from the
' catalog in InventarioSelectivoDS1; otherwise it only adds to rows already listed. Both paths end
' by storing the file table in ldtConteo and calling contarElementos and then Movimientos.
' ImprimirArticulosConMovimientos builds a filter description and hands it to
' fnReporteArticulosConMovimientos, which shows
' lclsInventarioSelectivo.ldtListadoArticulosConMovimiento and then empties it.
Imports ModuloInventarios

Partial Public Class invFrmTomaInventario
    Inherits BelvoVio.cnfFrmBase

#Region "Declaraciones"

#End Region

#Region "Métodos"


#End Region

#Region "Metodos"

    ''' <summary>
    ''' Returns False, after showing message 96, only when the file cannot be read, and True once
    ''' integration is done; any exception is rethrown wrapped with its message. The file table is
    ''' expected to have the columns Codigo, Lote, FechaCaducidad, Costo and Cantidad. When lTotal
    ''' is True, ldtListadoCab must hold at least one row, because each new list row takes its
    ''' folioListado.
    ''' </summary>
    Private Function integrarConteo_Old(ByVal rutaArchivo As String) As Boolean

        Try
            Dim ldt As New DataTable
            Dim lRespuesta As Boolean = False
            Dim lcodigoProducto As Integer
            Dim lcodigoPadre As String
            Dim lunidad As Decimal

            ' leerArchivoElectronico fills ldt through its second argument, so the rows read from
            ' the file only exist after this call.
            If lclsInventarioSelectivo.leerArchivoElectronico(rutaArchivo, ldt) = False Then
                mostrarMensaje(96)
                Return False
            Else
                ' lbnPaso stays 0 and is passed as the third value of every list row this method
                ' creates.
                Dim lbnPaso As Integer = 0
                Dim ldrProducto As DataRow
                ' Incidente records, per file row, whether the count could be placed in the list.
                ' The branches below set it explicitly, and ldtConteo keeps it for the incident
                ' view enabled at the end.
                ldt.Columns.Add("Incidente")
                ldt.Columns("Incidente").DefaultValue = True
                ldrProducto = ldt.NewRow
                ' When lTotal is True, file rows that are not yet in the list can become new list
                ' rows. In the other mode nothing is added, and a row with no match is only marked
                ' as an incident.
                If lTotal = True Then

                    For Each ldrProducto In ldt.Rows

                        Dim lBandEnc As Boolean

                        '--- Verificando si la fila se repite con los productos del inventario actual
                        lBandEnc = False
                        ' lBandEnc ends True when any listed row has the same code in
                        ' codigoRelacionado and the same trimmed lot. The scan carries on after a
                        ' hit, but the result does not change.
                        For Each prodEnc As ModuloInventarios.InventarioSelectivoDS.invListadosInventarioDetDTRow In ldtListadoDet.Rows

                            If ldrProducto("Codigo") = prodEnc("codigoRelacionado") And ldrProducto("Lote").ToString.Trim = prodEnc("numeroLote").ToString.Trim Then
                                lBandEnc = True
                            End If

                        Next

                        ' The code and lot pair is not in the list yet, so the product is taken
                        ' from the catalog table of InventarioSelectivoDS1.
                        If lBandEnc = False Then

                            Dim llote As String
                            Dim lCosto As Double

                            lCosto = 0

                            llote = ""
                            Dim drProducto() As InventarioSelectivoDS.invListadoProductosDTRow

                            ' Only the first catalog row whose codigoRelacionado equals the file
                            ' code is used from here on.
                            drProducto = InventarioSelectivoDS1.invListadoProductosDT.Select("codigoRelacionado ='" & ldrProducto("Codigo") & "'")

                            If drProducto.Length > 0 Then

                                'Verificando si no contiene caducidad
                                If drProducto(0).caducidad = 1 And lClsConfiguracionGeneral.prPedirLoteCaducidad = True Then
                                    ' For a product with caducidad 1, when the configuration asks
                                    ' for lot and expiry, both values must be present in the file.
                                    ' Otherwise the row is left as an incident (see the Else
                                    ' below) and nothing is added.
                                    If ldrProducto("Lote").ToString.Trim.Length > 0 And ldrProducto("FechaCaducidad").ToString.Trim.Length > 0 Then

                                        '--- busco el producto para encabezado pero con su lote
                                        Dim drEncProducto() As InventarioSelectivoDS.invListadoProductosDTRow
                                        ' The second lookup also requires the lot. When the
                                        ' catalog has that lot, the new row takes its
                                        ' existenciaActual and converts the count by unidad; for
                                        ' example, unidad 12 and Cantidad 3 give 36.
                                        drEncProducto = InventarioSelectivoDS1.invListadoProductosDT.Select("codigoRelacionado ='" & ldrProducto("Codigo") & "'" & " and numeroLote ='" & ldrProducto("Lote") & "'")

                                        If drEncProducto.Length > 0 Then

                                            llote = ldrProducto("Lote")
                                            Dim lfecha As Date = ldrProducto("FechaCaducidad")
                                            ' A blank Costo is stored as 0, because a blank text
                                            ' cannot be converted to Double.
                                            If ldrProducto("Costo").ToString.Trim.Length = 0 Then
                                                lCosto = 0
                                            Else
                                                lCosto = ldrProducto("Costo")
                                            End If

                                            ' The eighth value passed is the catalog unidad times
                                            ' the file Cantidad. Cost, lot and expiry come from
                                            ' the file; code, description and average cost come
                                            ' from the catalog.
                                            ldtListadoDet.AddinvListadosInventarioDetDTRow(ldtListadoCab(0).folioListado, drEncProducto(0).codigoProducto, lbnPaso, drEncProducto(0).codigoRelacionado, drEncProducto(0).descripcionProducto, drEncProducto(0).costoPromedio, drEncProducto(0).existenciaActual, drEncProducto(0).unidad * CDec(ldrProducto("Cantidad")), 1, 0, "", 0, 0, "", "", lCosto, llote, lfecha, drEncProducto(0).caducidad, False)
                                            ldrProducto("Incidente") = False
                                            ' The grid is refreshed after each change so the list
                                            ' shown follows ldtListadoDet while the file is
                                            ' processed.
                                            grdMovimientos.Refresh()

                                        Else

                                            llote = ldrProducto("Lote")
                                            Dim lfecha As Date = ldrProducto("FechaCaducidad")
                                            If ldrProducto("Costo").ToString.Trim.Length = 0 Then
                                                lCosto = 0
                                            Else
                                                lCosto = ldrProducto("Costo")
                                            End If

                                            ' The lot is not in the catalog. The row is still
                                            ' added, but with existence 0, the quantity taken as
                                            ' counted (factor 1), and the code taken from the
                                            ' file.
                                            ldtListadoDet.AddinvListadosInventarioDetDTRow(ldtListadoCab(0).folioListado, drProducto(0).codigoProducto, lbnPaso, ldrProducto("Codigo"), drProducto(0).descripcionProducto, drProducto(0).costoPromedio, 0, 1 * CDec(ldrProducto("Cantidad")), 1, 0, "", 0, 0, "", "", lCosto, llote, lfecha, drProducto(0).caducidad, False)
                                            ldrProducto("Incidente") = False
                                            grdMovimientos.Refresh()

                                        End If

                                    Else
                                        ldrProducto("Incidente") = True
                                    End If
                                Else
                                    '--- busco el producto para encabezado pero con su lote
                                    llote = ""
                                    Dim lfecha As Date
                                    If ldrProducto("Costo").ToString.Trim.Length = 0 Then
                                        lCosto = 0
                                    Else
                                        lCosto = ldrProducto("Costo")
                                    End If

                                    ' This branch handles a product without expiry, or expiry not
                                    ' required by the configuration. The lot stays empty,
                                    ' existenciaTeorica is used as the existence, and the quantity
                                    ' is converted by unidad.
                                    ldtListadoDet.AddinvListadosInventarioDetDTRow(ldtListadoCab(0).folioListado, drProducto(0).codigoProducto, lbnPaso, drProducto(0).codigoRelacionado, drProducto(0).descripcionProducto, drProducto(0).costoPromedio, drProducto(0).existenciaTeorica, drProducto(0).unidad * CDec(ldrProducto("Cantidad")), 1, 0, "", 0, 0, "", "", lCosto, llote, lfecha, drProducto(0).caducidad, False)
                                    ldrProducto("Incidente") = False
                                    grdMovimientos.Refresh()


                                End If

                            Else

                                ' A code that is not in the catalog cannot become a list row, so
                                ' the file row stays an incident.
                                ldrProducto("Incidente") = True

                            End If

                        Else

                            '------- SI SE ENCUENTRA EL CODIGO DE BARRA EN EL CONTEO ANTERIOR ENTONCES SE ACTUALIZA EL ENCABEZADO SIEMPRE Y CUANDO PERTENEZCA A LA MISMA PRESENTACION
                            Dim lcosto As Double = 0
                            Dim llote As String = ""
                            Dim lfecha As Date

                            '--- busco el producto para encabezado pero con su lote
                            Dim drEncProducto() As ModuloInventarios.InventarioSelectivoDS.invListadoProductosDTRow
                            ' The code and lot already appear in the list. The catalog row is
                            ' found by code alone and only decides whether the product handles
                            ' expiry.
                            drEncProducto = CType(InventarioSelectivoDS1.invListadoProductosDT.Select("codigoRelacionado ='" & ldrProducto("Codigo") & "'"), InventarioSelectivoDS.invListadoProductosDTRow())

                            If drEncProducto.Length > 0 Then

                                'Verificando si no contiene caducidad

                                If drEncProducto(0).caducidad = 1 Then

                                    '--- buscando en el listado actual 
                                    Dim drActual() As ModuloInventarios.InventarioSelectivoDS.invListadosInventarioDetDTRow
                                    ' For an expiring product, the count goes to the first listed
                                    ' row with the same code and lot. It is accepted only when the
                                    ' file expiry equals that row's fechaCaducidad; an empty or
                                    ' different expiry makes the row an incident.
                                    drActual = CType(ldtListadoDet.Select("codigoRelacionado ='" & ldrProducto("Codigo") & "' and numeroLote ='" & ldrProducto("Lote") & "'"), InventarioSelectivoDS.invListadosInventarioDetDTRow())

                                    If drActual.Length > 0 Then

                                        'verificando si ya se cargo la cantidad en codigos relacionado anterior
                                        If ldrProducto("FechaCaducidad").ToString.Trim.Length > 0 Then
                                            If ldrProducto("FechaCaducidad") = drActual(0).fechaCaducidad Then
                                                ' The count is added in base units. For example,
                                                ' existenciaFisica 10 with unidad 6 and Cantidad 2
                                                ' becomes 22. CInt rounds a fractional unidad before
                                                ' it multiplies.
                                                drActual(0).existenciaFisica = drActual(0).existenciaFisica + (CInt(drActual(0).unidad) * CDec(ldrProducto("Cantidad")))
                                                ' codigoRelacionadoAnterior records which file code
                                                ' last fed this row. The final pass below matches on
                                                ' it as well as on codigoRelacionado.
                                                drActual(0).codigoRelacionadoAnterior = ldrProducto("Codigo")
                                                ldrProducto("Incidente") = False
                                                grdMovimientos.Refresh()
                                            Else
                                                ldrProducto("Incidente") = True
                                            End If
                                        Else
                                            ldrProducto("Incidente") = True
                                        End If

                                    Else
                                        ' No listed row has this lot, so a new row is added with
                                        ' existence 0 and the quantity as counted, not converted.
                                        llote = ldrProducto("Lote")
                                        lfecha = ldrProducto("FechaCaducidad")
                                        If ldrProducto("Costo").ToString.Trim.Length = 0 Then
                                            lcosto = 0
                                        Else
                                            lcosto = ldrProducto("Costo")
                                        End If

                                        ldtListadoDet.AddinvListadosInventarioDetDTRow(ldtListadoCab(0).folioListado, drEncProducto(0).codigoProducto, lbnPaso, ldrProducto("Codigo"), drEncProducto(0).descripcionProducto, drEncProducto(0).costoPromedio, 0, 1 * CDec(ldrProducto("Cantidad")), 1, 0, "", 0, 0, "", "", lcosto, llote, lfecha, drEncProducto(0).caducidad, False)
                                        ldrProducto("Incidente") = False
                                        grdMovimientos.Refresh()

                                    End If

                                Else

                                    '--- buscando en el listado actual 
                                    Dim drActual() As ModuloInventarios.InventarioSelectivoDS.invListadosInventarioDetDTRow
                                    ' A product without expiry matches on code alone, so the first
                                    ' listed row with that code gets the whole converted count,
                                    ' whatever its lot.
                                    drActual = CType(ldtListadoDet.Select("codigoRelacionado ='" & ldrProducto("Codigo") & "'"), InventarioSelectivoDS.invListadosInventarioDetDTRow())

                                    If drActual.Length > 0 Then

                                        drActual(0).existenciaFisica = drActual(0).existenciaFisica + (CInt(drActual(0).unidad) * CDec(ldrProducto("Cantidad")))
                                        drActual(0).codigoRelacionadoAnterior = ldrProducto("Codigo")
                                        ldrProducto("Incidente") = False
                                        grdMovimientos.Refresh()


                                    Else

                                        llote = ""
                                        lfecha = Nothing
                                        If ldrProducto("Costo").ToString.Trim.Length = 0 Then
                                            lcosto = 0
                                        Else
                                            lcosto = ldrProducto("Costo")
                                        End If

                                        ' There is no listed row for the code, so one is created
                                        ' with existenciaTeorica and the count converted by
                                        ' unidad, the same way as in the Else branch above.
                                        ldtListadoDet.AddinvListadosInventarioDetDTRow(ldtListadoCab(0).folioListado, drEncProducto(0).codigoProducto, lbnPaso, drEncProducto(0).codigoRelacionado, drEncProducto(0).descripcionProducto, drEncProducto(0).costoPromedio, drEncProducto(0).existenciaTeorica, drEncProducto(0).unidad * CDec(ldrProducto("Cantidad")), 1, 0, "", 0, 0, "", "", lcosto, llote, lfecha, drEncProducto(0).caducidad, False)
                                        ldrProducto("Incidente") = False
                                        grdMovimientos.Refresh()


                                    End If

                                End If

                            Else

                                ldrProducto("Incidente") = True

                            End If

                        End If

                        ' This final pass runs for every file row in lTotal mode. It finds a
                        ' listed row whose current or previous related code equals the file code
                        ' and whose trimmed lot matches. It copies the file cost, lot and expiry
                        ' into that row, clears NoLeido and stops. Each listed row passed over
                        ' without a match sets Incidente True, so the flag left by the branches
                        ' above can be overwritten here.
                        For Each prodDet As ModuloInventarios.InventarioSelectivoDS.invListadosInventarioDetDTRow In ldtListadoDet.Rows

                            If (prodDet.codigoRelacionado = ldrProducto("Codigo") Or prodDet.codigoRelacionadoAnterior = ldrProducto("Codigo")) And prodDet.numeroLote.ToString.Trim = ldrProducto("Lote").ToString.Trim Then

                                If ldrProducto("Lote").ToString.Trim.Length > 0 Then

                                    ' When the lot is present, it must also match without
                                    ' trimming. A row that only matches after trimming is skipped,
                                    ' and the scan goes on.
                                    If prodDet.numeroLote = ldrProducto("Lote") Then

                                        If ldrProducto("Costo").ToString.Trim.Length > 0 Then
                                            prodDet.costoArchivo = ldrProducto("Costo")
                                        Else
                                            prodDet.costoArchivo = 0
                                        End If

                                        If ldrProducto("Lote").ToString.Trim.Length > 0 Then
                                            prodDet.numeroLote = ldrProducto("Lote")
                                            prodDet.fechaCaducidad = ldrProducto("FechaCaducidad")
                                        Else
                                            prodDet.numeroLote = ""
                                            prodDet.fechaCaducidad = Nothing
                                        End If

                                        ldrProducto("Incidente") = False
                                        ' NoLeido 0 marks the listed row as having been read from
                                        ' the file.
                                        prodDet.NoLeido = 0
                                        grdMovimientos.Refresh()
                                        ' AcceptChanges commits every pending change in
                                        ' ldtListadoDet, including rows added earlier in this
                                        ' call, so they no longer show as Added or Modified. It is
                                        ' called just before Exit For leaves the enumeration.
                                        ldtListadoDet.AcceptChanges()
                                        Exit For
                                    End If

                                Else

                                    ' With an empty lot, code alone decided the match. The lot
                                    ' branch just below therefore always takes its Else, clearing
                                    ' lot and expiry.
                                    If ldrProducto("Costo").ToString.Trim.Length > 0 Then
                                        prodDet.costoArchivo = ldrProducto("Costo")
                                    Else
                                        prodDet.costoArchivo = 0
                                    End If

                                    If ldrProducto("Lote").ToString.Trim.Length > 0 Then
                                        prodDet.numeroLote = ldrProducto("Lote")
                                        prodDet.fechaCaducidad = ldrProducto("FechaCaducidad")
                                    Else
                                        prodDet.numeroLote = ""
                                        prodDet.fechaCaducidad = Nothing
                                    End If

                                    ldrProducto("Incidente") = False
                                    prodDet.NoLeido = 0
                                    grdMovimientos.Refresh()
                                    ldtListadoDet.AcceptChanges()
                                    Exit For

                                End If

                            Else

                                ldrProducto("Incidente") = True

                            End If

                        Next

                    Next

                Else

                    ' In this mode the list is only updated, never extended. bandAccesoError
                    ' tracks whether the current listed row took the count. bandLoteDif is set
                    ' when there is no list to match against.
                    Dim bandAccesoError As Boolean = True
                    Dim bandLoteDif As Boolean = False

                    For Each ldrProducto In ldt.Rows

                        ' This path adds no rows, so a list that starts empty stays empty. Every
                        ' file row becomes an incident, and message 241 is shown once after the
                        ' loop.
                        If ldtListadoDet.Rows.Count = 0 Then
                            bandLoteDif = True
                            ldrProducto("Incidente") = True
                        Else
                            bandLoteDif = False
                            With ldrProducto

                                For Each prodEnc As ModuloInventarios.InventarioSelectivoDS.invListadosInventarioDetDTRow In ldtListadoDet.Rows

                                    With prodEnc

                                        ' The flag is reset for each listed row, so after a scan
                                        ' with no match the last row compared leaves Incidente
                                        ' True.
                                        bandAccesoError = True

                                        ' On a direct code match the Cantidad is added as it is,
                                        ' with no unit conversion.
                                        If .codigoRelacionado.Trim = ldrProducto("Codigo") Then

                                            Dim lCosto As Double = 0
                                            Dim lLote As String = ""
                                            Dim lFecha As String = ""

                                            If ldrProducto("Costo").ToString.Trim.Length = 0 Then
                                                lCosto = 0
                                            Else
                                                lCosto = ldrProducto("Costo")
                                            End If

                                            If ldrProducto("Lote").ToString.Trim.Length = 0 Then
                                                lLote = ""
                                                lFecha = Nothing
                                            Else
                                                lLote = ldrProducto("Lote")
                                                lLote = ldrProducto("FechaCaducidad")
                                            End If

                                            Dim prodRepetido() As ModuloInventarios.InventarioSelectivoDS.invListadosInventarioDetDTRow

                                            ' The count goes to the first list row with the same
                                            ' codigoProducto. When a product appears under several
                                            ' lots, this can be a different row from prodEnc.
                                            prodRepetido = ldtListadoDet.Select("codigoProducto ='" & CType(.codigoProducto, String) & "'")
                                            prodRepetido(0).existenciaFisica = prodRepetido(0).existenciaFisica + CDec(ldrProducto("Cantidad"))
                                            prodRepetido(0).codigoRelacionadoAnterior = ldrProducto("Codigo")
                                            prodRepetido(0).NoLeido = 0
                                            ldrProducto("Incidente") = False
                                            grdMovimientos.Refresh()
                                            bandAccesoError = False
                                            Exit For

                                        Else

                                            Dim ldtProductoRela() As ModuloCatalogos.ProductosDS.ProductosCodigosDTRow

                                            '--- en el caso que no encuentra entonces se compara con el padre
                                            If lclsProductos.fillData(ldrProducto("Codigo")) Then

                                                ldtProductoRela = lclsProductos.prProductosCodigosDT.Select("codigoRelacionado='" & ldrProducto("Codigo") & "'")
                                                lcodigoPadre = lclsProductos.prProductosCodigosDT(0).codigoRelacionado
                                                lunidad = ldtProductoRela(0).unidad
                                                lcodigoProducto = ldtProductoRela(0).codigoProducto()

                                                If .codigoProducto = lcodigoProducto Then

                                                    Dim prodRepetido() As ModuloInventarios.InventarioSelectivoDS.invListadosInventarioDetDTRow

                                                    prodRepetido = ldtListadoDet.Select("codigoProducto ='" & CType(.codigoProducto, String) & "'")
                                                    ' The count is converted to the base unit. For
                                                    ' example, unidad 24 and Cantidad 2 add 48 to
                                                    ' existenciaFisica. Unlike the direct match, the
                                                    ' file cost is stored in costoArchivo here.
                                                    prodRepetido(0).existenciaFisica = prodRepetido(0).existenciaFisica + lunidad * CDec(ldrProducto("Cantidad"))
                                                    prodRepetido(0).codigoRelacionadoAnterior = ldrProducto("Codigo")
                                                    If ldrProducto("Costo").ToString.Trim.Length = 0 Then
                                                        prodRepetido(0).costoArchivo = 0
                                                    Else
                                                        prodRepetido(0).costoArchivo = ldrProducto("Costo")
                                                    End If
                                                    prodRepetido(0).NoLeido = 0
                                                    ldrProducto("Incidente") = False
                                                    grdMovimientos.Refresh()
                                                    bandAccesoError = False

                                                    Exit For


                                                End If

                                            End If

                                            ' This listed row did not take the count. A later
                                            ' listed row that matches sets Incidente back to False
                                            ' and ends the scan.
                                            If bandAccesoError = True Then
                                                ldrProducto("Incidente") = True
                                            End If

                                        End If

                                    End With

                                Next

                            End With

                        End If


                    Next

                    If bandLoteDif = True Then
                        mostrarMensaje(241)
                    End If

                End If
                ' Both modes end here. The buttons are enabled and the flagged file table is kept
                ' in ldtConteo. The totals are recomputed before Movimientos is called.
                btnF4Incidencias.Enabled = True
                btnF3Movimientos.Enabled = True
                ldtConteo = ldt
                contarElementos()
                Movimientos()
                Return True
            End If


        Catch ex As Exception
            Throw New Exception("Error al intentar integrar el conteo.", ex)
        End Try


    End Function

    ''' <summary>
    ''' Adds the existenciaFisica of every listed row into totalProductos. A row whose
    ''' capturaAbortada is -1 has its physical count set to 0 first, so it adds nothing and keeps
    ''' that 0 in the list. For example, rows with 5, 3 (aborted) and 2 give a total of 7.
    ''' </summary>
    Private Sub contarElementos()
        Try

            Dim prod As ModuloInventarios.InventarioSelectivoDS.invListadosInventarioDetDTRow

            totalProductos = 0
            For Each prod In ldtListadoDet.Rows
                If prod.capturaAbortada = -1 Then
                    prod.existenciaFisica = 0
                End If
                totalProductos = totalProductos + prod.existenciaFisica
            Next
        Catch ex As Exception
            Throw New Exception("Error al contar los elementos.", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the description of the report's filter, then asks for the report. Message 7 is shown
    ''' when the report has no rows to display.
    ''' </summary>
    Private Sub ImprimirArticulosConMovimientos()
        Try
            Dim lNombreListado As String = "Listado de Productos con Movimientos"
            Dim ldescripcionListado As String = ""

            ' A description is only built for a selective inventory. It depends on which selection
            ' button was last used, and any other button leaves it empty. Each description ends
            ' with the listing number from lblListado.
            If rbInventarioSelectivo.Checked = True Then

                Select Case lBotonSeleccionado
                    Case btnRangoPrecios.Name
                        ldescripcionListado = "Listado de Productos con precio entre " & " " & txtPrecioInicio.Value.ToString.Trim & " y " & " " & txtPrecioFin.Value.ToString.Trim & " No. " & lblListado.Text
                    Case btnMasVendidos.Name
                        ldescripcionListado = "Listado de Productos mas vendidos entre el " & " " & Format(dtpInicio.Value, "dd/MMM/yyyy") & " y el " & " " & Format(dtpFin.Value, "dd/MMM/yyyy") & " No. " & lblListado.Text
                    Case btnDepartamento.Name
                        ldescripcionListado = "Listado de Productos del departamento " & " " & cboDepartamento.Text.Trim & " No. " & lblListado.Text
                End Select

            End If

            ' The report date is the current date and time read through lcnConexion. The movement
            ' date and branch arguments are passed empty, and the listing number goes as the
            ' folio.
            If fnReporteArticulosConMovimientos(Me.ParentForm, lClsBase.FechaActual(lcnConexion, ProyectoBase.ClaseBase.uTipoFecha.FechaHora), "", lClsConfiguracionGeneral.prNombreSucursal & " - BelvoVio 1.9", lNombreListado, ldescripcionListado, "", lblListado.Text) = False Then
                mostrarMensaje(7)
            End If

        Catch ex As Exception
            Throw New Exception("Error al tratar de mostrar el reporte.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the articles-with-movements table in the report viewer and returns True only when that
    ''' table has rows. The viewer is created before the check, but it is shown only in that case.
    ''' Group tree and export are hidden.
    ''' </summary>
    Public Function fnReporteArticulosConMovimientos(ByVal objFormMDI As System.Windows.Forms.Form, ByVal fecha As Date, ByVal fechaMovimiento As String, ByVal nombreAplicacion As String, ByVal encabezadoReporte As String, ByVal descripcionListado As String, ByVal sucursal As String, ByVal folio As String) As Boolean

        Try
            Dim lblnCompras As Boolean = False
            Dim lReporte As New rptInvArticulosConMovimientos
            Dim lPrevisualizar As New cnfFrmVisorReportes(lcnConexion, lReporte, Me.ParentForm, encabezadoReporte)

            If lclsInventarioSelectivo.ldtListadoArticulosConMovimiento.Rows.Count > 0 Then

                With lPrevisualizar
                    ' The caption keys and the data source name must match the text objects and
                    ' table defined in rptInvArticulosConMovimientos.
                    .prReportTextCaption("txtEncabezado") = encabezadoReporte
                    .prReportTextCaption("txtAplicacion") = nombreAplicacion
                    .prReportTextCaption("txtFiltroReporte") = descripcionListado
                    .DataSource("ArticulosConMovimientosDT") = lclsInventarioSelectivo.ldtListadoArticulosConMovimiento
                    .prShowGroupTreeButton = False
                    .prDisplayGroupTree = False
                    .prShowExportButton = False
                    .sbGeneReporte_A_Pantalla()

                End With
                lblnCompras = True
                ' The table is emptied after it is shown. A second call, made before the table is
                ' filled again, returns False and shows nothing.
                lclsInventarioSelectivo.ldtListadoArticulosConMovimiento.Clear()
            End If

            Return lblnCompras

        Catch ex As Exception
            ' Errors from building or showing the viewer reach the caller wrapped in a new
            ' exception, with the original kept as its inner exception.
            Throw New Exception("Error al tratar de generar el reporte", ex)
        End Try


    End Function

#End Region


End Class
