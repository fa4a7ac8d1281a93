' Shows a read-only grid of every customer's balance, credit limit, last sale and accumulated
' sales, with the total net balance in a highlighted label, and can print the same rows as an
' on-screen report. On load the customer balances are fetched once into a DataTable that feeds
' both the grid and the total, and each row is copied into a typed table that is the report's only
' data source. Double-clicking a row or pressing Enter opens the customer catalog form on that
' customer's account statement. F5 or the print button calls imprimir, which passes server date
' and branch text to fnReporte.
Imports ModuloCatalogos
Imports Torvavan.ConexionSQL

Public Class cajFrmConsultaSaldoClientes

#Region "Propiedades Globales"
    ''' <summary>
    ''' Each member's ordinal (0 to 8) is used as a column index in the grid, so this order must
    ''' match the column order of the table returned by ConsultaClientes; it also matches the
    ''' argument order used when filling the report rows in the Load handler.
    ''' </summary>
    Private Enum ColumnasGridSaldoClientes
        lColNombreCliente
        lColSaldoNeto
        lColLimiteCredito
        lColFechaUltimaVenta
        lColVentaAcumulada
        lColSaldo
        lColSaldoAFavor
        lColCreditoDisponible
        lColcodigoCliente
    End Enum
    Private lConexionBD As Conexion
    Private lClsClientes As Clientes
    ''' <summary>
    ''' Builds forms by class name; the row handlers use it to open the customer catalog form.
    ''' </summary>
    Private lCreaInstancia As Instanciador
    ''' <summary>
    ''' Receives the form created by Instanciar; it is reset to Nothing before each call and then
    ''' cast to catFrmABCdeClientes.
    ''' </summary>
    Private lformaGeneral As Form
    Private lDtSaldoClientes As DataTable
    ''' <summary>
    ''' Typed copy of the loaded rows, bound to the report; fnReporte shows nothing while it is
    ''' empty.
    ''' </summary>
    Private ldtReporteConsulta As ClientesDS.consultaSaldoClientesDTDataTable
#End Region

#Region "Metodos"
    Public Sub New(ByVal cn As Conexion, ByVal cnf As ConfiguracionGeneral)
        MyBase.New(cn)
        Me.InitializeComponent()
        Me.lConexionBD = cn
        Me.lClsConfiguracionGeneral = cnf
        ' The total label is highlighted and right-aligned, so it lines up with the amount
        ' columns.
        MuestraEtiquetaResaltada(lblImporteTotal, cnfFrmBase.AlineacionTexto.Derecha)

        Me.lClsClientes = New Clientes(cn)
        Me.lCreaInstancia = New Instanciador
        ' Created empty here and filled only in the Load handler, so printing before a successful
        ' load finds no rows.
        Me.ldtReporteConsulta = New ClientesDS.consultaSaldoClientesDTDataTable
    End Sub

    Private Sub FormatoGridConsulta()
        Try
            With grdSaldoClientes
                ' Before any data is loaded there is nothing to bind, so the grid keeps its
                ' designer settings.
                If lDtSaldoClientes Is Nothing Then : Exit Sub : End If
                .DataSource = lDtSaldoClientes
                .AllowRowSelect = True
                .AllowColSelect = False
                .AllowUpdate = False
                .AllowSort = False

                .Splits(0).DisplayColumns(ColumnasGridSaldoClientes.lColNombreCliente).Visible = True
                .Splits(0).DisplayColumns(ColumnasGridSaldoClientes.lColSaldoNeto).Visible = True
                .Splits(0).DisplayColumns(ColumnasGridSaldoClientes.lColLimiteCredito).Visible = True
                .Splits(0).DisplayColumns(ColumnasGridSaldoClientes.lColFechaUltimaVenta).Visible = True
                .Splits(0).DisplayColumns(ColumnasGridSaldoClientes.lColSaldo).Visible = True
                .Splits(0).DisplayColumns(ColumnasGridSaldoClientes.lColSaldoAFavor).Visible = True
                .Splits(0).DisplayColumns(ColumnasGridSaldoClientes.lColCreditoDisponible).Visible = True
                .Splits(0).DisplayColumns(ColumnasGridSaldoClientes.lColVentaAcumulada).Visible = True
                ' The customer code stays in the bound data but is hidden; the double-click and
                ' Enter handlers still read it by the name "codigoCliente" for the selected row.
                .Splits(0).DisplayColumns(ColumnasGridSaldoClientes.lColcodigoCliente).Visible = False

                .Columns(ColumnasGridSaldoClientes.lColNombreCliente).Caption = "Cliente"
                .Columns(ColumnasGridSaldoClientes.lColSaldoNeto).Caption = " Saldo         Neto($)"
                .Columns(ColumnasGridSaldoClientes.lColLimiteCredito).Caption = "Límite de Crédito ($)"
                .Columns(ColumnasGridSaldoClientes.lColFechaUltimaVenta).Caption = "Fecha Última Venta"
                .Columns(ColumnasGridSaldoClientes.lColSaldo).Caption = "Saldo ($)"
                .Columns(ColumnasGridSaldoClientes.lColSaldoAFavor).Caption = "Saldo a    Favor ($)"
                .Columns(ColumnasGridSaldoClientes.lColCreditoDisponible).Caption = "Crédito Disponible($)"
                .Columns(ColumnasGridSaldoClientes.lColVentaAcumulada).Caption = "Venta Acumulada($)"

                ' Amount headings are aligned far (right) to sit over the numbers, while name and
                ' date headings are centred.
                .Splits(0).DisplayColumns(ColumnasGridSaldoClientes.lColNombreCliente).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(ColumnasGridSaldoClientes.lColSaldoNeto).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
                .Splits(0).DisplayColumns(ColumnasGridSaldoClientes.lColLimiteCredito).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
                .Splits(0).DisplayColumns(ColumnasGridSaldoClientes.lColFechaUltimaVenta).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(ColumnasGridSaldoClientes.lColSaldo).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
                .Splits(0).DisplayColumns(ColumnasGridSaldoClientes.lColSaldoAFavor).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
                .Splits(0).DisplayColumns(ColumnasGridSaldoClientes.lColCreditoDisponible).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
                .Splits(0).DisplayColumns(ColumnasGridSaldoClientes.lColVentaAcumulada).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far


                .Splits(0).DisplayColumns(ColumnasGridSaldoClientes.lColNombreCliente).Locked = True
                .Splits(0).DisplayColumns(ColumnasGridSaldoClientes.lColSaldoNeto).Locked = True
                .Splits(0).DisplayColumns(ColumnasGridSaldoClientes.lColLimiteCredito).Locked = True
                .Splits(0).DisplayColumns(ColumnasGridSaldoClientes.lColFechaUltimaVenta).Locked = True
                .Splits(0).DisplayColumns(ColumnasGridSaldoClientes.lColSaldo).Locked = True
                .Splits(0).DisplayColumns(ColumnasGridSaldoClientes.lColSaldoAFavor).Locked = True
                .Splits(0).DisplayColumns(ColumnasGridSaldoClientes.lColCreditoDisponible).Locked = True
                .Splits(0).DisplayColumns(ColumnasGridSaldoClientes.lColVentaAcumulada).Locked = True
                .Splits(0).DisplayColumns(ColumnasGridSaldoClientes.lColcodigoCliente).Locked = True

                .Splits(0).DisplayColumns(ColumnasGridSaldoClientes.lColNombreCliente).Width = 280
                .Splits(0).DisplayColumns(ColumnasGridSaldoClientes.lColSaldoNeto).Width = 90
                .Splits(0).DisplayColumns(ColumnasGridSaldoClientes.lColLimiteCredito).Width = 90
                .Splits(0).DisplayColumns(ColumnasGridSaldoClientes.lColFechaUltimaVenta).Width = 90
                .Splits(0).DisplayColumns(ColumnasGridSaldoClientes.lColSaldo).Width = 90
                .Splits(0).DisplayColumns(ColumnasGridSaldoClientes.lColSaldoAFavor).Width = 90
                .Splits(0).DisplayColumns(ColumnasGridSaldoClientes.lColCreditoDisponible).Width = 90
                .Splits(0).DisplayColumns(ColumnasGridSaldoClientes.lColVentaAcumulada).Width = 90

                ' Amounts show two decimals with thousands separators, e.g. 1534.5 displays as
                ' 1,534.50, and the date column shows day, abbreviated month and four-digit year.
                .Splits(0).DisplayColumns(ColumnasGridSaldoClientes.lColSaldoNeto).DataColumn.NumberFormat = "#,###,##0.00"
                .Splits(0).DisplayColumns(ColumnasGridSaldoClientes.lColLimiteCredito).DataColumn.NumberFormat = "#,###,##0.00"
                .Splits(0).DisplayColumns(ColumnasGridSaldoClientes.lColFechaUltimaVenta).DataColumn.NumberFormat = "dd/MMM/yyyy"
                .Splits(0).DisplayColumns(ColumnasGridSaldoClientes.lColSaldo).DataColumn.NumberFormat = "##,###,##0.00"
                .Splits(0).DisplayColumns(ColumnasGridSaldoClientes.lColSaldoAFavor).DataColumn.NumberFormat = "##,###,##0.00"
                .Splits(0).DisplayColumns(ColumnasGridSaldoClientes.lColCreditoDisponible).DataColumn.NumberFormat = "##,###,##0.00"
                .Splits(0).DisplayColumns(ColumnasGridSaldoClientes.lColVentaAcumulada).DataColumn.NumberFormat = "##,###,##0.00"

            End With
        Catch ex As Exception
            ' The cause is wrapped and rethrown; the Load handler catches it and shows it through
            ' mostrarMensaje.
            Throw New Exception("Error al tratar de dar formato al grid de consulta de saldo de clientes", ex)
        End Try
    End Sub

#End Region

#Region "Eventos"
    Private Sub cajFrmConsultaSaldoClientes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' F5 prints the same report as the print button; errors raised by imprimir end up in
            ' mostrarMensaje here.
            If e.KeyCode = Keys.F5 Then
                imprimir()
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub cajFrmConsultaSaldoClientes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim lRespuesta As Clientes.RespuestaTraerDatos
            ' The two zero arguments and the SaldosClientes option select the balance query; the
            ' returned table is kept for both the grid and the report copy.
            lDtSaldoClientes = lClsClientes.ConsultaClientes(0, 0, Clientes.TraeDatosPagos.SaldosClientes, lRespuesta)
            ' An empty filter makes Compute sum saldoNeto over every row; the sum is rounded to
            ' four decimals and then shown with two, e.g. net balances 1234.50 and 300.00 give "$
            ' 1,534.50".
            lblImporteTotal.Text = Format(Math.Round(lDtSaldoClientes.Compute("Sum(saldoNeto)", ""), 4), "$ ##,###,##0.00")
            ' Runs after the total is set, binding the freshly loaded table to the grid.
            FormatoGridConsulta()

            If lDtSaldoClientes.Rows.Count > 0 Then
                ' Cleared before refilling, so loading again would not duplicate report rows.
                ldtReporteConsulta.Clear()
                Dim row1 As DataRow
                For Each row1 In lDtSaldoClientes.Rows
                    With row1
                        ' Values are copied by column name in the report table's column order;
                        ' only the customer code is converted, with CInt.
                        ldtReporteConsulta.AddconsultaSaldoClientesDTRow(.Item("nombreCliente"), .Item("saldoNeto"), .Item("limiteCredito"), .Item("fechaUltimaVenta"), .Item("ventaAcumulada"), .Item("saldo"), .Item("saldoAFavor"), .Item("creditoDisponible"), CInt(.Item("codigoCliente")))
                    End With
                Next
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdSaldoClientes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdSaldoClientes.DoubleClick
        Try
            lformaGeneral = Nothing
            ' The catalog form is created by name with the connection and configuration as
            ' constructor arguments, and opens under the same MDI parent as this form.
            lCreaInstancia.Instanciar(lformaGeneral, "catFrmABCdeClientes", New Object() {lcnConexion, lClsConfiguracionGeneral}, Me.MdiParent)
            ' The grid indexer reads the hidden codigoCliente column of the current row, so the
            ' statement shown is for the row under the cursor.
            CType(lformaGeneral, catFrmABCdeClientes).MostrarEstadoCuenta(grdSaldoClientes(grdSaldoClientes.Row, "codigoCliente"))
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdSaldoClientes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdSaldoClientes.KeyDown
        Try
            ' Enter does the same as a double-click: it opens the statement of the selected
            ' customer.
            If e.KeyCode = Keys.Enter Then
                lformaGeneral = Nothing
                lCreaInstancia.Instanciar(lformaGeneral, "catFrmABCdeClientes", New Object() {lcnConexion, lClsConfiguracionGeneral}, Me.MdiParent)
                CType(lformaGeneral, catFrmABCdeClientes).MostrarEstadoCuenta(grdSaldoClientes(grdSaldoClientes.Row, "codigoCliente"))
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Try
            imprimir()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub imprimir()
        Try
            Dim lsDatosAplicacion As String
            ' The branch name from the configuration plus fixed application text becomes the
            ' report's application caption.
            lsDatosAplicacion = lClsConfiguracionGeneral.prNombreSucursal + " - BelvoVio 1.9"
            Dim filtro As String = "Listado de Saldo de Clientes"
            ' The date is taken from the server; a False result means the report table had no
            ' rows, and message 7 is shown instead of the viewer.
            If Not Me.fnReporte(Me.ParentForm, filtro, lClsBase.FechaActual(lcnConexion, proyectoBase.ClaseBase.uTipoFecha.Servidor), lsDatosAplicacion) Then
                Call mostrarMensaje(7)
            End If
        Catch ex As Exception
            ' Wrapped and rethrown; the F5 and button handlers catch it and display it.
            Throw New Exception("Error al tratar de imprimir el reporte", ex)
        End Try
    End Sub

    Public Function fnReporte(ByVal objFormMDI As Form, ByVal filtro As String, ByVal fecha As Date, ByVal datosGenerales As String) As Boolean
        Try
            Dim lResultado As Boolean = False
            Dim objRep As New rptConsultaSaldoCliente
            ' The report and its viewer are built before the row check, so they are created even
            ' when nothing is shown.
            Dim objReportes As New cnfFrmVisorReportes(lcnConexion, objRep, objFormMDI, "Consulta Saldo de Clientes")
            ' The report is only shown when the load copied at least one row; otherwise the
            ' function returns False.
            If ldtReporteConsulta.Rows.Count > 0 Then
                With objReportes
                    ' The strings name text objects in the report layout; a name not present there
                    ' will not receive its caption.
                    .prReportTextCaption("txtEncabezado") = "Consulta Saldo de Clientes"
                    .prReportTextCaption("txtAplicacion") = datosGenerales
                    .prReportTextCaption("txtFiltroReporte") = filtro
                    ' The key must match the table name the report is designed against, or the
                    ' report will not pick up these rows.
                    .prDataSetReporte("consultaSaldoClientesDT") = ldtReporteConsulta
                    ' The group tree and export button are switched off, so the viewer only shows
                    ' the report on screen.
                    .prShowGroupTreeButton = False
                    .prDisplayGroupTree = False
                    .prShowExportButton = False
                    .sbGeneReporte_A_Pantalla()
                End With
                ' Set only after the viewer has been shown; an exception skips it and is rethrown
                ' wrapped.
                lResultado = True
            End If
            Return lResultado
        Catch ex As Exception
            Throw New Exception("Error al tratar de generar el reporte", ex)
        End Try
    End Function

#End Region

End Class
