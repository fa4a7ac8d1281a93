' Drives the first stage of capturing a sales return: finding the sale, opening the capture panel,
' and handling keys in the product and filter text boxes. A sale reaches capture in one of two
' ways: from the selected row of the sales listing when the return button is pressed, or from a
' folio typed in the filter box and confirmed with Enter. Both paths refuse a sale whose return
' state is "total", rebuild the return detail rows from the sale's lines, call llenarDatos and
' then show only the capture panel. In the product box, the flag lSuprimeProducto switches Delete
' and Backspace into a removal mode, and Enter resolves the typed code. Typing "?" in either box
' opens the shared quick-lookup grid over products or clients, and every handler reports
' exceptions through mostrarMensaje.
Option Strict Off
Imports ModuloVentas
Imports ModuloInventarios
Imports ModuloCatalogos

Partial Public Class cajFrmCapturaDevoluciones
    Inherits cnfFrmBase

    Private Sub btnDevolver_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDevolver.Click
        Try
            ' A second press while the capture panel is already showing would clear the return
            ' tables being captured, so it is ignored.
            If pnlCapturaDevolucion.Visible Then Exit Sub
            Dim lstrfolio As String = ""

            If VentasListadoDS1.ListadoVentasCab.Rows.Count > 0 Then
                ' Checks the return state of the folio under the grid's current row; a sale
                ' already returned in full cannot be captured again, and focus goes back to the
                ' filter box.
                If lCLDevoluciones.EstadoDevolucion(lClsConfiguracionGeneral.prCodigoSucursal, grdListadoVentas(grdListadoVentas.Row, "folioVenta")) = "total" Then
                    Me.mostrarMensaje(54)
                    Me.txtFiltro.Focus()
                    Exit Sub
                End If
            End If

            lstrfolio = grdListadoVentas(grdListadoVentas.Row, "folioVenta")

            If VentasListadoDS1.ListadoVentasCab.Rows.Count > 0 Then
                ' The three return tables and the lot stock table are emptied before seeding, so
                ' rows from an earlier sale never mix with the new one.
                Me.DevolucionesDS1.venDevolucionesDet.Clear()
                Me.ldtExistenciasLote.Clear()
                Me.DevolucionesDS1.venDevolucionesCab.Clear()
                Me.DevolucionesDS1.DevolucionDT.Clear()
                Dim Rows2() As VentasListadoDS.ListadoVentasDetRow = Me.VentasListadoDS1.ListadoVentasDet.Select("folioVenta= '" & lstrfolio & "'")
                If Rows2.Length > 0 Then
                    For li As Integer = 0 To Rows2.Length - 1 Step 1
                        ' One return row per sold line, numbered from 1. The available quantity is
                        ' sold minus already returned, so 5 sold with 2 returned leaves 3. The net
                        ' unit price is price minus discount plus tax, so 100 - 10 + 14.40 =
                        ' 104.40.
                        Me.DevolucionesDS1.venDevolucionesDet.AddvenDevolucionesDetRow("", lClsConfiguracionGeneral.prCodigoSucursal, Rows2(li).codigoProducto, li + 1, Rows2(li).codigoRelacionado, Rows2(li).descripcionProducto, Rows2(li).cantidad - Rows2(li).devuelto, 0, Rows2(li).PrecioUnitario, Rows2(li).PrecioUnitario - Rows2(li).importeDescuento + Rows2(li).importeTasaIVA, Rows2(li).porcentajeDescuento, Rows2(li).importeDescuento, Rows2(li).codigoTasaIVA, Rows2(li).porcentajeTasaIVA, Rows2(li).importeTasaIVA, 0)
                    Next
                End If
            End If

            ' When llenarDatos returns False, the labels are not filled and the panels stay as
            ' they were.
            If Not llenarDatos(lstrfolio, lClsConfiguracionGeneral.prCodigoSucursal) Then Exit Sub
            ' The header row is looked up by folio rather than by grid position, so the labels
            ' match the seeded detail rows.
            Dim Rows() As VentasListadoDS.ListadoVentasCabRow = Me.VentasListadoDS1.ListadoVentasCab.Select("folioVenta= '" & lstrfolio & "'")
            lblCliente.Text = Rows(0).nombreCliente
            lblFolio.Text = Rows(0).folioVenta
            lblTipoVenta.Text = Rows(0).tipoVenta
            lblFecha.Text = Rows(0).fechaVenta.Date
            ' Loads the product list for this sale's client into ldtlistadoProductos, which the
            ' "?" lookup of the product box later uses as its data source.
            lCLProductos.FillDataListadoProductos(0, Rows(0).codigoCliente, lClsConfiguracionGeneral.prCodigoSucursal, ldtlistadoProductos, 1)
            Me.FormatoGridDetalleVentaSeleccionada()
            ' Only top-level panels of the form are toggled: the capture panel is shown and every
            ' other panel hidden, which is what the visibility check on entry tests.
            For Each ctr As Control In MyClass.Controls
                If (TypeOf ctr Is Panel) Then
                    If ctr.Name = "pnlCapturaDevolucion" Then
                        ctr.Visible = True
                    Else
                        ctr.Visible = False
                    End If
                End If
            Next
            lblEncabezadoForma.Text = Me.Text & " "
            ' Counters start at zero because no product has been entered for return yet.
            lblCantidadArticulos.Text = Format(0, MyClass.FORMATCantProductosUnidad)
            lblImporteTotalVenta.Text = "$ 0.00"
            txtConsultaProducto.Focus()
            Me.HabilitarBotones(False)
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The three period radio buttons share RadioButtonJanusChecked, each passing itself as the
    ''' checked button.
    ''' </summary>
    Private Sub rbSemana_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSemana.CheckedChanged
        Try
            RadioButtonJanusChecked(Me.rbSemana)
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub rbMes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMes.CheckedChanged
        Try
            RadioButtonJanusChecked(Me.rbMes)
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub rb3Meses_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb3Meses.CheckedChanged
        Try
            RadioButtonJanusChecked(Me.rb3Meses)
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtConsultaProducto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtConsultaProducto.KeyDown
        Try
            ' F11 is dropped before the base handler sees it; the preview handler does the same.
            If e.KeyCode = Keys.F11 Then Exit Sub
            MyBase.txtConsulta_KeyDown(sender, e)
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtConsultaProducto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtConsultaProducto.KeyPress
        Try
            MyBase.txtConsulta_KeyPress(sender, e)

            ' On "?" the box that asked is recorded and the base handler runs a second time; the
            ' key is tested again afterwards, and the grid opens only if it is still "?".
            If e.KeyChar = "?" Then
                EntradaDatosConsultaRapida = sender.Name
                MyBase.txtConsulta_KeyPress(sender, e)
                If e.KeyChar = "?" Then
                    ' Searches by related code and filters by description over the client's
                    ' product list loaded when capture opened.
                    GridConsultaRapidaColumnaBusqueda = "codigoRelacionado"
                    GridConsultaRapidaColumnaFiltro = "descripcionProducto"
                    EntradaDatosConsultaRapida = sender.Name
                    GridConsultaRapidaDT = ldtlistadoProductos
                    FormatoGridConsultaRapidaProductos()
                    Me.grdConsultaRapida.Visible = True
                    Me.grdConsultaRapida.Focus()
                    ' The grid takes focus only long enough to select its first row; focus then
                    ' returns to the text box with the caret after the typed text, so typing can
                    ' continue.
                    Me.grdConsultaRapida.Row = 0
                    sender.Focus()
                    sender.SelectionStart = sender.Text.Trim.Length
                End If
            End If

        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtConsultaProducto_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles txtConsultaProducto.PreviewKeyDown
        Try
            If e.KeyCode = Keys.F11 Then Exit Sub
            Dim lstrCodigoRelacionado As String
            Dim lstrTextoantesCambio As String
            MyBase.txtConsulta_PreviewKeyDown(sender, e)

            If pnlCapturaDevolucion.Visible AndAlso e.KeyCode = Keys.F3 Then
            End If

            'Tecla suprimir inicial, inicializa los objetos
            If e.KeyCode = Keys.Delete And txtConsultaProducto.Text.Trim.Length = 0 And Not lSuprimeProducto Then
                ' The first Delete on an empty box only arms removal mode and colours btnSupr; a
                ' second Delete on an empty box then resets through InicializaObjetos.
                Me.btnSupr.ForeColor = Color.IndianRed
                lSuprimeProducto = True
                Exit Sub
                'en el cado que venga con una suprecion y localice un producto, ejemplo el caso del no encuentra automatico con Codigo de barras
            ElseIf e.KeyCode = Keys.Delete And txtConsultaProducto.Text.Trim.Length = 0 And lSuprimeProducto Then
                InicializaObjetos()
                Exit Sub
                'Despues de cargar y de haber hecho la primera supresion
            ElseIf e.KeyCode = Keys.Delete And txtConsultaProducto.Text.Trim.Length = 1 And lSuprimeProducto And txtConsultaProducto.SelectionStart = 0 _
               Or e.KeyCode = Keys.Delete And txtConsultaProducto.SelectionLength = txtConsultaProducto.Text.Trim.Length Then
                ' Reached in removal mode with one character and the caret at its start, or on
                ' Delete with the whole text selected in any mode, since And binds tighter than
                ' Or.
                InicializaObjetos()
                Exit Sub
            ElseIf e.KeyCode = Keys.Back And txtConsultaProducto.Text.Trim.Length = 1 And lSuprimeProducto Then
                ' Backspace on the last character in removal mode also resets.
                InicializaObjetos()
                Exit Sub
            ElseIf (e.KeyCode = Keys.F4 Or e.KeyCode = Keys.F6 Or e.KeyCode = Keys.F7 Or e.KeyCode = Keys.F8) And Not lSuprimeProducto Then
                ' Outside removal mode, F4 on text ending in "*" strips that asterisk and resets
                ' instead of passing the key on, so "123*" becomes "123".
                If Microsoft.VisualBasic.Right(txtConsultaProducto.Text, 1) = "*" And e.KeyCode = Keys.F4 Then
                    txtConsultaProducto.Value = Mid(txtConsultaProducto.Text, 1, txtConsultaProducto.Text.Trim.Length - 1)
                    txtConsultaProducto.SelectionStart = txtConsultaProducto.Text.Trim.Length
                    InicializaObjetos()
                    Exit Sub
                End If
            End If

            ' Function keys are applied to the text by ValidaTeclasFuncionProductos only outside
            ' removal mode. Comparing the text before and after shows whether F4 changed it, and
            ' only then is btnF4 coloured.
            If Not lSuprimeProducto Then
                lstrTextoantesCambio = txtConsultaProducto.Text
                lClsBase.ValidaTeclasFuncionProductos(e.KeyCode, Me.txtConsultaProducto, txtConsultaProducto.SelectionStart)
                If txtConsultaProducto.Text <> lstrTextoantesCambio Then
                    If e.KeyCode = Keys.F4 Then
                        btnF4.ForeColor = Color.IndianRed
                    End If
                End If
            End If

            If e.KeyCode = Keys.Enter AndAlso Me.txtConsultaProducto.Text.Trim <> "" Then
                ' An empty related code means the typed text matched no product, so the box is
                ' cleared and the state reset.
                lstrCodigoRelacionado = obtenerCodigoRelacionado()
                If lstrCodigoRelacionado.Length = 0 Then
                    mostrarMensaje(cnfFrmMensajes.titulosMensaje.CodigoProductoNoExiste) 'Codigo incorrecto
                    InicializaObjetos()
                    txtConsultaProducto.Value = String.Empty
                    Me.txtConsultaProducto.Focus()
                    Exit Sub
                Else
                    ' A found code goes to BuscaProducto and then Calculos, after which the box is
                    ' emptied for the next code.
                    BuscaProducto(lstrCodigoRelacionado)
                    Calculos()
                    Me.txtConsultaProducto.Text = String.Empty
                    Me.txtConsultaProducto.Focus()
                End If
            End If
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtConsultaProducto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtConsultaProducto.TextChanged
        Try
            MyBase.txtConsulta_TextChanged(sender, e)
            ' Returns btnF4 to its normal colour once the text has no special characters, undoing
            ' the mark set by the preview handler on F4.
            If lClsBase.TieneCaracteresEspeciales(txtConsultaProducto.Text) = False Then
                Me.btnF4.ForeColor = SystemColors.ControlText
            End If
            ' Focus is forced back so the box keeps the keyboard after the base handler runs.
            txtConsultaProducto.Focus()
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtFiltro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFiltro.KeyDown
        Try
            MyBase.txtConsulta_KeyDown(sender, e)
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtFiltro_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFiltro.KeyPress
        Try
            MyBase.txtConsulta_KeyPress(sender, e)

            If e.KeyChar = "?" Then
                ' A "?" typed after other text clears the box first; text already starting with
                ' "?" is kept.
                If txtFiltro.Text.Trim.Length > 0 AndAlso Not txtFiltro.Text.Substring(0, 1) = "?" Then
                    txtFiltro.Value = ""
                End If
                ' The lookup here is over clients, searched by code and filtered by name, with the
                ' same focus handling as the product box.
                GridConsultaRapidaColumnaBusqueda = "codigoCliente"
                GridConsultaRapidaColumnaFiltro = "nombreCliente"
                EntradaDatosConsultaRapida = sender.Name
                GridConsultaRapidaDT = Me.lDTlistadoClientes
                FormatoGridConsultaRapidaClientes()
                Me.grdConsultaRapida.Visible = True
                Me.grdConsultaRapida.Focus()
                Me.grdConsultaRapida.Row = 0
                sender.Focus()
                sender.SelectionStart = sender.Text.Trim.Length
            End If
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtFiltro_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles txtFiltro.PreviewKeyDown
        Try
            Dim lstrfolio As String = ""

            MyBase.txtConsulta_PreviewKeyDown(sender, e)
            Dim lOk As Boolean = False

            If e.KeyCode = Keys.Enter Then
                ' A nine-character entry with no "?" or "*" is taken as a bare folio number and
                ' gets the "V" prefix, so "000012345" becomes "V000012345". Entries with those
                ' characters are left alone.
                If Me.txtFiltro.Text.Trim.Length = 9 Then
                    For x As Integer = 0 To Me.txtFiltro.Text.Trim.Length - 1 Step 1
                        If Me.txtFiltro.Text.Substring(x, 1) = "?" Or Me.txtFiltro.Text.Substring(x, 1) = "*" Then
                            lOk = True
                            Exit For
                        End If
                    Next
                    If Not lOk Then
                        Me.txtFiltro.Text = "V" & Me.txtFiltro.Text
                    End If
                End If

                If Me.txtFiltro.Text.Trim.Length > 0 AndAlso Me.txtFiltro.Text.Substring(0, 1) = "V" Then
                    ' Only text starting with "V" is searched. The listing dataset is replaced by
                    ' the search result, with the current time passed for both dates.
                    Me.VentasListadoDS1 = lCLVentas.FillData(System.DateTime.Now, System.DateTime.Now, 0, lClsConfiguracionGeneral.prCodigoSucursal, txtFiltro.Text, 2)

                    ' With no match, the tables and both grids are emptied so the return button
                    ' cannot open a stale sale.
                    If VentasListadoDS1.ListadoVentasCab.Rows.Count = 0 Then
                        Me.VentasListadoDS1.ListadoVentasCab.Rows.Clear()
                        Me.VentasListadoDS1.ListadoVentasDet.Rows.Clear()
                        Me.grdListadoVentas.Splits(0).Rows.Clear()
                        Me.grdListadoVentas.Refresh()
                        Me.grdDetalleVenta.Splits(0).Rows.Clear()
                        Me.grdDetalleVenta.Refresh()
                        Me.mostrarMensaje(MENSAJE.NO_HAY_INFORMACION)
                    Else
                        Dim lDevolucionesDS1 As New VentasDS
                        If VentasListadoDS1.ListadoVentasCab.Rows.Count > 0 Then
                            ' When the search returns several headers, only the first one's folio
                            ' is used.
                            lstrfolio = VentasListadoDS1.ListadoVentasCab(0).folioVenta
                        Else
                            Exit Sub
                        End If

                        ' Same full-return check as the return button, but focus goes to the
                        ' listing grid's first row.
                        If lCLDevoluciones.EstadoDevolucion(lClsConfiguracionGeneral.prCodigoSucursal, lstrfolio) = "total" Then
                            Me.mostrarMensaje(54)
                            Me.grdListadoVentas.Focus()
                            Me.grdListadoVentas.Row = 0
                            Exit Sub
                        End If
                        ' The full sale is loaded into a separate dataset only to check its
                        ' headers. Any invoiced header blocks the return and leaves the filter
                        ' text selected for retyping.
                        lCLVentas.FillData(lstrfolio.Trim, lClsConfiguracionGeneral.prCodigoSucursal, False, lDevolucionesDS1)
                        If lCLVentas.hayDatos(lDevolucionesDS1) Then
                            Dim lRow As VentasDS.VentasCabDTRow
                            For Each lRow In lDevolucionesDS1.VentasCabDT.Rows
                                If lRow.facturado Then
                                    Me.mostrarMensaje(60)
                                    Me.txtFiltro.SelectAll()
                                    Me.txtFiltro.Focus()
                                    Exit Sub
                                End If
                            Next
                        End If
                        ' From here the steps repeat the return button's seeding, label filling
                        ' and panel switch, including the same net price per line.
                        If VentasListadoDS1.ListadoVentasCab.Rows.Count > 0 Then
                            Me.DevolucionesDS1.venDevolucionesDet.Clear()
                            Me.ldtExistenciasLote.Clear()
                            Me.DevolucionesDS1.venDevolucionesCab.Clear()
                            Me.DevolucionesDS1.DevolucionDT.Clear()
                            Dim Rows2() As VentasListadoDS.ListadoVentasDetRow = Me.VentasListadoDS1.ListadoVentasDet.Select("folioVenta= '" & lstrfolio & "'")
                            If Rows2.Length > 0 Then
                                For li As Integer = 0 To Rows2.Length - 1 Step 1
                                    Me.DevolucionesDS1.venDevolucionesDet.AddvenDevolucionesDetRow("", lClsConfiguracionGeneral.prCodigoSucursal, Rows2(li).codigoProducto, li + 1, Rows2(li).codigoRelacionado, Rows2(li).descripcionProducto, Rows2(li).cantidad - Rows2(li).devuelto, 0, Rows2(li).PrecioUnitario, Rows2(li).PrecioUnitario - Rows2(li).importeDescuento + Rows2(li).importeTasaIVA, Rows2(li).porcentajeDescuento, Rows2(li).importeDescuento, Rows2(li).codigoTasaIVA, Rows2(li).porcentajeTasaIVA, Rows2(li).importeTasaIVA, 0)
                                Next
                            End If
                        End If
                        If Not llenarDatos(lstrfolio, lClsConfiguracionGeneral.prCodigoSucursal) Then Exit Sub
                        Dim Rows() As VentasListadoDS.ListadoVentasCabRow = Me.VentasListadoDS1.ListadoVentasCab.Select("folioVenta= '" & lstrfolio & "'")
                        lblCliente.Text = Rows(0).nombreCliente
                        lblFolio.Text = Rows(0).folioVenta
                        lblTipoVenta.Text = Rows(0).tipoVenta
                        lblFecha.Text = Rows(0).fechaVenta.Date
                        lCLProductos.FillDataListadoProductos(0, Rows(0).codigoCliente, lClsConfiguracionGeneral.prCodigoSucursal, ldtlistadoProductos, 1)
                        Me.FormatoGridDetalleVentaSeleccionada()
                        For Each ctr As Control In MyClass.Controls
                            If (TypeOf ctr Is Panel) Then
                                If ctr.Name = "pnlCapturaDevolucion" Then
                                    ctr.Visible = True
                                Else
                                    ctr.Visible = False
                                End If
                            End If
                        Next
                        ' Unlike the button path, this path does not move focus to the product box
                        ' and does not call HabilitarBotones.
                        lblEncabezadoForma.Text = Me.Text & " "
                        lblCantidadArticulos.Text = Format(0, MyClass.FORMATCantProductosUnidad)
                        lblImporteTotalVenta.Text = "$ 0.00"
                    End If
                End If
            End If
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtFiltro_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFiltro.TextChanged
        Try
            MyBase.txtConsulta_TextChanged(sender, e)
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

End Class
