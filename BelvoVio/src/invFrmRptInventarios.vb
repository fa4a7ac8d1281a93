' Provides a reporting form that produces five inventory reports: valued inventory, inventory
' movements or adjustments, product expiry, tracked products and products without movement. Each
' report has its own panel. All panels share one position, and only the panel for the current
' section is visible. The constructor stacks the panels, builds the data-access objects on the
' shared connection and resets the inputs with Nuevo. Button-bar clicks and F6 change
' lSeccionSeleccionada, and MuestraBotonSeleccionado then shows the matching panel. Imprimir,
' reached by the print button or F5, checks which panel is visible, validates that panel's inputs,
' and passes them to a report function that fills a typed table and opens it in
' cnfFrmVisorReportes.
Imports ModuloInventarios
Imports ModuloCatalogos
Imports Torvavan.TI.CalleRo
Public Class invFrmRptInventarios
    Inherits BelvoVio.cnfFrmBase
    ''' <summary>
    ''' Shared bounds for the report panels: ConfiguraPanels gives every Panel directly on the form
    ''' this same top, left, width and height, so the panels overlap exactly and only visibility
    ''' decides which one the user sees.
    ''' </summary>
    Dim lPanelTop As Short = 58
    Dim lPanelLeft As Short = 131
    Dim lPanelWidth As Short = 750
    Dim lPanelHeight As Short = 519
    '===============================================================
    Dim lClsInventario As ModuloInventarios.Inventarios
    ''' <summary>
    ''' Lot-level data access, used by the expiry, general-versus-lot existence and tracked-product
    ''' reports; lClsInventario above serves the valued, movement, adjustment and no-movement
    ''' reports.
    ''' </summary>
    Dim lClsInventarioLote As ModuloInventarios.InventariosLote
    Dim lConfiguracion As ModuloCatalogos.ConfiguracionesEspeciales
    Dim lConfigGral As ModuloCatalogos.ConfiguracionGeneral
    Dim lClsFolios As ModuloCatalogos.Folios
    ''' <summary>
    ''' Source of the department list bound to cboDepartamentos by llenaCombo and configuraCombo.
    ''' </summary>
    Dim lClsDepartamentos As ModuloCatalogos.Departamentos
    Dim lValorAnterior As String
    Dim lsCodigo As String = ""
    Dim lnNivel As Short
    Dim lnCodigoSucursal As Short
    Dim lbExistenciaNegativo As Boolean
    ''' <summary>
    ''' Reset to 0 whenever chkTodas is checked.
    ''' </summary>
    Dim lcodigoDepartamento As Integer
    Dim lbDelete As Boolean = False
    Dim lComponentesInicializados As Boolean
    ''' <summary>
    ''' Raised and lowered around programmatic value changes in Limpiar and chkTodas_CheckedChanged.
    ''' </summary>
    Dim lAbortaChange As Boolean
    ''' <summary>
    ''' Current report section; MuestraBotonSeleccionado uses it to choose the focused control and
    ''' the F6 handler advances it, while Imprimir instead decides by which panel is visible, and
    ''' the two agree because showing a section always shows its panel.
    ''' </summary>
    Dim lSeccionSeleccionada As SeccionReporte
    ''' <summary>
    ''' Each value maps to one panel, title and icon in MuestraBotonSeleccionado.
    ''' </summary>
    Private Enum SeccionReporte
        ReporteInventarioValorizado = 1
        ReporteListadoMovimientos = 2
        ReporteProductosCaducidad = 3
        ReporteProductosSeguimiento = 4
        ReporteProductosSinDesplazamiento = 5
    End Enum

    ''' <summary>
    ''' Argument of ConfiguraConsulta, sent by the rbTotal and rbDepartamento handlers to set up the
    ''' valued-inventory filter controls.
    ''' </summary>
    Public Enum TipoConsulta
        Total = 1
        Departamento = 2
    End Enum
    '===============================================================
    Public Sub New(ByVal cn As Torvavan.ConexionSQL.Conexion, ByVal cnf As ConfiguracionGeneral)
        ' Llamada necesaria para el diseñador.
        MyBase.New(cn)
        InitializeComponent()
        ' Must follow InitializeComponent, because it walks Me.Controls and the panels exist only
        ' after the designer code has run.
        ConfiguraPanels()
        ' Assigned before any report or key handler can run, since every report header and the
        ' numeric key filters read this configuration object.
        lClsConfiguracionGeneral = cnf
        MuestraPanelCorrespondiente(pnlInventarioValorizado)
        lblEncabezadoConfiguracion.Text = "Inventario Valorizado"
        ' All data-access objects share the form's connection cn.
        lClsInventario = New ModuloInventarios.Inventarios(cn)
        lClsInventarioLote = New ModuloInventarios.InventariosLote(cn)
        lConfiguracion = New ModuloCatalogos.ConfiguracionesEspeciales(cn)
        lConfigGral = New ModuloCatalogos.ConfiguracionGeneral(cn)
        lClsFolios = New ModuloCatalogos.Folios(cn)
        lClsDepartamentos = New ModuloCatalogos.Departamentos(cn)
        ' Nuevo runs after the data-access objects exist; Limpiar reads the server date through
        ' lClsBase and fires check-changed handlers while it resets the controls.
        Nuevo()
        lSeccionSeleccionada = SeccionReporte.ReporteInventarioValorizado
        ' Re-applies the panel, title, icon and focus for the starting section, overriding the
        ' header text set a few lines above.
        MuestraBotonSeleccionado(lSeccionSeleccionada)

    End Sub

    ''' <summary>
    ''' Clears every section's inputs through Limpiar and puts focus on the total/department choice;
    ''' any error is rethrown with a generic message.
    ''' </summary>
    Public Sub Nuevo()
        Try
            Limpiar()
            Me.rbTotal.Focus()
        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar la pantalla", ex)
        End Try
    End Sub

    ''' <summary>
    ''' The report is chosen by the first visible panel in this If chain. Each branch checks its own
    ''' inputs and stops with a message when they are invalid. Whenever a report function returns
    ''' False, the same message number 7 is shown.
    ''' </summary>
    Public Sub Imprimir()
        Try
            Dim lCodDepartamento As Integer
            If Me.pnlInventarioValorizado.Visible = True Then
                Dim lTitulo As String
                ' Valida rejects a cut-off date later than the server date and resets the picker,
                ' so nothing is printed in that case.
                If Me.Valida = True Then
                    System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                    lTitulo = "Inventario Valorizado a la fecha: " & Format(dtpFechaCorte.Value, "dd/MMM/yyy")
                    Dim lTipo As Inventarios.ReportesInventario
                    ' Report type: rbTotal gives the detailed report; rbDepartamento with chkTodas
                    ' gives all departments; rbDepartamento without chkTodas gives one department,
                    ' and only that case puts the department name in the title.
                    If Me.rbTotal.Checked = True Then
                        lTipo = Inventarios.ReportesInventario.ReporteDetallado
                    End If

                    If Me.rbDepartamento.Checked = True Then
                        If Me.chkTodas.Checked = True Then
                            lTipo = Inventarios.ReportesInventario.ReportePorDepartamentoTodos
                        Else
                            lTipo = Inventarios.ReportesInventario.ReportePorDepartamento
                            lTitulo = "Inventario Valorizado de " & cboDepartamentos.Text & " a la fecha: " & Format(dtpFechaCorte.Value, "dd/MMM/yyy")
                        End If
                    End If

                    ' A single-department report needs a selected department; a value of 0 shows
                    ' message 120 and returns focus to the combo without printing.
                    If Me.rbDepartamento.Checked = True And Me.chkTodas.Checked = False Then
                        lCodDepartamento = cboDepartamentos.SelectedValue
                        If lCodDepartamento = Nothing Or lCodDepartamento = 0 Then
                            Me.mostrarMensaje(120)
                            cboDepartamentos.Focus()
                            Exit Sub
                        End If
                    End If
                    ' Arguments go in by position: the cut-off year fills fnReporte's Periodo
                    ' parameter, the title fills filtroReporte, and the server date fills
                    ' FechaActual; fnReporte returns False when the query gives no rows.
                    If Me.fnReporte(Me.ParentForm, Me.lClsConfiguracionGeneral.prNombreSucursal & " - BelvoVio 1.9", lCodDepartamento, Me.lClsConfiguracionGeneral.prCodigoSucursal, dtpFechaCorte.Value.Year, lTitulo, Me.lClsBase.FechaActual(lcnConexion, 2), lTipo) = False Then
                        Me.mostrarMensaje(7)
                    End If
                End If

            ElseIf Me.pnlListadoMovimientos.Visible = True Then
                ' Only the date parts are sent to the queries, so the time of day on the pickers
                ' does not affect the range.
                Dim lFechaInicial As Date = dtpFechaInicial.Value.Date
                Dim lFechaFinal As Date = dtpFechaFinal.Value.Date
                Dim lTitulo As String = String.Empty
                Dim lCaja As String = String.Empty
                Dim lClaveCaja As String = String.Empty
                Dim lPeriodo As String = String.Empty
                Dim encCI As Short
                ' An inverted range stops here, before the wait cursor is set, so there is no
                ' cursor to restore.
                If dtpFechaInicial.Value > dtpFechaFinal.Value Then
                    Me.mostrarMensaje(115)
                    Exit Sub
                End If
                ' DoEvents lets the wait cursor paint before the query blocks the UI thread.
                Cursor = Cursors.WaitCursor
                Application.DoEvents()
                ' rbAjustes switches this panel from the general movement report to the
                ' adjustments report, which fills a different typed table.
                If Me.rbAjustes.Checked = False Then
                    ' encCI is passed with its default value 0; the last argument is 1 when
                    ' ordering by product is selected and 2 otherwise.
                    If lClsInventario.Reportes(InventariosDS1.ReporteDT, lFechaInicial, lFechaFinal, lClsConfiguracionGeneral.prCodigoSucursal, encCI, IIf(Me.opcOrdenarProducto.Checked = True, 1, 2)) Then
                        lTitulo = "Reporte de Movimientos de Inventario"
                        lCaja = Me.lClsConfiguracionGeneral.prNombreSucursal & " - BelvoVio 1.9"
                        lClaveCaja = lClsBase.FechaActual(lcnConexion, 2).ToShortDateString()
                        lPeriodo = "Periodo del " & lFechaInicial & " al " & lFechaFinal
                        ' The table filled by Reportes in the shared InventariosDS1 dataset is
                        ' handed to the viewer; the server date is passed as the Fecha argument.
                        ReporteMovimientos(InventariosDS1.ReporteDT, Me.ParentForm, lTitulo, lCaja, "", lClaveCaja, lPeriodo)
                    Else
                        Me.mostrarMensaje(7)
                    End If
                Else
                    ' Adjustments always use option 3 and fill ReporteAjustesDT instead of
                    ' ReporteDT.
                    If lClsInventario.ReporteAjustes(InventariosDS1.ReporteAjustesDT, lFechaInicial, lFechaFinal, lClsConfiguracionGeneral.prCodigoSucursal, encCI, 3) Then
                        lTitulo = "Reporte de Ajustes de Inventario"
                        lCaja = Me.lClsConfiguracionGeneral.prNombreSucursal & " - BelvoVio 1.9"
                        lClaveCaja = lClsBase.FechaActual(lcnConexion, 2).ToShortDateString()
                        lPeriodo = "Periodo del " & lFechaInicial & " al " & lFechaFinal
                        ReporteMovimientosAjustes(InventariosDS1.ReporteAjustesDT, Me.ParentForm, lTitulo, lCaja, "", lClaveCaja, lPeriodo)
                    Else
                        Me.mostrarMensaje(7)
                    End If
                End If
                ' Restores the form cursor once the movement or adjustment viewer has been opened.
                Cursor = Cursors.Default
            ElseIf pnlProductosCaducidad.Visible = True Then
                Dim lTitulo As String = String.Empty
                Dim lNombreEmpresa As String = String.Empty
                Dim lPeriodo As String = String.Empty
                ' With rdbProximosACaducar a month count is required; the text "0" requests
                ' products already expired (option 1), and any other count, for example "3", gives
                ' the period "proximos a caducar en 3 meses o antes" and option 2.
                If rdbProximosACaducar.Checked Then
                    If txtMeses.Text.Trim.Length = 0 Then
                        Me.mostrarMensaje("Capture el número de meses", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        txtMeses.Focus()
                        Exit Sub
                    End If
                    lTitulo = "Reporte de Caducidad de Productos"
                    lNombreEmpresa = Me.lClsConfiguracionGeneral.prNombreSucursal & " - BelvoVio 1.9"
                    If Not txtMeses.Text = "0" Then
                        lPeriodo = "Productos proximos a caducar en " & txtMeses.Text.Trim & " meses o antes"
                        ' txtMeses.Text is converted implicitly to the Integer mesesCaducidad
                        ' parameter.
                        If ReporteCaducidad(Me.ParentForm, lNombreEmpresa, Me.lClsConfiguracionGeneral.prCodigoSucursal, txtMeses.Text, lPeriodo, 2) = False Then
                            Me.mostrarMensaje(7)
                        End If
                    Else
                        lPeriodo = "Productos caducados hasta la fecha de hoy"
                        If ReporteCaducidad(Me.ParentForm, lNombreEmpresa, Me.lClsConfiguracionGeneral.prCodigoSucursal, txtMeses.Text, lPeriodo, 1) = False Then
                            Me.mostrarMensaje(7)
                        End If
                    End If
                ElseIf rdbExistenciaGeneral.Checked Then
                    lTitulo = "Reporte de Caducidad de Productos"
                    lNombreEmpresa = Me.lClsConfiguracionGeneral.prNombreSucursal & " - BelvoVio 1.9"
                    lPeriodo = "Productos con Existencia General diferente de Existencia Lote"
                    If ReporteExistencia(Me.ParentForm, lNombreEmpresa, Me.lClsConfiguracionGeneral.prCodigoSucursal, 0, lPeriodo, 3) = False Then
                        Me.mostrarMensaje(7)
                    End If
                End If
            ElseIf pnlProductosConSeguimiento.Visible = True Then
                Dim lTitulo As String = String.Empty
                Dim lNombreEmpresa As String = String.Empty
                Dim lPeriodo As String = String.Empty
                lNombreEmpresa = Me.lClsConfiguracionGeneral.prNombreSucursal & " - BelvoVio 1.9"
                ' Unchecked gives one row per product (option 1); checked gives the breakdown by
                ' lot (option 2) through ReporteSeguimientoLote, which also totals the existence.
                If Not Me.chkDetallePorLote.Checked Then
                    lPeriodo = "Existencia de Productos con Seguimiento"
                    If ReporteSeguimiento(Me.ParentForm, lNombreEmpresa, Me.lClsConfiguracionGeneral.prCodigoSucursal, lPeriodo, 1) = False Then
                        Me.mostrarMensaje(7)
                    End If
                Else
                    lPeriodo = "Existencia de Productos con Seguimiento desglosado por Lote"
                    If ReporteSeguimientoLote(Me.ParentForm, lNombreEmpresa, Me.lClsConfiguracionGeneral.prCodigoSucursal, lPeriodo, 2) = False Then
                        Me.mostrarMensaje(7)
                    End If
                End If
            ElseIf pnlDiasDesplazamiento.Visible = True Then
                Dim lTitulo As String = String.Empty
                Dim lNombreEmpresa As String = String.Empty
                Dim lPeriodo As String = String.Empty
                Dim diasDesplazamiento As Integer
                Dim cantidadDias As Integer
                Dim opc As Integer = 1
                lNombreEmpresa = Me.lClsConfiguracionGeneral.prNombreSucursal & " - BelvoVio 1.9"
                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                ' The day count is required; the KeyPress handler passes every typed character
                ' through CampoNumerico before CInt converts the text.
                If txtDiasDesplazamiento.Text.Trim.Length = 0 Then
                    Me.mostrarMensaje("Proporcione el número de días de desplazamiento", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    Exit Sub
                Else
                    cantidadDias = CInt(txtDiasDesplazamiento.Text)
                End If

                ' Radio choice to threshold: 10, 20 or 50, with option 1. If none of the three is
                ' checked, the threshold is 0 and the option is 2. Example: rbDias20 with "30"
                ' typed gives cantidadDias 30, diasDesplazamiento 20, opc 1.
                If rbDias10.Checked Then
                    diasDesplazamiento = 10
                ElseIf rbDias20.Checked Then
                    diasDesplazamiento = 20
                ElseIf rbDias50.Checked Then
                    diasDesplazamiento = 50
                Else
                    diasDesplazamiento = 0
                    opc = 2
                End If

                lPeriodo = "Listado de productos sin desplazamiento por  " & cantidadDias & "  días"
                ' Arguments go in by position: cantidadDias fills the callee's diasDesplazamiento
                ' parameter and the 10/20/50 value fills its cantidadProductos parameter.
                If ReporteSinDesplazamiento(Me.ParentForm, lNombreEmpresa, Me.lClsConfiguracionGeneral.prCodigoSucursal, cantidadDias, diasDesplazamiento, lPeriodo, opc) = False Then
                    Me.mostrarMensaje(7)
                End If
            End If

            ' Normal completion resets the thread cursor; the Catch below resets both the thread
            ' cursor and the form cursor before wrapping the error.
            System.Windows.Forms.Cursor.Current = Cursors.Default
        Catch ex As Exception
            System.Windows.Forms.Cursor.Current = Cursors.Default
            Cursor = Cursors.Default
            Throw New Exception("Error al tratar de imprimir", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills an invReportesInventarioDT table through TraeDatosRpt. The query option is 1, 2 or 3
    ''' according to Tipo, and the header and column caption texts follow the same choice. The
    ''' viewer opens only when rows come back; otherwise the function returns False and nothing is
    ''' shown. Errors are rethrown keeping only the message text.
    ''' </summary>
    Function fnReporte(ByVal objFormMDI As System.Windows.Forms.Form, ByVal Aplicacion As String, ByVal codigoDepartamento As Integer, ByVal codigoSucursal As Short, ByVal Periodo As String, ByVal filtroReporte As String, ByVal FechaActual As String, ByVal Tipo As Inventarios.ReportesInventario) As Boolean
        Try
            Dim blnRetorna As Boolean = False
            Dim lNombreReporte As String = ""
            Dim lCodigoRelacionado As String = ""
            Dim rptInventarioValorizado As New invRptReportesInventario
            Dim objReporte As New cnfFrmVisorReportes(lcnConexion, rptInventarioValorizado, objFormMDI, "Inventario Valorizado Global")
            Dim dta As New InventariosDS.invReportesInventarioDTDataTable
            Select Case Tipo
                Case Inventarios.ReportesInventario.ReporteDetallado
                    ' The cut-off date is read straight from dtpFechaCorte instead of from a
                    ' parameter, so this function depends on the valued-inventory panel's state.
                    lClsInventario.TraeDatosRpt(codigoSucursal, codigoDepartamento, Periodo, dtpFechaCorte.Value, dta, 1)
                    lNombreReporte = "Inventario Valorizado"
                    lCodigoRelacionado = "Código"

                Case Inventarios.ReportesInventario.ReportePorDepartamento
                    lClsInventario.TraeDatosRpt(codigoSucursal, codigoDepartamento, Periodo, dtpFechaCorte.Value, dta, 2)
                    lNombreReporte = "Inventario Valorizado por Departamento"
                    lCodigoRelacionado = "Departamento"

                Case Inventarios.ReportesInventario.ReportePorDepartamentoTodos
                    lClsInventario.TraeDatosRpt(codigoSucursal, codigoDepartamento, Periodo, dtpFechaCorte.Value, dta, 3)
                    lNombreReporte = "Inventario Valorizado por Departamento"
                    lCodigoRelacionado = "Departamentos"
            End Select


            ' An empty result returns False, which Imprimir reports as message 7.
            If dta.Rows.Count > 0 Then
                With objReporte
                    ' The filled table is registered with the viewer under the name
                    ' invReportesInventarioDT; the caption keys below name text objects in
                    ' invRptReportesInventario.
                    .Reporte("invReportesInventarioDT") = dta
                    .prShowGroupTreeButton = False
                    .prDisplayGroupTree = False
                    .prShowExportButton = False
                    .prEmpresaName = Aplicacion
                    .prReportTextCaption("txtAplicacion") = Aplicacion
                    .prReportTextCaption("txtEncabezado") = lNombreReporte
                    .prReportTextCaption("txtFiltroReporte") = filtroReporte
                    .prReportTextCaption("txtcodigoRelacionado") = lCodigoRelacionado
                    objReporte.sbGeneReporte_A_Pantalla()
                End With
                blnRetorna = True
            Else
                blnRetorna = False
            End If
            Return blnRetorna
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Opens the movement report for the table Imprimir has already filled, without checking the
    ''' row count. Errors are shown in a message box and False is returned, so they do not reach
    ''' Imprimir's handler.
    ''' </summary>
    Function ReporteMovimientos(ByRef tabla As InventariosDS.ReporteDTDataTable, ByVal forma As Form, ByVal Titulo As String, ByVal Aplicacion As String, ByVal Modulo As String, ByVal Fecha As String, ByVal Periodo As String) As Boolean
        Dim rptMovimientos As New invRptMovimientos
        Try
            Dim objRpt As New cnfFrmVisorReportes(lcnConexion, rptMovimientos, forma, "Reporte de Movimientos de Inventario")
            With objRpt
                .Reporte("ReporteDT") = tabla
                .prCaptionFormReporte = "Movimientos de Inventario"
                .prShowGroupTreeButton = False
                .prShowRefreshButton = True
                .prShowZoomButton = False
                .prDisplayGroupTree = False
                .prReportTextCaption("txtEncabezado") = Titulo
                .prReportTextCaption("txtAplicacion") = Aplicacion
                .prReportTextCaption("txtFiltroReporte") = Periodo
                .sbGeneReporte_A_Pantalla()
            End With
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Opens the adjustments report. Before opening it, each row's codigoUsuarioCajero, which holds
    ''' the enciphered user id, is replaced with the matching user's name. Rows whose value is
    ''' DBNull, or has no match, keep their original value.
    ''' </summary>
    Function ReporteMovimientosAjustes(ByRef tabla As InventariosDS.ReporteAjustesDTDataTable, ByVal forma As Form, ByVal Titulo As String, ByVal Aplicacion As String, ByVal Modulo As String, ByVal Fecha As String, ByVal Periodo As String) As Boolean
        Dim rptMovimientos As New invRptMovimientosAjustes
        Dim usrR As New ModuloCatalogos.UsuariosRoles(lcnConexion)
        ' The full user list is loaded once, before the loop, so each row costs only an in-memory
        ' Select and no database call.
        usrR.FillDataListadoTodos()
        Dim arrUser() As UsuarioRolDS.UsuariosConsRapidaDescifradaRow
        For i As Integer = 0 To tabla.Rows.Count - 1
            If Not tabla(i).codigoUsuarioCajero Is DBNull.Value Then
                ' Single quotes are doubled for the DataTable filter syntax, for example ab'c
                ' becomes 'ab''c'; only the first match is used.
                arrUser = usrR.prListadoDT.Select("idUsuarioCifrado='" & Replace(tabla(i).codigoUsuarioCajero, "'", "''") & "'")
                If arrUser.Length > 0 Then
                    tabla(i).codigoUsuarioCajero = arrUser(0).NombUsuario
                End If
            End If
        Next

        ' The Try covers only the viewer, so errors in the name lookup above propagate to
        ' Imprimir.
        Try
            Dim objRpt As New cnfFrmVisorReportes(lcnConexion, rptMovimientos, forma, "Reporte de Ajustes de Inventario")
            With objRpt
                .Reporte("ReporteAjustesDT") = tabla
                .prCaptionFormReporte = "Ajustes de Inventario"
                .prShowGroupTreeButton = False
                .prShowRefreshButton = True
                .prShowZoomButton = False
                .prDisplayGroupTree = False
                .prReportTextCaption("txtEncabezado") = Titulo
                .prReportTextCaption("txtAplicacion") = Aplicacion
                .prReportTextCaption("txtFiltroReporte") = Periodo
                .sbGeneReporte_A_Pantalla()
            End With
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Option 1 (expired) or 2 (within mesesCaducidad months) comes from Imprimir and is passed
    ''' through to traeDatosReporteCaducidad. The viewer opens only when rows come back; otherwise
    ''' the function returns False.
    ''' </summary>
    Function ReporteCaducidad(ByVal objFormMDI As System.Windows.Forms.Form, ByVal Aplicacion As String, ByVal codigoSucursal As Short, ByVal mesesCaducidad As Integer, ByVal Periodo As String, ByVal opcion As Integer) As Boolean
        Try
            Dim blnRetorna As Boolean = False
            Dim lNombreReporte As String = ""
            Dim lCodigoRelacionado As String = ""
            Dim rptProductosVencidos As New invRptProductosCaducados
            Dim objReporte As New cnfFrmVisorReportes(lcnConexion, rptProductosVencidos, objFormMDI, "Reporte de Caducidad de Productos")
            Dim dta As New InventariosLoteDS.ReporteProductosCaducidadDTDataTable
            lClsInventarioLote.traeDatosReporteCaducidad(codigoSucursal, mesesCaducidad, opcion, dta)
            lNombreReporte = "Reporte de Caducidad de Productos"
            If dta.Rows.Count > 0 Then
                With objReporte
                    .Reporte("ReporteProductosCaducidadDT") = dta
                    .prShowGroupTreeButton = False
                    .prDisplayGroupTree = False
                    .prShowExportButton = False
                    .prEmpresaName = Aplicacion
                    .prReportTextCaption("txtAplicacion") = Aplicacion
                    .prReportTextCaption("txtEncabezado") = lNombreReporte
                    .prReportTextCaption("txtFiltroReporte") = Periodo
                    objReporte.sbGeneReporte_A_Pantalla()
                End With
                blnRetorna = True
            Else
                blnRetorna = False
            End If
            Return blnRetorna
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Called only with option 3 and 0 months. It lists products whose general existence differs
    ''' from their lot existence, and returns False when there are none.
    ''' </summary>
    Function ReporteExistencia(ByVal objFormMDI As System.Windows.Forms.Form, ByVal Aplicacion As String, ByVal codigoSucursal As Short, ByVal mesesCaducidad As Integer, ByVal Periodo As String, ByVal opcion As Integer) As Boolean
        Try
            Dim blnRetorna As Boolean = False
            Dim lNombreReporte As String = ""
            Dim lCodigoRelacionado As String = ""
            Dim rptProductosVencidos As New invRptProductosExistenciaDiferente
            Dim objReporte As New cnfFrmVisorReportes(lcnConexion, rptProductosVencidos, objFormMDI, "Reporte de Caducidad de Productos")
            Dim dta As New InventariosLoteDS.ReporteProductosExistenciaDTDataTable
            lClsInventarioLote.traeDatosReporteExistencia(codigoSucursal, mesesCaducidad, opcion, dta)
            lNombreReporte = "Existencia General y Lote"
            If dta.Rows.Count > 0 Then
                With objReporte
                    .Reporte("ReporteProductosExistenciaDT") = dta
                    .prShowGroupTreeButton = False
                    .prDisplayGroupTree = False
                    .prShowExportButton = False
                    .prEmpresaName = Aplicacion
                    .prReportTextCaption("txtAplicacion") = Aplicacion
                    .prReportTextCaption("txtEncabezado") = lNombreReporte
                    .prReportTextCaption("txtFiltroReporte") = Periodo
                    objReporte.sbGeneReporte_A_Pantalla()
                End With
                blnRetorna = True
            Else
                blnRetorna = False
            End If
            Return blnRetorna
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Per-product tracked existence (option 1); same fill, check rows, show pattern as the other
    ''' report functions.
    ''' </summary>
    Function ReporteSeguimiento(ByVal objFormMDI As System.Windows.Forms.Form, ByVal Aplicacion As String, ByVal codigoSucursal As Short, ByVal Periodo As String, ByVal opcion As Integer) As Boolean
        Try
            Dim blnRetorna As Boolean = False
            Dim lNombreReporte As String = ""
            Dim lCodigoRelacionado As String = ""
            Dim rptProductosVencidos As New invRptProductosSeguimiento
            Dim objReporte As New cnfFrmVisorReportes(lcnConexion, rptProductosVencidos, objFormMDI, "Reporte de Productos con Seguimiento")
            Dim dta As New InventariosLoteDS.ReporteProductosSeguimientoDTDataTable
            lClsInventarioLote.traeDatosReporteSeguimiento(codigoSucursal, opcion, dta)
            lNombreReporte = "Reporte de Productos con Seguimiento"
            If dta.Rows.Count > 0 Then
                With objReporte
                    .Reporte("ReporteProductosSeguimientoDT") = dta
                    .prShowGroupTreeButton = False
                    .prDisplayGroupTree = False
                    .prShowExportButton = False
                    .prEmpresaName = Aplicacion
                    .prReportTextCaption("txtAplicacion") = Aplicacion
                    .prReportTextCaption("txtEncabezado") = lNombreReporte
                    .prReportTextCaption("txtFiltroReporte") = Periodo
                    objReporte.sbGeneReporte_A_Pantalla()
                End With
                blnRetorna = True
            Else
                blnRetorna = False
            End If
            Return blnRetorna
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The lot query repeats each product once per lot. existenciaTotal adds existenciaGeneral only
    ''' for the first row of each codigoRelacionado. Example: product A with two lots, both showing
    ''' general existence 10, plus product B with one lot showing 5, gives 15, not 25.
    ''' </summary>
    Function ReporteSeguimientoLote(ByVal objFormMDI As System.Windows.Forms.Form, ByVal Aplicacion As String, ByVal codigoSucursal As Short, ByVal Periodo As String, ByVal opcion As Integer) As Boolean
        Try
            Dim blnRetorna As Boolean = False
            Dim lNombreReporte As String = ""
            Dim lCodigoRelacionado As String = ""
            Dim existenciaTotal As Double = 0
            Dim rptProductosVencidos As New invRptProductosSeguimientoLote
            Dim objReporte As New cnfFrmVisorReportes(lcnConexion, rptProductosVencidos, objFormMDI, "Reporte de Productos con Seguimiento")
            Dim dta As New InventariosLoteDS.ReporteProductosSeguimientoLoteDTDataTable
            ' Scratch table used only to remember which products have already been counted; the
            ' report itself receives dta with every lot row.
            Dim dtaGeneral As New InventariosLoteDS.ReporteProductosSeguimientoLoteDTDataTable
            lClsInventarioLote.traeDatosReporteSeguimientoLote(codigoSucursal, opcion, dta)
            Dim Contador As Integer = 0
            For Contador = 0 To dta.Rows.Count - 1
                ' Quotes in the code are doubled so the Select filter stays valid.
                If dtaGeneral.Select("codigoRelacionado='" & Replace(dta(Contador).codigoRelacionado, "'", "''") & "'").Length = 0 Then
                    dtaGeneral.ImportRow(dta(Contador))
                    existenciaTotal = existenciaTotal + CDbl(dta(Contador).existenciaGeneral)
                End If
            Next
            lNombreReporte = "Reporte de Productos con Seguimiento"
            If dta.Rows.Count > 0 Then
                With objReporte
                    .Reporte("ReporteProductosSeguimientoLoteDT") = dta
                    .prShowGroupTreeButton = False
                    .prDisplayGroupTree = False
                    .prShowExportButton = False
                    .prEmpresaName = Aplicacion
                    .prReportTextCaption("txtAplicacion") = Aplicacion
                    .prReportTextCaption("txtEncabezado") = lNombreReporte
                    .prReportTextCaption("txtFiltroReporte") = Periodo
                    ' The total is formatted with grouping and two decimals in the current
                    ' culture, for example 1234.5 becomes 1,234.50.
                    .prReportTextCaption("txtExistenciaTotal") = CDbl(existenciaTotal).ToString("##,###,##0.00")
                    objReporte.sbGeneReporte_A_Pantalla()
                End With
                blnRetorna = True
            Else
                blnRetorna = False
            End If
            Return blnRetorna
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Same pattern as the other report functions, but this viewer keeps the export button enabled.
    ''' </summary>
    Function ReporteSinDesplazamiento(ByVal objFormMDI As System.Windows.Forms.Form, ByVal Aplicacion As String, ByVal codigoSucursal As Short, ByVal diasDesplazamiento As Integer, ByVal cantidadProductos As Integer, ByVal Periodo As String, ByVal opcion As Integer) As Boolean
        Try
            Dim blnRetorna As Boolean = False
            Dim lNombreReporte As String = ""
            Dim lCodigoRelacionado As String = ""
            Dim rptProductosVencidos As New invRptProductosSinDesplazamiento
            Dim objReporte As New cnfFrmVisorReportes(lcnConexion, rptProductosVencidos, objFormMDI, "Reporte de Productos Sin Desplazamiento")
            Dim dta As New InventariosDS.ReporteProductosSinDesplazamientoDTDataTable
            lClsInventario.TraeDatosRptSinDesplazamiento(codigoSucursal, diasDesplazamiento, cantidadProductos, dta, opcion)
            lNombreReporte = "Reporte de Productos Sin Desplazamiento"
            If dta.Rows.Count > 0 Then
                With objReporte
                    .Reporte("ReporteProductosSinDesplazamientoDT") = dta
                    .prShowGroupTreeButton = False
                    .prDisplayGroupTree = False
                    .prShowExportButton = True
                    .prEmpresaName = Aplicacion
                    .prReportTextCaption("txtAplicacion") = Aplicacion
                    .prReportTextCaption("txtEncabezado") = lNombreReporte
                    .prReportTextCaption("txtFiltroReporte") = Periodo
                    objReporte.sbGeneReporte_A_Pantalla()
                End With
                blnRetorna = True
            Else
                blnRetorna = False
            End If
            Return blnRetorna
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Maps the section to its panel, title and icon, shows only that panel, and focuses the first
    ''' input of the section. The focus choice reads the field lSeccionSeleccionada rather than the
    ''' parameter; all callers pass that field, so the two agree.
    ''' </summary>
    Private Sub MuestraBotonSeleccionado(ByVal Seccion As SeccionReporte)
        Try
            Dim pnlSeleccionado As New Panel
            Dim tituloReporte As String = ""
            Select Case Seccion
                Case SeccionReporte.ReporteInventarioValorizado
                    pnlSeleccionado = pnlInventarioValorizado
                    tituloReporte = "Inventario Valorizado"
                    picBotonSeleccionado.Image = My.Resources.kchart
                Case SeccionReporte.ReporteListadoMovimientos
                    pnlSeleccionado = pnlListadoMovimientos
                    tituloReporte = "Movimientos de Inventario"
                    picBotonSeleccionado.Image = My.Resources.export
                Case SeccionReporte.ReporteProductosCaducidad
                    pnlSeleccionado = pnlProductosCaducidad
                    tituloReporte = "Productos con Caducidad"
                    picBotonSeleccionado.Image = My.Resources.kchart1
                Case SeccionReporte.ReporteProductosSeguimiento
                    pnlSeleccionado = pnlProductosConSeguimiento
                    tituloReporte = "Productos con Seguimiento"
                    picBotonSeleccionado.Image = My.Resources.reportorium
                Case SeccionReporte.ReporteProductosSinDesplazamiento
                    pnlSeleccionado = pnlDiasDesplazamiento
                    tituloReporte = "Productos sin desplazamiento"
                    picBotonSeleccionado.Image = My.Resources.chart_delete
                    picBotonSeleccionado.Image = My.Resources.chart_delete
            End Select
            lblEncabezadoConfiguracion.Text = tituloReporte
            MuestraPanelCorrespondiente(pnlSeleccionado)
            ' The icon is set on every switch, but the picture box is then hidden.
            picBotonSeleccionado.Visible = False
            Select Case lSeccionSeleccionada
                Case SeccionReporte.ReporteInventarioValorizado
                    dtpFechaCorte.Focus()
                Case SeccionReporte.ReporteListadoMovimientos
                    dtpFechaInicial.Focus()
                Case SeccionReporte.ReporteProductosCaducidad
                    rdbProximosACaducar.Focus()
                Case SeccionReporte.ReporteProductosSeguimiento
                    chkDetallePorLote.Focus()
                Case SeccionReporte.ReporteProductosSinDesplazamiento
                    txtDiasDesplazamiento.Focus()
            End Select
        Catch ex As Exception
            Throw New Exception("", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Total checks chkTodas and disables the department group. Departamento enables the group but
    ''' still starts with chkTodas checked and the combo disabled, so the user must uncheck chkTodas
    ''' to pick a department. Setting chkTodas raises its handler only when the value actually
    ''' changes.
    ''' </summary>
    Private Sub ConfiguraConsulta(ByVal Tipo As TipoConsulta)
        Select Case Tipo
            Case TipoConsulta.Total
                Me.chkTodas.Checked = True
                Me.gpoTasaFamilia.Enabled = False
            Case TipoConsulta.Departamento
                Me.gpoTasaFamilia.Enabled = True
                Me.chkTodas.Checked = True
                Me.cboDepartamentos.Enabled = False
        End Select
    End Sub
    ''' <summary>
    ''' Reloads the departments and rebinds the combo; if fillData returns False, the combo keeps
    ''' whatever binding it had.
    ''' </summary>
    Private Sub llenaCombo()
        Try
            If lClsDepartamentos.fillData = True Then

                ' The old binding is cleared before configuraCombo binds the freshly filled table.
                Me.cboDepartamentos.DataSource = Nothing
                configuraCombo()
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar el combo de departamentos", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Binds the department table with the code as value and the description as display text. The
    ''' code, days and modify columns are hidden, so only the description shows, sized to the combo
    ''' width minus 3. LimitToList restricts entries to existing departments.
    ''' </summary>
    Private Sub configuraCombo()
        Try
            Dim lKey As String
            Dim lDescripcion As String
            Dim lDias As String
            Dim lModificar As String

            lKey = lClsDepartamentos.prDepartamentosDT.codigoDepartamentoColumn.ColumnName
            lDescripcion = lClsDepartamentos.prDepartamentosDT.descripcionDepartamentoColumn.ColumnName
            lDias = lClsDepartamentos.prDepartamentosDT.diasInventarioColumn.ColumnName
            lModificar = lClsDepartamentos.prDepartamentosDT.ModificarColumn.ColumnName

            With Me.cboDepartamentos
                .DataSource = lClsDepartamentos.prDepartamentosDT()
                .ValueMember = lKey
                .DisplayMember = lDescripcion
                .Splits(0).DisplayColumns(lKey).Visible = False
                .Splits(0).DisplayColumns(lDias).Visible = False
                .Splits(0).DisplayColumns(lModificar).Visible = False
                .Splits(0).DisplayColumns(lDescripcion).Width = .Width - 3
                .Splits(0).DisplayColumns(lDescripcion).AllowSizing = False

                .Columns(lDescripcion).Caption = "Descripción"
                .AutoCompletion = True
                .LimitToList = True
                .SuperBack = True
            End With

        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el combo", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Applies the shared bounds to every direct child Panel; errors are swallowed, so a failure
    ''' only leaves the layout unchanged.
    ''' </summary>
    Private Sub ConfiguraPanels()
        Try
            For Each Control_Renamed As Control In Me.Controls
                If TypeOf Control_Renamed Is Panel Then
                    Control_Renamed.Left = lPanelLeft
                    Control_Renamed.Top = lPanelTop
                    Control_Renamed.Width = lPanelWidth
                    Control_Renamed.Height = lPanelHeight
                End If
            Next Control_Renamed
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Panels are matched by Name, so the argument must be one of the form's own named panels.
    ''' After making a panel visible, the button bar and header label are brought to the front so
    ''' the overlapping panels cannot cover them. Errors are swallowed.
    ''' </summary>
    Private Sub MuestraPanelCorrespondiente(ByVal pnlPanel As Panel)
        Try
            For Each Control_Renamed As Control In Me.Controls
                If TypeOf Control_Renamed Is Panel Then
                    If Control_Renamed.Name = pnlPanel.Name Then
                        Control_Renamed.Visible = True
                        barraBotones.BringToFront()
                        lblEncabezadoConfiguracion.BringToFront()
                    Else
                        Control_Renamed.Visible = False
                    End If
                End If
            Next Control_Renamed
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Resets every section, not only the visible one. Checking rbTotal and chkTodas first fires
    ''' their handlers, which disable the department controls. The cut-off date comes from the
    ''' server through FechaActual. The month box starts at "0", which Imprimir treats as
    ''' already-expired products, and the no-movement threshold starts at 10 days.
    ''' </summary>
    Private Sub Limpiar()
        Try
            Me.rbTotal.Checked = True
            Me.chkTodas.Checked = True
            Me.gpoTasaFamilia.Enabled = False
            dtpFechaCorte.Value = Me.lClsBase.FechaActual(lcnConexion, 2)
            ' txtCodigo is cleared while lAbortaChange is True, so change logic watching that flag
            ' can ignore this programmatic reset.
            lAbortaChange = True
            txtCodigo.Value = ""
            lAbortaChange = False
            lblDescripcion.Text = ""
            lComponentesInicializados = True
            opcOrdenarProducto.Checked = True
            dtpFechaInicial.Value = Now
            dtpFechaFinal.Value = Now
            rdbProximosACaducar.Checked = True
            txtMeses.Text = 0
            txtDiasDesplazamiento.Text = ""
            rbDias10.Checked = True

        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar la pantalla", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Every switch goes through Nuevo, so inputs in all sections are cleared. An unknown key keeps
    ''' the previous section. Errors are shown to the user.
    ''' </summary>
    Private Sub barraBotones_ItemClick(ByVal sender As System.Object, ByVal e As Janus.Windows.ButtonBar.ItemEventArgs) Handles barraBotones.ItemClick
        Try
            Dim lNombre As String
            Dim panel As New Panel
            Dim tituloReporte As String = ""
            lNombre = e.Item.Key

            ' These keys must equal the item keys defined on the button bar; any other key leaves
            ' lSeccionSeleccionada unchanged.
            Select Case lNombre
                Case "itemInventarioValorizado"
                    lSeccionSeleccionada = SeccionReporte.ReporteInventarioValorizado

                Case "itemListadoMovimientos"
                    lSeccionSeleccionada = SeccionReporte.ReporteListadoMovimientos

                Case "itemProductosCaducidad"
                    lSeccionSeleccionada = SeccionReporte.ReporteProductosCaducidad

                Case "itemProductosSeguimiento"
                    lSeccionSeleccionada = SeccionReporte.ReporteProductosSeguimiento

                Case "itemProductosSinDesplazamiento"
                    lSeccionSeleccionada = SeccionReporte.ReporteProductosSinDesplazamiento

            End Select
            Nuevo()
            MuestraBotonSeleccionado(lSeccionSeleccionada)
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Compares the date part of the cut-off date with the server date. A later date shows message
    ''' 119, snaps the picker back to the server date and returns False. If an error occurs, it is
    ''' shown and the function ends without a Return, yielding the Boolean default False.
    ''' </summary>
    Private Function Valida() As Boolean
        Try
            Dim fechaAct As Date
            fechaAct = Me.lClsBase.FechaActual(lcnConexion, 2)
            If CDate(Me.dtpFechaCorte.Value.ToShortDateString) > fechaAct Then
                Me.mostrarMensaje(119)
                Me.dtpFechaCorte.Value = fechaAct
                Return False
            End If
            Return True
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try

    End Function

    ''' <summary>
    ''' Checked: clears the selection, disables the combo, unbinds it and zeroes
    ''' lcodigoDepartamento, so Imprimir takes the all-departments path. Unchecked: enables the
    ''' combo and loads the departments, so the list is fetched only when it is needed.
    ''' </summary>
    Private Sub chkTodas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTodas.CheckedChanged
        Try
            If Me.chkTodas.Checked = True Then
                Me.cboDepartamentos.SelectedValue = DBNull.Value
                Me.cboDepartamentos.Enabled = False
                Me.cboDepartamentos.DataSource = Nothing
                lcodigoDepartamento = 0
                lAbortaChange = True
                lAbortaChange = False
            Else
                Me.cboDepartamentos.Enabled = True
                llenaCombo()
            End If
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' CheckedChanged fires for both the radio being cleared and the one being set, so only the set
    ''' side reconfigures.
    ''' </summary>
    Private Sub rbTotal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTotal.CheckedChanged
        Try
            If Me.rbTotal.Checked = True Then
                ConfiguraConsulta(TipoConsulta.Total)
            End If
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try

    End Sub

    Private Sub rbDepartamento_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDepartamento.CheckedChanged
        Try
            If Me.rbDepartamento.Checked = True Then
                ConfiguraConsulta(TipoConsulta.Departamento)
            End If
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Errors from Imprimir are wrapped and rethrown out of the event handler instead of being
    ''' shown with mostrarMensaje.
    ''' </summary>
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Try
            Imprimir()
        Catch ex As Exception
            Throw New Exception("Error al tratar de imprimir el reporte", ex)
        End Try
    End Sub

    ''' <summary>
    ''' F6 moves through the first four sections in order and wraps back to the valued inventory;
    ''' from the no-movement section no case matches and the section stays. F5 prints whichever
    ''' panel is visible.
    ''' </summary>
    Private Sub invFrmRptInventarios_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.F6 Then
                Select Case lSeccionSeleccionada
                    Case SeccionReporte.ReporteInventarioValorizado
                        lSeccionSeleccionada = SeccionReporte.ReporteListadoMovimientos
                    Case SeccionReporte.ReporteListadoMovimientos
                        lSeccionSeleccionada = SeccionReporte.ReporteProductosCaducidad
                    Case SeccionReporte.ReporteProductosCaducidad
                        lSeccionSeleccionada = SeccionReporte.ReporteProductosSeguimiento
                    Case SeccionReporte.ReporteProductosSeguimiento
                        lSeccionSeleccionada = SeccionReporte.ReporteInventarioValorizado
                End Select
                MuestraBotonSeleccionado(lSeccionSeleccionada)

            End If
            If e.KeyCode = Keys.F5 Then
                Imprimir()
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de imprimir el reporte", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Backspace clears the department selection.
    ''' </summary>
    Private Sub cboDepartamentos_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboDepartamentos.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Back
                    cboDepartamentos.SelectedValue = DBNull.Value
            End Select
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Leaving the upcoming-expiry option forces the month box back to "0" and locks it, so the
    ''' month count is only editable in that mode.
    ''' </summary>
    Private Sub rdbProximosACaducar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbProximosACaducar.CheckedChanged
        Try
            If rdbProximosACaducar.Checked Then
                txtMeses.Enabled = True
            Else
                txtMeses.Text = 0
                txtMeses.Enabled = False
            End If
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each typed character is handed to the general configuration object's CampoNumerico, the same
    ''' call used for the no-movement day box.
    ''' </summary>
    Private Sub txtMeses_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMeses.KeyPress
        Try
            Me.lClsConfiguracionGeneral.CampoNumerico(e.KeyChar, "")
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtDiasDesplazamiento_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDiasDesplazamiento.KeyDown
        Try
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same character check as txtMeses, but here errors are rethrown with their full ToString text
    ''' instead of being shown.
    ''' </summary>
    Private Sub txtDiasDesplazamiento_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDiasDesplazamiento.KeyPress
        Try
            Me.lClsConfiguracionGeneral.CampoNumerico(e.KeyChar, "")
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub
End Class
