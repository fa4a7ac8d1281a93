' Partial form class for capturing sales; it inherits from cnfFrmBase and holds both the
' designer-declared controls and the working state of a sale. The controls include a
' cashier-change panel with a password box, a user grid and F9/ESC buttons, and a "no más tickets"
' panel with postal code, email and print-ticket inputs. The state covers catalog, sales,
' inventory and quotation objects with their typed data tables, the running totals, rounding,
' copay, change amounts, fixed grid-column positions, a card-payment object with its timer, and
' benefit-program fields. Dispose releases the designer container before handing cleanup to the
' base form.
Option Explicit On
Imports Torvavan.ConexionSQL
Imports Torvavan.Impresion
Imports Torvavan.Presentacion.Formularios
Imports Torvavan.Utilidades
Imports ModuloCatalogos
Imports ModuloVentas
Imports ModuloCompras
Imports ModuloInventarios
Imports Torvavan.Facturacion
Imports SistemaParafarmacias
Imports SyteTia
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports System.Threading
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports Torvavan.Seguridad
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class cajFrmCapturaVentas
    Inherits cnfFrmBase

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call; during finalization other managed
        ' objects may already be gone, so components is released only on this path.
        If disposing Then
            ' components stays Nothing when the form holds no designer components that need a
            ' container, so the check prevents a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form's cleanup runs whether or not disposing is True, so its own handles are
        ' released on both paths.
        MyBase.Dispose(disposing)
    End Sub
    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these fields; assigning a new control to a field
    ''' detaches the handlers from the old instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents btnF3Vendedor As Infragistics.Win.Misc.UltraButton
    Friend WithEvents pnlCambiarCajero As System.Windows.Forms.Panel
    Friend WithEvents txtCajeroPassword As C1.Win.C1Input.C1TextBox
    Friend WithEvents UltraLabel25 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnESCCajero As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnF9Cajero As Janus.Windows.EditControls.UIButton
    Friend WithEvents grdListadoUsuarios As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents lblVendedor As System.Windows.Forms.Label
    Friend WithEvents chkRetenerReceta As System.Windows.Forms.CheckBox
    Friend WithEvents picCheque As System.Windows.Forms.PictureBox
    Friend WithEvents txtNMTCodigoPostal As C1.Win.C1Input.C1TextBox
    Friend WithEvents lblNMTCP As System.Windows.Forms.Label
    Friend WithEvents lblNMTCorreo As System.Windows.Forms.Label
    Friend WithEvents txtNMTCorreoCliente As C1.Win.C1Input.C1TextBox
    Friend WithEvents chkNMTImprimirTicket As System.Windows.Forms.CheckBox
    Friend WithEvents pbNMT As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pnlNoMasTickets As System.Windows.Forms.Panel
    Friend WithEvents btnNMTAceptar As Janus.Windows.EditControls.UIButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblNMTImprimirTicket As System.Windows.Forms.Label

#Region " Controles Personalizados "

    'Ventas
    Private lclsVentas As ModuloVentas.Ventas
    ''' <summary>
    ''' The business objects start as Nothing; each must be assigned before any member is called on
    ''' it.
    ''' </summary>
    Private lclsProductos As ModuloCatalogos.Productos
    Private lclsClientes As ModuloCatalogos.Clientes
    Private lclsFolios As ModuloCatalogos.Folios
    Private lclsInventarios As ModuloInventarios.Inventarios
    Private lclsServiciosElectronicos As ModuloVentas.ServiciosElectronicos
    Private lclsUsuarios As ModuloCatalogos.UsuariosRoles
    Private lclsSucursales As ModuloCatalogos.Sucursales
    Private lclsCotizaciones As ModuloVentas.Cotizaciones
    Private lClsInventariosLote As InventariosLote

    Private lclsLaboratorios As ModuloCatalogos.Laboratorios
    Private ldtLabs As ModuloCatalogos.LaboratoriosDS.LaboratoriosGridDTDataTable
    Private ldtlistadoClientes As ModuloCatalogos.ClientesDS.catClientesDTDataTable
    Private ldsProductos As ModuloCatalogos.ProductosDS
    Private ldsVentas As ModuloVentas.VentasDS
    ''' <summary>
    ''' ldtVentasDet and ldtVentasCopia share one typed schema, so rows can be imported from one
    ''' into the other without any column mapping.
    ''' </summary>
    Private ldtVentasDet As ModuloVentas.VentasDS.VentasDetDTDataTable
    Private ldtVentasPendientesCab As ModuloVentas.VentasDS.ventasPendientesCabDataTable
    Private ldtVentasPendientesDet As ModuloVentas.VentasDS.ventasPendientesDetDataTable
    Private ldtVentasSeguimiento As ModuloVentas.VentasDS.ventasSeguimientoDTDataTable
    Private ldtConsecutivoSeguimiento As ModuloVentas.VentasDS.ConsecutivoSeguimientoDTDataTable
    Private ldtCotizacionesCab As ModuloVentas.CotizacionesDS.venCotizaconesCabDataTable
    Private ldtCotizacionesDet As ModuloVentas.CotizacionesDS.venCotizacionesDetDataTable
    Private ldtExistenciasLote As ModuloInventarios.InventariosLoteDS.ExistenciasLoteDTDataTable

    Private lCreaInstancia As Instanciador
    Private lformaGeneral As Windows.Forms.Form
    Private lClsConfigEsp As ConfiguracionesEspeciales
    Private lFrmForma As Windows.Forms.Form
    Private ldtVentasCopia As ModuloVentas.VentasDS.VentasDetDTDataTable
    'Tickets
    Private lConfTicketContado As TicketVentaContado
    ''' <summary>
    ''' The credit ticket configuration uses the same TicketVentaContado type as the cash one; only
    ''' the field holding it tells the two apart.
    ''' </summary>
    Private lConfTicketCredito As TicketVentaContado
    Private lDSTicketContado As ImpresionTicketsDS
    Private lDSTicketCredito As ImpresionTicketsDS
    Private lDTContenidoDatosVentas As DataTable
    Private lDTContenidoDatosPagosServicios As DataTable
    Private lDTDatosPagosServicios As DataTable
#End Region

#Region " Variables locales "
    Private lDecimales As Short
    Private lSuprimeProducto As Boolean
    'Datos de la venta
    Private lFechaApertura As DateTime
    ''' <summary>
    ''' Customer, employee, beneficiary and vendor codes are Integer, so an unset code reads as 0,
    ''' not Nothing.
    ''' </summary>
    Private lCodigoCliente As Integer
    Private lCodigoEmpleado As Integer
    Private lCodigoBeneficiario As Integer
    Private lCodigoVendedor As Integer
    Private lTipoVenta As String
    Private lTipoPrecio As String
    ''' <summary>
    ''' These amounts make up the sale totals and are Double; lCambioDolares is kept apart from
    ''' lCambioEfectivo so change can be tracked in two currencies.
    ''' </summary>
    Private lImporteCopago As Double
    Private lPorcentajeCopago As Double
    Private lSubTotal As Double
    Private lDescuento As Double
    Private lIva As Double
    Private lCopago As Double
    Private lRedondeo As Double
    Private lRedondeoAplicar As Double 'Si la persona va a pagar con efectivo, el redondeo se aplica
    Private lCambioEfectivo As Double
    Private lCambioDolares As Double

    Private lPorcentajeTasaIVA As Double
    Private lPrecioMaximoPublico As Double
    Private lImporteDescuento As Double

    ''' <summary>
    ''' The assigned-vendor flag is paired with an ID held as String, while lCodigoVendedor is an
    ''' Integer; any comparison between them needs a conversion.
    ''' </summary>
    Private lVendedorAsignado As Boolean
    Private lIDVendedorAsignado As String

    Private lTipoPrecioVenta As Integer

    Private lNumeroTelefono As String
    Private lLlavero As String

    ''' <summary>
    ''' The image count is kept separately from the array, so it must be updated together with
    ''' aImagenes to stay in step with the array length.
    ''' </summary>
    Private aImagenes() As String
    Private CantidadImagenes As Integer
    Private DirectorioImagenes As String
    ''' <summary>
    ''' This field has the form's own type, so it can refer to a second instance of the same form.
    ''' </summary>
    Private lvenFrmVentasCaptura As cajFrmCapturaVentas
    Private clsFormasPago As ModuloCatalogos.FormasPago
#End Region

#Region " Constantes "

    ' Constantes de Formas de Pago
    Const lcolCodigoFormaPago As Integer = 0
    Const lcolImporte As Integer = 16
    Const lcolImporteCantidad As Integer = 17
    Const lcolNumeroAutorizacion As Integer = 18
    Const lcolNumeroDocumento As Integer = 19

    ' Constantes que definen la accion de venta
    Const lcProductoServicio As String = "S"
    Const lcProductoFarmacia As String = "F"
    Const lcProductoAbarrote As String = "A"
    Const lcVentaContado As String = "C"
    Const lcVentaCredito As String = "R"
    Const lcEstatusVigenteContraVale As String = "V"

    'Clase que permite mandar los mensajes que salen de manera periodica
    Private lCiclo As Integer

    ''' <summary>
    ''' A Windows.Forms.Timer raises Tick on the UI thread, so code driven by tmrPagoTarjeta can
    ''' update controls without invoking across threads.
    ''' </summary>
    Private lclsPagoTarjeta As cpIntegracionEMV.clsCpIntegracionEMV
    Private tmrPagoTarjeta As Windows.Forms.Timer
    Private lReimpresion As Boolean

#End Region

#Region "Cotizaciones"

    ''' <summary>
    ''' These are contiguous positions 0 to 25, 26 in total, for sale-detail columns used with
    ''' quotations; inserting a column shifts every index after it.
    ''' </summary>
    Private Const lCfolioVenta As Integer = 0
    Private Const lCcodigoSucursal As Integer = 1
    Private Const lCcodigoProducto As Integer = 2
    Private Const lCrenglon As Integer = 3
    Private Const lCcodigoRelacionado As Integer = 4
    Private Const lCdescripcion As Integer = 5
    Private Const lCcantidad As Integer = 6
    Private Const lCprecioUnitario As Integer = 7
    Private Const lCporcentajeDescuento As Integer = 8
    Private Const lCimporteDescuento As Integer = 9
    Private Const lCimporteCopago As Integer = 10
    Private Const lCcodigoTasaIVA As Integer = 11
    Private Const lCporcentajeTasaIVA As Integer = 12
    Private Const lCimporteTasaIVA As Integer = 13
    Private Const lCcostoUnitario As Integer = 14
    Private Const lCtiempoAire As Integer = 15
    Private Const lCNIPNatural As Integer = 16
    Private Const lCfolioFactura As Integer = 17
    Private Const lCimporteComision As Integer = 18
    Private Const lCimporte As Integer = 19
    Private Const lCunidad As Integer = 20
    Private Const lCprecioUnitarioConIVA As Integer = 21
    Private Const lCimporteDescuentoconIVA As Integer = 22
    Private Const lCprecioPublicoVenta As Integer = 23
    Private Const lCdescuentoXVolumen As Integer = 24
    Private Const lCubicacionInventario As Integer = 25

    ''' <summary>
    ''' These are positions 0 to 10 in the quotation product grid; lCGPrecioMP drops the CGC prefix
    ''' but follows lCGCunidad in the same sequence.
    ''' </summary>
    Private Const lCGCcodigoProducto As Integer = 0
    Private Const lCGCcodigoRelacionado As Integer = 1
    Private Const lCGCdescripcionProducto As Integer = 2
    Private Const lCGCestatus As Integer = 3
    Private Const lCGCcodigoDepartamento As Integer = 4
    Private Const lCGCdescripcionDepartamento As Integer = 5
    Private Const lCGCprecioVenta As Integer = 6
    Private Const lCGCgravaIVA As Integer = 7
    Private Const lCGCexistenciaActual As Integer = 8
    Private Const lCGCunidad As Integer = 9
    Private Const lCGPrecioMP As Integer = 10

    Private lDSCotizaciones As CotizacionesDS

#End Region

#Region "Programa Beneficios"
    ''' <summary>
    ''' The benefit-card number and session are kept as String, so leading zeros or non-numeric
    ''' characters survive unchanged.
    ''' </summary>
    Private lNumeroTarjetaCirculoDeLaSalud As String
    Private lSesionCirculoDeLaSalud As String

    ''' <summary>
    ''' The selected program uses a type nested in cajFrmCapturaVentasProgramasBeneficios, which
    ''' ties this form to that class.
    ''' </summary>
    Private lProgramaBeneficiosSeleccionado As cajFrmCapturaVentasProgramasBeneficios.ProgramaBeneficios
    ''' <summary>
    ''' Chain and branch codes for the benefit program are String, unlike the Integer customer codes
    ''' above.
    ''' </summary>
    Private lCodigoCadenaProgramaBeneficios As String
    Private lCodigoSucursalProgramaBeneficios As String

#End Region

#Region "No más tickets"
    ''' <summary>
    ''' lNMT holds the POService instance and nombreCajeroNMT the cashier name used alongside it;
    ''' both remain empty until they are assigned.
    ''' </summary>
    Private lNMT As NoMasTickets.POService
    Private nombreCajeroNMT As String
#End Region

End Class
