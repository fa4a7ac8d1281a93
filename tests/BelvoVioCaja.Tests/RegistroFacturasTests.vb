Imports System.Windows.Forms
Imports Torvavan.ConexionSQL

''' <summary>
''' El registro de facturas (cajFrmRegistroFacturas) contra el suplente de SQL Server, con la factura impresa en
''' ticket de 40 columnas (el de la semilla) y comprobante CBB (los datos fiscales de la sucursal, el certificado, los
''' folios y la aprobación e imagen del CBB los pone la prueba y los deja como estaban): una
''' venta de contado del público en general de un día de la prueba, su factura global (F7, el día, F9) y lo que la
''' pantalla muestra. Sin impresora instalada, el ticket armado completo termina en el aviso 239.
''' </summary>
<Collection("Pantallas")>
Public Class RegistroFacturasTests
    Implements IDisposable

    Private ReadOnly cn As New Conexion("127.0.0.1", "BDBelvoVioDesarrollo", "sa", "suplente")
    Private ReadOnly cnf As ModuloCatalogos.ConfiguracionGeneral = ConfiguracionConAcceso(cn)
    Private Shared siguiente As Integer = CInt(Now.Ticks \ TimeSpan.TicksPerSecond Mod 100000)
    Private ReadOnly clave As Integer = 7000000 + Threading.Interlocked.Increment(siguiente)
    Private ReadOnly folioVenta As String = "V" & clave.ToString("000000000")
    Private ReadOnly codigo As String = "75" & clave.ToString("00000000000")
    Private ReadOnly dia As Date = New Date(1990, 1, 1).AddDays(clave Mod 3000)
    Private ReadOnly certificado As String = IO.Path.Combine(IO.Path.GetTempPath(), "emisor" & clave & ".cer")
    Private ReadOnly original As New DataTable
    Private ReadOnly datosSucursal As New DataTable
    Private ReadOnly mensajes As New List(Of String)
    Private WithEvents contestador As New Timer With {.Interval = 200}

    Public Sub New()
        ' la pantalla lee fechas y importes con la cultura del programa
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-MX")
        Using rd = cn.ExecCmd("SELECT rutaCertificado, consecutivo, folioFinal, numeroAprobacionCBB, imagenCBB FROM cnfConfiguracionFacturaElectronicaCnf")
            original.Load(rd)
        End Using
        ' La sucursal con sus datos fiscales, como los captura su catálogo (el comprobante pide el código postal)
        Using rd = cn.ExecCmd("SELECT RFC, codigoPostal, expedidoEnCodigoPostal FROM catSucursalesCat WHERE codigoSucursal = 1")
            datosSucursal.Load(rd)
        End Using
        Sucursal("AAA010101AAA", "68000", "68000")
        ' El certificado del emisor (la pantalla revisa su vigencia al abrir), los folios de la prueba y la aprobación y
        ' la imagen del CBB, como los guarda la configuración de la factura electrónica
        Using p As Process = Process.Start(New ProcessStartInfo("openssl", "req -x509 -newkey rsa:2048 -nodes -keyout " & certificado & ".pem -outform DER -out " & certificado & " -days 365 -subj /CN=prueba") With {.UseShellExecute = False, .RedirectStandardError = True})
            p.StandardError.ReadToEnd()
            p.WaitForExit()
        End Using
        Dim imagen As New IO.MemoryStream
        Call New Drawing.Bitmap(8, 8).Save(imagen, Drawing.Imaging.ImageFormat.Png)
        FacturaElectronica(certificado, clave, clave + 100, "2011" & clave, imagen.ToArray)
        Ejecutar("INSERT INTO catProductosCat (codigoProducto, descripcionProducto, gravaIVA, tipoProducto, codigoDepartamento) VALUES (" & clave & ", 'PRUEBA FACTURA " & clave & "', 1, 'U', 0)")
        Ejecutar("INSERT INTO catProductosCodigosCat (codigoProducto, codigoRelacionado, renglon, unidad, codigoPedido) VALUES (" & clave & ", '" & codigo & "', 1, 1, 0)")
        ' Una venta de contado del público en general como la graba la caja: 2 piezas a 58.00 con IVA
        Dim ventas As New ModuloVentas.Ventas(cn)
        Dim ds As New ModuloVentas.VentasDS
        ventas.prFolioVenta = folioVenta
        ventas.AddItemVentasCab(ds, 1, dia, dia, "C", 1, 0, 0, "PRUEB", "PRUEB", 1, 100, 0, 16, 0, 0, 0, 0, "P", False)
        ds.VentasDetDT.AddVentasDetDTRow(folioVenta, 1, clave, 1, "PRUEBA", codigo, 2, 58, 0, 0, 0, 1, 16, 8, 20, False, False, "", 0, 116, 1, 58, 0, 58, False, "", 50, 0, 0)
        ventas.prVentasDet = ds.VentasDetDT
        ds.IngresosCajaDT.AddIngresosCajaDTRow(folioVenta, 1, 1, 1, "PRUEB", dia, dia, "", "", 116, 1)
        ventas.prIngresosCaja = ds.IngresosCajaDT
        Assert.True(ventas.Guardar(False, False, True, ds.VentasCabDT, ds.ContenidoDatosVentasDT, ds.ContenidoDatosPagoServiciosDT))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        contestador.Stop()
        Dim facturas As String = "SELECT folioFactura FROM venFacturasCab WHERE RFC = 'XAXX010101000' AND DATE(fechaFactura) = '" & dia.ToString("yyyy-MM-dd") & "'"
        Ejecutar("DELETE FROM venFacturasElectronicas WHERE folioFactura IN (" & facturas & ")")
        Ejecutar("DELETE FROM venFacturasCab WHERE folioFactura IN (" & facturas & ")")
        For Each tabla As String In {"venVentasDet", "venIngresosCaja", "venVentasCab"}
            Ejecutar("DELETE FROM " & tabla & " WHERE folioVenta = '" & folioVenta & "'")
        Next
        Ejecutar("DELETE FROM catProductosCodigosCat WHERE codigoProducto = " & clave)
        Ejecutar("DELETE FROM catProductosCat WHERE codigoProducto = " & clave)
        Sucursal(datosSucursal.Rows(0)("RFC"), datosSucursal.Rows(0)("codigoPostal"), datosSucursal.Rows(0)("expedidoEnCodigoPostal"))
        FacturaElectronica(original.Rows(0)("rutaCertificado"), original.Rows(0)("consecutivo"), original.Rows(0)("folioFinal"), original.Rows(0)("numeroAprobacionCBB"), original.Rows(0)("imagenCBB"))
        IO.File.Delete(certificado)
        IO.File.Delete(certificado & ".pem")
        cn.Conection.Close()
    End Sub

    Private Sub Ejecutar(ByVal sentencia As String)
        cn.ExecCmd(sentencia).Close()
    End Sub

    Private Sub Sucursal(ByVal rfc As Object, ByVal codigoPostal As Object, ByVal expedidoEnCodigoPostal As Object)
        Ejecutar("UPDATE catSucursalesCat SET RFC = '" & rfc & "', codigoPostal = '" & codigoPostal & "', expedidoEnCodigoPostal = '" & expedidoEnCodigoPostal & "' WHERE codigoSucursal = 1")
    End Sub

    Private Sub FacturaElectronica(ByVal rutaCertificado As Object, ByVal consecutivo As Object, ByVal folioFinal As Object, ByVal numeroAprobacionCBB As Object, ByVal imagenCBB As Object)
        cn.open()
        Using cmd As New SqlClient.SqlCommand("UPDATE cnfConfiguracionFacturaElectronicaCnf SET rutaCertificado = @rutaCertificado, consecutivo = @consecutivo, " &
                                              "folioFinal = @folioFinal, numeroAprobacionCBB = @numeroAprobacionCBB, imagenCBB = @imagenCBB", cn.Conection)
            cmd.Parameters.AddWithValue("@rutaCertificado", rutaCertificado)
            cmd.Parameters.AddWithValue("@consecutivo", consecutivo)
            cmd.Parameters.AddWithValue("@folioFinal", folioFinal)
            cmd.Parameters.AddWithValue("@numeroAprobacionCBB", numeroAprobacionCBB)
            cmd.Parameters.Add("@imagenCBB", SqlDbType.VarBinary, -1).Value = imagenCBB
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Sub contestador_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles contestador.Tick
        ContestarMensajes(mensajes)
    End Sub

    ''' <summary>
    ''' La factura global del día se guarda, su ticket de 40 columnas se arma completo (los títulos CANT, UNIDAD,
    ''' PRECIO e IMPORTE y el renglón de cada tasa: sin impresora, el aviso 239 sale al mandarlo a imprimir) y la
    ''' pantalla queda limpia para otra factura. El importe empezaba antes del fin del precio y el título daba
    ''' Space(-2): «Sucedió un error en el sistema» con la factura ya guardada.
    ''' </summary>
    <Fact>
    Public Sub FacturaGlobalSeImprimeEnTicketDe40Columnas()
        cnf.prColumnasTicket = 40
        cnf.prFEimpresionEnTicket = True
        cnf.prFETipoFacturacion = "C"
        cnf.prFEfacturaGlobal = "D"
        Dim f As Form = CType(Activator.CreateInstance(GetType(BelvoVio.cnfFrmBase).Assembly.GetType("BelvoVio.cajFrmRegistroFacturas"), cn, cnf), Form)
        f.Show()
        Application.DoEvents()
        contestador.Start()
        Oprimir(f, "btnFacturaGlobal")
        CType(Miembro(f, "dtpFacturaGlobal"), DateTimePicker).Value = dia
        Oprimir(f, "btnFacturaGlobalAceptar")
        Dim rfc As String = CType(Miembro(f, "txtRFC"), Control).Text
        Dim panelGlobal As Boolean = CType(Miembro(f, "pnlFacturaGlobal"), Control).Visible
        f.Close()
        contestador.Stop()

        Assert.Contains(mensajes, Function(m) m.Contains("No se encontró la impresora seleccionada"))
        Assert.Contains(mensajes, Function(m) m.Contains("Factura Global guardada correctamente con el Folio: '" & clave & "'"))
        Assert.DoesNotContain(mensajes, Function(m) m.Contains("error"))
        Assert.Equal("", rfc)
        Assert.False(panelGlobal)
    End Sub

    ''' <summary>
    ''' Con comprobante CBB, que no se sella, la configuración no trae certificado: la pantalla abre sin avisos. La
    ''' vigencia del certificado se leía de la ruta en blanco antes de ver el tipo y la pantalla no abría («Error al
    ''' inicializar la forma»).
    ''' </summary>
    <Fact>
    Public Sub FacturaCBBSinCertificadoAbreLaPantalla()
        cnf.prFETipoFacturacion = "C"
        FacturaElectronica("", clave, clave + 100, "2011" & clave, original.Rows(0)("imagenCBB"))
        Dim f As Form = CType(Activator.CreateInstance(GetType(BelvoVio.cnfFrmBase).Assembly.GetType("BelvoVio.cajFrmRegistroFacturas"), cn, cnf), Form)
        contestador.Start()
        f.Show()
        Application.DoEvents()
        Dim visible As Boolean = f.Visible
        f.Close()
        contestador.Stop()

        Assert.True(visible)
        Assert.Empty(mensajes)
    End Sub

End Class
