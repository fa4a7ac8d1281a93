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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cajFrmCapturaVentas))
        Dim letra As New System.Drawing.Font("Segoe UI", 9.75!)
        Dim letraGrande As New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ClientSize = New System.Drawing.Size(880, 575)
        Me.Name = "cajFrmCapturaVentas"
        Me.Text = "Captura de Ventas"
        Me.tmrHora.Interval = 1000
        'los renglones de la venta y las formas de pago que captura la pantalla
        ' Los renglones en el orden que lee el código (el 4 es el código y el 5 la descripción); el constructor deja
        ' ver código, descripción, cantidad, precio e importe, y el diseño el descuento del renglón
        Me.grdProductos.PropBag = resources.GetString("grdProductos.PropBag")
        Me.grdProductos.DataSource = Me.VentasDS1
        Me.grdProductos.DataMember = "VentasDetDT"
        Me.grdProductos.RecordSelectors = False
        Me.grdProductos.Splits(0).DisplayColumns(26).Visible = False
        Me.grdProductos.Splits(0).DisplayColumns(27).Visible = False
        Me.grdProductos.Splits(0).DisplayColumns(28).Width = 42
        Me.grdProductos.Columns(28).NumberFormat = "###,##0.00"
        ' Las formas de pago: sus columnas en el orden de la tabla (el código lee la 0 y de la 16 a la 19); se ven la
        ' forma de pago, su tecla y el importe que captura el cajero
        Me.grdFormasPago.PropBag = resources.GetString("grdFormasPago.PropBag")
        Me.grdFormasPago.DataSource = Me.FormasPagoDS1
        Me.grdFormasPago.DataMember = "FormasPagoCapturaDT"
        Me.grdFormasPago.RecordSelectors = False
        For i As Integer = 0 To Me.grdFormasPago.Splits(0).DisplayColumns.Count - 1
            Me.grdFormasPago.Splits(0).DisplayColumns(i).Visible = False
        Next
        Me.grdFormasPago.Splits(0).DisplayColumns(1).Visible = True
        Me.grdFormasPago.Splits(0).DisplayColumns(1).Width = 230
        Me.grdFormasPago.Splits(0).DisplayColumns(2).Visible = True
        Me.grdFormasPago.Splits(0).DisplayColumns(2).Width = 50
        Me.grdFormasPago.Splits(0).DisplayColumns(16).Visible = True
        Me.grdFormasPago.Splits(0).DisplayColumns(16).Width = 130
        ' La consulta de productos, las ventas pendientes y los clientes se muestran cuando la captura los pide
        Me.grdConsulta.Visible = False
        Me.grdVentasPendientes.Visible = False
        Me.grdClientes.Visible = False
        ' Encabezado: cliente, tipo de venta, fecha y cajero; a la derecha queda el botón de cerrar de la forma base
        Me.lblNombreCliente.SetBounds(8, 6, 420, 26)
        Me.lblNombreCliente.Font = letraGrande
        Me.lblTipoVenta.SetBounds(432, 6, 90, 26)
        Me.lblTipoVenta.Font = letraGrande
        Me.lblFechaHora.SetBounds(526, 6, 120, 26)
        Me.lblFechaHora.Font = letraGrande
        Me.lblCajero.SetBounds(650, 6, 188, 26)
        Me.lblCajero.Font = letra
        ' Ventas pendientes, entrada de datos y totales
        Me.tabVentasPendientes.SetBounds(8, 36, 440, 26)
        Me.txtEntradaDatos.SetBounds(8, 66, 440, 36)
        Me.txtEntradaDatos.Font = New System.Drawing.Font("Segoe UI", 15.75!)
        Me.lblArticulos.SetBounds(456, 36, 80, 24)
        Me.lblArticulos.Text = "Artículos"
        Me.lblCantidadArticulos.SetBounds(536, 36, 80, 24)
        Me.UltraLabel4.SetBounds(624, 36, 70, 24)
        Me.UltraLabel4.Text = "Ahorro"
        Me.lblAhorro.SetBounds(694, 36, 178, 24)
        Me.lblTotalVenta.SetBounds(456, 66, 80, 40)
        Me.lblTotalVenta.Text = "Total"
        Me.lblTotalVenta.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblImporteTotalVenta.SetBounds(536, 62, 336, 46)
        Me.lblImporteTotalVenta.Font = New System.Drawing.Font("Segoe UI", 24.0!, System.Drawing.FontStyle.Bold)
        For Each etiqueta As System.Windows.Forms.Label In New System.Windows.Forms.Label() {Me.lblArticulos, Me.UltraLabel4, Me.lblTotalVenta}
            etiqueta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Next
        For Each etiqueta As System.Windows.Forms.Label In New System.Windows.Forms.Label() {Me.lblCantidadArticulos, Me.lblAhorro, Me.lblImporteTotalVenta}
            etiqueta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            If Not etiqueta Is Me.lblImporteTotalVenta Then etiqueta.Font = letraGrande
        Next
        ' Los renglones de la venta; la consulta, las pendientes y los clientes se abren encima de ellos
        For Each rejilla As C1.Win.C1TrueDBGrid.C1TrueDBGrid In New C1.Win.C1TrueDBGrid.C1TrueDBGrid() {Me.grdConsulta, Me.grdVentasPendientes, Me.grdClientes, Me.grdProductos}
            rejilla.SetBounds(4, 112, 872, 318)
        Next
        ' Las teclas de la captura en dos renglones de botones
        Dim botones As System.Windows.Forms.Control() = {Me.btnF4CantidadProductos, Me.btnSupr, Me.btnF9Pendiente, Me.btnF12Totalizar, Me.btnCambiarCliente, Me.btnInicializarVenta,
                                                         Me.btnCotizacion, Me.btnRecetaElectronica, Me.btnCambiarCajero, Me.btnF3Vendedor, Me.btnProgramaBeneficios}
        Dim textos As String() = {"<F4> Cantidad de productos", "<Supr> Suprimir producto", "<F9> Seleccionar venta pendiente", "<F12> Totalizar", "<F5> Cambiar cliente", "<F2> Inicializar venta",
                                  "<F8> Cotización", "<F6> Receta electrónica", "<F3> Cambiar cajero", "<F3> Vendedor", "<CRTL+B> Programa Beneficios"}
        For i As Integer = 0 To botones.Length - 1
            botones(i).SetBounds(8 + (i Mod 6) * 145, 436 + (i \ 6) * 52, 140, 48)
            botones(i).Text = textos(i)
        Next
        ' Contado o crédito: se muestran junto al panel de formas de pago en la venta a un cliente de crédito
        Me.lblIndicacionTipoVenta.SetBounds(636, 112, 236, 40)
        Me.lblIndicacionTipoVenta.Text = "<F5> Contado o crédito"
        Me.lblIndicacionTipoVenta.Font = letra
        Me.rbContado.SetBounds(636, 156, 236, 30)
        Me.rbContado.Text = "Contado"
        Me.rbCredito.SetBounds(636, 190, 236, 30)
        Me.rbCredito.Text = "Crédito"
        ' Sin texto ni uso en el código: no se muestran
        Me.UltraLabel2.Visible = False
        Me.UltraLabel23.Visible = False
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblNombreCliente, Me.lblTipoVenta, Me.lblFechaHora, Me.lblCajero, Me.tabVentasPendientes, Me.txtEntradaDatos,
                             Me.lblArticulos, Me.lblCantidadArticulos, Me.UltraLabel4, Me.lblAhorro, Me.lblTotalVenta, Me.lblImporteTotalVenta, Me.grdConsulta, Me.grdVentasPendientes,
                             Me.grdClientes, Me.grdProductos, Me.lblIndicacionTipoVenta, Me.rbContado, Me.rbCredito, Me.UltraLabel2, Me.UltraLabel23})
        Me.Controls.AddRange(botones)
        Me.tabVentasPendientes.Controls.Add(Me.UltraTabSharedControlsPage1)
        ' El panel de formas de pago ocupa el lugar de los renglones (la captura los oculta al totalizar); las imágenes de las
        ' formas de pago van en columna, 40 puntos una de otra (el cheque sube a 172 cuando no hay tarjeta de débito)
        Me.pnlFormasPago.Size = New System.Drawing.Size(620, 318)
        Me.grdFormasPago.SetBounds(8, 8, 430, 238)
        Me.picEfectivo.SetBounds(450, 92, 160, 34)
        Me.picCredito.SetBounds(450, 92, 160, 34)
        Me.picTC.SetBounds(450, 132, 160, 34)
        Me.picTD.SetBounds(450, 172, 160, 34)
        Me.picCheque.SetBounds(450, 212, 160, 34)
        Me.Label4.SetBounds(8, 262, 90, 40)
        Me.Label4.Text = "Pagado"
        Me.lblTotalPago.SetBounds(98, 258, 200, 48)
        Me.Label6.SetBounds(314, 262, 90, 40)
        Me.Label6.Text = "Cambio"
        Me.lblCambio.SetBounds(404, 258, 206, 48)
        For Each etiqueta As System.Windows.Forms.Label In New System.Windows.Forms.Label() {Me.Label4, Me.lblTotalPago, Me.Label6, Me.lblCambio}
            etiqueta.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold)
            etiqueta.TextAlign = If(etiqueta Is Me.lblTotalPago OrElse etiqueta Is Me.lblCambio, System.Drawing.ContentAlignment.MiddleRight, System.Drawing.ContentAlignment.MiddleLeft)
        Next
        Me.pnlFormasPago.Controls.AddRange(New System.Windows.Forms.Control() {Me.grdFormasPago, Me.picEfectivo, Me.picTC, Me.picTD, Me.picCredito, Me.picCheque, Me.Label4, Me.lblTotalPago, Me.Label6, Me.lblCambio})
        ' Los paneles emergentes: un renglón por etiqueta y su campo, los botones al final
        For Each boton As System.Windows.Forms.Button In New System.Windows.Forms.Button() {Me.btnF9OKSeguimiento, Me.btnF9BuscarReceta, Me.btnF9Cajero, Me.btnObservacionesAceptar, Me.btnF9VerificadorPrecios}
            boton.Text = "Aceptar <F9>"
        Next
        For Each boton As System.Windows.Forms.Button In New System.Windows.Forms.Button() {Me.btnCancelarSeguimiento, Me.btnCancelarReceta, Me.btnESCCajero, Me.btnObservacionesCancelar, Me.btnCancelarVerificadorPrecios}
            boton.Text = "Cancelar <Esc>"
        Next
        Me.btnNMTAceptar.Text = "Aceptar"
        Me.btnF9BuscarReceta.Text = "Buscar <F9>"
        For Each boton As System.Windows.Forms.Button In New System.Windows.Forms.Button() {Me.btnF9OKSeguimiento, Me.btnF9BuscarReceta, Me.btnF9Cajero, Me.btnObservacionesAceptar, Me.btnF9VerificadorPrecios,
                                                                                           Me.btnCancelarSeguimiento, Me.btnCancelarReceta, Me.btnESCCajero, Me.btnObservacionesCancelar, Me.btnCancelarVerificadorPrecios, Me.btnNMTAceptar}
            boton.Size = New System.Drawing.Size(130, 32)
        Next
        Titulo(Me.lblMensaje, "", 60)
        Etiqueta(Me.UltraLabel1, "Monto a pagar", Me.lblMontoAPagar)
        agregarControles(Me.pnlPagoConTarjeta, 420, Me.lblMensaje, Me.UltraLabel1, Me.lblMontoAPagar)
        Titulo(Me.UltraLabel6, "Datos de la receta", 26)
        Etiqueta(Me.lblcedula, "Cédula", Me.txtCedula)
        Etiqueta(Me.UltraLabel5, "Nombre del médico", Me.txtNombreDoctor)
        Etiqueta(Me.UltraLabel7, "Domicilio del médico", Me.txtDomicilioDoctor)
        Etiqueta(Me.UltraLabel3, "Receta", Me.txtReceta)
        Titulo(Me.chkRetenerReceta, "Retener receta", 26)
        agregarControles(Me.pnlCapturaDatosSeguimiento, 420, Me.UltraLabel6, Me.lblcedula, Me.txtCedula, Me.UltraLabel5, Me.txtNombreDoctor, Me.UltraLabel7, Me.txtDomicilioDoctor, Me.UltraLabel3, Me.txtReceta, Me.chkRetenerReceta, Me.btnF9OKSeguimiento, Me.btnCancelarSeguimiento)
        Titulo(Me.UltraLabel8, "Receta electrónica", 26)
        Me.rdbMedired.Size = New System.Drawing.Size(150, 24)
        Me.rdbMedired.Text = "Medired"
        Me.rdbSalutis.Size = New System.Drawing.Size(248, 24)
        Me.rdbSalutis.Text = "SALUTIS"
        Etiqueta(Me.UltraLabel9, "Folio de la receta", Me.txtFolioReceta)
        Titulo(Me.UltraLabel11, "", 20)
        agregarControles(Me.pnlRecetaElectronica, 420, Me.UltraLabel8, Me.rdbMedired, Me.rdbSalutis, Me.UltraLabel9, Me.txtFolioReceta, Me.UltraLabel11, Me.btnF9BuscarReceta, Me.btnCancelarReceta)
        agregarControles(Me.pnlVerificadorPrecios, 420, Me.UltraLabel14, Me.UltraLabel10, Me.txtCodigoVP, Me.UltraLabel12, Me.txtNombreProductoVP, Me.UltraLabel13, Me.txtPrecioPublicoVP, Me.UltraLabel15, Me.txtPorcentajeDescuentoVP, Me.UltraLabel16, Me.txtImporteDescuentoVP, Me.UltraLabel17, Me.txtPrecioVentaVP, Me.UltraLabel18, Me.lblTipoProductoVP, Me.lblDepartamentoVP, Me.btnF9VerificadorPrecios, Me.btnCancelarVerificadorPrecios)
        Titulo(Me.UltraLabel25, "Vendedor", 26)
        Etiqueta(Me.lblVendedor, "Contraseña", Me.txtCajeroPassword)
        agregarControles(Me.pnlCambiarCajero, 420, Me.UltraLabel25, Me.grdListadoUsuarios, Me.lblVendedor, Me.txtCajeroPassword, Me.btnF9Cajero, Me.btnESCCajero)
        Titulo(Me.UltraLabel21, "No Más Tickets", 26)
        Titulo(Me.Label1, "Solicite al cliente su usuario o correo de No Más Tickets.", 22)
        Etiqueta(Me.lblNMTCorreo, "Email - Usuario", Me.txtNMTCorreoCliente)
        Titulo(Me.Label2, "Requerido para el envío de promociones.", 22)
        Etiqueta(Me.lblNMTCP, "Código Postal", Me.txtNMTCodigoPostal)
        Me.chkNMTImprimirTicket.Text = "Imprimir"
        Me.chkNMTImprimirTicket.Width = 150
        Me.lblNMTImprimirTicket.Size = New System.Drawing.Size(250, 40)
        Me.lblNMTImprimirTicket.Text = "Imprimir ticket en papel además de enviarlo por correo electrónico."
        Titulo(Me.Label3, "* Si el cliente no desea el servicio de NoMasTickets, no proporcione ningún dato y haga clic en el botón de Aceptar.", 40)
        agregarControles(Me.pnlNoMasTickets, 420, Me.UltraLabel21, Me.Label1, Me.lblNMTCorreo, Me.txtNMTCorreoCliente, Me.Label2, Me.lblNMTCP, Me.txtNMTCodigoPostal, Me.chkNMTImprimirTicket, Me.lblNMTImprimirTicket, Me.Label3, Me.btnNMTAceptar, Me.pbNMT)
        Me.txtObservaciones.Size = New System.Drawing.Size(404, 80)
        Me.txtObservaciones.Multiline = True
        agregarControles(Me.pnlObservaciones, 420, Me.txtObservaciones, Me.btnObservacionesAceptar, Me.btnObservacionesCancelar)
        For Each panel As System.Windows.Forms.Panel In New System.Windows.Forms.Panel() {Me.pnlPagoConTarjeta, Me.pnlCapturaDatosSeguimiento, Me.pnlRecetaElectronica, Me.pnlVerificadorPrecios, Me.pnlCambiarCajero, Me.pnlNoMasTickets, Me.pnlObservaciones, Me.pnlFormasPago}
            panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            panel.Location = If(panel Is Me.pnlFormasPago, New System.Drawing.Point(8, 112), New System.Drawing.Point(230, 112))
            panel.Visible = False
            Me.Controls.Add(panel)
            panel.BringToFront()
        Next
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' Etiqueta de un renglón completo de un panel (título o aviso), del alto dado.
    ''' </summary>
    Private Sub Titulo(ByVal control As System.Windows.Forms.Control, ByVal texto As String, ByVal alto As Integer)
        control.Size = New System.Drawing.Size(404, alto)
        control.Text = texto
    End Sub

    ''' <summary>
    ''' Etiqueta con su campo en un renglón de un panel.
    ''' </summary>
    Private Sub Etiqueta(ByVal etiqueta As System.Windows.Forms.Control, ByVal texto As String, ByVal campo As System.Windows.Forms.Control)
        etiqueta.Size = New System.Drawing.Size(150, 24)
        etiqueta.Text = texto
        campo.Width = 248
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
