Imports BelvoVio.CirculoDeLaSaludWS
Imports Torvavan.ConexionSQL

''' <summary>
''' El cliente del programa de beneficios Círculo de la Salud (012) como lo llaman la venta y su pantalla de
''' programas de beneficios, contra el sustituto de stubs/CirculoDeLaSalud que arranca build-and-test.sh: la
''' dirección y la cuenta salen del renglón del programa en la base (columnas 3 a 7, como las lee la pantalla),
''' que cada prueba escribe y deja como estaba. Tarjetas y reglas: las de Datos/CirculoDeLaSalud.xml.
''' </summary>
Public Class CirculoDeLaSaludTests
    Implements IDisposable

    Private Const TarjetaActiva As String = "6000000000018"
    Private Const Metformina As String = "7501234500019"      'compra 2, gratis 1
    Private Const Atorvastatina As String = "7501234500026"   '10% de descuento

    Private ReadOnly cn As New Conexion("127.0.0.1", "BDBelvoVioDesarrollo", "sa", "suplente")
    Private ReadOnly programa As New ModuloCatalogos.ProgramasBeneficiosDS.programasBeneficiosDTDataTable
    Private ReadOnly anterior As DataRow

    Public Sub New()
        Dim cnf As New ModuloCatalogos.ConfiguracionGeneral(cn)
        anterior = cnf.fillDataProgramasBeneficios(1, New ModuloCatalogos.ProgramasBeneficiosDS.programasBeneficiosDTDataTable).Rows(0)
        Actualizar(True, "farmacia", "circulo-suplente", "25", "1", New WSCirculodelaSalud().Url)
        cnf.fillDataProgramasBeneficios(1, programa)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        With anterior
            Actualizar(CBool(.Item(2)), .Item(3), .Item(4), .Item(5), .Item(6), .Item(7))
        End With
        cn.Conection.Close()
    End Sub

    Private Sub Actualizar(ByVal estatus As Boolean, ByVal usuario As String, ByVal password As String, ByVal cadena As String, ByVal sucursal As String, ByVal webService As String)
        cn.ExecCmd(String.Format("UPDATE cnfProgramasBeneficiosCnf SET estatus = {0}, usuario = '{1}', password = '{2}', codigoCadena = '{3}', codigoSucursal = '{4}', webService = '{5}' WHERE codigoProgramaBeneficios = 1", _
                                 If(estatus, 1, 0), usuario, password, cadena, sucursal, webService)).Close()
    End Sub

    ''' <summary>El cliente con la dirección del programa y una sesión abierta con su cuenta, como ValidarTarjeta.</summary>
    Private Function Sesion(ByRef ws As WSCirculodelaSalud, Optional ByVal password As String = Nothing) As ResponseLogin
        ws = New WSCirculodelaSalud()
        With programa.Rows(0)
            ws.Url = .Item(7)
            Return ws.Login(.Item(3), If(password, .Item(4)), .Item(5), .Item(6))
        End With
    End Function

    Private Shared Function Bono(ByVal bonos As ResponseBonusList(), ByVal sku As String) As ResponseBonusList
        Return bonos.Single(Function(b) b.Sku = sku)
    End Function

    ''' <summary>
    ''' La cuenta equivocada no abre sesión; con sesión, una tarjeta que el programa no tiene se rechaza con el
    ''' texto exacto que ValidarTarjeta compara ("Tarjeta Invalida": pide otra tarjeta), y una por activar con
    ''' otro mensaje (la pantalla abre entonces la activación).
    ''' </summary>
    <Fact>
    Public Sub CuentaEquivocadaYTarjetaDesconocidaRechazadas()
        Dim ws As WSCirculodelaSalud = Nothing
        Dim login As ResponseLogin = Sesion(ws, "otra")
        Assert.True(login.HuboError)
        Assert.Null(login.Sesion)

        login = Sesion(ws)
        Assert.False(login.HuboError, login.MensajeError)
        Dim tarjeta As Tarjeta = ws.GetInfoCard(login.Sesion, "6999999999999")
        Assert.True(tarjeta.HuboError)
        Assert.Equal("Tarjeta Invalida", tarjeta.MensajeError)

        tarjeta = ws.GetInfoCard(login.Sesion, "6000000000025")
        Assert.True(tarjeta.HuboError)
        Assert.NotEqual("Tarjeta Invalida", tarjeta.MensajeError)
        Assert.True(ws.Logout(login.Sesion))
    End Sub

    ''' <summary>
    ''' Una tarjeta activa: las piezas de la venta (GetBonusProductList, como btnProgramaBeneficios_Click) ganan
    ''' su pieza gratis y el descuento de su regla; la venta registrada (Create_Sales_Folio_Receta, como
    ''' GuardarVenta, con las piezas gratis entregadas) recibe su pedido, aparece en el estado de cuenta y suma a
    ''' las piezas acumuladas de la tarjeta.
    ''' </summary>
    <Fact>
    Public Sub BonoDeTarjetaActivaSeAplicaALaVentaYQuedaEnSuEstadoDeCuenta()
        Dim ws As WSCirculodelaSalud = Nothing
        Dim sesionVenta As String = Sesion(ws).Sesion
        Assert.False(ws.GetInfoCard(sesionVenta, TarjetaActiva).HuboError)
        Dim productos As BonusProductList() = {New BonusProductList With {.Sku = Metformina, .Piezas = 2}, New BonusProductList With {.Sku = Atorvastatina, .Piezas = 1}}

        Dim bonos As ResponseBonusList() = ws.GetBonusProductList(sesionVenta, TarjetaActiva, productos)
        Dim pieza As ResponseBonusList = Bono(bonos, Metformina)
        Assert.False(pieza.HuboError, pieza.MensajeError)
        Assert.Equal(2L, pieza.PiezasPorComprar)
        Assert.Equal(1L, pieza.PiezasGratis)
        Assert.Equal(10.0, Bono(bonos, Atorvastatina).PorcentajeDescuento)
        Dim acumuladas As Long = pieza.PiezasAcumuladas
        Dim movimientos As Integer = ws.GetStatementPatientProducts(sesionVenta, TarjetaActiva).Detalles.Length

        Dim articulos As PedidoArticulos() = {New PedidoArticulos With {.Sku = Metformina, .Precio = 100D, .PrecioPOS = 100D, .PiezasPagadas = 2, .PiezasGratis = 1}, _
                                              New PedidoArticulos With {.Sku = Atorvastatina, .Precio = 200D, .PrecioPOS = 200D, .PorcentajeDescuento = 10D, .PiezasPagadas = 1}}
        Dim pedido As New Pedido With {.NoTarjeta = TarjetaActiva, .NoTicket = "V" & Now.Ticks Mod 1000000000, .Total = 380D, .Usuario = "Administrador"}
        Dim venta As ResponseSales = ws.Create_Sales_Folio_Receta(sesionVenta, pedido, articulos, "")
        Assert.False(venta.HuboError, venta.MensajeError)
        Assert.False(String.IsNullOrEmpty(venta.Pedido))

        Dim estado As ResponseStatementPatientProducts = ws.GetStatementPatientProducts(sesionVenta, TarjetaActiva)
        Assert.False(estado.IsError, estado.Mensaje)
        Assert.Equal(movimientos + 2, estado.Detalles.Length)
        Dim renglon As DetalleCompras = estado.Detalles.Last(Function(d) d.Codigo = Metformina)
        Assert.Equal({"2", "1"}, {renglon.PiezasCompradas, renglon.ObsequiosEntregados})
        Assert.Equal(acumuladas + 2, Bono(ws.GetBonusProductList(sesionVenta, TarjetaActiva, productos), Metformina).PiezasAcumuladas)
    End Sub

End Class
