Imports System.IO
Imports System.Runtime.Serialization
Imports ModuloInventarios

''' <summary>
''' Lectura del archivo de conteo electrónico con que la toma de inventario calcula los ajustes.
''' </summary>
Public Class InventariosTest

    ' El constructor carga la configuración general del servidor; la lectura del archivo no la usa.
    Private ReadOnly selectivo As InventarioSelectivo = CType(FormatterServices.GetUninitializedObject(GetType(InventarioSelectivo)), InventarioSelectivo)

    Private Function Leer(ByVal ParamArray lineas() As String) As Tuple(Of Boolean, InventarioSelectivoDS.ConteoDTDataTable)
        Dim ruta As String = Path.GetTempFileName()
        Try
            File.WriteAllLines(ruta, lineas)
            Dim conteo As New InventarioSelectivoDS.ConteoDTDataTable
            Dim resultado As Boolean = selectivo.leerArchivoElectronico(ruta, conteo)
            Return Tuple.Create(resultado, conteo)
        Finally
            File.Delete(ruta)
        End Try
    End Function

    <Fact>
    Public Sub LecturaDelConteoAcomodaCadaFormaDeLinea()
        Dim r = Leer("7501, 3", "7502,4,12.50", "7503,5,L01,31/12/2027", "7504,6,9.10,L02,30/06/2028")
        Assert.True(r.Item1)
        Dim c = r.Item2
        Assert.Equal(4, c.Rows.Count)
        Assert.Equal("7501", c(0).codigoRelacionado)
        Assert.Equal("3", c(0).cantidad)
        Assert.Equal(1S, c(0).unidad)
        Assert.Equal("12.50", c(1).costo)
        Assert.Equal("", c(2).costo)
        Assert.Equal("L01", c(2).numeroLote)
        Assert.Equal("31/12/2027", c(2).fechaCaducidad)
        Assert.Equal("9.10", c(3).costo)
        Assert.Equal("L02", c(3).numeroLote)
    End Sub

    <Fact>
    Public Sub LecturaDelConteoSeDetieneEnLineaInvalida()
        ' Una línea sin coma detiene la lectura; lo leído antes se queda.
        Dim r = Leer("7501,3", "7502", "7503,5")
        Assert.False(r.Item1)
        Assert.Equal(1, r.Item2.Rows.Count)
        ' Seis campos tampoco se aceptan, ni un archivo vacío o inexistente.
        Assert.False(Leer("1,2,3,4,5,6").Item1)
        Assert.False(Leer().Item1)
        Assert.False(selectivo.leerArchivoElectronico(Path.Combine(Path.GetTempPath(), "no-existe-conteo.txt"), New InventarioSelectivoDS.ConteoDTDataTable))
    End Sub

End Class

''' <summary>
''' Ajustes y toma de inventario contra la base, por las clases de 010 como las unen sus pantallas.
''' </summary>
Public Class InventariosBDTest

    Private Function Ajustar(ByVal datos As DatosPrueba, ByVal cn As Torvavan.ConexionSQL.Conexion, ByVal tipo As Inventarios.TipoMovimiento,
                             ByVal cantidad As Double, Optional ByVal lotes As InventariosLoteDS.ExistenciasLoteDTDataTable = Nothing) As Boolean
        ' lo que hace invFrmAjustes al guardar: todo en una transacción
        Dim productos As New InventariosDS.MovimientosInventarioDetDTDataTable
        productos.AddMovimientosInventarioDetDTRow(datos.Producto, datos.Codigo, 1, cantidad, 40)
        Dim inv As New Inventarios(cn)
        cn.BeginTran()
        Try
            Dim resultado As Boolean = inv.GuardaMovimientosDeInventario(DatosPrueba.Sucursal, tipo, "ADMIN", "PRUEBA " & datos.Producto, productos,
                If(lotes, New InventariosLoteDS.ExistenciasLoteDTDataTable),
                If(tipo = Inventarios.TipoMovimiento.AjusteEntrada, InventariosLote.uTipoMovimiento.entrada, InventariosLote.uTipoMovimiento.salida))
            cn.CommitTran()
            Return resultado
        Catch
            cn.RollbackTran()
            Throw
        End Try
    End Function

    <Fact>
    Public Sub AjusteMueveExistenciaYEscribeSuMovimiento()
        Using datos As New DatosPrueba()
            Dim cn As Torvavan.ConexionSQL.Conexion = datos.NuevaConexion()
            Assert.True(Ajustar(datos, cn, Inventarios.TipoMovimiento.AjusteEntrada, 12))
            Assert.True(Ajustar(datos, cn, Inventarios.TipoMovimiento.AjusteSalida, 5))
            Assert.Equal(7D, datos.Existencia())

            ' el kardex del producto: entrada de 12 y salida de 5, con la existencia que dejó cada una
            Dim inv As New Inventarios(cn)
            Dim respuesta As Inventarios.RespuestaTraerDatos
            Dim kardex As DataTable = inv.ConsultaMovimientos(DatosPrueba.Sucursal, datos.Producto, Today, Today, 0,
                                                                      Inventarios.TraeDatosInventario.MovimientosUnProducto, respuesta)
            Assert.Equal(Inventarios.RespuestaTraerDatos.TodoOK, respuesta)
            Assert.Equal(2, kardex.Rows.Count)
            Assert.Equal(12D, CDec(kardex.Rows(0)("Entrada")))
            Assert.Equal(5D, CDec(kardex.Rows(1)("Salida")))
            Assert.Equal(7D, CDec(kardex.Rows(1)("Existencia")))

            ' y los dos ajustes salen en su reporte con sus observaciones
            Dim reporte As New InventariosDS.ReporteAjustesDTDataTable
            Assert.True(inv.ReporteAjustes(reporte, Today, Today, DatosPrueba.Sucursal, 0, 3))
            Assert.Equal(2, reporte.Select("observaciones = 'PRUEBA " & datos.Producto & "'").Length)
        End Using
    End Sub

    <Fact>
    Public Sub SalidaMayorQueElLoteSeRechazaConSuMensajeYNoMueveNada()
        Using datos As New DatosPrueba(True)
            Dim cn As Torvavan.ConexionSQL.Conexion = datos.NuevaConexion()
            Dim lote As String = "L" & datos.Producto
            Dim lotes As New InventariosLoteDS.ExistenciasLoteDTDataTable
            lotes.AddExistenciasLoteDTRow(datos.Producto, datos.Codigo, DatosPrueba.Sucursal, lote, Today.AddMonths(6), 3)
            Assert.True(Ajustar(datos, cn, Inventarios.TipoMovimiento.AjusteEntrada, 3, lotes))

            lotes = New InventariosLoteDS.ExistenciasLoteDTDataTable
            lotes.AddExistenciasLoteDTRow(datos.Producto, datos.Codigo, DatosPrueba.Sucursal, lote, Today.AddMonths(6), 4)
            Dim ex As Exception = Assert.ThrowsAny(Of Exception)(Function() Ajustar(datos, cn, Inventarios.TipoMovimiento.AjusteSalida, 4, lotes))
            Assert.Contains("no tiene existencia suficiente para la salida", ex.GetBaseException().Message)
            Assert.Equal(3D, datos.Existencia())
            Dim lotesProducto As New InventariosLote(cn)
            Assert.True(lotesProducto.fillData(datos.Producto, datos.Codigo, DatosPrueba.Sucursal, lote, Today.AddMonths(6)))
            Assert.Equal(3.0, lotesProducto.prExistenciaActual)
        End Using
    End Sub

    <Fact>
    Public Sub TomaDeInventarioCerradaDejaLaExistenciaContada()
        Using datos As New DatosPrueba()
            Dim cn As Torvavan.ConexionSQL.Conexion = datos.NuevaConexion()
            Assert.True(Ajustar(datos, cn, Inventarios.TipoMovimiento.AjusteEntrada, 10))
            Dim folio As String = "T" & datos.Producto

            ' el listado con su renglón, como lo guarda invFrmTomaInventario
            Dim selectivo As New InventarioSelectivo(cn)
            selectivo.AddItem(folio, DatosPrueba.Sucursal, "Departamento : PRUEBA", Now, "D", 0, 0, datos.Departamento, Now, Now, 4, "V")
            Assert.True(selectivo.Guardar(True))
            selectivo.AddItemDetalle(folio, datos.Producto, datos.Codigo, 1, CDec(datos.Existencia()), 0, False, "", New Date(1900, 1, 1))
            Assert.True(selectivo.GuardarDetalle(True))

            ' se carga el listado pendiente, se cuentan 7 y se cierra: el ajuste es la diferencia
            Dim ds As New InventarioSelectivoDS
            selectivo.fnFillDataListados(folio, DatosPrueba.Sucursal, 0, Now, Now, Today.Year.ToString, 4, ds)
            Assert.Equal(1, ds.invListadosInventarioDetDT.Rows.Count)
            Dim renglon As InventarioSelectivoDS.invListadosInventarioDetDTRow = ds.invListadosInventarioDetDT(0)
            Assert.Equal(10D, renglon.existenciaTeorica)
            ' invFrmTomaInventario lee encabezado y renglón con sus accesores: el listado por departamento no
            ' guarda precios ni periodo, y el renglón sin lote compara su caducidad con ""
            Assert.Equal("", renglon.fechaCaducidad)
            Dim encabezados As New InventarioSelectivoDS
            selectivo.fnFillDataListados("", DatosPrueba.Sucursal, 0, Now, Now, Today.Year.ToString, 1, encabezados)
            Dim encabezado As InventarioSelectivoDS.invListadosInventarioCabDTRow = CType(encabezados.invListadosInventarioCabDT.Select("folioListado = '" & folio & "'")(0), InventarioSelectivoDS.invListadosInventarioCabDTRow)
            Assert.Equal(0.0, CDbl(encabezado.precioInicial))
            Assert.Equal(encabezado.fecha, encabezado.fechaInicial)
            renglon.existenciaFisica = 7
            Dim inv As New Inventarios(cn)
            cn.BeginTran()
            Assert.True(inv.AfectarInventario("M" & datos.Producto, renglon.codigoProducto, DatosPrueba.Sucursal, Now, Inventarios.TipoMovimiento.Salidas,
                                                      folio, renglon.codigoRelacionado, 1, (renglon.existenciaTeorica - renglon.existenciaFisica) * renglon.unidad,
                                                      renglon.costoPromedio, "ADMIN"))
            cn.CommitTran()
            selectivo.eliminarListados(folio)

            Assert.Equal(7D, datos.Existencia())
            ds = New InventarioSelectivoDS
            selectivo.fnFillDataListados("", DatosPrueba.Sucursal, 0, Now, Now, Today.Year.ToString, 3, ds)
            Assert.Empty(ds.invListadosInventarioCabDT.Select("folioListado = '" & folio & "'"))
        End Using
    End Sub

    ''' <summary>
    ''' El conteo capturado de un renglón sin lote se guarda como lo deja invFrmTomaInventario
    ''' (AfectaListadoDet con los renglones cambiados).
    ''' </summary>
    <Fact>
    Public Sub ConteoCapturadoDeRenglonSinLoteSeGuarda()
        Using datos As New DatosPrueba()
            Dim cn As Torvavan.ConexionSQL.Conexion = datos.NuevaConexion()
            Assert.True(Ajustar(datos, cn, Inventarios.TipoMovimiento.AjusteEntrada, 10))
            Dim folio As String = "C" & datos.Producto
            Dim selectivo As New InventarioSelectivo(cn)
            selectivo.AddItem(folio, DatosPrueba.Sucursal, "Departamento : PRUEBA", Now, "D", 0, 0, datos.Departamento, Now, Now, 4, "V")
            Assert.True(selectivo.Guardar(True))
            selectivo.AddItemDetalle(folio, datos.Producto, datos.Codigo, 1, CDec(datos.Existencia()), 0, False, "", New Date(1900, 1, 1))
            Assert.True(selectivo.GuardarDetalle(True))

            Dim ds As New InventarioSelectivoDS
            selectivo.fnFillDataListados(folio, DatosPrueba.Sucursal, 0, Now, Now, Today.Year.ToString, 4, ds)
            ds.invListadosInventarioDetDT(0).existenciaFisica = 7
            Assert.True(selectivo.AfectaListadoDet(InventarioSelectivo.uTipoActualizacion.Actualizar, 1, ds.invListadosInventarioDetDT))

            ds = New InventarioSelectivoDS
            selectivo.fnFillDataListados(folio, DatosPrueba.Sucursal, 0, Now, Now, Today.Year.ToString, 4, ds)
            Assert.Equal(7D, CDec(ds.invListadosInventarioDetDT(0).existenciaFisica))
            selectivo.eliminarListados(folio)
        End Using
    End Sub

    ''' <summary>
    ''' Una salida de lote mayor que su existencia, guardada con la transacción de InventariosLote, se
    ''' rechaza y no deja esa transacción abierta en la conexión.
    ''' </summary>
    <Fact>
    Public Sub SalidaDeLoteRechazadaNoDejaAbiertaSuTransaccion()
        Using datos As New DatosPrueba(True)
            Dim cn As Torvavan.ConexionSQL.Conexion = datos.NuevaConexion()
            Dim lote As String = "L" & datos.Producto
            Dim lotes As New InventariosLoteDS.ExistenciasLoteDTDataTable
            lotes.AddExistenciasLoteDTRow(datos.Producto, datos.Codigo, DatosPrueba.Sucursal, lote, Today.AddMonths(6), 3)
            Assert.True(Ajustar(datos, cn, Inventarios.TipoMovimiento.AjusteEntrada, 3, lotes))

            Dim salida As New InventariosLote(cn)
            salida.prDTinventariosLotes.AddExistenciasLoteDTRow(datos.Producto, datos.Codigo, DatosPrueba.Sucursal, lote, Today.AddMonths(6), 4)
            Dim mensaje As String = ""
            Assert.False(salida.Guardar(True, InventariosLote.uTipoMovimiento.salida, "S" & datos.Producto, mensaje))
            Assert.Contains("no tiene existencia suficiente para la salida", mensaje)
            Assert.Null(cn.Transaccion)
        End Using
    End Sub

    ''' <summary>
    ''' La salida de un lote que nunca entró (sin renglón de existencia) se rechaza como la que no
    ''' alcanza: con su mensaje y sin movimiento del lote.
    ''' </summary>
    <Fact>
    Public Sub SalidaDeLoteSinExistenciaSeRechazaComoLaQueNoAlcanza()
        Using datos As New DatosPrueba(True)
            Dim cn As Torvavan.ConexionSQL.Conexion = datos.NuevaConexion()
            Dim salida As New InventariosLote(cn)
            salida.prDTinventariosLotes.AddExistenciasLoteDTRow(datos.Producto, datos.Codigo, DatosPrueba.Sucursal, "L" & datos.Producto, Today.AddMonths(6), 2)
            Dim mensaje As String = ""
            Assert.False(salida.Guardar(True, InventariosLote.uTipoMovimiento.salida, "S" & datos.Producto, mensaje))
            Assert.Contains("no tiene existencia suficiente para la salida", mensaje)
            Assert.Equal(0L, CLng(datos.Ejecutar("SELECT COUNT(*) FROM invMovimientosInventarioGeneralLote WHERE codigoProducto = @p", "@p", datos.Producto)))
        End Using
    End Sub

End Class
