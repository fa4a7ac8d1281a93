' Lists each supplier's balance, credit notes, net balance and last purchase date in a grid, shows
' the net balance total in a label, and prints the same rows as a report. On load the form queries
' the supplier class, binds and formats the grid over the returned table, and copies every row
' into a typed report table. Printing, from the button or F5, reads only that copy, so it has
' nothing to print until a load has filled it. Double-click or Enter on a grid row opens the
' supplier maintenance form and shows that supplier's account statement, keyed by the hidden
' supplier code column.
Imports ModuloCatalogos
Public Class comFrmConsultaSaldosProveedores
    Inherits cnfFrmBase
    Private lClsProveedores As Proveedores
    Private lDtSaldoProveedores As DataTable
    Private lCreaInstancia As Instanciador
    Private lformaGeneral As Form
    Private ldtReporteConsulta As ProveedoresDS.consultaSaldoProveedoresDTDataTable

    ''' <summary>
    ''' Ordinal positions of the columns in the query result. FormatoGridConsulta relies on the
    ''' table listing them in this order, so reordering the query's columns would put captions,
    ''' widths and formats on the wrong columns.
    ''' </summary>
    Private Enum ColumnasGridSaldoProveedores
        lColNombreProveedor = 0
        lColSaldo = 1
        lColNotasCredito = 2
        lColSaldoNeto = 3
        lColFechaUltimaCompra = 4
        lColCodigoProveedor = 5
    End Enum

    ''' <summary>
    ''' The configuration is kept because it feeds the report heading and is passed on to the
    ''' supplier form.
    ''' </summary>
    Public Sub New(ByVal cn As Torvavan.ConexionSQL.Conexion, ByVal cnf As ConfiguracionGeneral)
        MyBase.New(cn)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        lClsConfiguracionGeneral = cnf
        MuestraEtiquetaResaltada(Me.lblImporteTotal, AlineacionTexto.Derecha)
        lClsProveedores = New Proveedores(cn)
        lCreaInstancia = New Instanciador
        ' The report table is created once and reused. The load clears it only before refilling
        ' it.
        ldtReporteConsulta = New ProveedoresDS.consultaSaldoProveedoresDTDataTable
    End Sub

    Private Sub FormatoGridConsulta()
        Try
            With grdSaldoProveedores
                ' Before a query has run there is no table to bind, so formatting is skipped
                ' without error.
                If lDtSaldoProveedores Is Nothing Then
                    Exit Sub
                End If

                .DataSource = lDtSaldoProveedores
                .AllowRowSelect = True
                .AllowColSelect = False
                .AllowUpdate = False
                .AllowSort = False
                .Splits.Item(0).DisplayColumns(ColumnasGridSaldoProveedores.lColNombreProveedor).Visible = True
                .Splits.Item(0).DisplayColumns(ColumnasGridSaldoProveedores.lColSaldo).Visible = True
                .Splits.Item(0).DisplayColumns(ColumnasGridSaldoProveedores.lColNotasCredito).Visible = True
                .Splits.Item(0).DisplayColumns(ColumnasGridSaldoProveedores.lColSaldoNeto).Visible = True
                .Splits.Item(0).DisplayColumns(ColumnasGridSaldoProveedores.lColFechaUltimaCompra).Visible = True
                ' The supplier code stays bound but hidden, because the double-click and Enter
                ' handlers read it by name from the current row.
                .Splits.Item(0).DisplayColumns(ColumnasGridSaldoProveedores.lColCodigoProveedor).Visible = False

                .Columns(ColumnasGridSaldoProveedores.lColNombreProveedor).Caption = "Proveedor"
                .Columns(ColumnasGridSaldoProveedores.lColSaldo).Caption = " Saldo ($)"
                .Columns(ColumnasGridSaldoProveedores.lColNotasCredito).Caption = "Notas de Crédito ($)"
                .Columns(ColumnasGridSaldoProveedores.lColSaldoNeto).Caption = " Saldo         Neto($)"
                .Columns(ColumnasGridSaldoProveedores.lColFechaUltimaCompra).Caption = "Fecha Última Compra"

                .Splits.Item(0).DisplayColumns(ColumnasGridSaldoProveedores.lColNombreProveedor).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits.Item(0).DisplayColumns(ColumnasGridSaldoProveedores.lColSaldo).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
                .Splits.Item(0).DisplayColumns(ColumnasGridSaldoProveedores.lColNotasCredito).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
                .Splits.Item(0).DisplayColumns(ColumnasGridSaldoProveedores.lColSaldoNeto).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
                .Splits.Item(0).DisplayColumns(ColumnasGridSaldoProveedores.lColFechaUltimaCompra).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center

                .Splits.Item(0).DisplayColumns(ColumnasGridSaldoProveedores.lColNombreProveedor).Locked = True
                .Splits.Item(0).DisplayColumns(ColumnasGridSaldoProveedores.lColSaldo).Locked = True
                .Splits.Item(0).DisplayColumns(ColumnasGridSaldoProveedores.lColNotasCredito).Locked = True
                .Splits.Item(0).DisplayColumns(ColumnasGridSaldoProveedores.lColSaldoNeto).Locked = True
                .Splits.Item(0).DisplayColumns(ColumnasGridSaldoProveedores.lColFechaUltimaCompra).Locked = True
                .Splits.Item(0).DisplayColumns(ColumnasGridSaldoProveedores.lColCodigoProveedor).Locked = True

                .Splits.Item(0).DisplayColumns(ColumnasGridSaldoProveedores.lColNombreProveedor).Width = 270
                .Splits.Item(0).DisplayColumns(ColumnasGridSaldoProveedores.lColSaldo).Width = 90
                .Splits.Item(0).DisplayColumns(ColumnasGridSaldoProveedores.lColNotasCredito).Width = 90
                .Splits.Item(0).DisplayColumns(ColumnasGridSaldoProveedores.lColSaldoNeto).Width = 90
                .Splits.Item(0).DisplayColumns(ColumnasGridSaldoProveedores.lColFechaUltimaCompra).Width = 100

                ' Two decimals with thousands grouping. For example, 1234.5 displays as 1,234.50.
                .Splits.Item(0).DisplayColumns(ColumnasGridSaldoProveedores.lColSaldo).DataColumn.NumberFormat = "#,###,##0.00"
                .Splits.Item(0).DisplayColumns(ColumnasGridSaldoProveedores.lColNotasCredito).DataColumn.NumberFormat = "#,###,##0.00"
                .Splits.Item(0).DisplayColumns(ColumnasGridSaldoProveedores.lColSaldoNeto).DataColumn.NumberFormat = "##,###,##0.00"
                ' Two-digit day, abbreviated month name for the current culture, and four-digit
                ' year.
                .Splits.Item(0).DisplayColumns(ColumnasGridSaldoProveedores.lColFechaUltimaCompra).DataColumn.NumberFormat = "dd/MMM/yyyy"


            End With
        Catch ex As Exception
            ' Wrapped so the caller's message shows context, with the original error as the inner
            ' exception.
            Throw New Exception("Error al tratar de dar formato al grid de consulta de saldo de Proveedores", ex)
        End Try
    End Sub

    ''' <summary>
    ''' F5 anywhere on the form prints, sharing the same path as the print button.
    ''' </summary>
    Private Sub comFrmConsultaSaldosProveedores_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.F5 Then
                imprimir()
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

    Private Sub cajFrmConsultaSaldoProveedores_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' The label is set to zero before the query, so the designer text "$ 5,000.00" never
            ' stays on screen if anything below fails.
            lblImporteTotal.Text = Format(Math.Round(0D), "$ ##,###,##0.00")
            Dim pRespuesta As Proveedores.RespuestaTraerDatos
            ' The result feeds the grid, the total and the report copy. pRespuesta is not read
            ' afterwards.
            lDtSaldoProveedores = lClsProveedores.ConsultaProveedores(0, 0, Proveedores.TraeDatosPagos.lTraePagos, pRespuesta)
            ' An empty filter sums saldoNeto over all rows. With no rows, or only nulls, the
            ' result is DBNull, so the label keeps the zero set above.
            Dim lSumaSaldoNeto As Object = lDtSaldoProveedores.Compute("Sum(saldoNeto)", "")
            If Not IsDBNull(lSumaSaldoNeto) Then
                ' The sum is rounded to four decimals and then formatted to two. For example,
                ' 1234.56789 becomes 1234.5679 and shows as "$ 1,234.57".
                lblImporteTotal.Text = Format(Math.Round(lSumaSaldoNeto, 4), "$ ##,###,##0.00")
            End If
            Me.FormatoGridConsulta()
            ' The report table is cleared only when the new result has rows. An empty result
            ' leaves its previous contents in place.
            If lDtSaldoProveedores.Rows.Count > 0 Then
                ldtReporteConsulta.Clear()
                Dim renglon As DataRow
                For Each renglon In lDtSaldoProveedores.Rows
                    With renglon
                        ' Each column is converted with CStr, CDbl, CDate or CInt, so a DBNull in
                        ' any of them throws. That error goes to mostrarMensaje, and rows copied
                        ' before it stay in the report table.
                        ldtReporteConsulta.AddconsultaSaldoProveedoresDTRow(CStr(.Item("nombreProveedor")), CDbl(.Item("saldo")), _
                                                                            CDbl(.Item("importeNotasCredito")), CDbl(.Item("saldoNeto")), _
                                                                            CDate(.Item("fechaUltimaCompra")), _
                                                                            CInt(.Item("codigoProveedor")))
                    End With
                Next
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdSaldoProveedores_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdSaldoProveedores.DoubleClick
        Try
            ' Instanciar receives the variable reset to Nothing, along with the same connection
            ' and configuration this form was built with. The next line casts whatever it left
            ' there to catFrmABCdeProveedores, so Nothing or another type raises an error shown by
            ' mostrarMensaje.
            lformaGeneral = Nothing
            lCreaInstancia.Instanciar(lformaGeneral, "catFrmABCdeProveedores", New Object() {lcnConexion, lClsConfiguracionGeneral}, Me.MdiParent)
            ' The code comes from the hidden column of the grid's current row, so the statement
            ' shown follows the selection.
            CType(lformaGeneral, catFrmABCdeProveedores).MostrarEstadoCuenta(Me.grdSaldoProveedores(grdSaldoProveedores.Row, "codigoProveedor"))
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdSaldoProveedores_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdSaldoProveedores.KeyDown
        Try
            ' Enter repeats the double-click path, so the statement can also be opened from the
            ' keyboard.
            If e.KeyCode = Keys.Enter Then
                Me.lformaGeneral = Nothing
                Me.lCreaInstancia.Instanciar(lformaGeneral, "catFrmABCdeProveedores", New Object() {lcnConexion, lClsConfiguracionGeneral}, Me.MdiParent)
                CType(Me.lformaGeneral, catFrmABCdeProveedores).MostrarEstadoCuenta(Me.grdSaldoProveedores(grdSaldoProveedores.Row, "codigoProveedor"))
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Try
            imprimir()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub imprimir()
        Try
            ' The report heading combines the configured branch name with a fixed application
            ' label.
            Dim xDatosGenerales As String = lClsConfiguracionGeneral.prNombreSucursal & " - BelvoVio 1.9"
            Dim filtro As String = "Listado de Saldo de Proveedores"

            ' A False result means the report table had no rows, so message 7 is shown instead of
            ' a viewer.
            If Not fnReporte(Me.ParentForm, filtro, lClsBase.FechaActual(lcnConexion, ProyectoBase.ClaseBase.uTipoFecha.FechaHora), xDatosGenerales) Then
                mostrarMensaje(7)
            End If
        Catch ex As Exception
            ' Wrapped with context. Both callers catch it and pass it to mostrarMensaje.
            Throw New Exception("Error al tratar de imprimir el reporte", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only after the viewer has been built and told to display the report. It returns
    ''' False when the report table is empty, and rethrows any failure wrapped in a new exception.
    ''' </summary>
    Function fnReporte(ByVal objFormMDI As Form, ByVal filtro As String, ByVal fecha As Date, ByVal datosGenerales As String) As Boolean
        Try

            Dim blnEsValido As Boolean = False

            If Me.ldtReporteConsulta.Rows.Count > 0 Then
                Dim Rpt As New rptConsultaSaldoProveedores
                Dim frm As New cnfFrmVisorReportes(Me.lcnConexion, Rpt, objFormMDI, "Consulta Saldo de Proveedores")
                With frm
                    .prReportTextCaption("txtEncabezado") = "Consulta Saldo de Proveedores"
                    .prReportTextCaption("txtAplicacion") = datosGenerales
                    .prReportTextCaption("txtFiltroReporte") = filtro
                    ' The copied rows are attached under the table name
                    ' consultaSaldoProveedoresDT.
                    frm("consultaSaldoProveedoresDT") = Me.ldtReporteConsulta
                    ' The group tree and export button are turned off before the display call, so
                    ' the report opens without them.
                    .prShowGroupTreeButton = False
                    .prDisplayGroupTree = False
                    .prShowExportButton = False
                    .sbGeneReporte_A_Pantalla()
                End With
                blnEsValido = True
            End If
            Return blnEsValido
        Catch ex As Exception
            Throw New Exception("Error al tratar de generar el reporte", ex)
        End Try
    End Function
End Class
