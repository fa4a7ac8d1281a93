' Handles the adjustment, reporting and file-integration side of a physical inventory count.
' integrarConteo reads a count file into a temporary table, checks each line against the product
' listing and merges accepted quantities into the listing detail table. Movimientos then works out
' each row's adjustment quantity and direction, and Calculos totals them into the entry and exit
' labels. RelizarAjusteOld posts those adjustments as inventory movements inside one transaction
' and then deletes the listing. The report methods show incident rows or adjusted rows in a report
' viewer, and fnReporteAjustados reuses the label totals left by Calculos.
Imports ModuloInventarios
Imports ModuloCatalogos
Imports ProyectoBase

Partial Public Class invFrmTomaInventario
    Inherits cnfFrmBase

#Region "Declaraciones"


#End Region

#Region "Procedimientos Privados"

#Region "Ajustes"

    ''' <summary>
    ''' Posts the adjustments held in the detail table, so Movimientos must already have set Ajuste
    ''' and tipoAjuste on each row. Respuesta reports the user's choice back to the caller. When the
    ''' detail table is empty, no question is asked and Respuesta keeps the value it came in with.
    ''' </summary>
    Public Sub RelizarAjusteOld(Optional ByRef Respuesta As System.Windows.Forms.DialogResult = DialogResult.None)
        Try
            ' With no detail rows there is nothing to post, and the method returns quietly.
            If ldtListadoDet.Rows.Count > 0 Then
                Select Case mostrarMensaje(164)
                    Case Windows.Forms.DialogResult.OK
                        Respuesta = DialogResult.OK
                        ' The listing folio is captured before posting so that the listing can be
                        ' deleted once the transaction has committed.
                        Dim lfolioListado As String = ldtListadoCab(0).folioListado
                        With lclsinventario
                            ' Every movement and cost change below shares this transaction, so one
                            ' failing row undoes all rows posted before it.
                            lcnConexion.BeginTran()
                            ' A single movement folio covers the whole adjustment. Rows are told
                            ' apart by the sequence number, not by separate folios.
                            .prfolioMovimiento = lclsFolios.GeneraFolio(ModuloCatalogos.ConfiguracionesEspeciales.Foliadores.Inventario)
                            ' The sequence starts at 1 and goes up only for rows that are actually
                            ' posted. For example, rows typed Entrada, blank and Salida get
                            ' sequences 1 and 2.
                            Dim lsecuencia As Integer = 1
                            Dim lfechaMovimiento As Date
                            ' One timestamp is taken once, so every movement in this adjustment
                            ' carries the same date.
                            lfechaMovimiento = Me.lClsConfiguracionGeneral.FechaActual(ClaseBase.uTipoFecha.Completa)
                            For Each fila As InventarioSelectivoDS.invListadosInventarioDetDTRow In ldtListadoDet

                                ' Rows whose tipoAjuste is empty (no difference between
                                ' theoretical and physical stock) match neither branch and are
                                ' skipped.
                                If fila.tipoAjuste = "Entrada" Then
                                    ' The quantity posted is the absolute Ajuste, valued at the
                                    ' row's average cost. Whether it is an Entrada or a Salida
                                    ' decides the direction.
                                    If Not .AfectarInventario(lclsinventario.prfolioMovimiento, fila.codigoProducto, lClsConfiguracionGeneral.prCodigoSucursal, lfechaMovimiento, Inventarios.TipoMovimiento.Entrada, ldtListadoCab(0).folioListado, fila.codigoRelacionado, lsecuencia, fila.Ajuste, fila.costoPromedio, lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado) Then
                                        lcnConexion.RollbackTran()
                                        Me.UseWaitCursor = False
                                        ' On failure the method leaves without a message and
                                        ' without setting Respuesta to anything but OK.
                                        Exit Sub
                                    End If
                                    lsecuencia = lsecuencia + 1
                                    ' The file cost replaces the product cost only when the count
                                    ' file supplied a positive cost. A zero or missing cost leaves
                                    ' the product cost unchanged.
                                    If fila.costoArchivo > 0 Then
                                        If Not .AfectarCosto(fila.codigoProducto, fila.costoArchivo) Then
                                            lcnConexion.RollbackTran()
                                            Me.UseWaitCursor = False
                                            Exit Sub
                                        End If
                                    End If

                                ElseIf fila.tipoAjuste = "Salida" Then
                                    ' Mirrors the Entrada branch with the movement type set to
                                    ' Salida; the sequence and cost handling are the same.
                                    If Not .AfectarInventario(lclsinventario.prfolioMovimiento, fila.codigoProducto, lClsConfiguracionGeneral.prCodigoSucursal, lfechaMovimiento, Inventarios.TipoMovimiento.Salida, ldtListadoCab(0).folioListado, fila.codigoRelacionado, lsecuencia, fila.Ajuste, fila.costoPromedio, lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado) Then
                                        lcnConexion.RollbackTran()
                                        Me.UseWaitCursor = False
                                        Exit Sub
                                    End If
                                    lsecuencia = lsecuencia + 1
                                    If fila.costoArchivo > 0 Then
                                        If Not .AfectarCosto(fila.codigoProducto, fila.costoArchivo) Then
                                            lcnConexion.RollbackTran()
                                            Me.UseWaitCursor = False
                                            Exit Sub
                                        End If
                                    End If
                                End If
                            Next
                            ' The commit happens only after every row has posted successfully.
                            lcnConexion.CommitTran()
                            mostrarMensaje(97)
                        End With
                        ' Deleting the listing happens outside the transaction, after the commit.
                        lclsInventarioSelectivo.eliminarListados(lfolioListado)
                        'Se realiza barrido para actualizar la lista de Folios Creados.
                        ActualizaListados()
                    Case Windows.Forms.DialogResult.Cancel
                        Respuesta = DialogResult.Cancel
                        Exit Sub
                End Select

            End If
        Catch lexErr As Exception
            ' Any exception rolls back the pending work and is rethrown, wrapped, so the caller
            ' decides how to report it.
            lcnConexion.RollbackTran()
            Throw New Exception("Error al tratar de realizar el Ajuste de Inventario", lexErr)
        End Try
    End Sub

#End Region

#Region "Reportes"

    ''' <summary>
    ''' Calls fillArticulosConMovimientos once for each detail row, passing the product, the branch
    ''' and the span from the listing header's date up to the current date taken from the
    ''' connection.
    ''' </summary>
    Private Sub llenaDataSetReporte()
        With Me.lclsInventarioSelectivo
            Dim lRow As InventarioSelectivoDS.invListadosInventarioDetDTRow
            For Each lRow In ldtListadoDet.Rows
                .fillArticulosConMovimientos(lRow.codigoProducto, lClsConfiguracionGeneral.prCodigoSucursal, ldtListadoCab(0).fecha, lClsBase.FechaActual(lcnConexion, ClaseBase.uTipoFecha.Completa))
            Next
        End With
    End Sub

#End Region

#Region "Métodos Públicos"
    Public Sub Imprimir()
        Try
            Dim lmetodoUsado As String = ""
            ' The button the user chose to build the listing becomes a one-letter code for the
            ' report. If none of the three buttons matches, an empty code is sent.
            If lBotonSeleccionado = Me.btnMasVendidos.Name Then
                lmetodoUsado = "V"
            ElseIf lBotonSeleccionado = Me.btnDepartamento.Name Then
                lmetodoUsado = "D"
            ElseIf lBotonSeleccionado = Me.btnRangoPrecios.Name Then
                lmetodoUsado = "P"
            End If
            ' The report receives the short current date, the listing folio in lFolio and the
            ' department shown in the combo box.
            lclsInventarioSelectivo.fnReporteListadoGenerado(Me.ParentForm, lClsBase.FechaActual(lcnConexion, ClaseBase.uTipoFecha.Corta), "BelvoVio", lmetodoUsado, "", "", "Módulo de Inventarios", lFolio, Me.cboDepartamento.Text)

        Catch lex As Exception
            Throw New Exception("Error al tratar de generar el reporte.", lex)
        End Try

    End Sub

    ''' <summary>
    ''' Shows the incident report for the given table. A False result from fnReporte means the table
    ''' was empty, and then message 7 is shown in place of a report.
    ''' </summary>
    Private Sub Imprimir(ByVal descripcionReporte As String, _
                        ByVal dtArticulosIncidentesyNoLeidos As InventarioSelectivoDS.ArticulosIncidentesOsinLecturaDTDataTable)
        Try
            Try
                If Not fnReporte(Me.ParentForm, lClsConfiguracionGeneral.prNombreSucursal & " - BelvoVio 1.9", "Listado : " & lblListado.Text, "", Date.Now, lClsBase.FechaActual(lcnConexion, ClaseBase.uTipoFecha.Completa), dtArticulosIncidentesyNoLeidos) Then
                    mostrarMensaje(7)
                End If
            Catch lex As Exception
                Throw New Exception("Error al tratar de imprimir el reporte", lex)
            End Try
        Catch lEx As Exception

        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Shows the incident or unread rows in the invRptArticulosIncidentes report. It returns True
    ''' only when the table had rows and the report was shown, so False tells the caller there was
    ''' nothing to display.
    ''' </summary>
    Public Function fnReporte(ByVal objFormMDI As System.Windows.Forms.Form, _
                           ByVal NombreAplicacion As String, _
                           ByVal DescripcionListado As String, _
                           ByVal NumSucursal As String, _
                           ByVal fechaMovimiento As String, _
                           ByVal fechaActual As String, _
                           ByVal dtArticulosIncidentesyNoLeidos As InventarioSelectivoDS.ArticulosIncidentesOsinLecturaDTDataTable) As Boolean
        Try
            Dim lboolTieneDatos As Boolean = False
            Dim reporte As New invRptArticulosIncidentes
            ' The viewer is built before the row check, but it is only filled and shown when rows
            ' exist.
            Dim objResp As New cnfFrmVisorReportes(Me.lcnConexion, reporte, objFormMDI, DescripcionListado)
            If dtArticulosIncidentesyNoLeidos.Rows.Count > 0 Then
                ' The key must match the table name the report expects, or the report gets no
                ' data.
                objResp.Item("ArticulosIncidentesOsinLecturaDT") = dtArticulosIncidentesyNoLeidos
                objResp.prReportTextCaption("txtAplicacion") = NombreAplicacion
                objResp.prReportTextCaption("txtFiltroReporte") = DescripcionListado
                objResp.prShowGroupTreeButton = False
                objResp.prDisplayGroupTree = False           'Se oculta el botón que muestra el árbol de grupos
                objResp.prShowExportButton = False           'Se oculta el botón de exportar
                objResp.sbGeneReporte_A_Pantalla()
                lboolTieneDatos = True
            End If
            Return lboolTieneDatos
        Catch ex As Exception
            Throw New Exception("Error al tratar de generar el reporte de productos incidentes", ex)
        End Try
    End Function
    ''' <summary>
    ''' Same flow as fnReporte, but for the adjusted rows, using invRptArticulosAfectadosTI. The
    ''' entry and exit totals come from the labels that Calculos fills, so they are current only if
    ''' Calculos has run on this data.
    ''' </summary>
    Public Function fnReporteAjustados(ByVal objFormMDI As System.Windows.Forms.Form, _
                       ByVal NombreAplicacion As String, _
                       ByVal DescripcionListado As String, _
                       ByVal NumSucursal As String, _
                       ByVal fechaMovimiento As String, _
                       ByVal fechaActual As String, _
                       ByVal dtProductosAjustados As InventarioSelectivoDS.invListadosInventarioDetDTDataTable) As Boolean
        Try
            Dim lboolTieneDatos As Boolean = False
            Dim reporte As New invRptArticulosAfectadosTI
            Dim objResp As New cnfFrmVisorReportes(Me.lcnConexion, reporte, objFormMDI, DescripcionListado)
            If dtProductosAjustados.Rows.Count > 0 Then
                objResp.Item("invListadosInventarioDetDT") = dtProductosAjustados
                objResp.prReportTextCaption("txtAplicacion") = NombreAplicacion
                objResp.prReportTextCaption("txtFiltroReporte") = DescripcionListado
                objResp.prReportTextCaption("txtEntradas") = lblEntradas.Text
                objResp.prReportTextCaption("txtSalidas") = lblSalidas.Text
                objResp.prShowGroupTreeButton = False
                objResp.prDisplayGroupTree = False           'Se oculta el botón que muestra el árbol de grupos
                objResp.prShowExportButton = False           'Se oculta el botón de exportar
                objResp.sbGeneReporte_A_Pantalla()
                lboolTieneDatos = True
            End If
            Return lboolTieneDatos
        Catch ex As Exception
            Throw New Exception("Error al tratar de generar el reporte de productos incidentes", ex)
        End Try
    End Function
#Region "Métodos"

    ''' <summary>
    ''' Sets Ajuste and tipoAjuste for each detail row from theoretical and physical stock, then
    ''' calls Calculos to refresh the totals. Ajuste is always stored as a non-negative amount, and
    ''' tipoAjuste gives the direction.
    ''' </summary>
    Private Sub Movimientos()
        Try
            Dim i As Integer
            For i = 0 To ldtListadoDet.Rows.Count - 1
                'Creamos una fila temporal que guardara los datos de cada una de las filas.
                Dim fila As InventarioSelectivoDS.invListadosInventarioDetDTRow
                fila = ldtListadoDet(i)
                'Calculo de Ajustes
                If fila.existenciaTeorica < 0 Then
                    fila.Ajuste = fila.existenciaTeorica * (-1) + fila.existenciaFisica
                    fila.tipoAjuste = "Entrada"
                Else
                    If fila.existenciaTeorica > 0 Then
                        ' Example: theoretical 10 and physical 7 gives a Salida of 3. Theoretical
                        ' 7 and physical 10 gives an Entrada of 3.
                        If fila.existenciaTeorica > fila.existenciaFisica Then
                            fila.Ajuste = fila.existenciaTeorica - fila.existenciaFisica
                            fila.tipoAjuste = "Salida"
                        ElseIf fila.existenciaTeorica < fila.existenciaFisica Then
                            fila.Ajuste = fila.existenciaFisica - fila.existenciaTeorica
                            fila.tipoAjuste = "Entrada"

                        Else 'Se detecta que son iguales
                            fila.Ajuste = 0
                            fila.tipoAjuste = ""
                        End If
                    Else
                        ' Zero theoretical stock: any counted quantity is a pure entry, for
                        ' example physical 4 gives an Entrada of 4. Otherwise there is no
                        ' adjustment.
                        If fila.existenciaFisica > 0 Then
                            fila.Ajuste = fila.existenciaFisica
                            fila.tipoAjuste = "Entrada"
                        Else
                            fila.Ajuste = 0
                            fila.tipoAjuste = ""
                        End If
                    End If
                End If
                ' AcceptChanges marks the computed values as unchanged, so they do not show up as
                ' pending edits on the row.
                fila.AcceptChanges()
            Next
            Calculos()
        Catch ex As Exception
            Throw New Exception("Error", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Adds up Ajuste by direction, rounding each amount to three decimals, and writes the totals
    ''' to lblEntradas and lblSalidas. It shows three decimals only when the total has a non-zero
    ''' fractional part.
    ''' </summary>
    Private Sub Calculos()
        Try
            Dim lcantidad As String = ""
            Dim fila As InventarioSelectivoDS.invListadosInventarioDetDTRow
            Dim laut() As String
            Dim lentrada As Decimal = 0.0
            Dim lsalida As Decimal = 0.0
            Dim lFlag As Boolean
            If ldtListadoDet.Rows.Count > 0 Then
                For Each fila In ldtListadoDet
                    'Calculo para determinar cuanto es el total de entradas
                    With fila
                        ' Rows with zero Ajuste carry an empty tipoAjuste; this check keeps them
                        ' out of the exit total, which otherwise receives any row that is not an
                        ' Entrada.
                        If .Ajuste > 0 Then
                            If .tipoAjuste = "Entrada" Then
                                lentrada = lentrada + Math.Round(.Ajuste, 3)
                            Else
                                lsalida = lsalida + Math.Round(.Ajuste, 3)
                            End If
                        End If
                    End With
                Next fila
                '///////////////// Entrada //////////////////
                lFlag = False
                ' The rounded total is turned into a string and split at the period to look at its
                ' fractional digits.
                lcantidad = Math.Round(lentrada, 3)
                laut = lcantidad.Split(".")
                ' Example: 12.5 becomes "12.5", whose fractional part 5 is above zero, so the
                ' label shows 12.500. A total of 12 has no fractional part and shows as 12.
                If laut.Length = 2 Then
                    If Val(laut(1)) > 0 Then
                        lFlag = True
                    End If
                End If
                If lFlag = True Then
                    lblEntradas.Text = Format(Math.Round(lentrada, 3), "##,###,##0.000")
                Else
                    lblEntradas.Text = Format(Math.Round(lentrada, 0), "##,###,##0")
                End If
                '/////////////////////Salida /////////////////////
                lFlag = False
                ' The exit total uses the same test and formatting as the entry total.
                lcantidad = Math.Round(lsalida, 3)
                laut = lcantidad.Split(".")
                If laut.Length = 2 Then
                    If Val(laut(1)) > 0 Then
                        lFlag = True
                    End If
                End If
                If lFlag = True Then
                    lblSalidas.Text = Format(Math.Round(lsalida, 3), "##,###,##0.000")
                Else
                    lblSalidas.Text = Format(Math.Round(lsalida, 0), "##,###,##0")
                End If

            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de calcular el total de entradas y salidas", ex)
        End Try
    End Sub

#End Region

#Region "Integrar"

    ''' <summary>
    ''' Loads the count file at ruta and validates each line. Bad lines stay in the temporary table
    ''' with tipoIncidencia set and a reason in descripcionProducto. Good lines are added to, or
    ''' merged into, the detail table. Finally the temporary table becomes ldtConteo and the
    ''' adjustments are recomputed.
    ''' </summary>
    Private Sub integrarConteo(ByVal ruta As String)
        Try
            Dim linventarioControlaLote As Boolean
            Dim linvInve As ModuloInventarios.InventariosLote
            Dim lrows As InventarioSelectivoDS.ConteoDTRow()
            Dim lrowsInv As InventarioSelectivoDS.invListadosInventarioDetDTRow()
            Dim lrows_invProd As InventarioSelectivoDS.invListadoProductosDTRow()
            Dim ldtConteoTMP As InventarioSelectivoDS.ConteoDTDataTable
            Dim lMultiUnidades As Double
            Dim lcListado As String
            Dim lsecuencia As Integer
            Dim lcodigoRelacionadoBase As String
            Dim lrowBase As InventarioSelectivoDS.invListadoProductosDTRow()
            Dim lrowsLote As InventarioSelectivoDS.invListadoProductosDTRow()
            Dim lfechaCaducidad As Date
            Dim lExisteError As Boolean

            ldtConteoTMP = New ModuloInventarios.InventarioSelectivoDS.ConteoDTDataTable
            ' New detail rows are numbered after the rows already in the listing.
            lsecuencia = ldtListadoDet.Rows.Count + 1
            linvInve = New ModuloInventarios.InventariosLote(lcnConexion)
            lcListado = ""

            ' If the file cannot be read, message 96 is shown and nothing in the listing changes.
            If lclsInventarioSelectivo.leerArchivoElectronico(ruta, ldtConteoTMP) = False Then
                mostrarMensaje(96)
                Exit Sub
            Else
                Me.Refresh()
                Me.Cursor = Cursors.WaitCursor
                For i As Integer = 0 To ldtConteoTMP.Rows.Count - 1
                    With ldtConteoTMP(i)
                        linventarioControlaLote = False
                        'se valida que todos tengan codigos numericos
                        If (.codigoRelacionado.Length = 0 Or .codigoRelacionado.Length > 13 Or Not IsNumeric(.codigoRelacionado)) Then
                            .tipoIncidencia = 1 'No leido 
                            .descripcionProducto = "Código EAN incorrecto: '" & .codigoRelacionado & "'"
                            'se valida que las cantidades sean numericas
                        ElseIf (.cantidad.Length = 0 Or Not IsNumeric(.cantidad)) Then
                            .tipoIncidencia = 1
                            .descripcionProducto = "Cantidad no numérica"
                            'se valida que el costo sea numerico
                        ElseIf (.costo.Trim.Length > 0 And Not IsNumeric(.costo)) Then
                            .tipoIncidencia = 1
                            .descripcionProducto = "Costo no numérico"
                        Else
                            ' The file code is looked up in the product catalog. Only the first
                            ' match supplies the product, description, unit factor and caducidad
                            ' flag.
                            lrows_invProd = InventarioSelectivoDS1.invListadoProductosDT.Select("codigoRelacionado='" & .codigoRelacionado & "'")
                            If lrows_invProd.Length = 0 Then
                                .tipoIncidencia = 1
                                .descripcionProducto = "Producto no encontrado"
                            Else
                                .codigoProducto = lrows_invProd(0).codigoProducto
                                .descripcionProducto = lrows_invProd(0).descripcionProducto
                                .unidad = lrows_invProd(0).unidad
                                ' A non-zero caducidad value marks the product as lot-controlled.
                                linventarioControlaLote = lrows_invProd(0).caducidad <> 0
                                ' Three cases follow. When lots are required and the product uses
                                ' them, the lot data is validated. When lots are not required, any
                                ' lot data is rejected. When lots are required but the product
                                ' does not use them, lot data is also rejected.
                                If lClsConfiguracionGeneral.prPedirLoteCaducidad = True And linventarioControlaLote = True Then
                                    'Validar si esta vacio el lote y caducidad
                                    If .numeroLote.Trim.Length = 0 Then
                                        .tipoIncidencia = 1
                                        .descripcionProducto &= " - Producto caducable y no trae Número Lote" 'Producto vacio movimiento
                                        Continue For
                                    ' The lot is limited to 15 characters, which matches the message text.
                                    ElseIf .numeroLote.Trim.Length > 15 Then
                                        .tipoIncidencia = 1
                                        .descripcionProducto &= " - Número Lote mayor a 15 caracteres"
                                        Continue For
                                    ElseIf .fechaCaducidad.Trim.Length = 0 Then
                                        .tipoIncidencia = 1
                                        .descripcionProducto &= " - Producto caducable y no trae Fecha Caducidad"
                                        Continue For
                                    ' A value longer than 8 characters is rejected before the date
                                    ' is parsed, which limits the field to short forms such as the
                                    ' month/year one shown in the message.
                                    ElseIf .fechaCaducidad.Trim.Length > 8 Then
                                        .tipoIncidencia = 1
                                        .descripcionProducto &= " - Formato Fecha Caducidad incorrecta Eje. '02/2015'"
                                        Continue For
                                    ElseIf IsDate(.fechaCaducidad.Trim) = False Then
                                        .tipoIncidencia = 1
                                        .descripcionProducto &= " - Fecha Caducidad Inválida"
                                        Continue For
                                    Else
                                        ' Finds every file line for the same product and lot, this
                                        ' one included. If any parsed expiry differs from this
                                        ' line's, the lot is inconsistent within the file.
                                        lrows = ldtConteoTMP.Select("codigoProducto= " & .codigoProducto & " AND numeroLote='" & .numeroLote.Trim & "'")
                                        If lrows.Length > 0 Then
                                            lExisteError = False
                                            For z As Integer = 0 To lrows.Length - 1
                                                If IsDate(lrows(z).fechaCaducidad) AndAlso Not Date.Parse(lrows(z).fechaCaducidad) = Date.Parse(.fechaCaducidad) Then
                                                    .tipoIncidencia = 1
                                                    .descripcionProducto &= " - Lote con diferente Fecha Caducidad en el archivo"
                                                    lExisteError = True
                                                    Exit For
                                                End If
                                            Next
                                            If lExisteError = True Then
                                                Continue For
                                            End If
                                        End If
                                        lfechaCaducidad = CDate(.fechaCaducidad)
                                        ' Expiry dates are compared by month, so the date is moved
                                        ' to the first day of its month before checking lots
                                        ' already stored for this branch.
                                        lfechaCaducidad = New Date(lfechaCaducidad.Year, lfechaCaducidad.Month, 1)
                                        If linvInve.BuscaLotesRepetidos(.codigoProducto, CInt(lClsConfiguracionGeneral.prCodigoSucursal), .numeroLote, lfechaCaducidad) Then
                                            .tipoIncidencia = 1
                                            ' The message quotes the expiry of the first stored
                                            ' lot that BuscaLotesRepetidos left in
                                            ' prDTinventariosLotes.
                                            .descripcionProducto = "Lote registrado con caducidad diferente '" & linvInve.prDTinventariosLotes(0).fechaCaducidad.ToString("MMM/yyyy").ToUpper & "' es necesario tener misma caducidad"
                                            Continue For
                                        End If
                                        'Validar datos
                                    End If

                                ElseIf lClsConfiguracionGeneral.prPedirLoteCaducidad = False Then
                                    If (.numeroLote.Trim.Length > 0 Or .fechaCaducidad.Trim.Length > 0) Then
                                        .tipoIncidencia = 1
                                        .descripcionProducto &= " - No se maneja Lote-Caducidad y el producto lo trae"
                                        Continue For
                                    End If
                                Else
                                    If (linventarioControlaLote = False AndAlso _
                                       (.numeroLote.Trim.Length > 0 Or .fechaCaducidad.Trim.Length > 0)) Then
                                        .tipoIncidencia = 1
                                        .descripcionProducto &= " - El producto no es caducable y trae lote - caducidad"
                                        Continue For
                                    End If
                                End If
                                ' Only lines that picked up no incident above are merged into the
                                ' detail table.
                                If .tipoIncidencia <= 0 Then
                                    ' The catalog unit is a multiplier: file quantities are in
                                    ' that unit and are converted to single pieces.
                                    lMultiUnidades = lrows_invProd(0).unidad
                                    Dim lExistencia As Double = CDbl(lrows_invProd(0).existenciaTeorica)
                                    Dim lfechacaducidadTMP As String = ""
                                    ' For a lot-controlled line, the expected stock is the current
                                    ' stock of that specific lot. If the catalog has no row for
                                    ' the lot, it is 0.
                                    If lClsConfiguracionGeneral.prPedirLoteCaducidad And lrows_invProd(0).caducidad And .numeroLote <> "" Then
                                        lrowsLote = InventarioSelectivoDS1.invListadoProductosDT.Select("codigoRelacionado='" & .codigoRelacionado & "' AND numeroLote='" & .numeroLote & "'")
                                        If lrowsLote.Length > 0 Then
                                            lExistencia = CDbl(lrowsLote(0).existenciaActual)
                                        Else
                                            lExistencia = 0
                                        End If

                                    End If
                                    ' The product's row with renglon = 1 provides the base code,
                                    ' so that lines scanned under any related code of the product
                                    ' merge into one detail row. If there is no such row, the file
                                    ' code is used.
                                    lrowBase = InventarioSelectivoDS1.invListadoProductosDT.Select("codigoProducto=" & .codigoProducto.ToString & " AND renglon =1")
                                    lcodigoRelacionadoBase = .codigoRelacionado
                                    If lrowBase.Length > 0 Then
                                        lcodigoRelacionadoBase = lrowBase(0).codigoRelacionado.Trim
                                    End If

                                    ' A detail row with the same base code and lot already exists,
                                    ' so the counted pieces are added to it. Example: quantity 2
                                    ' with unit factor 12 adds 24 pieces, and cost 120 becomes a
                                    ' unit cost of 10. The cost replaces any earlier value instead
                                    ' of adding to it.
                                    lrowsInv = ldtListadoDet.Select("codigoRelacionado='" & lcodigoRelacionadoBase.Trim & "' AND numeroLote='" & .numeroLote & "'")
                                    If lrowsInv.Length > 0 Then
                                        lrowsInv(0).existenciaFisica += Decimal.Parse(Val(.cantidad)) * lMultiUnidades
                                        lrowsInv(0).costoArchivo = Decimal.Parse(Val(.costo)) / lMultiUnidades
                                    Else
                                        lfechacaducidadTMP = ""
                                        If (.fechaCaducidad <> "") Then
                                            ' The expiry is stored as an upper-case month/year
                                            ' text for the new row.
                                            lfechacaducidadTMP = Date.Parse(.fechaCaducidad).ToString("MMM/yyyy").ToUpper
                                        End If

                                        ' When the product is already in the listing under another
                                        ' lot, or with no lot, a new detail row is added for this
                                        ' lot.
                                        lrowsInv = ldtListadoDet.Select("codigoRelacionado='" & lcodigoRelacionadoBase.Trim & "'")
                                        If (lrowsInv.Length > 0) Then
                                            ldtListadoDet.AddinvListadosInventarioDetDTRow(ldtListadoCab(0).folioListado, .codigoProducto, lsecuencia, lcodigoRelacionadoBase, lrows_invProd(0).descripcionProducto, lrows_invProd(0).costoPromedio, lExistencia, Decimal.Parse(Val(.cantidad)) * lMultiUnidades, 1, 0, "", 0, 0, "", "", Decimal.Parse(Val(.costo)) / lMultiUnidades,
                                                                           .numeroLote.Trim.ToUpper, lfechacaducidadTMP, lrows_invProd(0).caducidad, False)
                                            lsecuencia = lsecuencia + 1
                                        Else
                                            ' A product that is not in the listing is added only
                                            ' when lTotal is set. Otherwise the line is flagged
                                            ' with incident type 2 and is not counted.
                                            If (lTotal) Then
                                                ldtListadoDet.AddinvListadosInventarioDetDTRow(ldtListadoCab(0).folioListado, .codigoProducto, lsecuencia, lcodigoRelacionadoBase, lrows_invProd(0).descripcionProducto, lrows_invProd(0).costoPromedio, lExistencia, Decimal.Parse(Val(.cantidad)) * lMultiUnidades, 1, 0, "", 0, 0, "", "", Decimal.Parse(Val(.costo)) / lMultiUnidades,
                                                                           .numeroLote.Trim.ToUpper, lfechacaducidadTMP, lrows_invProd(0).caducidad, False)
                                                lsecuencia = lsecuencia + 1
                                            Else
                                                .tipoIncidencia = 2
                                            End If
                                        End If
                                    End If
                                End If
                            End If

                        End If
                    End With
                Next
            End If
            ' The temporary table, incidents included, is kept as the count result.
            ' contarElementos then runs, followed by Movimientos, which recomputes every
            ' adjustment and the totals.
            ldtConteo = ldtConteoTMP
            contarElementos()
            Movimientos()
        Catch ex As Exception
            Throw New Exception("Error al intentar integrar el conteo.", ex)
        Finally
            ' The cursor and progress panel are reset on both success and failure.
            Me.Cursor = Cursors.Default
            pnlPorcentaje.Visible = False
        End Try
    End Sub
#End Region

#End Region

End Class
