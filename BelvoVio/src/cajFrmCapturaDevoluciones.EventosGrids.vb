' Event handlers for the returns capture form's grids and save button. Choosing a sale in
' grdListadoVentas, by double-click or Enter, rejects sales whose return state is "total" or that
' are invoiced. Otherwise it rebuilds the DevolucionesDS1 detail from the listing's detail rows,
' fills the header labels and shows only pnlCapturaDevolucion. Choosing a row in grdConsultaRapida
' sends the picked value to the client filter or to the product entry, depending on which control
' opened the quick search. For product entry it then looks up the product and recalculates.
' btnGuardar needs at least one returned quantity, a confirmation and the validations, then either
' saves or opens pnlNoMasTickets, depending on sale type and configuration.
Imports BelvoVio.cnfExceptionHandler
Imports BelvoVio.cnfMensajes
Imports VB = Microsoft.VisualBasic
Imports System.Windows.Forms.KeyEventArgs
Partial Public Class cajFrmCapturaDevoluciones
    Inherits BelvoVio.cnfFrmBase

    ''' <summary>
    ''' Double-click on the sales listing loads the selected sale into return capture. The Enter
    ''' handler below follows the same path, so a change to one should be mirrored in the other.
    ''' </summary>
    Private Sub grdListadoVentas_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListadoVentas.DoubleClick
        Try
            Dim lfilasSeleccionadas() As ModuloVentas.VentasListadoDS.ListadoVentasCabRow
            Dim lFilasVentaDet() As ModuloVentas.VentasListadoDS.ListadoVentasDetRow
            Dim lfolioVenta As String = ""
            Dim lDSTransaccionVentas As New ModuloVentas.VentasDS
            Dim objControl As Control

            ' Reading the grid cell on an empty listing would fail, so the handler stops silently
            ' instead. The indexer reads the folioVenta column of the current grid row.
            If VentasListadoDS1.ListadoVentasCab.Rows.Count > 0 Then
                lfolioVenta = grdListadoVentas(grdListadoVentas.Row, "folioVenta")
            Else
                Exit Sub
            End If

            ' Only the exact string "total" from EstadoDevolucion blocks the sale. The focus and
            ' row reset send the user back to the top of the listing to choose again.
            If lCLDevoluciones.EstadoDevolucion(lClsConfiguracionGeneral.prCodigoSucursal, lfolioVenta) = "total" Then
                mostrarMensaje(54)
                grdListadoVentas.Focus()
                grdListadoVentas.Row = 0
                Exit Sub
            End If

            ' The full sale goes into a local dataset with the folio trimmed. It is used here only
            ' for the invoiced check below and is discarded when the handler ends.
            lCLVentas.FillData(lfolioVenta.Trim, lClsConfiguracionGeneral.prCodigoSucursal, False, lDSTransaccionVentas)

            If lCLVentas.hayDatos(lDSTransaccionVentas) Then

                ' If any header row is flagged facturado, the sale cannot be returned here. The
                ' filter text is selected so the next typed search replaces it.
                For Each lfilaCab As ModuloVentas.VentasDS.VentasCabDTRow In lDSTransaccionVentas.VentasCabDT.Rows
                    If lfilaCab.facturado = True Then
                        mostrarMensaje(60)
                        txtFiltro.SelectAll()
                        txtFiltro.Focus()
                        Exit Sub
                    End If
                Next

            End If


            If VentasListadoDS1.ListadoVentasCab.Rows.Count > 0 Then

                ' All four working tables are emptied before rebuilding, so rows from a previously
                ' chosen sale cannot mix with the new one.
                DevolucionesDS1.venDevolucionesDet.Clear()
                ldtExistenciasLote.Clear()
                DevolucionesDS1.venDevolucionesCab.Clear()
                DevolucionesDS1.DevolucionDT.Clear()
                'cargar el grdTransaccionesVentas parte

                lFilasVentaDet = VentasListadoDS1.ListadoVentasDet.Select("folioVenta= '" & lfolioVenta & "'")

                ' With no matching detail rows, the capture panel still opens with an empty detail
                ' grid.
                If lFilasVentaDet.Length > 0 Then

                    Dim Ifilad As Integer
                    For Ifilad = 0 To lFilasVentaDet.Length - 1
                        ' Each sold line becomes one return row numbered from 1. The available
                        ' quantity is sold minus already returned, e.g. cantidad 5 and devuelto 2
                        ' give 3. The unit amount with discount and tax is PrecioUnitario -
                        ' importeDescuento + importeTasaIVA, e.g. 100 - 10 + 14.40 = 104.40. The
                        ' literal zeros start those columns at zero.
                        DevolucionesDS1.venDevolucionesDet. _
                            AddvenDevolucionesDetRow("", lClsConfiguracionGeneral.prCodigoSucursal, lFilasVentaDet(Ifilad).codigoProducto, _
                                                     Ifilad + 1, lFilasVentaDet(Ifilad).codigoRelacionado, lFilasVentaDet(Ifilad).descripcionProducto, _
                                                    lFilasVentaDet(Ifilad).cantidad - lFilasVentaDet(Ifilad).devuelto, _
                                                    0, lFilasVentaDet(Ifilad).PrecioUnitario, lFilasVentaDet(Ifilad).PrecioUnitario - lFilasVentaDet(Ifilad).importeDescuento + lFilasVentaDet(Ifilad).importeTasaIVA, _
                                                    lFilasVentaDet(Ifilad).porcentajeDescuento, lFilasVentaDet(Ifilad).importeDescuento, lFilasVentaDet(Ifilad).codigoTasaIVA, _
                                                    lFilasVentaDet(Ifilad).porcentajeTasaIVA, lFilasVentaDet(Ifilad).importeTasaIVA, _
                                                     0)
                    Next

                End If

            End If

            ' Runs after the detail rows are built, using the same folio and branch code.
            llenarDatos(lfolioVenta, lClsConfiguracionGeneral.prCodigoSucursal)

            ' Indexing (0) assumes the folio from the grid exists in the header table. If it does
            ' not, the resulting exception is shown by the Catch block.
            lfilasSeleccionadas = VentasListadoDS1.ListadoVentasCab.Select("folioVenta= '" & lfolioVenta & "'")

            lblCliente.Text = lfilasSeleccionadas(0).nombreCliente
            lblFolio.Text = lfilasSeleccionadas(0).folioVenta
            lblTipoVenta.Text = lfilasSeleccionadas(0).tipoVenta
            ' .Date drops the time part. The implicit conversion to text follows the current
            ' culture's date format.
            lblFecha.Text = lfilasSeleccionadas(0).fechaVenta.Date

            ' Loads the product list for the sale's client into ldtlistadoProductos, for later
            ' product lookups during capture.
            lCLProductos.FillDataListadoProductos(0, lfilasSeleccionadas(0).codigoCliente, lClsConfiguracionGeneral.prCodigoSucursal, ldtlistadoProductos, 1)

            FormatoGridDetalleVentaSeleccionada()


            'iocultando los paneles y activacon el que
            For Each objControl In Me.Controls
                ' Only panels that are direct children of the form are toggled. Panels nested
                ' inside other containers keep their state.
                If TypeOf objControl Is Panel Then
                    If objControl.Name = "pnlCapturaDevolucion" Then
                        objControl.Visible = True
                    Else
                        objControl.Visible = False
                    End If
                End If
            Next

            ' The item count and total start at zero because no returned quantity has been
            ' captured yet.
            lblEncabezadoForma.Text = Me.Text & " "
            lblCantidadArticulos.Text = Format(0, FORMATCantProductosUnidad)
            lblImporteTotalVenta.Text = "$ 0.00"

            txtConsultaProducto.Focus()
            HabilitarBotones(False)

        Catch ex As Exception
            ' Any failure in the steps above is reported through the exception overload of
            ' mostrarMensaje instead of escaping the event.
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enter on the sales listing does the same as double-click. Unlike the double-click handler,
    ''' lFilasVenta holds detail rows here and lFilasVentaDet holds header rows.
    ''' </summary>
    Private Sub grdListadoVentas_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles grdListadoVentas.PreviewKeyDown
        Try
            Dim lDSTransaccionVentas As New ModuloVentas.VentasDS
            Dim lfolioVenta As String = ""
            Dim lFilasVenta() As ModuloVentas.VentasListadoDS.ListadoVentasDetRow
            Dim lFilasVentaDet() As ModuloVentas.VentasListadoDS.ListadoVentasCabRow
            Dim objControl As Control

            ' Only Enter acts. Other keys fall through without any change.
            If e.KeyCode = Keys.Enter Then
                If VentasListadoDS1.ListadoVentasCab.Rows.Count > 0 Then
                    lfolioVenta = grdListadoVentas(grdListadoVentas.Row, "folioVenta")
                Else
                    Exit Sub
                End If

                If lCLDevoluciones.EstadoDevolucion(lClsConfiguracionGeneral.prCodigoSucursal, lfolioVenta) = "total" Then
                    mostrarMensaje(54)
                    grdListadoVentas.Focus()
                    grdListadoVentas.Row = 0
                    Exit Sub
                End If

                lCLVentas.FillData(lfolioVenta.Trim, lClsConfiguracionGeneral.prCodigoSucursal, False, lDSTransaccionVentas)

                If lCLVentas.hayDatos(lDSTransaccionVentas) Then

                    For Each lfilaCab As ModuloVentas.VentasDS.VentasCabDTRow In lDSTransaccionVentas.VentasCabDT.Rows
                        If lfilaCab.facturado = True Then
                            mostrarMensaje(60)
                            txtFiltro.SelectAll()
                            txtFiltro.Focus()
                            Exit Sub
                        End If
                    Next

                End If

                If VentasListadoDS1.ListadoVentasCab.Rows.Count > 0 Then
                    ' Re-reading the folio from the same current row gives the value already
                    ' obtained above.
                    lfolioVenta = grdListadoVentas(grdListadoVentas.Row, "folioVenta")

                    If VentasListadoDS1.ListadoVentasCab.Rows.Count > 0 Then
                        DevolucionesDS1.venDevolucionesDet.Clear()
                        ldtExistenciasLote.Clear()
                        DevolucionesDS1.venDevolucionesCab.Clear()
                        DevolucionesDS1.DevolucionDT.Clear()

                        'cargar el grdTransaccionesVentas parte
                        lFilasVenta = VentasListadoDS1.ListadoVentasDet.Select("folioVenta= '" & lfolioVenta & "'")

                        If lFilasVenta.Length > 0 Then

                            Dim Ifilad As Integer
                            For Ifilad = 0 To lFilasVenta.Length - 1
                                DevolucionesDS1.venDevolucionesDet. _
                                    AddvenDevolucionesDetRow("", lClsConfiguracionGeneral.prCodigoSucursal, lFilasVenta(Ifilad).codigoProducto, _
                                                             Ifilad + 1, lFilasVenta(Ifilad).codigoRelacionado, lFilasVenta(Ifilad).descripcionProducto, _
                                                            lFilasVenta(Ifilad).cantidad - lFilasVenta(Ifilad).devuelto, _
                                                            0, lFilasVenta(Ifilad).PrecioUnitario, lFilasVenta(Ifilad).PrecioUnitario - lFilasVenta(Ifilad).importeDescuento + lFilasVenta(Ifilad).importeTasaIVA, _
                                                            lFilasVenta(Ifilad).porcentajeDescuento, lFilasVenta(Ifilad).importeDescuento, lFilasVenta(Ifilad).codigoTasaIVA, _
                                                            lFilasVenta(Ifilad).porcentajeTasaIVA, lFilasVenta(Ifilad).importeTasaIVA, _
                                                             0)
                            Next

                        End If

                    End If

                    llenarDatos(lfolioVenta, lClsConfiguracionGeneral.prCodigoSucursal)

                    ' Despite its name, lFilasVentaDet here holds the header rows that feed the
                    ' labels below.
                    lFilasVentaDet = VentasListadoDS1.ListadoVentasCab.Select("folioVenta= '" & lfolioVenta & "'")

                    lblCliente.Text = lFilasVentaDet(0).nombreCliente
                    lblFolio.Text = lFilasVentaDet(0).folioVenta
                    lblTipoVenta.Text = lFilasVentaDet(0).tipoVenta
                    lblFecha.Text = lFilasVentaDet(0).fechaVenta.Date

                    lCLProductos.FillDataListadoProductos(0, lFilasVentaDet(0).codigoCliente, lClsConfiguracionGeneral.prCodigoSucursal, ldtlistadoProductos, 1)

                    FormatoGridDetalleVentaSeleccionada()

                    For Each objControl In Me.Controls
                        If TypeOf objControl Is Panel Then
                            If objControl.Name = "pnlCapturaDevolucion" Then
                                objControl.Visible = True
                            Else
                                objControl.Visible = False
                            End If
                        End If
                    Next

                    lblEncabezadoForma.Text = Me.Text & " "

                    lblEncabezadoForma.Text = Me.Text & " "
                    lblCantidadArticulos.Text = Format(0, FORMATCantProductosUnidad)
                    lblImporteTotalVenta.Text = "$ 0.00"
                    txtConsultaProducto.Focus()
                    HabilitarBotones(False)

                End If

            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Double-click on the quick-search grid returns the picked row to whichever control opened the
    ''' search, identified by name in EntradaDatosConsultaRapida.
    ''' </summary>
    Private Sub grdConsultaRapida_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdConsultaRapida.DoubleClick
        Try

            If EntradaDatosConsultaRapida = txtFiltro.Name Then
                ' CInt throws if the returned value is not numeric. The exception is caught and
                ' shown. Column 1 of the chosen row becomes both the stored client name and the
                ' filter text.
                lcodigoCliente = CInt(ConsultaRapidaValorRegresado)
                lnombreCliente = grdConsultaRapida(grdConsultaRapida.Row, 1)
                txtFiltro.Text = grdConsultaRapida(grdConsultaRapida.Row, 1)
            ElseIf EntradaDatosConsultaRapida = txtConsultaProducto.Name Then
                Dim lcodigo As String

                lcodigo = grdConsultaRapida(grdConsultaRapida.Row, 1)

                ' Substring(0, 1) requires non-empty text. On empty text it throws, and the Catch
                ' block reports it. Text that starts with "?" is replaced entirely by the picked
                ' code.
                If txtConsultaProducto.Text.ToString.Substring(0, 1) = "?" Then
                    txtConsultaProducto.Value = ""
                    txtConsultaProducto.Value = lcodigo
                    txtConsultaProducto.Text = lcodigo
                Else
                    Dim lbandera As Boolean
                    ' Sets the flag if "*" appears anywhere in the typed text.
                    For i = 0 To txtConsultaProducto.Text.Trim.Length - 1
                        If txtConsultaProducto.Text.Substring(i, 1) = "*" Then
                            lbandera = True
                        End If
                    Next

                    If lbandera Then
                        Dim lControl As String = ""
                        ' Keeps the characters before the first "?" and appends the picked code.
                        ' For example, "3*?ab" with code P01 becomes "3*P01".
                        For i = 0 To txtConsultaProducto.Text.Trim.Length - 1
                            If txtConsultaProducto.Text.Substring(i, 1) = "?" Then
                                Exit For
                            End If
                            lControl = lControl + (txtConsultaProducto.Text.Substring(i, 1))
                        Next
                        txtConsultaProducto.Value = lControl + lcodigo
                        txtConsultaProducto.Text = lControl + lcodigo
                    Else
                        ' Without "*", the picked code replaces the typed text.
                        txtConsultaProducto.Value = lcodigo
                        txtConsultaProducto.Text = lcodigo
                    End If

                End If

                Dim lCodigoRelacionado As String = obtenerCodigoRelacionado()


                ' An empty related code means no product matched. The entry is cleared and
                ' refocused for another try.
                If lCodigoRelacionado.Length = 0 Then
                    mostrarMensaje(cnfFrmMensajes.titulosMensaje.CodigoProductoNoExiste)
                    txtConsultaProducto.Value = String.Empty
                    txtConsultaProducto.Focus()
                    Exit Sub
                End If

                ' The product is applied first so Calculos sees it. The entry is then cleared for
                ' the next scan.
                BuscaProducto(lCodigoRelacionado)
                Calculos()
                txtConsultaProducto.Text = String.Empty

            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enter on the quick-search grid does the same as double-click. Other keys are ignored.
    ''' </summary>
    Private Sub grdConsultaRapida_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles grdConsultaRapida.PreviewKeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                If EntradaDatosConsultaRapida = txtFiltro.Name Then
                    lcodigoCliente = CInt(ConsultaRapidaValorRegresado)
                    lnombreCliente = grdConsultaRapida(grdConsultaRapida.Row, 1)
                    txtFiltro.Text = grdConsultaRapida(grdConsultaRapida.Row, 1)
                ElseIf EntradaDatosConsultaRapida = txtConsultaProducto.Name Then
                    Dim lcodigo As String

                    lcodigo = grdConsultaRapida(grdConsultaRapida.Row, 1)

                    ' As in the double-click handler, empty text makes Substring throw, and the
                    ' Catch block reports it.
                    If txtConsultaProducto.Text.ToString.Substring(0, 1) = "?" Then
                        txtConsultaProducto.Value = ""
                        txtConsultaProducto.Value = lcodigo
                        txtConsultaProducto.Text = lcodigo
                    Else
                        Dim lbandera As Boolean
                        For i = 0 To txtConsultaProducto.Text.Trim.Length - 1
                            If txtConsultaProducto.Text.Substring(i, 1) = "*" Then
                                lbandera = True
                            End If
                        Next

                        If lbandera Then
                            Dim lControl As String = ""
                            ' Same prefix rule as the double-click handler: characters before the
                            ' first "?" are kept in front of the picked code.
                            For i = 0 To txtConsultaProducto.Text.Trim.Length - 1
                                If txtConsultaProducto.Text.Substring(i, 1) = "?" Then
                                    Exit For
                                End If
                                lControl = lControl + (txtConsultaProducto.Text.Substring(i, 1))
                            Next
                            txtConsultaProducto.Value = lControl + lcodigo
                            txtConsultaProducto.Text = lControl + lcodigo
                        Else
                            txtConsultaProducto.Value = lcodigo
                            txtConsultaProducto.Text = lcodigo
                        End If

                    End If

                    Dim lCodigoRelacionado As String = obtenerCodigoRelacionado()


                    If lCodigoRelacionado.Length = 0 Then
                        mostrarMensaje(cnfFrmMensajes.titulosMensaje.CodigoProductoNoExiste)
                        txtConsultaProducto.Value = String.Empty
                        txtConsultaProducto.Focus()
                        Exit Sub
                    End If

                    BuscaProducto(lCodigoRelacionado)
                    Calculos()
                    txtConsultaProducto.Text = String.Empty

                End If
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Saving acts only while the capture panel is visible. Clicks at any other time do nothing.
    ''' </summary>
    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Try
            Dim lcantidades As Boolean = False

            If pnlCapturaDevolucion.Visible = True Then
                'ver que exista por lo menos una cantidad distinta de cero
                For Each dr As ModuloVentas.DevolucionesDS.venDevolucionesDetRow In DevolucionesDS1.venDevolucionesDet
                    ' Only strictly positive returned quantities count. Zero or negative
                    ' quantities in every row lead to message 61 at the end.
                    If dr.cantidadDevuelta > 0 Then
                        lcantidades = True
                    End If
                Next
                If lcantidades = True Then
                    ' With no loaded sale header, the click does nothing.
                    If lDSVentas.VentasCabDT.Rows.Count > 0 Then
                        ' The sale type selects the flow: cash (lcVentaContado) or anything else,
                        ' handled as credit.
                        If lDSVentas.VentasCabDT(0).tipoVenta = lcVentaContado Then 'CONTADO--------------------------
                            ' For cash sales the first click only shows the payment-forms panel
                            ' through mostrarFormasDePago(True). A later click, with that panel
                            ' visible, goes on to confirmation and saving.
                            If pnlFormasPago.Visible = True Then
                                ' When the no-more-tickets option is enabled, a confirmed save
                                ' does not call Guardar here. It opens pnlNoMasTickets for the
                                ' customer's email and ticket choice.
                                If lClsConfiguracionGeneral.prHabilitarNoMasTickets = True Then
                                    Dim lresp As DialogResult = mostrarMensaje(125)
                                    If lresp = Windows.Forms.DialogResult.Yes Then
                                        ' The quantity check is repeated after the confirmation
                                        ' dialog, using the same rule as above.
                                        Dim lcantidades2 As Boolean = False
                                        'ver que exista por lo menos una cantidad distinta de cero
                                        For Each dr As ModuloVentas.DevolucionesDS.venDevolucionesDetRow In DevolucionesDS1.venDevolucionesDet
                                            If dr.cantidadDevuelta > 0 Then
                                                lcantidades2 = True
                                            End If
                                        Next
                                        If lcantidades2 = False Then
                                            mostrarMensaje(61)
                                            Exit Sub
                                        End If

                                        ' validaDatosAntesGuardar runs only for a cash return.
                                        ' validaLotesCaducidad runs for any return with a header
                                        ' row. With an empty header table, both are skipped.
                                        If DevolucionesDS1.venDevolucionesCab.Rows.Count > 0 Then
                                            If DevolucionesDS1.venDevolucionesCab(0).tipoDevolucion = lcVentaContado Then
                                                If validaDatosAntesGuardar() = False Then
                                                    Exit Sub
                                                End If
                                            End If
                                            If validaLotesCaducidad() = False Then
                                                Exit Sub
                                            End If
                                        End If
                                    Else
                                        Exit Sub
                                    End If

                                    ' Payment forms are locked and the email and print fields are
                                    ' reset, so each opening of the panel starts blank.
                                    grdFormasPago.Enabled = False
                                    pnlNoMasTickets.Visible = True
                                    pnlNoMasTickets.BringToFront()
                                    txtNMTCorreoCliente.Text = ""
                                    chkNMTImprimirTicket.Checked = False
                                    txtNMTCorreoCliente.Focus()
                                    ' prImprimirTicketNMT decides whether the print-ticket option
                                    ' is offered at all.
                                    If lClsConfiguracionGeneral.prImprimirTicketNMT = True Then
                                        chkNMTImprimirTicket.Visible = True
                                        lblNMTImprimirTicket.Visible = True
                                    Else
                                        chkNMTImprimirTicket.Visible = False
                                        lblNMTImprimirTicket.Visible = False
                                    End If

                                    ' The action buttons are disabled while the panel is open,
                                    ' which prevents a second save from this button.
                                    btnSupr.Enabled = False
                                    btnF4.Enabled = False
                                    btnDevolver.Enabled = False
                                    btnBuscar.Enabled = False
                                    btnGuardar.Enabled = False
                                Else
                                    ' Without the no-more-tickets option, the same confirmation
                                    ' and validations lead straight to Guardar, with the panel
                                    ' hidden first.
                                    Dim lresp As DialogResult = mostrarMensaje(125)
                                    If lresp = Windows.Forms.DialogResult.Yes Then
                                        Dim lcantidades2 As Boolean = False
                                        'ver que exista por lo menos una cantidad distinta de cero
                                        For Each dr As ModuloVentas.DevolucionesDS.venDevolucionesDetRow In DevolucionesDS1.venDevolucionesDet
                                            If dr.cantidadDevuelta > 0 Then
                                                lcantidades2 = True
                                            End If
                                        Next
                                        If lcantidades2 = False Then
                                            mostrarMensaje(61)
                                            Exit Sub
                                        End If

                                        If DevolucionesDS1.venDevolucionesCab.Rows.Count > 0 Then
                                            If DevolucionesDS1.venDevolucionesCab(0).tipoDevolucion = lcVentaContado Then
                                                If validaDatosAntesGuardar() = False Then
                                                    Exit Sub
                                                End If
                                            End If
                                            If validaLotesCaducidad() = False Then
                                                Exit Sub
                                            End If
                                        End If

                                        pnlNoMasTickets.Visible = False
                                        Guardar()
                                    Else
                                        Exit Sub
                                    End If
                                End If
                            Else
                                mostrarFormasDePago(True)
                            End If
                        Else 'CREDITO--------------------------
                            ' Credit sales skip the payment-forms step. With no-more-tickets
                            ' enabled, only the lot and expiry validation runs before the panel
                            ' opens.
                            If lClsConfiguracionGeneral.prHabilitarNoMasTickets = True Then
                                Dim lresp As DialogResult = mostrarMensaje(125)
                                If lresp = Windows.Forms.DialogResult.Yes Then
                                    Dim lcantidades2 As Boolean = False
                                    'ver que exista por lo menos una cantidad distinta de cero
                                    For Each dr As ModuloVentas.DevolucionesDS.venDevolucionesDetRow In DevolucionesDS1.venDevolucionesDet
                                        If dr.cantidadDevuelta > 0 Then
                                            lcantidades2 = True
                                        End If
                                    Next
                                    If lcantidades2 = False Then
                                        mostrarMensaje(61)
                                        Exit Sub
                                    End If
                                    If DevolucionesDS1.venDevolucionesCab.Rows.Count > 0 Then
                                        If validaLotesCaducidad() = False Then
                                            Exit Sub
                                        End If
                                    End If
                                Else
                                    Exit Sub
                                End If
                                grdFormasPago.Enabled = False

                                ' For credit, both entry boxes are also disabled and the panel is
                                ' explicitly enabled. The email box is reset through Value instead
                                ' of Text.
                                txtConsulta.Enabled = False
                                txtConsultaProducto.Enabled = False
                                pnlNoMasTickets.Enabled = True
                                pnlNoMasTickets.Visible = True
                                pnlNoMasTickets.BringToFront()
                                txtNMTCorreoCliente.Value = ""
                                chkNMTImprimirTicket.Checked = False
                                txtNMTCorreoCliente.Focus()

                                If lClsConfiguracionGeneral.prImprimirTicketNMT = True Then
                                    chkNMTImprimirTicket.Visible = True
                                    lblNMTImprimirTicket.Visible = True
                                Else
                                    chkNMTImprimirTicket.Visible = False
                                    lblNMTImprimirTicket.Visible = False
                                End If

                                btnSupr.Enabled = False
                                btnF4.Enabled = False
                                btnDevolver.Enabled = False
                                btnBuscar.Enabled = False
                                btnGuardar.Enabled = False
                            Else
                                ' Credit without no-more-tickets uses the same confirmation and
                                ' validations as the cash path, then saves directly.
                                Dim lresp As DialogResult = mostrarMensaje(125)
                                If lresp = Windows.Forms.DialogResult.Yes Then
                                    Dim lcantidades2 As Boolean = False
                                    'ver que exista por lo menos una cantidad distinta de cero
                                    For Each dr As ModuloVentas.DevolucionesDS.venDevolucionesDetRow In DevolucionesDS1.venDevolucionesDet
                                        If dr.cantidadDevuelta > 0 Then
                                            lcantidades2 = True
                                        End If
                                    Next
                                    If lcantidades2 = False Then
                                        mostrarMensaje(61)
                                        Exit Sub
                                    End If

                                    If DevolucionesDS1.venDevolucionesCab.Rows.Count > 0 Then
                                        If DevolucionesDS1.venDevolucionesCab(0).tipoDevolucion = lcVentaContado Then
                                            If validaDatosAntesGuardar() = False Then
                                                Exit Sub
                                            End If
                                        End If
                                        If validaLotesCaducidad() = False Then
                                            Exit Sub
                                        End If
                                    End If

                                    pnlNoMasTickets.Visible = False
                                    Guardar()
                                Else
                                    Exit Sub
                                End If
                            End If
                        End If
                    End If
                Else
                    ' Reached when no row has a positive returned quantity.
                    mostrarMensaje(61)
                End If
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
End Class
