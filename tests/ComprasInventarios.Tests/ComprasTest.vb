Imports ModuloCompras
Imports ModuloInventarios
Imports Torvavan.ConexionSQL

''' <summary>
''' Captura de una compra tal como la arma la pantalla de compras, sin servidor.
''' </summary>
Public Class ComprasTest

    <Fact>
    Public Sub LimpiarDatosVaciaCompraDetalleYNotaDeCredito()
        Dim compra As New Compras(New Conexion())
        compra.addItem()
        compra.prCOmprasDetDT.AddComprasDetDTRow("", 1, 7, 1, "7501", "PRODUCTO", 1D, 0D, 1D, 1D, 10D, 0D, 0D, 0D, 0D, 1, 16D, 1.6D)
        compra.pclsBonificacionesNC.addItem()
        Dim detalleAnterior = compra.prCOmprasDetDT

        compra.limpiarDatos()

        Assert.False(compra.hayDatos)
        Assert.Equal(0, compra.prCOmprasDetDT.Rows.Count)
        Assert.NotSame(detalleAnterior, compra.prCOmprasDetDT)
        Assert.False(compra.pclsBonificacionesNC.hayDatos)
        ' Sin encabezado, leer un campo falla con el error de la propiedad.
        Dim ex = Assert.Throws(Of Exception)(Function() compra(Compras.campo.documento))
        Assert.Equal("Error al tratar de leer la propiedad.", ex.Message)
    End Sub

End Class

''' <summary>
''' Compras y devoluciones de compra contra la base, por las clases de 009 y 010 como las une la
''' pantalla de compras.
''' </summary>
Public Class ComprasBDTest

    ''' <summary>
    ''' Una compra de 10 piezas a 50 del producto de prueba con su lote, como la arma comFrmCompras
    ''' </summary>
    Friend Shared Function Comprar(ByVal datos As DatosPrueba, ByVal documento As String, Optional ByVal lote As String = "") As Compras
        Dim compra As New Compras(datos.NuevaConexion())
        compra.addItem()
        compra(Compras.campo.documento) = documento
        compra(Compras.campo.codigoSucursal) = DatosPrueba.Sucursal
        compra(Compras.campo.codigoProveedor) = datos.Proveedor
        compra(Compras.campo.fechaCompra) = Now
        compra(Compras.campo.fechaDocumento) = Now
        compra(Compras.campo.subTotal) = 500
        compra(Compras.campo.importeIVA) = 80
        compra(Compras.campo.estatus) = "V"
        compra(Compras.campo.tipoCompra) = "F"
        compra(Compras.campo.nombreProveedor) = "PROVEEDOR DE PRUEBA"
        compra.prCOmprasDetDT.AddComprasDetDTRow("", DatosPrueba.Sucursal, datos.Producto, 1, datos.Codigo, "PRODUCTO DE PRUEBA", 10, 0, 10, 10, 50, 0, 0, 0, 0, 1, 16, 8)
        Dim lotes As New InventariosLoteDS.ExistenciasLoteDTDataTable
        If lote <> "" Then lotes.AddExistenciasLoteDTRow(datos.Producto, datos.Codigo, DatosPrueba.Sucursal, lote, Today.AddYears(1), 10)
        Assert.True(compra.Guardar(True, "ADMIN", lotes))
        Return compra
    End Function

    <Fact>
    Public Sub CompraSubeExistenciaDelProductoYDelLoteYElSaldoDelProveedor()
        Using datos As New DatosPrueba(True)
            Dim compra As Compras = Comprar(datos, "DOC" & datos.Producto, "L" & datos.Producto)

            Assert.Equal(10D, datos.Existencia())
            Dim existencias As InventariosDS.ExistenciasDTDataTable = Nothing
            Dim inventarios As New Inventarios(datos.NuevaConexion())
            Assert.True(inventarios.traerExistencias(datos.Producto, DatosPrueba.Sucursal, Today.Year.ToString, existencias))
            Assert.Equal(50D, existencias(0).costoPromedio)
            Dim lote As New InventariosLote(datos.NuevaConexion())
            Assert.True(lote.fillData(datos.Producto, datos.Codigo, DatosPrueba.Sucursal, "L" & datos.Producto, Today.AddYears(1)))
            Assert.Equal(10.0, lote.prExistenciaActual)
            ' el saldo del proveedor sube por el total de la compra y la compra se vuelve a encontrar
            Assert.Equal(580D, CDec(datos.Ejecutar("SELECT saldo FROM catProveedoresCat WHERE codigoProveedor = @p", "@p", datos.Proveedor)))
            Dim encontrada As New Compras(datos.NuevaConexion())
            Assert.True(encontrada.FillData("DOC" & datos.Producto, DatosPrueba.Sucursal, datos.Proveedor))
            Assert.Equal(compra(Compras.campo.folioCompra), encontrada(Compras.campo.folioCompra))
            Assert.Equal(10D, encontrada.prCOmprasDetDT(0).cantidadCompra)
            ' y sale en su reporte, donde comFrmRptCompras escribe el nombre del usuario en lugar de su código
            Dim reporte As New ComprasDS.ReporteComprasVistaDTDataTable
            encontrada.traeDatosReporteComprasVista(DatosPrueba.Sucursal, datos.Proveedor, Today, Today, "", 0, 0, 0, 0, 2, 0, 2, "T", "T", 2, 1, reporte)
            Assert.Equal(1, reporte.Rows.Count)
            reporte(0).codigoUsuarioCajero = "Administrador de la farmacia"
        End Using
    End Sub

    <Fact>
    Public Sub DocumentoRepetidoDelProveedorSeRechazaSinDejarNada()
        Using datos As New DatosPrueba()
            Comprar(datos, "REP" & datos.Producto)
            Dim ex As Exception = Assert.ThrowsAny(Of Exception)(Sub() Comprar(datos, "REP" & datos.Producto))
            Assert.Contains("Ya existe el documento", ex.GetBaseException().Message)
            ' la segunda compra se deshizo entera: la existencia es la de la primera
            Assert.Equal(10D, datos.Existencia())
        End Using
    End Sub

    <Fact>
    Public Sub DevolucionBajaExistenciaYLaCompraQuedaDevueltaParcialYLuegoTotal()
        Using datos As New DatosPrueba(True)
            Dim cn As Conexion = datos.NuevaConexion()
            Dim compra As Compras = Comprar(datos, "DEV" & datos.Producto, "L" & datos.Producto)
            Dim folioCompra As String = CStr(compra(Compras.campo.folioCompra))
            Dim devoluciones As New Devoluciones(cn)
            Dim inventarios As New Inventarios(cn)

            ' lo que hace comFrmComprasDevoluciones.Guardar por cada devolución
            For Each cantidad As Integer In {4, 6}
                cn.BeginTran()
                Dim folio As String = "D" & Right(Guid.NewGuid().ToString("N"), 9)
                Assert.Equal(folio, devoluciones.GrabaDevolucionCab(folio, DatosPrueba.Sucursal, datos.Proveedor, Now, folioCompra, "DEV" & datos.Producto,
                                                                    cantidad * 50, 0, 0, cantidad * 8, "V", "", 0))
                Assert.True(devoluciones.GrabaDevolucionDet(folio, DatosPrueba.Sucursal, datos.Producto, 1, datos.Codigo, cantidad, 50, 0, 0, 0, 0, 1, 16, 8, 0, "", 0))
                devoluciones.ConfiguraComprasDet(folioCompra, datos.Producto, 0, datos.Codigo, 0, cantidad, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 2, "dbo.upMComprasDet")
                cn.ExecSPNonQuery()
                Assert.True(inventarios.AfectarInventario(folio, datos.Producto, DatosPrueba.Sucursal, Now, Inventarios.TipoMovimiento.DevolucionCompra, folio,
                                                          datos.Codigo, 1, cantidad, 50, "ADMIN"))
                Dim lotes As New InventariosLoteDS.ExistenciasLoteDTDataTable
                lotes.AddExistenciasLoteDTRow(datos.Producto, datos.Codigo, DatosPrueba.Sucursal, "L" & datos.Producto, Today.AddYears(1), cantidad)
                Dim lote As New InventariosLote(cn) With {.prDTinventariosLotes = lotes}
                Assert.True(lote.Guardar(False, InventariosLote.uTipoMovimiento.DevolucionCompra, folio))
                cn.CommitTran()
                Assert.Equal(If(cantidad = 4, "parcial", "total"), devoluciones.EstadoDevolucion(DatosPrueba.Sucursal, folioCompra))
            Next

            Assert.Equal(0D, datos.Existencia())
            Dim loteFinal As New InventariosLote(cn)
            Assert.True(loteFinal.fillData(datos.Producto, datos.Codigo, DatosPrueba.Sucursal, "L" & datos.Producto, Today.AddYears(1)))
            Assert.Equal(0.0, loteFinal.prExistenciaActual)
            ' las dos devoluciones salen en su reporte
            Dim reporte As New DevolucionesDS.ReporteDevolucionesVistaDTDataTable
            devoluciones.traeDatosReporteDevolucionesVista(DatosPrueba.Sucursal, datos.Proveedor, Today, Today, "", 0, 0, 0, 0, 2, 0, 2, "T", "T", 2, 2, reporte)
            Assert.Equal(10.0, reporte.Compute("SUM(cantidad)", ""))
            reporte.Rows(0).Item(5) = "Administrador de la farmacia"
        End Using
    End Sub

    <Fact>
    Public Sub PedidoSugeridoPideLoQueFaltaParaElOptimoYSeVuelvePedido()
        Using datos As New DatosPrueba()
            Dim cn As Conexion = datos.NuevaConexion()
            Dim inv As New Inventarios(cn)
            ' entran 20 y se venden 18 en los ultimos 90 dias: venta diaria 0.2 por 30 dias de inventario
            ' del departamento da un optimo de 6; con 2 en existencia faltan 4
            Assert.True(inv.AfectarInventario("C" & datos.Producto, datos.Producto, DatosPrueba.Sucursal, Now, Inventarios.TipoMovimiento.Compra, "C1",
                                              datos.Codigo, 1, 20, 50, "ADMIN"))
            Assert.True(inv.AfectarInventario("V" & datos.Producto, datos.Producto, DatosPrueba.Sucursal, Now, Inventarios.TipoMovimiento.SalidaPorVenta, "V1",
                                              datos.Codigo, 1, 18, 50, "ADMIN"))
            Dim pedidos As New Pedidos(cn)
            pedidos.ActualizarOptimos()
            Dim sugerido As PedidosDS.PrePedidosGridDTDataTable = Nothing
            Assert.True(pedidos.fillDataGeneraPrepedidoVentas(DatosPrueba.Sucursal, sugerido, datos.Producto))
            Assert.Equal(2D, sugerido(0).existenciaActual)
            Assert.Equal(6D, sugerido(0).optimo)
            Assert.Equal(4D, sugerido(0).sugerido)
            Dim todos As PedidosDS.PrePedidosGridDTDataTable = Nothing
            Assert.True(pedidos.fillDataGeneraPrepedidoVentas(DatosPrueba.Sucursal, todos))
            Assert.Single(todos.Select("codigoProducto = " & datos.Producto))

            ' el borrador guardado se recupera, y el pedido del proveedor se guarda y se vuelve a leer
            ' la pantalla copia la sugerencia a su propia rejilla, donde se captura lo que se pide
            Dim rejilla As New PedidosDS.PrePedidosGridDTDataTable
            rejilla.ImportRow(sugerido(0))
            rejilla(0).pedir = rejilla(0).sugerido
            rejilla(0).codigoProveedor = datos.Proveedor
            pedidos.prPrePedidosGrid = rejilla
            Assert.True(pedidos.GuardarPrePedido(True))
            Assert.True(pedidos.fillDataPrepedido(DatosPrueba.Sucursal))
            Assert.Equal(4D, pedidos.prPrePedidosGrid(0).pedir)
            Dim folio As String = "P" & datos.Producto
            pedidos.limpiarDatos()
            pedidos.prPedidosCabDT.AddPedidosCabDTRow(folio, DatosPrueba.Sucursal, datos.Proveedor, Today, New Date(2009, 1, 1), "V", "A")
            pedidos.prPedidosDetDT.AddPedidosDetDTRow(folio, DatosPrueba.Sucursal, datos.Producto, datos.Codigo, 4, 0, 0, 50, 0, 0, 0, 0, 0, 0, 0, "V", 0)
            Assert.True(pedidos.Guardar(True))
            Dim ticket As New PedidosDS.PedidoDataTable
            Assert.True(pedidos.fillDataPedido(folio, DatosPrueba.Sucursal, ticket))
            Assert.Equal(4.0, ticket(0).cantidadPedida)
            pedidos.prPrePedidosGrid = New PedidosDS.PrePedidosGridDTDataTable
            pedidos.GuardarPrePedido(True)
        End Using
    End Sub

    <Fact>
    Public Sub CompraGuardadaOtraVezNoVuelveASubirLaExistencia()
        Using datos As New DatosPrueba()
            Comprar(datos, "OTR" & datos.Producto)
            ' la compra se vuelve a cargar y se guarda sin cambiar sus renglones
            Dim encontrada As New Compras(datos.NuevaConexion())
            Assert.True(encontrada.FillData("OTR" & datos.Producto, DatosPrueba.Sucursal, datos.Proveedor))
            Assert.True(encontrada.Guardar(True, "ADMIN", New InventariosLoteDS.ExistenciasLoteDTDataTable))
            Assert.Equal(10D, datos.Existencia())
        End Using
    End Sub

    <Fact>
    Public Sub RenglonQuitadoDeUnaCompraGuardadaSeBorra()
        Using datos As New DatosPrueba()
            Comprar(datos, "QUI" & datos.Producto)
            Dim encontrada As New Compras(datos.NuevaConexion())
            Assert.True(encontrada.FillData("QUI" & datos.Producto, DatosPrueba.Sucursal, datos.Proveedor))
            encontrada.prCOmprasDetDT(0).Delete()
            Assert.True(encontrada.Guardar(True, "ADMIN", New InventariosLoteDS.ExistenciasLoteDTDataTable))
            Dim leida As New Compras(datos.NuevaConexion())
            Assert.True(leida.FillData("QUI" & datos.Producto, DatosPrueba.Sucursal, datos.Proveedor))
            Assert.Equal(0, leida.prCOmprasDetDT.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub BonificacionModificadaSeGuardaConSuMismoFolio()
        Using datos As New DatosPrueba()
            Dim bonificacion As New BonificacionesNC(datos.NuevaConexion())
            bonificacion.addItem()
            bonificacion(BonificacionesNC.campo.codigoSucursal) = DatosPrueba.Sucursal
            bonificacion(BonificacionesNC.campo.codigoProveedor) = datos.Proveedor
            bonificacion(BonificacionesNC.campo.folioCompra) = "C" & datos.Producto
            bonificacion(BonificacionesNC.campo.documento) = "BON" & datos.Producto
            bonificacion(BonificacionesNC.campo.importeBonificacion) = 10
            bonificacion(BonificacionesNC.campo.estatus) = "V"
            bonificacion(BonificacionesNC.campo.importeIVA) = 1.6
            bonificacion.prBonificacionesNCDet.AddBonificacionesNCDetDTRow("", DatosPrueba.Sucursal, datos.Producto, 1, datos.Codigo, 2, 5, 10, 16, 0.8)
            Assert.True(bonificacion.Guardar(True, "ADMIN"))
            Dim folio As String = CStr(bonificacion(BonificacionesNC.campo.folio))

            ' la nota se vuelve a cargar, se cambia su importe y se guarda
            Dim cargada As New BonificacionesNC(datos.NuevaConexion())
            Assert.True(cargada.fillData(folio, DatosPrueba.Sucursal))
            cargada(BonificacionesNC.campo.importeBonificacion) = 20
            Assert.True(cargada.Guardar(True, "ADMIN"))
            Assert.Equal(folio, CStr(cargada(BonificacionesNC.campo.folio)))
            Dim leida As New BonificacionesNC(datos.NuevaConexion())
            Assert.True(leida.fillData(folio, DatosPrueba.Sucursal))
            Assert.Equal(20D, CDec(leida(BonificacionesNC.campo.importeBonificacion)))
            Assert.Equal(1, leida.prBonificacionesNCDet.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub PedidoGuardadoConUnRenglonCambiadoSoloActualizaEseRenglon()
        Using datos As New DatosPrueba()
            Dim folio As String = "Q" & datos.Producto
            Dim pedidos As New Pedidos(datos.NuevaConexion())
            pedidos.prPedidosCabDT.AddPedidosCabDTRow(folio, DatosPrueba.Sucursal, datos.Proveedor, Today, New Date(2009, 1, 1), "V", "A")
            pedidos.prPedidosDetDT.AddPedidosDetDTRow(folio, DatosPrueba.Sucursal, datos.Producto, datos.Codigo, 4, 0, 0, 50, 0, 0, 0, 0, 0, 0, 0, "V", 0)
            Assert.True(pedidos.Guardar(True))

            ' el pedido se vuelve a cargar y sólo se cambia la cantidad de su renglón
            Dim cargado As New Pedidos(datos.NuevaConexion())
            Assert.True(cargado.fillData(folio, DatosPrueba.Sucursal))
            cargado.prPedidosDetDT(0).cantidadPedidaConCargo = 6
            Assert.True(cargado.Guardar(True))
            Dim ticket As New PedidosDS.PedidoDataTable
            Assert.True(cargado.fillDataPedido(folio, DatosPrueba.Sucursal, ticket))
            Assert.Equal(1, ticket.Rows.Count)
            Assert.Equal(6.0, ticket(0).cantidadPedida)
        End Using
    End Sub

End Class
