' Drives a sales-capture form and lets it sell a saved quotation. The constructor builds every
' data helper on the one connection it receives, creates empty DataTables, clears the pending
' sales for the branch and opening day, and resets the screen through Nuevo. venderCotizacion
' loads a quotation and takes the terms from its header. It then calls CambiarClienteCotizacion,
' which reloads ldtlistadoProductos with that customer's price list, and only after that passes
' each detail line to ValidaProducto and totals the sale. The customer switch runs before the
' lines, so the lines are checked against the new customer's prices.
Imports ModuloCatalogos
Imports ModuloVentas
Imports ModuloInventarios
Imports ProyectoBase
Imports Torvavan.ConexionSQL
Imports System.Drawing
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTabControl
Imports System.Math
Imports C1.Win.C1TrueDBGrid

Partial Public Class cajFrmCapturaVentas
    Inherits cnfFrmBase

    Public WithEvents UltraLabel23 As Infragistics.Win.Misc.UltraLabel
    Public WithEvents UltraLabel21 As Infragistics.Win.Misc.UltraLabel

    ''' <summary>
    ''' Every helper shares cn, and cnf supplies the branch code used below. Any failure is rethrown
    ''' wrapped as "Error al inicializar la forma", so the caller never receives a half-built form.
    ''' </summary>
    Public Sub New(ByVal cn As Torvavan.ConexionSQL.Conexion, ByVal cnf As ConfiguracionGeneral)
        MyBase.New(cn)
        Try
            InitializeComponent()
            lClsConfiguracionGeneral = cnf
            lCreaInstancia = New Instanciador
            lClsConfigEsp = New ConfiguracionesEspeciales(cn)
            lclsVentas = New Ventas(cn)
            lclsProductos = New Productos(cn)
            lClsBase = New ClaseBase(cn)
            lclsClientes = New Clientes(cn)
            lclsFolios = New Folios(cn)
            lclsInventarios = New Inventarios(cn)
            lclsServiciosElectronicos = New ServiciosElectronicos(cn, cnf)
            lclsCotizaciones = New Cotizaciones(cn)
            lClsInventariosLote = New InventariosLote(cn)
            lclsUsuarios = New UsuariosRoles(cn)
            lclsSucursales = New Sucursales(cn)
            lclsLaboratorios = New Laboratorios(cn)
            lDSCotizaciones = New CotizacionesDS
            ldtlistadoProductos = New ProductosDS.ListadoConsultaDTDataTable
            ldtlistadoClientes = New ClientesDS.catClientesDTDataTable
            ldtVentasPendientesCab = New VentasDS.ventasPendientesCabDataTable
            ldtVentasPendientesDet = New VentasDS.ventasPendientesDetDataTable
            ldtVentasSeguimiento = New VentasDS.ventasSeguimientoDTDataTable
            ldtCotizacionesCab = New CotizacionesDS.venCotizaconesCabDataTable
            ldtCotizacionesDet = New CotizacionesDS.venCotizacionesDetDataTable
            ldtExistenciasLote = New InventariosLoteDS.ExistenciasLoteDTDataTable
            ldtVentasCopia = New VentasDS.VentasDetDTDataTable
            tmrHora.Enabled = False
            lFechaApertura = Date.Now
            ' The value returned by lclsVentas.FechaActual replaces the local clock reading and is
            ' shown as day, abbreviated month and year in upper case.
            lFechaApertura = lclsVentas.FechaActual(ClaseBase.uTipoFecha.FechaHora)
            lblFechaHora.Text = lFechaApertura.ToString("dd/MMM/yyyy").Trim.ToUpper
            lblEncabezadoForma.Visible = False
            CerrarPantallaEsc = False
            ' Converting to the dd/MMM/yyyy string and back drops the time, so an opening at 14:35
            ' deletes by that day at 00:00 for this branch. The arguments 0 and 1 are passed as
            ' they stand.
            lclsVentas.EliminaVentas(0, lClsConfiguracionGeneral.prCodigoSucursal, CDate(lFechaApertura.ToString("dd/MMM/yyyy").Trim), 1)
            ' Nuevo runs before the grids are formatted, and the focus goes last so capture starts
            ' in the entry box.
            Nuevo()
            FormatoGridConsulta()
            ActivaDesactivaBotones(True)
            FormatoGridProductos()
            txtEntradaDatos.Focus()
        Catch ex As Exception
            Throw New Exception("Error al inicializar la forma", ex)
        End Try

    End Sub
    Dim lLecturaTarjetaIniciada As Boolean = False

    ''' <summary>
    ''' These are a light green shade (181,230,168) and a red shade (217,80,72).
    ''' </summary>
    Dim lColorFondoCambio As System.Drawing.Color = System.Drawing.Color.FromArgb(CType(181, Byte), CType(230, Byte), CType(168, Byte))
    Dim lColorFondoFalta As System.Drawing.Color = System.Drawing.Color.FromArgb(CType(217, Byte), CType(80, Byte), CType(72, Byte))
    Dim lAplicaBeneficios As Boolean = False
    Dim lRecorreImagenes As Boolean = False
    ''' <summary>
    ''' Visual Basic bounds are inclusive, so this holds 30 by 4 Byte values, each from 0 to 255.
    ''' </summary>
    Dim lMatrizValores(29, 3) As Byte 'Almacena los valores que determinan la cantidad de Filas a recorrer y en cartidad de columnas a mover. 
    Dim lImporteCaptura As String = ""
    Dim lAbortaGuardarVta As Boolean = False
    Dim textoObservaciones As String = ""
    Dim esPanel As Boolean = False
    Dim HayVenta As Boolean = False
    Dim esCredito As Boolean = False

    ''' <summary>
    ''' Flags the sale as coming from a quotation and keeps its folio, so later code can tell it
    ''' apart from a normal sale.
    ''' </summary>
    Public Sub venderCotizacion(ByVal folioCotizacion As String, ByVal codigoSucursal As Integer)
        Try

            lesCotizacion = True
            lFolioCotizacion = folioCotizacion
            ' The dataset is cleared first so lines from a previously sold quotation are not
            ' validated again.
            lDSCotizaciones.Clear()
            lclsCotizaciones.FillData(folioCotizacion, codigoSucursal, False, lDSCotizaciones)
            ' When there are several header rows the last one wins. When there are none, the
            ' fields keep whatever values they held before.
            For Each Cotizacion As CotizacionesDS.venCotizaconesCabRow In lDSCotizaciones.venCotizaconesCab
                With Cotizacion
                    lTipoVenta = .tipoVenta
                    lCodigoCliente = .codigoCliente
                    lCodigoEmpleado = .codigoEmpleado
                    lCodigoBeneficiario = .codigoBeneficiario
                    lTipoPrecio = .tipoPrecio
                End With
            Next
            ' CambiarClienteCotizacion overwrites lTipoVenta and lTipoPrecio from the customer
            ' record. For example, a quotation saved as "C" for a customer now marked "R" is sold
            ' as credit.
            Call CambiarClienteCotizacion(lCodigoCliente)
            For Each rowDetalleCotizacion As CotizacionesDS.venCotizacionesDetRow In lDSCotizaciones.venCotizacionesDet
                With rowDetalleCotizacion
                    ' Each line goes through the same validation as manual capture, using the
                    ' related code and quantity, with zeros for the last two arguments.
                    Call ValidaProducto(.codigoRelacionado, .cantidad, 0, 0)
                End With
            Next
            ' Totals are computed once, after every line has been added.
            Call IniciaTotalizarVenta()
            ' When any added line created a tracking row, the prescription fields are blanked and
            ' the panel is shown in front, with focus on the ID field.
            If ldtVentasSeguimiento.Rows.Count > 0 Then
                Me.txtCedula.Value = ""
                Me.txtNombreDoctor.Value = ""
                txtReceta.Value = ""
                pnlCapturaDatosSeguimiento.Visible = True
                pnlCapturaDatosSeguimiento.BringToFront()
                txtCedula.Focus()
            End If
            lReimpresion = False

        Catch ex As Exception
            Throw New Exception("Error al tratar de vender una cotizacion", ex)
        End Try
    End Sub

    Dim HostelEntregado As Boolean
    Dim ContadorImagenes As Integer = 0
    Dim ContadorRecorrido As Integer = 0
    Dim lAbortaAfterColEdit As Boolean = False
    Dim lPresionaEscape As Boolean = False
    Dim lCantidadAnterior As String = ""
    Dim lMensaje As String = ""
    Dim lSiguienteMensaje As Integer = 0
    Dim DTMensajes As New DataTable

    ''' <summary>
    ''' Switches the sale to the given customer and applies cash or credit terms and that customer's
    ''' price list. Exceptions are rethrown wrapped, so a caller stops after a failure here.
    ''' </summary>
    Public Sub CambiarClienteCotizacion(ByVal CcodigoCliente As Integer)
        Try

            Dim CambiandoCliente As Boolean = False
            Dim lcliente As String
            Dim lCodigoClienteAnterior As Integer
            Dim lImporteCopagoAnterior As Double = 0
            Dim lPorcentajeCopagoAnterior As Double = 0
            Dim lTipoPrecioAnterior As String = ""


            CambiandoCliente = False
            ' The current customer, copay and price type are saved before anything is reloaded.
            lCodigoClienteAnterior = lCodigoCliente
            lImporteCopagoAnterior = lImporteCopago
            lPorcentajeCopagoAnterior = lPorcentajeCopago
            lTipoPrecioAnterior = lTipoPrecio
            ' The button stays IndianRed while the change runs. Every exit path, including the
            ' catch, sets it back to ControlText.
            btnCambiarCliente.Appearance.ForeColor = Color.IndianRed
            lcliente = CcodigoCliente
            If lcliente.Trim.Length > 0 Then
                ' A new Clientes instance on lcnConexion is loaded for this code and branch.
                lclsClientes = New ModuloCatalogos.Clientes(lcnConexion)
                lclsClientes.FillData(CcodigoCliente, lClsConfiguracionGeneral.prCodigoSucursal)
                ' For an unknown customer, message 199 is shown and the screen is cleared.
                ' Execution still falls through to the common reset steps at the end.
                If Not lclsClientes.hayDatos Then
                    mostrarMensaje(199)
                    Limpiar()

                    MostrarVenta()
                    txtEntradaDatos.Value = ""
                    txtEntradaDatos.Focus()
                Else

                    lCodigoCliente = lclsClientes.prUnRegistro(lclsClientes.campo.codigo)
                    If lclsClientes.prUnRegistro(lclsClientes.campo.tipoCliente) = "R" Then
                        ' A credit customer whose credit is disabled is refused with message 49.
                        If lclsClientes.prInformacionCredito(lclsClientes.credito.Inhabilitado) Then

                            mostrarMensaje(49)
                            Limpiar()
                            MostrarVenta()
                            txtEntradaDatos.Value = ""
                            txtEntradaDatos.Focus()
                            ' The sale was cleared back to the default customer, so it stays
                            ' with that customer instead of the refused one.
                            btnCambiarCliente.Appearance.ForeColor = SystemColors.ControlText
                            Exit Sub


                        End If
                        ' Credit customers take their price type from their own record.
                        lTipoPrecio = lclsClientes.prUnRegistro(lclsClientes.campo.tipoPrecio)
                        If CambiandoCliente Then
                            lCodigoCliente = lCodigoClienteAnterior
                            lImporteCopago = lImporteCopagoAnterior
                            lPorcentajeCopago = lPorcentajeCopagoAnterior
                            lTipoPrecio = lTipoPrecioAnterior
                            lclsClientes = New ModuloCatalogos.Clientes(lcnConexion)
                            lclsClientes.FillData(lCodigoCliente, lClsConfiguracionGeneral.prCodigoSucursal)
                            btnCambiarCliente.Appearance.ForeColor = SystemColors.ControlText
                            Exit Sub
                        End If
                    ElseIf lclsClientes.prUnRegistro(lclsClientes.campo.tipoCliente) = "C" Then
                        lDTContenidoDatosVentas = New DataTable
                        lImporteCopago = 0
                        lPorcentajeCopago = 0
                        lTipoPrecio = ""

                    End If
                    lblNombreCliente.Text = lclsClientes.prUnRegistro(lclsClientes.campo.descripcion)
                    ' Any type other than "C" is shown as "Crédito" and stored as "R".
                    Me.lblTipoVenta.Text = IIf(lclsClientes.prUnRegistro(lclsClientes.campo.tipoCliente) = "C", "Contado", "Crédito")
                    lTipoVenta = IIf(lclsClientes.prUnRegistro(lclsClientes.campo.tipoCliente) = "C", "C", "R")
                    'cargal ladata grid lista precios
                    ldtlistadoProductos.Rows.Clear()
                    ProductosDS1.ListadoConsultaDT.Clear()
                    lclsProductos.FillDataListadoProductos(0, lclsClientes.prUnRegistro(lclsClientes.campo.codigo), lClsConfiguracionGeneral.prCodigoSucursal, ldtlistadoProductos, 1)

                End If
            End If
            btnCambiarCliente.Appearance.ForeColor = SystemColors.ControlText
            ' The selection mode is reset and the customer grid is hidden, whether the change
            ' succeeded or the customer was not found.
            Call ConfigurarOpcionVenta(OpcionesVentas.Ninguna)
            grdClientes.Visible = False
            txtEntradaDatos.Focus()

        Catch ex As Exception
            btnCambiarCliente.Appearance.ForeColor = SystemColors.ControlText
            Throw New Exception("Error al tratar de cambiar el cliente", ex)
        End Try
    End Sub

    Dim lesCotizacion As Boolean = False
    Dim lFolioCotizacion As String = ""
    Dim ldtProductosProgramaLealtad As New DataTable

    ''' <summary>
    ''' Clears the capture, ends any edit in the payment grid and focuses the entry box. It shows
    ''' message 174 when no product list has been loaded.
    ''' </summary>
    Public Sub Nuevo()
        Try
            Call Limpiar()
            grdFormasPago.EditActive = False
            txtEntradaDatos.Focus()

            If ldtlistadoProductos.Rows.Count = 0 Then
                mostrarMensaje(174)
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de inicializar la pantalla", ex)
        End Try
    End Sub
End Class
