Imports System.Data.SqlClient
Imports ModuloCatalogos
Imports Torvavan.ConexionSQL

''' <summary>
''' Catálogos de productos, clientes y proveedores contra la base (el suplente de SQL Server que
''' levanta build-and-test.sh), por las clases de 008 como las usan sus pantallas. Cada prueba da
''' de alta sus propios renglones con un sufijo único y los borra al terminar.
''' </summary>
Public Class CatalogosBDTests

    Private ReadOnly sufijo As String = (DateTime.Now.Ticks Mod 100000000).ToString("00000000")

    ''' <summary>
    ''' Sentencia directa para preparar y limpiar lo que los catálogos no borran (departamentos,
    ''' laboratorios, mensajes); los valores van como parámetros @p0, @p1...
    ''' </summary>
    Private Shared Function Ejecutar(ByVal sentencia As String, ParamArray valores() As Object) As Object
        Using cn As New SqlConnection("Server=127.0.0.1;Database=BDBelvoVioDesarrollo;User ID=sa;Password=suplente")
            cn.Open()
            Using cmd As New SqlCommand(sentencia, cn)
                For i As Integer = 0 To valores.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, valores(i))
                Next
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Un proveedor dado de alta por Proveedores, como lo guarda su catálogo.
    ''' </summary>
    Private Function AltaProveedor(ByVal nombre As String) As Integer
        Dim proveedores As New Proveedores(NuevaConexion())
        proveedores.addItem()
        proveedores(Proveedores.campo.nombreProveedor) = nombre
        proveedores(Proveedores.campo.aliasProveedor) = "ALIAS " & sufijo
        proveedores(Proveedores.campo.RFC) = "PRO" & sufijo
        proveedores(Proveedores.campo.estatus) = "A"
        proveedores(Proveedores.campo.tipoProveedor) = 1
        proveedores(Proveedores.campo.diasCredito) = 30
        Assert.True(proveedores.Guardar(True))
        Return CInt(proveedores(Proveedores.campo.codigoProveedor))
    End Function

    ''' <summary>
    ''' Un producto con dos códigos (el de la pieza y uno de caja de 10), como lo arma Guardar de
    ''' catFrmABCdeProductos: precio público 100, precio uno 90, precio dos 80, costo 60.
    ''' </summary>
    Private Function AltaProducto(ByVal codigo As String, Optional ByVal departamento As Object = Nothing,
                                  Optional ByVal laboratorio As Object = Nothing, Optional ByVal mensaje As String = "",
                                  Optional ByVal proveedor As Integer = 0) As Productos
        Dim productos As New Productos(NuevaConexion())
        productos.addItem()
        productos(Productos.campo.descripcionProducto) = "PRODUCTO " & codigo
        productos(Productos.campo.estatus) = "A"
        productos(Productos.campo.gravaIVA) = True
        productos(Productos.campo.tipoProducto) = "U"
        If departamento IsNot Nothing Then productos(Productos.campo.codigoDepartamento) = departamento
        If laboratorio IsNot Nothing Then productos(Productos.campo.codigoLaboratorio) = laboratorio
        productos(Productos.campo.precioPublicoVenta) = "100.00"
        productos(Productos.campo.precioFinalVenta) = "90.00"
        productos(Productos.campo.precioEspecialVenta) = "80.00"
        productos(Productos.campo.ultimoCosto) = "60.00"
        productos(Productos.campo.codigoMensaje) = mensaje
        productos(Productos.campo.seguimiento) = True
        productos(Productos.campo.caducidad) = True
        productos.prProductosCodigosDT.AddProductosCodigosDTRow(0, codigo, 1, 1, True)
        productos.prProductosCodigosDT.AddProductosCodigosDTRow(0, codigo & "9", 2, 10, False)
        If proveedor <> 0 Then productos.prProductosProveedoresCodigosDT.AddProveedoresCodigosDTRow(0, proveedor, "P-" & sufijo)
        Assert.True(productos.Guardar(True))
        Return productos
    End Function

    <Fact>
    Public Sub ProductoConCodigosProveedorYMensajeSeLeeCompletoYSeBorra()
        Dim codigo As String = "75" & sufijo
        Dim departamento As Integer = CInt(Ejecutar("SELECT IFNULL(MAX(codigoDepartamento), 0) + 1 FROM catDepartamentosCat"))
        Dim laboratorio As Integer = CInt(Ejecutar("SELECT IFNULL(MAX(codigoLaboratorio), 0) + 1 FROM catLaboratoriosCat"))
        Dim mensajeClave As String = "M" & sufijo.Substring(1)
        Dim proveedor As Integer = AltaProveedor("PROVEEDOR " & sufijo)
        Try
            Dim departamentos As New Departamentos(NuevaConexion())
            departamentos.GuardarDatos(departamento, "DEPTO " & sufijo, 15)
            Dim laboratorios As New Laboratorios(NuevaConexion())
            laboratorios.GuardarDatos(laboratorio, "LAB " & sufijo)
            Dim alta As New Productos(NuevaConexion())
            alta.GuardarDatos(mensajeClave, "VENDER CON RECETA " & sufijo)

            Dim guardado As Productos = AltaProducto(codigo, departamento, laboratorio, mensajeClave, proveedor)
            Dim codigoProducto As Integer = CInt(guardado(Productos.campo.codigoProducto))
            Assert.True(codigoProducto > 0)

            ' Por código de barras (el de la caja lleva al mismo producto), por código y por descripción
            Dim leido As New Productos(NuevaConexion())
            Assert.True(leido.fillData(codigo & "9"))
            Assert.Equal(codigoProducto, CInt(leido(Productos.campo.codigoProducto)))
            Assert.True(leido.fillData(codigoProducto))
            Assert.Equal("PRODUCTO " & codigo, leido(Productos.campo.descripcionProducto))
            Assert.Equal(departamento, CInt(leido(Productos.campo.codigoDepartamento)))
            Assert.Equal(laboratorio, CInt(leido(Productos.campo.codigoLaboratorio)))
            Assert.Equal(mensajeClave, leido(Productos.campo.codigoMensaje))
            Assert.Equal(100D, CDec(leido(Productos.campo.precioPublicoVenta)))
            Assert.Equal(90D, CDec(leido(Productos.campo.precioFinalVenta)))
            Assert.Equal(80D, CDec(leido(Productos.campo.precioEspecialVenta)))
            Assert.Equal(60D, CDec(leido(Productos.campo.ultimoCosto)))
            Assert.True(CBool(leido(Productos.campo.caducidad)))
            Assert.Equal(2, leido.prProductosCodigosDT.Rows.Count)
            Assert.Equal(10, CInt(leido.prProductosCodigosDT.Select("codigoRelacionado = '" & codigo & "9'")(0)("unidad")))
            Assert.True(New Productos(NuevaConexion()).fillDataDescripcion("PRODUCTO " & codigo))
            Dim proveedoresCodigos As New ProductosDS.ProveedoresCodigosDTDataTable
            Assert.True(leido.FillDataProveedoresCodigos(codigoProducto, proveedoresCodigos))
            Assert.Equal(proveedor, proveedoresCodigos(0).codigoProveedor)
            Assert.Equal("P-" & sufijo, proveedoresCodigos(0).codigoProductoProveedor)
            Assert.True(leido.fillDataComboMensaje())
            Assert.Single(leido.prProductosMensajesDT.Select("codigoMensaje = '" & mensajeClave & "'"))

            ' Un cambio vuelve a escribir los códigos: el de la caja se quita
            leido.prUnRegistro(Productos.campo.precioFinalVenta) = "85.00"
            leido.prProductosCodigosDT.Rows.Remove(leido.prProductosCodigosDT.Select("codigoRelacionado = '" & codigo & "9'")(0))
            Assert.True(leido.Guardar(True))
            Dim cambiado As New Productos(NuevaConexion())
            Assert.True(cambiado.fillData(codigo))
            Assert.Equal(85D, CDec(cambiado(Productos.campo.precioFinalVenta)))
            Assert.Equal(1, cambiado.prProductosCodigosDT.Rows.Count)
            Assert.False(New Productos(NuevaConexion()).fillData(codigo & "9"))

            ' La baja quita el producto con sus códigos y sus códigos de proveedor
            cambiado.prProductosDT.Rows(0).Delete()
            Assert.True(cambiado.Guardar(True))
            Assert.False(New Productos(NuevaConexion()).fillData(codigoProducto))
            Assert.False(New Productos(NuevaConexion()).fillData(codigo))
            Assert.Equal(0L, CLng(Ejecutar("SELECT COUNT(*) FROM catProductosCodigosCat WHERE codigoProducto = @p0", codigoProducto)))
            Assert.Equal(0L, CLng(Ejecutar("SELECT COUNT(*) FROM catProductosProveedoresCodigosCat WHERE codigoProducto = @p0", codigoProducto)))
        Finally
            Ejecutar("DELETE FROM catProductosCodigosCat WHERE codigoRelacionado LIKE @p0", "75" & sufijo & "%")
            Ejecutar("DELETE FROM catProductosCat WHERE descripcionProducto = @p0", "PRODUCTO " & codigo)
            Ejecutar("DELETE FROM catProductosMensajesCat WHERE codigoMensaje = @p0", mensajeClave)
            Ejecutar("DELETE FROM catDepartamentosCat WHERE codigoDepartamento = @p0", departamento)
            Ejecutar("DELETE FROM catLaboratoriosCat WHERE codigoLaboratorio = @p0", laboratorio)
            Ejecutar("DELETE FROM catProveedoresCat WHERE codigoProveedor = @p0", proveedor)
        End Try
    End Sub

    ''' <summary>
    ''' Como la rejilla del catálogo: la caja y el código del proveedor se marcan borrados en las
    ''' tablas cargadas y el producto se guarda sin ellos.
    ''' </summary>
    <Fact>
    Public Sub ProductoConCodigosMarcadosBorradosSeGuardaSinEllos()
        Dim codigo As String = "77" & sufijo
        Dim proveedor As Integer = AltaProveedor("PROVEEDOR CODIGOS " & sufijo)
        Dim codigoProducto As Integer = CInt(AltaProducto(codigo, 1, 1, proveedor:=proveedor)(Productos.campo.codigoProducto))
        Try
            Dim leido As New Productos(NuevaConexion())
            Assert.True(leido.fillData(codigoProducto))
            Dim proveedoresCodigos As New ProductosDS.ProveedoresCodigosDTDataTable
            Assert.True(leido.FillDataProveedoresCodigos(codigoProducto, proveedoresCodigos))
            leido.prProductosProveedoresCodigosDT = proveedoresCodigos
            leido.prUnRegistro(Productos.campo.precioFinalVenta) = "85.00"
            leido.prProductosCodigosDT.Select("codigoRelacionado = '" & codigo & "9'")(0).Delete()
            proveedoresCodigos(0).Delete()
            Assert.True(leido.Guardar(True))

            Assert.True(New Productos(NuevaConexion()).fillData(codigo))
            Assert.False(New Productos(NuevaConexion()).fillData(codigo & "9"))
            Assert.False(leido.FillDataProveedoresCodigos(codigoProducto, New ProductosDS.ProveedoresCodigosDTDataTable))
        Finally
            Ejecutar("DELETE FROM catProductosCodigosCat WHERE codigoProducto = @p0", codigoProducto)
            Ejecutar("DELETE FROM catProductosProveedoresCodigosCat WHERE codigoProducto = @p0", codigoProducto)
            Ejecutar("DELETE FROM catProductosCat WHERE codigoProducto = @p0", codigoProducto)
            Ejecutar("DELETE FROM catProveedoresCat WHERE codigoProveedor = @p0", proveedor)
        End Try
    End Sub

    ''' <summary>
    ''' El listado del catálogo (sucursal 1, público en general) dice si trajo productos, y el de las
    ''' pantallas avisa cuando no se pudo consultar, aquí con una conexión que nunca se configuró.
    ''' </summary>
    <Fact>
    Public Sub ListadoDeProductosDiceSiCargoYAvisaSiNoPudo()
        Dim codigo As String = "78" & sufijo
        Dim codigoProducto As Integer = CInt(AltaProducto(codigo)(Productos.campo.codigoProducto))
        Try
            Dim catalogo As New Productos(NuevaConexion())
            Assert.True(catalogo.fillDataListado(1, 1, 2))
            Assert.Single(catalogo.prProductosListadoDT.Select("codigoProducto = " & codigoProducto))

            Dim listado As New ProductosDS.ListadoConsultaDTDataTable
            Assert.ThrowsAny(Of Exception)(Sub() Call New Productos(New Conexion()).FillDataListadoProductos(0, 1, 1, listado, 1))
        Finally
            Ejecutar("DELETE FROM catProductosCodigosCat WHERE codigoProducto = @p0", codigoProducto)
            Ejecutar("DELETE FROM catProductosCat WHERE codigoProducto = @p0", codigoProducto)
        End Try
    End Sub

    <Fact>
    Public Sub ClienteConInformacionDeCreditoSeGuardaSeLeeSeCambiaYSeBorra()
        Dim nombre As String = "CLIENTE " & sufijo
        Dim codigoCliente As Integer = 0
        Try
            Dim clientes As New Clientes(NuevaConexion())
            clientes.addItem()
            clientes(Clientes.campo.nombreCliente) = nombre
            clientes(Clientes.campo.RFC) = "CLI" & sufijo
            clientes(Clientes.campo.estatus) = "A"
            clientes(Clientes.campo.tipoPrecio) = 1
            clientes(Clientes.campo.correoElectronico) = "cliente" & sufijo & "@correo.mx"
            clientes.prInformacionCredito(Clientes.credito.limiteCredito) = 5000
            clientes.prInformacionCredito(Clientes.credito.diasCredito) = 30
            clientes.prInformacionCredito(Clientes.credito.descuentoGeneral) = 5
            clientes.prInformacionCredito(Clientes.credito.limitarCredito) = True
            Assert.True(clientes.Guardar(True))
            codigoCliente = CInt(clientes(Clientes.campo.codigoCliente))
            Assert.True(codigoCliente > Clientes.uOrdenamiento.Ninguno)

            Dim leido As New Clientes(NuevaConexion())
            Assert.True(leido.FillData(codigoCliente, 1))
            Assert.Equal(nombre, leido(Clientes.campo.nombreCliente))
            Assert.Equal(1, CInt(leido(Clientes.campo.tipoPrecio)))
            Assert.Equal(5000.0, CDbl(leido.prInformacionCredito(Clientes.credito.limiteCredito)))
            Assert.Equal(30, CInt(leido.prInformacionCredito(Clientes.credito.diasCredito)))
            Assert.Equal(5.0, CDbl(leido.prInformacionCredito(Clientes.credito.descuentoGeneral)))
            Assert.True(CBool(leido.prInformacionCredito(Clientes.credito.limitarCredito)))
            Assert.Equal(0.0, CDbl(leido.prInformacionCredito(Clientes.credito.saldo)))
            Assert.Equal(5000.0, leido.creditoDisponible(codigoCliente))
            Assert.True(New Clientes(NuevaConexion()).FillData("CLI" & sufijo))

            ' Cambiar sólo los datos del cliente deja su crédito como estaba
            leido(Clientes.campo.telefono) = "555" & sufijo
            Assert.True(leido.Guardar(True))
            Dim cambiado As New Clientes(NuevaConexion())
            Assert.True(cambiado.FillData(nombre, 1))
            Assert.Equal("555" & sufijo, cambiado(Clientes.campo.telefono))
            Assert.Equal(5000.0, CDbl(cambiado.prInformacionCredito(Clientes.credito.limiteCredito)))

            cambiado.ldtGeneral.Rows(0).Delete()
            Assert.True(cambiado.Guardar(True))
            Assert.False(New Clientes(NuevaConexion()).FillDataPorNombre(nombre, 1))
            Assert.Equal(0L, CLng(Ejecutar("SELECT COUNT(*) FROM catClientesInformacionCredito WHERE codigoCliente = @p0", codigoCliente)))
        Finally
            Ejecutar("DELETE FROM catClientesInformacionCredito WHERE codigoCliente = @p0", codigoCliente)
            Ejecutar("DELETE FROM catClientesCat WHERE nombreCliente = @p0", nombre)
        End Try
    End Sub

    <Fact>
    Public Sub ProveedorSeGuardaYSeEncuentraPorCodigoNombreYListado()
        Dim nombre As String = "PROVEEDOR " & sufijo
        Dim codigoProveedor As Integer = AltaProveedor(nombre)
        Try
            Dim porCodigo As New Proveedores(NuevaConexion())
            Assert.True(porCodigo.FillData(codigoProveedor))
            Assert.Equal(nombre, porCodigo(Proveedores.campo.nombreProveedor))
            Assert.Equal(30, CInt(porCodigo(Proveedores.campo.diasCredito)))
            Dim porNombre As New Proveedores(NuevaConexion())
            Assert.True(porNombre.FillData(nombre))
            Assert.Equal(codigoProveedor, CInt(porNombre(Proveedores.campo.codigoProveedor)))
            Dim listado As New Proveedores(NuevaConexion())
            Assert.True(listado.FillDataListado())
            Assert.Equal("ACTIVO", listado.prListadoDT.Select("codigoProveedor = " & codigoProveedor)(0)("estatus"))

            porCodigo.ldtGeneral.Rows(0).Delete()
            Assert.True(porCodigo.Guardar(True))
            Assert.False(New Proveedores(NuevaConexion()).FillData(codigoProveedor))
        Finally
            Ejecutar("DELETE FROM catProveedoresCat WHERE codigoProveedor = @p0", codigoProveedor)
        End Try
    End Sub

    ''' <summary>
    ''' La venta empieza con el público en general de la semilla (cajFrmCapturaVentas), de contado.
    ''' </summary>
    <Fact>
    Public Sub VentaEmpiezaConElPublicoEnGeneral()
        Dim clientes As New Clientes(NuevaConexion())
        Assert.True(clientes.FillData(Clientes.uOrdenamiento.Ninguno, 1))
        Assert.Equal("C", clientes(Clientes.campo.tipoVenta))
    End Sub

    ''' <summary>
    ''' Precio uno para un cliente con ese tipo de precio; el precio dos desde la cantidad de la caja
    ''' (por volumen); a crédito, el descuento general del cliente cuando da menos; un producto sin
    ''' descuento se vende al precio público.
    ''' </summary>
    <Fact>
    Public Sub PrecioVentaSigueAlClienteLaCantidadYElCredito()
        Dim codigo As String = "76" & sufijo
        Dim nombre As String = "CLIENTE PRECIO " & sufijo
        Dim producto As Productos = AltaProducto(codigo)
        Dim codigoProducto As Integer = CInt(producto(Productos.campo.codigoProducto))
        Dim codigoCliente As Integer = 0
        Try
            ' Sin mensaje se guarda vacío, como lo manda la pantalla: la caja lo lee como texto
            Dim leido As New Productos(NuevaConexion())
            Assert.True(leido.fillData(codigo))
            Assert.Equal("", CStr(leido(Productos.campo.codigoMensaje)))

            Dim clientes As New Clientes(NuevaConexion())
            clientes.addItem()
            clientes(Clientes.campo.nombreCliente) = nombre
            clientes(Clientes.campo.estatus) = "A"
            clientes(Clientes.campo.tipoPrecio) = 1
            clientes.prInformacionCredito(Clientes.credito.descuentoGeneral) = 25
            Assert.True(clientes.Guardar(True))
            codigoCliente = CInt(clientes(Clientes.campo.codigoCliente))

            Dim descuento As Double, margen As Boolean, volumen As Boolean
            Dim precios As New Productos(NuevaConexion())
            Assert.Equal(90.0, precios.PrecioVenta(codigoProducto, codigoCliente, 1, 1, False, Now, descuento, margen, volumen))
            Assert.Equal(10.0, descuento)
            Assert.True(margen)
            Assert.False(volumen)

            Assert.Equal(80.0, precios.PrecioVenta(codigoProducto, codigoCliente, 1, 10, False, Now, descuento, margen, volumen))
            Assert.True(volumen)
            Assert.Equal(20.0, descuento)

            Assert.Equal(75.0, precios.PrecioVenta(codigoProducto, codigoCliente, 1, 10, True, Now, descuento, margen, volumen))
            Assert.False(volumen)
            Assert.Equal(25.0, descuento)

            Ejecutar("UPDATE catProductosCat SET sinDescuento = 1, ultimoCosto = 120 WHERE codigoProducto = @p0", codigoProducto)
            Assert.Equal(100.0, precios.PrecioVenta(codigoProducto, codigoCliente, 1, 10, True, Now, descuento, margen, volumen))
            Assert.Equal(0.0, descuento)
            Assert.False(margen)

            ' Sin el producto no hay precio
            Assert.Equal(0.0, precios.PrecioVenta(-1, codigoCliente, 1, 1, False, Now, descuento, margen, volumen))
        Finally
            Ejecutar("DELETE FROM catProductosCodigosCat WHERE codigoProducto = @p0", codigoProducto)
            Ejecutar("DELETE FROM catProductosCat WHERE codigoProducto = @p0", codigoProducto)
            Ejecutar("DELETE FROM catClientesInformacionCredito WHERE codigoCliente = @p0", codigoCliente)
            Ejecutar("DELETE FROM catClientesCat WHERE nombreCliente = @p0", nombre)
        End Try
    End Sub

    ''' <summary>
    ''' Cambiar sólo el crédito de un cliente guardado: su renglón del catálogo no cambió y no se manda,
    ''' el crédito sí.
    ''' </summary>
    <Fact>
    Public Sub ClienteConSoloSuCreditoCambiadoSeGuarda()
        Dim nombre As String = "CLIENTE CREDITO " & sufijo
        Dim codigoCliente As Integer = 0
        Try
            Dim clientes As New Clientes(NuevaConexion())
            clientes.addItem()
            clientes(Clientes.campo.nombreCliente) = nombre
            clientes(Clientes.campo.estatus) = "A"
            clientes.prInformacionCredito(Clientes.credito.limiteCredito) = 5000
            Assert.True(clientes.Guardar(True))
            codigoCliente = CInt(clientes(Clientes.campo.codigoCliente))

            Dim leido As New Clientes(NuevaConexion())
            Assert.True(leido.FillData(codigoCliente, 1))
            leido.prInformacionCredito(Clientes.credito.limiteCredito) = 8000
            Assert.True(leido.Guardar(True))
            Dim cambiado As New Clientes(NuevaConexion())
            Assert.True(cambiado.FillData(codigoCliente, 1))
            Assert.Equal(nombre, cambiado(Clientes.campo.nombreCliente))
            Assert.Equal(8000.0, CDbl(cambiado.prInformacionCredito(Clientes.credito.limiteCredito)))
        Finally
            Ejecutar("DELETE FROM catClientesInformacionCredito WHERE codigoCliente = @p0", codigoCliente)
            Ejecutar("DELETE FROM catClientesCat WHERE nombreCliente = @p0", nombre)
        End Try
    End Sub

End Class
