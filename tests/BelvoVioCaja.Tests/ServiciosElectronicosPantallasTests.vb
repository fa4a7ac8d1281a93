Imports System.Windows.Forms
Imports Torvavan.ConexionSQL

''' <summary>
''' Las pantallas de remesas y de tiempo aire contra el suplente de SQL Server y los sustitutos de los proveedores
''' (Prepago en 8102, 3V Digital en 8103): cada prueba da de alta sus servicios en el catálogo, vende como el cajero
''' (elige, escribe los teléfonos y el pago, oprime Continuar) y borra lo que dejó. Lo guardado es lo que suman el
''' ticket, su reimpresión y el corte (importe + comisión sin IVA + su IVA). Los mensajes se contestan solos. Las
''' pantallas de las pruebas no corren a la vez (las de una colección van una tras otra): GDI+ de Mono no lo aguanta.
''' </summary>
<Collection("Pantallas")>
Public Class ServiciosElectronicosPantallasTests
    Implements IDisposable

    Private ReadOnly cn As New Conexion("127.0.0.1", "BDBelvoVioDesarrollo", "sa", "suplente")
    Private ReadOnly cnf As ModuloCatalogos.ConfiguracionGeneral = ConfiguracionConAcceso(cn)
    Private Shared siguiente As Integer = CInt(Now.Ticks \ TimeSpan.TicksPerSecond Mod 10000) * 50
    Private ReadOnly clave As Integer = 8000000 + Threading.Interlocked.Add(siguiente, 5)
    Private ReadOnly mensajes As New List(Of String)
    Private WithEvents contestador As New Timer With {.Interval = 200}

    Public Sub New()
        ' las pantallas leen los importes de sus etiquetas («$ 220.00») con la cultura del programa
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-MX")
        cnf.prCodigoCaja = 1
        cnf.prImprimirTicketVenta = False
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        contestador.Stop()
        Dim codigos As String = String.Join(",", Enumerable.Range(clave, 5).Select(Function(c) c.ToString).ToArray)
        Ejecutar("DELETE FROM venIngresosCaja WHERE folioVenta IN (SELECT folioPago FROM venPagosServiciosDet WHERE codigoServicioElectronico IN (" & codigos & "))")
        Ejecutar("DELETE FROM venPagosServiciosDet WHERE codigoServicioElectronico IN (" & codigos & ")")
        Ejecutar("DELETE FROM conResumenDiarioServiciosElectronicos WHERE codigoServicioElectronico IN (" & codigos & ")")
        Ejecutar("DELETE FROM catServiciosElectronicosCat WHERE codigoServicioElectronico IN (" & codigos & ")")
        cn.Conection.Close()
    End Sub

    Private Sub Ejecutar(ByVal sentencia As String)
        cn.ExecCmd(sentencia).Close()
    End Sub

    ''' <summary>Un servicio del catálogo (tiempo aire o no, telefónica, proveedor, importe y comisión con IVA).</summary>
    Private Sub Servicio(ByVal codigo As Integer, ByVal sku As String, ByVal tiempoAire As Boolean, ByVal telefonica As Integer,
                         ByVal proveedor As Integer, ByVal importe As Integer, ByVal comision As Integer)
        Ejecutar("INSERT INTO catServiciosElectronicosCat (codigoServicioElectronico, SKU, descripcion, tipoServicioTAE, telefonica, proveedor, importe, " &
                 "tasaIVA, cobrarComision, importeComision, tasaIVAComision, longitudReferencia, status) VALUES (" & codigo & ", '" & sku & "', 'PRUEBA " & sku & "', " &
                 If(tiempoAire, 1, 0) & ", " & telefonica & ", " & proveedor & ", " & importe & ", 16, " & If(comision > 0, 1, 0) & ", " & comision & ", 16, 10, 'A')")
    End Sub

    Private Sub contestador_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles contestador.Tick
        ContestarMensajes(mensajes)
    End Sub

    Private Function Abrir(ByVal clase As String) As Form
        Dim f As Form = CType(Activator.CreateInstance(GetType(BelvoVio.cnfFrmBase).Assembly.GetType("BelvoVio." & clase), cn, cnf), Form)
        f.Show()
        Application.DoEvents()
        contestador.Start()
        Return f
    End Function

    ''' <summary>Escribe los dos teléfonos, continúa, paga con 500 y procesa; da lo que la pantalla cobró.</summary>
    Private Function Cobrar(ByVal f As Form) As Double
        CType(Miembro(f, "txtTelefono1"), Control).Text = "5512345678"
        CType(Miembro(f, "txtTelefono2"), Control).Text = "5512345678"
        Oprimir(f, "btnContinuar")
        Dim total As Double = CDbl(CType(Miembro(f, "lblImporteTotalVenta"), Control).Text.Replace("$", ""))
        Miembro(f, "txtImportePago").Value = "500"
        Oprimir(f, "btnContinuar")
        contestador.Stop()
        f.Close()
        Return total
    End Function

    ''' <summary>Lo que suma el ticket del servicio guardado: importe + comisión + IVA de la comisión.</summary>
    Private Function TotalGuardado(ByVal codigo As Integer) As Double
        Dim dt As New DataTable
        Using rd = cn.ExecCmd("SELECT importe + cargoXServicio + IVACargoXServicio AS total FROM venPagosServiciosDet WHERE codigoServicioElectronico = " & codigo)
            dt.Load(rd)
        End Using
        Assert.True(dt.Rows.Count = 1, String.Join(" / ", mensajes))
        Return Math.Round(CDbl(dt.Rows(0)("total")), 2)
    End Function

    Private Function Remesas() As Form
        cnf.prRemesasPrepagoIntegral = True
        cnf.prUsuarioRemesasPrepagoIntegral = "farmaciapp"
        cnf.prContrasenaRemesasPrepagoIntegral = "clavepp"
        cnf.prIDPuntoVentaRemesasPrepagoIntegral = "1"
        Servicio(clave, "PONI100", False, 0, 3, 100, 15)
        Servicio(clave + 1, "PONI200", False, 0, 3, 200, 20)
        Dim f As Form = Abrir("cajFrmVentasRemesas")
        Oprimir(f, "btnPONIPin")
        Return f
    End Function

    ''' <summary>
    ''' Los montos de remesas son los productos de remesas de Prepago (proveedor 3, sin tiempo aire), no los de
    ''' PagaTodo (proveedor 1), que la pantalla pide con el número de su proveedor de remesas.
    ''' </summary>
    <Fact>
    Public Sub LosMontosDeRemesasSonSoloRemesas()
        Servicio(clave + 2, "PTTEL050", True, 1, 1, 50, 0)
        Servicio(clave + 3, "PTCFE", False, 0, 1, 0, 10)
        Dim f As Form = Remesas()
        Dim montos As ModuloVentas.ServiciosDS.remesasDTDataTable = CType(Miembro(f, "ServiciosDS"), ModuloVentas.ServiciosDS).remesasDT
        contestador.Stop()
        f.Close()
        Dim codigos As List(Of Integer) = montos.Cast(Of ModuloVentas.ServiciosDS.remesasDTRow).Select(Function(r) r.codigoServicioElectronico).ToList()
        Assert.Contains(clave, codigos)
        Assert.Contains(clave + 1, codigos)
        Assert.DoesNotContain(clave + 2, codigos)
        Assert.DoesNotContain(clave + 3, codigos)
    End Sub

    ''' <summary>
    ''' Una remesa del monto que la lista trae elegido (el primero: 100 con comisión de 15) se cobra en 115 y su
    ''' ticket suma 115.
    ''' </summary>
    <Fact>
    Public Sub RemesaGuardaLoQueCobraLaPantalla()
        Dim f As Form = Remesas()
        Dim cobrado As Double = Cobrar(f)
        Assert.Equal(115.0, cobrado)
        Assert.Equal(cobrado, TotalGuardado(clave))
    End Sub

    ''' <summary>Una recarga Telcel de 100 por 3V Digital con comisión de 10 se cobra en 110 y su ticket suma 110.</summary>
    <Fact>
    Public Sub RecargaGuardaLoQueCobraLaPantalla()
        cnf.prVentaTAEDatalogic = False
        cnf.prVentaTAELDI = False
        cnf.prVentaTAEPagatodo = False
        cnf.prVentaTAE3VDigital = True
        cnf.prVentaTAEServyTAE = False
        cnf.prUsuario3VDigital = "farmacia3v"
        cnf.prPassword3VDigital = "clave3v"
        cnf.prTimeOut3VDigital = "30"
        Servicio(clave + 4, "3VTEL100", True, 1, 4, 100, 10)
        Dim f As Form = Abrir("cajFrmVentasTiempoAire")
        Oprimir(f, "btnTelcel")
        Dim montos As ModuloVentas.ServiciosDS.detalleTelefonicaDTDataTable = CType(Miembro(f, "ServiciosDS"), ModuloVentas.ServiciosDS).detalleTelefonicaDT
        Dim grdMontos As Object = Miembro(f, "grdMontos")
        grdMontos.Row = montos.Rows.IndexOf(montos.Cast(Of ModuloVentas.ServiciosDS.detalleTelefonicaDTRow).First(Function(r) r.codigoServicioElectronico = clave + 4))
        Oprimir(f, "btnContinuar")
        Dim cobrado As Double = Cobrar(f)
        Assert.Equal(110.0, cobrado)
        Assert.Equal(cobrado, TotalGuardado(clave + 4))
    End Sub

    ''' <summary>
    ''' Una remesa de 100 con comisión de 15 suma su importe (100, como la recarga) al resumen diario de servicios
    ''' electrónicos. El resumen anotaba 0: la variable que lleva el monto no se asignaba.
    ''' </summary>
    <Fact>
    Public Sub RemesaSumaSuImporteAlResumenDiario()
        Cobrar(Remesas())
        Dim dt As New DataTable
        Using rd = cn.ExecCmd("SELECT cantidadVendida, montoPagoServicios FROM conResumenDiarioServiciosElectronicos WHERE codigoServicioElectronico = " & clave)
            dt.Load(rd)
        End Using
        Assert.True(dt.Rows.Count = 1, String.Join(" / ", mensajes))
        Assert.Equal(1, CInt(dt.Rows(0)("cantidadVendida")))
        Assert.Equal(100.0, CDbl(dt.Rows(0)("montoPagoServicios")))
    End Sub

End Class
