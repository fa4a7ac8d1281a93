' Event handlers for the general configuration form: keyboard and edit navigation inside several
' small C1TrueDBGrid grids, three invoicing-mode checkboxes that keep each other exclusive and
' switch which panels and fields show, file and folder pickers that fill path boxes and picture
' boxes, checkboxes that enable payment fields, numeric-only key filtering, and buttons that run
' ticket routines of the sales, returns, purchasing, inventory and customer modules. The grid
' handlers share one pattern: column 2 moves to column 3, and column 3 moves to the next row or
' wraps to row 0 after a fixed last row. The ticket buttons and numeric filters depend on the
' form's shared lcnConexion connection and its lClsConfiguracionGeneral and lClsBase objects.
' Every image change goes through cambiarImagen, so the image a picture box held before is
' disposed when it is replaced.
Imports ProyectoBase
Imports ModuloCatalogos
Imports solmeLia
Imports ModuloVentas
Imports ModuloCompras
Imports ModuloInventarios
Imports C1.Win.C1TrueDBGrid


Partial Public Class cnfFrmConfiguracionGeneral
    Inherits cnfFrmBase
#Region "Adicionales"
    ''' <summary>
    ''' Enter walks the price grid column 2 to column 3, then to column 1 of the next row. After row
    ''' 3 it wraps to row 0. For example, Enter at row 3, column 3 lands on row 0, column 1. Other
    ''' keys, and Enter in any other column, leave the cell unchanged.
    ''' </summary>
    Private Sub grdPreciosPedido_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdPreciosPedido.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Select Case grdPreciosPedido.Col
                    Case 2
                        grdPreciosPedido.Col = 3
                        grdPreciosPedido.Focus()

                    Case 3
                        ' The literal 3 is the row after which Enter wraps to row 0, so rows past
                        ' it are never reached this way. Changing the grid's row count means
                        ' changing this number.
                        If Not grdPreciosPedido.Row = 3 Then
                            grdPreciosPedido.Row = grdPreciosPedido.Row + 1
                            grdPreciosPedido.Col = 1
                            grdPreciosPedido.Focus()
                        Else
                            grdPreciosPedido.Row = 0
                            grdPreciosPedido.Col = 1
                            grdPreciosPedido.Focus()
                        End If

                End Select
            Else
                Exit Sub
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs after a cell edit is committed, not on every Enter. After column 2 it moves to column
    ''' 3. After column 3 it goes to column 2 of the next row, not column 1 as the KeyDown handler
    ''' does, so an editing pass stays within columns 2 and 3.
    ''' </summary>
    Private Sub grdOfertasPedido_AfterColUpdate(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ColEventArgs) Handles grdOfertasPedido.AfterColUpdate
        Try
            Select Case e.ColIndex
                Case 2
                    grdOfertasPedido.Col = 3
                    grdOfertasPedido.Focus()

                Case 3
                    ' Row 8 is the wrap point here and in grdOfertasPedido_KeyDown; the two must
                    ' change together.
                    If Not grdOfertasPedido.Row = 8 Then
                        grdOfertasPedido.Row = grdOfertasPedido.Row + 1
                        grdOfertasPedido.Col = 2
                        grdOfertasPedido.Focus()
                    Else
                        grdOfertasPedido.Row = 0
                        grdOfertasPedido.Col = 2
                        grdOfertasPedido.Focus()
                    End If

            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same Enter navigation as the price grid, but wrapping after row 8. For example, Enter at row
    ''' 8, column 3 lands on row 0, column 1.
    ''' </summary>
    Private Sub grdOfertasPedido_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdOfertasPedido.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Select Case grdOfertasPedido.Col
                    Case 2
                        grdOfertasPedido.Col = 3
                        grdOfertasPedido.Focus()

                    Case 3
                        If Not grdOfertasPedido.Row = 8 Then
                            grdOfertasPedido.Row = grdOfertasPedido.Row + 1
                            grdOfertasPedido.Col = 1
                            grdOfertasPedido.Focus()
                        Else
                            grdOfertasPedido.Row = 0
                            grdOfertasPedido.Col = 1
                            grdOfertasPedido.Focus()
                        End If

                End Select
            Else
                Exit Sub
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Edit navigation for the invoices grid, wrapping after row 9 to row 0, column 2. For example,
    ''' committing column 3 at row 4 moves to row 5, column 2.
    ''' </summary>
    Private Sub grdFacturas_AfterColUpdate(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ColEventArgs) Handles grdFacturas.AfterColUpdate
        Try
            Select Case e.ColIndex
                Case 2
                    grdFacturas.Col = 3
                    grdFacturas.Focus()

                Case 3
                    If Not grdFacturas.Row = 9 Then
                        grdFacturas.Row = grdFacturas.Row + 1
                        grdFacturas.Col = 2
                        grdFacturas.Focus()
                    Else
                        grdFacturas.Row = 0
                        grdFacturas.Col = 2
                        grdFacturas.Focus()
                    End If

            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enter navigation for the invoices grid. Row 9 must match the wrap row used in
    ''' grdFacturas_AfterColUpdate.
    ''' </summary>
    Private Sub grdFacturas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdFacturas.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Select Case grdFacturas.Col
                    Case 2
                        grdFacturas.Col = 3
                        grdFacturas.Focus()

                    Case 3
                        If Not grdFacturas.Row = 9 Then
                            grdFacturas.Row = grdFacturas.Row + 1
                            grdFacturas.Col = 1
                            grdFacturas.Focus()
                        Else
                            grdFacturas.Row = 0
                            grdFacturas.Col = 1
                            grdFacturas.Focus()
                        End If

                End Select
            Else
                Exit Sub
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves five folio and year text boxes. The typed character is handed to
    ''' CampoNumerico on the shared configuration object, which does the numeric check.
    ''' </summary>
    Private Sub validaCampoNumerico_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFolioInicial.KeyPress, txtFolioFinal.KeyPress, txtConsecutivo.KeyPress, txtAñoAprobacion.KeyPress, txtRVAño.KeyPress
        Try
            lClsConfiguracionGeneral.CampoNumerico(e.KeyChar)

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

    Private Sub btnExaminarRutaArchivos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExaminarRutaArchivos.Click
        Try
            Dim folder As New FolderBrowserDialog
            Dim ruta As String = ""
            ' SelectedPath is preset to empty and the dialog result is not checked, so a cancelled
            ' dialog leaves ruta empty. In that case the existing text is kept.
            folder.SelectedPath = ""

            folder.ShowDialog()
            ruta = folder.SelectedPath
            If Not ruta = "" Then
                txtUbicacionArchivos.Text = ruta
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnExaminarRutaCertificado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExaminarRutaCertificado.Click
        Try
            Dim archivo As New OpenFileDialog
            archivo.Title = "Seleccione el certificado para la facturación"

            ' The path box is updated only on OK with a non-empty name. Cancel keeps the
            ' previously chosen certificate path.
            If archivo.ShowDialog = Windows.Forms.DialogResult.OK Then
                If Not archivo.FileName = "" Then
                    txtRutaCertificado.Text = archivo.FileName
                End If
            End If

        Catch ex As Exception
            mostrarMensaje(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the certificate picker, filling txtRutaLlave instead.
    ''' </summary>
    Private Sub btnExaminarRutaLlave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExaminarRutaLlave.Click
        Try
            Dim archivo As New OpenFileDialog
            archivo.Title = "Seleccione la llave para la facturación"

            If archivo.ShowDialog = Windows.Forms.DialogResult.OK Then
                If Not archivo.FileName = "" Then
                    txtRutaLlave.Text = archivo.FileName
                End If
            End If

        Catch ex As Exception
            mostrarMensaje(ex)

        End Try
    End Sub

    Private Sub txtNumeroCertificado_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNumeroCertificado.TextChanged

    End Sub

    Private Sub txtContraseñaCertificado_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtContraseñaCertificado.TextChanged

    End Sub

    Private Sub Label100_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label100.Click

    End Sub

    ''' <summary>
    ''' Exclusive invoicing modes: checking this box unchecks the other two. Their CheckedChanged
    ''' handlers then run with their box cleared, but their ElseIf needs all three unchecked. This
    ''' box is still checked, so they change nothing. Unchecking it directly, with the others
    ''' already clear, takes its ElseIf and hides the mode panels.
    ''' </summary>
    Private Sub chkFacturaMediosPropios_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFacturaMediosPropios.CheckedChanged
        Try
            With chkFacturaMediosPropios
                If .Checked = True Then
                    lbltipoMediosPropiosTerceros.Text = "Certificado y Llave - CFD"

                    pnlFacturaFoliosImpresion.Visible = True

                    ' Approval number and year are enabled only in this mode. The provider mode
                    ' disables them.
                    txtNumeroAprobacion.Enabled = True
                    txtAñoAprobacion.Enabled = True

                    ' Setting Checked here raises the other boxes' CheckedChanged synchronously,
                    ' before the remaining lines of this branch run.
                    chkFacturacionProveedor.Checked = False
                    chkFacturaCodigoBarrasBidimensional.Checked = False

                    ' In this mode the two Diverza fields are disabled, but the cancellation web
                    ' service field stays enabled.
                    txtWebServiceDiverza.Enabled = False
                    txtCertificadoDiverza.Enabled = False
                    txtWebServiceCancelacionDiverza.Enabled = True

                    pnlMediosPropiosYTerceros.Visible = True
                    pnlCodigoBarrasBidimensional.Visible = False
                    pnlTerceros.Visible = False

                    pnlMediosPropios.Visible = True

                    pnlFacturaPAX.Visible = False

                    ' Provider selection is hidden here; chkFacturacionProveedor shows it again.
                    lblSeleccionarProveedorFactura.Visible = False
                    lblSeleccionarProveedorLineas.Visible = False
                    rbDiverza.Visible = False
                    rbPAX.Visible = False

                ElseIf Not chkFacturaMediosPropios.Checked And Not chkFacturacionProveedor.Checked And Not chkFacturaCodigoBarrasBidimensional.Checked Then

                    pnlMediosPropiosYTerceros.Visible = False
                    pnlCodigoBarrasBidimensional.Visible = False

                    pnlFacturaFoliosImpresion.Visible = False

                End If

            End With

        Catch ex As Exception
            ' Any exception is replaced by a new Exception with a fixed message and raised to the
            ' code that changed the checkbox. It does not go through mostrarMensaje like the grid
            ' and button handlers.
            Throw New Exception("Error al validar el check de facturas")
        End Try
    End Sub

    ''' <summary>
    ''' Provider invoicing mode. Like the handler above, it unchecks the other two modes, but it
    ''' also enables the Diverza fields and shows the provider radio buttons.
    ''' </summary>
    Private Sub chkFacturacionProveedor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFacturacionProveedor.CheckedChanged
        Try
            With chkFacturacionProveedor
                If .Checked = True Then
                    lbltipoMediosPropiosTerceros.Text = "Certificado y Llave - CFDI"
                    pnlFacturaFoliosImpresion.Visible = True
                    chkFacturaMediosPropios.Checked = False
                    chkFacturaCodigoBarrasBidimensional.Checked = False

                    txtNumeroAprobacion.Enabled = False
                    txtAñoAprobacion.Enabled = False

                    txtWebServiceDiverza.Enabled = True
                    txtCertificadoDiverza.Enabled = True
                    txtWebServiceCancelacionDiverza.Enabled = True


                    pnlMediosPropiosYTerceros.Visible = True
                    pnlCodigoBarrasBidimensional.Visible = False

                    ' Which provider panel shows is read from rbDiverza at the moment this box is
                    ' checked. rbDiverza checked shows pnlTerceros; otherwise pnlFacturaPAX shows.
                    If rbDiverza.Checked Then
                        pnlTerceros.Visible = True
                        pnlFacturaPAX.Visible = False
                    Else
                        pnlTerceros.Visible = False
                        pnlFacturaPAX.Visible = True
                    End If

                    pnlMediosPropios.Visible = False

                    lblSeleccionarProveedorFactura.Visible = True
                    lblSeleccionarProveedorLineas.Visible = True
                    rbDiverza.Visible = True
                    rbPAX.Visible = True

                ElseIf Not chkFacturaMediosPropios.Checked And Not chkFacturacionProveedor.Checked And Not chkFacturaCodigoBarrasBidimensional.Checked Then

                    pnlMediosPropiosYTerceros.Visible = False
                    pnlCodigoBarrasBidimensional.Visible = False

                    pnlFacturaFoliosImpresion.Visible = False

                End If

            End With
        Catch ex As Exception
            Throw New Exception("Error al validar el check de facturas")
        End Try
    End Sub

    ''' <summary>
    ''' Two-dimensional barcode mode. It shows only its own panel and the folio panel, and unchecks
    ''' the other two modes. It does not touch the label, approval fields, Diverza fields or
    ''' provider radio buttons, so they keep whatever the previous mode set.
    ''' </summary>
    Private Sub chkFacturaCodigoBarrasBidimensional_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFacturaCodigoBarrasBidimensional.CheckedChanged
        Try
            With chkFacturaCodigoBarrasBidimensional
                If .Checked = True Then

                    pnlFacturaFoliosImpresion.Visible = True
                    chkFacturaMediosPropios.Checked = False
                    chkFacturacionProveedor.Checked = False
                    pnlMediosPropiosYTerceros.Visible = False
                    pnlCodigoBarrasBidimensional.Visible = True

                ElseIf Not chkFacturaMediosPropios.Checked And Not chkFacturacionProveedor.Checked And Not chkFacturaCodigoBarrasBidimensional.Checked Then

                    pnlMediosPropiosYTerceros.Visible = False
                    pnlCodigoBarrasBidimensional.Visible = False

                    pnlFacturaFoliosImpresion.Visible = False

                End If

            End With
        Catch ex As Exception
            ' Same fixed-message rethrow as the other mode handlers.
            Throw New Exception("Error al validar el check de facturas")
        End Try
    End Sub

    ''' <summary>
    ''' Edit navigation for the catalog grid: column 2 to 3, then column 2 of the next row, wrapping
    ''' after row 5.
    ''' </summary>
    Private Sub grdCatalogo_AfterColUpdate(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ColEventArgs) Handles grdCatalogo.AfterColUpdate
        Try
            Select Case e.ColIndex
                Case 2
                    grdCatalogo.Col = 3
                    grdCatalogo.Focus()

                Case 3
                    If Not grdCatalogo.Row = 5 Then
                        grdCatalogo.Row = grdCatalogo.Row + 1
                        grdCatalogo.Col = 2
                        grdCatalogo.Focus()
                    Else
                        grdCatalogo.Row = 0
                        grdCatalogo.Col = 2
                        grdCatalogo.Focus()
                    End If

            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enter navigation for the catalog grid, wrapping after row 5 to row 0, column 1. It must stay
    ''' in step with grdCatalogo_AfterColUpdate.
    ''' </summary>
    Private Sub grdCatalogo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdCatalogo.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Select Case grdCatalogo.Col
                    Case 2
                        grdCatalogo.Col = 3
                        grdCatalogo.Focus()

                    Case 3
                        If Not grdCatalogo.Row = 5 Then
                            grdCatalogo.Row = grdCatalogo.Row + 1
                            grdCatalogo.Col = 1
                            grdCatalogo.Focus()
                        Else
                            grdCatalogo.Row = 0
                            grdCatalogo.Col = 1
                            grdCatalogo.Focus()
                        End If

                End Select
            Else
                Exit Sub
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The six card-payment connection fields follow the checkbox. Only Enabled changes; the text
    ''' they hold is left as is.
    ''' </summary>
    Private Sub chkCPPagoTarjeta_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCPPagoTarjeta.CheckedChanged
        Try
            txtURLCDP.Enabled = chkCPPagoTarjeta.Checked
            txtCompañia.Enabled = chkCPPagoTarjeta.Checked
            txtBranch.Enabled = chkCPPagoTarjeta.Checked
            txtUsuario.Enabled = chkCPPagoTarjeta.Checked
            txtContraseña.Enabled = chkCPPagoTarjeta.Checked
            txtMerchant.Enabled = chkCPPagoTarjeta.Checked

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The affiliation number box is editable only while card payment is checked.
    ''' </summary>
    Private Sub chkLDIPagoTarjeta_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkLDIPagoTarjeta.CheckedChanged
        Try
            txtNumeroAfiliacionLDI.Enabled = chkLDIPagoTarjeta.Checked

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Server and port are editable only while company payment is checked.
    ''' </summary>
    Private Sub chkPagoEmpresasLDI_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPagoEmpresasLDI.CheckedChanged
        Try
            txtServidor.Enabled = chkPagoEmpresasLDI.Checked
            txtPuerto.Enabled = chkPagoEmpresasLDI.Checked

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Logo picker: accepts a file only when its full path is at most 500 characters. Longer paths
    ''' show message 238 and change nothing.
    ''' </summary>
    Private Sub btnExaminarRutaLogoEmpresa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExaminarRutaLogoEmpresa.Click
        Try
            Dim archivo As New OpenFileDialog
            archivo.Title = "Seleccione el Logo de la Empresa"

            If archivo.ShowDialog = Windows.Forms.DialogResult.OK Then
                If Not archivo.FileName = "" Then
                    If archivo.FileName.Length <= 500 Then

                        ' The path is written before the image is loaded. If Image.FromFile
                        ' throws, the box keeps the new path while the picture keeps its old
                        ' image, and message 237 is shown.
                        txtRutaLogoEmpresa.Text = archivo.FileName

                        Try
                            ' Image.FromFile runs before cambiarImagen, so a failed load never
                            ' reaches it and the old image is not disposed.
                            cambiarImagen(picLogoEmpresa, Image.FromFile(txtRutaLogoEmpresa.Text))
                            btnQuitarImagen.Enabled = True
                        Catch ex As Exception
                            mostrarMensaje(237)
                        End Try
                    Else
                        mostrarMensaje(238)
                        Exit Sub
                    End If
                End If
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike validaCampoNumerico_KeyPress, this box uses CampoNumerico on lClsBase, not on the
    ''' configuration object.
    ''' </summary>
    Private Sub txtColumnasTicket_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtColumnasTicket.KeyPress
        Try
            lClsBase.CampoNumerico(e.KeyChar)

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Pone la imagen en el cuadro y libera la que tenía, con su archivo si vino de Image.FromFile.
    ''' </summary>
    Private Sub cambiarImagen(ByVal cuadro As PictureBox, ByVal imagen As Image)
        ' The old image is captured and disposed only after the new one is assigned, so the
        ' picture box never shows a disposed image. Passing Nothing simply clears the box and
        ' disposes what it held.
        Dim imagenAnterior As Image = cuadro.Image
        cuadro.Image = imagen
        If imagenAnterior IsNot Nothing Then imagenAnterior.Dispose()
    End Sub

    ''' <summary>
    ''' Clears the logo and disposes its image. The button is then disabled until a new logo loads.
    ''' </summary>
    Private Sub btnQuitarImagen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuitarImagen.Click
        Try
            cambiarImagen(picLogoEmpresa, Nothing)
            btnQuitarImagen.Enabled = False

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a Ventas object on the form's connection and calls TicketVenta with empty strings,
    ''' zeros and False for the sale-specific arguments. It passes the form's current configuration
    ''' object.
    ''' </summary>
    Private Sub btnTicketVentasCotizaciones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTicketVentasCotizaciones.Click
        Try
            Dim lClsVentas As New Ventas(lcnConexion)

            lClsVentas.TicketVenta("", 0, False, lClsConfiguracionGeneral, False, False, "", "", "", 0)

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern for returns, except the numeric argument passed is 1, not 0.
    ''' </summary>
    Private Sub btnTicketDevolucionVenta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTicketDevolucionVenta.Click
        Try
            Dim lClsDevoluciones As New Devoluciones(lcnConexion)

            lClsDevoluciones.TicketDevolucion("", 1, False, lClsConfiguracionGeneral, False)

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' TicketServiciosElectronicos gets a new, empty DataTable in place of any service rows.
    ''' </summary>
    Private Sub btnTicketServiciosElectronicos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTicketServiciosElectronicos.Click
        Try
            Dim lClsVentas As New Ventas(lcnConexion)

            lClsVentas.TicketServiciosElectronicos("", False, False, lClsConfiguracionGeneral, 0, New DataTable, False)

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Purchase-order ticket through Pedidos, with an empty identifier and the configuration
    ''' object.
    ''' </summary>
    Private Sub btnTicketPedidosAProveedor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTicketPedidosAProveedor.Click
        Try
            Dim lClsPedidos As New Pedidos(lcnConexion)

            lClsPedidos.TicketPedido("", False, lClsConfiguracionGeneral)

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Inventory listing ticket through InventarioSelectivo, with the same empty-identifier
    ''' pattern.
    ''' </summary>
    Private Sub btnTicketListadoInventario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTicketListadoInventario.Click
        Try
            Dim lClsInventarioSelectivo As New InventarioSelectivo(lcnConexion)

            lClsInventarioSelectivo.TicketListadoInventario("", False, lClsConfiguracionGeneral)

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Cash in/out ticket through Ventas, with empty text arguments and amount 0.
    ''' </summary>
    Private Sub btnTicketIngresosCaja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTicketIngresosCaja.Click
        Try
            Dim lClsVentas As New Ventas(lcnConexion)

            lClsVentas.TicketIngresoRetiroCaja("", "", 0, False, False, lClsConfiguracionGeneral)

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The class is fully qualified as ModuloCatalogos.Clientes, which picks that module's Clientes
    ''' among the imported namespaces.
    ''' </summary>
    Private Sub btnTicketAbonosDeClientes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTicketAbonosDeClientes.Click
        Try
            Dim lClsClientes As New ModuloCatalogos.Clientes(lcnConexion)

            lClsClientes.ticketPago("", False, lClsConfiguracionGeneral, False)

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Edit navigation for the reciprocal credit notes grid. It wraps after row 3, and column 3
    ''' edits continue in column 2 of the next row.
    ''' </summary>
    Private Sub grdNotasCreditoRecip_AfterColUpdate(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ColEventArgs) Handles grdNotasCreditoRecip.AfterColUpdate
        Try
            With grdNotasCreditoRecip
                Select Case e.ColIndex
                    Case 2
                        .Col = 3
                        .Focus()
                    Case 3
                        If Not .Row = 3 Then
                            .Row = .Row + 1
                            .Col = 2
                            .Focus()
                        Else
                            .Row = 0
                            .Col = 2
                            .Focus()
                        End If
                End Select
            End With

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enter navigation for the same grid. It wraps after row 3 to row 0, column 1, and ignores
    ''' other keys.
    ''' </summary>
    Private Sub grdNotasCreditoRecip_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdNotasCreditoRecip.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                With grdNotasCreditoRecip
                    Select Case .Col
                        Case 2
                            .Col = 3
                            .Focus()
                        Case 3
                            If Not .Row = 3 Then
                                .Row = .Row + 1
                                .Col = 1
                                .Focus()
                            Else
                                .Row = 0
                                .Col = 1
                                .Focus()
                            End If
                    End Select
                End With

            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Barcode image picker with the same 500-character limit and messages as the logo picker. The
    ''' path is not stored in any text box here; only the image is kept.
    ''' </summary>
    Private Sub btnSeleccionarCBB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeleccionarCBB.Click
        Try
            Dim archivo As New OpenFileDialog
            archivo.Title = "Seleccione la imagen del Código de Barras Bidimensional"

            If archivo.ShowDialog = Windows.Forms.DialogResult.OK Then
                If Not archivo.FileName = "" Then
                    If archivo.FileName.Length <= 500 Then

                        Try
                            ' StretchImage and the enabled remove button are set only after the
                            ' load succeeds. A failed load leaves the previous image and button
                            ' state unchanged.
                            cambiarImagen(picCodigoBarrasBidimensional, Image.FromFile(archivo.FileName))
                            picCodigoBarrasBidimensional.SizeMode = PictureBoxSizeMode.StretchImage
                            btnQuitarCBB.Enabled = True
                        Catch ex As Exception
                            mostrarMensaje(237)
                        End Try
                    Else
                        mostrarMensaje(238)
                        Exit Sub
                    End If
                End If
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Hands the same sender and key event to txtConsulta_KeyDown, so this box gets that handler's
    ''' key behaviour with itself as sender.
    ''' </summary>
    Private Sub txtNombreProveedorPedidos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNombreProveedorPedidos.KeyDown
        Try
            txtConsulta_KeyDown(sender, e)

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

#End Region
End Class
