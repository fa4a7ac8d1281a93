' Implements part of the sales-report form: product filters, a benefits-program conciliation
' report, and three buttons that write conciliation text files for electronic services.
' ReporteProgramasBeneficios loads rows through lClsVentas into a typed table and shows them in a
' report viewer only when rows exist. The three file handlers share one flow: take the day from
' dtpDLConciliacion, fill a typed table through lclsServicios, ask for a save path whose default
' name is built from that day, and let lclsServicios write the file. They show message 177 when no
' rows come back and message 178 after a successful write. The other handlers block typing in
' combo boxes and enable the option group for the selected report radio button.
Imports ModuloVentas
Imports ModuloVentas.VentasDS
Imports ModuloCatalogos
Imports ModuloCatalogos.ProductosDS
Imports CrystalDecisions.CrystalReports.Engine
Imports BelvoVio.cnfConstantes
Imports System.Drawing.Printing
Imports ModuloVentas.ServiciosDS

Partial Public Class cajFrmRptVentas
    Inherits cnfFrmBase


#Region "Declaraciones"
    ''' <summary>
    ''' Report sections numbered from 1, so each later member is one more than the one before:
    ''' ReporteDevoluciones is 2 and ReporteRitmoDeVentas is 11.
    ''' </summary>
    Private Enum SeccionReporte
        ReporteVentas = 1
        ReporteDevoluciones
        ReporteUtilidad
        ReporteSeguimiento
        ReporteFactuas
        ReporteMensualFacturasElectronicas
        ReporteVentasProgramaBeneficios
        ReporteListadoFacturas
        ReporteProductosMasVendidos
        ReporteServiciosElectronicos
        ReporteRitmoDeVentas
    End Enum

#End Region

    ''' <summary>
    ''' Binds cboFiltroDato to the product listing for the current branch
    ''' (lClsConfiguracionGeneral.prCodigoSucursal). The value is the product code and the text
    ''' shown is the description.
    ''' </summary>
    Private Sub llenarFiltroProductos(ByVal opcion As Integer, ByVal cboFiltroDato As ComboBox)
        Try

            Dim dtPro As New ProductosDS.ListadoConsultaDTDataTable
            ' The listing is fetched into a new local table on every call, so calling this again
            ' rebinds the combo to fresh data rather than adding rows.
            lClsProductos.FillDataListadoProductos(0, 1, lClsConfiguracionGeneral.prCodigoSucursal, dtPro, 1)
            With cboFiltroDato
                .DataSource = dtPro
                ' The column names come from lClsProductos.prProductosDT, not from dtPro, so
                ' binding only works while the listing table has columns with those same names.
                .ValueMember = lClsProductos.prProductosDT.codigoProductoColumn.ColumnName
                .DisplayMember = lClsProductos.prProductosDT.descripcionProductoColumn.ColumnName
            End With

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Marking every key as handled stops typed text, so a value can only be chosen from the list.
    ''' </summary>
    Private Sub cboFiltro1PB_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboFiltro1PB.KeyPress
        Try
            e.Handled = True
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns False when the query finds no rows, so the caller can tell "nothing to show" apart
    ''' from a shown report. Returns True after the viewer has been filled and displayed.
    ''' </summary>
    Function ReporteProgramasBeneficios(ByVal objFormMDI As Form, ByVal fechaInicial As Date, ByVal fechaFinal As Date, ByVal Aplicacion As String,
                                        ByVal fechaActual As Date, ByVal rangoFechas As String, _
                                        ByVal agrupador1 As Byte, ByVal agrupador2 As Byte, ByVal codigoproducto As Integer) As Boolean
        Try
            Dim dt As New VentasDS.ReporteCirculoSDTDataTable
            Dim rptrVP As New venRptProgramaBeneficios
            ' The viewer and report are created before the data is known, which is why the empty
            ' branch below must dispose both.
            Dim frm As New cnfFrmVisorReportes(lcnConexion, rptrVP, objFormMDI, "Reporte de conciliación")
            ' Fills dt for the branch and date range. The two agrupador bytes and codigoproducto
            ' are passed through unchanged, so the grouping and product filter are decided
            ' entirely inside TraeDatosReporteConciliacionCirculoSalud.
            lClsVentas.TraeDatosReporteConciliacionCirculoSalud(lClsConfiguracionGeneral.prCodigoSucursal, fechaInicial, fechaFinal, dt, agrupador1, agrupador2, codigoproducto, 1)

            If dt.Rows.Count = 0 Then
                frm.Dispose()
                rptrVP.Dispose()
                Return False
            Else
                With frm
                    ' The key "ReporteCirculoSDT" must match the data source name the report
                    ' expects, or the report gets no rows.
                    .prReportDataSource("ReporteCirculoSDT") = dt
                    .prShowGroupTreeButton = False
                    .prDisplayGroupTree = False
                    .prShowExportButton = False
                    .prUserName = "Yo"
                    .prEmpresaName = Aplicacion
                    ' The txtEncabezado, txtAplicacion and txtFiltroReporte keys name text objects
                    ' in the report. The date-range text in rangoFechas is shown as the filter
                    ' line.
                    .prReportTextCaption("txtEncabezado") = "Reporte de conciliación"
                    .prReportTextCaption("txtAplicacion") = Aplicacion
                    .prReportTextCaption("txtFiltroReporte") = rangoFechas
                    frm.sbGeneReporte_A_Pantalla()

                End With
                Return True
            End If

        Catch ex As Exception
            ' Any failure, including one raised while loading data, is rethrown with the original
            ' exception kept as InnerException for the caller to show.
            Throw New Exception("Error al tratar de generar el reporte de devoluciones.", ex)
        End Try
    End Function

   
    Private Sub cboProveedoresTAE_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboProveedoresTAE.KeyDown
        Try

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Taken together, the three checks mark every key except Backspace as handled, so the user
    ''' cannot type into the combo. The Asc test is nonzero for any non-Backspace character.
    ''' Backspace is the only key that passes, and it resets the filter.
    ''' </summary>
    Private Sub cboProveedoresTAE_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboProveedoresTAE.KeyPress
        Try
            If IsNumeric(e.KeyChar()) Then
                e.Handled = True
            End If

            If Not IsNumeric(e.KeyChar()) And e.KeyChar() <> ChrW(Keys.Back) Then
                e.Handled = True
            End If

            If Asc(e.KeyChar()) And e.KeyChar() <> ChrW(Keys.Back) Then
                e.Handled = True
            End If

            If e.KeyChar() = ChrW(Keys.Back) Then
                cboProveedoresTAE.SelectedIndex = -1
                cboProveedoresTAE.Text = "Todos"
            End If

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the Datalogic conciliation file for the day picked in dtpDLConciliacion. If the save
    ''' dialog is cancelled, resultado stays False and no message is shown.
    ''' </summary>
    Private Sub btnConciliacionDatalogic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConciliacionDatalogic.Click
        Try
            Dim _Year, _Month, _Day, _nombreArchivo, _mensaje As String
            Dim vSaveFileDialog As New SaveFileDialog
            Dim vSaveFileDialog1 As New SaveFileDialog
            Dim dt As New ConciliacionDatalogicDTDataTable
            _Year = dtpDLConciliacion.Value.Year
            ' The month and day are padded to two digits so the file name has a fixed width. For
            ' example, day 5 and month 3 give "05" and "03", so the default name is "MU_TE0503"
            ' followed by the four-digit year and ".txt".
            _Month = dtpDLConciliacion.Value.Month.ToString().PadLeft(2, "0")
            _Day = dtpDLConciliacion.Value.Day.ToString().PadLeft(2, "0")
            _mensaje = ""
            dt.Clear()
            ' The transaction timestamp is read once, before the query, so every value written to
            ' the file carries the same time.
            Dim fechaHoraTransaccion As Date = lClsConfiguracionGeneral.FechaActual(ProyectoBase.ClaseBase.uTipoFecha.FechaHora)
            lclsServicios.ConciliacionDatalogic(dtpDLConciliacion.Value, dt, ServiciosElectronicos.eProveedoresServiciosElectronicos.Datalogic, ServiciosElectronicos.eTipoConciliacionServiciosElectronicos.Datalogic)

            Dim total_importe As Double = 0.0
            Dim total As String = ""
            Dim resultado As Boolean = False
            Dim filaPro As ConciliacionDatalogicDTRow
            If dt.Rows.Count > 0 Then
                With vSaveFileDialog1
                    .Title = "Especifique una ubicación para guardar el archivo"
                    .FileName = "MU_TE" & _Day & _Month & _Year & ".txt"
                    .Filter = "Archivo de Text *.txt |*.txt| Todos los Archivos *.*|*.*"

                    Dim ret As DialogResult = vSaveFileDialog1.ShowDialog()
                    If ret = DialogResult.OK Then
                        Dim Nombre_archivo As String = vSaveFileDialog1.FileName
                        _nombreArchivo = Nombre_archivo
                        If _nombreArchivo <> "" Then

                            Try
                                Dim cant_reg As Integer = dt.Rows.Count
                                For Each filaPro In dt
                                    ' Importe is summed over every returned row. For rows of 10.5
                                    ' and 4.5, total_importe is 15.
                                    total_importe += filaPro.Importe
                                Next
                                ' The Double total is turned into text by an implicit conversion
                                ' that uses the current culture's number format. That string is
                                ' what CrearArchivoConciliacionDatalogic receives.
                                total = total_importe
                                resultado = lclsServicios.CrearArchivoConciliacionDatalogic(fechaHoraTransaccion, total, vSaveFileDialog1.FileName, dt)
                            Catch ex As Exception
                                mostrarMensaje(ex.Message, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                            End Try
                        End If
                    End If
                End With
            Else
                ' Message 177 is shown when the provider has no rows for the chosen day. Returning
                ' here skips the dialog and the success check.
                mostrarMensaje(177)
                Return
            End If

            If resultado Then
                mostrarMensaje(178)

            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub pnlFiltroDev_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlFiltroDev.Paint

    End Sub

    ''' <summary>
    ''' Blocks typing so the year can only be picked from the list.
    ''' </summary>
    Private Sub cboRVAnio_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboRVAnio.KeyPress
        Try
            e.Handled = True
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Blocks typing so the month can only be picked from the list.
    ''' </summary>
    Private Sub cboRVMes_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboRVMes.KeyPress
        Try
            e.Handled = True
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same flow as the Datalogic button, but queries with the IVAN provider and
    ''' conciliation type and uses a "3V_" file prefix. No total is computed here, because
    ''' CrearArchivoConciliacion3VyServyTAE receives only the timestamp, path and table.
    ''' </summary>
    Private Sub btn3VDigitalConciliacion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn3VDigitalConciliacion.Click
        Try
            Dim vSaveFileDialog As New SaveFileDialog
            Dim vSaveFileDialog1 As New SaveFileDialog
            Dim resultado As Boolean
            Dim total_importe As Double = 0.0
            Dim _cantregs As Integer
            Dim _ds As New Conciliacion3VServyTAEDataTable
            Dim _Year, _Month, _Day, _mensaje As String
            _Year = dtpDLConciliacion.Value.Year
            _Month = dtpDLConciliacion.Value.Month.ToString().PadLeft(2, "0")
            _Day = dtpDLConciliacion.Value.Day.ToString().PadLeft(2, "0")
            _mensaje = ""
            _ds.Clear()
            Dim fechaHoraTransaccion As Date = lClsConfiguracionGeneral.FechaActual(ProyectoBase.ClaseBase.uTipoFecha.FechaHora)
            ' This handler and btnServyTAEConciliacion_Click call the same query and writer. Only
            ' the provider and conciliation enums passed here decide which service's rows come
            ' back.
            lclsServicios.Conciliacion3VDigitalServyTAE(dtpDLConciliacion.Value, _ds, ServiciosElectronicos.eProveedoresServiciosElectronicos.IVAN, ServiciosElectronicos.eTipoConciliacionServiciosElectronicos.IVAN)
            If _ds.Rows.Count > 0 Then

                With vSaveFileDialog1
                    .Title = "Especifique una ubicación para guardar el archivo"
                    .FileName = "3V_" & _Day & _Month & _Year & ".TXT"
                    .Filter = "Archivo de Text *.txt |*.txt| Todos los Archivos *.*|*.*"
                    Dim ret As DialogResult = vSaveFileDialog1.ShowDialog()
                    If ret = DialogResult.OK Then
                        Dim Nombre_archivo As String = vSaveFileDialog1.FileName
                        If Nombre_archivo <> "" Then
                            Try
                                _cantregs = _ds.Rows.Count
                                resultado = lclsServicios.CrearArchivoConciliacion3VyServyTAE(fechaHoraTransaccion, vSaveFileDialog1.FileName, _ds)
                            Catch ex As Exception
                                mostrarMensaje(ex.Message, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                            End Try
                        End If
                    End If
                End With
            Else
                mostrarMensaje(177)
                Return
            End If
            If resultado Then
                mostrarMensaje(178)
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Same flow as btn3VDigitalConciliacion_Click, but with the TELCO provider and conciliation
    ''' type and an "SV_" file prefix. Both handlers read their day from dtpDLConciliacion.
    ''' </summary>
    Private Sub btnServyTAEConciliacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnServyTAEConciliacion.Click
        Try
            Dim vSaveFileDialog As New SaveFileDialog
            Dim vSaveFileDialog1 As New SaveFileDialog
            Dim resultado As Boolean
            Dim total_importe As Double = 0.0
            Dim _cantregs As Integer
            Dim _ds As New Conciliacion3VServyTAEDataTable
            Dim _Year, _Month, _Day, _mensaje As String
            _Year = dtpDLConciliacion.Value.Year
            _Month = dtpDLConciliacion.Value.Month.ToString().PadLeft(2, "0")
            _Day = dtpDLConciliacion.Value.Day.ToString().PadLeft(2, "0")
            _mensaje = ""
            _ds.Clear()
            Dim fechaHoraTransaccion As Date = lClsConfiguracionGeneral.FechaActual(ProyectoBase.ClaseBase.uTipoFecha.FechaHora)
            lclsServicios.Conciliacion3VDigitalServyTAE(dtpDLConciliacion.Value, _ds, ServiciosElectronicos.eProveedoresServiciosElectronicos.TELCO, ServiciosElectronicos.eTipoConciliacionServiciosElectronicos.TELCO)
            If _ds.Rows.Count > 0 Then

                With vSaveFileDialog1
                    .Title = "Especifique una ubicación para guardar el archivo"
                    .FileName = "SV_" & _Day & _Month & _Year & ".TXT"
                    .Filter = "Archivo de Text *.txt |*.txt| Todos los Archivos *.*|*.*"
                    Dim ret As DialogResult = vSaveFileDialog1.ShowDialog()
                    If ret = DialogResult.OK Then
                        Dim Nombre_archivo As String = vSaveFileDialog1.FileName
                        If Nombre_archivo <> "" Then
                            Try
                                _cantregs = _ds.Rows.Count
                                resultado = lclsServicios.CrearArchivoConciliacion3VyServyTAE(fechaHoraTransaccion, vSaveFileDialog1.FileName, _ds)
                            Catch ex As Exception
                                mostrarMensaje(ex.Message, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                            End Try
                        End If
                    End If
                End With
            Else
                mostrarMensaje(177)
                Return
            End If
            If resultado Then
                mostrarMensaje(178)
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' CheckedChanged fires both when the radio is selected and when another one takes over, so the
    ''' expense group is enabled and disabled in step with the selection.
    ''' </summary>
    Private Sub rdbReporteGastos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbReporteGastos.CheckedChanged
        Try
            If rdbReporteGastos.Checked = False Then
                Me.groupReporteGastos.Enabled = False
            Else
                Me.groupReporteGastos.Enabled = True
                txtAnoConfiguracionGastos.Focus()
                ' Selecting the expense report resets the month combo to its first item and picks
                ' the detailed option, so each new selection starts from the same defaults.
                Me.cboVUMes.SelectedIndex = 0
                optDetalladoGastos.Checked = True
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Enables the sales-profit option group only while its radio button is selected.
    ''' </summary>
    Private Sub rdbReporteVentasUtilidad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbReporteVentasUtilidad.CheckedChanged
        Try
            If rdbReporteVentasUtilidad.Checked = False Then
                Me.groupReporteVentasUtilidad.Enabled = False
            Else
                Me.groupReporteVentasUtilidad.Enabled = True
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtAnoConfiguracionGastos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAnoConfiguracionGastos.KeyPress
        Try
            lClsBase.CampoNumerico(e.KeyChar, "")
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' An empty year is accepted and left empty. Any other trimmed length than 4 clears the text
    ''' and Tag and puts focus back, so a three-character entry such as "202" is wiped rather than
    ''' kept.
    ''' </summary>
    Private Sub txtAnoConfiguracionGastos_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtAnoConfiguracionGastos.Validating
        Try
            If Me.txtAnoConfiguracionGastos.Text.Trim = "" Then
                Return
            End If
            If Me.txtAnoConfiguracionGastos.Text.Trim.Length <> 4 Then
                mostrarMensaje("Proporcione un año correcto a 4 dígitos", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                Me.txtAnoConfiguracionGastos.Text = ""
                Me.txtAnoConfiguracionGastos.Tag = ""
                Me.txtAnoConfiguracionGastos.Focus()
            End If
        Catch ex As Exception
            mostrarMensaje(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Every key is marked as handled and KeyChar is replaced by Chr(0), so nothing typed reaches
    ''' the combo. The month can only be changed by picking from the list.
    ''' </summary>
    Private Sub cboVUMes_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboVUMes.KeyPress
        Try
            If IsNumeric(e.KeyChar()) Then
                e.Handled = True
            End If
            If Not IsNumeric(e.KeyChar()) Then
                e.Handled = True
            End If
            If Asc(e.KeyChar()) Then
                e.Handled = True
            End If
            e.KeyChar = Chr(0)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
End Class
