Imports System.Data.SqlClient
Imports System.Net
Imports System.Reflection
Imports System.Windows.Forms
Imports System.Xml
Imports System.Xml.Serialization
Imports BelvoVio.CirculoDeLaSaludWS
Imports Torvavan.ConexionSQL

''' <summary>
''' El cliente del programa de beneficios Círculo de la Salud (012) como lo llaman la venta y su pantalla de
''' programas de beneficios, contra el sustituto de stubs/CirculoDeLaSalud que arranca build-and-test.sh: la
''' dirección y la cuenta salen del renglón del programa en la base (columnas 3 a 7, como las lee la pantalla),
''' que cada prueba escribe y deja como estaba. Tarjetas y reglas: las de Datos/CirculoDeLaSalud.xml. La de la
''' venta abre su pantalla: va en la colección de las pantallas.
''' </summary>
<Collection("Pantallas")>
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

    ''' <summary>
    ''' En la venta (cajFrmCapturaVentas) con una pieza de un producto de 100, el programa regresa otro producto, de 50,
    ''' que no está en la venta con 2 piezas por comprar y 1 gratis; aplicados los beneficios (F9 en su pantalla), su
    ''' renglón nuevo lleva las 3 piezas y cobra las 2 pagadas: 100 repartidos en las 3, no 0.01 cada una, y su importe
    ''' es ese, no 0. Su precio máximo es el suyo, 50, con el cliente de la venta y sin cliente (no los 100 del producto
    ''' que ya estaba), y como no lleva IVA su descuento es 50 − 33.33 sin quitarle IVA al precio.
    ''' </summary>
    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Public Sub ProductoDelBeneficioFueraDeLaVentaCobraSusPiezasPorComprar(ByVal sinCliente As Boolean)
        Dim renglon As ModuloVentas.VentasDS.VentasDetDTRow = VentaConBeneficio(New ResponseBonusList With {.PiezasPorComprar = 2, .PiezasGratis = 1}, False, 10, sinCliente)
        Assert.Equal(3.0, CDbl(renglon.cantidad))
        Assert.Equal(100.0, Math.Round(CDbl(renglon.precioUnitario) * CDbl(renglon.cantidad), 2))
        Assert.Equal(50.0, CDbl(renglon.precioMaximoPublico))
        Assert.Equal({100.0, 16.67}, {Math.Round(CDbl(renglon.importe), 2), Math.Round(CDbl(renglon.importeTotalDescuento), 2)})
    End Sub

    ''' <summary>
    ''' Con 1 pieza en existencia y el beneficio de 2 piezas por comprar y 1 gratis no hay piezas gratis: el renglón, el
    ''' del producto de la venta (100) o el nuevo (50), lleva las 2 piezas por comprar a su precio, no 1 al precio de 2.
    ''' </summary>
    <Theory>
    <InlineData(True, 100)>
    <InlineData(False, 50)>
    Public Sub ExistenciaMenorQueLasPiezasPorComprarNoDaPiezasGratis(ByVal enLaVenta As Boolean, ByVal precio As Double)
        Dim renglon As ModuloVentas.VentasDS.VentasDetDTRow = VentaConBeneficio(New ResponseBonusList With {.PiezasPorComprar = 2, .PiezasGratis = 1}, enLaVenta, 1, False)
        Assert.Equal({2.0, precio}, {CDbl(renglon.cantidad), Math.Round(CDbl(renglon.precioUnitario), 2)})
    End Sub

    ''' <summary>
    ''' En la venta (cajFrmCapturaVentas) con una pieza de un producto de 100 aplica (F9 en su pantalla) el beneficio dado
    ''' a ese producto (enLaVenta) o a otro, de 50, que no está en la venta; el del beneficio tiene la existencia dada y el
    ''' otro 10. Regresa el renglón del producto del beneficio. El programa es un servicio de la prueba que contesta
    ''' GetBonusProductList con ese beneficio (el sustituto sólo regresa productos que no están en la venta con sus piezas
    ''' pendientes, sin piezas por comprar).
    ''' </summary>
    Private Function VentaConBeneficio(ByVal bono As ResponseBonusList, ByVal enLaVenta As Boolean, ByVal existencia As Integer, ByVal sinCliente As Boolean) As ModuloVentas.VentasDS.VentasDetDTRow
        Dim azar As New Random()
        Dim enVenta As Integer = 250000 + azar.Next(49999)
        Dim beneficio As Integer = enVenta + 50000
        bono.Sku = "98" & If(enLaVenta, enVenta, beneficio) & "01"
        Dim escucha As New HttpListener
        Dim puerto As Integer = 8190 + azar.Next(50)
        escucha.Prefixes.Add(String.Format("http://127.0.0.1:{0}/", puerto))
        escucha.Start()
        Dim servicio As New Threading.Thread(Sub() ContestarBonos(escucha, bono)) With {.IsBackground = True}
        servicio.Start()
        Dim mensajes As New List(Of String)
        Dim contestador As New Timer With {.Interval = 200}
        AddHandler contestador.Tick, Sub(s, e)
                                         ContestarMensajes(mensajes)
                                         For Each b As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType().Name = "cajFrmCapturaVentasProgramasBeneficios" AndAlso x.Visible).ToList()
                                             Oprimir(b, "btnF9AplicarBeneficios")
                                         Next
                                     End Sub
        Dim publicidad As Form = Nothing
        Dim f As Form = Nothing
        Try
            Producto(enVenta, 100, If(enLaVenta, existencia, 10))
            Producto(beneficio, 50, If(enLaVenta, 10, existencia))
            Actualizar(True, "farmacia", "circulo-suplente", "25", "1", String.Format("http://127.0.0.1:{0}/WSCirculodelaSalud.asmx", puerto))
            Dim cnf As ModuloCatalogos.ConfiguracionGeneral = ConfiguracionConAcceso(cn)
            cnf.prExistenciaNegativo = False
            publicidad = New BelvoVio.cnfFrmPublicidad(cn)
            publicidad.Show()
            f = New BelvoVio.cajFrmCapturaVentas(cn, cnf)
            f.Show()
            Application.DoEvents()
            contestador.Start()
            If sinCliente Then f.GetType().GetField("lclsClientes", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(f, New ModuloCatalogos.Clientes(cn))
            Dim entrada As Control = Miembro(f, "txtEntradaDatos")
            entrada.Text = "98" & enVenta & "01"
            GetType(Control).GetMethod("OnPreviewKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(entrada, {New PreviewKeyDownEventArgs(Keys.Enter)})
            ' la tarjeta ya leída y su sesión, como las deja el primer clic del botón
            For Each campo As String() In {New String() {"lProgramaBeneficiosSeleccionado", "1"}, New String() {"lSesionCirculoDeLaSalud", "S1"}, New String() {"lNumeroTarjetaCirculoDeLaSalud", TarjetaActiva}}
                Dim c As FieldInfo = f.GetType().GetField(campo(0), BindingFlags.NonPublic Or BindingFlags.Instance)
                c.SetValue(f, If(c.FieldType.IsEnum, [Enum].ToObject(c.FieldType, CInt(campo(1))), CObj(campo(1))))
            Next
            Oprimir(f, "btnProgramaBeneficios")
            contestador.Stop()

            Dim venta As ModuloVentas.VentasDS = Miembro(f, "VentasDS1")
            Dim renglon As ModuloVentas.VentasDS.VentasDetDTRow = venta.VentasDetDT.Cast(Of ModuloVentas.VentasDS.VentasDetDTRow).SingleOrDefault(Function(r) r.codigoRelacionado = bono.Sku)
            Assert.True(renglon IsNot Nothing, String.Join(" / ", mensajes))
            Return renglon
        Finally
            contestador.Start()
            If f IsNot Nothing Then f.Close()
            If publicidad IsNot Nothing Then publicidad.Close()
            contestador.Stop()
            escucha.Close()
            For Each producto As Integer In {enVenta, beneficio}
                For Each tabla As String In {"invExistencias", "catProductosCodigosCat", "catProductosCat"}
                    Ejecutar("DELETE FROM " & tabla & " WHERE codigoProducto = @p", producto)
                Next
            Next
        End Try
    End Function

    ''' <summary>Un producto sin IVA de ese precio (público y final), con código 98PRODUCTO01 y esas piezas en la sucursal 1 este año.</summary>
    Private Sub Producto(ByVal producto As Integer, ByVal precio As Integer, ByVal existencia As Integer)
        Ejecutar("INSERT INTO catProductosCat (codigoProducto, descripcionProducto, estatus, gravaIVA, codigoFamilia, codigoSubFamilia, " &
                 "codigoSsbFamilia, codigoSssFamilia, tipoProducto, codigoClasificacionSSA, sinDescuento, sinDevolucion, descomponerPastillero, " &
                 "paquete, tiempoAire, tipoPrecio, precioFinalVenta, precioPublicoVenta, precioFarmaciaCompra, ultimoCosto, recalcularOptimo, " &
                 "codigoLaboratorio, codigoUbicacion, codigoDepartamento, precioEspecialVenta, seguimiento, codigoMensaje, caducidad) VALUES (@p, " &
                 "'PRODUCTO DE PRUEBA', 'A', 0, '', '', '', '', 'U', '', 0, 0, 0, 0, 0, 'P', @precio, @precio, 50, 50, 1, 0, 0, 0, @precio, 0, '', 0)", producto, precio)
        Ejecutar("INSERT INTO catProductosCodigosCat (codigoProducto, codigoRelacionado, renglon, unidad, codigoPedido) VALUES (@p, CONCAT('98', @p, '01'), 1, 1, 0)", producto)
        Ejecutar("INSERT INTO invExistencias (codigoProducto, codigoSucursal, periodo, existenciaActual, costoPromedio, ultimoCosto) VALUES (@p, 1, YEAR(NOW()), @existencia, 50, 50)", producto, 0, existencia)
    End Sub

    Private Sub Ejecutar(ByVal sentencia As String, ByVal producto As Integer, Optional ByVal precio As Integer = 0, Optional ByVal existencia As Integer = 0)
        Using c As New SqlConnection("Data Source=127.0.0.1;Initial Catalog=BDBelvoVioDesarrollo;User ID=sa;Password=suplente")
            c.Open()
            Using cmd As New SqlCommand(sentencia, c)
                cmd.Parameters.AddWithValue("@p", producto)
                cmd.Parameters.AddWithValue("@precio", precio)
                cmd.Parameters.AddWithValue("@existencia", existencia)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>Contesta cada GetBonusProductList con el beneficio dado, como lo escribe el servicio (SOAP document/literal).</summary>
    Private Shared Sub ContestarBonos(ByVal escucha As HttpListener, ByVal bono As ResponseBonusList)
        Dim salida As XmlReflectionMember() = {New XmlReflectionMember With {.MemberName = "GetBonusProductListResult", .MemberType = GetType(ResponseBonusList())}}
        Dim serializador As XmlSerializer = XmlSerializer.FromMappings({New XmlReflectionImporter().ImportMembersMapping("GetBonusProductListResponse", "http://tempuri.org/", salida, True)})(0)
        Try
            While escucha.IsListening
                Dim contexto As HttpListenerContext = escucha.GetContext()
                contexto.Request.InputStream.CopyTo(IO.Stream.Null)
                Dim respuesta As New IO.MemoryStream
                Using escritor As XmlWriter = XmlWriter.Create(respuesta, New XmlWriterSettings With {.Encoding = New Text.UTF8Encoding(False)})
                    escritor.WriteStartElement("soap", "Envelope", "http://schemas.xmlsoap.org/soap/envelope/")
                    escritor.WriteStartElement("Body", "http://schemas.xmlsoap.org/soap/envelope/")
                    serializador.Serialize(escritor, New Object() {New ResponseBonusList() {bono}})
                    escritor.WriteEndElement()
                    escritor.WriteEndElement()
                End Using
                contexto.Response.ContentType = "text/xml; charset=utf-8"
                contexto.Response.OutputStream.Write(respuesta.ToArray(), 0, CInt(respuesta.Length))
                contexto.Response.Close()
            End While
        Catch ex As HttpListenerException
        Catch ex As ObjectDisposedException
        End Try
    End Sub

End Class
