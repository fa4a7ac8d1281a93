' Implements the search, navigation and lot-validation side of the purchase-returns form. A search
' fills ComprasDS through lClsCompras.FillData and binds it to a header grid and a detail grid
' that follows the selected header row. btnDevolver checks the selected purchase's return state
' before loading it with traeDatosCompra. Product codes typed in txtConsultaProducto are resolved
' and passed to BuscaProducto and then Calculos. Before saving, validaLotesCaducidad cross-checks
' DevolucionesDS against the lot rows held in ldtExistenciasLote. State shared across handlers
' includes ComprasDS, the selected supplier fields and the lSuprimeProducto delete flag.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Partial Public Class comFrmComprasDevoluciones
    Inherits cnfFrmBase

#Region "Funciones Internas"

    ''' <summary>
    ''' Runs in two passes and returns False at the first problem, after showing a message. The
    ''' first pass makes sure every return line has lot rows. The second pass checks each lot row
    ''' against inventory stock. Any exception, including one raised while showing a message, is
    ''' wrapped and rethrown, so the caller must handle it.
    ''' </summary>
    Private Function validaLotesCaducidad() As Boolean
        Try
            Dim lDrLotes() As ModuloInventarios.InventariosLoteDS.ExistenciasLoteDTRow
            Dim lclsInvLotes As ModuloInventarios.InventariosLote
            Dim lErrorAlAgregarLotes As Boolean
            Dim lcantidad As Double
            Dim lFactor As Short
            Dim i As Integer
            Dim lDevolucionRow As ModuloCompras.DevolucionesDS.DevolucionDTRow()
            Dim lDescripcionProd As String


            lErrorAlAgregarLotes = False
            'para verificar si hay productos que no tiene los lotes capturados
            For i = 0 To DevolucionesDS.DevolucionDT.Rows.Count - 1
                ' The line's related code is trimmed before it is matched against
                ' codigoRelacionado. Only when no lot rows exist is agregarLotesCaducidad tried,
                ' so the And-Also keeps existing captures from being added again.
                If ldtExistenciasLote.Select("codigoRelacionado='" & DevolucionesDS.DevolucionDT(i).CodRelacionado.Trim & "'").Length = 0 _
                AndAlso Not agregarLotesCaducidad(DevolucionesDS.DevolucionDT(i).Codigo, DevolucionesDS.DevolucionDT(i).CodRelacionado, DevolucionesDS.DevolucionDT(i).Cantidad, False, lErrorAlAgregarLotes) Then
                    ' A False result alone is not an error here. The method only aborts when the
                    ' flag passed to agregarLotesCaducidad also reads True afterwards.
                    If lErrorAlAgregarLotes Then
                        mostrarMensaje(cnfFrmMensajes.titulosMensaje.ErrorLoteCaducidadIncompleto)
                        Return False
                    End If

                End If

            Next
            'para verificar si los lotes capturados tiene existencia suficiente
            lclsInvLotes = New ModuloInventarios.InventariosLote(lcnConexion)
            For fila As Integer = 0 To ldtExistenciasLote.Rows.Count - 1

                ' fillData loads the lot by product, related code, branch, lot number and expiry.
                ' If it finds nothing, the Else branch reports a missing lot.
                If lclsInvLotes.fillData(ldtExistenciasLote(fila).codigoProducto, ldtExistenciasLote(fila).codigoRelacionado, ldtExistenciasLote(fila).codigoSucursal, _
                            ldtExistenciasLote(fila).numeroLote, ldtExistenciasLote(fila).fechaCaducidad) Then
                    'para saber si hay productos repedidos
                    ldtExistenciasLote.AcceptChanges()
                    ' Gathers every captured row for the same product and lot number, across all
                    ' related codes, so a lot split over several presentations is checked as one
                    ' total.
                    lDrLotes = ldtExistenciasLote.Select("codigoProducto = " & ldtExistenciasLote(fila).codigoProducto & " AND numeroLote='" & ldtExistenciasLote(fila).numeroLote & "'")
                    lcantidad = 0
                    For ii As Integer = 0 To lDrLotes.Length - 1
                        lFactor = 1

                        ' Converts each row to base units by the unit value of its related code,
                        ' or by 1 if the code is not found. For example, 2 of a code with unit 12
                        ' plus 5 of an unknown code gives 2*12 + 5*1 = 29.
                        If lClsProductos.fillData(lDrLotes(ii).codigoRelacionado) Then
                            lFactor = lClsProductos.prProductosCodigosDT(0).unidad
                        End If
                        lcantidad = lcantidad + (lDrLotes(ii).existenciaActual * lFactor)
                    Next

                    ' Compares against prExistenciaActual as loaded by the fillData call above. In
                    ' the example, a lot stock of 20 fails with 29 requested. The product code in
                    ' the message comes from whatever lClsProductos last loaded in the inner loop.
                    If lcantidad > lclsInvLotes.prExistenciaActual Then
                        mostrarMensaje("No hay existencia suficiente del lote '" & ldtExistenciasLote(fila).numeroLote & "' del producto '" & lClsProductos.prUnRegistro(ModuloCatalogos.Productos.campo.codRelacionado).ToString _
                                      & "' para la salida, verificar la captura de lotes", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        Return False
                    End If
                Else
                    lDescripcionProd = ""
                    ' Looks up a description for the message from the first return line with that
                    ' product code. If there is none, the text stays empty.
                    lDevolucionRow = DevolucionesDS.DevolucionDT.Select("Codigo=" & ldtExistenciasLote(fila).codigoProducto)
                    If lDevolucionRow.Length > 0 Then
                        lDescripcionProd = lDevolucionRow(0).Descripcion
                    End If
                    mostrarMensaje("No existe el lote '" & ldtExistenciasLote(fila).numeroLote & "' para la salida del producto '" & lDescripcionProd & "', verificar la captura de lotes", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    Return False
                End If
            Next
            Return True
        Catch ex As Exception
            Throw New Exception("Error al validar los lotes y caducidad", ex)

        End Try
    End Function

#End Region

#Region "Botones"

    Private Sub btnBuscar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Try

            Dim lcontrol As Windows.Forms.Control
            ' Shows only the listing panel. InicializaObjetos runs once for every other panel
            ' found, not once overall.
            For Each lcontrol In Controls
                If TypeOf lcontrol Is Panel Then
                    If lcontrol.Name = "pnlListadoDevoluciones" Then
                        lcontrol.Visible = True
                    Else
                        lcontrol.Visible = False

                        InicializaObjetos()
                    End If
                End If
            Next

            Dim lBoolCambiosPendientes As Boolean = False
            Dim lBoolGuardadoCorrecto As Boolean = False
            Dim lBandConti As Boolean = False
            Dim lBandRadioSeleccionado As Boolean = False
            Dim lBandTresMeses As Boolean = False
            Dim lMensaje As String = String.Empty
            Dim lcapturaDescripcion As String = ""
            Dim lcapturaCaja As String = ""
            ' This value stays as the window when no period radio button is checked.
            Dim lfechaIni As Date = #1/1/1900#
            Dim lfechaFin As Date = #1/1/1900#

            HabilitarBotones(pnlListadoDevoluciones.Visible)
            lBandConti = rbSemana.Checked
            lBandRadioSeleccionado = rbMes.Checked
            lBandTresMeses = rb3Meses.Checked

            ' The three-month window starts on the first day of the month two months back. January
            ' gives November 1 of the previous year, February gives December 1 of the previous
            ' year, and March 15 gives January 1 of the same year through the Else branch.
            If lBandTresMeses Then
                lfechaFin = Now
                If Month(Now) < 3 Then
                    If Month(Now) = 1 Then
                        lfechaIni = New Date(Year(Now) - 1, 11, 1)
                    ElseIf Month(Now) = 2 Then
                        lfechaIni = New Date(Year(Now) - 1, 12, 1)
                    Else
                        lfechaIni = New Date(Year(Now) - 1, Month(Now) - 2, 1)
                    End If
                Else
                    lfechaIni = New Date(Year(Now), Month(Now) - 2, 1)
                End If
            ElseIf lBandRadioSeleccionado Then
                ' Month: from the first day of the current month up to now. Week: from the same
                ' moment seven days earlier up to now.
                lfechaIni = New Date(Year(Now), Month(Now), 1)
                lfechaFin = Now
            ElseIf lBandConti Then
                lfechaFin = Now
                lfechaIni = lfechaFin.AddDays(-7)
            End If
            lblEncabezadoForma.Text = Me.Text & " - Listado"
            If txtFiltro.Text.Trim.Length > 0 Then
                ' When the filter text equals column 1 of the current quick-search row, the row is
                ' taken as a supplier pick. Its code in column 0 and its name are kept in the form
                ' fields.
                If txtFiltro.Text = grdConsultaRapida.Item(grdConsultaRapida.Row, 1) Then

                    lcodigoProveedor = grdConsultaRapida.Item(grdConsultaRapida.Row, 0)
                    lnombreProveedor = grdConsultaRapida.Item(grdConsultaRapida.Row, 1)
                    txtFiltro.Value = grdConsultaRapida.Item(grdConsultaRapida.Row, 1)
                    grdConsultaRapida.Visible = False
                    If lcodigoProveedor > 0 Then
                        ' Searches the date window for that supplier in this branch, with the last
                        ' argument set to 1.
                        ComprasDS = lClsCompras.FillData(lfechaIni, lfechaFin, lcodigoProveedor, lClsConfiguracionGeneral.prCodigoSucursal, "", "", 1)
                    Else
                        ComprasDS = lClsCompras.FillData(lfechaIni, lfechaFin, 0, lClsConfiguracionGeneral.prCodigoSucursal, "", "", 1)
                    End If
                    ' On an empty result, both tables and both grids are cleared, message 27 is
                    ' shown and the supplier selection is reset, so the next search starts without
                    ' a supplier.
                    If ComprasDS.ListadoComprasCab.Rows.Count = 0 Then
                        ComprasDS.ListadoComprasCab.Rows.Clear()
                        ComprasDS.ListadoComprasDet.Rows.Clear()
                        grdListadoCompras.Splits(0).Rows.Clear()
                        grdListadoCompras.Refresh()
                        grdDetalleCompra.Splits(0).Rows.Clear()
                        grdDetalleCompra.Refresh()
                        mostrarMensaje(27)
                        lcodigoProveedor = 0
                        lnombreProveedor = ""
                        txtFiltro.Value = ""
                        txtFiltro.Focus()
                        Exit Sub
                    End If

                    grdListadoCompras.DataSource = ComprasDS
                    grdListadoCompras.DataMember = "ListadoComprasCab"
                    grdDetalleCompra.DataSource = ComprasDS
                    ' The detail grid is bound through the relation path, so it shows only the
                    ' lines of the header row selected in grdListadoCompras.
                    grdDetalleCompra.DataMember = "ListadoComprasCab.ListadoComprasCab_ListadoComprasDet"
                    FormatoGridListadoCompras()
                    FormatoGridDetalleCompras()
                    If txtFiltro.Focused = True Or txtFiltro.Text.Trim.Length = 0 Then
                        grdListadoCompras.Focus()
                        grdListadoCompras.Row = 0
                    Else
                        txtFiltro.Focus()
                        txtFiltro.SelectAll()
                    End If
                    Exit Sub

                Else
                    ' Filter text that did not come from the quick-search grid is searched as free
                    ' text for today only, with the last argument set to 2. Empty filter text goes
                    ' through the call below with 1.
                    ComprasDS = lClsCompras.FillData(CDate(Date.Now), CDate(Date.Now), 0, lClsConfiguracionGeneral.prCodigoSucursal, "", txtFiltro.Text, 2)
                End If
            Else
                ComprasDS = lClsCompras.FillData(CDate(Date.Now), CDate(Date.Now), 0, lClsConfiguracionGeneral.prCodigoSucursal, "", txtFiltro.Text, 1)
            End If

            ' Fallback: if the text search finds nothing, the date window is searched again with
            ' no supplier and no text. The grids are cleared and message 27 shown only if that
            ' search is also empty.
            If ComprasDS.ListadoComprasCab.Rows.Count = 0 Then
                ComprasDS = lClsCompras.FillData(lfechaIni, lfechaFin, 0, lClsConfiguracionGeneral.prCodigoSucursal, "", "", 1)
                If ComprasDS.ListadoComprasCab.Rows.Count = 0 Then
                    ComprasDS.ListadoComprasCab.Rows.Clear()
                    ComprasDS.ListadoComprasDet.Rows.Clear()
                    grdListadoCompras.Splits(0).Rows.Clear()
                    grdListadoCompras.Refresh()
                    grdDetalleCompra.Splits(0).Rows.Clear()
                    grdDetalleCompra.Refresh()
                    mostrarMensaje(27)
                    Exit Sub
                Else
                    grdListadoCompras.DataSource = ComprasDS
                    grdListadoCompras.DataMember = "ListadoComprasCab"
                    grdDetalleCompra.DataSource = ComprasDS
                    grdDetalleCompra.DataMember = "ListadoComprasCab.ListadoComprasCab_ListadoComprasDet"
                    FormatoGridListadoCompras()
                    FormatoGridDetalleCompras()
                    If txtFiltro.Focused = True Or txtFiltro.Text.Trim.Length = 0 Then
                        grdListadoCompras.Focus()
                        grdListadoCompras.Row = 0
                    Else
                        txtFiltro.Focus()
                        txtFiltro.SelectAll()
                    End If
                    Exit Sub
                End If

            Else
                grdListadoCompras.DataSource = ComprasDS
                grdListadoCompras.DataMember = "ListadoComprasCab"
                grdDetalleCompra.DataSource = ComprasDS
                grdDetalleCompra.DataMember = "ListadoComprasCab.ListadoComprasCab_ListadoComprasDet"
                FormatoGridListadoCompras()
                FormatoGridDetalleCompras()
                ' In this path, focus goes to the grid only when the filter box has focus. There
                ' is no empty-text test here, unlike the other two binding paths.
                If txtFiltro.Focused = True Then
                    grdListadoCompras.Focus()
                    grdListadoCompras.Row = 0
                Else
                    txtFiltro.Focus()
                    txtFiltro.SelectAll()

                End If
            End If

        Catch ex As Exception
            ' Errors are shown to the user rather than rethrown.
            mostrarMensaje(ex)
        End Try

    End Sub


    ''' <summary>
    ''' F11 is ignored here and in the product box handlers. Exceptions in this handler are
    ''' swallowed silently.
    ''' </summary>
    Private Sub comFrmComprasDevoluciones_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.F11 Then Exit Sub
            If pnlListadoDevoluciones.Visible Then
                Select Case e.KeyCode
                    Case Keys.F6
                        btnDevolver_Click(sender, e)
                    ' F5 cycles the period: week to month to three months and back to week. When
                    ' none is checked, nothing changes.
                    Case Keys.F5
                        If rbSemana.Checked = True Then
                            rbMes.Checked = True
                        ElseIf rbMes.Checked = True Then
                            rb3Meses.Checked = True
                        ElseIf rb3Meses.Checked = True Then
                            rbSemana.Checked = True
                        End If

                    Case Keys.F3
                        btnBuscar_Click(sender, e)
                End Select
            End If

            If pnlCapturaDevolucion.Visible Then

                ' Any key except the arrows moves focus to the product box and disables the
                ' buttons. F4 and Delete have empty cases, so they get only that focus change;
                ' their behaviour lives in txtConsultaProducto_PreviewKeyDown.
                If e.KeyCode <> Keys.Up And e.KeyCode <> Keys.Down Then
                    txtConsultaProducto.Focus()
                    HabilitarBotones(False)

                    Select Case e.KeyCode
                        Case Keys.F3
                            btnBuscar_Click(sender, e)
                        Case Keys.F4
                        Case Keys.Delete
                        Case Keys.F12
                            'llama el evento del boton guardar para guardar la devolucion
                            btnGuardar_Click(sender, e)
                    End Select

                End If

            End If

        Catch ex As Exception

        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Both panels are stacked at the same spot under the header, full form width and 565 high.
    ''' Only the listing is visible at start, and the other handlers toggle between them.
    ''' </summary>
    Private Sub comFrmComprasDevoluciones_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        pnlListadoDevoluciones.Visible = True
        pnlCapturaDevolucion.Visible = False
        lblEncabezadoForma.Text = Me.Text & " - Listado"
        pnlListadoDevoluciones.Width = Me.Width
        pnlListadoDevoluciones.Height = 565
        pnlListadoDevoluciones.Top = lblEncabezadoForma.Height + 1
        pnlListadoDevoluciones.Left = 0
        pnlCapturaDevolucion.Width = Me.Width
        pnlCapturaDevolucion.Height = 565
        pnlCapturaDevolucion.Top = lblEncabezadoForma.Height + 1
        pnlCapturaDevolucion.Left = 0
    End Sub

    Private Sub btnDevolver_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDevolver.Click
        Try
            txtConsultaProducto.Value = ""
            InicializaObjetos()
            Dim mensaje As String = ""
            ' Relies on ComprasDS having been filled by a search. The state check reads
            ' folioCompra from the grid's current row.
            If ComprasDS.ListadoComprasCab.Rows.Count > 0 Then
                ' A purchase whose return state is "total" cannot be returned again. Message 79 is
                ' shown and the capture panel is not opened.
                If lClsDevoluciones.EstadoDevolucion(lClsConfiguracionGeneral.prCodigoSucursal, grdListadoCompras.Item(grdListadoCompras.Row, "folioCompra")) = "total" Then
                    mostrarMensaje(79)
                    txtFiltro.Focus()
                    Exit Sub
                End If
            Else
                ' An empty listing shows message 163 instead.
                mostrarMensaje(163)
                txtFiltro.Focus()
                Exit Sub
            End If

            traeDatosCompra()

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

    Private Sub pnlCapturaDevolucion_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlCapturaDevolucion.Paint

    End Sub

    ''' <summary>
    ''' Each period radio button passes itself to RadioButtonJanusChecked. Errors are ignored, as in
    ''' the other two handlers.
    ''' </summary>
    Private Sub rb3Meses_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb3Meses.CheckedChanged
        Try
            RadioButtonJanusChecked(rb3Meses)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub rbMes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMes.CheckedChanged
        Try
            RadioButtonJanusChecked(rbMes)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub rbSemana_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSemana.CheckedChanged
        Try
            RadioButtonJanusChecked(rbSemana)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Apart from F11, key handling goes to the shared txtConsulta_KeyDown.
    ''' </summary>
    Private Sub txtConsultaProducto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtConsultaProducto.KeyDown
        Try
            If e.KeyCode = Keys.F11 Then Exit Sub
            txtConsulta_KeyDown(sender, e)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The shared handler runs first. If the key is still '?', the sender name is recorded and the
    ''' handler runs again. Only if '?' survives both calls does the quick-search grid open.
    ''' </summary>
    Private Sub txtConsultaProducto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtConsultaProducto.KeyPress
        Try
            txtConsulta_KeyPress(sender, e)
            If e.KeyChar = "?" Then
                EntradaDatosConsultaRapida = sender.Name
                txtConsulta_KeyPress(sender, e)
                If e.KeyChar = "?" Then
                    ' The grid is set to search codigoRelacionado and filter by
                    ' descripcionProducto over ldtlistadoProductos. It is shown at row 0, then
                    ' focus returns to the box with the caret after the trimmed text.
                    GridConsultaRapidaColumnaBusqueda = "codigoRelacionado"
                    GridConsultaRapidaColumnaFiltro = "descripcionProducto"
                    EntradaDatosConsultaRapida = sender.Name
                    GridConsultaRapidaDT = ldtlistadoProductos

                    FormatoGridConsultaRapidaProductos()

                    grdConsultaRapida.Visible = True

                    grdConsultaRapida.Focus()
                    grdConsultaRapida.Row = 0
                    sender.Focus()
                    sender.SelectionStart = sender.Text.Trim.Length

                End If

            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtConsultaProducto_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles txtConsultaProducto.PreviewKeyDown
        Try
            If e.KeyCode = Keys.F11 Then Exit Sub
            txtConsulta_PreviewKeyDown(sender, e)

            ' Delete on an empty box does not clear at once. The first press arms lSuprimeProducto
            ' and highlights btnSupr, and a second Delete while armed resets the capture through
            ' InicializaObjetos.
            If e.KeyCode = Keys.Delete And txtConsultaProducto.Text.Trim.Length = 0 And lSuprimeProducto = False Then
                btnSupr.ForeColor = Color.IndianRed

                lSuprimeProducto = True
                Exit Sub
            ElseIf e.KeyCode = Keys.Delete And txtConsultaProducto.Text.Trim.Length = 0 And lSuprimeProducto = True Then
                InicializaObjetos()
            ElseIf e.KeyCode = Keys.Delete And txtConsultaProducto.Text.Trim.Length = 1 And lSuprimeProducto = True And txtConsultaProducto.SelectionStart = 0 _
              Or e.KeyCode = Keys.Delete And txtConsultaProducto.SelectionLength = txtConsultaProducto.Text.Trim.Length Then
                InicializaObjetos()
            ElseIf e.KeyCode = Keys.Back And txtConsultaProducto.Text.Trim.Length = 1 And lSuprimeProducto = True Then
                InicializaObjetos()

            ElseIf (e.KeyCode = Keys.F4 Or e.KeyCode = Keys.F6 Or e.KeyCode = Keys.F7 Or e.KeyCode = Keys.F8) And lSuprimeProducto = False _
                   AndAlso Strings.Right(txtConsultaProducto.Text, 1) = "*" And e.KeyCode = Keys.F4 Then
                ' Drops the last character using the trimmed length. For example, "ABC*" has
                ' length 4, and Mid(…, 1, 3) gives "ABC".
                txtConsultaProducto.Value = Mid(txtConsultaProducto.Text, 1, txtConsultaProducto.Text.Trim.Length - 1)
                txtConsultaProducto.SelectionStart = txtConsultaProducto.Text.Trim.Length
                InicializaObjetos()
            Else
                ' Otherwise, while not armed, ValidaTeclasFuncionProductos may rewrite the text
                ' for the function key. btnF4 is highlighted only if F4 actually changed the text;
                ' TextChanged clears it again.
                If lSuprimeProducto = False Then
                    Dim textoAnterior As String = txtConsultaProducto.Text
                    lClsBase.ValidaTeclasFuncionProductos(e.KeyCode, txtConsultaProducto, txtConsultaProducto.SelectionStart)
                    If txtConsultaProducto.Text <> textoAnterior Then
                        If e.KeyCode = Keys.F4 Then
                            btnF4.ForeColor = Color.IndianRed
                        End If
                    End If
                End If
            End If
            ' Enter is handled after the branches above for every key except the first armed
            ' Delete, which exits early.
            If e.KeyCode = Keys.Enter Then
                If txtConsultaProducto.Text.Trim <> "" Then
                    ' A '?' prefix means a quick-search entry, so the text is replaced by the
                    ' codigoRelacionado of the grid's current row before it is resolved.
                    If txtConsultaProducto.Text.Substring(0, 1) = "?" Then
                        txtConsultaProducto.Value = grdConsultaRapida.Item(grdConsultaRapida.Row, "codigoRelacionado")
                    End If
                    Dim codProducto As String = ""
                    codProducto = obtenerCodProducto()
                    ' An unresolved code shows message 40, clears the box and resets the capture.
                    If codProducto = "" Then
                        mostrarMensaje(40)
                        txtConsultaProducto.Value = String.Empty
                        txtConsultaProducto.Focus()
                        InicializaObjetos()
                        Exit Sub
                    Else
                        ' A resolved code is added through BuscaProducto, then totals are
                        ' recomputed by Calculos before the box is cleared for the next entry.
                        BuscaProducto(codProducto)

                        Calculos()

                        txtConsultaProducto.Text = String.Empty
                        txtConsultaProducto.Focus()

                    End If
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' After the shared handler, the F4 highlight is cleared once the text has no special
    ''' characters. Focus is kept in the box.
    ''' </summary>
    Private Sub txtConsultaProducto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtConsultaProducto.TextChanged
        Try

            txtConsulta_TextChanged(sender, e)

            If Not lClsBase.TieneCaracteresEspeciales(txtConsultaProducto.Text) Then
                btnF4.ForeColor = SystemColors.ControlText
            End If
            txtConsultaProducto.Focus()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' The filter box uses the shared key handler. Unlike the product box handlers, errors here are
    ''' shown to the user.
    ''' </summary>
    Private Sub txtFiltro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFiltro.KeyDown
        Try
            txtConsulta_KeyDown(sender, e)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
End Class
