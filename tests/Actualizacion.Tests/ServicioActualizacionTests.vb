Imports System.IO
Imports System.Reflection
Imports Microsoft.Win32
Imports Actualizacion
Imports ModuloCatalogos
Imports Torvavan.ConexionSQL

''' <summary>
''' El trabajo del servicio de Windows por sus propios métodos, con la conexión del registro (como la deja el
''' instalador) a la base del sustituto de SQL Server y el sustituto del servicio de actualizaciones levantado
''' aquí. Cada prueba quita lo que agrega.
''' </summary>
Public Class ServicioActualizacionTests
    Implements IDisposable

    Private ReadOnly carpeta As String = Path.Combine(Path.GetTempPath(), "servicio002-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly raiz As String = If(IntPtr.Size = 8, "SOFTWARE\Wow6432Node\Torvavan", "SOFTWARE\Torvavan")
    Private ReadOnly borrar As String
    Private ReadOnly cn As New Conexion("127.0.0.1", "BDBelvoVioDesarrollo", "sa", "suplente")
    Private ReadOnly servicio As New ServicioWindowsBelvoVio

    Public Sub New()
        Directory.CreateDirectory(carpeta)
        Invocar("OnStop")
        borrar = If(Registry.LocalMachine.OpenSubKey(raiz) Is Nothing, raiz, raiz & "\BelvoVio\ConexionSQL")
        Using llave As RegistryKey = Registry.LocalMachine.CreateSubKey(raiz & "\BelvoVio\ConexionSQL")
            llave.SetValue("servidorSQL", "127.0.0.1")
            llave.SetValue("baseDatos", "BDBelvoVioDesarrollo")
            llave.SetValue("autenticacionWindows", "False")
            llave.SetValue("usuarioSQL", "sa")
            llave.SetValue("contraseñaSQL", "suplente")
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Registry.LocalMachine.DeleteSubKeyTree(borrar, False)
        Directory.Delete(carpeta, True)
    End Sub

    Private Function Invocar(ByVal metodo As String) As Object
        Return GetType(ServicioWindowsBelvoVio).GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(servicio, Nothing)
    End Function

    Private Function Consultar(ByVal sentencia As String) As DataTable
        Dim tabla As New DataTable
        Using lector As IDataReader = cn.ExecCmd(sentencia)
            tabla.Load(lector)
        End Using
        Return tabla
    End Function

    <Fact>
    Public Sub ArchivoDePreciosDelProveedorDejaElPrecioNuevoEnElCambioDePrecios()
        ' Layout: código relacionado en 1-13, precio público en 15-23; el archivo en una carpeta local (sin FTP)
        Dim archivo As String = Path.Combine(carpeta, "precios.txt")
        File.WriteAllLines(archivo, {"CODIGO        PRECIO", "7509501000017 000123.50", "7509501999999 000010.00"})
        Try
            cn.ExecScalar("INSERT INTO catProveedoresCat (codigoProveedor, nombreProveedor) VALUES (9501, 'Proveedor de prueba 002')")
            cn.ExecScalar("INSERT INTO catProductosCat (codigoProducto, descripcionProducto, precioPublicoVenta) VALUES (9501001, 'Producto de prueba 002', 100)")
            cn.ExecScalar("INSERT INTO catProductosCodigosCat (codigoProducto, codigoRelacionado) VALUES (9501001, '7509501000017')")
            cn.ExecScalar("INSERT INTO cnfLayOutCambioPreciosCnf (codigoProveedor, rutaArchivo, codigoRelacionado, precioPublico) VALUES (9501, '" & archivo & "', '001 013', '015 023')")

            Assert.True(CBool(Invocar("integrarCambioPrecios")))

            Dim cambios As New ProductosDS.CambioPreciosDTDataTable
            Call New Productos(cn).fillDataCambioPrecios(cambios, 1)
            Dim cambio As ProductosDS.CambioPreciosDTRow = cambios.Cast(Of ProductosDS.CambioPreciosDTRow)().Single(Function(r) r.codigoProducto = 9501001)
            Assert.Equal(100.0, cambio.precioPublicoVenta)
            Assert.Equal(123.5, cambio.precioNuevo)
        Finally
            cn.ExecScalar("DELETE FROM catProductosCambioPrecios WHERE codigoProducto = 9501001")
            cn.ExecScalar("DELETE FROM cnfLayOutCambioPreciosCnf WHERE codigoProveedor = 9501")
            cn.ExecScalar("DELETE FROM catProductosCodigosCat WHERE codigoProducto = 9501001")
            cn.ExecScalar("DELETE FROM catProductosCat WHERE codigoProducto = 9501001")
            cn.ExecScalar("DELETE FROM catProveedoresCat WHERE codigoProveedor = 9501")
        End Try
    End Sub

    <Fact>
    Public Sub LaSincronizacionTraeLosMensajesYLosServiciosDelServicioWeb()
        File.WriteAllLines(Path.Combine(carpeta, "MensajesBanner.txt"), {"Mensaje de prueba 002", "Otro mensaje de prueba 002"})
        File.WriteAllLines(Path.Combine(carpeta, "Servicios.txt"), {
            "codigoServicioElectronico|SKU|descripcion|tipoServicioTAE|telefonica|proveedor|importe|tasaIVA|cobrarComision|importeComision|tasaIVAComision|longitudReferencia|caracteresPermitidosReferencia|status|proveedorServicio",
            "9002|PRUEBA002|Recarga de prueba 002|1|9|2|50|0.16|0|0|0|10|0123456789|A|0"})
        Dim servidor As New ServicioActualizacion.Servidor("http://127.0.0.1:8195/", carpeta)
        ' El cliente va a un sustituto propio, en otro puerto que el de servicios.sh (Mono no lee los ajustes del archivo de configuración de la prueba)
        Dim ajustes = CType(GetType(ServicioWindowsBelvoVio).Assembly.GetType("Actualizacion.My.MySettings").GetProperty("Default").GetValue(Nothing, Nothing), Configuration.ApplicationSettingsBase)
        ajustes("Actualizacion_ActualizacionWS_wsActualizacion") = "http://127.0.0.1:8195/wsActualizacion.asmx"
        Dim mensajes As DataTable = Consultar("SELECT mensajeBanner FROM cnfMensajesBanner")
        Dim envio As Object = cn.ExecScalar("SELECT fechaUltimoEnvio FROM conConfiguracionEnviosCnf WHERE tipoMovimiento = 'mensajesBanner'")
        Try
            servidor.Iniciar()
            cn.ExecScalar("REPLACE INTO conConfiguracionEnviosCnf (tipoMovimiento, fechaUltimoEnvio, intervaloHoras) VALUES ('mensajesBanner', '2000-01-01', 24)")

            Invocar("ejecutaTodo")

            Dim banner As DataTable = Consultar("SELECT mensajeBanner FROM cnfMensajesBanner ORDER BY mensajeBanner")
            Assert.Equal({"Mensaje de prueba 002", "Otro mensaje de prueba 002"}, banner.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToArray())
            Assert.Equal("Recarga de prueba 002", CStr(cn.ExecScalar("SELECT descripcion FROM catServiciosElectronicosCat WHERE SKU = 'PRUEBA002'")))
            Assert.True(CDate(cn.ExecScalar("SELECT fechaUltimoEnvio FROM conConfiguracionEnviosCnf WHERE tipoMovimiento = 'mensajesBanner'")) > #1/1/2000#)
        Finally
            servidor.Detener()
            cn.ExecScalar("DELETE FROM catServiciosElectronicosCat WHERE SKU = 'PRUEBA002'")
            cn.ExecScalar("DELETE FROM cnfMensajesBanner")
            For Each renglon As DataRow In mensajes.Rows
                cn.ExecScalar("INSERT INTO cnfMensajesBanner (mensajeBanner) VALUES ('" & CStr(renglon(0)).Replace("'", "''") & "')")
            Next
            If envio Is Nothing Then
                cn.ExecScalar("DELETE FROM conConfiguracionEnviosCnf WHERE tipoMovimiento = 'mensajesBanner'")
            Else
                cn.ExecScalar("UPDATE conConfiguracionEnviosCnf SET fechaUltimoEnvio = '" & CDate(envio).ToString("yyyy-MM-dd HH:mm:ss") & "' WHERE tipoMovimiento = 'mensajesBanner'")
            End If
        End Try
    End Sub

    <Fact>
    Public Sub LoPendienteDeEnviarEsLoDesdeElUltimoEnvioYCadaLoteDeProductosSeMarcaEnviado()
        Dim registro As DataTable = Consultar("SELECT numeroLicencia, actualizarDatosCliente, IDActualizacion FROM cnfRegistroProducto")
        Try
            cn.ExecScalar("DELETE FROM cnfRegistroProducto")
            cn.ExecScalar("INSERT INTO cnfRegistroProducto (numeroLicencia) VALUES ('LIC-002')")
            cn.ExecScalar("INSERT INTO conResumenDiarioMovimientos (fecha, codigoRelacionado, cantidadVendida) VALUES ('2031-05-10', '7509502000011', 3), ('2031-05-08', '7509502000011', 7)")
            cn.ExecScalar("INSERT INTO catProductosCat (codigoProducto, descripcionProducto) VALUES (9502001, 'Producto de prueba 002')")
            Assert.True(servicio.EstablecerConexionBD())

            ' El día del último envío se vuelve a mandar (con lo que sumó después); los anteriores no
            Dim resumen As New DataTable
            servicio.LlenaInformacion(#5/10/2031 6:00:00 PM#, resumen, 1)
            Dim dia As DataRow = resumen.Rows.Cast(Of DataRow)().Single(Function(r) CStr(r("codigoRelacionado")) = "7509502000011")
            Assert.Equal(#5/10/2031#, CDate(dia("fecha")))
            Assert.Equal("LIC-002", CStr(dia("numeroLicencia")))

            ' El ciclo del catálogo termina: el lote enviado ya no vuelve
            Dim productos As New DataTable
            Do
                productos = New DataTable
                servicio.LlenaInformacion(Now, productos, 2)
                If productos.Rows.Cast(Of DataRow)().Any(Function(r) CInt(r("codigoProducto")) = 9502001) Then Exit Do
                Assert.NotEqual(0, productos.Rows.Count)
                servicio.ActualizarProductos(1)
            Loop
            servicio.ActualizarProductos(1)
            productos = New DataTable
            servicio.LlenaInformacion(Now, productos, 2)
            Assert.DoesNotContain(productos.Rows.Cast(Of DataRow)(), Function(r) CInt(r("codigoProducto")) = 9502001)
        Finally
            cn.ExecScalar("DELETE FROM conProductosEnviados WHERE codigoProducto = 9502001")
            cn.ExecScalar("DELETE FROM catProductosCat WHERE codigoProducto = 9502001")
            cn.ExecScalar("DELETE FROM conResumenDiarioMovimientos WHERE codigoRelacionado = '7509502000011'")
            cn.ExecScalar("DELETE FROM cnfRegistroProducto")
            For Each renglon As DataRow In registro.Rows
                cn.ExecScalar(String.Format("INSERT INTO cnfRegistroProducto (numeroLicencia, actualizarDatosCliente, IDActualizacion) VALUES ('{0}', {1}, {2})", renglon(0), CInt(renglon(1)), renglon(2)))
            Next
        End Try
    End Sub
End Class
