' Resets the sales capture screen for a new sale, switches it into client selection, and formats
' the pending-sales and product lookup grids. Limpiar is the central reset: it rebuilds the helper
' objects and tables on the shared connection, reloads the cash and credit ticket layouts, the
' default client, the product listing and the pending-sale tabs, and then closes any open
' benefits-program session. CambiarCliente can call Limpiar to discard a sale in progress, then
' loads the client list and uses ConfigurarOpcionVenta to put the buttons into client-selection
' mode. The two grid routines bind form-level tables to TrueDBGrid controls by column index, so
' they depend on the column order of those tables.
Imports ModuloVentas
Imports ModuloCatalogos
Imports ModuloInventarios
Imports ProyectoBase

Partial Public Class cajFrmCapturaVentas
    Inherits BelvoVio.cnfFrmBase


#Region "Funciones"

    ''' <summary>
    ''' Returns the form to an empty sale. Helpers are created before they are queried, ticket
    ''' layouts and catalogs are reloaded, and totals, labels and panels are reset. Any failure is
    ''' rethrown wrapped in a message, with the original as InnerException.
    ''' </summary>
    Private Sub Limpiar()
        Try

            ' Cleared so an abort flagged during the previous sale cannot block saving the next
            ' one.
            lAbortaGuardarVta = False
            lclsVentas.limpiarDatos()


            ' Both ticket helpers are the same TicketVentaContado type. Cash and credit differ
            ' only by the "C" or "R" code passed to the Trae calls below.
            lConfTicketContado = New TicketVentaContado(lcnConexion)
            lConfTicketCredito = New TicketVentaContado(lcnConexion)
            lDSTicketContado = New ImpresionTicketsDS
            lDSTicketCredito = New ImpresionTicketsDS

            lclsClientes = New Clientes(lcnConexion)
            lclsServiciosElectronicos = New ServiciosElectronicos(lcnConexion, lClsConfiguracionGeneral)

            lDTContenidoDatosVentas = New DataTable
            lDTContenidoDatosPagosServicios = New DataTable
            ldtVentasPendientesCab = New VentasDS.ventasPendientesCabDataTable
            ldtVentasPendientesDet = New VentasDS.ventasPendientesDetDataTable
            ldtlistadoClientes = New ClientesDS.catClientesDTDataTable
            ldtConsecutivoSeguimiento = New VentasDS.ConsecutivoSeguimientoDTDataTable

            ldtCotizacionesCab = New CotizacionesDS.venCotizaconesCabDataTable
            ldtCotizacionesDet = New CotizacionesDS.venCotizacionesDetDataTable
            lesCotizacion = False
            lDSCotizaciones = New CotizacionesDS
            lDSCotizaciones.Clear()
            lFolioCotizacion = ""

            ' The layout tables are emptied before they are filled, so each Trae call below loads
            ' into an empty table.
            lDSTicketContado.EncabezadoDT.Clear()
            lDSTicketContado.DetalleDT.Clear()
            lDSTicketContado.TotalesDT.Clear()

            lDSTicketCredito.EncabezadoDT.Clear()
            lDSTicketCredito.DetalleDT.Clear()
            lDSTicketCredito.TotalesDT.Clear()

            ' "C" selects the cash ticket layout. The next argument matches the table being
            ' filled: "E" for header, "D" for detail, "T" for totals. The credit block below
            ' repeats this with "R".
            lConfTicketContado.TraeDatosEncabezado(ClaseBase.uTipoConsulta.Registro, "C", "E", lDSTicketContado.EncabezadoDT)
            lConfTicketContado.TraeDatosDetalle(ClaseBase.uTipoConsulta.Registro, "C", "D", lDSTicketContado.DetalleDT)
            lConfTicketContado.TraeDatosTotales(ClaseBase.uTipoConsulta.Registro, "C", "T", lDSTicketContado.TotalesDT)

            lConfTicketCredito.TraeDatosEncabezado(ClaseBase.uTipoConsulta.Registro, "R", "E", lDSTicketCredito.EncabezadoDT)
            lConfTicketCredito.TraeDatosDetalle(ClaseBase.uTipoConsulta.Registro, "R", "D", lDSTicketCredito.DetalleDT)
            lConfTicketCredito.TraeDatosTotales(ClaseBase.uTipoConsulta.Registro, "R", "T", lDSTicketCredito.TotalesDT)

            ' Loads clients for the current branch. The record this leaves in lclsClientes becomes
            ' the default client further down.
            lclsClientes.FillData(ModuloCatalogos.Clientes.uOrdenamiento.Ninguno, lClsConfiguracionGeneral.prCodigoSucursal)
            clsFormasPago = New FormasPago(lcnConexion)
            lclsFolios = New Folios(lcnConexion)
            lclsInventarios = New Inventarios(lcnConexion)

            ' Reset on every clean so the line amount is always derived from the row. Example:
            ' price 100, discount 10 and quantity 2 give (100 - 10) * 2 = 180.
            VentasDS1.VentasDetDT.importeColumn.Expression = "(precioUnitarioConIva - importeDescuentoConIva) * cantidad"


            InicializaObjetos()

            ' Running totals, rounding, change and copay amounts start from zero for the new sale.
            lSubTotal = 0
            lDescuento = 0
            lIva = 0
            lRedondeo = 0
            lRedondeoAplicar = 0
            lCopago = 0
            lCambioEfectivo = 0
            lCambioDolares = 0
            lImporteCopago = 0
            lPorcentajeCopago = 0

            lNumeroTelefono = ""
            lLlavero = ""

            ' Quantity precision used to build the quantity column format below.
            lDecimales = 3

            grdProductos.Visible = True
            Me.txtEntradaDatos.Visible = True

            VentasDS1.VentasDetDT.Clear()

            VentasDS1.IngresosCajaDT.Clear()
            VentasDS1.VentasCabDT.Clear()

            ' When clients were loaded, the record exposed by prUnRegistro becomes the sale's
            ' client. A TipoVenta of "C" means Contado with code "C"; any other value, including
            ' empty, means Crédito with code "R". With no clients, the code is 0 and both labels
            ' and lTipoVenta are left blank.
            If lclsClientes.hayDatos Then
                lCodigoCliente = lclsClientes.prUnRegistro(ModuloCatalogos.Clientes.campo.CodCliente)
                lblNombreCliente.Text = lclsClientes.prUnRegistro(ModuloCatalogos.Clientes.campo.NombreCompleto)
                lblTipoVenta.Text = IIf(lclsClientes.prUnRegistro(ModuloCatalogos.Clientes.campo.TipoVenta) = "C", "Contado", "Crédito")
                lTipoVenta = IIf(lclsClientes.prUnRegistro(ModuloCatalogos.Clientes.campo.TipoVenta) = "C", "C", "R")
            Else
                lCodigoCliente = 0
                lblNombreCliente.Text = ""
                lblTipoVenta.Text = ""
                lTipoVenta = ""
            End If

            lTipoPrecio = ""

            lblCantidadArticulos.Text = Format(0, FORMATCantProductosUnidad)
            lblAhorro.Text = "$ 0.00"
            lblImporteTotalVenta.Text = "$ 0.00"

            Me.txtEntradaDatos.Value = ""
            ' With lDecimales = 3 the format becomes "#####0.000". A value of 0 would give
            ' "#####0".
            grdProductos.Columns("cantidad").NumberFormat = "#####0" & IIf(lDecimales > 0, "." & StrDup(lDecimales, "0"), "")

            Me.txtEntradaDatos.Focus()

            Me.txtObservaciones.Text = ""
            HayVenta = False

            ' Tabs are removed here and rebuilt further down from the pending-sales query, so they
            ' always match the tickets currently stored as pending.
            Me.tabVentasPendientes.Tabs.Clear()

            esCredito = False

            lPorcentajeTasaIVA = lClsConfiguracionGeneral.prTasaIVASucursal

            ' Payment options are restored to the cash state: cash, credit-card and debit-card
            ' icons are shown and the credit icon is hidden.
            Me.rbContado.Enabled = True
            esCredito = False

            Me.picEfectivo.Visible = True
            Me.picTC.Visible = True
            Me.picTD.Visible = True
            Me.picCredito.Visible = False

            ' The product listing is cleared and reloaded for the branch, ordered by barcode.
            ' FormatoGridConsulta binds this same table.
            ldtlistadoProductos.Rows.Clear()
            ProductosDS1.ListadoConsultaDT.Clear()
            lclsProductos.FillDataListadoProductos(ModuloCatalogos.Productos.TipoFiltrado.Ninguno, ModuloCatalogos.Productos.MostrarRegistros.SBaja, lClsConfiguracionGeneral.prCodigoSucursal, ldtlistadoProductos, Productos.uOrdenamiento.CodigoBarra)

            ActivaDesactivaBotones(True)

            lclsVentas.FillDataVentasPendientesCab(ModuloVentas.Ventas.TipoFiltrado.Ninguno, lClsConfiguracionGeneral.prCodigoSucursal, ldtVentasPendientesCab, ModuloVentas.Ventas.uOrdenamiento.Fecha)

            If ldtVentasPendientesCab.Rows.Count > 0 Then
                For Each ventasPendientesCabRow As VentasDS.ventasPendientesCabRow In ldtVentasPendientesCab
                    ' Each pending ticket becomes a tab. For noTicket 15, the key is "Ticket15"
                    ' and the caption is "Ticket 15".
                    Me.tabVentasPendientes.Tabs.Add("Ticket" & ventasPendientesCabRow.noTicket, "Ticket " & ventasPendientesCabRow.noTicket)
                Next
            End If

            ' Payment and card panels are hidden, and the card panel's fields are emptied through
            ' limpiarPnlPagoTarjeta.
            Me.grdFormasPago.EditActive = False
            Me.pnlFormasPago.Visible = False
            Me.pnlPagoConTarjeta.Visible = False
            limpiarPnlPagoTarjeta()

            Me.grdFormasPago.EditActive = False
            ' The prescription follow-up panel is hidden and its doctor and prescription fields
            ' are blanked, together with the follow-up rows.
            Me.pnlCapturaDatosSeguimiento.Visible = False
            Me.txtCedula.Value = ""
            Me.txtNombreDoctor.Value = ""
            Me.txtDomicilioDoctor.Value = ""
            Me.txtReceta.Value = ""

            ldtVentasSeguimiento.Rows.Clear()
            ldtVentasSeguimiento.Clear()

            Me.lblCajero.Visible = True
            Me.lblCajero.BringToFront()

            ' The logged-in user is shown as cashier and also taken as the vendor.
            ' lVendedorAsignado is reset to False.
            Me.lblCajero.Text = "Atiende: " & lClsConfiguracionGeneral.prUsuarioLogueado.NombUsuario
            nombreCajeroNMT = lClsConfiguracionGeneral.prUsuarioLogueado.NombUsuario
            lCodigoVendedor = lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuario
            lIDVendedorAsignado = lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado
            lVendedorAsignado = False

            Dim lfrmPublicidad As cnfFrmPublicidad = Nothing
            ' Instanciar supplies the advertising form, receiving the connection and this form as
            ' arguments. Its browser is then hidden and the picture is docked at the bottom.
            lCreaInstancia.Instanciar(lfrmPublicidad, "cnfFrmPublicidad", {lcnConexion}, Me)
            lfrmPublicidad.wbExplorador.Visible = False
            lfrmPublicidad.picPublicidad.Visible = True
            lfrmPublicidad.picPublicidad.Dock = DockStyle.Bottom

            Me.txtFolioReceta.Value = ""
            Me.rdbMedired.Checked = False
            Me.rdbSalutis.Checked = False

            ' The electronic-prescription folio and provider selection are cleared before the
            ' panel is hidden.
            Me.mostrarPanelRecetaElectronica(False)

            ldtExistenciasLote.Rows.Clear()
            lClsInventariosLote.limpiarDatos()

            'Programa beneficios
            lNumeroTarjetaCirculoDeLaSalud = ""

            ' Benefits-program state returns to ninguno, with no card, chain, branch or selected
            ' program.
            lCodigoCadenaProgramaBeneficios = ""
            lCodigoSucursalProgramaBeneficios = ""
            lProgramaBeneficiosSeleccionado = cajFrmCapturaVentasProgramasBeneficios.ProgramaBeneficios.ninguno

            ' A service client is created only to close any session left open by the previous
            ' sale.
            Dim lwsWebServiceCDLS As New BelvoVio.CirculoDeLaSaludWS.WSCirculodelaSalud

            Try
                ' Logout is attempted only when a session string exists. A WebException is ignored
                ' so a network failure does not stop the reset, while other exceptions reach the
                ' outer handler.
                If lSesionCirculoDeLaSalud <> Nothing Then lwsWebServiceCDLS.Logout(lSesionCirculoDeLaSalud)
            Catch ex As Net.WebException

            End Try

            ' The session is forgotten whether or not the logout succeeded.
            lSesionCirculoDeLaSalud = ""

            Me.btnProgramaBeneficios.Text = "<CRTL+B> Programa Beneficios"

            lAplicaBeneficios = False
            ' The copy of sale lines used with benefits starts as a new empty table.
            ldtVentasCopia = New VentasDS.VentasDetDTDataTable()

            ldtProductosProgramaLealtad.Rows.Clear()

            Me.pnlNoMasTickets.Visible = False

            Me.btnInicializarVenta.Enabled = True
            Me.grdFormasPago.Enabled = True

            ' The F9 button text and icon are restored to the select-pending-sale state.
            Me.btnF9Pendiente.Text = "<F9> Seleccionar venta pendiente"
            Me.btnF9Pendiente.Appearance.Image = My.Resources.Uploads_Folder

        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar la pantalla.", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Does nothing while the observations or payment panel is open. If the sale already has lines,
    ''' message 46 asks for confirmation: Yes runs Limpiar, discarding the sale and restoring the
    ''' default client, and No leaves everything unchanged. It then shows the full client list in
    ''' selection mode.
    ''' </summary>
    Private Sub CambiarCliente()
        Try
            If Me.pnlObservaciones.Visible = True Then Exit Sub
            If Me.pnlFormasPago.Visible = True Then Exit Sub

            Me.txtObservaciones.Focus()

            If VentasDS1.VentasDetDT.Rows.Count > 0 Then
                If Me.mostrarMensaje(46) = Windows.Forms.DialogResult.Yes Then
                    Limpiar()
                    Me.txtEntradaDatos.Focus()
                Else
                    Exit Sub
                End If
            End If

            ldtlistadoClientes.Clear()
            ' Loads every client with an empty text filter, so the grid starts unfiltered.
            lclsClientes.FillDataListadoClientes(ModuloCatalogos.Clientes.Activo.todos, "", ldtlistadoClientes, ModuloCatalogos.Clientes.uOrden.Todos)
            FormatoGridClientes()

            ' The red button color marks selection mode. ConfigurarOpcionVenta(Ninguna) sets it
            ' back to ControlText.
            btnCambiarCliente.Appearance.ForeColor = Color.IndianRed
            Me.grdClientes.Visible = True
            ConfigurarOpcionVenta(OpcionesVentas.SelecCliente)
            ' The column filter is cleared and the cursor is placed on the first row, so the whole
            ' list is visible and the first client is ready to pick.
            grdClientes.Columns(1).FilterText = ""
            grdClientes.Focus()
            grdClientes.Row = 0
        Catch ex As Exception
            ' Only the text of the original exception is kept, including its stack, and no
            ' InnerException is attached.
            Throw New Exception(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Binds the given pending-sales table as a read-only grid. Columns 1 to 4 are hidden, and 0, 5
    ''' and 6 are shown as ticket number, amount and observations. The indices assume that table's
    ''' column order.
    ''' </summary>
    Public Sub FormatoGridVentasPendientes(ByVal dtVentasPendientes As VentasDS.ventasPendientesCabDataTable)
        Try
            CaracteristicasTrueBDGrid(grdVentasPendientes)
            With grdVentasPendientes
                .DataSource = dtVentasPendientes
                .AllowAddNew = False
                .AllowDelete = False
                .AllowRowSelect = True
                .AllowColSelect = False
                .AllowUpdate = False
                .AllowSort = False
                .AllowHorizontalSplit = False
                .AllowVerticalSplit = False
                .AllowColMove = False
                .Splits(0).DisplayColumns(1).Visible = False
                .Splits(0).DisplayColumns(2).Visible = False
                .Splits(0).DisplayColumns(3).Visible = False
                .Splits(0).DisplayColumns(4).Visible = False

                .Columns(0).Caption = "No. Ticket"
                .Columns(5).Caption = "Importe"
                .Columns(6).Caption = "Observaciones"

                .Splits(0).DisplayColumns(0).Locked = True
                .Splits(0).DisplayColumns(5).Locked = True
                .Splits(0).DisplayColumns(6).Locked = True

                .Splits(0).DisplayColumns(0).Width = 70
                .Splits(0).DisplayColumns(5).Width = 80
                .Splits(0).DisplayColumns(6).Width = 85

                .Splits(0).DisplayColumns(0).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(5).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
                .Splits(0).DisplayColumns(6).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Near

                .Splits(0).DisplayColumns(5).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(6).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de dar formato al grid de consulta de productos", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Sets which controls are enabled for each screen mode. Ninguna enables every control listed
    ''' and restores the client button color. SelecCliente disables them all except the client
    ''' button. CambioCajero also disables the client button but leaves the vendor button unchanged.
    ''' The remaining modes change nothing, and any exception is discarded.
    ''' </summary>
    Private Sub ConfigurarOpcionVenta(ByVal opcion As OpcionesVentas)
        Try
            Select Case opcion
                Case OpcionesVentas.Ninguna
                    Me.btnInicializarVenta.Enabled = True
                    Me.btnSupr.Enabled = True
                    Me.btnF4CantidadProductos.Enabled = True
                    Me.btnCambiarCliente.Enabled = True
                    Me.btnF9Pendiente.Enabled = True
                    Me.btnF12Totalizar.Enabled = True
                    Me.txtEntradaDatos.Enabled = True
                    Me.btnCambiarCliente.Appearance.ForeColor = SystemColors.ControlText
                    Me.btnRecetaElectronica.Enabled = True
                    Me.btnCotizacion.Enabled = True
                    Me.btnF3Vendedor.Enabled = True
                    Me.btnProgramaBeneficios.Enabled = True

                Case OpcionesVentas.SelecCliente
                    Me.btnInicializarVenta.Enabled = False
                    Me.btnSupr.Enabled = False
                    Me.btnF4CantidadProductos.Enabled = False
                    Me.btnF9Pendiente.Enabled = False
                    Me.btnF12Totalizar.Enabled = False
                    Me.txtEntradaDatos.Enabled = False
                    Me.btnRecetaElectronica.Enabled = False
                    Me.btnCotizacion.Enabled = False
                    Me.btnF3Vendedor.Enabled = False
                    Me.btnProgramaBeneficios.Enabled = False
                Case OpcionesVentas.CambioCajero
                    Me.btnInicializarVenta.Enabled = False
                    Me.btnSupr.Enabled = False
                    Me.btnF4CantidadProductos.Enabled = False
                    Me.btnCambiarCliente.Enabled = False
                    Me.btnF9Pendiente.Enabled = False
                    Me.btnF12Totalizar.Enabled = False
                    Me.txtEntradaDatos.Enabled = False
                    Me.btnRecetaElectronica.Enabled = False
                    Me.btnCotizacion.Enabled = False
                    Me.btnProgramaBeneficios.Enabled = False

                Case OpcionesVentas.Nuevo, OpcionesVentas.SuprProducto, OpcionesVentas.CantProducto, OpcionesVentas.AgregarVtaPte, OpcionesVentas.Totalizar

            End Select
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Binds the product listing loaded by Limpiar. Only columns 2, 6 and 8 are shown, as
    ''' description, price and stock. All columns are locked and cannot be resized, and price uses a
    ''' thousands-separated format. The indices assume the listing's column order.
    ''' </summary>
    Private Sub FormatoGridConsulta()
        Try
            CaracteristicasTrueBDGrid(grdConsulta)
            With grdConsulta
                .DataSource = ldtlistadoProductos
                .AllowRowSelect = True
                .AllowColSelect = False
                .AllowUpdate = False
                .AllowSort = False
                .AllowColMove = False
                .AllowDrag = False
                .AllowHorizontalSplit = False
                .AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.None
                .AllowVerticalSplit = False
                .Splits(0).DisplayColumns(0).Visible = False
                .Splits(0).DisplayColumns(1).Visible = False
                .Splits(0).DisplayColumns(4).Visible = False
                .Splits(0).DisplayColumns(5).Visible = False
                .Splits(0).DisplayColumns(7).Visible = False
                .Splits(0).DisplayColumns(3).Visible = False
                .Splits(0).DisplayColumns(9).Visible = False
                .Splits(0).DisplayColumns(10).Visible = False
                .Columns(2).Caption = "Descripción"
                .Columns(6).Caption = "Precio"
                .Columns(8).Caption = "Existencia"
                .Splits(0).DisplayColumns(2).Locked = True
                .Splits(0).DisplayColumns(6).Locked = True
                .Splits(0).DisplayColumns(8).Locked = True

                .Splits(0).DisplayColumns(0).Locked = True
                .Splits(0).DisplayColumns(1).Locked = True

                .Splits(0).DisplayColumns(4).Locked = True
                .Splits(0).DisplayColumns(5).Locked = True
                .Splits(0).DisplayColumns(7).Locked = True
                .Splits(0).DisplayColumns(3).Locked = True
                .Splits(0).DisplayColumns(9).Locked = True
                .Splits(0).DisplayColumns(10).Locked = True

                .Splits(0).DisplayColumns(2).Width = 300
                .Splits(0).DisplayColumns(6).Width = 100
                .Splits(0).DisplayColumns(8).Width = 80
                .Splits(0).DisplayColumns(6).DataColumn.NumberFormat = "###,##0.#0"

                .Splits(0).DisplayColumns(0).AllowSizing = False
                .Splits(0).DisplayColumns(1).AllowSizing = False
                .Splits(0).DisplayColumns(4).AllowSizing = False
                .Splits(0).DisplayColumns(5).AllowSizing = False
                .Splits(0).DisplayColumns(7).AllowSizing = False
                .Splits(0).DisplayColumns(3).AllowSizing = False
                .Splits(0).DisplayColumns(9).AllowSizing = False
                .Splits(0).DisplayColumns(10).AllowSizing = False
                .Splits(0).DisplayColumns(2).AllowSizing = False
                .Splits(0).DisplayColumns(6).AllowSizing = False
                .Splits(0).DisplayColumns(8).AllowSizing = False
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de dar formato al grid de consulta de productos", ex)
        End Try
    End Sub
#End Region

End Class
