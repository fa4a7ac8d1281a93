Imports ModuloVentas
Imports ModuloInventarios
Imports Torvavan.ConexionSQL

''' <summary>
''' Los trabajos de la caja por las clases de 011 contra el suplente de SQL Server (la base de db/):
''' cada prueba da de alta su producto y su cliente, y borra al final lo que dejó.
''' </summary>
Public Class CajaTests
    Implements IDisposable

    Private ReadOnly cn As New Conexion("127.0.0.1", "BDBelvoVioDesarrollo", "sa", "suplente")
    Private Shared siguiente As Integer = CInt(Now.Ticks Mod 100000) * 10
    Private ReadOnly clave As Integer = Threading.Interlocked.Increment(siguiente)
    Private ReadOnly producto As Integer = 9000000 + clave
    Private ReadOnly cliente As Integer = 9000000 + clave
    Private ReadOnly codigo As String = "75" & (9000000 + clave).ToString("00000000000")
    Private ReadOnly usuario As String = "P" & (clave Mod 10000).ToString("0000")
    Private ReadOnly rfc As String = "PRU" & (clave Mod 10000000).ToString("0000000") & "AB1"
    Private ReadOnly folios As New List(Of String)
    ' El día de las ventas de la factura global: uno de la prueba, para que la global no tome las de otras
    Private ReadOnly dia As Date = New Date(2001, 1, 1).AddDays(clave Mod 5000)

    Public Sub New()
        Ejecutar("INSERT INTO catProductosCat (codigoProducto, descripcionProducto, gravaIVA, tipoProducto, codigoDepartamento) VALUES (" & producto & ", 'PRUEBA CAJA " & clave & "', 1, 'U', 0)")
        Ejecutar("INSERT INTO catProductosCodigosCat (codigoProducto, codigoRelacionado, renglon, unidad, codigoPedido) VALUES (" & producto & ", '" & codigo & "', 1, 1, 0)")
        Ejecutar("INSERT INTO catClientesCat (codigoCliente, nombreCliente, fechaAlta, tipoCliente) VALUES (" & cliente & ", 'CLIENTE PRUEBA " & clave & "', NOW(), 'R')")
        Ejecutar("INSERT INTO catClientesInformacionCredito (codigoCliente, limiteCredito) VALUES (" & cliente & ", 1000)")
        Assert.True(New Inventarios(cn).AfectarInventario(Folio("J"), producto, 1, Now, Inventarios.TipoMovimiento.EntradaPorAjuste, "INICIAL", codigo, 1, 10, 20, usuario))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dim lista As String = "'" & String.Join("','", folios) & "'"
        For Each tabla As String In {"venVentasDet", "venIngresosCaja", "venVentasCredito", "venVentasCab"}
            Ejecutar("DELETE FROM " & tabla & " WHERE folioVenta IN (" & lista & ")")
        Next
        Ejecutar("DELETE FROM venDevolucionesDet WHERE folioDevolucion IN (" & lista & ")")
        Ejecutar("DELETE FROM venDevolucionesEgresos WHERE folioDevolucion IN (" & lista & ")")
        Ejecutar("DELETE FROM venDevolucionesCab WHERE folioDevolucion IN (" & lista & ")")
        Ejecutar("DELETE FROM venCotizacionesDet WHERE folioCotizacion IN (" & lista & ")")
        Ejecutar("DELETE FROM venCotizacionesCab WHERE folioCotizacion IN (" & lista & ")")
        Ejecutar("DELETE FROM venPagosServiciosDet WHERE folioPago IN (" & lista & ")")
        Ejecutar("DELETE FROM venFacturasDet WHERE folioFactura IN (" & lista & ")")
        Ejecutar("DELETE FROM venFacturasElectronicas WHERE folioFactura IN (" & lista & ")")
        Ejecutar("DELETE FROM venFacturasCab WHERE folioFactura IN (" & lista & ")")
        Ejecutar("DELETE FROM catClientesFacturasContado WHERE RFC = '" & rfc & "'")
        Ejecutar("DELETE FROM venMovimientosCaja WHERE codigoUsuario = '" & usuario & "'")
        Ejecutar("DELETE FROM venPagos WHERE codigoCliente = " & cliente)
        Ejecutar("DELETE FROM invMovimientosInventarioGeneral WHERE codigoProducto = " & producto)
        Ejecutar("DELETE FROM invExistencias WHERE codigoProducto = " & producto)
        Ejecutar("DELETE FROM catProductosCodigosCat WHERE codigoProducto = " & producto)
        Ejecutar("DELETE FROM catProductosCat WHERE codigoProducto = " & producto)
        Ejecutar("DELETE FROM catClientesInformacionCredito WHERE codigoCliente = " & cliente)
        Ejecutar("DELETE FROM catClientesCat WHERE codigoCliente = " & cliente)
        cn.Conection.Close()
    End Sub

    Private Sub Ejecutar(ByVal sentencia As String)
        cn.ExecCmd(sentencia).Close()
    End Sub

    Private Function Folio(ByVal prefijo As String) As String
        Dim f As String = prefijo & (clave * 10 + folios.Count).ToString("000000000")
        folios.Add(f)
        Return f
    End Function

    ''' <summary>
    ''' El cliente con que empieza la venta (cajFrmCapturaVentas): el público en general de la semilla.
    ''' </summary>
    Private Function Publico() As Integer
        Dim clientes As New ModuloCatalogos.Clientes(cn)
        Assert.True(clientes.FillData(ModuloCatalogos.Clientes.uOrdenamiento.Ninguno, 1))
        Return CInt(clientes(ModuloCatalogos.Clientes.campo.codigoCliente))
    End Function

    ''' <summary>
    ''' Una venta como la graba la caja: cabecera (la de contado, del público en general; la de crédito,
    ''' del cliente de la prueba), un producto a 58.00 con IVA (8.00 de IVA por pieza), sus formas de pago,
    ''' y la salida de inventario de lo vendido; del día que se pida (hoy si no).
    ''' </summary>
    Private Function Vender(ByVal tipoVenta As String, ByVal cantidad As Integer, ByVal pagos As Double(), Optional ByVal cambio As Double = 0, Optional ByVal fecha As Date = Nothing) As String
        Dim folioVenta As String = GrabarVenta(tipoVenta, {producto}, cantidad, pagos, cambio, fecha)
        Assert.True(New Inventarios(cn).AfectarInventario(Folio("I"), producto, 1, Now, Inventarios.TipoMovimiento.SalidaPorVenta, folioVenta, codigo, 1, cantidad, 20, usuario))
        Return folioVenta
    End Function

    ''' <summary>
    ''' La venta sin la salida de inventario: un renglón de esa cantidad por cada producto, todos con el mismo
    ''' renglon, como la caja.
    ''' </summary>
    Private Function GrabarVenta(ByVal tipoVenta As String, ByVal productos As IList(Of Integer), ByVal cantidad As Integer, ByVal pagos As Double(), ByVal cambio As Double, ByVal fecha As Date) As String
        Dim ventas As New Ventas(cn)
        Dim ds As New VentasDS
        Dim piezas As Integer = cantidad * productos.Count
        ventas.prFolioVenta = Folio("V")
        ventas.AddItemVentasCab(ds, 1, If(fecha = Nothing, Now, fecha), If(fecha = Nothing, Today, fecha), tipoVenta, If(tipoVenta = "C", Publico(), cliente), 0, 0, usuario, usuario, 1, 50 * piezas, 0, 8 * piezas, 0, 0, cambio, 0, "P", False)
        For Each codigoProducto As Integer In productos
            ds.VentasDetDT.AddVentasDetDTRow(ventas.prFolioVenta, 1, codigoProducto, 1, "PRUEBA", codigo, cantidad, 58, 0, 0, 0, 1, 16, 8, 20, False, False, "", 0,
                                             58 * cantidad, 1, 58, 0, 58, False, "", 50, 0, 0)
        Next
        ventas.prVentasDet = ds.VentasDetDT
        For i As Integer = 0 To pagos.Length - 1
            ds.IngresosCajaDT.AddIngresosCajaDTRow(ventas.prFolioVenta, CShort(i + 1), 1, 1, usuario, Today, Now, "", "", pagos(i), 1)
        Next
        ventas.prIngresosCaja = ds.IngresosCajaDT
        Assert.True(ventas.Guardar(False, False, True, ds.VentasCabDT, ds.ContenidoDatosVentasDT, ds.ContenidoDatosPagoServiciosDT))
        Return ventas.prFolioVenta
    End Function

    Private Function Existencia() As Double
        Dim dt As New InventariosDS.ExistenciasDTDataTable
        Assert.True(New Inventarios(cn).traerExistencias(producto, 1, Today.Year.ToString, dt))
        Return dt(0).existenciaActual
    End Function

    <Fact>
    Public Sub VentaDeContadoConDosFormasDePagoBajaLaExistenciaYGrabaSusRenglones()
        Dim folioVenta As String = Vender("C", 3, {150, 50}, 26)

        Dim ds As New VentasDS
        Dim ventas As New Ventas(cn)
        ventas.FillData(folioVenta, 1, False, ds)
        Assert.True(ventas.hayDatos(ds))
        Assert.Equal("C", ds.VentasCabDT(0).tipoVenta)
        Assert.Equal(26.0, ds.VentasCabDT(0).importeCambioEfectivo)
        Assert.Equal(3.0, ds.VentasDetDT(0).cantidad)
        Assert.Equal("PRUEBA CAJA " & clave, ds.VentasDetDT(0).descripcion)
        Dim ingresos As New VentasDS.IngresosCajaDTDataTable
        ventas.fillDataIngresosFormaDePago(folioVenta, ingresos)
        Assert.Equal(200.0, CDbl(ingresos.Compute("SUM(importePago)", "")))
        Assert.Equal(7.0, Existencia())
    End Sub

    ''' <summary>
    ''' La caja graba todos los renglones de la venta con un mismo renglon; el ticket (FillData) y la pantalla de
    ''' devoluciones (el listado por folio) los leen siempre en un mismo orden, el de sus productos. Antes salían
    ''' en el que diera el ordenamiento del servidor (de 70: el 70, del 51 al 37, del 52 al 54, …).
    ''' </summary>
    <Fact>
    Public Sub LosRenglonesDeUnaVentaLargaSeLeenEnUnMismoOrden()
        Dim productos As List(Of Integer) = Enumerable.Range(1, 70).Select(Function(i) producto * 100 + i).ToList()
        Dim folioVenta As String = GrabarVenta("C", productos, 1, {58 * 70}, 0, Nothing)

        Dim ventas As New Ventas(cn)
        Dim leida As New VentasDS
        ventas.FillData(folioVenta, 1, False, leida)
        Assert.Equal(productos, leida.VentasDetDT.Cast(Of VentasDS.VentasDetDTRow).Select(Function(r) r.codigoProducto).ToList())
        Dim listado As VentasListadoDS = ventas.FillData(Today, Today, 0, 1, folioVenta, 2)
        Assert.Equal(productos, listado.ListadoVentasDet.Cast(Of VentasListadoDS.ListadoVentasDetRow).Select(Function(r) CInt(r.codigoProducto)).ToList())
    End Sub

    ''' <summary>
    ''' La venta a crédito sube el saldo del cliente por su importe neto (174 de 3 piezas); un pago lo
    ''' baja y se aplica a la venta; lo que un pago deja de más queda a favor del cliente.
    ''' </summary>
    <Fact>
    Public Sub VentaACreditoSubeElSaldoYLosPagosLoBajan()
        Dim clientes As New ModuloCatalogos.Clientes(cn)
        Dim folioVenta As String = Vender("R", 3, {174})
        Assert.Equal(1000 - 174, clientes.creditoDisponible(cliente))

        Dim cnf As New ModuloCatalogos.ConfiguracionGeneral(cn)
        cnf.prUsuarioLogueado = New Torvavan.TI.CalleRo.UsuarioLogueado(cn, "torvavan")
        Assert.True(cnf.prUsuarioLogueado.Loguear("Administrador", "<password_admin>", 1))
        Dim folioPago As String = ""
        Assert.True(clientes.GuardarPago(True, 1, cliente, Now, 100, cnf, folioPago))
        Dim cuenta As New ModuloCatalogos.ClientesDS.VentasCreditoCabDTDataTable
        clientes.traeDatos("venVentasCredito", "upCVentasCredito", cuenta, 1, "folioVenta", folioVenta, "codigoSucursal", 1)
        Assert.Equal(74.0, cuenta(0).saldo)
        Assert.Equal(folioPago, cuenta(0).folioPago)
        Assert.Equal(1000 - 74, clientes.creditoDisponible(cliente))

        Assert.True(clientes.GuardarPago(True, 1, cliente, Now, 100, cnf, folioPago))
        Dim credito As New ModuloCatalogos.ClientesDS.ClientesInformacionCreditoDTDataTable
        clientes.traeDatos("catClientesInformacionCredito", "upCClientesInformacionCredito", credito, 1, "codigoCliente", cliente)
        Assert.Equal(0.0, credito(0).saldo)
        Assert.Equal(26.0, credito(0).saldoAFavor)
    End Sub

    ''' <summary>
    ''' Devolver parte de la venta regresa esas piezas al inventario y deja la venta en "parcial"; al
    ''' devolver el resto queda en "total", y la pantalla ya no la deja devolver.
    ''' </summary>
    <Fact>
    Public Sub DevolucionRegresaLaExistenciaYMarcaLaVenta()
        Dim folioVenta As String = Vender("C", 3, {174})
        Dim devoluciones As New Devoluciones(cn)
        Assert.Equal("ninguna", devoluciones.EstadoDevolucion(1, folioVenta))

        For Each piezas As Integer In {1, 2}
            Dim folioDevolucion As String = Folio("D")
            Assert.Equal(folioDevolucion, devoluciones.GrabaDevolucionCab(folioDevolucion, 1, Devoluciones.TipoDevolucion.Contado, folioVenta, cliente, 1, usuario, usuario, 50 * piezas, 0, 8 * piezas, 0, 0))
            Assert.True(devoluciones.GrabaDevolucionDet(folioDevolucion, 1, producto, "1", codigo, piezas, 20, 50, 0, 0, 1, 16, 8))
            Assert.True(devoluciones.GrabaDevolucionEgreso(folioDevolucion, 1, 1, 1, usuario, Today, Now, "", "", 58 * piezas, 1))
            Assert.True(New Inventarios(cn).AfectarInventario(Folio("I"), producto, 1, Now, Inventarios.TipoMovimiento.EntradaPorDevolucionVenta, folioDevolucion, codigo, 1, piezas, 20, usuario))
            Assert.Equal(If(piezas = 1, "parcial", "total"), devoluciones.EstadoDevolucion(1, folioVenta))
        Next
        Assert.Equal(10.0, Existencia())
        Dim egresos As New DevolucionesDS.DevolucionesEgresosDTDataTable
        Assert.True(devoluciones.fillDataDevolucionesEgresosDeVenta(folioVenta, egresos))
        Assert.Equal(174.0, CDbl(egresos(0).importePago))
    End Sub

    ''' <summary>
    ''' Una devolución de una venta a crédito baja el importe de la cuenta y el saldo del cliente.
    ''' </summary>
    <Fact>
    Public Sub DevolucionACreditoBajaElSaldoDelCliente()
        Dim folioVenta As String = Vender("R", 3, {174})
        Dim folioDevolucion As String = Folio("D")
        Assert.Equal(folioDevolucion, New Devoluciones(cn).GrabaDevolucionCab(folioDevolucion, 1, Devoluciones.TipoDevolucion.Credito, folioVenta, cliente, 1, usuario, usuario, 50, 0, 8, 0, 0))
        Assert.Equal(1000 - 116, New ModuloCatalogos.Clientes(cn).creditoDisponible(cliente))
    End Sub

    <Fact>
    Public Sub IngresoYRetiroDeCajaSalenEnElResumenDiario()
        Dim ventas As New Ventas(cn)
        Assert.True(ventas.GuardarMovimientosCaja(Folio("C"), 1, "I", 1, usuario, Now, "FONDO", 500, True))
        Assert.True(ventas.GuardarMovimientosCaja(Folio("C"), 1, "E", 1, usuario, Now, "GARRAFON", 120.5, True))
        Vender("C", 1, {100}, 42)

        Dim ingresos As New ResumenDiarioDS.IngresosDTDataTable
        ventas.FillDataResumenDiarioIngresos(Today, ingresos, usuario)
        Assert.Equal(500.0, ingresos.Select("Concepto = 'INGRESOS A CAJA'")(0)("Importe"))
        Assert.Equal(100.0, ingresos.Select("Concepto = 'VENTAS EN EFECTIVO'")(0)("Importe"))
        Dim egresos As New ResumenDiarioDS.EgresosDTDataTable
        ventas.FillDataResumenDiarioEgresos(Today, egresos, usuario)
        Assert.Equal(120.5, egresos.Select("Concepto = 'RETIROS DE CAJA'")(0)("Importe"))
        Assert.Equal(42.0, egresos.Select("Concepto = 'CAMBIO ENTREGADO'")(0)("Importe"))
    End Sub

    ''' <summary>
    ''' Una cotización guardada se lee de nuevo con sus renglones, se vende con ellos y queda cobrada
    ''' con el folio de la venta.
    ''' </summary>
    <Fact>
    Public Sub CotizacionSeVuelveVentaConSusRenglones()
        Dim cotizaciones As New Cotizaciones(cn)
        Dim folioCotizacion As String = Folio("Z")
        Dim ds As New CotizacionesDS
        ds.venCotizaconesCab.AddvenCotizaconesCabRow(folioCotizacion, 1, Now, Now.AddHours(48), "C", cliente, 0, 0, usuario, usuario, 1, 100, 0, 16, 0, 0, "P", "V", "", "", New Date(1900, 1, 1))
        ds.venCotizacionesDet.AddvenCotizacionesDetRow(folioCotizacion, 1, producto, 1, "", codigo, 2, 58, 0, 0, 0, 1, 16, 8, 20)
        Assert.True(cotizaciones.Guardar(True, ds.venCotizaconesCab, ds.venCotizacionesDet))

        Dim leida As New CotizacionesDS
        cotizaciones.FillData(folioCotizacion, 1, False, leida)
        Assert.Equal("V", leida.venCotizaconesCab(0).estatus)
        Assert.Equal(2.0, leida.venCotizacionesDet(0).cantidad)
        Dim folioVenta As String = Vender("C", CInt(leida.venCotizacionesDet(0).cantidad), {116})
        Assert.True(cotizaciones.Modificar(True, folioCotizacion, "1", "P", folioVenta, usuario, Now, 2))

        Dim listado As CotizacionesDS = cotizaciones.FillData(Today, Today, 0, 1, folioCotizacion, 2)
        Assert.Equal("P", listado.ListadoCotizacionesCab(0).estatus)
        Assert.Equal(codigo, listado.ListadoCotizacionesDet(0).codigoRelacionado)
        Dim cobrada As New CotizacionesDS
        cotizaciones.FillData(folioCotizacion, 1, False, cobrada)
        Assert.Equal(folioVenta, cobrada.venCotizaconesCab(0).folioVenta)
        Assert.Equal(8.0, Existencia())
    End Sub

    ''' <summary>
    ''' Los reportes de ventas dejan a la pantalla poner el nombre del cajero (y del agrupador por
    ''' usuario) en lugar de su código cifrado: esas columnas llegan escribibles y con lugar para el nombre.
    ''' </summary>
    <Fact>
    Public Sub ReportesDeVentasDejanPonerElNombreDelCajero()
        Dim folioVenta As String = Vender("C", 1, {58})
        Dim ventas As New Ventas(cn)
        Dim concentrado As New VentasDS.ReporteVentasDTDataTable
        ventas.TraeDatosReporteVentas(1, Today, Today, concentrado, 1, 0)
        Dim renglon As DataRow = concentrado.Select("folioVenta = '" & folioVenta & "'")(0)
        Assert.Equal(50.0, CDbl(renglon("SubTotal")))
        Assert.Equal(58.0, CDbl(renglon("Total")))
        renglon("codigoUsuarioCajero") = "CAJERO CON UN NOMBRE LARGO"

        Dim vista As New VentasDS.ReporteVentasVistaDTDataTable
        ventas.TraeDatosReporteVentasVista(1, Today, Today, vista, 8, 0, 0, 0, 0, 2, producto, 2, "T", "T", "T", 2, 1, 0)
        Assert.Equal(1, vista.Rows.Count)
        Assert.Equal(usuario, vista.Rows(0).Item(16).ToString)
        vista.Rows(0).Item(5) = "CAJERO CON UN NOMBRE LARGO"
        vista.Rows(0).Item(16) = "CAJERO CON UN NOMBRE LARGO"
    End Sub

    ''' <summary>
    ''' Un pago de servicio (como lo graban tiempo aire, pago de servicios y remesas tras la respuesta del
    ''' proveedor) entra al efectivo del resumen diario por su importe y comisión, y sale en el reporte de
    ''' servicios electrónicos como pago de servicios, no como tiempo aire.
    ''' </summary>
    <Fact>
    Public Sub PagoDeServicioEntraAlResumenDiarioYAlReporte()
        Dim ventas As New Ventas(cn)
        Dim ds As New VentasDS
        Dim folioPago As String = Folio("S")
        ds.PagosServiciosDetDT.AddPagosServiciosDetDTRow(folioPago, 201, 1, 1, 2, Now, "0000000000201", "123456", "OP1", "AUT1", 350, 0, "", "", "", "00",
                                                        8.62, 1.38, 0, 0, 40, usuario)
        ds.IngresosCajaDT.AddIngresosCajaDTRow(folioPago, 1, 1, 1, usuario, Today, Now, "", "", 400, 1)
        ventas.prIngresosCaja = ds.IngresosCajaDT
        Assert.True(ventas.GuardarPagoServicios(True, True, True, ds.PagosServiciosDetDT))

        Dim ingresos As New ResumenDiarioDS.IngresosDTDataTable
        ventas.FillDataResumenDiarioIngresos(Today, ingresos, usuario)
        Assert.Equal(360.0, CDbl(ingresos.Select("Concepto = 'SERVICIOS ELECTRONICOS'")(0)("Importe")))
        Dim reporte As New VentasDS.ReporteVentasServiciosElectronicosDTDataTable
        ventas.TraeDatosReporteVentasServiciosElectronicos(1, Today, Today, 0, 0, reporte, 2)
        Assert.Single(reporte.Select("folioPago = '" & folioPago & "'"))
        reporte.Clear()
        ventas.TraeDatosReporteVentasServiciosElectronicos(1, Today, Today, 0, 0, reporte, 1)
        Assert.Empty(reporte.Select("folioPago = '" & folioPago & "'"))
    End Sub

    ''' <summary>
    ''' La factura de una venta de contado (del cliente de caja, el único que el registro de facturas deja
    ''' facturar a un RFC que no está en el catálogo), como la graba el registro de facturas (cabecera, renglón,
    ''' comprobante y cliente de contado), marca la venta como facturada y sale en el listado; al
    ''' cancelarla la venta queda libre para facturarse otra vez.
    ''' </summary>
    <Fact>
    Public Sub FacturaMarcaLaVentaYCancelarlaLaSuelta()
        Dim folioVenta As String = Vender("C", 2, {116})
        Dim folioFactura As String = Folio("A")
        Dim facturas As New Facturas(cn)
        cn.BeginTran()
        facturas.AddItemCab("", 0, Today, "", "", 0, 0, 0, 0, 0, "", Today, "")
        facturas(Facturas.facturasCab.numeroFactura) = folioFactura
        facturas(Facturas.facturasCab.RFC) = rfc
        facturas(Facturas.facturasCab.codigoSucursal) = 1
        facturas(Facturas.facturasCab.fechaHora) = Now
        facturas(Facturas.facturasCab.tipoComprobante) = "C"
        facturas(Facturas.facturasCab.subTotal) = 100
        facturas(Facturas.facturasCab.descuento) = 0
        facturas(Facturas.facturasCab.importeImpuesto) = 16
        facturas(Facturas.facturasCab.importeRetencion) = 0
        facturas(Facturas.facturasCab.estado) = "V"
        facturas(Facturas.facturasCab.observaciones) = ""
        facturas.prFacturasDetDT.AddFacturasDetDTRow(folioFactura, 1, producto, 1, codigo, 2, 50, 0, 0, 0, 16, 8, 0)
        facturas.AddItemFacturaElectronica("", 0, "", Now, "", "", Now, "", "")
        facturas.prFacturasElectronicas(Facturas.facturasEletronicas.numeroFactura) = folioFactura
        facturas.prFacturasElectronicas(Facturas.facturasEletronicas.codigoSucursal) = 1
        facturas.prFacturasElectronicas(Facturas.facturasEletronicas.codigoUsuario) = usuario
        facturas.prFacturasElectronicas(Facturas.facturasEletronicas.fechaHora) = Now
        facturas.prFacturasElectronicas(Facturas.facturasEletronicas.tipoComprobante) = "V"
        facturas.prFacturasElectronicas(Facturas.facturasEletronicas.codigoBidimencional) = "<Comprobante version=""2.2"" folio=""1""/>"
        facturas.AddItemClientesContado(rfc, "CLIENTE DE CONTADO " & clave, "REFORMA 5", "CENTRO", "68000", "OAXACA", "OAXACA", "OAXACA DE JUAREZ")
        facturas.afectaVentasCab(folioVenta, "1")
        facturas.afectaVentasDet(folioVenta, 0, folioFactura, "1")
        Assert.True(facturas.Guardar(False))
        cn.CommitTran()

        Dim venta As New VentasDS
        Call New Ventas(cn).FillData(folioVenta, 1, False, venta)
        Assert.True(venta.VentasCabDT(0).facturado)
        Assert.Equal(CInt(Facturas.tipoCliente.caja), venta.VentasCabDT(0).codigoCliente)
        Dim listado As New FacturasDS.FacturasListadoDTDataTable
        Assert.True(New Facturas(cn).fillDataListado(folioFactura, 1, Today.AddDays(-1), Today, listado))
        Assert.Equal("CLIENTE DE CONTADO " & clave, listado(0).Item("nombreCliente").ToString)
        Assert.True(New Facturas(cn).fillDataClientesFacturasContado(rfc))

        Call New Facturas(cn).cancelarFactura(folioFactura, 1, Now, usuario)
        Dim cancelada As New Facturas(cn)
        Assert.True(cancelada.fillDataCab(folioFactura, 1))
        Assert.Equal("C", cancelada(Facturas.facturasCab.estatus).ToString)
        Dim liberada As New VentasDS
        Call New Ventas(cn).FillData(folioVenta, 1, False, liberada)
        Assert.False(liberada.VentasCabDT(0).facturado)
    End Sub

    ''' <summary>
    ''' El renglón de una cotización guarda su cantidad con fracción.
    ''' </summary>
    <Fact>
    Public Sub CotizacionGuardaLaCantidadConFraccion()
        Dim cotizaciones As New Cotizaciones(cn)
        Dim folioCotizacion As String = Folio("Z")
        Dim ds As New CotizacionesDS
        ds.venCotizaconesCab.AddvenCotizaconesCabRow(folioCotizacion, 1, Now, Now.AddHours(48), "C", cliente, 0, 0, usuario, usuario, 1, 72.5, 0, 11.6, 0, 0, "P", "V", "", "", New Date(1900, 1, 1))
        ds.venCotizacionesDet.AddvenCotizacionesDetRow(folioCotizacion, 1, producto, 1, "", codigo, 1.25, 58, 0, 0, 0, 1, 16, 11.6, 20)
        Assert.True(cotizaciones.Guardar(True, ds.venCotizaconesCab, ds.venCotizacionesDet))

        Dim leida As New CotizacionesDS
        cotizaciones.FillData(folioCotizacion, 1, False, leida)
        Assert.Equal(1.25, leida.venCotizacionesDet(0).cantidad)
    End Sub

    ''' <summary>
    ''' Una factura guardada se vuelve a cargar, cabecera y renglones, y se le quita su renglón: al guardarla
    ''' la cabecera, sin cambios, queda como estaba y el renglón sale de la base.
    ''' </summary>
    <Fact>
    Public Sub FacturaCargadaSeGuardaSinElRenglonBorrado()
        Dim folioFactura As String = Folio("A")
        Dim facturas As New Facturas(cn)
        facturas.AddItemCab(folioFactura, 1, Now, rfc, "C", 100, 0, 16, 0, 0, "V", Today, "")
        facturas.prFacturasDetDT.AddFacturasDetDTRow(folioFactura, 1, producto, 1, codigo, 2, 50, 0, 0, 0, 16, 8, 0)
        Assert.True(facturas.Guardar(True))

        Dim cargada As New Facturas(cn)
        Assert.True(cargada.fillDataCab(folioFactura, 1))
        Assert.True(cargada.fillDataDet(folioFactura, 1))
        cargada.prFacturasDetDT(0).Delete()
        Assert.True(cargada.Guardar(True))
        Assert.False(New Facturas(cn).fillDataDet(folioFactura, 1))
        Dim leida As New Facturas(cn)
        Assert.True(leida.fillDataCab(folioFactura, 1))
        Assert.Equal(rfc, leida(Facturas.facturasCab.RFC).ToString)
    End Sub

    ''' <summary>
    ''' La factura global del día (cajFrmRegistroFacturas, F7) lleva sólo las ventas sin facturar del cliente
    ''' de caja, las que la pantalla revisa antes de hacerla: la venta a crédito de un cliente del catálogo no
    ''' entra en su subtotal ni en su IVA.
    ''' </summary>
    <Fact>
    Public Sub FacturaGlobalLlevaSoloLasVentasDelClienteDeCaja()
        Vender("C", 2, {116}, , dia)
        Vender("R", 3, {174}, , dia)
        Dim tasas As New FacturasDS.FacturaGlobalDTDataTable
        Assert.True(New Facturas(cn).fillDataFacturaGlobal(dia, 1, Facturas.uTipoFacturaGlobal.diaria, tasas))
        Assert.Equal(1, tasas.Rows.Count)
        Assert.Equal(100.0, CDbl(tasas(0).subTotal))
        Assert.Equal(16.0, CDbl(tasas(0).importeIVA))
    End Sub

    ''' <summary>
    ''' Guardada como la guarda el registro de facturas (GuardarFacturaGlobal: la cabecera al RFC del cliente 1,
    ''' sin renglones, y su comprobante), la factura global deja facturadas las ventas que cubre (la pantalla ya
    ''' no deja facturarlas a un RFC); al cancelarla quedan libres otra vez.
    ''' </summary>
    <Fact>
    Public Sub FacturaGlobalFacturaSusVentasYCancelarlaLasSuelta()
        Dim folioVenta As String = Vender("C", 2, {116}, , dia)
        Dim clientes As New ModuloCatalogos.Clientes(cn)
        Assert.True(clientes.FillData(1, 1))
        Dim folioFactura As String = Folio("A")
        Dim facturas As New Facturas(cn)
        cn.BeginTran()
        facturas.AddItemCab("", 0, Today, "", "", 0, 0, 0, 0, 0, "", Today, "")
        facturas(Facturas.facturasCab.folioFactura) = folioFactura
        facturas(Facturas.facturasCab.RFC) = clientes.prUnRegistro(ModuloCatalogos.Clientes.campo.rfc)
        facturas(Facturas.facturasCab.codigoSucursal) = 1
        facturas(Facturas.facturasCab.fechaFactura) = dia
        facturas(Facturas.facturasCab.tipoFactura) = "C"
        facturas(Facturas.facturasCab.subTotal) = 100
        facturas(Facturas.facturasCab.importeDescuento) = 0
        facturas(Facturas.facturasCab.importeIVA) = 16
        facturas(Facturas.facturasCab.importeCopago) = 0
        facturas(Facturas.facturasCab.estatus) = "V"
        facturas(Facturas.facturasCab.importeRedondeo) = 0
        facturas.AddItemFacturaElectronica("", 0, "", Now, "", "", Now, "", "")
        facturas.prFacturasElectronicas(Facturas.facturasEletronicas.folioFacturacion) = folioFactura
        facturas.prFacturasElectronicas(Facturas.facturasEletronicas.codigoSucursal) = 1
        facturas.prFacturasElectronicas(Facturas.facturasEletronicas.usuario) = usuario
        facturas.prFacturasElectronicas(Facturas.facturasEletronicas.fechaCertificacion) = dia
        facturas.prFacturasElectronicas(Facturas.facturasEletronicas.tipoTrans) = "V"
        facturas.prFacturasElectronicas(Facturas.facturasEletronicas.facturaElectronica) = "<Comprobante version=""2.2"" folio=""1""/>"
        facturas(Facturas.facturasCab.observacion) = "COMPROBANTE GLOBAL DE OPERACIONES CON PÚBLICO EN GENERAL"
        Assert.True(facturas.Guardar(False))
        cn.CommitTran()

        Dim venta As New VentasDS
        Call New Ventas(cn).FillData(folioVenta, 1, False, venta)
        Assert.True(venta.VentasCabDT(0).facturado)

        Call New Facturas(cn).cancelarFactura(folioFactura, 1, Now, usuario)
        Dim liberada As New VentasDS
        Call New Ventas(cn).FillData(folioVenta, 1, False, liberada)
        Assert.False(liberada.VentasCabDT(0).facturado)
    End Sub

    <Fact>
    Public Sub CotizacionRepetidaSeDeshaceYLaSiguienteSeGuarda()
        Dim cotizaciones As New Cotizaciones(cn)
        Dim ds As New CotizacionesDS
        Dim folioCotizacion As String = Folio("Z")
        ds.venCotizaconesCab.AddvenCotizaconesCabRow(folioCotizacion, 1, Now, Now.AddHours(48), "C", cliente, 0, 0, usuario, usuario, 1, 100, 0, 16, 0, 0, "P", "V", "", "", New Date(1900, 1, 1))
        ds.venCotizacionesDet.AddvenCotizacionesDetRow(folioCotizacion, 1, producto, 1, "", codigo, 2, 58, 0, 0, 0, 1, 16, 8, 20)
        Assert.True(cotizaciones.Guardar(True, ds.venCotizaconesCab, ds.venCotizacionesDet))
        ' la misma cotización otra vez: el procedimiento la rechaza
        Assert.ThrowsAny(Of Exception)(Function() cotizaciones.Guardar(True, ds.venCotizaconesCab, ds.venCotizacionesDet))

        ' la siguiente cotización en la misma conexión se guarda
        Dim siguiente As New CotizacionesDS
        Dim folioSiguiente As String = Folio("Z")
        siguiente.venCotizaconesCab.AddvenCotizaconesCabRow(folioSiguiente, 1, Now, Now.AddHours(48), "C", cliente, 0, 0, usuario, usuario, 1, 100, 0, 16, 0, 0, "P", "V", "", "", New Date(1900, 1, 1))
        siguiente.venCotizacionesDet.AddvenCotizacionesDetRow(folioSiguiente, 1, producto, 1, "", codigo, 1, 58, 0, 0, 0, 1, 16, 8, 20)
        Assert.True(cotizaciones.Guardar(True, siguiente.venCotizaconesCab, siguiente.venCotizacionesDet))
        Dim leida As New CotizacionesDS
        cotizaciones.FillData(folioSiguiente, 1, False, leida)
        Assert.Equal(1.0, leida.venCotizacionesDet(0).cantidad)
    End Sub

End Class
