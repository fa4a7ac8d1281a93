Partial Class comFrmComprasDevoluciones
    Inherits BelvoVio.cnfFrmBase

    Friend WithEvents btnDevolver As System.Windows.Forms.Button
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents btnBuscar As System.Windows.Forms.Button
    Friend WithEvents btnGuardar As System.Windows.Forms.Button
    Friend WithEvents pnlListadoDevoluciones As System.Windows.Forms.Panel
    Friend WithEvents lblProveedorFolio As System.Windows.Forms.Label
    Friend WithEvents pnlCapturaDevolucion As System.Windows.Forms.Panel
    Friend WithEvents lblPedido As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblFecha As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblProveedor As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblDocumento As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grdDetalleCompraSeleccionada As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents grdListadoCompras As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents grdDetalleCompra As C1.Win.C1TrueDBGrid.C1TrueDBGrid
    Friend WithEvents btnSupr As System.Windows.Forms.Button
    Friend WithEvents btnF4 As System.Windows.Forms.Button
    Friend WithEvents rb3Meses As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents rbMes As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents rbSemana As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents txtConsultaProducto As C1.Win.C1Input.C1TextBox
    Friend WithEvents lblIVA As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblDescuento As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblOferta As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblSubTotal As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblTotalPiezas As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblImporteTotal As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblPiezas As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtFiltro As C1.Win.C1Input.C1TextBox

    Friend WithEvents ComprasDS As ModuloCompras.ComprasDS
    Friend WithEvents DevolucionesDS As ModuloCompras.DevolucionesDS
    Friend WithEvents lblImporteBonificacionPorProductoNC As System.Windows.Forms.Label
    Friend WithEvents lblImporteBonificacionTotalNC As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label

    Private ComprasDs1 As New ModuloCompras.ComprasDS
    Private bEntro As Boolean = False
    Private foliador As Integer = 9
    Private bCantidadVenta As Double = 0
    Private bCantidadDevol As Double = 0
    Private iUnidad As Integer = 0
    Private iCProd As Integer = 0
    Private iCRProd As String = ""
    Private DTDevolucionDetAux As New ModuloCompras.DevolucionesDS.DevolucionDTDataTable
    Private DSDevolucionesAux As New ModuloCompras.DevolucionesDS
    Private lSuprimeProducto As Boolean = False
    Private lAbortaChange As Boolean = False
    Private lCargaDevolucion As Boolean = False
    Private lTieneContraVales As Boolean = False
    Private lAfectaVales As Boolean = False
    Private lEstatusContraVale As String = ""

    Public Sub New(ByVal cn As Torvavan.ConexionSQL.Conexion, ByVal cnf As ModuloCatalogos.ConfiguracionGeneral)
        MyBase.New(cn)
        InitializeComponent()
        lClsConfiguracionGeneral = cnf
        lClsBase = New ProyectoBase.ClaseBase(cn)
        lClsProductos = New ModuloCatalogos.Productos(cn)
        lClsProveedores = New ModuloCatalogos.Proveedores(cn, CType(2, ProyectoBase.ClaseBase.uTipoConsulta))
        lClsVentas = New ModuloVentas.Ventas(cn)
        lClsCompras = New ModuloCompras.Compras(cn)
        lClsDevoluciones = New ModuloCompras.Devoluciones(cn)
        lClsFolios = New ModuloCatalogos.Folios(cn)
        ldtlistadoClientes = New ModuloCatalogos.ClientesDS.catClientesDTDataTable
        lClsInventarios = New ModuloInventarios.Inventarios(cn)
        lClsConfigEsp = New ModuloCatalogos.ConfiguracionesEspeciales(cn)
        lClsBonificacionesNC = New ModuloCompras.BonificacionesNC(cn)
        ldtExistenciasLote = New ModuloInventarios.InventariosLoteDS.ExistenciasLoteDTDataTable
        lClsProductos.FillDataListadoProductos(0, 1, CInt(lClsConfiguracionGeneral.prCodigoSucursal), ldtlistadoProductos, 1)
        lClsProveedores.FillDataListado()
        FormatoGridConsultaRapidaProveedores()
        MuestraEtiquetaResaltada(lblDocumento, AlineacionTexto.Centrado)
        MuestraEtiquetaResaltada(lblProveedor, AlineacionTexto.Izquierda)
        MuestraEtiquetaResaltada(lblPedido, AlineacionTexto.Centrado)
        MuestraEtiquetaResaltada(lblFecha, AlineacionTexto.Centrado)
        rbSemana.Checked = True
        FormatoGridListadoCompras()
        FormatoGridDetalleCompras()
        HabilitarBotones(True)
    End Sub
End Class
