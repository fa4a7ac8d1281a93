Partial Class cajFrmCapturaVentas
    Inherits BelvoVio.cnfFrmBase

    Friend WithEvents lblNombreCliente As System.Windows.Forms.Label
    Friend WithEvents lblTipoVenta As System.Windows.Forms.Label
    Friend WithEvents lblFechaHora As System.Windows.Forms.Label
    Friend WithEvents lblArticulos As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblCantidadArticulos As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblTotalVenta As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblImporteTotalVenta As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblCajero As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnCambiarCliente As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnF4CantidadProductos As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnSupr As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnF9Pendiente As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnF12Totalizar As Infragistics.Win.Misc.UltraButton
    Friend WithEvents tabVentasPendientes As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents JanusSuperTip1 As Janus.Windows.Common.JanusSuperTip
    Friend WithEvents VentasDS1 As ModuloVentas.VentasDS
    Friend WithEvents ProductosDS1 As ModuloCatalogos.ProductosDS
    Friend WithEvents txtEntradaDatos As C1.Win.C1Input.C1TextBox
    Friend WithEvents tmrHora As System.Windows.Forms.Timer
    Friend WithEvents grdConsulta As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents grdVentasPendientes As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents pnlObservaciones As System.Windows.Forms.Panel
    Friend WithEvents txtObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents pnlFormasPago As System.Windows.Forms.Panel
    Friend WithEvents lblCambio As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblTotalPago As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents picTD As System.Windows.Forms.PictureBox
    Friend WithEvents picTC As System.Windows.Forms.PictureBox
    Friend WithEvents picEfectivo As System.Windows.Forms.PictureBox
    Friend WithEvents FormasPagoDS1 As ModuloCatalogos.FormasPagoDS
    Friend WithEvents grdClientes As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents grdFormasPago As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents grdProductos As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents picCredito As System.Windows.Forms.PictureBox
    Friend WithEvents btnObservacionesCancelar As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnObservacionesAceptar As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnInicializarVenta As Infragistics.Win.Misc.UltraButton
    Public WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents tooltipVentas As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    ''' <summary>
    ''' Crea los controles declarados de la pantalla y los acomoda: los paneles emergentes con su contenido,
    ''' ocultos hasta que la captura los muestra.
    ''' </summary>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblNombreCliente = New System.Windows.Forms.Label()
        Me.lblTipoVenta = New System.Windows.Forms.Label()
        Me.lblFechaHora = New System.Windows.Forms.Label()
        Me.lblArticulos = New Infragistics.Win.Misc.UltraLabel()
        Me.lblCantidadArticulos = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTotalVenta = New Infragistics.Win.Misc.UltraLabel()
        Me.lblImporteTotalVenta = New Infragistics.Win.Misc.UltraLabel()
        Me.lblCajero = New Infragistics.Win.Misc.UltraLabel()
        Me.btnCambiarCliente = New Infragistics.Win.Misc.UltraButton()
        Me.btnF4CantidadProductos = New Infragistics.Win.Misc.UltraButton()
        Me.btnSupr = New Infragistics.Win.Misc.UltraButton()
        Me.btnF9Pendiente = New Infragistics.Win.Misc.UltraButton()
        Me.btnF12Totalizar = New Infragistics.Win.Misc.UltraButton()
        Me.tabVentasPendientes = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.JanusSuperTip1 = New Janus.Windows.Common.JanusSuperTip()
        Me.VentasDS1 = New ModuloVentas.VentasDS()
        Me.ProductosDS1 = New ModuloCatalogos.ProductosDS()
        Me.txtEntradaDatos = New C1.Win.C1Input.C1TextBox()
        Me.tmrHora = New System.Windows.Forms.Timer(Me.components)
        Me.grdConsulta = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.grdVentasPendientes = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.pnlObservaciones = New System.Windows.Forms.Panel()
        Me.txtObservaciones = New System.Windows.Forms.TextBox()
        Me.pnlFormasPago = New System.Windows.Forms.Panel()
        Me.lblCambio = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTotalPago = New Infragistics.Win.Misc.UltraLabel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.picTD = New System.Windows.Forms.PictureBox()
        Me.picTC = New System.Windows.Forms.PictureBox()
        Me.picEfectivo = New System.Windows.Forms.PictureBox()
        Me.FormasPagoDS1 = New ModuloCatalogos.FormasPagoDS()
        Me.grdClientes = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.grdFormasPago = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.grdProductos = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.picCredito = New System.Windows.Forms.PictureBox()
        Me.btnObservacionesCancelar = New Janus.Windows.EditControls.UIButton()
        Me.btnObservacionesAceptar = New Janus.Windows.EditControls.UIButton()
        Me.btnInicializarVenta = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.tooltipVentas = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.rbCredito = New Janus.Windows.EditControls.UIRadioButton()
        Me.rbContado = New Janus.Windows.EditControls.UIRadioButton()
        Me.lblIndicacionTipoVenta = New System.Windows.Forms.Label()
        Me.pnlPagoConTarjeta = New System.Windows.Forms.Panel()
        Me.lblMensaje = New Infragistics.Win.Misc.UltraLabel()
        Me.lblMontoAPagar = New System.Windows.Forms.Label()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblAhorro = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.pnlCapturaDatosSeguimiento = New System.Windows.Forms.Panel()
        Me.txtNombreDoctor = New C1.Win.C1Input.C1TextBox()
        Me.txtReceta = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.btnCancelarSeguimiento = New Janus.Windows.EditControls.UIButton()
        Me.btnF9OKSeguimiento = New Janus.Windows.EditControls.UIButton()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtCedula = New C1.Win.C1Input.C1TextBox()
        Me.lblcedula = New Infragistics.Win.Misc.UltraLabel()
        Me.txtDomicilioDoctor = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.btnCotizacion = New Infragistics.Win.Misc.UltraButton()
        Me.btnRecetaElectronica = New Infragistics.Win.Misc.UltraButton()
        Me.pnlRecetaElectronica = New System.Windows.Forms.Panel()
        Me.txtFolioReceta = New C1.Win.C1Input.C1TextBox()
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel()
        Me.btnCancelarReceta = New Janus.Windows.EditControls.UIButton()
        Me.btnF9BuscarReceta = New Janus.Windows.EditControls.UIButton()
        Me.rdbMedired = New Janus.Windows.EditControls.UIRadioButton()
        Me.rdbSalutis = New Janus.Windows.EditControls.UIRadioButton()
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.btnCambiarCajero = New Infragistics.Win.Misc.UltraButton()
        Me.pnlVerificadorPrecios = New System.Windows.Forms.Panel()
        Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtNombreProductoVP = New C1.Win.C1Input.C1TextBox()
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel()
        Me.btnCancelarVerificadorPrecios = New Janus.Windows.EditControls.UIButton()
        Me.btnF9VerificadorPrecios = New Janus.Windows.EditControls.UIButton()
        Me.txtPrecioVentaVP = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel15 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel16 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel17 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTipoProductoVP = New System.Windows.Forms.Label()
        Me.lblDepartamentoVP = New System.Windows.Forms.Label()
        Me.UltraLabel18 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtCodigoVP = New C1.Win.C1Input.C1TextBox()
        Me.txtImporteDescuentoVP = New C1.Win.C1Input.C1TextBox()
        Me.txtPrecioPublicoVP = New C1.Win.C1Input.C1TextBox()
        Me.txtPorcentajeDescuentoVP = New C1.Win.C1Input.C1TextBox()
        Me.btnProgramaBeneficios = New Infragistics.Win.Misc.UltraButton()
        Me.btnF3Vendedor = New Infragistics.Win.Misc.UltraButton()
        Me.pnlCambiarCajero = New System.Windows.Forms.Panel()
        Me.txtCajeroPassword = New C1.Win.C1Input.C1TextBox()
        Me.UltraLabel25 = New Infragistics.Win.Misc.UltraLabel()
        Me.btnESCCajero = New Janus.Windows.EditControls.UIButton()
        Me.btnF9Cajero = New Janus.Windows.EditControls.UIButton()
        Me.grdListadoUsuarios = New C1.Win.C1TrueDBGrid.C1TrueDBGrid()
        Me.lblVendedor = New System.Windows.Forms.Label()
        Me.chkRetenerReceta = New System.Windows.Forms.CheckBox()
        Me.picCheque = New System.Windows.Forms.PictureBox()
        Me.txtNMTCodigoPostal = New C1.Win.C1Input.C1TextBox()
        Me.lblNMTCP = New System.Windows.Forms.Label()
        Me.lblNMTCorreo = New System.Windows.Forms.Label()
        Me.txtNMTCorreoCliente = New C1.Win.C1Input.C1TextBox()
        Me.chkNMTImprimirTicket = New System.Windows.Forms.CheckBox()
        Me.pbNMT = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnlNoMasTickets = New System.Windows.Forms.Panel()
        Me.btnNMTAceptar = New Janus.Windows.EditControls.UIButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblNMTImprimirTicket = New System.Windows.Forms.Label()
        Me.UltraLabel23 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel21 = New Infragistics.Win.Misc.UltraLabel()
        Me.SuspendLayout()
        Me.ClientSize = New System.Drawing.Size(1024, 700)
        Me.Name = "cajFrmCapturaVentas"
        Me.Text = "Captura de Ventas"
        Me.tmrHora.Interval = 1000
        'los renglones de la venta y las formas de pago que captura la pantalla
        Me.grdProductos.DataSource = Me.VentasDS1
        Me.grdProductos.DataMember = "VentasDetDT"
        Me.grdFormasPago.DataSource = Me.FormasPagoDS1
        Me.grdFormasPago.DataMember = "FormasPagoCapturaDT"
        ' La consulta de productos, las ventas pendientes y los clientes se muestran cuando la captura los pide
        Me.grdConsulta.Visible = False
        Me.grdVentasPendientes.Visible = False
        Me.grdClientes.Visible = False
        agregarControles(Me.pnlPagoConTarjeta, 420, Me.lblMensaje, Me.lblMontoAPagar, Me.UltraLabel1)
        agregarControles(Me.pnlCapturaDatosSeguimiento, 420, Me.UltraLabel3, Me.txtReceta, Me.UltraLabel5, Me.txtNombreDoctor, Me.lblcedula, Me.txtCedula, Me.UltraLabel7, Me.txtDomicilioDoctor, Me.UltraLabel6, Me.btnF9OKSeguimiento, Me.btnCancelarSeguimiento)
        agregarControles(Me.pnlRecetaElectronica, 420, Me.UltraLabel8, Me.rdbMedired, Me.rdbSalutis, Me.UltraLabel9, Me.txtFolioReceta, Me.UltraLabel11, Me.btnF9BuscarReceta, Me.btnCancelarReceta)
        agregarControles(Me.pnlVerificadorPrecios, 420, Me.UltraLabel14, Me.UltraLabel10, Me.txtCodigoVP, Me.UltraLabel12, Me.txtNombreProductoVP, Me.UltraLabel13, Me.txtPrecioPublicoVP, Me.UltraLabel15, Me.txtPorcentajeDescuentoVP, Me.UltraLabel16, Me.txtImporteDescuentoVP, Me.UltraLabel17, Me.txtPrecioVentaVP, Me.UltraLabel18, Me.lblTipoProductoVP, Me.lblDepartamentoVP, Me.btnF9VerificadorPrecios, Me.btnCancelarVerificadorPrecios)
        agregarControles(Me.pnlCambiarCajero, 420, Me.UltraLabel25, Me.txtCajeroPassword, Me.grdListadoUsuarios, Me.btnF9Cajero, Me.btnESCCajero)
        agregarControles(Me.pnlNoMasTickets, 420, Me.Label1, Me.pbNMT, Me.Label2, Me.txtNMTCorreoCliente, Me.lblNMTCorreo, Me.Label3, Me.txtNMTCodigoPostal, Me.lblNMTCP, Me.chkNMTImprimirTicket, Me.lblNMTImprimirTicket, Me.btnNMTAceptar)
        agregarControles(Me.pnlObservaciones, 420, Me.txtObservaciones, Me.btnObservacionesAceptar, Me.btnObservacionesCancelar)
        agregarControles(Me.pnlFormasPago, 420, Me.grdFormasPago, Me.picEfectivo, Me.picTC, Me.picTD, Me.picCredito, Me.picCheque, Me.Label4, Me.lblTotalPago, Me.Label6, Me.lblCambio)
        Me.tabVentasPendientes.Controls.Add(Me.UltraTabSharedControlsPage1)
        agregarControles(Me, 1000, Me.lblNombreCliente, Me.lblTipoVenta, Me.lblFechaHora, Me.lblArticulos, Me.lblCantidadArticulos, Me.lblTotalVenta, Me.lblImporteTotalVenta, Me.lblCajero, Me.btnCambiarCliente, Me.btnF4CantidadProductos, Me.btnSupr, Me.btnF9Pendiente, Me.btnF12Totalizar, Me.tabVentasPendientes, Me.txtEntradaDatos, Me.grdConsulta, Me.grdVentasPendientes, Me.grdClientes, Me.grdProductos, Me.btnInicializarVenta, Me.UltraLabel2, Me.rbCredito, Me.rbContado, Me.lblIndicacionTipoVenta, Me.lblAhorro, Me.UltraLabel4, Me.btnCotizacion, Me.btnRecetaElectronica, Me.btnCambiarCajero, Me.btnProgramaBeneficios, Me.btnF3Vendedor, Me.lblVendedor, Me.chkRetenerReceta, Me.UltraLabel23, Me.UltraLabel21)
        For Each panel As System.Windows.Forms.Panel In New System.Windows.Forms.Panel() {Me.pnlPagoConTarjeta, Me.pnlCapturaDatosSeguimiento, Me.pnlRecetaElectronica, Me.pnlVerificadorPrecios, Me.pnlCambiarCajero, Me.pnlNoMasTickets, Me.pnlObservaciones, Me.pnlFormasPago}
            panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            panel.Location = New System.Drawing.Point(280, 150)
            panel.Visible = False
            Me.Controls.Add(panel)
            panel.BringToFront()
        Next
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' Acomoda los controles en renglones dentro del ancho dado y deja el contenedor a su medida.
    ''' </summary>
    Private Sub agregarControles(ByVal contenedor As System.Windows.Forms.Control, ByVal ancho As Integer, ByVal ParamArray controles() As System.Windows.Forms.Control)
        Dim x As Integer = 8, y As Integer = 8, alto As Integer = 0
        For Each control As System.Windows.Forms.Control In controles
            If TypeOf control Is C1.Win.C1TrueDBGrid.C1TrueDBGrid Then control.Size = New System.Drawing.Size(ancho - 16, 150)
            If x + control.Width > ancho AndAlso x > 8 Then
                x = 8 : y += alto + 6 : alto = 0
            End If
            control.Location = New System.Drawing.Point(x, y)
            x += control.Width + 6 : alto = Math.Max(alto, control.Height)
            contenedor.Controls.Add(control)
        Next
        If Not contenedor Is Me Then contenedor.Size = New System.Drawing.Size(ancho, y + alto + 8)
    End Sub
End Class
