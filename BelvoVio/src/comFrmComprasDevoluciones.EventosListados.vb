' Event handlers of the purchase-returns form that let the user find a purchase, pick it, capture
' returned quantities and save them. Typing '?' in the filter box opens a shared quick-lookup grid
' with the supplier list, and EntradaDatosConsultaRapida records which box asked for it. The
' grid's Enter and double-click handlers read that field to decide whether the chosen row is a
' supplier or a product. Pressing Enter loads purchases into ComprasDS for a date range set by the
' week, month or three-month radio buttons, and binds a header grid and a detail grid tied through
' a data relation. Choosing a purchase first asks lClsDevoluciones.EstadoDevolucion whether it is
' fully returned ("total") and calls traeDatosCompra only otherwise. Saving requires the capture
' panel to be visible and at least one detail row with a returned quantity above zero.
Imports ModuloCompras
Imports Modulo
Imports ModuloCatalogos
Imports ModuloVentas

Partial Public Class comFrmComprasDevoluciones
    Inherits BelvoVio.cnfFrmBase

    ''' <summary>
    ''' Runs the shared txtConsulta_KeyPress handling first, then adds the '?' lookup behaviour for
    ''' the supplier filter.
    ''' </summary>
    Private Sub txtFiltro_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFiltro.KeyPress
        Try
            Call txtConsulta_KeyPress(sender, e)

            If e.KeyChar = "?" Then
                ' A '?' typed after other text is swallowed unless the text already starts with
                ' '?'. For example, "abc" plus '?' is discarded, while an empty box or "?ab" opens
                ' the lookup. The Me.Name test limits this rule to this form.
                If txtFiltro.Text.Trim.Length > 0 AndAlso Me.Name = "comFrmComprasDevoluciones" AndAlso txtFiltro.Text.ToString.Substring(0, 1) <> "?" Then
                    e.Handled = True
                Else
                    ' These shared fields tell the quick-lookup grid which column to search and
                    ' which to filter on. EntradaDatosConsultaRapida records the requesting box,
                    ' so the grid handlers treat the pick as a supplier.
                    GridConsultaRapidaColumnaBusqueda = "codigoProveedor"
                    GridConsultaRapidaColumnaFiltro = "nombreProveedor"
                    ' sender is declared as Object, so Name, Focus and SelectionStart are
                    ' late-bound calls.
                    EntradaDatosConsultaRapida = sender.Name
                    GridConsultaRapidaDT = lClsProveedores.prListadoDT

                    Call FormatoGridConsultaRapidaProveedores()

                    Me.grdConsultaRapida.Visible = True

                    ' The grid gets focus only long enough to reset its current row to the first
                    ' one. Focus then returns to the text box with the caret after the trimmed
                    ' text, so the user keeps typing.
                    Me.grdConsultaRapida.Focus()
                    Me.grdConsultaRapida.Row = 0

                    Call sender.Focus()
                    sender.SelectionStart = sender.Text.Trim.Length

                    Exit Sub
                End If
            End If


        Catch ex As Exception
            ' Errors are shown to the user here rather than rethrown; every handler in this file
            ' follows the same pattern.
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Handles Enter in the filter box in two ways. If the text matches the supplier highlighted in
    ''' the lookup grid, it loads that supplier's purchases for the chosen period. Otherwise it
    ''' queries the typed text with mode 2 and falls back to all purchases in the period.
    ''' </summary>
    Private Sub txtFiltro_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles txtFiltro.PreviewKeyDown
        Try
            Call txtConsulta_PreviewKeyDown(sender, e)

            Dim lBuscar As Boolean = False
            Dim lNuevaconsulta As Boolean = False
            Dim EstadoDevolucion As String
            Dim lRbSemana As Boolean = False
            Dim lRbMes As Boolean = False
            Dim lRb3Meses As Boolean = False
            Dim fechaInicio, fechaFin As DateTime
            Dim rptTitulo As String = String.Empty
            Dim filtroProveedores As String = ""
            Dim filtro As String = ""
            ' 1900-01-01 stays in both bounds when no period radio button is checked.
            fechaInicio = New Date(1900, 1, 1)
            fechaFin = New Date(1900, 1, 1)
            Me.HabilitarBotones(Me.pnlListadoDevoluciones.Visible)
            lRbSemana = Me.rbSemana.Checked
            lRbMes = Me.rbMes.Checked
            lRb3Meses = Me.rb3Meses.Checked
            ' Three months means from the first day of the month two months back up to now. In
            ' January 2024 the start is 1 Nov 2023, in February it is 1 Dec 2023, and in May it is
            ' 1 Mar 2024. Month minus 2 would be zero or negative in January and February, so
            ' those cases move to the previous year.
            If lRb3Meses = True Then
                fechaFin = Now
                If Month(Now) < 3 Then
                    If Month(Now) = 1 Then
                        fechaInicio = New Date(Year(Now) - 1, 11, 1)
                    ElseIf Month(Now) = 2 Then
                        fechaInicio = New Date(Year(Now) - 1, 12, 1)
                    Else
                        fechaInicio = New Date(Year(Now) - 1, Month(Now) - 2, 1)
                    End If
                Else
                    fechaInicio = New Date(Year(Now), Month(Now) - 2, 1)
                End If
            ElseIf lRbMes = True Then
                ' Month runs from the first day of the current month up to now.
                fechaInicio = New Date(Year(Now), Month(Now), 1)
                fechaFin = Now
            ElseIf lRbSemana = True Then
                ' Week covers the seven days ending now and keeps the current time of day in both
                ' bounds.
                fechaFin = Now
                fechaInicio = fechaFin.AddDays(-7)
            End If
            Call txtConsulta_PreviewKeyDown(sender, e)

            Dim lbuscarEnter As Boolean = False

            If e.KeyCode = Keys.Enter Then

                ' Matching on column 1 of the current lookup row confirms that the text is exactly
                ' the supplier name shown there. Column 0 of the same row supplies its code.
                If txtFiltro.Text.Trim.Length > 0 AndAlso txtFiltro.Text = grdConsultaRapida(grdConsultaRapida.Row, 1) Then
                    lcodigoProveedor = CInt(grdConsultaRapida(grdConsultaRapida.Row, 0))
                    lnombreProveedor = CStr(grdConsultaRapida(grdConsultaRapida.Row, 1))
                    Me.txtFiltro.Value = grdConsultaRapida(grdConsultaRapida.Row, 1)
                    grdConsultaRapida.Visible = False
                    Dim dtListadoComprasCab As DataTable
                    ' Both calls use mode 1 with the period bounds; a code of zero or less is sent
                    ' as 0.
                    If lcodigoProveedor > 0 Then
                        ComprasDS = Me.lClsCompras.FillData(fechaInicio, fechaFin, lcodigoProveedor, lClsConfiguracionGeneral.prCodigoSucursal, "", "", 1)
                    Else
                        ComprasDS = Me.lClsCompras.FillData(fechaInicio, fechaFin, 0, lClsConfiguracionGeneral.prCodigoSucursal, "", "", 1)
                    End If
                    dtListadoComprasCab = ComprasDS.ListadoComprasCab

                    ' With no purchases, the typed tables and both grids are emptied so that no
                    ' rows from an earlier search stay visible. The supplier selection is also
                    ' reset, so the next Enter starts over.
                    If dtListadoComprasCab.Rows.Count = 0 Then
                        ComprasDS.ListadoComprasCab.Rows.Clear()
                        ComprasDS.ListadoComprasDet.Rows.Clear()
                        grdListadoCompras.Splits(0).Rows.Clear()
                        grdListadoCompras.Refresh()
                        grdDetalleCompra.Splits(0).Rows.Clear()
                        grdDetalleCompra.Refresh()
                        mostrarMensaje(EnumMensajes.NoExiste)

                        lcodigoProveedor = 0
                        lnombreProveedor = ""
                        Me.txtFiltro.Value = ""

                        Me.txtFiltro.Focus()
                        Exit Sub
                    Else
                        ' The detail grid is bound through the relation path, so it follows the
                        ' header row selected in grdListadoCompras. Formatting runs after binding
                        ' so that it applies to the bound columns.
                        grdListadoCompras.DataSource = ComprasDS
                        grdListadoCompras.DataMember = "ListadoComprasCab"

                        grdDetalleCompra.DataSource = ComprasDS
                        grdDetalleCompra.DataMember = "ListadoComprasCab.ListadoComprasCab_ListadoComprasDet"

                        Call FormatoGridListadoCompras()
                        Call FormatoGridDetalleCompras()


                        Me.grdListadoCompras.Focus()
                        grdListadoCompras.Row = 0
                        Exit Sub
                    End If
                Else
                    ' Otherwise the typed text goes as the sixth argument with mode 2 and today's
                    ' date for both bounds; the radio-button period is not used in this call.
                    ComprasDS = Me.lClsCompras.FillData(Date.Now, Date.Now, 0, lClsConfiguracionGeneral.prCodigoSucursal, "", txtFiltro.Text, 2)
                    If ComprasDS.ListadoComprasCab.Rows.Count = 0 Then
                        ' When mode 2 finds nothing, the whole period is listed with supplier 0
                        ' instead, so the user still gets a list to pick from.
                        ComprasDS = Me.lClsCompras.FillData(fechaInicio, fechaFin, 0, lClsConfiguracionGeneral.prCodigoSucursal, "", "", 1)
                        If ComprasDS.ListadoComprasCab.Rows.Count = 0 Then
                            ComprasDS.ListadoComprasCab.Rows.Clear()
                            ComprasDS.ListadoComprasDet.Rows.Clear()
                            grdListadoCompras.Splits(0).Rows.Clear()
                            grdListadoCompras.Refresh()
                            grdDetalleCompra.Splits(0).Rows.Clear()
                            grdDetalleCompra.Refresh()
                            mostrarMensaje(EnumMensajes.NoExiste)
                        Else
                            grdListadoCompras.DataSource = ComprasDS
                            grdListadoCompras.DataMember = "ListadoComprasCab"

                            grdDetalleCompra.DataSource = ComprasDS
                            grdDetalleCompra.DataMember = "ListadoComprasCab.ListadoComprasCab_ListadoComprasDet"

                            Call FormatoGridListadoCompras()
                            Call FormatoGridDetalleCompras()


                            Me.grdListadoCompras.Focus()
                            grdListadoCompras.Row = 0
                        End If
                    Else
                        ' A mode 2 hit clears the product box and calls InicializaObjetos before
                        ' loading, then checks only the first returned row.
                        txtConsultaProducto.Value = ""
                        InicializaObjetos()
                        If ComprasDS.ListadoComprasCab.Rows.Count > 0 Then
                            ' A purchase whose return state is "total" is still shown in the
                            ' grids, but the message appears and traeDatosCompra is skipped, so no
                            ' capture starts for it.
                            EstadoDevolucion = Me.lClsDevoluciones.EstadoDevolucion(lClsConfiguracionGeneral.prCodigoSucursal, ComprasDS.ListadoComprasCab(0).folioCompra)
                            If EstadoDevolucion = "total" Then
                                grdListadoCompras.DataSource = ComprasDS
                                grdListadoCompras.DataMember = "ListadoComprasCab"

                                grdDetalleCompra.DataSource = ComprasDS
                                grdDetalleCompra.DataMember = "ListadoComprasCab.ListadoComprasCab_ListadoComprasDet"

                                Call FormatoGridListadoCompras()
                                Call FormatoGridDetalleCompras()
                                Me.grdListadoCompras.Focus()
                                grdListadoCompras.Row = 0
                                mostrarMensaje(EnumMensajes.ProductosReintegrados)
                                Me.txtFiltro.Focus()
                                Exit Sub
                            End If
                        Else
                            mostrarMensaje(EnumMensajes.NoCompraExacta)
                            Me.txtFiltro.Focus()
                        End If
                        ' Any other return state loads the first returned purchase for capture.
                        traeDatosCompra()

                    End If
                End If
                ' Reached after every Enter path that does not exit early, and hides the lookup
                ' grid.
                Me.grdConsultaRapida.Visible = False

            End If


        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Double-click completes the quick lookup. Unlike Enter on the grid, a supplier pick here only
    ''' fills the filter box and does not load purchases.
    ''' </summary>
    Private Sub grdConsultaRapida_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdConsultaRapida.DoubleClick
        Try
            Dim NombreProducto As String
            Dim codigoProducto As String
            If EntradaDatosConsultaRapida = Me.txtFiltro.Name Then
                ' ConsultaRapidaValorRegresado is assigned outside this file; the name comes from
                ' column 1 of the grid's current row.
                lcodigoProveedor = ConsultaRapidaValorRegresado
                lnombreProveedor = grdConsultaRapida(grdConsultaRapida.Row, 1)
                Me.txtFiltro.Text = grdConsultaRapida(grdConsultaRapida.Row, 1)
                grdConsultaRapida.Visible = False
            ElseIf EntradaDatosConsultaRapida = txtConsultaProducto.Name Then
                NombreProducto = grdConsultaRapida(grdConsultaRapida.Row, 1).ToString()

                ' A leading '?' means the whole entry was a search, so the chosen name replaces
                ' it.
                If txtConsultaProducto.Text.ToString.Substring(0, 1) = "?" Then
                    txtConsultaProducto.Value = ""
                    txtConsultaProducto.Value = NombreProducto
                    txtConsultaProducto.Text = NombreProducto
                Else
                    ' If the text contains '*' anywhere, everything before the first '?' is kept
                    ' and the chosen name is appended. For example, "3*?tor" with "TORNILLO"
                    ' becomes "3*TORNILLO". Without '*', the name replaces the text.
                    Dim tieneAsterisco As Boolean = False
                    For i = 0 To txtConsultaProducto.Text.Trim.Length - 1
                        If txtConsultaProducto.Text.Substring(i, 1) = "*" Then
                            tieneAsterisco = True
                        End If
                    Next
                    If tieneAsterisco = True Then
                        Dim nombreCompuesto As String = ""
                        Dim cont As Integer
                        For cont = 0 To txtConsultaProducto.Text.Trim.Length - 1
                            If txtConsultaProducto.Text.Substring(cont, 1) = "?" Then
                                Exit For
                            Else
                                nombreCompuesto = nombreCompuesto & txtConsultaProducto.Text.Substring(cont, 1)
                            End If
                        Next
                        txtConsultaProducto.Value = nombreCompuesto & NombreProducto
                        txtConsultaProducto.Text = nombreCompuesto & NombreProducto
                    Else
                        txtConsultaProducto.Value = NombreProducto
                        txtConsultaProducto.Text = NombreProducto
                    End If
                End If

                ' obtenerCodProducto works from the rebuilt text. An empty result shows
                ' textoInvalido and clears the box for another try.
                codigoProducto = obtenerCodProducto()


                If codigoProducto.Length = 0 Then ' si es falso
                    mostrarMensaje(EnumMensajes.textoInvalido)
                    txtConsultaProducto.Value = String.Empty
                    txtConsultaProducto.Focus()
                Else
                    ' With a code, BuscaProducto runs, then Calculos, and the box is emptied for
                    ' the next entry.
                    BuscaProducto(codigoProducto)
                    Me.Calculos()
                    txtConsultaProducto.Text = String.Empty
                End If
                Exit Sub
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enter on the lookup grid. A supplier pick loads purchases like the filter box's Enter path;
    ''' a product pick rebuilds the product text like the double-click handler.
    ''' </summary>
    Private Sub grdConsultaRapida_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles grdConsultaRapida.PreviewKeyDown
        Try
            Dim lBuscar As Boolean = False
            Dim lNuevaconsulta As Boolean = False
            Dim lRbSemana As Boolean = False
            Dim lRbMes As Boolean = False
            Dim lRb3Meses As Boolean = False
            Dim fechaInicio, fechaFin As DateTime
            Dim rptTitulo As String = String.Empty
            Dim filtroProveedores As String = ""
            Dim filtro As String = ""
            Dim codigoProducto As String
            ' This repeats the period calculation of txtFiltro_PreviewKeyDown, so both must be
            ' changed together to keep the same ranges.
            fechaInicio = New Date(1900, 1, 1)
            fechaFin = New Date(1900, 1, 1)
            Me.HabilitarBotones(Me.pnlListadoDevoluciones.Visible)
            lRbSemana = Me.rbSemana.Checked
            lRbMes = Me.rbMes.Checked
            lRb3Meses = Me.rb3Meses.Checked
            If lRb3Meses = True Then
                fechaFin = Now
                If Month(Now) < 3 Then
                    If Month(Now) = 1 Then
                        fechaInicio = New Date(Year(Now) - 1, 11, 1)
                    ElseIf Month(Now) = 2 Then
                        fechaInicio = New Date(Year(Now) - 1, 12, 1)
                    Else
                        fechaInicio = New Date(Year(Now) - 1, Month(Now) - 2, 1)
                    End If
                Else
                    fechaInicio = New Date(Year(Now), Month(Now) - 2, 1)
                End If
            ElseIf lRbMes = True Then
                fechaInicio = New Date(Year(Now), Month(Now), 1)
                fechaFin = Now
            ElseIf lRbSemana = True Then
                fechaFin = Now
                fechaInicio = fechaFin.AddDays(-7)
            End If
            Dim rptFiltro As String = ""
            Dim rptTitulo1 As String = ""
            If e.KeyCode = Keys.Enter Then
                If EntradaDatosConsultaRapida = Me.txtFiltro.Name Then
                    lcodigoProveedor = ConsultaRapidaValorRegresado
                    lnombreProveedor = grdConsultaRapida(grdConsultaRapida.Row, 1)
                    Me.txtFiltro.Text = grdConsultaRapida(grdConsultaRapida.Row, 1)
                    grdConsultaRapida.Visible = False
                    Dim dtListadoComprasCab As DataTable
                    If lcodigoProveedor > 0 Then
                        ComprasDS = Me.lClsCompras.FillData(fechaInicio, fechaFin, lcodigoProveedor, lClsConfiguracionGeneral.prCodigoSucursal, "", "", 1)
                    Else
                        ComprasDS = Me.lClsCompras.FillData(fechaInicio, fechaFin, 0, lClsConfiguracionGeneral.prCodigoSucursal, "", "", 1)
                    End If
                    dtListadoComprasCab = ComprasDS.ListadoComprasCab
                    ' No Exit Sub is needed in this branch because nothing runs after the If
                    ' block.
                    If dtListadoComprasCab.Rows.Count = 0 Then
                        ComprasDS.ListadoComprasCab.Rows.Clear()
                        ComprasDS.ListadoComprasDet.Rows.Clear()
                        grdListadoCompras.Splits(0).Rows.Clear()
                        grdListadoCompras.Refresh()

                        grdDetalleCompra.Splits(0).Rows.Clear()
                        grdDetalleCompra.Refresh()
                        mostrarMensaje(EnumMensajes.NoExiste)
                        lcodigoProveedor = 0
                        lnombreProveedor = ""
                        Me.txtFiltro.Value = ""
                        Me.txtFiltro.Focus()
                    Else
                        grdListadoCompras.DataSource = ComprasDS
                        grdListadoCompras.DataMember = "ListadoComprasCab"


                        grdDetalleCompra.DataSource = ComprasDS
                        grdDetalleCompra.DataMember = "ListadoComprasCab.ListadoComprasCab_ListadoComprasDet"

                        Call FormatoGridListadoCompras()
                        Call FormatoGridDetalleCompras()


                        Me.grdListadoCompras.Focus()
                        grdListadoCompras.Row = 0
                    End If


                ElseIf EntradaDatosConsultaRapida = txtConsultaProducto.Name Then
                    ' The product text is rebuilt with the same '?' and '*' rules as in
                    ' grdConsultaRapida_DoubleClick.
                    codigoProducto = ""
                    Dim NombreProducto As String = CStr(grdConsultaRapida(grdConsultaRapida.Row, 1))
                    If txtConsultaProducto.Text.ToString.Substring(0, 1) = "?" Then
                        txtConsultaProducto.Value = ""
                        txtConsultaProducto.Value = NombreProducto
                        txtConsultaProducto.Text = NombreProducto
                    Else
                        Dim tieneAsterisco As Boolean = False
                        For i = 0 To txtConsultaProducto.Text.Trim.Length - 1
                            If txtConsultaProducto.Text.Substring(i, 1) = "*" Then
                                tieneAsterisco = True
                            End If
                        Next
                        If tieneAsterisco = True Then
                            Dim nombreCompuesto As String = ""
                            Dim cont As Integer
                            For cont = 0 To txtConsultaProducto.Text.Trim.Length - 1
                                If txtConsultaProducto.Text.Substring(cont, 1) = "?" Then
                                    Exit For
                                Else
                                    nombreCompuesto = nombreCompuesto & txtConsultaProducto.Text.Substring(cont, 1)
                                End If
                            Next
                            txtConsultaProducto.Value = nombreCompuesto & NombreProducto
                            txtConsultaProducto.Text = nombreCompuesto & NombreProducto
                        Else
                            txtConsultaProducto.Value = NombreProducto
                            txtConsultaProducto.Text = NombreProducto
                        End If

                    End If
                    codigoProducto = obtenerCodProducto()

                    If codigoProducto = "" Then ' si es falso
                        mostrarMensaje(EnumMensajes.textoInvalido)
                        txtConsultaProducto.Value = String.Empty
                        txtConsultaProducto.Focus()
                    Else
                        BuscaProducto(codigoProducto)
                        Calculos()
                        txtConsultaProducto.Text = String.Empty
                    End If
                End If

            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking a purchase row loads it for capture unless its return state for this branch
    ''' is "total".
    ''' </summary>
    Private Sub grdListadoCompras_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListadoCompras.DoubleClick
        Try
            Dim EstadoDevolucion As String
            If ComprasDS.ListadoComprasCab.Rows.Count > 0 Then
                ' The folio is read from the grid's current row, so the state checked matches the
                ' row the user picked.
                EstadoDevolucion = Me.lClsDevoluciones.EstadoDevolucion(lClsConfiguracionGeneral.prCodigoSucursal, grdListadoCompras(grdListadoCompras.Row, "folioCompra"))
                If EstadoDevolucion = "total" Then
                    mostrarMensaje(EnumMensajes.ProductosReintegrados)
                    Me.txtFiltro.Focus()
                    Exit Sub
                End If
                traeDatosCompra()
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try


    End Sub

    ''' <summary>
    ''' Filtering while typing is left to the shared txtConsulta_TextChanged handler.
    ''' </summary>
    Private Sub txtFiltro_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFiltro.TextChanged
        Try
            Call txtConsulta_TextChanged(sender, e)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Puts the cursor in the supplier filter when the form first appears.
    ''' </summary>
    Private Sub comFrmComprasDevoluciones_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            Me.txtFiltro.Focus()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdListadoCompras_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles grdListadoCompras.PreviewKeyDown
        Try
            If e.KeyCode = Keys.Enter Then 'verifica si la tecla preionada es Enter
                ' AndAlso keeps EstadoDevolucion from being queried when the list is empty; the
                ' same count check guards the load below.
                If ComprasDS.ListadoComprasCab.Rows.Count > 0 AndAlso Me.lClsDevoluciones.EstadoDevolucion(lClsConfiguracionGeneral.prCodigoSucursal, grdListadoCompras(grdListadoCompras.Row, "folioCompra")) = "total" Then
                    mostrarMensaje(EnumMensajes.ProductosReintegrados)
                    Me.txtFiltro.Focus()
                    Exit Sub
                End If
                If ComprasDS.ListadoComprasCab.Rows.Count > 0 Then traeDatosCompra() 'ingresa los datos de la compra

            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Save runs only while the capture panel is visible; a click at any other time does nothing.
    ''' </summary>
    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Try
            Dim lCeroDevuelto As Boolean = False
            Dim lDevolucion As ModuloCompras.DevolucionesDS.comDevolucionesDetRow

            If pnlCapturaDevolucion.Visible Then
                ' lCeroDevuelto becomes True when at least one detail row has a returned quantity
                ' above zero. Rows with 0 do not block saving as long as one row is positive.
                For Each lDevolucion In DevolucionesDS.comDevolucionesDet
                    If lDevolucion.cantidadDevuelta > 0 Then
                        lCeroDevuelto = True
                    End If
                Next
                If lCeroDevuelto = True Then
                    ' Guardar receives DialogResult.None; what it does with that value is decided
                    ' inside Guardar.
                    Me.Guardar(DialogResult.None)
                Else
                    mostrarMensaje(EnumMensajes.DevolucionVacia)
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Checks every detail row with a positive returned quantity against the branch's stock for the
    ''' current year, and stops at the first row that fails.
    ''' </summary>
    Private Function ValidaExistencia() As Boolean
        Try
            Dim respuesta As Boolean
            Dim lDevolucion As ModuloCompras.DevolucionesDS.comDevolucionesDetRow
            Dim filtro() As ProductosDS.ProductosCodigosDTRow
            Dim dtExistencias As New ModuloInventarios.InventariosDS.ExistenciasDTDataTable
            For Each lDevolucion In DevolucionesDS.comDevolucionesDet
                With lDevolucion
                    If .cantidadDevuelta > 0 Then
                        ' dtExistencias is a single table reused for every row, and only its first
                        ' row is read after each call.
                        lClsInventarios.traerExistencias(.codigoProducto, lClsConfiguracionGeneral.prCodigoSucursal, Now.Date.Year, dtExistencias, 1)

                        If dtExistencias.Rows.Count > 0 Then
                            lClsProductos.fillData(.codigoRelacionado)
                            ' The returned quantity is multiplied by the unit of the code row
                            ' matching codigoRelacionado. For example, 2 returned with unidad 12
                            ' need 24 in stock, so an existenciaActual of 20 fails.
                            filtro = lClsProductos.prProductosCodigosDT.Select("codigoRelacionado='" & .codigoRelacionado & "'")

                            If .cantidadDevuelta * filtro(0).unidad > dtExistencias.Rows(0).Item("existenciaActual") Then
                                mostrarMensaje(EnumMensajes.cantidadSuperaExistencia)
                                respuesta = False
                                ' Exit Function returns the function's own default value False
                                ' rather than respuesta, so the result is False either way.
                                Exit Function
                            End If
                        Else
                            ' When no stock row is found, the quantity is treated as exceeding
                            ' stock.
                            mostrarMensaje(EnumMensajes.cantidadSuperaExistencia)
                            respuesta = False
                            Exit Function
                        End If
                    End If

                End With
            Next
            respuesta = True
            Return respuesta
        Catch ex As Exception
            ' Errors are rethrown wrapped with a message, so the caller must handle or show them.
            Throw New Exception("Error al tratar de validar la existencia.", ex)
        End Try
    End Function
End Class
