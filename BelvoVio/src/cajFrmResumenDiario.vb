' Shows the day's cash summary for one date and, optionally, one user. Consultar fills sales,
' income, expense, card and cheque data through the Ventas object, binds the first three to grids
' and writes the cash, card and cheque labels. Printing reads those tables and labels as they
' stand, so it reflects the last query, and the constructor runs one. imprimir either builds a
' ticket line by line in ticketResumen or opens a report viewer through fnReporte, depending on a
' configuration flag. The Pagatodo button sums the conciliation rows for the date and has
' ServiciosElectronicos write them to a text file the user names.
Imports ModuloVentas.ResumenDiarioDS

Imports ModuloVentas.ResumenDiarioDSTableAdapters
Imports ModuloVentas.ResumenDiarioDS.IngresosReporteDTDataTable
Imports ModuloVentas.ResumenDiarioDS.IngresosReporteDTRow
Imports ModuloCatalogos.ConfiguracionGeneral
Imports System.Xml
Imports C1.Win.C1TrueDBGrid


Public Class cajFrmResumenDiario

#Region "Declaración de variables"
    ''' <summary>
    ''' Data-access object behind every summary fill on this screen: the five in Consultar and the
    ''' report-style income and expense fills in fnReporte and ticketResumen. Created once in the
    ''' constructor.
    ''' </summary>
    Dim lClsVentas As ModuloVentas.Ventas
    ''' <summary>
    ''' Consultar replaces these three tables with new instances on every call and rebinds the grids
    ''' to them. fnReporte and ticketResumen read lDTVentas directly, so printing shows the last
    ''' query's sales rows.
    ''' </summary>
    Dim lDTVentas As ModuloVentas.ResumenDiarioDS.VentasDTDataTable
    Dim lDTIngresos As ModuloVentas.ResumenDiarioDS.IngresosDTDataTable
    Dim lDTEgresos As ModuloVentas.ResumenDiarioDS.EgresosDTDataTable
    Dim lClsServiciosElectronicos As ModuloVentas.ServiciosElectronicos
    ''' <summary>
    ''' Created once in the constructor and cleared before each Pagatodo fill, so rows from an
    ''' earlier run never reach the file.
    ''' </summary>
    Dim lDTConciliacion As ModuloVentas.ServiciosDS.conciliacionDTDataTable
    Dim lclsUsuarios As ModuloCatalogos.UsuariosRoles
    ''' <summary>
    ''' Holds the zero-padded conciliation total last passed to CrearArchivoConciliacion. It is
    ''' reset to an empty string at the start of each Pagatodo run.
    ''' </summary>
    Dim importe As String
#End Region

#Region "Columnas grid"
    ''' <summary>
    ''' Indices of the concept and amount columns in the income and expense grids. The formatting
    ''' methods address the hidden third column by the literal index 2.
    ''' </summary>
    Private Enum ColumnaGridIngresosEgresos

        lColConcepto = 0
        lColImporte = 1

    End Enum

    ''' <summary>
    ''' Column positions assumed by FormatoGridResumenVentas for the sales table. Reordering the
    ''' table's columns would mislabel the grid.
    ''' </summary>
    Private Enum ColumnaGridVentas
        lColTipoVenta = 0
        lColImporteVenta = 1
        lColCosto = 2
        lColUtilidad = 3
        lColPtjUtilidad = 4
    End Enum

    Private Enum Proveedor
        Pagatodo = 1
        LDI = 2
    End Enum
#End Region

#Region "Eventos"

#Region "KeyDown"
    ''' <summary>
    ''' F5 prints, F2 runs the Pagatodo conciliation routine and F3 repeats the query. Exceptions
    ''' rethrown by imprimir end up here and are shown to the user instead of escaping the key
    ''' handler.
    ''' </summary>
    Private Sub cajFrmResumenDiario_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F5
                    Me.imprimir()
                Case Keys.F2
                    Me.ConciliacionPagatodo()
                Case Keys.F3
                    btnConsultar_Click(sender, e)
                Case Keys.F4
            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
#End Region

#Region "Load"
    ''' <summary>
    ''' The constructor makes the Pagatodo button visible unconditionally. This handler, and the
    ''' Shown handler, then hide it unless at least one of the two Pagatodo configuration flags is
    ''' set. Or evaluates both flags.
    ''' </summary>
    Private Sub cajFrmResumenDiario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If lClsConfiguracionGeneral.prPagoEmpresasPagatodo Or lClsConfiguracionGeneral.prVentaTAEPagatodo Then
            btnPagatodo.Visible = True
        Else
            btnPagatodo.Visible = False
        End If
    End Sub

#End Region

#End Region

#Region "Methods"
    ''' <summary>
    ''' The order matters. The base constructor receives the connection first, controls exist only
    ''' after InitializeComponent, and the configuration must be assigned before the Load and Shown
    ''' handlers read it. Consultar runs before configuraCombo, so the first query sees no selected
    ''' user and uses an empty user filter.
    ''' </summary>
    Sub New(ByVal cn As Torvavan.ConexionSQL.Conexion, ByVal cnf As ModuloCatalogos.ConfiguracionGeneral)
        MyBase.New(cn)

        InitializeComponent()

        CerrarPantallaEsc = True
        lClsConfiguracionGeneral = cnf
        lClsVentas = New ModuloVentas.Ventas(cn)
        lClsServiciosElectronicos = New ModuloVentas.ServiciosElectronicos(cn, cnf)
        lclsUsuarios = New ModuloCatalogos.UsuariosRoles(cn)
        MuestraEtiquetaResaltada(lblDineroCaja, AlineacionTexto.Derecha)
        MuestraEtiquetaResaltada(txtPagosConTarjeta, AlineacionTexto.Derecha)
        MuestraEtiquetaResaltada(lblCheque, AlineacionTexto.Derecha)
        grdResumenVentas.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.NoMarquee
        ' This conciliation table lives for the whole life of the form and is reused by each
        ' Pagatodo run.
        lDTConciliacion = New ModuloVentas.ServiciosDS.conciliacionDTDataTable
        btnPagatodo.Visible = True
        ' Loads the summary for the date picker's initial value, so the grids and labels are
        ' populated when the form opens.
        Consultar()
        DTFecha.Focus()
        configuraCombo()
    End Sub

    ''' <summary>
    ''' Rebuilds the tables on each call and rebinds the grids after all five fills. The amount
    ''' labels are written last, so a failure before that resets them to zero and shows the error.
    ''' </summary>
    Private Sub Consultar()
        Try
            Dim pagoConTar As System.Data.DataTable
            Dim pagoConTar2 As System.Data.DataTable
            Dim importeCaja As Double
            Dim iPagoTarjeta As Double
            Dim iPagoCheque As Double
            Dim cuentaUsuario As String

            ' New tables on each call keep rows from an earlier date or user from piling up. The
            ' card and cheque results are plain DataTables, read by column name below.
            pagoConTar = New Data.DataTable
            pagoConTar2 = New Data.DataTable
            lDTVentas = New ModuloVentas.ResumenDiarioDS.VentasDTDataTable
            lDTIngresos = New ModuloVentas.ResumenDiarioDS.IngresosDTDataTable
            lDTEgresos = New ModuloVentas.ResumenDiarioDS.EgresosDTDataTable

            ' No selection, for example when the combo could not be filled, becomes an empty
            ' filter. Otherwise the selected value, the user column chosen as ValueMember in
            ' configuraCombo, is converted implicitly to String.
            If cboUsuarios.SelectedValue Is Nothing Then
                cuentaUsuario = ""
            Else
                cuentaUsuario = cboUsuarios.SelectedValue
            End If

            ' All five fills use the same date with its time removed and the same user filter, so
            ' every figure on screen describes one day and one user selection.
            lClsVentas.FillDataResumenDiarioVentas(DTFecha.Value.Date, lDTVentas, cuentaUsuario)
            lClsVentas.FillDataResumenDiarioIngresos(DTFecha.Value.Date, lDTIngresos, cuentaUsuario)
            lClsVentas.FillDataResumenDiarioEgresos(DTFecha.Value.Date, lDTEgresos, cuentaUsuario)
            lClsVentas.FillDataResumenDiarioPagosTarjeta(DTFecha.Value.Date, pagoConTar, cuentaUsuario)
            lClsVentas.FillDataResumenDiarioPagosCheque(DTFecha.Value.Date, pagoConTar2, cuentaUsuario)

            ' The three format methods bind the new tables to the grids. FormatoGridResumenVentas
            ' rethrows its errors, which lands in the Catch below. The income and expense
            ' formatters swallow theirs, so the query goes on even if those grids are left
            ' unformatted.
            FormatoGridResumenVentas()
            FormatoGridIngresos()
            FormatoGridEgresos()
            ' importeCaja is still 0 when read on the right, so this is income minus expense,
            ' cents included. With no income or expense rows Compute returns DBNull, which
            ' counts as 0.
            Dim sumIngresos As Object = lDTIngresos.Compute("Sum(Importe)", "")
            Dim sumEgresos As Object = lDTEgresos.Compute("Sum(Importe)", "")
            ' Example: income rows of 1000.00 and 500.50 against one expense of 200.25 give
            ' 1300.25.
            importeCaja = If(IsDBNull(sumIngresos), 0.0, CDbl(sumIngresos)) - If(IsDBNull(sumEgresos), 0.0, CDbl(sumEgresos)) - importeCaja

            ' Only the first row's importePago is used. With no row the amount is 0. A DBNull
            ' value would fail the conversion to Double and send control to the Catch, which
            ' zeroes every label.
            If pagoConTar.Rows.Count > 0 Then
                iPagoTarjeta = pagoConTar.Rows(0).Item("importePago")
            Else
                iPagoTarjeta = 0
            End If
            If pagoConTar2.Rows.Count > 0 Then
                iPagoCheque = pagoConTar2.Rows(0).Item("importePago")
            Else
                iPagoCheque = 0
            End If
            ' Example: 1234567.5 displays as 1,234,567.50, using the current culture's separators.
            ' Printing copies these label texts as they are.
            lblDineroCaja.Text = Format(importeCaja, "###,###,##0.00")
            txtPagosConTarjeta.Text = Format(iPagoTarjeta, "###,###,##0.00")
            lblCheque.Text = Format(iPagoCheque, "###,###,##0.00")

            DTFecha.Focus()
        Catch ex As Exception
            ' Every label goes back to zero on failure, but grids already rebound keep whatever
            ' rows were filled before the error.
            lblDineroCaja.Text = "0.00"
            txtPagosConTarjeta.Text = "0.00"
            lblCheque.Text = "0.00"
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the income table and shows only concept and amount. Locking all three columns keeps
    ''' cells from being edited even though AllowUpdate is on. Any error is discarded so Consultar
    ''' can go on.
    ''' </summary>
    Private Sub FormatoGridIngresos()
        Try

            With grdIngresos

                .DataSource = lDTIngresos
                .AllowRowSelect = True
                .AllowColSelect = True
                .AllowUpdate = True
                .AllowSort = True

                .Splits(0).DisplayColumns(ColumnaGridIngresosEgresos.lColConcepto).Visible = True
                .Splits(0).DisplayColumns(ColumnaGridIngresosEgresos.lColImporte).Visible = True
                .Splits(0).DisplayColumns(2).Visible = False


                .Splits(0).DisplayColumns(ColumnaGridIngresosEgresos.lColConcepto).Locked = True
                .Splits(0).DisplayColumns(ColumnaGridIngresosEgresos.lColImporte).Locked = True
                .Splits(0).DisplayColumns(2).Locked = True

                .Splits(0).DisplayColumns(ColumnaGridIngresosEgresos.lColConcepto).Width = 200
                .Splits(0).DisplayColumns(ColumnaGridIngresosEgresos.lColImporte).Width = 148

                ' Example: an amount of 2500 displays as 2,500.00.
                .Splits(0).DisplayColumns(ColumnaGridIngresosEgresos.lColImporte).DataColumn.NumberFormat = "#,###,##0.00"
            End With

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same layout as the income grid, applied to the expense table. Errors are likewise discarded.
    ''' </summary>
    Private Sub FormatoGridEgresos()
        Try

            With grdEgresos

                .DataSource = lDTEgresos
                .AllowRowSelect = True
                .AllowColSelect = True
                .AllowUpdate = True
                .AllowSort = True

                .Splits(0).DisplayColumns(ColumnaGridIngresosEgresos.lColConcepto).Visible = True
                .Splits(0).DisplayColumns(ColumnaGridIngresosEgresos.lColImporte).Visible = True
                .Splits(0).DisplayColumns(2).Visible = False


                .Splits(0).DisplayColumns(ColumnaGridIngresosEgresos.lColConcepto).Locked = True
                .Splits(0).DisplayColumns(ColumnaGridIngresosEgresos.lColImporte).Locked = True
                .Splits(0).DisplayColumns(2).Locked = True

                .Splits(0).DisplayColumns(ColumnaGridIngresosEgresos.lColConcepto).Width = 200
                .Splits(0).DisplayColumns(ColumnaGridIngresosEgresos.lColImporte).Width = 148

                .Splits(0).DisplayColumns(ColumnaGridIngresosEgresos.lColImporte).DataColumn.NumberFormat = "#,###,##0.00"
            End With

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Binds the sales table, sets captions and heading alignment for the five columns by enum
    ''' position, locks them all and sets their number formats. Unlike the other two formatters, a
    ''' failure is wrapped and rethrown so Consultar reports it.
    ''' </summary>
    Private Sub FormatoGridResumenVentas()
        Try
            With grdResumenVentas
                .DataSource = lDTVentas
                .AllowRowSelect = True
                .AllowColSelect = False
                .AllowUpdate = False
                .AllowSort = False
                .Splits(0).DisplayColumns(ColumnaGridVentas.lColTipoVenta).Visible = True
                .Splits(0).DisplayColumns(ColumnaGridVentas.lColImporteVenta).Visible = True
                .Splits(0).DisplayColumns(ColumnaGridVentas.lColCosto).Visible = True
                .Splits(0).DisplayColumns(ColumnaGridVentas.lColUtilidad).Visible = True
                .Splits(0).DisplayColumns(ColumnaGridVentas.lColPtjUtilidad).Visible = True

                .Columns(ColumnaGridVentas.lColTipoVenta).Caption = "Ventas"
                .Columns(ColumnaGridVentas.lColImporteVenta).Caption = " Importe ($)"
                .Columns(ColumnaGridVentas.lColCosto).Caption = "Costo ($)"
                .Columns(ColumnaGridVentas.lColUtilidad).Caption = "Utilidad ($)"
                .Columns(ColumnaGridVentas.lColPtjUtilidad).Caption = "Utilidad (%)"

                .Splits(0).DisplayColumns(ColumnaGridVentas.lColTipoVenta).HeadingStyle.HorizontalAlignment = AlignHorzEnum.Center
                .Splits(0).DisplayColumns(ColumnaGridVentas.lColImporteVenta).HeadingStyle.HorizontalAlignment = AlignHorzEnum.Far
                .Splits(0).DisplayColumns(ColumnaGridVentas.lColCosto).HeadingStyle.HorizontalAlignment = AlignHorzEnum.Far
                .Splits(0).DisplayColumns(ColumnaGridVentas.lColUtilidad).HeadingStyle.HorizontalAlignment = AlignHorzEnum.Far
                .Splits(0).DisplayColumns(ColumnaGridVentas.lColPtjUtilidad).HeadingStyle.HorizontalAlignment = AlignHorzEnum.Far

                .Splits(0).DisplayColumns(ColumnaGridVentas.lColTipoVenta).Locked = True
                .Splits(0).DisplayColumns(ColumnaGridVentas.lColImporteVenta).Locked = True
                .Splits(0).DisplayColumns(ColumnaGridVentas.lColCosto).Locked = True
                .Splits(0).DisplayColumns(ColumnaGridVentas.lColUtilidad).Locked = True
                .Splits(0).DisplayColumns(ColumnaGridVentas.lColPtjUtilidad).Locked = True

                .Splits(0).DisplayColumns(ColumnaGridVentas.lColTipoVenta).Width = 240
                .Splits(0).DisplayColumns(ColumnaGridVentas.lColImporteVenta).Width = 150
                .Splits(0).DisplayColumns(ColumnaGridVentas.lColCosto).Width = 150
                .Splits(0).DisplayColumns(ColumnaGridVentas.lColUtilidad).Width = 150
                .Splits(0).DisplayColumns(ColumnaGridVentas.lColPtjUtilidad).Width = 150

                .Splits(0).DisplayColumns(ColumnaGridVentas.lColImporteVenta).DataColumn.NumberFormat = "#,###,##0.00"
                ' Example: a cost of 12345.678 displays as 12,345.68.
                .Splits(0).DisplayColumns(ColumnaGridVentas.lColCosto).DataColumn.NumberFormat = "##,###,##0.00"
                .Splits(0).DisplayColumns(ColumnaGridVentas.lColUtilidad).DataColumn.NumberFormat = "##,###,##0.00"
                ' The profit percentage keeps two decimals. Example: 33.3333 displays as 33.33.
                .Splits(0).DisplayColumns(ColumnaGridVentas.lColPtjUtilidad).DataColumn.NumberFormat = "###,##0.00"

            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de dar formato al grid de consulta de saldo de clientes", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Repeats the query with the current date and user, rebuilding tables, grids and labels.
    ''' </summary>
    Private Sub btnConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsultar.Click
        Consultar()
    End Sub
    Private Sub ConciliacionPagatodo()
        Try

        Catch ex As Exception
            Throw New Exception(ex.ToString, ex)
        End Try

    End Sub
    Private Sub imprimir()
        Try
            ' The configuration flag picks the output. With it set, a printer ticket is built, and
            ' ticketResumen reports its own printer errors. Otherwise the screen report viewer is
            ' used.
            If lClsConfiguracionGeneral.prResumenDiarioTicket = True Then
                If ticketResumen() Then

                End If

            Else
                Dim titulo As String
                Dim datosGenerales As String

                ' The branch name from configuration, followed by a fixed application label,
                ' becomes the report's header text.
                titulo = lClsConfiguracionGeneral.prNombreSucursal + " - BelvoVio 1.9"

                Dim cuentaUsuario As String
                ' Uses the combo's display text rather than its value, so the printed line shows
                ' the user's name.
                cuentaUsuario = (cboUsuarios.Text)

                ' Converting the date to String gives the short date in the current culture.
                datosGenerales = "Usuario: " + cuentaUsuario + ",   Resumen del día: " + CType(DTFecha.Value.Date, String)

                ' Argument mapping: datosGenerales goes in as fnReporte's filtro and lands in
                ' txtFiltroReporte, while titulo goes in as fnReporte's datosGenerales and lands
                ' in txtAplicacion. A False result, meaning there were fewer than two sales rows,
                ' shows message 7.
                If Not fnReporte(Me.ParentForm, datosGenerales, Me.lClsBase.FechaActual(lcnConexion, ProyectoBase.ClaseBase.uTipoFecha.FechaHora), titulo) Then
                    mostrarMensaje(7)
                End If
            End If


        Catch ex As Exception
            ' Wraps any failure with a printing context. btnImprimir_Click and the KeyDown handler
            ' display it.
            Throw New Exception("Error al tratar de imprimir el reporte", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Builds and shows the daily cash report in a viewer, returning True once it is shown. The
    ''' sales rows come from the last Consultar, while income and expense are fetched again into
    ''' report-specific tables with an extra numeric argument. The three totals come from the
    ''' on-screen labels. The viewer and report are disposed whenever the report is not shown.
    ''' </summary>
    Function fnReporte(ByVal objFormMDI As System.Windows.Forms.Form, _
                         ByVal filtro As String, _
                         ByVal fecha As Date, _
                         ByVal datosGenerales As String) As Boolean
        Dim rpt As rptResumenDiarioCaja = Nothing
        Dim VisorReportes As cnfFrmVisorReportes = Nothing
        Try

            Dim lDTIngresosReporte As New ModuloVentas.ResumenDiarioDS.IngresosReporteDTDataTable
            Dim lDTEgresosReporte As New ModuloVentas.ResumenDiarioDS.EgresosReporteDTDataTable
            Dim lRetorno As Boolean
            Dim lFiltroUsuarios As String
            lRetorno = False

            rpt = New rptResumenDiarioCaja
            lFiltroUsuarios = ""
            VisorReportes = New cnfFrmVisorReportes(lcnConexion, rpt, objFormMDI, "Resumen Diario de Caja")

            ' Same user-filter rule as Consultar: no selection means an empty filter.
            If cboUsuarios.SelectedValue Is Nothing Then
                lFiltroUsuarios = ""
            Else
                lFiltroUsuarios = cboUsuarios.SelectedValue
            End If

            With VisorReportes
                ' Requires at least two sales rows. Example: one row or none skips the report,
                ' disposes the objects and returns False.
                If lDTVentas.Rows.Count > 1 Then

                    lClsVentas.FillDataResumenDiarioIngresos(DTFecha.Value.Date, lDTIngresosReporte, lFiltroUsuarios, 5)
                    lClsVentas.FillDataResumenDiarioEgresos(DTFecha.Value.Date, lDTEgresosReporte, lFiltroUsuarios, 6)
                    .prReportTextCaption("txtEncabezado") = "Resumen Diario de Caja"
                    .prReportTextCaption("txtAplicacion") = datosGenerales
                    .prReportTextCaption("txtFiltroReporte") = filtro
                    ' The totals come from the labels, not from a new calculation, so they match
                    ' the screen, including zeros left after a date change.
                    .prReportTextCaption("txtDineroCaja") = "$ " + lblDineroCaja.Text
                    .prReportTextCaption("txtPagosTarjeta") = "$ " + txtPagosConTarjeta.Text
                    .prReportTextCaption("txtCheque") = "$ " + lblCheque.Text
                    ' The sales table is registered under the fixed name "ventasDT", and the two
                    ' report tables under their own TableName. These names must match the table
                    ' names the report expects.
                    .ReportObject("ventasDT") = lDTVentas
                    .ReportObject(lDTIngresosReporte.TableName) = lDTIngresosReporte
                    .ReportObject(lDTEgresosReporte.TableName) = lDTEgresosReporte
                    .prShowGroupTreeButton = False
                    .prDisplayGroupTree = False
                    .prShowExportButton = False
                    .sbGeneReporte_A_Pantalla()

                    lRetorno = True
                Else

                    ' The viewer and report were created before the row check, so they are
                    ' released here when nothing will be shown.
                    VisorReportes.Dispose()
                    rpt.Dispose()
                    Return False

                End If
                Return lRetorno
            End With
        Catch ex As Exception
            ' Either object may still be Nothing if construction failed, hence the checks before
            ' Dispose.
            If VisorReportes IsNot Nothing Then VisorReportes.Dispose()
            If rpt IsNot Nothing Then rpt.Dispose()
            Throw New Exception("Error al tratar de generar el reporte", ex)
        End Try
    End Function

    Private Sub configuraCombo()
        Try
            Dim strColIDPersona As String
            Dim strColNombPersona As String
            Dim dvCombo As DataView

            If lclsUsuarios.FillDataListadoTodos Then
                ' The extra row is added to the list table itself with ID 0. Sorting the view by
                ' IDUsuario places it ahead of any row with a larger ID.
                lclsUsuarios.prListadoDT.AddUsuariosConsRapidaDescifradaRow(0, "", "TODOS", "", "A", "")
                dvCombo = New DataView
                dvCombo.Table = lclsUsuarios.prListadoDT

                dvCombo.Sort = "IDUsuario"

                strColIDPersona = lclsUsuarios.prListadoDT.IDUsuarioCifradoColumn.ColumnName
                strColNombPersona = lclsUsuarios.prListadoDT.NombUsuarioColumn.ColumnName

                With cboUsuarios
                    .DataSource = dvCombo
                    .ValueMember = strColIDPersona
                    .DisplayMember = strColNombPersona

                    ' Every column except the name is hidden, so the drop-down shows one
                    ' fixed-width name column.
                    .Splits(0).DisplayColumns(lclsUsuarios.prListadoDT.IDUsuarioColumn.ColumnName).Visible = False
                    .Splits(0).DisplayColumns(lclsUsuarios.prListadoDT.LogInColumn.ColumnName).Visible = False
                    .Splits(0).DisplayColumns(lclsUsuarios.prListadoDT.RolColumn.ColumnName).Visible = False
                    .Splits(0).DisplayColumns(lclsUsuarios.prListadoDT.EstatusColumn.ColumnName).Visible = False
                    .Splits(0).DisplayColumns(lclsUsuarios.prListadoDT.IDUsuarioCifradoColumn.ColumnName).Visible = False
                    .Splits(0).DisplayColumns(strColNombPersona).Width = 287
                    .Splits(0).DisplayColumns(strColNombPersona).AllowSizing = False

                    .Columns(strColNombPersona).Caption = "Seleccione Usuario"

                    .AutoCompletion = True
                    ' LimitToList keeps typed text to entries in the list, and AutoCompletion
                    ' fills in matches as the user types.
                    .LimitToList = True
                    .SuperBack = True
                    .SelectedValue = ""
                End With
            End If

        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el combo de usuarios", ex)
        End Try
    End Sub

#End Region
    ''' <summary>
    ''' Shows printing errors to the user, since imprimir wraps them and rethrows.
    ''' </summary>
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Try
            imprimir()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' A new date invalidates the shown figures. The bound tables are emptied, which also empties
    ''' the grids, and the labels are zeroed so a print before the next query cannot carry another
    ''' day's totals. Any exception here, for example a table that is still Nothing, is discarded.
    ''' </summary>
    Private Sub DTFecha_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTFecha.TextChanged
        Try
            lDTVentas.Clear()
            lDTIngresos.Clear()
            lDTEgresos.Clear()
            lblDineroCaja.Text = "0.00"
            txtPagosConTarjeta.Text = "0.00"
            lblCheque.Text = "0.00"
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Gathers the Pagatodo conciliation rows for the picker's date, builds a file name from a
    ''' number read from an XML file beside the executable plus the date, sums the rows' Importe and
    ''' asks ServiciosElectronicos to write the file. No rows means a warning and no dialog.
    ''' Cancelling the dialog writes nothing and shows no message.
    ''' </summary>
    Private Sub btnPagatodo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPagatodo.Click
        Try
            Dim importeInt As Double = 0.0
            Dim numLocal As String
            Dim año As String
            Dim dia As String
            Dim mes As String
            Dim archivoTxt As SaveFileDialog = New SaveFileDialog
            Dim rutaGuardar As SaveFileDialog = New SaveFileDialog
            Dim fechaActual As DateTime
            Dim archivoCreado As Boolean = False

            'Obtener del archivo de configuracion el numero de establecimiento
            Dim configuracion As XmlDocument = New XmlDocument
            Dim nodoPadre As XmlNode

            ' The year keeps its last two digits, and the month and day are zero-padded to two
            ' digits. Example: month 3 and day 7 become "03" and "07".
            año = ((CDate(DTFecha.Value)).Year).ToString.Substring(2, 2)
            mes = ((CDate(DTFecha.Value)).Month).ToString.PadLeft(2, "0")
            dia = ((CDate(DTFecha.Value)).Day).ToString.PadLeft(2, "0")
            importe = ""
            lDTConciliacion.Clear()

            fechaActual = lClsConfiguracionGeneral.FechaActual
            ' The full DateTime value is passed here, not its Date part as in Consultar. The rows
            ' land in lDTConciliacion.
            lClsServiciosElectronicos.ConciliacionPagatodo(DTFecha.Value, lDTConciliacion, 1)

            If lDTConciliacion.Rows.Count > 0 Then
                ' With no resolver, the XML load does not fetch external DTDs or entities.
                configuracion.XmlResolver = Nothing
                configuracion.Load(My.Application.Info.DirectoryPath + "\ConfiguracionDLLPT_1_6.xml")
                nodoPadre = configuracion.DocumentElement
                ' The number is the text of the fifth child of the root's first child. A missing
                ' node or file throws, and the outer Catch reports it.
                numLocal = nodoPadre.ChildNodes(0).ChildNodes(4).InnerText

                With rutaGuardar
                    .Title = "Especifique una ubicación para guardar el archivo"
                    ' Example: local number 12 gives a suggested name of "C12PPT" followed by the
                    ' two-digit year, month and day, then ".txt".
                    .FileName = "C" + numLocal + "PPT" + año + mes + dia + ".txt"
                    .Filter = "Archivo de Text *.txt |*.txt| Todos los Archivos *.*|*.*"
                    Dim result As System.Windows.Forms.DialogResult = .ShowDialog

                    ' Only OK with a non-empty name goes on. Otherwise archivoCreado stays False
                    ' and no success message appears.
                    If result = System.Windows.Forms.DialogResult.OK AndAlso .FileName <> "" Then
                        Try
                            Dim numReg As Integer
                            numReg = lDTConciliacion.Rows.Count
                            ' Amounts are summed as Double across every conciliation row.
                            For Each dRow As ModuloVentas.ServiciosDS.conciliacionDTRow In lDTConciliacion
                                importeInt += dRow.Importe
                            Next

                            Dim importeConciliacionAlterno As String

                            importeConciliacionAlterno = importeInt.ToString
                            ' Example: a total of 1234.5 becomes "1234.5" (separator per current
                            ' culture) and then "0000001234.5". A string already 12 or more
                            ' characters long is left as it is.
                            Me.importe = importeConciliacionAlterno.PadLeft(12, "0")

                            ' A failure while summing or writing is shown as an exclamation
                            ' message, and archivoCreado stays False, so no success message
                            ' follows.
                            archivoCreado = lClsServiciosElectronicos.CrearArchivoConciliacion(fechaActual, Me.importe, .FileName, lDTConciliacion)
                        Catch ex As Exception
                            mostrarMensaje(ex.Message, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        End Try
                    End If
                End With
            Else
                'advertencía, no hay registros procesados
                mostrarMensaje(177)
                Exit Sub
            End If

            ' Only a True return from CrearArchivoConciliacion shows the success message.
            If archivoCreado Then
                mostrarMensaje(178)
            End If


        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Repeats the Load visibility check once the form is displayed, overriding the unconditional
    ''' Visible = True set in the constructor.
    ''' </summary>
    Private Sub cajFrmResumenDiario_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If lClsConfiguracionGeneral.prPagoEmpresasPagatodo Or lClsConfiguracionGeneral.prVentaTAEPagatodo Then
            btnPagatodo.Visible = True
        Else
            btnPagatodo.Visible = False
        End If
    End Sub


#Region "Ticket"

    ''' <summary>
    ''' Builds and prints the summary ticket in this order: general header, title with date and
    ''' user, INGRESOS and EGRESOS from report tables fetched here, a VENTAS table from the last
    ''' query's rows, totals copied from the labels, then the footer. Printer errors are handled
    ''' inside and still return True. Any other failure is wrapped and rethrown.
    ''' </summary>
    Public Function ticketResumen(Optional ByVal abrirCajon As Boolean = False) As Boolean
        Try
            Dim ancho1 As Short
            Dim ancho2 As Short
            Dim ancho3 As Short
            Dim ancho4 As Short
            Dim ancho5 As Short
            Dim anchoColumna1 As Short
            Dim anchoColumna2 As Short
            Dim anchoColumna3 As Short
            Dim anchoColumna4 As Short
            Dim anchoColumna5 As Short
            Dim lDTDetalleTicket As New ModuloVentas.FacturasDS.FacturasDetalleDTDataTable
            Dim lRetorno As Boolean = False
            Dim filtroResumenDiario As String
            Dim filtroIngresos As String

            Dim tTickets As New ModuloCatalogos.Ticket(lClsConfiguracionGeneral)
            Dim dtConsulta As New DataTable()
            Dim totalOPeraciones As Double = 0.0
            filtroResumenDiario = ""
            Dim lDTIngresosReporte As New ModuloVentas.ResumenDiarioDS.IngresosReporteDTDataTable
            Dim lDTEgresosReporte As New ModuloVentas.ResumenDiarioDS.EgresosReporteDTDataTable
            Dim lFiltroUsuarios As String
            lRetorno = False
            lFiltroUsuarios = ""

            If cboUsuarios.SelectedValue Is Nothing Then
                lFiltroUsuarios = ""
            Else
                lFiltroUsuarios = cboUsuarios.SelectedValue
            End If

            ' Income and expense are fetched here in report form, with the same date and user
            ' filter as the screen. Sales rows and totals are not fetched again; they come from
            ' the last Consultar.
            lClsVentas.FillDataResumenDiarioIngresos(DTFecha.Value.Date, lDTIngresosReporte, lFiltroUsuarios, 5)
            lClsVentas.FillDataResumenDiarioEgresos(DTFecha.Value.Date, lDTEgresosReporte, lFiltroUsuarios, 6)

            'Imprimir cabecera
            tTickets.EncabezadoTicketGeneral()

            'Imprimir datos del resumen diario de caja.
            filtroResumenDiario = "REPORTE DE RESUMEN DIARIO"
            tTickets.AnadirLineaSubcabeza(ModuloCatalogos.Ticket.cambiarCaracteres(filtroResumenDiario))
            tTickets.AnadirLineaSubcabeza(" ")
            filtroResumenDiario = "Fecha del reporte: " + DTFecha.Text
            tTickets.AnadirLineaSubcabeza(ModuloCatalogos.Ticket.cambiarCaracteres(filtroResumenDiario))
            tTickets.AnadirLineaSubcabeza(" ")
            filtroResumenDiario = "Usuario: " + cboUsuarios.Text
            tTickets.AnadirLineaSubcabeza(ModuloCatalogos.Ticket.cambiarCaracteres(filtroResumenDiario))
            tTickets.AnadirLineaSubcabeza(" ")

            filtroResumenDiario = "INGRESOS"
            tTickets.AnadirLineaSubcabeza(ModuloCatalogos.Ticket.cambiarCaracteres(filtroResumenDiario))
            ' Lines are chosen by the value in column 3 (Orden). Rows with 3, 5, 7 or 9 print
            ' indented with columns 1 and 2. Rows with 2, 4, 6 or 8 print column 0 with the sum of
            ' column 2 over the rows whose Orden is one higher. Other rows print columns 0 and 2.
            For i = 0 To lDTIngresosReporte.Rows.Count - 1
                With lDTIngresosReporte.Rows(i)
                    If Not (.Item(3) = 3) Then
                        If Not (.Item(3) = 5) Then
                            If Not (.Item(3) = 7) Then
                                If Not (.Item(3) = 9) Then
                                    ' Example: an Orden 2 row followed by Orden 3 rows of 100 and
                                    ' 50.5 prints "<column 0> : 150.5", and each Orden 3 row then
                                    ' prints indented on its own line. With no Orden 3 rows, the
                                    ' row's own column 2 value is printed.
                                    If .Item(3) = 2 Then
                                        Dim myRows1() As ModuloVentas.ResumenDiarioDS.IngresosReporteDTRow
                                        myRows1 = lDTIngresosReporte.Select("Orden=3")
                                        If myRows1.Length > 0 Then
                                            Dim sum As Decimal = 0.0
                                            For j = 0 To (myRows1.Length - 1) Step 1
                                                ' GetValue returns Object, so Item(2) is resolved
                                                ' late-bound and added into a Decimal.
                                                sum = sum + myRows1.GetValue(j).Item(2)
                                            Next
                                            filtroResumenDiario = lDTIngresosReporte.Rows(i).Item(0) & " : " & CType(sum, String)
                                            tTickets.AnadirLineaSubcabeza(ModuloCatalogos.Ticket.cambiarCaracteres(filtroResumenDiario))
                                        Else
                                            filtroResumenDiario = lDTIngresosReporte.Rows(i).Item(0) & " : " & lDTIngresosReporte.Rows(i).Item(2)
                                            tTickets.AnadirLineaSubcabeza(ModuloCatalogos.Ticket.cambiarCaracteres(filtroResumenDiario))
                                        End If

                                    ElseIf .Item(3) = 4 Then
                                        Dim myRows1() As ModuloVentas.ResumenDiarioDS.IngresosReporteDTRow
                                        myRows1 = lDTIngresosReporte.Select("Orden=5")
                                        If myRows1.Length > 0 Then
                                            Dim sum As Decimal = 0.0
                                            For j = 0 To (myRows1.Length - 1) Step 1
                                                sum = sum + myRows1.GetValue(j).Item(2)
                                            Next
                                            filtroResumenDiario = lDTIngresosReporte.Rows(i).Item(0) & " : " & CType(sum, String)
                                            tTickets.AnadirLineaSubcabeza(ModuloCatalogos.Ticket.cambiarCaracteres(filtroResumenDiario))
                                        Else
                                            filtroResumenDiario = lDTIngresosReporte.Rows(i).Item(0) & " : " & lDTIngresosReporte.Rows(i).Item(2)
                                            tTickets.AnadirLineaSubcabeza(ModuloCatalogos.Ticket.cambiarCaracteres(filtroResumenDiario))
                                        End If
                                    ElseIf .Item(3) = 6 Then
                                        Dim myRows1() As ModuloVentas.ResumenDiarioDS.IngresosReporteDTRow
                                        myRows1 = lDTIngresosReporte.Select("Orden=7")
                                        If myRows1.Length > 0 Then
                                            Dim sum As Decimal = 0.0
                                            For j = 0 To (myRows1.Length - 1) Step 1
                                                sum = sum + myRows1.GetValue(j).Item(2)
                                            Next
                                            filtroResumenDiario = lDTIngresosReporte.Rows(i).Item(0) & " : " & CType(sum, String)
                                            tTickets.AnadirLineaSubcabeza(ModuloCatalogos.Ticket.cambiarCaracteres(filtroResumenDiario))
                                        Else
                                            filtroResumenDiario = lDTIngresosReporte.Rows(i).Item(0) & " : " & lDTIngresosReporte.Rows(i).Item(2)
                                            tTickets.AnadirLineaSubcabeza(ModuloCatalogos.Ticket.cambiarCaracteres(filtroResumenDiario))
                                        End If
                                    ElseIf .Item(3) = 8 Then
                                        Dim myRows1() As ModuloVentas.ResumenDiarioDS.IngresosReporteDTRow
                                        myRows1 = lDTIngresosReporte.Select("Orden=9")
                                        If myRows1.Length > 0 Then
                                            Dim sum As Decimal = 0.0
                                            For j = 0 To (myRows1.Length - 1) Step 1
                                                sum = sum + myRows1.GetValue(j).Item(2)
                                            Next
                                            filtroResumenDiario = lDTIngresosReporte.Rows(i).Item(0) & " : " & CType(sum, String)
                                            tTickets.AnadirLineaSubcabeza(ModuloCatalogos.Ticket.cambiarCaracteres(filtroResumenDiario))
                                        Else
                                            filtroResumenDiario = lDTIngresosReporte.Rows(i).Item(0) & " : " & lDTIngresosReporte.Rows(i).Item(2)
                                            tTickets.AnadirLineaSubcabeza(ModuloCatalogos.Ticket.cambiarCaracteres(filtroResumenDiario))
                                        End If
                                    Else
                                        filtroResumenDiario = lDTIngresosReporte.Rows(i).Item(0) & " : " & lDTIngresosReporte.Rows(i).Item(2)
                                        tTickets.AnadirLineaSubcabeza(ModuloCatalogos.Ticket.cambiarCaracteres(filtroResumenDiario))
                                    End If
                                Else
                                    filtroResumenDiario = "  " & lDTIngresosReporte.Rows(i).Item(1) & " : " & lDTIngresosReporte.Rows(i).Item(2)
                                    tTickets.AnadirLineaSubcabeza(ModuloCatalogos.Ticket.cambiarCaracteres(filtroResumenDiario))
                                End If
                            Else
                                filtroResumenDiario = "  " & lDTIngresosReporte.Rows(i).Item(1) & " : " & lDTIngresosReporte.Rows(i).Item(2)
                                tTickets.AnadirLineaSubcabeza(ModuloCatalogos.Ticket.cambiarCaracteres(filtroResumenDiario))
                            End If
                        Else
                            filtroResumenDiario = "  " & lDTIngresosReporte.Rows(i).Item(1) & " : " & lDTIngresosReporte.Rows(i).Item(2)
                            tTickets.AnadirLineaSubcabeza(ModuloCatalogos.Ticket.cambiarCaracteres(filtroResumenDiario))
                        End If
                    Else
                        filtroResumenDiario = "  " & lDTIngresosReporte.Rows(i).Item(1) & " : " & lDTIngresosReporte.Rows(i).Item(2)
                        tTickets.AnadirLineaSubcabeza(ModuloCatalogos.Ticket.cambiarCaracteres(filtroResumenDiario))
                    End If

                End With
            Next

            tTickets.AnadirLineaSubcabeza(" ")
            filtroIngresos = "EGRESOS"
            tTickets.AnadirLineaSubcabeza(ModuloCatalogos.Ticket.cambiarCaracteres(filtroIngresos))
            ' Expenses follow the same scheme with fewer levels. Orden 3 and 5 rows print
            ' indented, Orden 2 sums the Orden 3 rows, and Orden 4 sums the Orden 5 rows.
            For j = 0 To lDTEgresosReporte.Rows.Count - 1
                With lDTEgresosReporte.Rows(j)
                    If Not (.Item(3) = 3) Then
                        If Not (.Item(3) = 5) Then
                            If .Item(3) = 2 Then
                                Dim myRows1() As ModuloVentas.ResumenDiarioDS.EgresosReporteDTRow
                                myRows1 = lDTEgresosReporte.Select("Orden=3")
                                If myRows1.Length > 0 Then
                                    Dim sum As Decimal = 0.0
                                    For k = 0 To (myRows1.Length - 1) Step 1
                                        sum = sum + myRows1.GetValue(k).Item(2)
                                    Next
                                    filtroResumenDiario = lDTEgresosReporte.Rows(j).Item(0) & " : " & CType(sum, String)
                                    tTickets.AnadirLineaSubcabeza(ModuloCatalogos.Ticket.cambiarCaracteres(filtroResumenDiario))
                                Else
                                    filtroResumenDiario = lDTEgresosReporte.Rows(j).Item(0) & " : " & lDTEgresosReporte.Rows(j).Item(2)
                                    tTickets.AnadirLineaSubcabeza(ModuloCatalogos.Ticket.cambiarCaracteres(filtroResumenDiario))
                                End If

                            ElseIf .Item(3) = 4 Then
                                Dim myRows1() As ModuloVentas.ResumenDiarioDS.EgresosReporteDTRow
                                myRows1 = lDTEgresosReporte.Select("Orden=5")
                                If myRows1.Length > 0 Then
                                    Dim sum As Decimal = 0.0
                                    For k = 0 To (myRows1.Length - 1) Step 1
                                        sum = sum + myRows1.GetValue(k).Item(2)
                                    Next
                                    filtroResumenDiario = lDTEgresosReporte.Rows(j).Item(0) & " : " & CType(sum, String)
                                    tTickets.AnadirLineaSubcabeza(ModuloCatalogos.Ticket.cambiarCaracteres(filtroResumenDiario))
                                Else
                                    filtroResumenDiario = lDTEgresosReporte.Rows(j).Item(0) & " : " & lDTEgresosReporte.Rows(j).Item(2)
                                    tTickets.AnadirLineaSubcabeza(ModuloCatalogos.Ticket.cambiarCaracteres(filtroResumenDiario))
                                End If

                            Else
                                filtroResumenDiario = lDTEgresosReporte.Rows(j).Item(0) & " : " & lDTEgresosReporte.Rows(j).Item(2)
                                tTickets.AnadirLineaSubcabeza(ModuloCatalogos.Ticket.cambiarCaracteres(filtroResumenDiario))
                            End If

                        Else
                            filtroResumenDiario = "  " & lDTEgresosReporte.Rows(j).Item(1) & " : " & lDTEgresosReporte.Rows(j).Item(2)
                            tTickets.AnadirLineaSubcabeza(ModuloCatalogos.Ticket.cambiarCaracteres(filtroResumenDiario))
                        End If

                    Else
                        filtroResumenDiario = "  " & lDTEgresosReporte.Rows(j).Item(1) & " : " & lDTEgresosReporte.Rows(j).Item(2)
                        tTickets.AnadirLineaSubcabeza(ModuloCatalogos.Ticket.cambiarCaracteres(filtroResumenDiario))
                    End If
                End With

            Next
            'Totales

            tTickets.AnadirLineaSubcabeza(" ")
            filtroIngresos = "VENTAS"
            tTickets.AnadirLineaSubcabeza(ModuloCatalogos.Ticket.cambiarCaracteres(filtroIngresos))
            ' Each separator line is as wide as the ticket's configured column count.
            tTickets.AnadirLineaSubcabeza(StrDup(tTickets.prColumnasTicket, "-"))

            anchoColumna1 = 1
            ancho1 = 7
            ancho2 = 8
            anchoColumna2 = 11
            anchoColumna3 = 18
            ancho3 = 10
            anchoColumna4 = 28
            ancho4 = 10
            ancho5 = 10
            ' Of these widths, the sales loop uses anchoColumna2 (11), ancho3 (10), ancho4 + 1
            ' (11) and ancho5 - 2 (8) as its right-aligned field widths.
            anchoColumna5 = tTickets.prColumnasTicket - ancho5 + 1

            ' The heading uses fixed spaces chosen to line up over those field widths.
            filtroIngresos = "Ventas"
            filtroIngresos += Space(2) + "Importe($)"
            filtroIngresos += Space(2) + "Costo($)"
            filtroIngresos += Space(4) + "Util($)"
            filtroIngresos += Space(1) + "Util(%)"


            tTickets.AnadirLineaSubcabeza(filtroIngresos)
            tTickets.AnadirLineaSubcabeza(StrDup(tTickets.prColumnasTicket, "-"))

            For i = 0 To lDTVentas.Rows.Count - 1
                Dim myRowVentas As ModuloVentas.ResumenDiarioDS.VentasDTRow = lDTVentas(i)
                ' The sale type is not padded, so the numeric fields after it shift with the
                ' length of its text.
                filtroIngresos = myRowVentas.tipoVenta
                ' Right(Space(n) + text, n) right-aligns text in n characters and cuts from the
                ' left when it is longer. Example: 1234.5 becomes "1234.50", which is padded to "
                ' 1234.50" in 11 characters.
                filtroIngresos += Microsoft.VisualBasic.Right(Space(anchoColumna2 + 0) + Math.Round(myRowVentas.ImporteVenta, 2).ToString("######0.00"), anchoColumna2)
                filtroIngresos += Microsoft.VisualBasic.Right(Space(ancho3 + 0) + Math.Round(myRowVentas.importeCosto, 2).ToString("######0.00"), ancho3)
                filtroIngresos += Microsoft.VisualBasic.Right(Space(ancho4 + 1) + Math.Round(myRowVentas.Utilidad, 2).ToString("######0.00"), ancho4 + 1)
                ' The percentage field is 8 characters wide. Example: 33.333 becomes "   33.33".
                filtroIngresos += Microsoft.VisualBasic.Right(Space(ancho5 - 2) + Math.Round(myRowVentas.ptjUtilidad, 2).ToString("##0.00"), ancho5 - 2)


                tTickets.AnadirElemento(filtroIngresos)
                tTickets.AnadirElemento(" ")
            Next
            tTickets.AnadirElemento(StrDup(tTickets.prColumnasTicket, "-"))
            ' The totals reuse the label text, so they appear with the screen's thousands
            ' separators.
            tTickets.AnadirTotal("Dinero en caja: $" + lblDineroCaja.Text)
            tTickets.AnadirTotal(" ")
            tTickets.AnadirTotal("Pagos con tarjeta: $" + txtPagosConTarjeta.Text)
            tTickets.AnadirTotal(" ")
            tTickets.AnadirTotal("Cheque: $" + lblCheque.Text)
            tTickets.AnadirTotal(" ")
            tTickets.AnadirTotal(StrDup(tTickets.prColumnasTicket, "-"))
            tTickets.AnadirTotal(" ")

            tTickets.AnadeLineaAlPie(" ")
            tTickets.AnadeLineaAlPie(" ")
            Try
                ' A base exception message of "239" shows the printer-unavailable message. Any
                ' other printer error shows its text. In both cases the function still returns
                ' True.
                tTickets.ImprimirTicket()
            Catch ex As Exception
                If (ex.GetBaseException.Message.ToString = "239") Then
                    mostrarMensaje(Mensaje.impresoraNoDisponible)
                Else
                    mostrarMensaje("Problemas al tratar de imprimir el ticket de resumen diario. " & ex.GetBaseException.Message, cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                End If
            End Try

            Return True
        Catch ex As Exception
            ' Failures outside the printer call, such as data fills or row conversions, are
            ' wrapped and rethrown to imprimir.
            Throw New Exception("Error al tratar de imprimir el ticket de la factura.", ex)
        End Try
    End Function
#End Region
End Class
