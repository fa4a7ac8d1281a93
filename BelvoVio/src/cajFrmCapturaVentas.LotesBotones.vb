' Handles lot and expiry capture for sale lines, and the button and function-key handling of the
' sales capture screen. The lots captured for the sale live in the shared table
' ldtExistenciasLote, keyed by codigoRelacionado. agregarLotesCaducidad moves one line's rows out
' to a dialog and back. validaLotesCaducidad calls it for lines that have no lots, then checks lot
' totals against line quantities and against the stock of each lot. The button handlers and
' KeyDown share the same panel-visibility checks, so what a key does depends on which panel is
' showing (payment, observations, follow-up, prescription, cashier). KeyDown partly repeats the F9
' and F12 button paths.
Imports System.Data.SqlClient
Imports ProyectoBase
Imports Torvavan.ConexionSQL
Imports ProyectoBase.ClaseBase
Imports System.Net.Mail
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports EstadoImpresoraFiscal
Imports CalleRo
Imports BelvoVio.DCompras
Imports ModuloCatalogos
Imports BelvoVio.DInventarios
Imports ModuloVentas
Imports Infragistics.Win.UltraWinGrid
Imports ModuloInventarios
Imports C1.Win.C1TrueDBGrid
Imports System.Transactions
Imports SyteTia


Partial Public Class cajFrmCapturaVentas
    Inherits BelvoVio.cnfFrmBase

    ''' <summary>
    ''' Opens the lot/expiry dialog for one sale line and merges its result back into
    ''' ldtExistenciasLote. Returns True only when the dialog leaves at least one lot row. Returns
    ''' False when the product cannot be loaded, when lots are not required, or when none were
    ''' captured. caducidad is set True only when lots are required, so callers can tell "not
    ''' needed" apart from "incomplete". It is left as passed if the product load fails.
    ''' </summary>
    Private Function agregarLotesCaducidad(ByVal codigoProducto As Integer, ByVal codigoRelacionado As String, ByVal cantidad As Double, ByVal entrada As Boolean, Optional ByRef caducidad As Boolean = False) As Boolean
        Try
            Dim lclsProducto As New Productos(lcnConexion)
            Dim ldtLoteCaducidad As New InventariosLoteDS.ExistenciasLoteDTDataTable
            Dim filtroLoteCaducidad() As InventariosLoteDS.ExistenciasLoteDTRow
            Dim frmLoteCaducidad As invFrmCapturaLoteCaducidad
            Dim lTipoMovimiento As invFrmCapturaLoteCaducidad.uTipoMovimiento
            Dim i As Integer, j As Integer
            Dim lExistenciaActual As Double = 0
            ' entrada selects an incoming or outgoing movement for the dialog; the sales
            ' validation passes False.
            If entrada Then
                lTipoMovimiento = invFrmCapturaLoteCaducidad.uTipoMovimiento.entrada
            Else
                lTipoMovimiento = invFrmCapturaLoteCaducidad.uTipoMovimiento.salida
            End If
            If lclsProducto.fillData(codigoProducto) = False Then Return False
            ' Lots are asked for only when all three hold: the product flag, the configuration
            ' flag, and negative stock not being allowed.
            If lclsProducto.prUnRegistro(Productos.campo.pedirLoteCaducidad) And lClsConfiguracionGeneral.prPedirLoteCaducidad And Not lClsConfiguracionGeneral.prExistenciaNegativo Then
                caducidad = True
                filtroLoteCaducidad = ldtExistenciasLote.Select("codigoRelacionado='" & codigoRelacionado.Trim & "'")
                ' Totals the lot quantities already captured for this codigoRelacionado to decide
                ' whether they can be offered again.
                For i = 0 To filtroLoteCaducidad.Length - 1
                    lExistenciaActual += CType(filtroLoteCaducidad(i).existenciaActual, Double)
                Next
                For j = 0 To filtroLoteCaducidad.Length - 1
                    ' The total is computed once, so either every row keeps its quantity or every
                    ' row is zeroed. Example: lots of 3 and 4 for a quantity of 5 give 7 > 5, so
                    ' both reach the dialog with 0. Lots of 2 and 3 give exactly 5 and keep their
                    ' values.
                    If lExistenciaActual > cantidad Then
                        filtroLoteCaducidad(j).existenciaActual = 0
                    End If
                    ' Each row is copied into the dialog's table before it is deleted, so its
                    ' values outlive the removal below.
                    ldtLoteCaducidad.ImportRow(filtroLoteCaducidad(j))
                    filtroLoteCaducidad(j).Delete()
                Next
                ' Commits the deletions so this codigoRelacionado has no rows left in the shared
                ' table before the dialog's rows are imported back.
                ldtExistenciasLote.AcceptChanges()
                ' Whatever ldtLoteCaducidad holds after the modal dialog closes becomes the new
                ' set of lots for this line.
                frmLoteCaducidad = New invFrmCapturaLoteCaducidad(lcnConexion, lClsConfiguracionGeneral, codigoProducto, codigoRelacionado, cantidad, lclsProducto.prUnRegistro(Productos.campo.descripcion).Trim, lTipoMovimiento, ldtLoteCaducidad, "", "")
                frmLoteCaducidad.ShowInTaskbar = False
                frmLoteCaducidad.ShowDialog(Me.ParentForm)
                ' Imports every row left in the local table; an empty table leaves this
                ' codigoRelacionado with no lots at all.
                For i = 0 To ldtLoteCaducidad.Rows.Count - 1
                    ldtExistenciasLote.ImportRow(ldtLoteCaducidad.Rows(i))
                Next
                ldtExistenciasLote.AcceptChanges()
            Else
                caducidad = False
            End If
            Return ldtLoteCaducidad.Rows.Count > 0
        Catch ex As Exception
            ' Wraps any failure and keeps the original as the inner exception.
            Throw New System.Exception("Error al tratar de agregar los lotes Caducidad", ex)
        End Try
    End Function

    ''' <summary>
    ''' Validates lot capture for the whole sale in two passes and returns False at the first
    ''' problem, after showing a message. The first pass goes over the sale lines: a line with no
    ''' lots gets the dialog, and a line whose lots exceed its quantity gets an error and the dialog
    ''' again. The second pass goes over the lot rows: it checks that each lot exists in inventory
    ''' and that the units captured for its product and lot number fit the lot's current stock.
    ''' </summary>
    Private Function validaLotesCaducidad() As Boolean
        Try
            Dim filtroLoteCaducidad() As InventariosLoteDS.ExistenciasLoteDTRow
            Dim lExistenciaActual As Double
            Dim lContLoteCaducidad As Double
            Dim lclsInventarioLote As New InventariosLote(lcnConexion)
            Dim i, j, k As Integer
            Dim lfilVentaDet() As VentasDS.VentasDetDTRow
            Dim ldes As String
            Dim lUnidades As Short
            ' Shared by all lines and passed ByRef, so it holds whatever the last
            ' agregarLotesCaducidad call set. When a product fails to load, that call leaves the
            ' value set by the previous line.
            Dim lblnLoteCaducidad As Boolean = False
            For i = 0 To VentasDS1.VentasDetDT.Rows.Count - 1
                With VentasDS1.VentasDetDT(i)
                    lContLoteCaducidad = 0
                    filtroLoteCaducidad = ldtExistenciasLote.Select("codigoRelacionado='" & .codigoRelacionado.Trim & "'")
                    ' The line has no lots yet, so the dialog opens as an outgoing movement. A
                    ' False result is an error only when lots were required; products that need no
                    ' lots pass.
                    If filtroLoteCaducidad.Length = 0 Then
                        If Not agregarLotesCaducidad(.codigoProducto, .codigoRelacionado, .cantidad, False, lblnLoteCaducidad) Then
                            If lblnLoteCaducidad Then
                                mostrarMensaje(cnfFrmMensajes.titulosMensaje.ErrorLoteCaducidadIncompleto)
                                Return False
                            End If
                        End If
                    Else 'Validar que los lotes asignados a la venta no sean más que las cantidades a vender
                        lContLoteCaducidad = 0
                        ' Adds up the captured lots of this line's codigoRelacionado and
                        ' compares the total with this line's quantity.
                        For k = 0 To ldtExistenciasLote.Rows.Count - 1
                            If ldtExistenciasLote(k).codigoRelacionado.Trim = .codigoRelacionado.Trim Then
                                lContLoteCaducidad += ldtExistenciasLote(k).existenciaActual
                            End If
                        Next
                        ' Fewer lots than the quantity are accepted here; only an excess fails.
                        ' False is returned even after the dialog reopens, so the corrected lots
                        ' are checked only on the next validation run.
                        If lContLoteCaducidad > .cantidad Then
                            mostrarMensaje("Verificar la cantidad de lotes", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                            agregarLotesCaducidad(.codigoProducto, .codigoRelacionado, .cantidad, False, lblnLoteCaducidad)
                            Return False
                        End If
                    End If
                End With
            Next

            ' Commits the changes made by the dialogs before the lot rows are read below.
            ldtExistenciasLote.AcceptChanges()
            For i = 0 To ldtExistenciasLote.Rows.Count - 1
                With ldtExistenciasLote(i)
                    ' Looks up the lot in inventory by product, codigoRelacionado, branch, lot
                    ' number and expiry date. A miss leads to the "lot does not exist" message.
                    If lclsInventarioLote.fillData(.codigoProducto, .codigoRelacionado, .codigoSucursal, .numeroLote, .fechaCaducidad) Then
                        ' Groups every captured row with the same product and lot number, whatever
                        ' its codigoRelacionado, so different codes of one product are measured
                        ' against the same lot.
                        filtroLoteCaducidad = ldtExistenciasLote.Select("codigoProducto = " & ldtExistenciasLote(i).codigoProducto.ToString & " AND numeroLote='" & ldtExistenciasLote(i).numeroLote & "'")
                        lExistenciaActual = 0
                        For j = 0 To filtroLoteCaducidad.Length - 1
                            With filtroLoteCaducidad(j)
                                ' Converts each row to base units by multiplying by that code's
                                ' unidad, or by 1 when the code cannot be loaded. Example: 3 of a
                                ' code with unidad 1 plus 1 of a code with unidad 12 give 15
                                ' units.
                                lUnidades = 1
                                If lclsProductos.fillData(.codigoRelacionado) Then
                                    lUnidades = lclsProductos.prProductosCodigosDT(0).unidad
                                End If
                                lExistenciaActual += CType(.existenciaActual * lUnidades, Double)
                            End With
                        Next
                        ' The converted total may equal the lot's current stock; only a larger
                        ' total fails.
                        If lExistenciaActual > lclsInventarioLote.prExistenciaActual Then
                            mostrarMensaje("No hay existencia suficiente del lote '" & .numeroLote & "' del producto '" & lclsProductos.prUnRegistro(Productos.campo.codigo).ToString & "' para la salida, verificar la captura de lotes", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                            Return False
                        End If
                    Else
                        ldes = ""
                        ' The description comes from the first sale line with this codigoProducto
                        ' and stays empty when no line matches.
                        lfilVentaDet = VentasDS1.VentasDetDT.Select("codigoProducto=" & CType(.codigoProducto, String))
                        If lfilVentaDet.Length > 0 Then
                            ldes = lfilVentaDet(0).descripcion
                        End If
                        mostrarMensaje("No existe el lote '" & .numeroLote & "' para la salida del producto '" & ldes & "', verificar la captura de lotes", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        Return False
                    End If
                End With
            Next
            Return True
        Catch ex As Exception
            Throw New System.Exception("Error al validar los lotes y caducidad", ex)
        End Try
    End Function

    ''' <summary>
    ''' Same action as F5 in KeyDown, but without the follow-up panel check.
    ''' </summary>
    Private Sub btnCambiarCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambiarCliente.Click
        CambiarCliente()
    End Sub

    ''' <summary>
    ''' The F4 button is ignored while observations are open, and it sends focus to the cedula field
    ''' while follow-up data is being captured. A trailing "*" in the input marks F4 as already
    ''' applied, so a second press removes it and resets the screen state. Otherwise
    ''' ValidaTeclasFuncionProductos applies F4 to the text, and the button turns IndianRed only if
    ''' that changed the text. Nothing is applied while delete mode (lSuprimeProducto) is on.
    ''' </summary>
    Private Sub btnF4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnF4CantidadProductos.Click
        Dim TextAntes As String
        Try
            If pnlObservaciones.Visible Then
                Return
            End If
            If pnlCapturaDatosSeguimiento.Visible Then
                txtCedula.Focus()
                txtCedula.SelectAll()
                Exit Sub
            End If
            ' Focus briefly leaves txtEntradaDatos and is returned at the end, with the caret
            ' after the trimmed text.
            txtObservaciones.Focus()
            ' A lone "?" in the input blocks the F4 action.
            If txtEntradaDatos.Text = "?" Then
                Exit Sub
            End If
            If Microsoft.VisualBasic.Right(txtEntradaDatos.Text, 1) = "*" Then
                ' Drops the last character; for example "5*" becomes "5". The length is taken from
                ' the trimmed text.
                txtEntradaDatos.Value = Mid(txtEntradaDatos.Text, 1, txtEntradaDatos.Text.Trim.Length - 1)
                txtEntradaDatos.SelectionStart = txtEntradaDatos.Text.Trim.Length
                InicializaObjetos()
                Exit Sub
            End If
            If Not lSuprimeProducto Then
                TextAntes = txtEntradaDatos.Text
                lClsBase.ValidaTeclasFuncionProductos(Keys.F4, txtEntradaDatos, txtEntradaDatos.SelectionStart)
                If txtEntradaDatos.Text <> TextAntes Then
                    btnF4CantidadProductos.Appearance.ForeColor = Color.IndianRed
                End If
            End If
            txtEntradaDatos.Focus()
            txtEntradaDatos.SelectionStart = txtEntradaDatos.Text.Trim.Length
        Catch ex As Exception
            ' Rethrows with the full text of the original exception as the message.
            Throw New System.Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The delete button works as a small state machine on lSuprimeProducto. The first press with
    ''' an empty input turns delete mode on and colours the button. A second press with an empty
    ''' input resets through InicializaObjetos.
    ''' </summary>
    Private Sub btnSupr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupr.Click
        Try
            If pnlObservaciones.Visible Then
                Return
            End If
            If pnlCapturaDatosSeguimiento.Visible Then
                txtCedula.Focus()
                txtCedula.SelectAll()
                Exit Sub
            End If
            txtObservaciones.Focus()
            If txtEntradaDatos.Text.Trim.Length = 0 And Not lSuprimeProducto Then
                btnSupr.Appearance.ForeColor = Color.IndianRed
                lSuprimeProducto = True
                txtEntradaDatos.Focus()
            ElseIf txtEntradaDatos.Text.Trim.Length = 0 And lSuprimeProducto Then
                InicializaObjetos()
                txtEntradaDatos.Focus()
            ElseIf (txtEntradaDatos.Text.Trim.Length = 1 And lSuprimeProducto And txtEntradaDatos.SelectionStart = 0) Or (txtEntradaDatos.SelectionLength = txtEntradaDatos.Text.Trim.Length) Then
                InicializaObjetos()
                txtEntradaDatos.Focus()
            End If
        Catch ex As Exception
            Throw New System.Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' When the sale has lines, the F9 button starts saving it as pending by opening the
    ''' observations panel. If lAplicaBeneficios is set, it first confirms that benefit-program
    ''' promotions will be dropped. When the sale is empty, it lists the branch's pending sales
    ''' instead. The F9 case in KeyDown repeats this path, so a change here belongs there too.
    ''' </summary>
    Private Sub btnF9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnF9Pendiente.Click
        Try
            If pnlObservaciones.Visible Then
                Return
            End If
            txtObservaciones.Focus()
            If pnlCapturaDatosSeguimiento.Visible Then
                txtCedula.Focus()
                txtCedula.SelectAll()
                Exit Sub
            End If
            If VentasDS1.VentasDetDT.Rows.Count > 0 Then
                If lAplicaBeneficios Then
                    Dim ldiRes As DialogResult
                    ldiRes = mostrarMensaje("La venta pendiente se genera sin las promociones del programa de beneficios, desea generarla?", cnfFrmMensajes.tipoBotones.YesNo, cnfFrmMensajes.tipoIcono.tipoPregunta)
                    If ldiRes = Windows.Forms.DialogResult.No Then
                        Exit Sub
                    End If
                End If
                pnlObservaciones.Visible = True
                txtObservaciones.Focus()
                Exit Sub
            End If
            Dim ldtVentas As New VentasDS.ventasPendientesCabDataTable
            lclsVentas.FillDataVentasPendientesCab(0, lClsConfiguracionGeneral.prCodigoSucursal, ldtVentas, 1)
            ' Closes the product search grid and clears the input so that only the pending list is
            ' shown.
            If grdConsulta.Visible Then
                grdConsulta.Visible = False
                txtEntradaDatos.Text = ""
            End If
            ' An empty result only shows a message; otherwise the first row is selected.
            If ldtVentas.Rows.Count > 0 Then
                grdVentasPendientes.Visible = True
                FormatoGridVentasPendientes(ldtVentas)
                grdVentasPendientes.Focus()
                grdVentasPendientes.Row = 0
            Else
                My.Forms.cnfFrmBase.mostrarMensaje("No existen ventas pendientes", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)
            End If
        Catch ex As Exception
            Throw New System.Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The F12 button works in three stages, chosen by the visible panel. With the payment panel
    ''' visible it finishes the sale. With observations visible it only refocuses. Otherwise it
    ''' starts totalizing, but first asks for follow-up data (cedula, doctor, prescription) when
    ''' ldtVentasSeguimiento has rows.
    ''' </summary>
    Private Sub btnF12Totalizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnF12Totalizar.Click
        Try
            If pnlFormasPago.Visible Then
                ' Ending the edit commits the value being typed in the payment grid before the
                ' change is read.
                If grdFormasPago.EditActive Then
                    grdFormasPago.EditActive = False
                End If
                lCambioDolares = 0
                ' Cash change is read from the label text, and a non-numeric label gives 0. Dollar
                ' change is always reset to 0 here.
                lCambioEfectivo = IIf(IsNumeric(lblCambio.Text), lblCambio.Text, 0)
                ' With the "no more tickets" option, GuardarVenta is not called on this path. The
                ' sale buttons and payment grid are locked, and a panel asks for the customer's
                ' email and postal code. The print-ticket check is shown only when
                ' prImprimirTicketNMT is set.
                If lClsConfiguracionGeneral.prHabilitarNoMasTickets Then
                    btnInicializarVenta.Enabled = False
                    btnF12Totalizar.Enabled = False
                    grdFormasPago.Enabled = False
                    pnlNoMasTickets.Visible = True
                    txtNMTCorreoCliente.Text = ""
                    txtNMTCodigoPostal.Text = ""
                    chkNMTImprimirTicket.Checked = False
                    txtNMTCorreoCliente.Focus()
                    If lClsConfiguracionGeneral.prImprimirTicketNMT Then
                        chkNMTImprimirTicket.Visible = True
                        lblNMTImprimirTicket.Visible = True
                    Else
                        chkNMTImprimirTicket.Visible = False
                        lblNMTImprimirTicket.Visible = False
                    End If
                Else
                    pnlNoMasTickets.Visible = False
                    'Si tiene el panel de seguimiento visible, el guardar se activa en el otro botón
                    If pnlCapturaDatosSeguimiento.Visible Then
                        txtCedula.Focus()
                    Else
                        GuardarVenta()
                    End If
                End If
            ElseIf pnlObservaciones.Visible Then
                txtObservaciones.Focus()
            Else
                If ldtVentasSeguimiento.Rows.Count > 0 Then
                    txtCedula.Value = ""
                    txtNombreDoctor.Value = ""
                    txtReceta.Value = ""
                    pnlCapturaDatosSeguimiento.Visible = True
                    pnlCapturaDatosSeguimiento.BringToFront()
                    txtCedula.Focus()
                Else
                    IniciaTotalizarVenta()
                End If
            End If
        Catch ex As Exception
            Throw New System.Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every activation, not only the first. It resets the size to 880×575, stamps the
    ''' opening date from the machine clock and reloads the product list for the current client and
    ''' branch.
    ''' </summary>
    Private Sub cajFrmCapturaVentas_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Any error raised during activation is discarded without a message.
        Try
            Me.Width = 880
            Me.Height = 575

            lFechaApertura = lclsVentas.FechaActual(uTipoFecha.fechamaquina)
            ' MMM gives the month abbreviation of the current culture, shown upper-cased.
            lblFechaHora.Text = lFechaApertura.ToString("dd/MMM/yyyy").Trim.ToUpper
            ' Both product tables are cleared before refilling, so repeated activations do not
            ' pile up rows.
            ldtlistadoProductos.Rows.Clear()
            ProductosDS1.ListadoConsultaDT.Clear()
            lclsProductos.FillDataListadoProductos(0, lCodigoCliente, lClsConfiguracionGeneral.prCodigoSucursal, ldtlistadoProductos, 1)
            txtEntradaDatos.Focus()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub actualizarListaPrecios()
        Try

        Catch ex As Exception
            Throw New System.Exception("Error al tratar de actualizar la lista de precios", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Keeps keyboard input going to the entry box whenever the form gets focus.
    ''' </summary>
    Private Sub cajFrmCapturaVentas_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        txtEntradaDatos.Focus()
    End Sub


    ''' <summary>
    ''' Central key handler. Its blocks run in order and several do not return, so one key can act
    ''' in more than one of them. Panel-specific keys (card payment, payment, observations) come
    ''' first, then Escape closes the topmost grid or panel, then the general function keys, then
    ''' Ctrl combinations. Errors are shown to the user instead of being rethrown.
    ''' </summary>
    Private Sub cajFrmCapturaVentas_KeyDown(ByVal sender As Object, ByVal e As Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Every Escape clears CerrarPantallaEsc before any other handling.
            If e.KeyCode = Keys.Escape Then
                CerrarPantallaEsc = False
            End If

            ' While the card panel is showing, Escape after reading has started cancels and ends
            ' the card operation and stops here. Every other key, including Escape before reading
            ' starts, has its key press suppressed but still runs the blocks below.
            If pnlPagoConTarjeta.Visible Then
                If e.KeyCode = Keys.Escape And lLecturaTarjetaIniciada Then
                    lclsPagoTarjeta.dbgCancelOperation()
                    lclsPagoTarjeta.dbgEndOperation()
                    Return
                Else
                    e.SuppressKeyPress = True
                End If
            End If

            ' Payment panel keys: F5 toggles between rbContado and rbCredito, F12 repeats the
            ' payment branch of btnF12Totalizar_Click when the button is enabled, and Escape
            ' leaves payment.
            If pnlFormasPago.Visible Then
                If e.KeyCode = Keys.F5 Then
                    If rbContado.Checked Then
                        rbCredito.Checked = True
                    Else
                        rbContado.Checked = True
                    End If
                ElseIf e.KeyCode = Keys.F12 Then
                    If btnF12Totalizar.Enabled = True Then
                        If grdFormasPago.EditActive Then
                            grdFormasPago.EditActive = False
                        End If
                        lCambioDolares = 0
                        lCambioEfectivo = IIf(IsNumeric(lblCambio.Text), lblCambio.Text, 0)
                        If lClsConfiguracionGeneral.prHabilitarNoMasTickets Then
                            btnInicializarVenta.Enabled = False
                            btnF12Totalizar.Enabled = False
                            grdFormasPago.Enabled = False
                            pnlNoMasTickets.Visible = True
                            txtNMTCorreoCliente.Text = ""
                            txtNMTCodigoPostal.Text = ""
                            chkNMTImprimirTicket.Checked = False
                            txtNMTCorreoCliente.Focus()
                            If lClsConfiguracionGeneral.prImprimirTicketNMT Then
                                chkNMTImprimirTicket.Visible = True
                                lblNMTImprimirTicket.Visible = True
                            Else
                                chkNMTImprimirTicket.Visible = False
                                lblNMTImprimirTicket.Visible = False
                            End If
                        Else
                            pnlNoMasTickets.Visible = False
                            If pnlCapturaDatosSeguimiento.Visible Then
                                txtCedula.Focus()
                            Else
                                GuardarVenta()
                            End If
                        End If
                        ' Returning here keeps the Select below from calling btnF12Totalizar_Click
                        ' a second time.
                        Return
                    End If
                ElseIf e.KeyCode = Keys.Escape Then
                    ' Escape is ignored while the no-more-tickets panel is open.
                    If pnlNoMasTickets.Visible Then Exit Sub
                    lPresionaEscape = True
                    ' For a quotation, the whole sale is cleared once the numbered confirmation
                    ' returns OK. Otherwise only the captured payment forms are cleared and the
                    ' sale view is shown again. Neither path returns, so this Escape also reaches
                    ' the Escape handling further down.
                    If lesCotizacion Then
                        Dim ldiRes As DialogResult
                        ldiRes = mostrarMensaje(198)
                        If ldiRes = Windows.Forms.DialogResult.OK Then
                            Limpiar()
                            MostrarVenta()
                            txtEntradaDatos.Value = ""
                            txtEntradaDatos.Focus()
                        End If
                    Else
                        If grdFormasPago.EditActive Then
                            grdFormasPago.EditActive = False
                        End If
                        FormasPagoDS1.FormasPagoCapturaDT.Clear()
                        MostrarVenta()
                    End If
                End If
            End If

            ' F9 accepts and Escape cancels, and both return so they do not also trigger the
            ' pending-sale F9 path below.
            If pnlObservaciones.Visible Then
                If e.KeyCode = Keys.F9 Then
                    btnObservacionesAceptar_Click(sender, e)
                    Return
                ElseIf e.KeyCode = Keys.Escape Then
                    btnObservacionesCancelar_Click(sender, e)
                    Return
                End If
            End If

            'Si se está haciendo el pago no permitir pulsar los botones del grid
            If grdFormasPago.EditActive AndAlso pnlFormasPago.Visible Then
                Exit Sub
            End If

            ' Escape closes the first visible one of the pending-sales grid, the search grid and
            ' the clients grid, which also resets the sale option. The follow-up panel is closed
            ' only outside quotations, and its fields are cleared. The grids return here; the
            ' follow-up panel does not.
            If e.KeyCode = Keys.Escape Then
                If grdVentasPendientes.Visible Then
                    grdVentasPendientes.Visible = False
                    Return
                ElseIf grdConsulta.Visible Then
                    If grdVentasPendientes.Visible Then
                        grdVentasPendientes.Visible = False
                    Else
                        grdConsulta.Visible = False
                        ' Suppressing the key press keeps this Escape from producing any further
                        ' keystroke handling.
                        e.SuppressKeyPress = True
                    End If
                    Return
                ElseIf grdClientes.Visible Then
                    ConfigurarOpcionVenta(OpcionesVentas.Ninguna)
                    txtEntradaDatos.Focus()
                    grdClientes.Visible = False
                    Return
                ElseIf pnlCapturaDatosSeguimiento.Visible AndAlso Not lesCotizacion Then
                    pnlCapturaDatosSeguimiento.Visible = False
                    txtCedula.Value = ""
                    txtNombreDoctor.Value = ""
                    txtReceta.Value = ""
                    MostrarVenta()
                End If
            End If

            Select Case e.KeyCode
                Case Keys.F2
                    If pnlNoMasTickets.Visible Then Exit Sub
                    Nuevo()
                ' Also reached after the payment-panel F5 toggle above, because that branch does
                ' not return. CambiarCliente is skipped while follow-up data is being captured.
                Case Keys.F5
                    If btnCambiarCliente.Enabled = True Then
                        If pnlCapturaDatosSeguimiento.Visible Then Exit Sub
                        CambiarCliente()
                    End If

                Case Keys.F3
                    btnCambiarCajero_Click(sender, e)
                Case Keys.F6
                    If btnRecetaElectronica.Enabled = True Then btnRecetaElectronica_Click(sender, e)
                Case Keys.F8

                    If btnCotizacion.Enabled = True Then btnCotizacion_Click(sender, e)
                ' F9 depends on context: prescription search, follow-up OK, cashier OK,
                ' pending-sale observations, or the pending-sale list. Like btnF9_Click, this
                ' path asks about the benefits program first.
                Case Keys.F9
                    ' The prescription panel takes priority. After it, the follow-up and cashier
                    ' panels each send F9 to their own OK handler.
                    If pnlRecetaElectronica.Visible Then
                        If btnF9BuscarReceta.Enabled = True Then btnF9BuscarReceta_Click(btnF9BuscarReceta, New EventArgs)
                    Else
                        If pnlObservaciones.Visible Then Exit Sub
                        If pnlCapturaDatosSeguimiento.Visible Then
                            btnF9OKSeguimiento_Click(sender, e)
                            Exit Sub
                        End If

                        If pnlCambiarCajero.Visible Then
                            btnF9Cajero_Click(sender, e)
                            Exit Sub
                        End If

                        txtObservaciones.Focus()
                        If VentasDS1.VentasDetDT.Rows.Count > 0 Then
                            If lAplicaBeneficios Then
                                Dim ldiRes As DialogResult
                                ldiRes = mostrarMensaje("La venta pendiente se genera sin las promociones del programa de beneficios, desea generarla?", cnfFrmMensajes.tipoBotones.YesNo, cnfFrmMensajes.tipoIcono.tipoPregunta)
                                If ldiRes = Windows.Forms.DialogResult.No Then
                                    Exit Sub
                                End If
                            End If
                            pnlObservaciones.Visible = True
                            txtObservaciones.Focus()
                            Exit Sub
                        End If
                        Dim ldtVentas As New VentasDS.ventasPendientesCabDataTable
                        lclsVentas.FillDataVentasPendientesCab(0, lClsConfiguracionGeneral.prCodigoSucursal, ldtVentas, 1)
                        If grdConsulta.Visible Then
                            grdConsulta.Visible = False
                            txtEntradaDatos.Text = ""
                        End If
                        If ldtVentas.Rows.Count > 0 Then
                            grdVentasPendientes.Visible = True
                            FormatoGridVentasPendientes(ldtVentas)
                            grdVentasPendientes.Focus()
                            grdVentasPendientes.Row = 0
                            Exit Sub
                        Else
                            My.Forms.cnfFrmBase.mostrarMensaje("No existen ventas pendientes", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                        End If
                    End If
                ' Reached when the payment panel is hidden or its F12 branch found the button
                ' disabled, since that branch otherwise returns.
                Case Keys.F12
                    If btnF12Totalizar.Enabled = True Then
                        btnF12Totalizar_Click(sender, e)
                    End If
                ' Both checks run, so one Escape can close the prescription panel and the cashier
                ' panel together.
                Case Keys.Escape
                    If pnlRecetaElectronica.Visible Then
                        btnCancelarReceta_Click(btnCancelarReceta, New EventArgs)
                    End If
                    If pnlCambiarCajero.Visible Then btnESCCajero_Click(sender, e)
            End Select

            ' Ctrl+B opens the benefits program whatever panel is visible, unless an earlier block
            ' returned.
            If e.Control Then
                Select Case e.KeyCode
                    Case Keys.B
                        btnProgramaBeneficios_Click(sender, e)
                End Select
            End If
        Catch ex As Exception
            ' Any error from the handlers called above is shown in a message instead of
            ' propagating.
            mostrarMensaje(ex)
        End Try
    End Sub

End Class
