Imports System.Data.SqlClient
Imports Torvavan.ConexionSQL

' Las pruebas de base de datos comparten folios y existencias: corren una tras otra
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Producto, código de barras y proveedor propios de una prueba en la base que sirve el suplente de
''' SQL Server (build-and-test.sh); al terminar se borran junto con lo que la prueba movió de ellos.
''' </summary>
Public Class DatosPrueba
    Implements IDisposable

    Public Const Servidor As String = "127.0.0.1"
    Public Const Sucursal As Integer = 1
    Public ReadOnly Producto As Integer
    Public ReadOnly Proveedor As Integer
    Public ReadOnly Codigo As String
    Public ReadOnly Departamento As Integer

    Public Sub New(Optional ByVal conLote As Boolean = False)
        Dim azar As New Random()
        ' InventariosLote manda el producto como SmallMoney: el código cabe en ese rango
        Producto = 150000 + azar.Next(49999)
        Proveedor = 900000 + azar.Next(99999)
        Departamento = 900 + azar.Next(99)
        Codigo = "99" & Producto.ToString & "01"
        ' La configuración crea al Administrador la primera vez, como el acceso al programa; dentro de
        ' la transacción de una compra ya no podría
        Dim configuracion As New ModuloCatalogos.ConfiguracionGeneral(NuevaConexion())
        Ejecutar("INSERT INTO catDepartamentosCat (codigoDepartamento, descripcionDepartamento, diasInventario) VALUES (@d, 'PRUEBA COMPRAS', 30)",
                 "@d", Departamento)
        Ejecutar("INSERT INTO catProductosCat (codigoProducto, descripcionProducto, estatus, gravaIVA, codigoFamilia, codigoSubFamilia, " &
                 "codigoSsbFamilia, codigoSssFamilia, tipoProducto, codigoClasificacionSSA, sinDescuento, sinDevolucion, descomponerPastillero, " &
                 "paquete, tiempoAire, tipoPrecio, precioFinalVenta, precioPublicoVenta, precioFarmaciaCompra, ultimoCosto, recalcularOptimo, " &
                 "codigoDepartamento, caducidad) VALUES (@p, 'PRODUCTO DE PRUEBA', 'A', 0, '', '', '', '', 'U', '', 0, 0, 0, 0, 0, 'P', " &
                 "100, 100, 50, 50, 1, @d, @c)", "@p", Producto, "@d", Departamento, "@c", If(conLote, 1, 0))
        Ejecutar("INSERT INTO catProductosCodigosCat (codigoProducto, codigoRelacionado, renglon, unidad, codigoPedido) VALUES (@p, @c, 1, 1, 0)",
                 "@p", Producto, "@c", Codigo)
        Ejecutar("INSERT INTO catProveedoresCat (codigoProveedor, nombreProveedor, aliasProveedor, RFC, fechaAlta, estatus, tipoProveedor, saldo, " &
                 "importeNotasCredito) VALUES (@p, 'PROVEEDOR DE PRUEBA', '', 'XAXX010101000', NOW(), 'A', 1, 0, 0)", "@p", Proveedor)
    End Sub

    Public Function NuevaConexion() As Conexion
        Return New Conexion(Servidor, "BDBelvoVioDesarrollo", "sa", "suplente")
    End Function

    ''' <summary>
    ''' Una sentencia con sus parámetros (nombre, valor, ...) y el primer valor que devuelva
    ''' </summary>
    Public Function Ejecutar(ByVal sentencia As String, ByVal ParamArray parametros() As Object) As Object
        Using cn As New SqlConnection("Data Source=" & Servidor & ";Initial Catalog=BDBelvoVioDesarrollo;User ID=sa;Password=suplente")
            cn.Open()
            Using cmd As New SqlCommand(sentencia, cn)
                For i As Integer = 0 To parametros.Length - 1 Step 2
                    cmd.Parameters.AddWithValue(CStr(parametros(i)), parametros(i + 1))
                Next
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    Public Function Existencia() As Decimal
        Return CDec(Ejecutar("SELECT existenciaActual FROM invExistencias WHERE codigoProducto = @p AND codigoSucursal = @s ORDER BY periodo DESC",
                             "@p", Producto, "@s", Sucursal))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Ejecutar("DELETE FROM invMovimientosInventarioCab WHERE folioMovimiento IN (SELECT folioMovimiento FROM invMovimientosInventarioDet " &
                 "WHERE codigoProducto = @p)", "@p", Producto)
        Ejecutar("DELETE FROM invListadoTomaInventarioCab WHERE folioListado IN (SELECT folioListado FROM invListadoTomaInventarioDet " &
                 "WHERE codigoProducto = @p)", "@p", Producto)
        For Each tabla As String In {"comComprasDet", "comDevolucionesDet", "comBonificacionesNCDet", "invExistencias", "invExistenciasLote",
                                     "invMovimientosInventarioGeneral", "invMovimientosInventarioGeneralLote", "invMovimientosInventarioDet",
                                     "invListadoTomaInventarioDet", "pedPedidosDet", "catProductosProveedoresBonificacionNC",
                                     "catProductosCodigosCat", "catProductosCat"}
            Ejecutar("DELETE FROM " & tabla & " WHERE codigoProducto = @p", "@p", Producto)
        Next
        For Each tabla As String In {"comComprasCab", "comDevolucionesCab", "comBonificacionesNCCab", "comPagos", "cxpNotasCredito",
                                     "pedPedidosCab", "catProveedoresCat"}
            Ejecutar("DELETE FROM " & tabla & " WHERE codigoProveedor = @p", "@p", Proveedor)
        Next
        Ejecutar("DELETE FROM conResumenDiarioMovimientos WHERE codigoRelacionado = @c", "@c", Codigo)
        Ejecutar("DELETE FROM catDepartamentosCat WHERE codigoDepartamento = @d", "@d", Departamento)
    End Sub
End Class
