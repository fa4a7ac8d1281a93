' Builds the sales, returns, follow-up, invoice, electronic-services and best-seller reports for
' the branch in lClsConfiguracionGeneral.prCodigoSucursal and shows them in a cnfFrmVisorReportes
' viewer. Every public function follows one path: create a typed DataTable, have lClsVentas fill
' it for the given date range, return False when it comes back empty, otherwise adjust rows where
' needed, bind the table to the viewer, set the header captions, hide the group tree and export
' buttons, and call sbGeneReporte_A_Pantalla before returning True. Some reports swap stored user
' codes for user names taken from a ModuloCatalogos.UsuariosRoles list. ReporteVentasVista and
' ReporteDevoluciones share the class-level lClsUsuarios and load it only while it is empty. Any
' failure is rethrown as a new Exception that has a Spanish message and keeps the original as its
' inner exception, so callers get False for "no data" and an exception for an error.
Partial Public Class cajFrmRptVentas
    Inherits cnfFrmBase

    ''' <summary>
    ''' Fills a sales-and-profit table and shows it, using Periodo as the filter caption and
    ''' datosGenerales as the application caption. Unlike the other reports here, the viewer and the
    ''' report object are created only after the data check, so the empty paths have nothing to
    ''' dispose. opcion is narrowed to Byte for the data call, so a value outside 0–255 makes CType
    ''' fail under VB's default overflow checking, and that failure reaches the caller as the
    ''' wrapped exception.
    ''' </summary>
    Public Function ReporteVentasyUtilidades(ByVal opcion As Integer, _
                                ByVal objFormMDI As System.Windows.Forms.Form, _
                                ByVal Periodo As String, _
                                ByVal fecha As Date, _
                                ByVal datosGenerales As String, _
                                ByVal fechaInicial As Date, _
                                ByVal fechaFinal As Date) As Boolean

        Dim lDatTable As New ModuloVentas.VentasDS.RepVentasyUtilidadDTDataTable
        Dim lReporte As cnfFrmVisorReportes
        Dim lrptVentasyUtilidades As venRptVentasyUtilidad
        Dim tituloReporte As String = "Reporte de Ventas y Utilidad"
        ' Passed unchanged as the last argument of the data call; nothing in this method assigns
        ' it another value.
        Dim filtroEstos As Byte = 0
        Try
            ' The data call fills lDatTable in place, and the row count checks below depend on it
            ' having done so.
            lClsVentas.traeDatosReporteUtilidades(lClsConfiguracionGeneral.prCodigoSucursal, _
                                                  fechaInicial, fechaFinal, lDatTable, CType(opcion, Byte), filtroEstos)

            ' An empty result is reported as False rather than as an error, which leaves the
            ' caller to decide how to tell the user that nothing was found.
            If lDatTable.Rows.Count = 0 Then
                Return False
            Else
                ' A lone row whose six display columns all turn into empty text counts as no data.
                ' For example, if descripcionProducto, cantidad, ventaNeta, costoTotal, diferencia
                ' and utilidad are all DBNull, each ToString gives "" and the method returns
                ' False. Rows(0) can be read here only because the outer branch has already ruled
                ' out an empty table.
                If lDatTable.Rows.Count = 1 And lDatTable.Rows(0).Item("descripcionProducto").ToString = "" _
                  And lDatTable.Rows(0).Item("cantidad").ToString = "" And lDatTable.Rows(0).Item("ventaNeta").ToString = "" _
                  And lDatTable.Rows(0).Item("costoTotal").ToString = "" And lDatTable.Rows(0).Item("diferencia").ToString = "" _
                  And lDatTable.Rows(0).Item("utilidad").ToString = "" Then
                    Return False
                End If
                lrptVentasyUtilidades = New venRptVentasyUtilidad
                ' The viewer receives the shared connection, the report layout, the MDI parent
                ' form and the window title.
                lReporte = New cnfFrmVisorReportes(lcnConexion, lrptVentasyUtilidades, objFormMDI, tituloReporte)
                With lReporte
                    .prReportTextCaption("txtEncabezado") = "Reporte de Ventas y Utilidad"
                    .prReportTextCaption("txtAplicacion") = datosGenerales
                    .prReportTextCaption("txtFiltroReporte") = Periodo
                    ' The binding key is the typed table's own TableName, while the other reports
                    ' in this class pass a literal name.
                    .Item(lDatTable.TableName) = lDatTable
                    .prShowGroupTreeButton = False
                    .prDisplayGroupTree = False
                    .prShowExportButton = False
                    ' Called last, once the captions, the data and the toolbar flags are all in
                    ' place on the viewer.
                    .sbGeneReporte_A_Pantalla()
                End With
                Return True
            End If
        Catch ex As Exception
            ' The inner exception keeps the original cause, and the message added here is the same
            ' for every failure in this method.
            Throw New Exception("Error al tratar de generar el reporte", ex)
        End Try
    End Function

    ''' <summary>
    ''' Shows the sales report with every cashier code replaced by that user's name. The data call
    ''' gets a fixed 1 along with ventasNetas. rangoFechas is the filter caption and Aplicacion
    ''' fills both the company name and the application caption.
    ''' </summary>
    Public Function ReporteVentas(ByVal objFormMDI As System.Windows.Forms.Form, _
                                ByVal fechaInicial As Date, _
                                ByVal fechaFinal As Date, _
                                ByVal Aplicacion As String, _
                                ByVal fechaActual As Date, _
                                ByVal rangoFechas As String, _
                                ByVal ventasNetas As Byte) As Boolean

        Dim lDatosReporte As ModuloVentas.VentasDS.ReporteVentasDTDataTable
        Dim lReporte As cnfFrmVisorReportes
        Dim lrptVentas As venRptVentas
        Dim lClsUsuarios As ModuloCatalogos.UsuariosRoles
        Dim lFilasUsuario As Torvavan.TI.CalleRo.UsuarioRolDS.UsuariosConsRapidaDescifradaRow()

        Try
            lDatosReporte = New ModuloVentas.VentasDS.ReporteVentasDTDataTable
            lrptVentas = New venRptVentas
            ' The viewer is built before the data is fetched, so the empty path below has to
            ' dispose of it.
            lReporte = New cnfFrmVisorReportes(lcnConexion, lrptVentas, objFormMDI, "Reporte de Ventas")


            ' Fills lDatosReporte for the configured branch, not for a branch passed in by the
            ' caller.
            lClsVentas.TraeDatosReporteVentas(lClsConfiguracionGeneral.prCodigoSucursal, _
                                                     fechaInicial, fechaFinal, lDatosReporte, 1, ventasNetas)



            If lDatosReporte.Rows.Count = 0 Then
                ' Both objects are released here because the viewer is never shown when there are
                ' no rows.
                lReporte.Dispose()
                lrptVentas.Dispose()
                Return False
            Else
                ' This local variable hides the class-level lClsUsuarios, so this report neither
                ' reads nor fills the shared list and loads every user again on each call.
                lClsUsuarios = New ModuloCatalogos.UsuariosRoles(lcnConexion)
                lClsUsuarios.FillDataListadoTodos()

                For iContador As Integer = 0 To lDatosReporte.Rows.Count - 1
                    ' The cashier code is placed inside single quotes in a DataTable filter
                    ' expression and matched as a string against idUsuarioCifrado.
                    lFilasUsuario = lClsUsuarios.prListadoDT.Select("idUsuarioCifrado='" & lDatosReporte(iContador).codigoUsuarioCajero & "'")
                    ' Only the first matching user is used. A code with no match is left as it is;
                    ' for example, a row with a code that no user has still prints that code.
                    If lFilasUsuario.Length > 0 Then
                        lDatosReporte(iContador).codigoUsuarioCajero = lFilasUsuario(0).NombUsuario
                    End If
                Next

                With lReporte

                    ' The key has to name the table the report layout binds to, in this case
                    ' ReporteVentasDT.
                    .Item("ReporteVentasDT") = lDatosReporte
                    .prShowGroupTreeButton = False
                    .prDisplayGroupTree = False
                    .prShowExportButton = False
                    ' prUserName receives a fixed literal rather than a value taken from the
                    ' parameters.
                    .prUserName = "Yo"
                    .prEmpresaName = Aplicacion
                    .prReportTextCaption("txtEncabezado") = "Reporte de Ventas"
                    .prReportTextCaption("txtAplicacion") = Aplicacion
                    .prReportTextCaption("txtFiltroReporte") = rangoFechas

                    lReporte.sbGeneReporte_A_Pantalla()
                End With
                Return True
            End If


        Catch ex As Exception
            Throw New Exception("Error al tratar de generar el reporte de ventas.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Shows the detailed sales report. It uses the same parameters as ReporteVentas but passes a
    ''' fixed 3 to the data call and does not replace user codes with names. A table with no rows
    ''' disposes of the viewer and the report and returns False.
    ''' </summary>
    Public Function ReporteVentasDetalle(ByVal objFormMDI As System.Windows.Forms.Form, _
                                ByVal fechaInicial As Date, _
                                ByVal fechaFinal As Date, _
                                ByVal Aplicacion As String, _
                                ByVal fechaActual As Date, _
                                ByVal rangoFechas As String, _
                                ByVal ventasNetas As Byte) As Boolean

        Dim tableReportes As ModuloVentas.VentasDS.ReporteVentasDetDTDataTable
        Dim lReporte As cnfFrmVisorReportes
        Dim lrptVentasDetalle As venRptVentasDetalle


        Try
            tableReportes = New ModuloVentas.VentasDS.ReporteVentasDetDTDataTable
            lrptVentasDetalle = New venRptVentasDetalle
            lReporte = New cnfFrmVisorReportes(lcnConexion, lrptVentasDetalle, objFormMDI, "Reporte de Ventas")

            ' The table is filled in place, and ventasNetas is passed through unchanged after the
            ' fixed 3.
            lClsVentas.TraeDatosReporteVentasDetalle(lClsConfiguracionGeneral.prCodigoSucursal, _
                                                     fechaInicial, fechaFinal, tableReportes, 3, ventasNetas)

            If tableReportes.Rows.Count = 0 Then
                lReporte.Dispose()
                lrptVentasDetalle.Dispose()
                Return False
            Else
                With lReporte

                    ' Binds under ReporteVentasDetDT, the table name used by the
                    ' venRptVentasDetalle layout.
                    .Item("ReporteVentasDetDT") = tableReportes
                    .prShowGroupTreeButton = False
                    .prDisplayGroupTree = False
                    .prShowExportButton = False
                    .prUserName = "Yo"
                    .prEmpresaName = Aplicacion
                    .prReportTextCaption("txtEncabezado") = "Reporte de Ventas"
                    .prReportTextCaption("txtAplicacion") = Aplicacion
                    .prReportTextCaption("txtFiltroReporte") = rangoFechas

                    lReporte.sbGeneReporte_A_Pantalla()
                End With
                Return True
            End If


        Catch ex As Exception
            Throw New Exception("Error al tratar de generar el reporte de devoluciones.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Shows the sales view report with three grouping selectors and several filters (client,
    ''' department, VAT flag, product, follow-up, product type, sale type, user and expiry). All of
    ''' them go straight to the data call in the same order they are declared. concentrado decides
    ''' later whether Section3 of the layout is shown.
    ''' </summary>
    Public Function ReporteVentasVista(ByVal objFormMDI As System.Windows.Forms.Form, _
                                ByVal fechaInicial As Date, _
                                ByVal fechaFinal As Date, _
                                ByVal Aplicacion As String, _
                                ByVal fechaActual As Date, _
                                ByVal rangoFechas As String, _
                                ByVal agrupador1 As Byte, _
                                ByVal agrupador2 As Byte, _
                                ByVal agrupador3 As Byte, _
                                ByVal codigocliente As Integer, _
                                ByVal codigodepartamento As Integer, _
                                ByVal gravaIVA As Integer, _
                                ByVal codigoproducto As Integer, _
                                ByVal seguimiento As Integer, _
                                ByVal tipoproducto As String, _
                                ByVal tipoventa As String, _
                                ByVal codigousuario As String, _
                                ByVal caducidad As Integer, _
                                ByVal concentrado As Boolean, _
                                ByVal ventasNetas As Byte) As Boolean

        Dim tableReportes As ModuloVentas.VentasDS.ReporteVentasVistaDTDataTable
        Dim lReporte As cnfFrmVisorReportes
        Dim lrptVentasVista As venRptVentasVista

        Try
            tableReportes = New ModuloVentas.VentasDS.ReporteVentasVistaDTDataTable
            lrptVentasVista = New venRptVentasVista
            lReporte = New cnfFrmVisorReportes(lcnConexion, lrptVentasVista, objFormMDI, "Reporte de Ventas")

            ' The filters are passed in positional order, with a fixed 1 just before ventasNetas,
            ' so any change to the signature of TraeDatosReporteVentasVista has to keep this order
            ' matched.
            lClsVentas.TraeDatosReporteVentasVista(lClsConfiguracionGeneral.prCodigoSucursal, _
                                                   fechaInicial, fechaFinal, tableReportes, _
                                                   agrupador1, agrupador2, agrupador3, _
                                                   codigocliente, codigodepartamento, _
                                                   gravaIVA, codigoproducto, _
                                                   seguimiento, tipoproducto, tipoventa, _
                                                   codigousuario, caducidad, 1, ventasNetas)

            If tableReportes.Rows.Count = 0 Then
                lReporte.Dispose()
                lrptVentasVista.Dispose()
                Return False
            Else

                ' The shared lClsUsuarios list is loaded only while it is empty, and later calls
                ' reuse the loaded rows. The field has to be created before this method runs.
                If lClsUsuarios.prListadoDT.Rows.Count < 1 Then
                    lClsUsuarios.FillDataListadoTodos()
                End If

                ' Matches by column position. When column 5 of a report row equals column 5 of a
                ' user row, column 5 becomes that user's column 2 text, and then the first of
                ' columns 16, 17 or 18 holding the same code is renamed as well. For example, with
                ' column 5 = "A", column 16 = "A" and column 17 = "B", user A renames columns 5
                ' and 16. Column 17 stays "B" because column 5 now holds a name, so user B's code
                ' no longer matches it. The loop does rows × users comparisons.
                For iContador As Integer = 0 To tableReportes.Rows.Count - 1
                    For jContador As Integer = 0 To lClsUsuarios.prListadoDT.Rows.Count - 1
                        ' The objects are compared with =, which uses late binding and compares
                        ' values rather than references.
                        If tableReportes.Rows(iContador).Item(5) = lClsUsuarios.prListadoDT.Rows(jContador).Item(5) Then
                            tableReportes.Rows(iContador).Item(5) = lClsUsuarios.prListadoDT.Rows(jContador).Item(2).ToString
                            ' Because of the ElseIf chain, at most one of columns 16–18 is renamed
                            ' for each matching user.
                            If tableReportes.Rows(iContador).Item(16).ToString.Trim = lClsUsuarios.prListadoDT.Rows(jContador).Item(5).ToString.Trim Then
                                tableReportes.Rows(iContador).Item(16) = lClsUsuarios.prListadoDT.Rows(jContador).Item(2).ToString
                            ElseIf tableReportes.Rows(iContador).Item(17).ToString.Trim = lClsUsuarios.prListadoDT.Rows(jContador).Item(5).ToString.Trim Then
                                tableReportes.Rows(iContador).Item(17) = lClsUsuarios.prListadoDT.Rows(jContador).Item(2).ToString
                            ElseIf tableReportes.Rows(iContador).Item(18).ToString.Trim = lClsUsuarios.prListadoDT.Rows(jContador).Item(5).ToString.Trim Then
                                tableReportes.Rows(iContador).Item(18) = lClsUsuarios.prListadoDT.Rows(jContador).Item(2).ToString
                            End If
                        End If
                    Next
                Next

                With lReporte

                    .Item("ReporteVentasVistaDT") = tableReportes
                    .prShowGroupTreeButton = False
                    .prDisplayGroupTree = False
                    .prShowExportButton = False
                    .prUserName = "Yo"
                    .prEmpresaName = Aplicacion
                    .prReportTextCaption("txtEncabezado") = "Reporte de Ventas"
                    .prReportTextCaption("txtAplicacion") = Aplicacion
                    .prReportTextCaption("txtFiltroReporte") = rangoFechas
                    ' concentrado shows or hides Section3 of the layout; the data is the same
                    ' either way.
                    lReporte.prReportSectionVisible("Section3") = concentrado

                    lReporte.sbGeneReporte_A_Pantalla()
                End With
                Return True
            End If


        Catch ex As Exception
            Throw New Exception("Error al tratar de generar el reporte de devoluciones.", ex)
        End Try
    End Function


    ''' <summary>
    ''' Shows the returns report. Its filters match ReporteVentasVista, plus a return folio and a
    ''' return type, and it uses the same user-code-to-name step on columns 5 and 17–19. A table
    ''' with no rows disposes of the viewer and the report and returns False.
    ''' </summary>
    Public Function ReporteDevoluciones(ByVal objFormMDI As System.Windows.Forms.Form, _
                                ByVal fechaInicial As Date, _
                                ByVal fechaFinal As Date, _
                                ByVal Aplicacion As String, _
                                ByVal fechaActual As Date, _
                                ByVal rangoFechas As String, _
                                ByVal folioDevolucion As String, _
                                ByVal agrupador1 As Byte, _
                                ByVal agrupador2 As Byte, _
                                ByVal agrupador3 As Byte, _
                                ByVal codigoCliente As Integer, _
                                ByVal codigodepartamento As Integer, _
                                ByVal gravaIVA As Integer, _
                                ByVal codigoproducto As Integer, _
                                ByVal seguimiento As Integer, _
                                ByVal tipoproducto As String, _
                                ByVal tipoDevolucion As String, _
                                ByVal codigousuario As String, _
                                ByVal caducidad As Integer, _
                                ByVal concentrado As Boolean) As Boolean

        Dim tableReportes As ModuloVentas.DevolucionesDS.ReporteDevolucionesVistaDTDataTable
        Dim lReporte As cnfFrmVisorReportes
        Dim lrptDevoluciones As venRptDevoluciones

        Try
            tableReportes = New ModuloVentas.DevolucionesDS.ReporteDevolucionesVistaDTDataTable
            lrptDevoluciones = New venRptDevoluciones
            lReporte = New cnfFrmVisorReportes(lcnConexion, lrptDevoluciones, objFormMDI, "Reporte de Devoluciones")

            ' The grouping selectors are widened to Integer with CInt, which cannot fail for a
            ' Byte. In this call the table is the last argument instead of coming right after the
            ' dates.
            lClsVentas.TraeDatosReporteDevoluciones(lClsConfiguracionGeneral.prCodigoSucursal, _
                                               fechaInicial, fechaFinal, folioDevolucion, _
                                               CInt(agrupador1), CInt(agrupador2), CInt(agrupador3), _
                                               codigoCliente, codigodepartamento, _
                                               gravaIVA, codigoproducto, _
                                               seguimiento, tipoproducto, tipoDevolucion, _
                                               codigousuario, caducidad, tableReportes)

            If tableReportes.Rows.Count = 0 Then
                lReporte.Dispose()
                lrptDevoluciones.Dispose()
                Return False
            Else

                ' Shares the lazily loaded lClsUsuarios list with ReporteVentasVista, so whichever
                ' of the two runs first does the loading.
                If lClsUsuarios.prListadoDT.Rows.Count < 1 Then
                    lClsUsuarios.FillDataListadoTodos()
                End If

                ' The same positional matching as ReporteVentasVista. Column 5 is compared and
                ' renamed, and then the first of columns 17, 18 or 19 that equals the matched code
                ' is renamed.
                For iContador As Integer = 0 To tableReportes.Rows.Count - 1
                    For jContador As Integer = 0 To lClsUsuarios.prListadoDT.Rows.Count - 1
                        If tableReportes.Rows(iContador).Item(5) = lClsUsuarios.prListadoDT.Rows(jContador).Item(5) Then
                            tableReportes.Rows(iContador).Item(5) = lClsUsuarios.prListadoDT.Rows(jContador).Item(2).ToString
                            If tableReportes.Rows(iContador).Item(17).ToString.Trim = lClsUsuarios.prListadoDT.Rows(jContador).Item(5).ToString.Trim Then
                                tableReportes.Rows(iContador).Item(17) = lClsUsuarios.prListadoDT.Rows(jContador).Item(2).ToString
                            ElseIf tableReportes.Rows(iContador).Item(18).ToString.Trim = lClsUsuarios.prListadoDT.Rows(jContador).Item(5).ToString.Trim Then
                                tableReportes.Rows(iContador).Item(18) = lClsUsuarios.prListadoDT.Rows(jContador).Item(2).ToString
                            ElseIf tableReportes.Rows(iContador).Item(19).ToString.Trim = lClsUsuarios.prListadoDT.Rows(jContador).Item(5).ToString.Trim Then
                                tableReportes.Rows(iContador).Item(19) = lClsUsuarios.prListadoDT.Rows(jContador).Item(2).ToString
                            End If
                        End If
                    Next
                Next

                With lReporte

                    .Item("ReporteDevolucionesVistaDT") = tableReportes
                    .prShowGroupTreeButton = False
                    .prDisplayGroupTree = False
                    .prShowExportButton = False
                    .prUserName = "Yo"
                    .prEmpresaName = Aplicacion
                    .prReportTextCaption("txtEncabezado") = "Reporte de Devoluciones"
                    .prReportTextCaption("txtAplicacion") = Aplicacion
                    .prReportTextCaption("txtFiltroReporte") = rangoFechas
                    ' Shows or hides Section3 of the returns layout in line with concentrado.
                    .prReportSectionVisible("Section3") = concentrado

                    lReporte.sbGeneReporte_A_Pantalla()
                End With
                Return True
            End If


        Catch ex As Exception
            Throw New Exception("Error al tratar de generar el reporte de devoluciones.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Shows products with follow-up through the venRptSeguimientoProductos layout. opcion goes
    ''' unchanged to the data call and decides which rows it returns.
    ''' </summary>
    Public Function ReporteSeguimiento(ByVal objFormMDI As System.Windows.Forms.Form, _
                               ByVal fechaInicial As Date, _
                               ByVal fechaFinal As Date, _
                               ByVal Aplicacion As String, _
                               ByVal fechaActual As Date, _
                               ByVal rangoFechas As String, _
                               ByVal opcion As Integer) As Boolean

        Dim tableReportes As ModuloVentas.VentasDS.ReporteSeguimientoDTDataTable
        Dim lReporte As cnfFrmVisorReportes
        Dim lrptSeguimiento As venRptSeguimientoProductos

        Try
            tableReportes = New ModuloVentas.VentasDS.ReporteSeguimientoDTDataTable
            lrptSeguimiento = New venRptSeguimientoProductos
            lReporte = New cnfFrmVisorReportes(lcnConexion, lrptSeguimiento, objFormMDI, "Reporte de Recetas")

            ' The table is filled in place for the configured branch and the given dates.
            lClsVentas.TraeDatosReporteSeguimiento(lClsConfiguracionGeneral.prCodigoSucursal, _
                                                   fechaInicial, fechaFinal, tableReportes, opcion)
            If tableReportes.Rows.Count = 0 Then
                lReporte.Dispose()
                lrptSeguimiento.Dispose()
                Return False
            Else
                With lReporte

                    .Item("ReporteSeguimientoDT") = tableReportes
                    .prShowGroupTreeButton = False
                    .prDisplayGroupTree = False
                    .prShowExportButton = False
                    .prUserName = "Yo"
                    .prEmpresaName = Aplicacion
                    .prReportTextCaption("txtEncabezado") = "Reporte de Productos con Seguimiento"
                    .prReportTextCaption("txtAplicacion") = Aplicacion
                    .prReportTextCaption("txtFiltroReporte") = rangoFechas

                    lReporte.sbGeneReporte_A_Pantalla()
                End With
                Return True
            End If


        Catch ex As Exception
            Throw New Exception("Error al tratar de generar el reporte de devoluciones.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Uses the same data call, table type, binding key and captions as ReporteSeguimiento. Only
    ''' the layout differs (venRptSeguimientoCedula), so changes to the data side affect both
    ''' reports.
    ''' </summary>
    Public Function ReporteSeguimientoCedula(ByVal objFormMDI As System.Windows.Forms.Form, _
                           ByVal fechaInicial As Date, _
                           ByVal fechaFinal As Date, _
                           ByVal Aplicacion As String, _
                           ByVal fechaActual As Date, _
                           ByVal rangoFechas As String, _
                           ByVal opcion As Integer) As Boolean

        Dim tableReportes As ModuloVentas.VentasDS.ReporteSeguimientoDTDataTable
        Dim lReporte As cnfFrmVisorReportes
        Dim lrptSeguimiento As venRptSeguimientoCedula

        Try
            tableReportes = New ModuloVentas.VentasDS.ReporteSeguimientoDTDataTable
            lrptSeguimiento = New venRptSeguimientoCedula
            lReporte = New cnfFrmVisorReportes(lcnConexion, lrptSeguimiento, objFormMDI, "Reporte de Recetas")

            lClsVentas.TraeDatosReporteSeguimiento(lClsConfiguracionGeneral.prCodigoSucursal, _
                                                   fechaInicial, fechaFinal, tableReportes, opcion)
            If tableReportes.Rows.Count = 0 Then
                lReporte.Dispose()
                lrptSeguimiento.Dispose()
                Return False
            Else
                With lReporte

                    .Item("ReporteSeguimientoDT") = tableReportes
                    .prShowGroupTreeButton = False
                    .prDisplayGroupTree = False
                    .prShowExportButton = False
                    .prUserName = "Yo"
                    .prEmpresaName = Aplicacion
                    .prReportTextCaption("txtEncabezado") = "Reporte de Productos con Seguimiento"
                    .prReportTextCaption("txtAplicacion") = Aplicacion
                    .prReportTextCaption("txtFiltroReporte") = rangoFechas

                    lReporte.sbGeneReporte_A_Pantalla()
                End With
                Return True
            End If


        Catch ex As Exception
            Throw New Exception("Error al tratar de generar el reporte de devoluciones.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Shows the follow-up report for products and then recalculates each row's existencia from
    ''' inventory movements before displaying it. The report rows come from fechaInicial and
    ''' fechaFinal, but the inventory lookups use the dates in the dtpCedulaFechaInicial and
    ''' dtpCedulaFechaFinal pickers. Those pickers must therefore hold the intended range when this
    ''' method is called.
    ''' </summary>
    Public Function ReporteSeguimientoCOFEPRIS(ByVal objFormMDI As System.Windows.Forms.Form, _
                           ByVal fechaInicial As Date, _
                           ByVal fechaFinal As Date, _
                           ByVal Aplicacion As String, _
                           ByVal fechaActual As Date, _
                           ByVal rangoFechas As String, _
                           ByVal opcion As Integer) As Boolean

        Dim tableReportes As ModuloVentas.VentasDS.ReporteCOFEPRISDTDataTable
        Dim lReporte As cnfFrmVisorReportes
        Dim lrptSeguimiento As venRptCofepris
        Dim lFilaDatos As ModuloVentas.VentasDS.ReporteCOFEPRISDTRow

        Dim lClsInventario As ModuloInventarios.Inventarios
        Dim lDatTemp As ModuloInventarios.Inventarios.RespuestaTraerDatos
        Dim ldtInventario As DataTable
        Dim existenciaInicial As Double
        Dim fechaIni As Date
        Dim fechaFin As Date

        Try
            tableReportes = New ModuloVentas.VentasDS.ReporteCOFEPRISDTDataTable
            lrptSeguimiento = New venRptCofepris
            lReporte = New cnfFrmVisorReportes(lcnConexion, lrptSeguimiento, objFormMDI, "Reporte de Productos con Seguimiento")

            lClsVentas.TraeDatosReporteSeguimientoCofepris(lClsConfiguracionGeneral.prCodigoSucursal, _
                                                   fechaInicial, fechaFinal, tableReportes, opcion)

            If tableReportes.Rows.Count = 0 Then
                lReporte.Dispose()
                lrptSeguimiento.Dispose()
                Return False
            Else

                ' The inventory helper and the reusable DataTable are only created when there are
                ' rows to process.
                lClsInventario = New ModuloInventarios.Inventarios(lcnConexion)
                ldtInventario = New DataTable
                fechaIni = dtpCedulaFechaInicial.Value
                fechaFin = dtpCedulaFechaFinal.Value

                ' The loop makes two inventory calls for each report row: first the opening stock,
                ' then the movements starting from that stock.
                For Each lFilaDatos In tableReportes
                    With lFilaDatos
                        ' The table is reused for every product and cleared first, so a product
                        ' with no opening-stock row does not read the previous product's value.
                        ldtInventario.Rows.Clear()
                        ldtInventario.Clear()
                        ' The start and end dates are both fechaIni.Date, and the last argument is
                        ' a fixed 5 passed as given.
                        lClsInventario.traerExistenciaInicial(.codigoProducto, lClsConfiguracionGeneral.prCodigoSucursal, _
                                                               fechaIni.Date, fechaIni.Date, ldtInventario, 5)
                        If ldtInventario.Rows.Count > 0 Then
                            ' Only the first returned row is read; a DBNull in Existencia makes
                            ' CDbl fail, and that failure surfaces as the wrapped exception.
                            existenciaInicial = CDbl(ldtInventario.Rows(0).Item("Existencia"))
                        Else
                            ' No opening-stock row means the movement running total below starts
                            ' from zero.
                            existenciaInicial = 0
                        End If

                        ' A new movements table comes back for each product, starting from
                        ' existenciaInicial and covering fechaIni through fechaFin, limited to a
                        ' single product by UnElemento.
                        Dim ldtMovimientos As DataTable = lClsInventario.ConsultaMovimientos(CInt(lClsConfiguracionGeneral.prCodigoSucursal), _
                                                                           .codigoProducto, _
                                                                           fechaIni.Date, _
                                                                           fechaFin.Date, _
                                                                           existenciaInicial, _
                                                                           ModuloInventarios.Inventarios.TraeDatosInventario.UnElemento, _
                                                                           lDatTemp)

                        If ldtMovimientos.Rows.Count > 0 Then
                            ' Every movement whose referencia equals the row's referencia
                            ' overwrites existencia, so the last match wins. For example, matches
                            ' with existencia 10 and then 7 leave 7. With no match, the row keeps
                            ' the value the data call gave it.
                            For i As Integer = 0 To ldtMovimientos.Rows.Count - 1
                                If .referencia = ldtMovimientos.Rows(i).Item("referencia") Then
                                    .existencia = CDbl(ldtMovimientos.Rows(i).Item("existencia"))
                                End If
                            Next
                        End If

                    End With
                Next

                With lReporte

                    ' The rows edited above are the ones bound to the viewer, so the recalculated
                    ' stock is what the report prints.
                    .Item("ReporteCOFEPRISDT") = tableReportes
                    .prShowGroupTreeButton = False
                    .prDisplayGroupTree = False
                    .prShowExportButton = False
                    .prUserName = "Yo"
                    .prEmpresaName = Aplicacion
                    .prReportTextCaption("txtEncabezado") = "Reporte de Productos con Seguimiento"
                    .prReportTextCaption("txtAplicacion") = Aplicacion
                    .prReportTextCaption("txtFiltroReporte") = rangoFechas

                    lReporte.sbGeneReporte_A_Pantalla()
                End With
                Return True
            End If


        Catch ex As Exception
            Throw New Exception("Error al tratar de generar el reporte de devoluciones.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Shows the invoice list. Opcion goes unchanged to the data call. A table with no rows
    ''' disposes of the viewer and the report and returns False.
    ''' </summary>
    Public Function ReporteListadoFacturas(ByVal objFormMDI As System.Windows.Forms.Form, _
                                ByVal fechaInicial As Date, _
                                ByVal fechaFinal As Date, _
                                ByVal Aplicacion As String, _
                                ByVal fechaActual As Date, _
                                ByVal rangoFechas As String, _
                                 ByVal Opcion As Integer) As Boolean

        Dim lDatosReporte As ModuloVentas.FacturasDS.ReporteListadoFacturasDTDataTable
        Dim lReporte As cnfFrmVisorReportes
        Dim lrptListadoFacturas As venRptListadoFacturas
        Dim lClsUsuarios As ModuloCatalogos.UsuariosRoles

        Try
            lDatosReporte = New ModuloVentas.FacturasDS.ReporteListadoFacturasDTDataTable
            lrptListadoFacturas = New venRptListadoFacturas
            lReporte = New cnfFrmVisorReportes(lcnConexion, lrptListadoFacturas, objFormMDI, "Listado de Facturas")

            ' Fills lDatosReporte in place for the configured branch and date range.
            lClsVentas.TraeDatosReporteListadoFacturas(lClsConfiguracionGeneral.prCodigoSucursal, _
                                                      fechaInicial, fechaFinal, lDatosReporte, _
                                                      Opcion)

            If lDatosReporte.Rows.Count = 0 Then
                lReporte.Dispose()
                lrptListadoFacturas.Dispose()
                Return False
            Else
                lClsUsuarios = New ModuloCatalogos.UsuariosRoles(lcnConexion)
                lClsUsuarios.FillDataListadoTodos()
                With lReporte

                    ' Binds under ReporteListadoFacturasDT with the usual captions, and
                    ' rangoFechas becomes the filter text.
                    .Item("ReporteListadoFacturasDT") = lDatosReporte
                    .prShowGroupTreeButton = False
                    .prDisplayGroupTree = False
                    .prShowExportButton = False
                    .prUserName = "Yo"
                    .prEmpresaName = Aplicacion
                    .prReportTextCaption("txtEncabezado") = "Reporte de Facturas"
                    .prReportTextCaption("txtAplicacion") = Aplicacion
                    .prReportTextCaption("txtFiltroReporte") = rangoFechas

                    lReporte.sbGeneReporte_A_Pantalla()
                End With
                Return True
            End If

        Catch ex As Exception
            Throw New Exception("Error al tratar de generar el reporte de ventas.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Shows sales of electronic services. The two provider codes go between the dates and the
    ''' table in the data call, and Opcion goes last.
    ''' </summary>
    Public Function ReporteServiciosElectronicos(ByVal objFormMDI As System.Windows.Forms.Form, _
                          ByVal fechaInicial As Date, _
                          ByVal fechaFinal As Date, _
                          ByVal Aplicacion As String, _
                          ByVal fechaActual As Date, _
                          ByVal proveedorTAE As Integer, _
                          ByVal proveedorPS As Integer, _
                          ByVal rangoFechas As String, _
                           ByVal Opcion As Integer) As Boolean

        Dim lDatosReporte As ModuloVentas.VentasDS.ReporteVentasServiciosElectronicosDTDataTable
        Dim lReporte As cnfFrmVisorReportes
        Dim rptReporte As venRptVentasServiciosElectronicos
        Dim lClsUsuarios As ModuloCatalogos.UsuariosRoles

        Try
            lDatosReporte = New ModuloVentas.VentasDS.ReporteVentasServiciosElectronicosDTDataTable
            rptReporte = New venRptVentasServiciosElectronicos
            lReporte = New cnfFrmVisorReportes(lcnConexion, rptReporte, objFormMDI, "Reporte Ventas de Servicios Electrónicos")

            lClsVentas.TraeDatosReporteVentasServiciosElectronicos(lClsConfiguracionGeneral.prCodigoSucursal, _
                                                      fechaInicial, fechaFinal, proveedorTAE, proveedorPS, lDatosReporte, _
                                                      Opcion)

            ' An empty table disposes of the viewer and the report and returns False, the same as
            ' the other reports.
            If lDatosReporte.Rows.Count = 0 Then
                lReporte.Dispose()
                rptReporte.Dispose()
                Return False
            Else
                lClsUsuarios = New ModuloCatalogos.UsuariosRoles(lcnConexion)
                lClsUsuarios.FillDataListadoTodos()
                With lReporte

                    ' The binding key has to match the layout's table,
                    ' ReporteVentasServiciosElectronicosDT.
                    .Item("ReporteVentasServiciosElectronicosDT") = lDatosReporte
                    .prShowGroupTreeButton = False
                    .prDisplayGroupTree = False
                    .prShowExportButton = False
                    .prUserName = "Yo"
                    .prEmpresaName = Aplicacion
                    .prReportTextCaption("txtEncabezado") = "Reporte de Ventas de Servicios Electronicos"
                    .prReportTextCaption("txtAplicacion") = Aplicacion
                    .prReportTextCaption("txtFiltroReporte") = rangoFechas

                    lReporte.sbGeneReporte_A_Pantalla()
                End With
                Return True
            End If

        Catch ex As Exception
            Throw New Exception("Error al tratar de generar el reporte de ventas.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Shows the best-selling products. cantidadProductos goes to the data call, and periodo, not a
    ''' date-range string, becomes the filter caption.
    ''' </summary>
    Public Function ReporteProductosMasVendidos(ByVal objFormMDI As System.Windows.Forms.Form, _
                                 ByVal codigoSucursal As Integer, _
                                 ByVal fechaInicial As Date, _
                                 ByVal fechaFinal As Date, _
                                 ByVal Aplicacion As String, _
                                 ByVal periodo As String, _
                                 ByVal cantidadProductos As Integer, _
                                 ByVal Opcion As Integer) As Boolean

        Dim tableReportes As ModuloVentas.VentasDS.ReporteProductosMasVendidosDTDataTable
        Dim lReporte As cnfFrmVisorReportes
        Dim lrptProductosMasVendidos As venRptProductosMasVendidos

        Try
            tableReportes = New ModuloVentas.VentasDS.ReporteProductosMasVendidosDTDataTable
            lrptProductosMasVendidos = New venRptProductosMasVendidos
            lReporte = New cnfFrmVisorReportes(lcnConexion, lrptProductosMasVendidos, objFormMDI, "Reporte de productos mas vendidos")

            ' The branch comes from lClsConfiguracionGeneral.prCodigoSucursal, and
            ' cantidadProductos is placed between the dates and the table.
            lClsVentas.TraeDatosReporteProductosMasVendidos(lClsConfiguracionGeneral.prCodigoSucursal, _
                                                       fechaInicial, fechaFinal, cantidadProductos, _
                                                       tableReportes, _
                                                      Opcion)

            ' Without rows, both objects are disposed and False is returned before anything is
            ' shown.
            If tableReportes.Rows.Count = 0 Then
                lReporte.Dispose()
                lrptProductosMasVendidos.Dispose()
                Return False
            Else

                With lReporte

                    .Item("ReporteProductosMasVendidosDT") = tableReportes
                    .prShowGroupTreeButton = False
                    .prDisplayGroupTree = False
                    .prShowExportButton = False
                    .prUserName = "Yo"
                    .prEmpresaName = Aplicacion
                    .prReportTextCaption("txtEncabezado") = "Reporte de productos más vendidos"
                    .prReportTextCaption("txtAplicacion") = Aplicacion
                    ' periodo fills the filter caption here, where the other reports use
                    ' rangoFechas.
                    .prReportTextCaption("txtFiltroReporte") = periodo

                    lReporte.sbGeneReporte_A_Pantalla()
                End With
                Return True
            End If

        Catch ex As Exception
            Throw New Exception("Error al tratar de generar el reporte de ventas.", ex)
        End Try
    End Function

End Class
