' Fills filter combo boxes and produces three kinds of monthly output: a plain-text
' electronic-invoice report saved to a user-chosen file, a sales-rhythm report, and two monthly
' expense reports shown on screen through cnfFrmVisorReportes. Every method works on form-level
' objects (lClsClientes, lClsVentas, lClsProductos, lClsUsuarios, lcnConexion) and, where data is
' queried, the branch code in lClsConfiguracionGeneral.prCodigoSucursal. The report functions
' return False when any of their queries comes back empty and True once the viewer has been
' opened. Failures outside the file-saving step are rethrown as a new Exception with a Spanish
' message and the original as inner exception.
Imports ModuloCatalogos
Imports ModuloInventarios
Imports ModuloVentas
Imports SyteTia
Imports bc = SyteTia

Imports System.Data.SqlClient
Imports C1.Win.C1TrueDBGrid
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class cajFrmRptVentas
    Inherits BelvoVio.cnfFrmBase

    ''' <summary>
    ''' Chooses the combo's contents by opcion: 0, 1, 3 and 7 bind the combo to a DataTable with
    ''' value and display columns, while 2, 4, 5, 6 and 8 unbind it and load fixed text items. Any
    ''' other opcion leaves the combo unchanged.
    ''' </summary>
    Public Sub llenarfiltrodatos(ByVal opcion As Integer, ByVal cboFiltroDato As ComboBox)
        Try
            Select Case opcion
                'referencia a obtencion de data para cliente y construccion del combo
                Case 0
                    ' The client listing is loaded first so that prListadoDT holds rows when it
                    ' becomes the DataSource.
                    lClsClientes.FillDataListado()

                    With cboFiltroDato
                        .DataSource = lClsClientes.prListadoDT
                        .ValueMember = lClsClientes.prListadoDT.codigoClienteColumn.ColumnName
                        .DisplayMember = lClsClientes.prListadoDT.nombreClienteColumn.ColumnName
                    End With

                    'construccion de combo segun datos para departamentos
                Case 1
                    lClsDepartamentos.fillData()

                    With cboFiltroDato
                        .DataSource = lClsDepartamentos.prDepartamentosDT
                        .ValueMember = lClsDepartamentos.prDepartamentosDT.codigoDepartamentoColumn.ColumnName
                        .DisplayMember = lClsDepartamentos.prDepartamentosDT.descripcionDepartamentoColumn.ColumnName
                    End With
                ' Unlike cases 4 to 8, Text is not reset here, so text typed earlier stays after
                ' the Si/No items are reloaded.
                Case 2

                    With cboFiltroDato
                        ' DataSource must be cleared before Items.Clear, because WinForms does not
                        ' allow the Items collection to be changed while a data source is bound.
                        .DataSource = Nothing
                        .Items.Clear()
                        .Items.Add("Si")
                        .Items.Add("No")
                    End With

                Case 3
                    ' A new local table receives the product listing rather than a shared
                    ' property, yet the value and display column names come from prProductosDT, so
                    ' binding only works while both tables use the same column names.
                    Dim lDataListado = New ProductosDS.ListadoConsultaDTDataTable
                    lClsProductos.FillDataListadoProductos(0, 1, lClsConfiguracionGeneral.prCodigoSucursal, lDataListado, 1)

                    With cboFiltroDato
                        .DataSource = lDataListado
                        .ValueMember = lClsProductos.prProductosDT.codigoProductoColumn.ColumnName
                        .DisplayMember = lClsProductos.prProductosDT.descripcionProductoColumn.ColumnName
                    End With

                Case 4

                    With cboFiltroDato
                        .DataSource = Nothing
                        .Text = Nothing
                        .Items.Clear()
                        .Items.Add("Si")
                        .Items.Add("No")
                    End With

                Case 5
                    With cboFiltroDato
                        .DataSource = Nothing
                        .Text = Nothing
                        .Items.Clear()
                        .Items.Add("Unidad")
                        .Items.Add("Granel")
                        .Items.Add("Servicio")
                    End With
                Case 6
                    With cboFiltroDato
                        .DataSource = Nothing
                        .Text = Nothing
                        .Items.Clear()
                        .Items.Add("Contado")
                        .Items.Add("Crédito")
                    End With
                Case 7
                    ' The combo's value is the IDUsuarioCifrado column and the user name is what
                    ' is displayed.
                    lClsUsuarios.FillDataListadoTodos()

                    With cboFiltroDato
                        .DataSource = lClsUsuarios.prListadoDT
                        .ValueMember = lClsUsuarios.prListadoDT.IDUsuarioCifradoColumn.ColumnName
                        .DisplayMember = lClsUsuarios.prListadoDT.NombUsuarioColumn.ColumnName
                    End With
                Case 8
                    With cboFiltroDato
                        .DataSource = Nothing
                        .Text = Nothing
                        .Items.Clear()
                        .Items.Add("Si")
                        .Items.Add("No")
                    End With
            End Select

        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar datos filtro.", ex)
        End Try

    End Sub
    ''' <summary>
    ''' Validates the year and month typed in txtAnio and txtMes, loads the branch's electronic
    ''' invoices for that month, parses each stored XML, turns each qualifying invoice into an
    ''' ItemReporteMensual and finally writes the generated text to a file the user picks. Nothing
    ''' is written when validation fails, no invoice qualifies or the dialog is cancelled.
    ''' </summary>
    Private Sub ReporteMensualFacturacionElectronica()
        Try
            Dim lClsFacturas As New Facturas(lcnConexion, ProyectoBase.ClaseBase.uTipoConsulta.sinTran)

            Dim lComprobantes As New Comprobante
            Dim lComprobantes2012 As New ComprobanteCFD2012
            Dim lReporteMensual As New ReporteMensual

            Dim lDatosComprobante
            Dim lItemReporteMensual As New ItemReporteMensual


            Dim lDTFacturas As New FacturasDS.FacturasElectronicasDTDataTable
            Dim lIVATot As Decimal = 0.0

            Dim lNombreReporte As String
            Dim lContReporte As String = ""

            Dim objDoc As New Xml.XmlDocument

            ' Val yields 0 for empty or non-numeric text, so a blank year fails this range check
            ' and focus goes back to the box.
            If Val(txtAnio.Text) < 2010 Or Val(txtAnio.Text) > 2099 Then
                mostrarMensaje("Porporcione un año entre 2010 y 2099", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                txtAnio.Focus()
                Exit Sub
            End If

            If Val(txtMes.Text) < 1 Or Val(txtMes.Text) > 12 Then
                mostrarMensaje("Porporcione un mes valido: 1 - 12", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                txtMes.Focus()
                Exit Sub

            End If

            ' The report period is the first day of the chosen month, e.g. year 2015 and month 3
            ' give 1 March 2015; its Month and Year later go into the file name.
            Dim lFecha As New Date(CInt(txtAnio.Text), CInt(txtMes.Text), 1)

            ' A False return from the query shows message 7 and leaves without building a report.
            If lClsFacturas.fillDataReporteMensual(lClsConfiguracionGeneral.prCodigoSucursal, lFecha, lDTFacturas) Then

                For i As Integer = 0 To lDTFacturas.Rows.Count - 1
                    ' The IVA accumulator is reset for each invoice because the loop below adds to
                    ' it.
                    lIVATot = 0
                    ' The same XmlDocument is reused; LoadXml replaces its contents with the
                    ' current invoice, and a root without a version attribute raises an error that
                    ' ends the whole report.
                    objDoc.LoadXml(lDTFacturas.Item(i).factura)
                    Dim elemento As Xml.XmlNode = objDoc.DocumentElement
                    Dim lVersion As String = elemento.Attributes("version").Value

                    ' Only version strings beginning with "2" are reported: exactly "2.0" is
                    ' parsed with Comprobante, any other such as "2.2" with ComprobanteCFD2012,
                    ' and versions like "3.2" are skipped without notice.
                    If lVersion.StartsWith("2") Then
                        If lVersion = "2.0" Then
                            lDatosComprobante = lComprobantes.fnCargarComprobanteXml(lDTFacturas.Item(i).factura)
                        Else
                            lDatosComprobante = lComprobantes2012.fnCargarComprobanteXml(lDTFacturas.Item(i).factura)
                        End If

                        ' A fresh item is created per invoice so each call to AgregarItem receives
                        ' its own object.
                        lItemReporteMensual = New ItemReporteMensual

                        With lDatosComprobante
                            ' Status "V" in any letter case becomes 1, every other status becomes
                            ' 0.
                            lItemReporteMensual.Estatus = IIf(lDTFacturas.Item(i).estatus.ToUpper = "V", 1, 0)
                            lItemReporteMensual.FechaExpedicion = .fecha
                            lItemReporteMensual.Folio = .folio

                            ' Only transfers whose tax is "IVA" are summed, e.g. two IVA transfers
                            ' of 16.00 and 4.00 give 20.00, while other tax types are ignored.
                            For k As Integer = 0 To lDatosComprobante.Impuestos.Traslados.Length - 1
                                If lDatosComprobante.Impuestos.Traslados(k).impuesto = "IVA" Then
                                    lIVATot = CDec(lIVATot + lDatosComprobante.Impuestos.Traslados(k).importe)
                                End If
                            Next
                            lItemReporteMensual.IVA = lIVATot
                            lItemReporteMensual.AñoAprobacion = CLng(.anoAprobacion.ToString)
                            lItemReporteMensual.NoAprobacion = .noAprobacion.ToString
                            lItemReporteMensual.RFC = .Receptor.rfc
                            ' A missing series becomes an empty string instead of Nothing.
                            lItemReporteMensual.Serie = IIf(.serie Is Nothing, "", .serie)
                            ' A voucher type of "ingreso" in any case maps to "I"; any other type
                            ' maps to "E".
                            lItemReporteMensual.TipoComprobante = IIf(.tipoDeComprobante.ToUpper = "INGRESO", "I", "E")
                            lItemReporteMensual.Total = .total
                        End With
                        lReporteMensual.AgregarItem(lItemReporteMensual)
                    End If
                Next

                ' All fetched invoices may have been skipped by the version filter, so this check
                ' catches an empty report before a file is offered.
                If lReporteMensual.Renglones.Length = 0 Then
                    mostrarMensaje("No se encontraron facturas con el esquema de medios propios para generar el reporte", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    Exit Sub
                End If

            Else
                mostrarMensaje(7)
                Exit Sub
            End If

            ' lDatosComprobante still holds the last parsed invoice, so the issuer RFC in the file
            ' name is taken from it; reaching this line means at least one invoice was parsed.
            lNombreReporte = lReporteMensual.fnGenerarNombreReporte(lDatosComprobante.Emisor.rfc, lFecha.Month, lFecha.Year)
            lContReporte = lReporteMensual.fnGeneraReporteMensual

            Dim lDialogoGuardar As New SaveFileDialog

            With lDialogoGuardar
                .Title = "Especifique una ubicación para guardar el archivo"
                .FileName = lNombreReporte
                .Filter = "Archivo de Text *.txt |*.txt| Todos los Archivos *.*|*.*"

                Dim drResult As DialogResult = .ShowDialog()

                ' Cancelling the dialog or leaving the name blank writes nothing and shows no
                ' message.
                If drResult = DialogResult.OK AndAlso .FileName <> "" Then
                    Try
                        ' Using disposes the writer even on error; WriteLine adds a line break
                        ' after the report text, and write errors are shown to the user rather
                        ' than rethrown.
                        Using lSW As New StreamWriter(.FileName)

                            lSW.WriteLine(lContReporte)
                            lSW.Flush()
                            lSW.Close()
                        End Using
                        mostrarMensaje("Archivo de reporte guardado correctamente", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)


                    Catch lerror As Exception
                        mostrarMensaje(lerror.Message, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    End Try
                End If

            End With


        Catch ex As Exception
            Throw New Exception("Error al tratar de generar el reporte mensual", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fetches one row set for the branch and period, takes the daily and monthly averages from
    ''' column 4 of two rows and opens the sales-rhythm report with them as captions and the rows as
    ''' data. Returns False without opening anything when no rows come back.
    ''' </summary>
    Public Function ReporteRitmoDeVentas(ByVal opcion As Integer, ByVal objFormMDI As Form, ByVal Periodo As String, ByVal fecha As Date, ByVal datosGenerales As String, ByVal numeroDias As Integer, ByVal mes As Integer, ByVal anio As Integer) As Boolean
        Dim lResultado As Boolean
        Try
            Dim lNombreReporte As String = "Reporte de Ritmo de Ventas"
            Dim lrdReporte As cnfFrmVisorReportes
            Dim ldtDatosReporte As New VentasDS.ReporteRitmoDeVentasDTDataTable
            Dim lPromedioDia As Double
            Dim lPromedioMes As Double

            lClsVentas.traeDatosReporteRitmoDeVentas(lClsConfiguracionGeneral.prCodigoSucursal, numeroDias, mes, anio, ldtDatosReporte, opcion)

            If ldtDatosReporte.Rows.Count = 0 Then
                Return False
            End If

            ' The daily average comes from the first row and the monthly one from row numeroDias -
            ' 1, so the table needs at least numeroDias rows; fewer makes the index fail and the
            ' error is rethrown wrapped.
            lPromedioDia = "$" & ldtDatosReporte.Rows(0).Item(4)
            lPromedioMes = "$" & ldtDatosReporte.Rows(numeroDias - 1).Item(4)

            Dim lReporte As New venRptRitmoDeVentas

            lrdReporte = New cnfFrmVisorReportes(lcnConexion, lReporte, objFormMDI, lNombreReporte)
            With lrdReporte
                .prReportTextCaption("txtEncabezado") = "Reporte de Ritmo de Ventas"
                .prReportTextCaption("txtAplicacion") = datosGenerales
                .prReportTextCaption("txtFiltroReporte") = Periodo
                ' The format pattern groups thousands and keeps two decimals, e.g. 12345.5 is
                ' shown as 12,345.50.
                .prReportTextCaption("txtPMes") = Format(lPromedioMes, "###,###,##0.#0")
                .prReportTextCaption("txtPD") = Format(lPromedioDia, "###,###,##0.#0")
                ' The data is registered under the table's own name, which the report definition
                ' is expected to use.
                .prReportDataSource(ldtDatosReporte.TableName) = ldtDatosReporte

                ' The group tree and export button are hidden before sbGeneReporte_A_Pantalla
                ' renders the report on screen.
                .prShowGroupTreeButton = False
                .prDisplayGroupTree = False
                .prShowExportButton = False
                .sbGeneReporte_A_Pantalla()
            End With

            lResultado = True
        Catch ex As Exception
            Throw New Exception("Error al tratar de generar el reporte", ex)
        End Try
        Return lResultado
    End Function

    ''' <summary>
    ''' Loads the month's expense rows plus card/cheque, income and outgoing cash totals for the
    ''' branch, user and month, derives cash, total income and profit, and shows them as captions on
    ''' the summary report. Returns False if any of the four queries is empty.
    ''' </summary>
    Public Function ReporteGastosMensual(ByVal opcion As Integer, ByVal objFormMDI As Form, ByVal Periodo As String, ByVal fecha As Date, ByVal datosGenerales As String, ByVal mes As Integer, ByVal anio As String, ByVal fechaMes As Date, codigoUsuario As String) As Boolean
        Dim lResultado As Boolean
        Try
            Dim lNombreReporte As String = "Reporte de Gastos Mensual"
            Dim lrdReporte As cnfFrmVisorReportes
            Dim ldtDatosReporte As New VentasDS.ReporteGastosMesualDTDataTable
            Dim ldtDatosReporteChequesTarjeta As New VentasDS.ReporteGastosTarjetaChequesDTDataTable
            Dim ldtDatosReporteIngresos As New VentasDS.ReporteGastosIngresosDTDataTable
            Dim ldtDatosReporteEgresos As New VentasDS.ReporteGastosEgresosDTDataTable
            Dim lIngresos As Double
            Dim lEgresos As Double
            Dim lMontoEfectivo As Double
            Dim lMontoTarjeta As Double
            Dim lMontoCheque As Double
            Dim lGastos As Double
            Dim lUtilidad As Double
            Dim lTotalIngresos As Double

            lClsVentas.traeDatosReporteGastosMensual(lClsConfiguracionGeneral.prCodigoSucursal, mes, anio, ldtDatosReporte, opcion)
            ' The three calls differ only in the table filled and the final argument 1, 2 or 3.
            lClsVentas.traeDatosReporteGastos(lClsConfiguracionGeneral.prCodigoSucursal, fechaMes, codigoUsuario, ldtDatosReporteChequesTarjeta, 1)
            lClsVentas.traeDatosReporteGastos(lClsConfiguracionGeneral.prCodigoSucursal, fechaMes, codigoUsuario, ldtDatosReporteIngresos, 2)
            lClsVentas.traeDatosReporteGastos(lClsConfiguracionGeneral.prCodigoSucursal, fechaMes, codigoUsuario, ldtDatosReporteEgresos, 3)

            If ldtDatosReporte.Rows.Count = 0 Or ldtDatosReporteChequesTarjeta.Rows.Count = 0 Or ldtDatosReporteIngresos.Rows.Count = 0 Or ldtDatosReporteEgresos.Rows.Count = 0 Then
                Return False
            End If

            ' Compute adds the importe column over all rows; the empty check above ensures each
            ' table has at least one row.
            lIngresos = ldtDatosReporteIngresos.Compute("SUM(importe)", "")
            lEgresos = ldtDatosReporteEgresos.Compute("SUM(importe)", "")
            ' Column 1 of the first row is read as the card amount and column 0 as the cheque
            ' amount.
            lMontoTarjeta = ldtDatosReporteChequesTarjeta.Rows(0).Item(1)
            lMontoCheque = ldtDatosReporteChequesTarjeta.Rows(0).Item(0)
            ' Cash is income minus outgoing cash and profit is total income minus expenses, e.g.
            ' income 10,000 and outgoing 2,500 give cash 7,500; with card 3,000 and cheque 1,000
            ' total income is 11,500, and expenses of 4,000 leave a profit of 7,500.
            lMontoEfectivo = lIngresos - lEgresos
            lTotalIngresos = lMontoEfectivo + lMontoTarjeta + lMontoCheque
            lGastos = ldtDatosReporte.Compute("SUM(monto)", "")
            lUtilidad = lTotalIngresos - lGastos

            ' The summary report receives captions only; no data source is assigned to it.
            Dim lReporte As New venRptGastosConcentrado


            lrdReporte = New cnfFrmVisorReportes(lcnConexion, lReporte, objFormMDI, lNombreReporte)
            With lrdReporte
                .prReportTextCaption("txtEncabezado") = "Reporte de Gastos Mensual"
                .prReportTextCaption("txtAplicacion") = datosGenerales
                .prReportTextCaption("txtFiltroReporte") = Periodo
                ' The dollar sign is part of the pattern, so 7500 is shown as $7,500.00.
                .prReportTextCaption("txtEfectivo") = Format(lMontoEfectivo, "$###,###,##0.#0")
                .prReportTextCaption("txtTarjeta") = Format(lMontoTarjeta, "$###,###,##0.#0")
                .prReportTextCaption("txtCheque") = Format(lMontoCheque, "$###,###,##0.#0")
                .prReportTextCaption("txtGastos") = Format(lGastos, "$###,###,##0.#0")
                .prReportTextCaption("txtUtilidad") = Format(lUtilidad, "$###,###,##0.#0")

                .prShowGroupTreeButton = False
                .prDisplayGroupTree = False
                .prShowExportButton = False
                .sbGeneReporte_A_Pantalla()
            End With

            lResultado = True
        Catch ex As Exception
            Throw New Exception("Error al tratar de generar el reporte", ex)
        End Try
        Return lResultado
    End Function


    ''' <summary>
    ''' Performs the same queries and arithmetic as ReporteGastosMensual but shows the detailed
    ''' report, adds total-income captions and binds the expense rows so each one is listed. Returns
    ''' False if any of the four queries is empty.
    ''' </summary>
    Public Function ReporteGastosMensualDetallado(ByVal opcion As Integer, ByVal objFormMDI As Form, ByVal Periodo As String, ByVal fecha As Date, ByVal datosGenerales As String, ByVal mes As Integer, ByVal anio As String, ByVal fechaMes As Date, codigoUsuario As String) As Boolean
        Dim lResultado As Boolean
        Try
            Dim lNombreReporte As String = "Reporte de Gastos Mensual"
            Dim lrdReporte As cnfFrmVisorReportes

            Dim ldtDatosReporte As New VentasDS.ReporteGastosMesualDTDataTable
            Dim ldtDatosReporteChequesTarjeta As New VentasDS.ReporteGastosTarjetaChequesDTDataTable
            Dim ldtDatosReporteIngresos As New VentasDS.ReporteGastosIngresosDTDataTable
            Dim ldtDatosReporteEgresos As New VentasDS.ReporteGastosEgresosDTDataTable

            Dim lIngresos As Double
            Dim lEgresos As Double

            Dim lMontoEfectivo As Double
            Dim lMontoTarjeta As Double
            Dim lMontoCheque As Double
            Dim lGastos As Double
            Dim lUtilidad As Double
            Dim lTotalIngresos As Double

            lClsVentas.traeDatosReporteGastosMensual(lClsConfiguracionGeneral.prCodigoSucursal, mes, anio, ldtDatosReporte, opcion)
            lClsVentas.traeDatosReporteGastos(lClsConfiguracionGeneral.prCodigoSucursal, fechaMes, codigoUsuario, ldtDatosReporteChequesTarjeta, 1)
            lClsVentas.traeDatosReporteGastos(lClsConfiguracionGeneral.prCodigoSucursal, fechaMes, codigoUsuario, ldtDatosReporteIngresos, 2)
            lClsVentas.traeDatosReporteGastos(lClsConfiguracionGeneral.prCodigoSucursal, fechaMes, codigoUsuario, ldtDatosReporteEgresos, 3)

            If ldtDatosReporte.Rows.Count = 0 Or ldtDatosReporteChequesTarjeta.Rows.Count = 0 Or ldtDatosReporteIngresos.Rows.Count = 0 Or ldtDatosReporteEgresos.Rows.Count = 0 Then
                Return False
            End If

            lIngresos = ldtDatosReporteIngresos.Compute("SUM(importe)", "")
            lEgresos = ldtDatosReporteEgresos.Compute("SUM(importe)", "")

            lMontoTarjeta = ldtDatosReporteChequesTarjeta.Rows(0).Item(1)
            lMontoCheque = ldtDatosReporteChequesTarjeta.Rows(0).Item(0)

            lMontoEfectivo = lIngresos - lEgresos
            lTotalIngresos = lMontoEfectivo + lMontoTarjeta + lMontoCheque

            lGastos = ldtDatosReporte.Compute("SUM(monto)", "")

            lUtilidad = lTotalIngresos - lGastos

            Dim lReporte As New venRptGastos

            lrdReporte = New cnfFrmVisorReportes(lcnConexion, lReporte, objFormMDI, lNombreReporte)
            With lrdReporte
                .prReportTextCaption("txtEncabezado") = "Reporte de Gastos Mensual"
                .prReportTextCaption("txtAplicacion") = datosGenerales
                .prReportTextCaption("txtFiltroReporte") = Periodo
                .prReportTextCaption("txtEfectivo") = Format(lMontoEfectivo, "$###,###,##0.#0")
                .prReportTextCaption("txtTarjeta") = Format(lMontoTarjeta, "$###,###,##0.#0")
                .prReportTextCaption("txtCheque") = Format(lMontoCheque, "$###,###,##0.#0")
                ' Both txtTotalIngresos and txtIngresos receive the same total income value.
                .prReportTextCaption("txtTotalIngresos") = Format(lTotalIngresos, "$###,###,##0.#0")
                .prReportTextCaption("txtIngresos") = Format(lTotalIngresos, "$###,###,##0.#0")
                .prReportTextCaption("txtGastos") = Format(lGastos, "$###,###,##0.#0")
                .prReportTextCaption("txtTotalUtilidad") = Format(lUtilidad, "$###,###,##0.#0")


                ' Binding the expense table is what gives the detailed report its rows, unlike the
                ' summary version.
                .prReportDataSource(ldtDatosReporte.TableName) = ldtDatosReporte

                .prShowGroupTreeButton = False
                .prDisplayGroupTree = False
                .prShowExportButton = False
                .sbGeneReporte_A_Pantalla()
            End With

            lResultado = True
        Catch ex As Exception
            Throw New Exception("Error al tratar de generar el reporte", ex)
        End Try
        Return lResultado
    End Function


End Class
