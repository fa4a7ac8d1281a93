' Code-behind for a returns-capture screen that switches between a returns listing panel and a
' capture panel. The constructor builds the catalog, sales, returns, folio, inventory and
' payment-form helpers over one connection, then loads clients and payment forms and formats the
' grids. Load decides which panel shows first and lays both out; Shown sets the starting focus.
' KeyDown maps function keys to the buttons of whichever panel is visible. While the
' no-more-tickets panel is showing, KeyDown blocks those keys.
Imports Janus
Imports Janus.Windows.GridEX
Imports ModuloCatalogos
Imports ModuloVentas
Imports ModuloInventarios
Imports System.Windows.Forms
Imports ProyectoBase
Imports SyteTia
Imports Torvavan.ConexionSQL

Partial Public Class cajFrmCapturaDevoluciones
    Inherits cnfFrmBase


    Private lDSVentas As New VentasDS
    Dim lDTDevolucionDetAux As New DevolucionesDS.DevolucionDTDataTable
    Private lDSDevolucionesAux As New DevolucionesDS

    Dim bEntro As Boolean = False
    Dim foliador As Integer = 9
    Dim bCantidadVenta As Double = 0
    Dim bCantidadDevol As Double = 0
    Dim iUnidad As Integer = 0
    Dim lSuprimeProducto As Boolean = False
    Dim lAbortaChange As Boolean = False
    Dim lCargaDevolucion As Boolean = False
    Dim lTieneContraVales As Boolean = False
    Dim lAfectaVales As Boolean = False
    Dim lEstatusContraVale As String = ""

    Dim Bandera As Boolean = False

    ''' <summary>
    ''' Background colors RGB (181,230,168), a light green, and RGB (217,80,72), a red, kept as
    ''' fields so each is built only once.
    ''' </summary>
    Dim lColorFondoCambio As System.Drawing.Color = Color.FromArgb(181, 230, 168)
    Dim lColorFondoFalta As System.Drawing.Color = Color.FromArgb(217, 80, 72)


    Public Sub New(ByVal cn As Conexion, ByVal cnf As ModuloCatalogos.ConfiguracionGeneral)
        MyBase.New(cn)

        ' Any failure in the setup below is reported through mostrarMensaje rather than thrown, so
        ' the form can still open with part of its setup missing.
        Try
            InitializeComponent()
            lClsConfiguracionGeneral = cnf
            lClsBase = New ClaseBase(cn)
            lCLProductos = New Productos(cn)
            lCLClientes = New Clientes(cn)
            lCLVentas = New Ventas(cn)
            lCLDevoluciones = New Devoluciones(cn)
            lCLFolios = New Folios(cn)
            lDTlistadoClientes = New ClientesDS.catClientesDTDataTable
            lCLInventarios = New Inventarios(cn)
            lclsFormasPago = New FormasPago(cn)
            ' The client listing table is filled once, when the form is constructed, not each time
            ' the screen is shown.
            lCLClientes.FillDataListadoClientes(0, "", lDTlistadoClientes, 7)

            MuestraEtiquetaResaltada(Me.lblCliente, cnfFrmBase.AlineacionTexto.Izquierda)
            MuestraEtiquetaResaltada(Me.lblFecha, cnfFrmBase.AlineacionTexto.Centrado)
            MuestraEtiquetaResaltada(Me.lblFolio, cnfFrmBase.AlineacionTexto.Centrado)
            ldtFormasDePago = New ModuloCatalogos.FormasPagoDS.FormasPagoCapturaDTDataTable
            ldtExistenciasLote = New InventariosLoteDS.ExistenciasLoteDTDataTable()

            FormatoGridListadoVentas()
            FormatoGridDetalleVentas()
            ' The payment-forms table is filled before grdFormasPago is configured and formatted,
            ' so formatting runs against loaded data.
            lclsFormasPago.fillData(ldtFormasDePago, 5)
            CaracteristicasTrueBDGrid(grdFormasPago)
            FormatoGridFormasPago()

            lblCajero.Text = "Le atiende: " + lClsConfiguracionGeneral.prUsuarioLogueado.NombUsuario
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub cajFrmCapturaDevoluciones_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try
            ' While this panel is visible, F3 through F7, F12 and Escape are marked handled and
            ' the handler returns, so no panel below acts on them; other keys fall through.
            If pnlNoMasTickets.Visible Then
                If e.KeyCode = Keys.F12 Then
                    e.Handled = True
                    Exit Sub
                End If
                If e.KeyCode = Keys.F3 Then
                    e.Handled = True
                    Exit Sub
                End If
                If e.KeyCode = Keys.F6 Then
                    e.Handled = True
                    Exit Sub
                End If
                If e.KeyCode = Keys.F4 Or e.KeyCode = Keys.F5 Or e.KeyCode = Keys.F7 Then
                    e.Handled = True
                    Exit Sub
                End If

                If e.KeyCode = Keys.Escape Then
                    e.Handled = True
                    Exit Sub
                End If

            End If

            ' F11 returns without setting Handled, so no panel in this handler reacts to it.
            If e.KeyCode = Keys.F11 Then
                Exit Sub
            End If

            If pnlListadoDevoluciones.Visible Then
                If e.KeyCode = Keys.F6 Then
                    btnDevolver_Click(sender, e)
                End If
                If e.KeyCode = Keys.F5 Then
                    ' F5 cycles the period filter from week to month to three months and back to
                    ' week; if no option is checked, nothing changes.
                    If rbSemana.Checked = True Then
                        rbMes.Checked = True
                    ElseIf rbMes.Checked = True Then
                        rb3Meses.Checked = True
                    ElseIf rb3Meses.Checked = True Then
                        rbSemana.Checked = True
                    End If
                End If
                If e.KeyCode = Keys.F3 Then
                    btnBuscar_Click(sender, e)
                End If
            End If


            If pnlCapturaDevolucion.Visible Then
                ' Every key except Up and Down moves focus to the product box and disables the
                ' buttons before F3 or F12 is dispatched.
                If e.KeyCode <> Keys.Up And e.KeyCode <> Keys.Down Then

                    txtConsultaProducto.Focus()

                    Call HabilitarBotones(False)

                    Select Case e.KeyCode
                        Case Keys.F3
                            btnBuscar_Click(sender, e)
                        Case Keys.F12
                            btnGuardar_Click(sender, e)
                    End Select
                End If

            End If

            Select Case e.KeyCode
                Case Keys.Escape
                    If pnlNoMasTickets.Visible Then
                        e.Handled = True
                        Exit Sub
                    End If
                    ' Escape only closes the payment-forms panel, and it clears CerrarPantallaEsc
                    ' first.
                    If pnlFormasPago.Visible Then
                        CerrarPantallaEsc = False
                        mostrarFormasDePago(False)
                    End If

            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub cajFrmCapturaDevoluciones_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            CerrarPantallaEsc = False

            ' The form opens on the listing, and the capture panel stays hidden until it is
            ' needed.
            pnlListadoDevoluciones.Visible = True
            pnlCapturaDevolucion.Visible = False

            lblEncabezadoForma.Text = Me.Text + " - Listado"


            ' Both panels take the full form width and the same top just under the header, so they
            ' overlap, and visibility alone decides which one is seen.
            pnlListadoDevoluciones.Width = Me.Width
            pnlListadoDevoluciones.Height = 470
            pnlListadoDevoluciones.Top = lblEncabezadoForma.Height + 1
            pnlListadoDevoluciones.Left = 0

            pnlCapturaDevolucion.Width = Me.Width
            pnlCapturaDevolucion.Height = 450
            pnlCapturaDevolucion.Top = lblEncabezadoForma.Height + 1
            pnlCapturaDevolucion.Left = 0


            rbSemana.Checked = True

            HabilitarBotones(True)

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

    Private Sub cajFrmCapturaDevoluciones_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            ' Focus is set here rather than in Load because a control can only take focus once the
            ' form is actually displayed.
            txtFiltro.Focus()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

End Class
