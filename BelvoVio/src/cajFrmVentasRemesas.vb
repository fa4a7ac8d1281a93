' Sells remittance products (PONI Pin) from the Prepago Integral provider at the cash register
' through three panels stacked at the same spot: choose the product button, choose an amount and
' type the sender phone twice (plus an optional beneficiary phone twice), then enter the cash
' received. btnContinuar (or Enter in the amount combo) moves forward, and TeclaESC moves back by
' hiding one panel and showing the previous one. The amount combo's SelectedValueChanged handler
' stores the chosen SKU and amounts in form fields and the total label, and the later steps read
' those shared fields and labels rather than receiving parameters. ProcesarPago checks the cash,
' opens a database transaction, generates a folio, sends the request to the provider, deserializes
' its XML reply, writes the service detail and cash-income rows, updates the daily summary and
' commits, then prints the ticket. A separate button sends a status query for the selected product
' and sender phone.
Imports ModuloCatalogos
Imports ModuloCatalogos.ConfiguracionGeneralDS
Imports ModuloVentas
Imports System.IO


Public Class cajFrmVentasRemesas
#Region "Enumeradores"
    ''' <summary>
    ''' Values are stored in the Short field proveedor and passed to the catalog fills; the
    ''' constructor only ever assigns PrepagoIntegral.
    ''' </summary>
    Public Enum ProveedoresRemesas
        PrepagoIntegral = 1
        Diestel = 2
    End Enum
    ''' <summary>
    ''' Values go into EmpresaRemesasSelecciona; in SeleccionarMontoRemesas only the PoniPIN branch
    ''' (value 1) sets anything.
    ''' </summary>
    Public Enum Remesas
        PoniPIN = 1
    End Enum
#End Region
#Region "Declaracion de variables"
#Region "Variables de clases"
    ''' <summary>
    ''' Fills the catalogs, returns the server date, and sends the PONI Pin purchase and status
    ''' requests.
    ''' </summary>
    Dim lClsServiciosElectronicos As ModuloVentas.ServiciosElectronicos
    Dim lClsVentas As Ventas
    Dim lClsFolios As Folios
    Dim lClsConfigEsp As ConfiguracionesEspeciales
    Dim lClsConfigTicket As TicketVentaContado
    Dim lDSConfigTicket As ImpresionTicketsDS
#End Region
#Region "Declaracion de Enumeradores"
    ''' <summary>
    ''' Read only in ProcesarPago's error path, where it decides whether the Datalogic reversal
    ''' thread is started.
    ''' </summary>
    Dim ProveedorVentaTAE As ServiciosElectronicos.ProveeedorTAE
#End Region
#Region "Declaracion de TableAdapters"

#End Region
#Region "Declaracion de DataTables"

    Dim ldtServicios As ModuloVentas.ServiciosDS.serviciosDTDataTable
#End Region
    ''' <summary>
    ''' Set by ProcesarPago from the configuration flag and read again in its catch block to decide
    ''' whether the failure goes to the Prepago Integral event log.
    ''' </summary>
    Dim ProveedorPagoServicios As ServiciosElectronicos.ProveedorPagoServicios
#Region "Declaracion de DataTables"
    ''' <summary>
    ''' Working copy filled by SeleccionarMonto and cleared by Limpiar; SeleccionarTelefono prices
    ''' the screen from its first row when it has any.
    ''' </summary>
    Dim ldtDetalleTelefonica As ModuloVentas.ServiciosDS.detalleTelefonicaDTDataTable
    Dim ldtRemesas As ModuloVentas.ServiciosDS.remesasDTDataTable
#End Region
    ''' <summary>
    ''' Shared by the Validating handlers of phone 1 and phone 3: while True they skip masking. It
    ''' becomes True after a successful mask (so masking happens once), on Escape in phone 1 or 3
    ''' and in TeclaESC, and False again only when phone 1 gets focus on the amount panel.
    ''' </summary>
    Dim lSalirValidatingTelefono1 As Boolean
    Dim lCodigoServicioElectronico As Integer
    ''' <summary>
    ''' lImporte and limporteComision are set with the SKU by cboMontoRemesas_SelectedValueChanged
    ''' from the selected catalog row.
    ''' </summary>
    Dim lSKU As String
    Dim ldescripcion As String
    Dim lImporte As Double
    Dim ltasaIVA As Double
    Dim lcobrarComision As Boolean
    Dim limporteComision As Double
    Dim ltasaIVAComision As Double
    Dim lReferencia As String
    ''' <summary>
    ''' Totales writes lSubTotal and lIva; ProcesarPago overwrites lIva with the tax part of the
    ''' selected remittance amount before saving the detail row.
    ''' </summary>
    Dim lSubTotal As Double
    Dim lIva As Double
    Dim lPagoServiciosElectronico As Boolean 'Bandera que indica si se realiza un pago de servicios electronicos
    ''' <summary>
    ''' Background of lblCambio when the cash covers the total and the label reads Cambio.
    ''' </summary>
    Dim lColorFondoCambio As System.Drawing.Color = Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(168, Byte), Integer))

    ''' <summary>
    ''' Background of lblCambio when cash is still owed and the label reads Resta.
    ''' </summary>
    Dim lColorFondoFalta As System.Drawing.Color = Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(72, Byte), Integer))
#Region "Declaracion de variables para ventas"
    ''' <summary>
    ''' Passed to both catalog fills; it stays 0 when no remittance provider is configured.
    ''' </summary>
    Dim proveedor As Short
    ''' <summary>
    ''' Set by the PONI Pin button before SeleccionarMontoRemesas reads it to pick the logo.
    ''' </summary>
    Dim EmpresaRemesasSelecciona As Integer = 0
#End Region
#Region "Declaracion de variables para PoniPIN"
    ''' <summary>
    ''' Request fields shared by ConsultarTransaccionPoni and ProcesarPago; each is refilled from
    ''' the configuration and the text boxes just before a request, except lProducto, which only the
    ''' amount combo sets.
    ''' </summary>
    Dim lPuntoVenta As String = ""
    Dim lPassword As String = ""
    ''' <summary>
    ''' Holds the SKU of the selected amount; ProcesarPago also uses it to find the catalog row, so
    ''' it must match a row in remesasDT.
    ''' </summary>
    Dim lProducto As String = ""
    Dim lRequestMobile As String = ""
    Dim lSenderMobile As String = ""
    Dim lFolioCaja As String = ""
    ''' <summary>
    ''' The construction-time value is replaced with the server date from FechaActual before each
    ''' request.
    ''' </summary>
    Dim lFecha As Date = Date.Now
#End Region

#End Region

    ''' <summary>
    ''' Builds the helper objects on the shared connection cn, prepares the event log, stacks the
    ''' three panels with only the provider panel visible, loads the provider's catalog and resets
    ''' the screen through Nuevo.
    ''' </summary>
    Public Sub New(ByVal cn As Torvavan.ConexionSQL.Conexion, ByVal cnf As ConfiguracionGeneral)
        MyBase.New(cn)
        InitializeComponent()
        'inicializar log
        If Not System.Diagnostics.EventLog.SourceExists("PharmacySourcePrepagoIntegral") Then
            System.Diagnostics.EventLog.CreateEventSource("PharmacySourcePrepagoIntegral", "PHEPrepagoIntegral")
        End If
        PHEPrepagoIntegral.Source = "PharmacySourcePrepagoIntegral"
        PHEPrepagoIntegral.Log = "PHEPrepagoIntegral"
        Try
            ' Old entries are overwritten once the log is full, keeping them at least one day, so
            ' writing a failure never stops because the log has no room.
            PHEPrepagoIntegral.ModifyOverflowPolicy(OverflowAction.OverwriteAsNeeded, 1)
        Catch ex As NotSupportedException
            'el registro de eventos de Mono no maneja la política de desbordamiento
        End Try

        ' Stored first because the provider check below and Limpiar both read the configuration.
        lClsConfiguracionGeneral = cnf

        lClsServiciosElectronicos = New ModuloVentas.ServiciosElectronicos(cn, cnf)
        lClsBase = New ProyectoBase.ClaseBase(cn)
        lClsVentas = New Ventas(cn)
        lClsFolios = New Folios(cn)
        lClsConfigEsp = New ConfiguracionesEspeciales(cn)

        ServiciosDS.Clear()
        ServiciosDS.detalleTelefonicaDT.Clear()

        ldtDetalleTelefonica = New ModuloVentas.ServiciosDS.detalleTelefonicaDTDataTable

        ' All three panels share Left 100 and Top 35, so only the Visible flags decide the step;
        ' btnContinuar_Click, TeclaESC and GotFocus_Botones test them in the order provider,
        ' amount, payment and act on the first visible one.
        pnlEmpresasRemesas.Left = 100
        pnlEmpresasRemesas.Top = 35
        pnlEmpresasRemesas.Visible = True

        pnlSeleccionMonto.Left = 100
        pnlSeleccionMonto.Top = 35
        pnlSeleccionMonto.Visible = False

        pnlRegistroPago.Left = 100
        pnlRegistroPago.Top = 35
        pnlRegistroPago.Visible = False

        ServiciosDS.Clear()
#Region "Prepago Integral"
        ' Dispose does not leave the constructor, so with no provider configured the lines below
        ' still run with proveedor at 0.
        If lClsConfiguracionGeneral.prRemesasPrepagoIntegral Then
            proveedor = ProveedoresRemesas.PrepagoIntegral
        Else
            mostrarMensaje("Ningún proveedor para remesas está configurado. Revise su configuración.", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
            Dispose()
        End If
#End Region

        ' Loads the provider's carrier list into telefonicasDT; mostrarTelefonicas reads its row
        ' count.
        lClsServiciosElectronicos.FillDataListadoTelefonicas(0, 0, proveedor, ServiciosDS.telefonicasDT, 1)
        lblImporteTotalVenta.Text = "$ 0.00"
        lblCambio.Text = "$ 0.00"
        txtImportePago.Value = ""
        txtTelefono1.Text = ""
        txtTelefono2.Text = ""
        txtTelefono3.Text = ""
        txtTelefono4.Text = ""
        ' Nuevo clears the sale tables and shows the provider panel, the state every new sale
        ' starts from.
        Nuevo()
    End Sub
    'Metodo para verificar cuantas telefonicas hay disponibles
    Private Sub mostrarTelefonicas()
        Try
            If ServiciosDS.telefonicasDT.Rows.Count = 4 Then

            End If
            If ServiciosDS.telefonicasDT.Rows.Count = 5 Then

            End If
            If ServiciosDS.telefonicasDT.Rows.Count = 6 Then

            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar cuantas telefonicas existen para el proveedor", ex)
        End Try
    End Sub
    'Metodo para calcular pagos
    Private Sub CalculaPagos()
        Try
            'Inicilaizamos variables
            Dim cambio As Double = 0
            Dim entrega As Double = 0
            Dim pago As Double = 0
            Dim totalPago As Double = 0
            Dim total As Double = 0
            ' The total is read back from the formatted label; text that IsNumeric rejects counts
            ' as 0, and so does a non-numeric cash value.
            totalPago = IIf(IsNumeric(lblImporteTotalVenta.Text), lblImporteTotalVenta.Text, "0")
            entrega += IIf(IsNumeric(txtImportePago.Value), txtImportePago.Value, 0)
            ' At this point cambio only tells whether any cash was typed; it is replaced by the
            ' label total further down.
            cambio += IIf(IsNumeric(txtImportePago.Value), txtImportePago.Value, 0)

            ' Example: total 150 and cash 200 give 150 - 200 = -50, shown as Cambio 50.00; cash
            ' 100 gives 50, shown as Resta 50.00. With no cash typed the balance is the whole
            ' label total.
            If cambio <> 0 Then
                total = totalPago
                ' When the total is 0 or negative, all cash entered becomes change: total 0 and
                ' cash 20 give -20, shown as Cambio 20.00.
                If total <= 0 Then
                    total = (entrega) * (-1)
                ElseIf total > 0 Then
                    total = total - entrega
                Else
                    total = 0
                End If
            Else
                total = lblImporteTotalVenta.Text
            End If

            ' When the balance is exactly 0 (cash equals total), the label total is compared with
            ' itself, the test is false, and the label reads Cambio over 0.00.
            cambio = lblImporteTotalVenta.Text
            If total = 0 Then
                If totalPago > cambio Then
                    lblCambio.Appearance.BackColor = lColorFondoFalta
                    Label6.Text = "Resta"
                Else
                    lblCambio.Appearance.BackColor = lColorFondoCambio
                    Label6.Text = "Cambio"
                End If
            ElseIf total > 0 Then
                lblCambio.Appearance.BackColor = lColorFondoFalta
                Label6.Text = "Resta"
            ElseIf total < 0 Then
                lblCambio.Appearance.BackColor = lColorFondoCambio
                Label6.Text = "Cambio"
            End If
            ' The absolute value is shown; Label6 and the background color carry the sign, e.g.
            ' -50 shows as "$ 50.00" under Cambio.
            lblCambio.Text = Format(Math.Abs(total), "$ ###,###,##0.00")
        Catch ex As Exception
            Throw New Exception("Error al tratar de calcular los pagos.", ex)
        End Try
    End Sub
#Region "Metodos generador"
    ''' <summary>
    ''' Public reset used by the constructor and after a successful sale; any failure in Limpiar is
    ''' wrapped with the same message once more.
    ''' </summary>
    Public Sub Nuevo()
        Try
            Limpiar()
        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar la pantalla", ex)
        End Try
    End Sub
    Private Sub Limpiar()
        Try
            ' A fresh ticket helper and dataset are built on each reset; ProcesarPago fills their
            ' header, detail and totals tables when it prints.
            lClsConfigTicket = New TicketVentaContado(lcnConexion)
            lDSConfigTicket = New ImpresionTicketsDS


            lblImporteTotalVenta.Text = "$ 0.00"

            ' Every table that holds a sale in progress is emptied so the next sale starts without
            ' leftover rows.
            ldtDetalleTelefonica.Clear()
            VentasDS.PagosServiciosDetDT.Clear()
            VentasDS.IngresosCajaDT.Clear()
            ServiciosDS.detalleTelefonicaDT.Clear()

            txtComision.Value = 0

            ' Back to the first step; the back button stays hidden until an amount panel is shown.
            pnlRegistroPago.Visible = False
            pnlSeleccionMonto.Visible = False
            pnlEmpresasRemesas.Visible = True
            btnRegresar.Visible = False
            lblCajero.Text = "Le atiende: " & lClsConfiguracionGeneral.prUsuarioLogueado.NombUsuario


#Region "Prepago Integral"

#End Region


        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar la pantalla", ex)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Binds the amount combo to ldtDetalleTelefonica; any error while binding is ignored.
    ''' </summary>
    Private Sub FormatoGridTelefonicas()
        Try

            cboMontoRemesas.DataSource = ldtDetalleTelefonica

        Catch ex As Exception
        End Try
    End Sub
    'Metodo para configurar la grid de los monto remesas
    Private Sub ConfiguracComboMontoRemesas()
        Try
            'Arreglo de columnas y nombres del grid
            Dim columnaCodigoRemesas As String = ServiciosDS.remesasDT.codigoServicioElectronicoColumn.ColumnName
            Dim columnaSKU As String = ServiciosDS.remesasDT.SKUColumn.ColumnName
            Dim columnaDescripcion As String = ServiciosDS.remesasDT.descripcionColumn.ColumnName
            Dim columnaProveedor As String = ServiciosDS.remesasDT.proveedorColumn.ColumnName
            Dim columnImporte As String = ServiciosDS.remesasDT.importeColumn.ColumnName
            Dim columnImporteIVA As String = ServiciosDS.remesasDT.tasaIVAColumn.ColumnName
            Dim columnCobrarComision As String = ServiciosDS.remesasDT.cobrarComisionColumn.ColumnName
            Dim columnImporteComision As String = ServiciosDS.remesasDT.importeComisionColumn.ColumnName
            Dim columImporteIvaComision As String = ServiciosDS.remesasDT.tasaIVAComisionColumn.ColumnName
            Dim columnLongitudReferencia As String = ServiciosDS.remesasDT.longitudReferenciaColumn.ColumnName


            With cboMontoRemesas
                .DataSource = ServiciosDS.remesasDT
                .ValueMember = columnaCodigoRemesas
                .DisplayMember = columnImporte
                .Splits(0).DisplayColumns(columnaCodigoRemesas).Visible = False
                .Splits(0).DisplayColumns(columnaSKU).Visible = False
                .Splits(0).DisplayColumns(columnaProveedor).Visible = False
                .Splits(0).DisplayColumns(columnaDescripcion).Visible = False
                .Splits(0).DisplayColumns(columnImporteIVA).Visible = False
                .Splits(0).DisplayColumns(columnCobrarComision).Visible = False
                .Splits(0).DisplayColumns(columnImporteComision).Visible = False
                .Splits(0).DisplayColumns(columImporteIvaComision).Visible = False
                .Splits(0).DisplayColumns(columnLongitudReferencia).Visible = False
                .Splits(0).DisplayColumns(columnImporte).AllowSizing = False

                .ColumnHeaders = False
                .Columns(columnImporte).NumberFormat = "#,##0.#0"

                .CaptionVisible = False
                .AutoCompletion = True
                .LimitToList = True
                .SuperBack = True
                .ItemHeight = 30
            End With


        Catch ex As Exception
            ' Rethrows with the full text of the original exception as the message; the calling
            ' step shows it.
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Sums line totals from VentasDetDT into lSubTotal and lIva. A copy is used so the computed
    ''' columns added here never touch VentasDetDT. Only rows with a non-empty codigoRelacionado
    ''' count; example: matching rows price 10 quantity 3 and price 5 quantity 2 give lSubTotal 40.
    ''' </summary>
    Private Sub Totales(ByVal tipoPrecio As String)
        Try
            Dim filtro As String = ""
            Dim filtroServicio As String = ""

            filtro = "codigoRelacionado <> ''"
            filtroServicio = "codigoRelacionado <> ''"

            Dim copiaTabla As DataTable = VentasDS.VentasDetDT.Copy

            copiaTabla.Columns.Add("TotalSubTotal", System.Type.GetType("System.Double"))
            copiaTabla.Columns("TotalSubTotal").Expression = "precioUnitario * cantidad"
            copiaTabla.Columns("TotalSubTotal").DefaultValue = 0

            copiaTabla.Columns.Add("TotalDescuento", System.Type.GetType("System.Double"))
            copiaTabla.Columns("TotalDescuento").Expression = "importeDescuento * cantidad"
            copiaTabla.Columns("TotalDescuento").DefaultValue = 0

            copiaTabla.Columns.Add("TotalDescuentoConIva", System.Type.GetType("System.Double"))
            copiaTabla.Columns("TotalDescuentoConIva").Expression = "importeDescuentoConIva * cantidad"
            copiaTabla.Columns("TotalDescuentoConIva").DefaultValue = 0

            copiaTabla.Columns.Add("TotalIva", System.Type.GetType("System.Double"))
            copiaTabla.Columns("TotalIva").Expression = "importeTasaIva * cantidad"
            copiaTabla.Columns("TotalIva").DefaultValue = 0

            ' Compute returns DBNull when no row passes the filter, so that case becomes 0;
            ' otherwise the sum is computed again and rounded to 4 decimals.
            If Not IsDBNull(copiaTabla.Compute("Sum(TotalSubTotal)", filtro)) Then
                lSubTotal = Math.Round(copiaTabla.Compute("Sum(TotalSubTotal)", filtro), 4)
            Else
                lSubTotal = 0.0
            End If

            If Not IsDBNull(copiaTabla.Compute("Sum(TotalIva)", filtro)) Then
                lIva = Math.Round(copiaTabla.Compute("Sum(TotalIva)", filtro), 4)
            Else
                lIva = 0.0
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de calcular los totales.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the SKU on a row the caller has built and appends it to PagosServiciosDetDT; as with
    ''' any ADO.NET row, it must not already belong to a table.
    ''' </summary>
    Private Sub AgregarTiempoAire(ByRef DRVentasDet As ModuloVentas.VentasDS.PagosServiciosDetDTRow, ByVal SKU As String, ByVal descripcionTiempoAire As String, ByVal codigo As Integer, ByVal cantidad As Double, ByVal precio As Double, ByVal porcentajeTasaIVA As Double, ByVal codigoTasaIVA As Short, ByVal costoUnitario As Double)
        Try
            With DRVentasDet
                .SKU = SKU
            End With
            VentasDS.PagosServiciosDetDT.AddPagosServiciosDetDTRow(DRVentasDet)
        Catch ex As Exception
            Throw New Exception("Error al tratar de agregar un producto de tiempo aire.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only on the amount panel does focus clear the skip flag and select the text, so Validating
    ''' can mask the number again after the cashier comes back to it.
    ''' </summary>
    Private Sub txtTelefono1_GotFocus1(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTelefono1.GotFocus
        Try
            If pnlSeleccionMonto.Visible Then

                lSalirValidatingTelefono1 = False
                ' Emptying the clipboard on focus, click and each keystroke leaves nothing to
                ' paste, so both phone boxes must be typed.
                Clipboard.Clear()
                txtTelefono1.SelectAll()
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    Private Sub txtTelefono1_KeyDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTelefono1.KeyDown
        Try
            ' Escape empties phone 1 and sets the skip flag, so Validating does not mask the
            ' cleared field when focus leaves.
            If e.KeyCode = Keys.Escape Then
                lSalirValidatingTelefono1 = True
                CerrarPantallaEsc = False
                txtTelefono1.Text = ""
            End If

            ' Enter masks the number and opens the confirmation box only at ten or more digits;
            ' with nine digits Enter does nothing and the digits stay visible.
            If e.KeyCode = Keys.Enter Then
                If txtTelefono1.Text.Trim.Length <> 0 Then

                    If txtTelefono1.Text.Trim.Length >= 10 Then
                        txtTelefono1.PasswordChar = "*"
                        txtTelefono2.Visible = True
                        txtTelefono2.Focus()
                    End If

                End If
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtTelefono1_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTelefono1.KeyPress
        Try
            Clipboard.Clear()
            lClsBase.CampoNumerico(e.KeyChar)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtTelefono1_MouseClick1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtTelefono1.MouseClick
        Try
            Clipboard.Clear()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtTelefono2_GotFocus1(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTelefono2.GotFocus
        Try
            Clipboard.Clear()
            txtTelefono2.SelectAll()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the confirmation box compares both entries after trimming: a mismatch shows message
    ''' 63, empties both boxes and unmasks phone 1 for retyping; a match masks phone 2. An empty
    ''' phone 1 asks for the number and resets both boxes.
    ''' </summary>
    Private Sub txtTelefono2_KeyDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTelefono2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtTelefono1.Text.Trim.Length > 0 Then
                    If txtTelefono1.Text.Trim <> txtTelefono2.Text.Trim Then
                        mostrarMensaje(63)
                        txtTelefono2.Text = ""
                        txtTelefono1.Text = ""
                        txtTelefono1.Focus()
                        txtTelefono1.PasswordChar = ""
                    Else
                        txtTelefono2.PasswordChar = "*"
                    End If
                Else
                    mostrarMensaje("Proporcione el teléfono del cliente para poder continuar", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    txtTelefono2.Text = ""
                    txtTelefono1.Text = ""
                    txtTelefono1.Focus()
                    txtTelefono1.PasswordChar = ""
                End If
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtTelefono2_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTelefono2.KeyPress
        Try
            Clipboard.Clear()
            lClsBase.CampoNumerico(e.KeyChar)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    Private Sub cajFrmVentasRemesas_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Escape always goes through TeclaESC. F12 processes only on the payment panel and only while
    ''' btnContinuar is enabled, the same guard the button uses; ProcesarPago disables it while it
    ''' works.
    ''' </summary>
    Private Sub cajFrmVentasRemesas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Escape Then
                TeclaESC()
            End If

            If e.KeyCode = Windows.Forms.Keys.F12 Then
                If pnlRegistroPago.Visible Then
                    If btnContinuar.Enabled Then
                        ProcesarPago()
                    End If
                End If

            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Focus starts on the PONI Pin button, so Enter chooses it at once.
    ''' </summary>
    Private Sub cajFrmVentasRemesas_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            btnPONIPin.Focus()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdMontos_RowColChange(ByVal sender As System.Object, ByVal e As C1.Win.C1TrueDBGrid.RowColChangeEventArgs)
        Try

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' CerrarPantallaEsc is set to False when Escape is pressed in the cash box.
    ''' </summary>
    Private Sub txtImportePago_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtImportePago.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                CerrarPantallaEsc = False
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The change is recalculated only when something was typed; leaving the box empty keeps the
    ''' current label.
    ''' </summary>
    Private Sub txtImportePago_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtImportePago.Validating
        Try
            If txtImportePago.Text.Trim.Length > 0 Then
                CalculaPagos()
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' One button drives all three steps: provider panel loads the amounts, amount panel checks the
    ''' phones, payment panel processes the sale.
    ''' </summary>
    Private Sub btnContinuar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinuar.Click
        Try
            If pnlEmpresasRemesas.Visible Then
                SeleccionarMontoRemesas()
            ElseIf pnlSeleccionMonto.Visible Then
                SeleccionarTelefono()
            ElseIf pnlRegistroPago.Visible Then
                If btnContinuar.Enabled Then
                    ProcesarPago()
                End If
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the remittance catalog for proveedor into remesasDT, binds the amount combo, shows the
    ''' provider logo and moves focus to phone 1. Any error is shown and the method returns False.
    ''' </summary>
    Private Function SeleccionarMontoRemesas() As Boolean
        Try
            lblEncabezadoForma.Text = "Remesas - PONI Pin"
            pnlSeleccionMonto.Visible = True
            pnlEmpresasRemesas.Visible = False
            lClsServiciosElectronicos.FillDataDetalleRemesas(0, 0, proveedor, ServiciosDS.remesasDT, 10)


            ConfiguracComboMontoRemesas()
            If ServiciosDS.remesasDT.Rows.Count > 0 Then
                ' Preselects the first catalog amount so the cashier can continue with Enter; an
                ' empty catalog leaves the combo without a selection.
                cboMontoRemesas.SelectedIndex = 0
            End If

            Select Case EmpresaRemesasSelecciona
                Case Remesas.PoniPIN
                    pbSeleccionMonto.BackgroundImage = My.Resources.PoniPin_Logo
                    pbSeleccionMonto.BackgroundImage = My.Resources.PoniPin_Logo
                    pbRegistroPago.BackgroundImage = My.Resources.PoniPin_Logo
                Case 2

                Case 3

                Case 4

                Case 5

                Case 6

            End Select

            ' From here the back button is shown, letting TeclaESC return to the provider panel.
            btnRegresar.Visible = True
            txtTelefono1.Focus()


        Catch ex As Exception
            mostrarMensaje(ex)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Copies only the detail rows whose codigoServicioElectronico is 0 into ldtDetalleTelefonica
    ''' and prices the screen from the first copied row. Any error is ignored.
    ''' </summary>
    Private Function SeleccionarMonto() As Boolean
        Try
            Dim filasTelefonica() As ModuloVentas.ServiciosDS.detalleTelefonicaDTRow
            filasTelefonica = ServiciosDS.detalleTelefonicaDT.Select("codigoServicioElectronico = " & 0 & "")
            ldtDetalleTelefonica.Clear()
            For Each Row As ModuloVentas.ServiciosDS.detalleTelefonicaDTRow In filasTelefonica
                'cargar datos para el calculo de la venta
                With Row
                    ldtDetalleTelefonica.AdddetalleTelefonicaDTRow(.codigoServicioElectronico, .SKU, .descripcion, .telefonica, .importe, .tasaIVA, .cobrarComision, .importeComision, .tasaIVAComision)
                End With
            Next
            If ldtDetalleTelefonica.Rows.Count > 0 Then

                With ldtDetalleTelefonica.Item(0)
                    ' cobrarComision 1 shows the commission labels, but the total adds
                    ' importeComision whatever the flag: importe 100 and commission 10 give "$
                    ' 110.00".
                    If .cobrarComision = 1 Then
                        lblComision.Visible = True
                        Label3.Visible = True
                        lblComision.Text = Format(Math.Round(.importeComision, 2), "$ ###,###,##0.00")
                    Else
                        lblComision.Visible = False
                        Label3.Visible = False
                    End If
                    lblImporteTotalVenta.Text = Format(Math.Round(.importe + .importeComision, 2), "$ ###,###,##0.00")
                End With
            End If
            pnlEmpresasRemesas.Visible = False
            pnlSeleccionMonto.Visible = True
            ' Returns to the amount step with phone 1 ready for input.
            txtTelefono1.Focus()

            txtTelefono1.Focus()


            Return True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Checks the phone entries before showing the payment panel, returning False and refocusing
    ''' the first box to retype on the first failure: phone 1 empty (message 64), phone 2 empty
    ''' (64), phone 1 different from phone 2 (63), then the beneficiary pair. Any error is shown and
    ''' False is returned.
    ''' </summary>
    Private Function SeleccionarTelefono() As Boolean
        Try
            If txtTelefono1.Text.Trim.Length = 0 Then
                mostrarMensaje(64)
                txtTelefono2.Text = ""
                txtTelefono1.PasswordChar = ""
                txtTelefono1.Focus()
                Return False
            Else
                If txtTelefono2.Text.Trim.Length = 0 Then
                    mostrarMensaje(64)
                    txtTelefono1.Text = ""
                    txtTelefono2.Text = ""
                    txtTelefono1.PasswordChar = ""
                    txtTelefono1.Focus()

                    Return False

                Else
                    If txtTelefono1.Text.Trim <> txtTelefono2.Text.Trim Then
                        mostrarMensaje(63)
                        txtTelefono2.Text = ""
                        txtTelefono1.Text = ""
                        txtTelefono1.Focus()
                        txtTelefono1.PasswordChar = ""
                        Return False
                    End If
                End If
            End If


            'Datos complemnetario requerido de algunos proveedores
            If txtTelefono3.Text.Trim.Length > 0 Then
                ' A beneficiary phone typed without its confirmation is rejected, and phone 3 is
                ' cleared for retyping.
                If txtTelefono4.Text.Trim.Length = 0 Then
                    mostrarMensaje(63)
                    txtTelefono3.Text = ""
                    txtTelefono3.PasswordChar = ""
                    txtTelefono3.Focus()
                    Return False
                End If
            End If
            ' When both beneficiary boxes are empty they compare equal, so a remittance without a
            ' beneficiary phone passes this check.
            If txtTelefono3.Text.Trim <> txtTelefono4.Text.Trim Then
                mostrarMensaje(63)
                txtTelefono4.Text = ""
                txtTelefono3.Text = ""
                txtTelefono3.Focus()
                txtTelefono3.PasswordChar = ""
                Return False
            End If
            ' ldtDetalleTelefonica is filled only by SeleccionarMonto; when it is empty, the total
            ' set by the amount combo stays on screen.
            If ldtDetalleTelefonica.Rows.Count > 0 Then
                With ldtDetalleTelefonica.Item(0)
                    If .cobrarComision = 1 Then
                        lblComision.Visible = True
                        Label3.Visible = True
                        lblComision.Text = Format(Math.Round(.importeComision, 2), "$ ###,###,##0.00")
                    Else
                        lblComision.Visible = False
                        Label3.Visible = False
                    End If
                    lblImporteTotalVenta.Text = Format(Math.Round(.importe + .importeComision, 2), "$ ###,###,##0.00")
                End With
            End If
            pnlSeleccionMonto.Visible = False
            pnlRegistroPago.Visible = True
            ' From here Enter and F12 go to ProcesarPago through the same button.
            btnContinuar.Text = "<F12> Procesar"
            lblCambio.Text = Format(0, "$ ###,###,##0.00")
            'Foco a importe de pago
            txtImportePago.Value = ""
            txtImportePago.Focus()
            ' With the cash box empty the whole total shows as Resta, e.g. total "$ 110.00" shows
            ' Resta "$ 110.00".
            CalculaPagos()

            Return True
        Catch ex As Exception
            mostrarMensaje(ex)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' The status query uses the sender's phone and the SKU of the amount currently selected, as
    ''' the on-screen hint asks. Any exception, including a reply that does not deserialize, is
    ''' shown to the cashier.
    ''' </summary>
    Private Function ConsultarTransaccionPoni() As Boolean
        Try
            Dim objConsultaPONI As New ServiciosElectronicos.CONSULTARPONIPIN
            Dim descripcion As String = ""
            Dim Folio As String = ""
            Dim confirmacion As String = ""

            ' Credentials and the point-of-sale id are read from the general configuration on
            ' every query, so a configuration change applies to the next one.
            lPuntoVenta = lClsConfiguracionGeneral.prUsuarioRemesasPrepagoIntegral
            lPassword = lClsConfiguracionGeneral.prContrasenaRemesasPrepagoIntegral
            lSenderMobile = txtTelefono1.Text
            lFolioCaja = lClsConfiguracionGeneral.prIDPuntoVentaRemesasPrepagoIntegral
            lFecha = lClsServiciosElectronicos.FechaActual(lcnConexion, ProyectoBase.ClaseBase.uTipoFecha.utfFechaHora)

            objConsultaPONI.puntoVenta = lPuntoVenta
            objConsultaPONI.password = lPassword
            objConsultaPONI.producto = lProducto
            objConsultaPONI.senderMobile = lSenderMobile
            objConsultaPONI.folioCaja = lFolioCaja

            ' The provider answers with an XML string that is deserialized into RESPUESTA; DTD
            ' processing is prohibited and there is no resolver, so the reply cannot pull in a DTD
            ' or external entities.
            Dim resultadoString As String = lClsServiciosElectronicos.consultarTransaccionPONI(objConsultaPONI)

            Dim resultadoClases As New ServiciosElectronicos.RESPUESTA
            Dim resultadoSerializer As New Xml.Serialization.XmlSerializer(resultadoClases.GetType)
            Dim resultadoReader As New IO.StringReader(resultadoString)
            Dim resultadoXML As ServiciosElectronicos.RESPUESTA = resultadoSerializer.Deserialize(Xml.XmlReader.Create(resultadoReader, New Xml.XmlReaderSettings With {.DtdProcessing = Xml.DtdProcessing.Prohibit, .XmlResolver = Nothing}))

            ' Only the confirmation code "00" is treated as success; any other code is shown to
            ' the cashier together with the provider description.
            If resultadoXML.Confirmacion = "00" Then
                confirmacion = resultadoXML.Confirmacion
                descripcion = resultadoXML.Descripcion
                Folio = resultadoXML.Folio
                mostrarMensaje("La transacción fué exitosa", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)
            Else
                mostrarMensaje("No se realizó la transacción. Mensaje del proveedor: " & resultadoXML.Confirmacion & "- " & resultadoXML.Descripcion, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)
                Return False
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Runs one sale in a fixed order: check the cash, begin the transaction, get the folio, call
    ''' the provider, build the detail and income rows, save them, update the daily summary, commit,
    ''' and only then print. The provider is called before any row is built, so a rejected request
    ''' rolls back with nothing saved. Returns True after a commit even if printing fails.
    ''' </summary>
    Private Function ProcesarPago() As Boolean
        Try
            Dim lFolio As String
            Dim p As String
            Dim norden As Integer
            Dim compañia As String
            Dim tipoServicio As String
            Dim subServicio As String
            Dim transaccion As String
            Dim montoOperacion As Double
            Dim maximoComision As Double
            Dim banco As String
            Dim longReferenciaBanco As String
            Dim referenciaBase As String
            Dim codigoBarra As String
            Dim mensajeCab As String
            Dim mensajePie As String
            Dim ImpComision As Double
            Dim ImpCargoAbono As Double
            Dim ImpSubtotal As Double
            Dim objetoAImprimir As String
            Dim referenciaAbono As String
            Dim leyendaCodigoBarra As String
            Dim manejaComision As Boolean
            Dim imprimirCB As Boolean
            Dim botonConsultar As Boolean
            Dim strResultadoPrint As String
            Dim tablaComplementaria As String
            Dim montoVenta As Double
            Dim imprimirCodigoBarra As Boolean
            Dim lNuevoCodigoBarra As Boolean

            Dim lDSLDI_DT As ConfiguracionGeneralDS.telefonicasLDI_DTDataTable
            Dim importeDocumento As Double

            Dim manejaIEPS As Boolean

            Dim totalxOperacion As Double
            Dim SKU As String
            Dim origenPagoServicioRegistrado As String
            Dim mensaje As String
            Dim sucursalDuplicarComprobante As String
            Dim cajaDuplicarComprobante As String

            Dim fechaActual As Date
            Dim preaprobado As Boolean
            Dim lPagoConfirmado As Boolean = False
            ' The inner Try handles rollback and logging; the outer Finally re-enables the button
            ' on every exit, including the early returns.
            Try

                '*******************************************************************************************************

                lFolio = ""
                p = ""
                norden = 0
                subServicio = ""
                sucursalDuplicarComprobante = ""
                cajaDuplicarComprobante = ""
                transaccion = ""
                montoOperacion = 0.0
                maximoComision = 0.0
                banco = ""
                longReferenciaBanco = ""
                referenciaBase = ""
                codigoBarra = ""
                mensajeCab = ""
                mensajePie = ""
                ImpComision = 0.0
                ImpCargoAbono = 0.0
                ImpSubtotal = 0.0
                objetoAImprimir = ""
                referenciaAbono = ""
                leyendaCodigoBarra = ""
                imprimirCB = False
                compañia = ""
                tipoServicio = ""
                SKU = ""
                montoVenta = 0.0
                importeDocumento = 0.0
                manejaComision = 0.0
                manejaIEPS = False
                imprimirCodigoBarra = False
                lNuevoCodigoBarra = False

                origenPagoServicioRegistrado = ""
                mensaje = ""
                botonConsultar = False
                strResultadoPrint = ""
                lDSLDI_DT = New ConfiguracionGeneralDS.telefonicasLDI_DTDataTable
                tablaComplementaria = ""
                preaprobado = False
                '*****************************************************************************************************++


                If CDbl(IIf(IsNumeric(txtImportePago.Value), txtImportePago.Value, "0")) < CDbl(IIf(IsNumeric(lblImporteTotalVenta.Text), lblImporteTotalVenta.Text, "0")) Then

                    mostrarMensaje(44)
                    txtImportePago.Focus()
                    Return False

                End If
                ' From here every exit before the commit must roll back; the early returns below
                ' call RollbackTran themselves.
                lcnConexion.BeginTran()
                btnContinuar.Enabled = False

                ' The folio lFolio is the key shared by the service detail row, the cash income row and
                ' the printed ticket. It is generated inside the transaction.
                lFolio = lClsFolios.GeneraFolio(ConfiguracionesEspeciales.Foliadores.PagoServiciosEx)

                'constantes
                norden = 0
                ' montoOperacion is the cash received and goes on the income row; totalxOperacion
                ' is the change figure last written to lblCambio by CalculaPagos and goes on the
                ' detail row.
                montoOperacion = txtImportePago.Text
                fechaActual = lClsServiciosElectronicos.FechaActual(lcnConexion, ProyectoBase.ClaseBase.uTipoFecha.utfFechaHora)
                totalxOperacion = lblCambio.Text
                'Remesas escogemos el servicio elactronico referente


                If lClsConfiguracionGeneral.prRemesasPrepagoIntegral Then
                    ProveedorPagoServicios = ServiciosElectronicos.ProveedorPagoServicios.PrepagoIntegral
                Else
                    lcnConexion.RollbackTran()
                    Return False
                End If


                'DATOS DE LA TRANSACCIÓN
                'Pagar Servicios

                If ProveedorPagoServicios = ServiciosElectronicos.ProveedorPagoServicios.PrepagoIntegral Then
                    Dim objCompraPoni As New ServiciosElectronicos.SOLICITAPONIPIN
                    Dim CodExito As String = ""
                    Dim DescripcionExito As String = ""
                    Dim FolioPoni As String = ""
                    'para que salga al poner el mensaje
                    preaprobado = True
                    ''Datos para preparar la peticion'

                    lPuntoVenta = lClsConfiguracionGeneral.prUsuarioRemesasPrepagoIntegral
                    lPassword = lClsConfiguracionGeneral.prContrasenaRemesasPrepagoIntegral

                    ' The beneficiary phone is optional; when it is blank the request carries "0"
                    ' instead.
                    lRequestMobile = IIf(txtTelefono3.Text.Trim.Length = 0, "0", txtTelefono3.Text)
                    lSenderMobile = txtTelefono1.Text

                    lFolioCaja = lClsConfiguracionGeneral.prIDPuntoVentaRemesasPrepagoIntegral
                    lFecha = lClsServiciosElectronicos.FechaActual(lcnConexion, ProyectoBase.ClaseBase.uTipoFecha.utfFechaHora)

                    objCompraPoni.PuntoVenta = lPuntoVenta
                    objCompraPoni.Password = lPassword
                    objCompraPoni.Producto = lProducto
                    objCompraPoni.RequestMobile = lRequestMobile
                    objCompraPoni.SenderMobile = lSenderMobile
                    objCompraPoni.FolioCaja = lFolioCaja
                    objCompraPoni.Fecha = lFecha

                    'Serializar la respueta' 
                    Dim compraPoniString As String = lClsServiciosElectronicos.solicitudRemesas(objCompraPoni)
                    Dim compraPoniClases As New ServiciosElectronicos.RESPUESTA
                    Dim compraPoniSerializer As New Xml.Serialization.XmlSerializer(compraPoniClases.GetType)
                    Dim compraPoniReader As New IO.StringReader(compraPoniString)
                    Dim resultadoPoni As ServiciosElectronicos.RESPUESTA = compraPoniSerializer.Deserialize(Xml.XmlReader.Create(compraPoniReader, New Xml.XmlReaderSettings With {.DtdProcessing = Xml.DtdProcessing.Prohibit, .XmlResolver = Nothing}))
                    ' On "00" the provider description becomes the message shown after the commit,
                    ' its folio becomes the credit reference, the code goes into mensajePie and
                    ' the beneficiary phone into codigoBarra. Any other code is shown, the
                    ' transaction is rolled back and False is returned.
                    If resultadoPoni.Confirmacion = "00" Then
                        CodExito = resultadoPoni.Confirmacion
                        DescripcionExito = resultadoPoni.Descripcion
                        mensaje = resultadoPoni.Descripcion
                        FolioPoni = resultadoPoni.Folio
                        mensajePie = resultadoPoni.Confirmacion
                        codigoBarra = IIf(txtTelefono3.Text.Trim.Length = 0, "", txtTelefono3.Text)
                    Else
                        mostrarMensaje("No se realizó la transacción. Mensaje del proveedor: " & resultadoPoni.Confirmacion & "- " & resultadoPoni.Descripcion, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)
                        lcnConexion.RollbackTran()
                        Return False
                    End If


                    'la referencia del abono la da la respuesta
                    referenciaAbono = (FolioPoni)

                Else
                    If ProveedorPagoServicios = ServiciosElectronicos.ProveedorPagoServicios.Diestel Then
                    End If
                End If

                'Servicios terceros 
                'Aqui se puede agregar otro proveedor
                VentasDS.PagosServiciosDetDT.Clear()
                Dim fila() As ModuloVentas.ServiciosDS.remesasDTRow
                ' Finds the catalog row of the product just sold; if no row has this SKU, fila(0)
                ' throws and the catch block rolls back.
                fila = ServiciosDS.remesasDT.Select("SKU='" & lProducto & "'")

                With fila(0)
                    ' The tax part of a tax-included price: amount 116 at a branch rate of 16
                    ' gives 116 - 116 / 1.16 = 16, and montoVenta keeps the full 116.
                    lIva = .importe - (.importe / (1 + (lClsConfiguracionGeneral.prTasaIVASucursal / 100)))
                    montoVenta = .importe
                    ' Same split for the commission: 11.60 at 16 percent gives ImporComisionSI
                    ' 1.60, so the row stores 10.00 net and 1.60 as its tax.
                    Dim ImporComisionSI As Double = .importeComision - (.importeComision / (1 + (lClsConfiguracionGeneral.prTasaIVASucursal / 100)))

                    ' The sender's phone, the provider folio, the beneficiary phone and the
                    ' success code are all stored in this one detail row under folio lFolio.
                    ' La comisión va sin IVA y su IVA aparte, como en tiempo aire y pago de servicios: el ticket y el corte suman las dos
                    VentasDS.PagosServiciosDetDT.AddPagosServiciosDetDTRow(lFolio, .codigoServicioElectronico, lClsConfiguracionGeneral.prCodigoSucursal, lClsConfiguracionGeneral.prCodigoCaja, CType(2, Short), lFecha, .SKU, lSenderMobile, referenciaBase, referenciaAbono, .importe, lIva, compañia, subServicio, codigoBarra, mensajePie, .importeComision - ImporComisionSI, ImporComisionSI, manejaComision, imprimirCB, totalxOperacion, lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado)
                End With

                ' The income row shares the folio and records the cash received; its date and time
                ' come from the local clock, while the detail row uses lFecha from FechaActual.
                VentasDS.IngresosCajaDT.Clear()
                VentasDS.IngresosCajaDT.AddIngresosCajaDTRow(lFolio, 1, lClsConfiguracionGeneral.prCodigoSucursal, lClsConfiguracionGeneral.prCodigoCaja, lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado, New Date(Date.Now.Year, Date.Now.Month, Date.Now.Day), New Date(Date.Now.Year, Date.Now.Month, Date.Now.Day, TimeOfDay.Hour, TimeOfDay.Minute, TimeOfDay.Second), "", "", montoOperacion, 1)

                ' The income table is handed over through prIngresosCaja; the detail table goes to
                ' GuardarPagoServicios as an argument.
                lClsVentas.prIngresosCaja = VentasDS.IngresosCajaDT

                lClsVentas.GuardarPagoServicios(True, True, False, VentasDS.PagosServiciosDetDT)

                ' Adds one unit and montoVenta (the amount without commission) to the daily
                ' summary for today's date and this service code; the arguments after the
                ' procedure name are column name and value pairs.
                lClsVentas.afectarBD("conResumenDiarioServiciosElectronicos", "upConcentradoInformacionServiciosElectronicos", "",
                                                   2, "numeroLicencia", "",
                                                   "fecha", CDate(New Date(DateTime.Now.Year, DateTime.Now.Month, DateTime.Now.Day)),
                                                   "codigoServicioElectronico", fila(0).codigoServicioElectronico,
                                                   "cantidadVendida", 1,
                                                   "montoPagoServicios", montoVenta)

                ' After the commit lPagoConfirmado is True, so a later failure (message or
                ' printing) is only reported and never rolled back.
                lcnConexion.CommitTran()
                lPagoConfirmado = True

                mostrarMensaje(mensaje, cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoInfomacion)

                'Imprimir Ticket
                If lClsConfiguracionGeneral.HayDatos() Then
                    ' A ticket prints only when ticket printing is enabled, a printer path is set,
                    ' the ticket format has header, detail and totals data, and the printer
                    ' exists; each missing piece shows its own message instead.
                    If lClsConfiguracionGeneral.prImprimirTicketVenta And lClsConfiguracionGeneral.prRutaImpresora.Trim <> "" Then

                        'Limpiar las tablas que se usan para imprimir el ticket
                        lDSConfigTicket.EncabezadoDT.Clear()
                        lDSConfigTicket.DetalleDT.Clear()
                        lDSConfigTicket.TotalesDT.Clear()


                        lClsConfigTicket.TraeDatosEncabezado(ProyectoBase.ClaseBase.uTipoConsulta.utcFiltro, "C", "E", lDSConfigTicket.EncabezadoDT)
                        lClsConfigTicket.TraeDatosDetalle(ProyectoBase.ClaseBase.uTipoConsulta.utcFiltro, "C", "D", lDSConfigTicket.DetalleDT)
                        lClsConfigTicket.TraeDatosTotales(ProyectoBase.ClaseBase.uTipoConsulta.utcFiltro, "C", "T", lDSConfigTicket.TotalesDT)

                        If lClsConfigTicket.HayDatos(lDSConfigTicket.EncabezadoDT, lDSConfigTicket.DetalleDT, lDSConfigTicket.TotalesDT) = False Then
                            mostrarMensaje(43) 'Mensaje 43: Aun no se configura el formato del ticket
                        ElseIf lClsConfiguracionGeneral.prRutaImpresora.Trim <> "" Then 'Si hay ruta de impresora

                            If Not lClsConfiguracionGeneral.existeImpresora Then
                                mostrarMensaje(cnfFrmMensajes.tiposMensaje.SinImpresora)
                            Else

                                Try
                                    If preaprobado = True Then
                                        lClsVentas.TicketServiciosElectronicos(lFolio, False, True, lClsConfiguracionGeneral, 0, New DataTable, preaprobado)
                                    Else

                                        lClsVentas.TicketServiciosElectronicos(lFolio, False, True, lClsConfiguracionGeneral, 0, New DataTable, False)
                                    End If

                                Catch ex As Exception
                                    ' A base exception message of "239" is shown as the no-printer
                                    ' message; any other printing error is shown as is, and the
                                    ' sale stays committed.
                                    If ex.GetBaseException.Message = "239" Then
                                        mostrarMensaje(cnfFrmMensajes.tiposMensaje.SinImpresora)
                                    Else
                                        mostrarMensaje(ex.GetBaseException.Message, cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                    End If
                                End Try
                            End If
                        End If
                    End If
                End If

                ' After a successful sale the screen is reset and the form closes.
                Nuevo()
                Me.Close()
                Return True


            Catch ex As Exception
                ' After the commit the payment stands, so the error is only shown.
                If lPagoConfirmado Then
                    mostrarMensaje(ex.GetBaseException.Message, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    Return True
                End If
                ' Before the commit: roll back, re-enable the button, write the full exception to
                ' the Prepago Integral event log, start the Datalogic reversal thread when that
                ' TAE provider is set, then rethrow wrapped so the calling handler shows it.
                lcnConexion.RollbackTran()
                btnContinuar.Enabled = True
                If ProveedorPagoServicios = ServiciosElectronicos.ProveedorPagoServicios.PrepagoIntegral Then
                    PHEPrepagoIntegral.WriteEntry(ex.ToString)
                End If
                If ProveedorVentaTAE = ServiciosElectronicos.ProveeedorTAE.Datalogic Then
                    lClsServiciosElectronicos.HiloReversoDatalogic.Start()
                End If
                Throw New Exception("Error al tratar de procesar el pago", ex)
            End Try
        Finally
            ' Runs after every outcome, so the button is usable again even after an early return.
            btnContinuar.Enabled = True
        End Try
    End Function

    ''' <summary>
    ''' Goes back one step from whichever panel is visible. On the provider panel it disposes the
    ''' form. On the amount panel it clears phones, total and catalog and shows the provider panel.
    ''' On the payment panel it zeroes the cash and change, clears all four phone boxes so they must
    ''' be retyped, restores the button caption and shows the amount panel with the catalog still
    ''' loaded.
    ''' </summary>
    Private Sub TeclaESC()
        Try
            If pnlEmpresasRemesas.Visible Then
                Me.Dispose()
            ElseIf pnlSeleccionMonto.Visible Then
                CerrarPantallaEsc = False
                pnlSeleccionMonto.Visible = False
                lSalirValidatingTelefono1 = True
                txtTelefono1.Text = ""
                txtTelefono1.PasswordChar = ""
                txtTelefono2.PasswordChar = ""
                txtTelefono2.Text = ""
                lblImporteTotalVenta.Text = "$ 0.00"
                ServiciosDS.remesasDT.Clear()
                pnlEmpresasRemesas.Visible = True
                'Detalle telefonicas
                txtTelefono3.Text = ""
                txtTelefono4.Text = ""

            ElseIf pnlRegistroPago.Visible Then
                CerrarPantallaEsc = False
                txtImportePago.Value = 0
                lblCambio.Text = 0
                pnlRegistroPago.Visible = False
                pnlSeleccionMonto.Visible = True
                'Detalle telefonicas
                txtTelefono1.Text = ""
                txtTelefono1.PasswordChar = ""
                txtTelefono2.PasswordChar = ""
                txtTelefono2.Text = ""
                txtTelefono3.Text = ""
                txtTelefono3.PasswordChar = ""
                txtTelefono4.PasswordChar = ""
                txtTelefono4.Text = ""
                btnContinuar.Text = "<ENTER> Continuar"
                txtTelefono1.Focus()
            End If


        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub btnRegresar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegresar.Click
        Try
            TeclaESC()
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' When a button gets focus on the amount or payment panel, focus goes back to phone 1 or to
    ''' the cash box; on the provider panel it stays on the button.
    ''' </summary>
    Private Sub GotFocus_Botones(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnContinuar.GotFocus, btnRegresar.GotFocus
        Try
            If pnlEmpresasRemesas.Visible Then

            ElseIf pnlSeleccionMonto.Visible Then
                txtTelefono1.Focus()
            ElseIf pnlRegistroPago.Visible Then
                txtImportePago.Focus()
            End If


        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Masks phone 1 when focus leaves it with ten or more digits, then sets the flag so it runs
    ''' only once. Moving to btnCerrar or btnRegresar, a set flag or fewer than ten digits leave the
    ''' field as it is.
    ''' </summary>
    Private Sub txtTelefono1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtTelefono1.Validating
        Try
            Dim Nombre As String = Me.ActiveControl.Name
            If Nombre = "btnCerrar" OrElse Nombre = "btnRegresar" Then
                Exit Sub
            End If

            If lSalirValidatingTelefono1 Then
                Exit Sub
            End If
            If sender.Text.Trim.Length < 10 Then
                Exit Sub
            End If
            sender.PasswordChar = "*"
            lSalirValidatingTelefono1 = True
        Catch ex As Exception
            Throw New Exception(ex.ToString)

        End Try
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCerrar.Click

    End Sub

    ''' <summary>
    ''' The PONI Pin button records its choice and opens the amount panel.
    ''' </summary>
    Private Sub btnTelcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPONIPin.Click
        Try

            EmpresaRemesasSelecciona = Remesas.PoniPIN
            SeleccionarMontoRemesas()
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub
    Public Sub Datalogic()

    End Sub
#Region "Evento agregado para Prepago Integral"

    ''' <summary>
    ''' Phone 4 confirms the optional beneficiary phone the same way phone 2 confirms phone 1.
    ''' </summary>
    Private Sub txtTelefono4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTelefono4.GotFocus
        Try

            Clipboard.Clear()
            txtTelefono4.SelectAll()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enter compares the two beneficiary entries: a mismatch shows message 63 and clears both to
    ''' retype from phone 3, a match masks phone 4; with phone 3 empty nothing happens.
    ''' </summary>
    Private Sub txtTelefono4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTelefono4.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                If txtTelefono3.Text.Trim.Length > 0 Then
                    If txtTelefono3.Text.Trim <> txtTelefono4.Text.Trim Then
                        mostrarMensaje(63)
                        txtTelefono4.Text = ""
                        txtTelefono3.Text = ""
                        txtTelefono3.Focus()
                        txtTelefono3.PasswordChar = ""
                    Else
                        txtTelefono4.PasswordChar = "*"
                    End If
                End If
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtTelefono3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTelefono3.GotFocus
        Try
            Clipboard.Clear()
            txtTelefono3.SelectAll()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors phone 1: Escape clears the box and sets the shared skip flag, and Enter at ten or
    ''' more digits masks it and moves to phone 4.
    ''' </summary>
    Private Sub txtTelefono3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTelefono3.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                lSalirValidatingTelefono1 = True
                CerrarPantallaEsc = False
                txtTelefono3.Text = ""
            End If

            If e.KeyCode = Keys.Enter Then
                If txtTelefono3.Text.Trim.Length <> 0 Then

                    If txtTelefono3.Text.Trim.Length >= 10 Then
                        txtTelefono3.PasswordChar = "*"
                        txtTelefono4.Visible = True
                        txtTelefono4.Focus()
                    End If

                End If
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtTelefono3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTelefono3.KeyPress
        Try
            Clipboard.Clear()
            lClsBase.CampoNumerico(e.KeyChar)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtTelefono3_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtTelefono3.MouseClick
        Try
            Clipboard.Clear()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same flag as phone 1, and phone 3's GotFocus does not clear it, so the mask applies
    ''' here only while the flag is still False.
    ''' </summary>
    Private Sub txtTelefono3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtTelefono3.Validating
        Try

            Dim Nombre As String = Me.ActiveControl.Name

            If Nombre = "btnCerrar" OrElse Nombre = "btnRegresar" Then
                Exit Sub
            End If

            If lSalirValidatingTelefono1 Then
                Exit Sub
            End If

            If sender.Text.Trim.Length < 10 Then
                Exit Sub
            End If

            sender.PasswordChar = "*"
            lSalirValidatingTelefono1 = True

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub txtTelefono4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTelefono4.KeyPress
        Try
            Clipboard.Clear()
            lClsBase.CampoNumerico(e.KeyChar)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the combo acts as Continuar, which on the amount panel runs the phone checks in
    ''' SeleccionarTelefono.
    ''' </summary>
    Private Sub cboMontoRemesas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboMontoRemesas.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                btnContinuar_Click(sender, e)
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Finds the catalog row by the selected service code and copies its SKU and amounts into the
    ''' shared fields. The total label shows amount plus commission rounded to 2 decimals: 1500 and
    ''' 15 show "$ 1,515.00".
    ''' </summary>
    Private Sub cboMontoRemesas_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMontoRemesas.SelectedValueChanged
        Try
            If ServiciosDS.remesasDT.Rows.Count > 0 Then

                Dim fila() As ModuloVentas.ServiciosDS.remesasDTRow
                fila = ServiciosDS.remesasDT.Select("codigoServicioElectronico=" & cboMontoRemesas.SelectedValue.ToString)
                txtComision.Value = fila(0).importeComision
                lProducto = fila(0).SKU
                lImporte = fila(0).importe
                limporteComision = fila(0).importeComision
                lblImporteTotalVenta.Text = Format(Math.Round(fila(0).importe + fila(0).importeComision, 2), "$ ###,###,##0.00")
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The status query shows its own result and errors; the Boolean it returns is not used here.
    ''' </summary>
    Private Sub btnPoniConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPoniConsultar.Click
        Try
            ConsultarTransaccionPoni()

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
#End Region

End Class
