' Runs a point-of-sale screen that sells prepaid airtime. The constructor picks one provider from
' the general configuration, loads that provider's carriers into ServiciosDS.telefonicasDT and
' uses the carrier count to decide which carrier buttons to show. Four panels sit at the same spot
' and only one is visible at a time, so the visible panel marks the current step: carrier, then
' amount, then phone number, then payment. btnContinuar, the grids, the phone boxes and the F12
' key all move to the next step by looking at which panel is visible. The phone number is typed
' twice and compared, and CalculaPagos turns the typed payment into the change or balance shown.
#Region "Imports"

Imports System.Drawing

Imports C1.Win.C1TrueDBGrid
Imports System.IO.Ports
Imports System.Security.Cryptography
Imports Infragistics.Win.Misc
Imports System.Windows.Forms
Imports C1.Win.C1Input
Imports ModuloVentas
Imports Torvavan.ConexionSQL
Imports ModuloCatalogos
Imports System.Drawing.Printing
Imports System.Threading.Thread


#End Region


Partial Public Class cajFrmVentasTiempoAire : Inherits cnfFrmBase

#Region "Declaraciones"

    ''' <summary>
    ''' Helper built on the form's connection; the phone boxes use its CampoNumerico to filter
    ''' keystrokes.
    ''' </summary>
    Private lClsBase As ProyectoBase.ClaseBase

    Private lDs As DataSet
    Private lClsConfiguracionGeneral As ModuloCatalogos.ConfiguracionGeneral
    Private ldtPagosVenta As ModuloVentas.VentasDS.PagosServiciosDetDTDataTable
    Private lDSIngreso As ModuloVentas.VentasDS

    Private WithEvents lControl As Control
    Private lUltimoControl As Control


    Private lImpresora As String
    Private lImpresoraTickets As String

    Private NoFolio As Integer

    ''' <summary>
    ''' Background for lblCambio when the customer gets change back; CalculaPagos chooses between
    ''' this color and lColorFondoFalta.
    ''' </summary>
    Private lColorFondoCambio As Color = System.Drawing.Color.FromArgb(CType(CType(181, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(168, Byte), Integer))
    ''' <summary>
    ''' Background for lblCambio when part of the sale total is still owed.
    ''' </summary>
    Private lColorFondoFalta As Color = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(72, Byte), Integer))

    Private lLlavero As String = ""

    'nuevas
    Dim TelefonicaSeleccionada As Integer = 0
    Private fila As Integer


    Dim sKey As String = "CLAVE_CIFRADO_AQUI"
    Private bAplicoVenta As Boolean = False
    Private contadorReversosDL As Integer = 0

    ''' <summary>
    ''' Set only when Digital3V is the provider and the ServyTAE flag is also on; it switches the
    ''' carrier listing type and the set of buttons in mostrarTelefonicas.
    ''' </summary>
    Private servyTAEActivo As Boolean = False
    ''' <summary>
    ''' Empty menu given to both phone boxes, so right-clicking them offers no copy or paste
    ''' entries; the Clipboard.Clear calls in their handlers serve the same end.
    ''' </summary>
    Dim blankContextMenu As ContextMenuStrip = New ContextMenuStrip

#End Region

#Region "Constructor"

    ''' <summary>
    ''' Builds the helpers on the given connection, places the panels, picks the provider, loads
    ''' carriers and finishes with a reset through Nuevo.
    ''' </summary>
    Public Sub New(ByVal cn As Conexion, ByVal cnf As ModuloCatalogos.ConfiguracionGeneral)
        MyBase.New(cn)
        InitializeComponent()

        ' The source has to exist before PHEDatalogic can write to the log, so it is created once
        ' and reused on later runs.
        If Not EventLog.SourceExists("PharmacySourceDatalogic") Then
            EventLog.CreateEventSource("PharmacySourceDatalogic", "PHEDatalogic")
        End If
        PHEDatalogic.Source = "PharmacySourceDatalogic"
        PHEDatalogic.Log = "PHEDatalogic"
        Try
            ' A full log then overwrites its oldest entries instead of failing writes.
            PHEDatalogic.ModifyOverflowPolicy(OverflowAction.OverwriteAsNeeded, 1)
        Catch ex As NotSupportedException
            'el registro de eventos de Mono no maneja la política de desbordamiento
        End Try

        lClsConfiguracionGeneral = cnf
        ' Every helper shares the connection passed in, so they all talk to the same database.
        lClsServiciosElectronicos = New ModuloVentas.ServiciosElectronicos(cn, cnf)
        lClsBase = New ProyectoBase.ClaseBase(cn)
        lClsVentas = New ModuloVentas.Ventas(cn)
        lClsFolios = New ModuloCatalogos.Folios(cn)
        lClsConfigEsp = New ModuloCatalogos.ConfiguracionesEspeciales(cn)

        ServiciosDS.Clear()
        ServiciosDS.detalleTelefonicaDT.Clear()
        ldtDetalleTelefonica = New ModuloVentas.ServiciosDS.detalleTelefonicaDTDataTable

        ' All four panels get the same coordinates so they stack; visibility alone decides which
        ' step the user sees, starting with the carrier panel.
        pnlTelefonicas.Left = 100
        pnlTelefonicas.Top = 35
        pnlTelefonicas.Visible = True

        pnlMonto.Left = 100
        pnlMonto.Top = 35
        pnlMonto.Visible = False

        pnlNumTelefono.Left = 100
        pnlNumTelefono.Top = 35
        pnlNumTelefono.Visible = False

        pnlRegistroPago.Left = 100
        pnlRegistroPago.Top = 35
        pnlRegistroPago.Visible = False

        ServiciosDS.Clear()

        ' The first enabled flag wins. For example, with both Datalogic and LDI on, Datalogic is
        ' used. 3VDigital together with ServyTAE gives the Digital3V provider plus servyTAEActivo,
        ' while ServyTAE alone gives the ServyTAE provider.
        If lClsConfiguracionGeneral.prVentaTAEDatalogic Then
            proveedor = ModuloVentas.ServiciosElectronicos.ProveeedorTAE.Datalogic
        ElseIf lClsConfiguracionGeneral.prVentaTAELDI Then
            proveedor = ModuloVentas.ServiciosElectronicos.ProveeedorTAE.LDI
        ElseIf lClsConfiguracionGeneral.prVentaTAEPagatodo Then
            proveedor = ModuloVentas.ServiciosElectronicos.ProveeedorTAE.Pagatodo
        ElseIf lClsConfiguracionGeneral.prVentaTAE3VDigital Then
            proveedor = ModuloVentas.ServiciosElectronicos.ProveeedorTAE.Digital3V
            If lClsConfiguracionGeneral.prVentaTAEServyTAE Then
                servyTAEActivo = True
            End If
        ElseIf lClsConfiguracionGeneral.prVentaTAEServyTAE Then
            proveedor = ModuloVentas.ServiciosElectronicos.ProveeedorTAE.ServyTAE
        Else
            ' With no provider the form shows a message and disposes itself, and the rest of the
            ' constructor, including the carrier load and Nuevo, does not run.
            mostrarMensaje("Ningún proveedor de venta de TAE ha sido seleccionado. Revise su configuración.", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
            Me.Dispose()
            Exit Sub
        End If

        ' Listing type 1 is the normal carrier list; type 12 is requested only in the combined
        ' Digital3V plus ServyTAE mode.
        Dim tipoListado As Integer = 1
        If servyTAEActivo Then
            tipoListado = 12
        End If
        lClsServiciosElectronicos.FillDataListadoTelefonicas(0, 0, proveedor, ServiciosDS.telefonicasDT, tipoListado)

        ' Button setup and hiding of the grid and pbSel pictures happen only when carriers came
        ' back; with zero rows the buttons keep their designer visibility.
        If ServiciosDS.telefonicasDT.Rows.Count > 0 Then
            grdTelefonicas.Visible = False
            mostrarTelefonicas()
            pbSelIusacell.Visible = False
            pbSelMovistar.Visible = False
            pbSelTelcel.Visible = False
            pbSelUnefon.Visible = False
        End If

        lblImporteTotalVenta.Text = "$ 0.00"
        lblCambio.Text = "$ 0.00"
        txtImportePago.Value = ""
        txtTelefono1.Text = ""
        txtTelefono2.Text = ""
        ' Both phone boxes get the empty menu so no paste option appears on right-click.
        txtTelefono1.ContextMenuStrip = blankContextMenu
        txtTelefono2.ContextMenuStrip = blankContextMenu

        Nuevo()
    End Sub

#End Region


#Region "Funciones"

    ''' <summary>
    ''' Sets carrier button visibility from the provider and, for the lower provider values, from
    ''' how many carrier rows were loaded.
    ''' </summary>
    Private Sub mostrarTelefonicas()
        Try

            ' Relies on the numeric enum values: the Digital3V and ServyTAE branches sit under
            ' values above 3, and any other value above 3 only shows the balance group box.
            If proveedor > 3 Then
                gbConsultaSaldosST.Visible = True

                'se escondieron las demás telefónicas cuando se supo que 3V Digital y Servy Digital iban a tener todos los productos (S610)
                If proveedor = ModuloVentas.ServiciosElectronicos.ProveeedorTAE.Digital3V And Not servyTAEActivo Then
                    btnTelcel.Visible = True
                    btnMovistar.Visible = False
                    btnIusacell.Visible = False
                    btnUnefon.Visible = False
                    btnNextel.Visible = False
                    btnVirgin.Visible = False
                    btnMazTiempo.Visible = False
                    btnTuenti.Visible = False
                    btnCierto.Visible = False
                    btnSaldo3V.Visible = True

                    btnMasRecarga.Visible = False

                ElseIf proveedor = ModuloVentas.ServiciosElectronicos.ProveeedorTAE.Digital3V And servyTAEActivo Then
                    btnTelcel.Visible = True
                    btnMovistar.Visible = True
                    btnIusacell.Visible = True
                    btnUnefon.Visible = True
                    btnNextel.Visible = True
                    btnVirgin.Visible = True
                    btnMazTiempo.Visible = True
                    btnTuenti.Visible = True
                    btnCierto.Visible = True
                    btnSaldo3V.Visible = True
                    btnSaldoServyTAE.Visible = True

                    btnMasRecarga.Visible = False

                ElseIf proveedor = ModuloVentas.ServiciosElectronicos.ProveeedorTAE.ServyTAE Then
                    btnTelcel.Visible = False
                    btnMovistar.Visible = True
                    btnIusacell.Visible = True
                    btnUnefon.Visible = True
                    btnNextel.Visible = True
                    btnVirgin.Visible = True
                    btnMazTiempo.Visible = True
                    btnTuenti.Visible = True
                    btnCierto.Visible = True
                    btnSaldoServyTAE.Visible = True

                    btnMasRecarga.Visible = False

                End If
            Else

                ' For Datalogic the extra-recharge button is placed at a fixed point and
                ' btnMazTiempo is hidden; other providers in this branch hide the extra-recharge
                ' button.
                If proveedor = ModuloVentas.ServiciosElectronicos.ProveeedorTAE.Datalogic Then
                    'Mostrar el botón para las demás recargas
                    btnMasRecarga.Visible = True
                    btnMasRecarga.Location = New Point(28, 256)
                    btnMazTiempo.Visible = False
                Else
                    btnMasRecarga.Visible = False
                End If

                ' The row count picks the buttons. For example, 6 rows show Nextel and Virgin and
                ' hide MazTiempo, Tuenti and Cierto. Counts of 2, 3 or above 9 leave the buttons
                ' unchanged. Movistar, Iusacell and Unefon are only ever hidden here, for a count
                ' of 1.
                If ServiciosDS.telefonicasDT.Rows.Count = 1 Then

                    btnMovistar.Visible = False
                    btnIusacell.Visible = False
                    btnUnefon.Visible = False
                    btnNextel.Visible = False
                    btnVirgin.Visible = False
                    btnMazTiempo.Visible = False
                    btnTuenti.Visible = False
                    btnCierto.Visible = False

                ElseIf ServiciosDS.telefonicasDT.Rows.Count = 4 Then
                    btnNextel.Visible = False
                    btnVirgin.Visible = False
                    btnMazTiempo.Visible = False
                    btnTuenti.Visible = False
                    btnCierto.Visible = False
                ElseIf ServiciosDS.telefonicasDT.Rows.Count = 5 Then
                    btnNextel.Visible = True
                    btnVirgin.Visible = False
                    btnMazTiempo.Visible = False
                    btnTuenti.Visible = False
                    btnCierto.Visible = False
                ElseIf ServiciosDS.telefonicasDT.Rows.Count = 6 Then
                    btnNextel.Visible = True
                    btnVirgin.Visible = True
                    btnMazTiempo.Visible = False
                    btnTuenti.Visible = False
                    btnCierto.Visible = False
                ElseIf ServiciosDS.telefonicasDT.Rows.Count = 7 Then
                    btnNextel.Visible = True
                    btnVirgin.Visible = True
                    ' With 7 carriers, Datalogic shows the extra-recharge button in place of
                    ' btnMazTiempo, and other providers show btnMazTiempo.
                    If proveedor = ModuloVentas.ServiciosElectronicos.ProveeedorTAE.Datalogic Then
                        'Mostrar el botón para las demás recargas
                        btnMasRecarga.Visible = True
                        btnMasRecarga.Location = New Point(28, 256)
                        btnMazTiempo.Visible = False
                    Else
                        btnMazTiempo.Visible = True
                    End If
                    btnTuenti.Visible = False
                    btnCierto.Visible = False
                ElseIf ServiciosDS.telefonicasDT.Rows.Count = 8 Then
                    btnNextel.Visible = True
                    btnVirgin.Visible = True
                    btnMazTiempo.Visible = True
                    btnTuenti.Visible = True
                    btnCierto.Visible = False
                ElseIf ServiciosDS.telefonicasDT.Rows.Count = 9 Then
                    btnNextel.Visible = True
                    btnVirgin.Visible = True
                    btnMazTiempo.Visible = True
                    btnTuenti.Visible = True
                    btnCierto.Visible = True
                End If
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar cuantas telefonicas existen para el proveedor", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Compares the typed payment with the sale total and shows the difference as either change or
    ''' amount still owed. For example, total 50 and payment 100 give 50 - 100 = -50, shown as
    ''' "Cambio $ 50.00" in green. A payment of 30 gives 20, shown as "Resta $ 20.00" in red. An
    ''' empty or zero payment shows the whole total as owed.
    ''' </summary>
    Private Sub CalculaPagos()
        Try

            Dim ldblSumaPago As Double = 0
            Dim ldblSumaProductos As Double = 0
            Dim ldblpagos As Double = 0

            Dim ldblCambio As Double = 0
            Dim ldblTotal As Double = 0
            Dim ldblSoloPagos As Double = 0
            ' Reads the total back from the label text, so the label must hold a value that
            ' converts to a number.
            ldblpagos = IIf(IsNumeric(lblImporteTotalVenta.Text) = True, lblImporteTotalVenta.Text, "0")
            ' Both sums take the same single payment value; there is only one payment box.
            ldblSumaProductos += IIf(IsNumeric(txtImportePago.Value) = True, txtImportePago.Value, 0)
            ldblSumaPago += IIf(IsNumeric(txtImportePago.Value) = True, txtImportePago.Value, 0)
            If ldblSumaPago <> 0 Then
                ldblCambio = ldblpagos
                ' A total of zero or less turns the whole payment into change.
                If ldblCambio <= 0 Then
                    ldblCambio = (ldblSumaProductos * -1)
                Else
                    If ldblCambio > 0 Then
                        ldblCambio = ldblCambio - ldblSumaProductos
                    Else
                        ldblCambio = 0
                    End If
                End If
            Else
                ' If the label text cannot be converted, the exception is wrapped below and
                ' reaches the user through the caller's message.
                ldblCambio = CDbl(lblImporteTotalVenta.Text)
            End If
            ldblSoloPagos = CDbl(lblImporteTotalVenta.Text)
            ' Both values come from the same label, so when they match, a zero difference is shown
            ' as "Cambio".
            If ldblCambio = 0 Then
                If ldblpagos > ldblSoloPagos Then
                    lblCambio.Appearance.BackColor = lColorFondoFalta
                    Label6.Text = "Resta"
                Else
                    lblCambio.Appearance.BackColor = lColorFondoCambio
                    Label6.Text = "Cambio"
                End If
            ElseIf ldblCambio > 0 Then
                lblCambio.Appearance.BackColor = lColorFondoFalta
                Label6.Text = "Resta"
            ElseIf ldblCambio < 0 Then
                lblCambio.Appearance.BackColor = lColorFondoCambio
                Label6.Text = "Cambio"
            End If
            ' The absolute value is shown, so only the color and Label6's caption tell change from
            ' balance.
            lblCambio.Text = Format(Math.Abs(ldblCambio), "$ ###,###,##0.00")
        Catch ex As Exception
            Throw New Exception("Error al tratar de calcular los pagos.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Public reset entry point; it wraps Limpiar so callers get one error message.
    ''' </summary>
    Public Sub Nuevo()
        Try
            Limpiar()
        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar la pantalla", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Starts a new sale. It builds fresh ticket configuration objects, empties the detail and
    ''' payment tables, clears the stored phone number and returns to the carrier panel with the
    ''' back button hidden.
    ''' </summary>
    Private Sub Limpiar()
        Try
            lClsConfigTicket = New ModuloVentas.TicketVentaContado(lcnConexion)
            lDSConfigTicket = New ImpresionTicketsDS
            lblImporteTotalVenta.Text = "$ 0.00"
            ldtDetalleTelefonica.Clear()
            VentasDS.PagosServiciosDetDT.Clear()
            VentasDS.IngresosCajaDT.Clear()
            ServiciosDS.detalleTelefonicaDT.Clear()
            lNumeroTelefono = ""
            pnlRegistroPago.Visible = False
            pnlMonto.Visible = False
            pnlNumTelefono.Visible = False
            pnlTelefonicas.Visible = True
            btnRegresar.Visible = False
            ' The cashier caption comes from the logged-in user in the general configuration.
            lblCajero.Text = "Le atiende: " + lClsConfiguracionGeneral.prUsuarioLogueado.NombUsuario
        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar la pantalla", ex)
        End Try
    End Sub

    Private Sub FormatoGridTelefonicas()
        Try
            With grdTelefonicas

            End With
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Works on a copy of VentasDetDT so the added expression columns never change the dataset's
    ''' own table. It sums subtotal and IVA over rows whose codigoRelacionado is not empty and
    ''' rounds both to 4 decimals. For example, precioUnitario 10 and cantidad 3 give a
    ''' TotalSubTotal of 30 for that row.
    ''' </summary>
    Private Sub Totales(ByVal tipoPrecio As String)
        Try
            Dim lFilasDetalleProductosNuevos As String
            Dim lFilasDetalleCombos As String

            Dim lDtDetalle As DataTable

            lFilasDetalleProductosNuevos = ""
            lFilasDetalleCombos = ""

            lFilasDetalleProductosNuevos = "codigoRelacionado <> ''"
            lFilasDetalleCombos = "codigoRelacionado <> ''"

            lDtDetalle = VentasDS.VentasDetDT.Copy


            lDtDetalle.Columns.Add("TotalSubTotal", System.Type.GetType("System.Double"))
            lDtDetalle.Columns.Item("TotalSubTotal").Expression = "precioUnitario * cantidad"
            lDtDetalle.Columns.Item("TotalSubTotal").DefaultValue = 0

            lDtDetalle.Columns.Add("TotalDescuento", System.Type.GetType("System.Double"))
            lDtDetalle.Columns.Item("TotalDescuento").Expression = "importeDescuento * cantidad"
            lDtDetalle.Columns.Item("TotalDescuento").DefaultValue = 0

            lDtDetalle.Columns.Add("TotalDescuentoConIva", System.Type.GetType("System.Double"))
            lDtDetalle.Columns.Item("TotalDescuentoConIva").Expression = "importeDescuentoConIva * cantidad"
            lDtDetalle.Columns.Item("TotalDescuentoConIva").DefaultValue = 0


            lDtDetalle.Columns.Add("TotalIva", System.Type.GetType("System.Double"))
            lDtDetalle.Columns.Item("TotalIva").Expression = "importeTasaIva * cantidad"
            lDtDetalle.Columns.Item("TotalIva").DefaultValue = 0


            ' Compute returns DBNull when no row matches the filter, so that case becomes 0
            ' instead of failing the conversion.
            If Not IsDBNull(lDtDetalle.Compute("Sum(TotalSubTotal)", lFilasDetalleProductosNuevos)) Then
                lSubTotal = Math.Round(lDtDetalle.Compute("Sum(TotalSubTotal)", lFilasDetalleProductosNuevos), 4)
            Else
                lSubTotal = 0
            End If


            If Not IsDBNull(lDtDetalle.Compute("Sum(TotalIva)", lFilasDetalleProductosNuevos)) Then
                lIva = Math.Round(lDtDetalle.Compute("Sum(TotalIva)", lFilasDetalleProductosNuevos), 4)
            Else
                lIva = 0
            End If

        Catch ex As Exception
            Throw New Exception("Error al tratar de calcular los totales.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only the SKU is written onto the given row before it is appended to PagosServiciosDetDT. The
    ''' row must be new and not yet in any table, or the add fails and is reported as the wrapped
    ''' error.
    ''' </summary>
    Private Sub AgregarTiempoAire(ByRef DRVentasDet As ModuloVentas.VentasDS.PagosServiciosDetDTRow, ByVal SKU As String, ByVal descripcionTiempoAire As String, _
                                  ByVal codigo As Integer, ByVal cantidad As Double, ByVal precio As Double, _
                                  ByVal porcentajeTasaIVA As Double, ByVal codigoTasaIVA As Short, ByVal costoUnitario As Double)
        Try

            With DRVentasDet
                .SKU = SKU
            End With
            VentasDS.PagosServiciosDetDT.AddPagosServiciosDetDTRow(DRVentasDet)
        Catch ex As Exception
            Throw New Exception("Error al tratar de agregar un producto de tiempo aire.", ex)
        End Try
    End Sub

#End Region

#Region "Eventos"

    ''' <summary>
    ''' Double-click and Enter on the carrier grid both lead to SeleccionarTelefonica.
    ''' </summary>
    Private Sub grdTelefonicas_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdTelefonicas.DoubleClick
        Try
            SeleccionarTelefonica()
        Catch ex As Exception
            mostrarMensaje(ex)

        End Try
    End Sub

    Private Sub grdTelefonicas_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles grdTelefonicas.PreviewKeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SeleccionarTelefonica()
            End If
        Catch ex As Exception
            mostrarMensaje(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Double-click and Enter on the amounts grid both lead to SeleccionarMonto, the same path
    ''' btnContinuar takes on the amount panel.
    ''' </summary>
    Private Sub grdMontos_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdMontos.DoubleClick
        Try
            SeleccionarMonto()
        Catch ex As Exception
            mostrarMensaje(ex)

        End Try
    End Sub

    Private Sub grdMontos_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdMontos.GotFocus
        Try

        Catch ex As Exception
            mostrarMensaje(ex)

        End Try
    End Sub

    Private Sub grdMontos_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles grdMontos.PreviewKeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SeleccionarMonto()
            End If
        Catch ex As Exception
            mostrarMensaje(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Works only while the phone panel is showing. It resets the escape flag, empties the
    ''' clipboard so nothing can be pasted, and selects the text so typing replaces it.
    ''' </summary>
    Private Sub txtTelefono1_GotFocus1(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTelefono1.GotFocus
        Try
            If pnlNumTelefono.Visible = True Then
                lSalirValidatingTelefono1 = False
                Clipboard.Clear()
                txtTelefono1.SelectAll()
            End If
        Catch ex As Exception
            mostrarMensaje(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Escape clears the first number and sets CerrarPantallaEsc to False for this keypress.
    ''' </summary>
    Private Sub txtTelefono1_KeyDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTelefono1.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                lSalirValidatingTelefono1 = True
                CerrarPantallaEsc = False
                txtTelefono1.Text = ""
            End If
            If e.KeyCode = Keys.Enter Then
                If txtTelefono1.Text.Trim.Length <> 0 Then
#Region "Validando que el número sea de 10 digitos"
                    ' Ten or more digits mask the first entry and reveal the second box for
                    ' retyping; shorter input such as "55123" leaves the user in the first box.
                    If txtTelefono1.Text.Trim.Length >= 10 Then
                        txtTelefono1.PasswordChar = "*"
                        txtTelefono2.Visible = True
                        txtTelefono2.Focus()
                    End If
#End Region
                End If
            End If
        Catch ex As Exception
            mostrarMensaje(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Each keystroke empties the clipboard and passes through CampoNumerico with an empty second
    ''' argument.
    ''' </summary>
    Private Sub txtTelefono1_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTelefono1.KeyPress
        Try
            Clipboard.Clear()
            lClsBase.CampoNumerico(e.KeyChar, "")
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
    ''' Matching entries continue to SeleccionarTelefono. A mismatch gives message 63 and an empty
    ''' first box gives message 64; both paths clear the two boxes, return focus to the first one
    ''' and unmask it so the number is typed again.
    ''' </summary>
    Private Sub txtTelefono2_KeyDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTelefono2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtTelefono1.Text.Trim.Length > 0 Then
                    'VALIDAR QUE EL NÚMERO SEA IGUAL
                    If txtTelefono1.Text.Trim <> txtTelefono2.Text.Trim Then
                        'NO SON IGUALES
                        mostrarMensaje(63)
                        txtTelefono2.Text = ""
                        txtTelefono1.Text = ""
                        txtTelefono1.Focus()
                        txtTelefono1.PasswordChar = Nothing
                    Else
                        'SI SON IGUALES
                        SeleccionarTelefono()
                    End If
                Else
                    mostrarMensaje(64)
                    txtTelefono2.Text = ""
                    txtTelefono1.Text = ""
                    txtTelefono1.Focus()
                    txtTelefono1.PasswordChar = Nothing
                End If
            End If
        Catch ex As Exception
            mostrarMensaje(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Same filtering as the first box, except CampoNumerico receives "." here instead of an empty
    ''' string.
    ''' </summary>
    Private Sub txtTelefono2_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTelefono2.KeyPress
        Try
            Clipboard.Clear()
            lClsBase.CampoNumerico(e.KeyChar, ".")
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub




    Private Sub cajFrmVentasTiempoAire_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try

        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' F12 runs ProcesarPago under the same guard as btnContinuar: only on the payment panel and
    ''' only while btnContinuar is enabled.
    ''' </summary>
    Private Sub cajFrmVentasTiempoAire_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                TeclaESC()
            End If
            If e.KeyCode = Keys.F12 Then
                If pnlRegistroPago.Visible = True Then
                    If btnContinuar.Enabled = True Then
                        ProcesarPago()
                    End If
                End If
            End If
        Catch ex As Exception
            mostrarMensaje(ex)

        End Try
    End Sub

    Private Sub cajFrmVentasTiempoAire_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        grdTelefonicas.AlternatingRows = False
    End Sub

    ''' <summary>
    ''' Focus starts on btnTelcel so the user can pick a carrier from the keyboard right away.
    ''' </summary>
    Private Sub cajFrmVentasTiempoAire_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            btnTelcel.Focus()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub


    Private Sub grdMontos_RowColChange(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.RowColChangeEventArgs) Handles grdMontos.RowColChange
        Try

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub


    Private Sub txtImportePago_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtImportePago.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                ' Escape in the payment box clears CerrarPantallaEsc for this keypress.
                CerrarPantallaEsc = False
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtImportePago_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtImportePago.Validating
        Try
            ' An empty payment box skips the recalculation, so lblCambio keeps its previous value.
            If txtImportePago.Text.Trim.Length > 0 Then
                CalculaPagos()
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub


    ''' <summary>
    ''' The panels are checked in step order, and the first visible one decides the action; on the
    ''' carrier panel the user is only told to click a carrier button.
    ''' </summary>
    Private Sub btnContinuar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinuar.Click
        Try
            If pnlTelefonicas.Visible Then
                mostrarMensaje("Haga clic en el botón de la telefónica de la cual desea realizar la recarga", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)

            ElseIf pnlMonto.Visible Then
                SeleccionarMonto()

            ElseIf pnlNumTelefono.Visible Then
                SeleccionarTelefono()

            ElseIf pnlRegistroPago.Visible = True Then
                If btnContinuar.Enabled = True Then
                    ProcesarPago()
                End If
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

#End Region


End Class
