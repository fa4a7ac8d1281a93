' Sets up a sales-invoicing form and switches between its panels. The constructor builds the
' data-access objects and empty data tables from one connection. It then checks the single
' electronic-invoicing configuration row and closes the form at the first missing setting, expired
' certificate or exhausted folio range. Only after those checks does it format the grids, stack
' the panels and call Nuevo. The panels share one area of the form: ConfiguraPanels moves them to
' a common origin, and each mostrarPanel method sets Visible and Enabled so the intended panel is
' active, retitles the header from Me.Text and switches the toolbar buttons to match.
#Region " Imports "
Imports System.Data
Imports System.Data.SqlClient
Imports ModuloVentas.Ventas
Imports ModuloVentas.Facturas
Imports ModuloVentas.FacturasDS.FacturasDetalleDTDataTable
Imports ModuloVentas.FacturasDS.FacturasDetalleListadoDTDataTable
Imports ProyectoBase.ClaseBase
Imports System.Drawing.Printing
Imports pax.services.ws

#End Region


Partial Public Class cajFrmRegistroFacturas
    Inherits BelvoVio.cnfFrmBase

#Region "Controles"
    Public WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents btnNuevo As System.Windows.Forms.Button
#End Region

#Region "Declaraciones generales"

    Private lPanelTop As Int16 = 56
    Private lPanelLeft As Int16 = 150
    Private lPanelWidth As Int16 = 520
    Private lPanelHeight As Int16 = 430
    Private lSuprimeProducto As Boolean = False
    Private esEgreso As Boolean = False
    Private esVentaCredito As Boolean = False
    Private hayVentaCredito As Boolean = False
    ''' <summary>
    ''' WithEvents lets the form's handlers subscribe to this print document's events through
    ''' Handles clauses.
    ''' </summary>
    Private WithEvents document As New System.Drawing.Printing.PrintDocument
#End Region

#Region "Inicializadores"

    ''' <summary>
    ''' The connection goes to the base form and to every data-access object created below, so they
    ''' all share it. The configuration object is kept as lClsConfiguracionGeneral and also supplies
    ''' the current date used for the certificate checks.
    ''' </summary>
    Public Sub New(ByVal cn As Torvavan.ConexionSQL.Conexion, ByVal cnf As ModuloCatalogos.ConfiguracionGeneral)
        MyBase.New(cn)

        Dim lclsUtilidades As SyteTia.Util
        Dim laFechaActual As Date

        ' Any exception during setup is rethrown with the original attached as the inner
        ' exception, so whoever creates the form sees a single construction failure.
        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            laFechaActual = cnf.FechaActual(uTipoFecha.Fecha)
            lclsUtilidades = New SyteTia.Util

            'inicializar propiedades forma
            CerrarPantallaEsc = True

            'Instanciando datatables
            lclsFacturacion = New ModuloVentas.Facturas(cn)
            lclsVentas = New ModuloVentas.Ventas(cn)
            lClsConfiguracionGeneral = cnf
            lclsClientes = New ModuloCatalogos.Clientes(cn)
            ldtlistadoClientes = New ModuloCatalogos.ClientesDS.catClientesDTDataTable
            ldtVentasFacturacion = New ModuloVentas.FacturasDS.VentasFacturacionDTDataTable
            ldtFacturasTotales = New ModuloVentas.FacturasDS.FacturasTotalesDTDataTable
            ldtFacturasDetalle = New ModuloVentas.FacturasDS.FacturasDetalleDTDataTable
            ldtFacturasListado = New ModuloVentas.FacturasDS.FacturasListadoDTDataTable
            ldtVentasListadoDet = New ModuloVentas.VentasDS.VentasDetDTDataTable

            ' Every validation from here on follows the same pattern: show a message, call Close,
            ' then Exit Sub. As a result, grid formatting, panel setup and Nuevo run only when
            ' every check passes. "N" fails before the client listing or the configuration table
            ' is loaded.
            If lClsConfiguracionGeneral.prFETipoFacturacion = "N" Then
                mostrarMensaje("No hay ningún tipo de facturación seleccionado, revise la configuración de la Factura Electrónica", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                Me.Close()
                Exit Sub
            End If

            lclsClientes.FillDataListadoClientes(0, "", ldtlistadoClientes, 7)

            'verificando si hay existencia de parametros para facturacion electronica
            ldtConfiguracionFacturaElectronica = New ModuloCatalogos.ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTDataTable
            cnf.FillDataFacturasElectronicas(ldtConfiguracionFacturaElectronica)

            ' With no configuration row the form closes. Every later check reads only Item(0), so
            ' any rows after the first are ignored.
            If ldtConfiguracionFacturaElectronica.Rows.Count = 0 Then
                Me.mostrarMensaje(219)
                Me.Close()
                Exit Sub
            Else
                With ldtConfiguracionFacturaElectronica.Item(0)

                    ' Days left on the tax certificate, counted from the configured current date
                    ' rather than the machine clock. DateDiff with DateInterval.Day counts
                    ' calendar-day boundaries, so an expiry on the 20th seen on the 10th gives 10.
                    ' DateTime.Parse reads the returned text with the current culture's date
                    ' format. Only "T" with a certificate path is checked here; "P" is checked
                    ' after its own required fields below, and "C" uses no certificate.
                    If .tipoFacturacion = "T" AndAlso .rutaCertificado <> "" Then
                        Dim diasExpira As Integer = DateDiff(DateInterval.Day, laFechaActual, DateTime.Parse(lclsUtilidades.obtenerFechaExpiracionCertificado(ldtConfiguracionFacturaElectronica.Item(0).rutaCertificado)))

                        ' Zero or negative days means the certificate expires on the current date
                        ' or has already expired, and the form closes. From 1 to 29 days the user
                        ' gets a warning and the form keeps loading; at 30 days or more nothing is
                        ' shown.
                        If diasExpira <= 0 Then
                            Me.mostrarMensaje(261)
                            Me.Close()
                            Exit Sub
                        ElseIf diasExpira < 30 Then
                            Me.mostrarMensaje("Solo quedan ( " & diasExpira.ToString & " ) días para que expire el certificado emitido por Hacienda", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        End If
                    End If

                    If .tipoFacturacion = "T" Then
                        ' Val returns 0 for empty or non-numeric text, so a folio field such as
                        ' "abc" counts as missing, the same as "0". VB's Or does not
                        ' short-circuit, so every condition is evaluated.
                        If .contraseñaCertificado = "" Or .rutaCertificado = "" Or .rutaLlave = "" Or .rutaArchivosXMLyPDF = "" Or Val(.folioInicial) = 0 Or Val(.folioFinal) = 0 Or Val(.consecutivo) = 0 Then
                            Me.mostrarMensaje(222)
                            Me.Close()
                            Exit Sub
                        End If

                        If cnf.prRegimenFiscal = "" Then
                            Me.mostrarMensaje(260)
                            Me.Close()
                            Exit Sub
                        End If

                        ' Timbrado provider 0 requires three endpoint and certificate fields and
                        ' provider 1 requires six URL and credential fields. Any other provider
                        ' value skips both groups of checks.
                        If lClsConfiguracionGeneral.prProveedorTimbrado = 0 Then
                            If .webServiceProveedor = "" Then
                                Me.mostrarMensaje(220)
                                Me.Close()
                                Exit Sub
                            End If

                            If .rutaCertificadoProveedor = "" Then
                                Me.mostrarMensaje(221)
                                Me.Close()
                                Exit Sub
                            End If

                            If .webServiceCancelacionProveedor = "" Then
                                Me.mostrarMensaje("Es necesario capturar la url de cancelación del proveedor DIVERZA", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                Me.Close()
                                Exit Sub
                            End If

                        ElseIf lClsConfiguracionGeneral.prProveedorTimbrado = 1 Then

                            If .urlTimbradoPAX = "" Then
                                Me.mostrarMensaje("Es necesario capturar la URL de timbrado de PAX", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                Me.Close()
                                Exit Sub
                            End If

                            If .usuarioTimbradoPAX = "" Then
                                Me.mostrarMensaje("Es necesario capturar el usuario para el timbrado de PAX", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                Me.Close()
                                Exit Sub
                            End If

                            If .contrasenaTimbradoPAX = "" Then
                                Me.mostrarMensaje("Es necesario capturar la contraseña del usuario para el timbrado de PAX", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                Me.Close()
                                Exit Sub
                            End If

                            If .urlCancelacionPAX = "" Then
                                Me.mostrarMensaje("Es necesario capturar la URL de cancelación de PAX", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                Me.Close()
                                Exit Sub
                            End If

                            If .usuarioCancelacionPAX = "" Then
                                Me.mostrarMensaje("Es necesario capturar el usuario para la cancelación de PAX", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                Me.Close()
                                Exit Sub
                            End If

                            If .contrasenaCancelacionPAX = "" Then
                                Me.mostrarMensaje("Es necesario capturar la contraseña del usuario para la cancelación de PAX", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                Me.Close()
                                Exit Sub
                            End If
                        End If

                    ' "P" needs the same fields as "T" plus the approval number and year. Its
                    ' expiry check runs without the rutaCertificado <> "" guard because the field
                    ' check just above has already rejected an empty path.
                    ElseIf .tipoFacturacion = "P" Then
                        If .contraseñaCertificado = "" Or .rutaCertificado = "" Or .rutaLlave = "" Or .rutaArchivosXMLyPDF = "" Or Val(.folioInicial) = 0 Or Val(.folioFinal) = 0 Or Val(.consecutivo) = 0 Or .numeroAprobacion = "" Or .añoAprobacion = 0 Then
                            Me.mostrarMensaje(222)
                            Me.Close()
                            Exit Sub
                        End If

                        If cnf.prRegimenFiscal = "" Then
                            Me.mostrarMensaje(260)
                            Me.Close()
                            Exit Sub
                        End If
                        'Revisando la fecha de expiracion del certificado
                        Dim diasExpirara As Integer = DateDiff(DateInterval.Day, laFechaActual, DateTime.Parse(lclsUtilidades.obtenerFechaExpiracionCertificado(ldtConfiguracionFacturaElectronica.Item(0).rutaCertificado)))

                        If diasExpirara <= 0 Then
                            Me.mostrarMensaje(261)
                            Me.Close()
                            Exit Sub
                        ElseIf diasExpirara < 30 Then
                            Me.mostrarMensaje("Solo quedan ( " & diasExpirara.ToString & " ) días para que expire el certificado emitido por Hacienda", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        End If
                    End If

                    ' This check and the next one run for every billing type. A consecutive past
                    ' the final folio means none are left to assign.
                    If .consecutivo > .folioFinal Then
                        Me.mostrarMensaje(223)
                        Me.Close()
                        Exit Sub
                    End If

                    ' The count shown adds 1 because the current consecutive is still usable.
                    ' Example: folioFinal 100 and consecutivo 95 give 5 ≤ 10, and the message
                    ' reports 6 remaining (95 through 100). With consecutivo at 100 the difference
                    ' is 0 and it reports 1.
                    If (.folioFinal - .consecutivo) <= 10 Then
                        Me.mostrarMensaje("Estan por terminarse los folios disponibles, solo quedan ( " & (.folioFinal - .consecutivo + 1).ToString & " )", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    End If
                End With
            End If

            'Formateando grids
            FormatoGridListadoVentasFacturacion()
            'Formateando paneles
            ConfiguraPanels()
            ' The form opens on the billing panel in capture mode, not in query mode.
            mostrarPanelFacturacionVentas(False)
            txtRFC.Focus()
            txtFiltro.Enabled = False
            FormatoGridListadoVentas()
            FormatoGridDetalleVentas()
            FormatoGridListadoFacturas()

            'Evento Nuevo de la barra de botones
            Nuevo()
            ' Setting Checked raises CheckedChanged only when the value actually changes, so any
            ' handler tied to this radio button runs here on first load.
            rdbFacturaSemana.Checked = True

        Catch ex As Exception
            Throw New Exception("Error al inicializar la forma", ex)
        End Try
    End Sub

#End Region

#Region "Metodos privados"

    ''' <summary>
    ''' Moves every Panel directly in Me.Controls to (0, 35) so they overlap, which leaves
    ''' visibility to decide which one shows. Panels nested inside other containers are not visited.
    ''' The global-invoice panel keeps its designer position because mostrarPanelFacturaGlobal shows
    ''' it on top of the billing panel.
    ''' </summary>
    Private Sub ConfiguraPanels()
        Dim ctrl As Control
        Try
            For Each ctrl In Me.Controls
                If TypeOf ctrl Is Panel AndAlso CType(ctrl, Panel).Name <> pnlFacturaGlobal.Name Then
                    ctrl.Left = 0
                    ctrl.Top = 35
                End If
            Next
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar los paneles", ex)
        End Try
    End Sub


    ''' <summary>
    ''' Shows only the sales listing and re-enables btnFacturar, which the capture view disables.
    ''' </summary>
    Private Sub mostrarPanelListadoVentas()
        Try
            Me.pnlListadoVentas.Visible = True
            Me.pnlListadoVentas.Enabled = True
            Me.pnlFacturacionVentas.Visible = False
            Me.pnlFacturacionVentas.Enabled = False

            Me.pnlListadoFacturas.Enabled = False
            Me.pnlListadoFacturas.Visible = False
            Me.pnlFacturaGlobal.Visible = False
            Me.pnlFacturaGlobal.Enabled = False

            Me.btnFacturar.Enabled = True

            Me.lblEncabezadoForma.Text = Me.Text & " - Listado de Ventas"

            rbSemana.Focus()

        Catch ex As Exception
            Throw New Exception("Error al tratar de mostrar el panel del listado de ventas", ex)
        End Try
    End Sub

    ''' <summary>
    ''' When consulta is False the panel opens for capturing a new invoice: search and delete are
    ''' enabled and cancel and print are hidden. When it is True the panel shows an existing invoice
    ''' read-only, with cancel and print visible.
    ''' </summary>
    Private Sub mostrarPanelFacturacionVentas(ByVal consulta As Boolean)
        Try
            If consulta = False Then
                Me.pnlListadoVentas.Visible = False
                Me.pnlListadoVentas.Enabled = False
                Me.pnlFacturacionVentas.Visible = True
                Me.pnlFacturacionVentas.Enabled = True

                Me.pnlListadoFacturas.Enabled = False
                Me.pnlListadoFacturas.Visible = False
                Me.pnlFacturaGlobal.Visible = False
                Me.pnlFacturaGlobal.Enabled = False

                Me.lblEncabezadoForma.Text = Me.Text & " - Facturar"
                Me.btnFacturar.Enabled = False
                Me.btnBuscar.Enabled = True
                Me.btnBuscarFactura.Enabled = True
                Me.btnSupr.Enabled = True
                Me.btnCancelarFactura.Visible = False
                Me.btnImprimir.Visible = False

                ' habilitarConsulta(False) is called only when lCodigoCliente is 1 or less.
                ' Otherwise the controls keep whatever enabled state they already had.
                If Me.lCodigoCliente <= 1 Then
                    Me.habilitarConsulta(False)
                End If

                Me.txtFiltro.Focus()
            Else
                ' Unlike the capture branch, this branch leaves pnlFacturaGlobal and
                ' btnBuscarFactura in whatever state they were in before.
                Me.pnlListadoVentas.Visible = False
                Me.pnlListadoVentas.Enabled = False
                Me.pnlFacturacionVentas.Visible = True
                Me.pnlFacturacionVentas.Enabled = True

                Me.pnlListadoFacturas.Enabled = False
                Me.pnlListadoFacturas.Visible = False

                Me.lblEncabezadoForma.Text = Me.Text & " - Consulta"
                Me.btnFacturar.Enabled = True
                Me.btnBuscar.Enabled = False
                Me.btnSupr.Enabled = False
                Me.btnCancelarFactura.Visible = True
                Me.btnImprimir.Visible = True
                Me.habilitarConsulta(True)
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de mostrar el panel de facturacion", ex)
        End Try
    End Sub

    Private Sub mostrarPanelListadoFacturas()
        Try
            Me.pnlListadoVentas.Visible = False
            Me.pnlListadoVentas.Enabled = False
            Me.pnlFacturacionVentas.Visible = False
            Me.pnlFacturacionVentas.Enabled = False

            Me.pnlListadoFacturas.Enabled = True
            Me.pnlListadoFacturas.Visible = True
            Me.pnlFacturaGlobal.Visible = False
            Me.pnlFacturaGlobal.Enabled = False

            Me.lblEncabezadoForma.Text = Me.Text & " - Listado de Facturas"
            Me.btnSupr.Enabled = False
            Me.btnBuscar.Enabled = False
            Me.btnFacturar.Enabled = True
            rbSemana.Focus()

        Catch ex As Exception
            Throw New Exception("Error al tratar de mostrar el panel del listado de Facturas", ex)
        End Try
    End Sub

    ''' <summary>
    ''' The date picker format follows prFEfacturaGlobal: "D" selects a single day and any other
    ''' value selects a month. For example, "MMM/yyyy" shows only month and year.
    ''' </summary>
    Private Sub mostrarPanelFacturaGlobal()
        Try
            If lClsConfiguracionGeneral.prFEfacturaGlobal = "D" Then
                dtpFacturaGlobal.CustomFormat = "dd/MMM/yyyy"
                UltraLabel1.Text = "Seleccione día"
            Else
                dtpFacturaGlobal.CustomFormat = "MMM/yyyy"
                UltraLabel1.Text = "Seleccione el mes"
            End If

            Me.pnlListadoVentas.Visible = False
            Me.pnlListadoVentas.Enabled = False
            ' The billing panel stays visible but disabled behind the global-invoice panel.
            ' BringToFront is needed because the two overlap.
            Me.pnlFacturacionVentas.Visible = True
            Me.pnlFacturacionVentas.Enabled = False

            Me.pnlListadoFacturas.Enabled = False
            Me.pnlListadoFacturas.Visible = False
            Me.pnlFacturaGlobal.Visible = True
            Me.pnlFacturaGlobal.Enabled = True

            Me.pnlFacturaGlobal.BringToFront()

            Me.lblEncabezadoForma.Text = Me.Text & " - Factura Global"
            Me.btnSupr.Enabled = False
            Me.btnBuscar.Enabled = False
            Me.btnBuscarFactura.Enabled = False
            Me.btnFacturar.Enabled = False
            Me.dtpFacturaGlobal.Focus()
            ' Turning off CerrarPantallaEsc stops Esc from closing the form while this panel is
            ' open. This method does not turn it back on.
            Me.CerrarPantallaEsc = False
        Catch ex As Exception
            Throw New Exception("Error al tratar de mostrar el panel de factura global", ex)
        End Try
    End Sub


    ''' <summary>
    ''' Captions, widths and locks are set by column position, so they depend on the column order of
    ''' each data table. In both grids, column 2 is hidden and gets no caption.
    ''' </summary>
    Private Sub FormatoGridListadoFacturas()
        Try
            With Me.grdListadoFacturas
                .DataSource = ldtFacturasListado
                .DataMember = ldtFacturasListado.TableName
                .AllowRowSelect = True
                .AllowColSelect = False
                .AllowUpdate = False
                .AllowSort = True
                .Columns(0).Caption = "Folio Factura"
                .Columns(1).Caption = "Fecha"
                .Columns(3).Caption = "Cliente"
                .Columns(4).Caption = "Estatus"

                .Splits(0).DisplayColumns(0).Locked = True
                .Splits(0).DisplayColumns(1).Locked = True
                .Splits(0).DisplayColumns(2).Locked = True
                .Splits(0).DisplayColumns(3).Locked = True
                .Splits(0).DisplayColumns(4).Locked = True

                .Splits(0).DisplayColumns(2).Visible = False
                .Splits(0).DisplayColumns(0).Width = 100
                .Splits(0).DisplayColumns(1).Width = 70
                .Splits(0).DisplayColumns(3).Width = 450
                .Splits(0).DisplayColumns(4).Width = 100

                ' The invoice date column is shown as day, abbreviated month and four-digit year.
                .Splits(0).DisplayColumns(1).DataColumn.NumberFormat = "dd/MMM/yyyy"
            End With

            With Me.grdDetalleFactura
                .DataSource = ldtFacturasDetalle
                .DataMember = ldtFacturasDetalle.TableName
                .AllowRowSelect = True
                .AllowColSelect = False
                .AllowUpdate = False
                .AllowSort = False

                .Splits(0).DisplayColumns(2).Visible = False
                .Columns(0).Caption = "Código"
                .Columns(1).Caption = "Cantidad"
                .Columns(3).Caption = "Precio"
                .Columns(4).Caption = "Descripción"
                .Columns(5).Caption = "Importe"
                .Splits(0).DisplayColumns(0).Locked = True
                .Splits(0).DisplayColumns(1).Locked = True
                .Splits(0).DisplayColumns(3).Locked = True
                .Splits(0).DisplayColumns(4).Locked = True
                .Splits(0).DisplayColumns(5).Locked = True
                .Splits(0).DisplayColumns(0).Width = 150
                .Splits(0).DisplayColumns(1).Width = 90
                .Splits(0).DisplayColumns(3).Width = 100
                .Splits(0).DisplayColumns(4).Width = 350
                .Splits(0).DisplayColumns(5).Width = 100
                ' Quantities are shown with three decimals and thousands separators, for example
                ' 1234.5 displays as 1,234.500.
                .Splits(0).DisplayColumns(1).DataColumn.NumberFormat = "##,###,##0.000"
            End With

        Catch ex As Exception
            ' The new exception's message holds the full text of the original, including its stack
            ' trace, but no inner exception is set.
            Throw New Exception(ex.ToString)
        End Try
    End Sub

#End Region

End Class
