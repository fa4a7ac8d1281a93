Imports ModuloVentas
Imports Torvavan.ConexionSQL

Public Class VentasTests

    ''' <summary>
    ''' Una venta sin productos (o sin cabecera) no se graba: Guardar lo rechaza antes de tocar la
    ''' base de datos, aun con la cabecera completa.
    ''' </summary>
    <Fact>
    Public Sub GuardarRechazaLaVentaSinProductosOSinCabecera()
        Dim clsVentas As New Ventas(New Conexion())
        Dim ds As New VentasDS
        clsVentas.prFolioVenta = "V260000001"

        Dim sinCabecera = Assert.Throws(Of Exception)(Function() clsVentas.Guardar(False, False, False, ds.VentasCabDT, ds.ContenidoDatosVentasDT, ds.ContenidoDatosPagoServiciosDT))
        Assert.Equal("La venta no tiene cabecera", sinCabecera.InnerException.Message)

        clsVentas.AddItemVentasCab(ds, 1, Now, Today, "C", 0, 0, 0, "00001", "00001", 1, 100, 10, 14.4, 0, 0, 0, 0, "P", False)
        Dim sinProductos = Assert.Throws(Of Exception)(Function() clsVentas.Guardar(False, False, False, ds.VentasCabDT, ds.ContenidoDatosVentasDT, ds.ContenidoDatosPagoServiciosDT))
        Assert.Equal("La venta no tiene productos", sinProductos.InnerException.Message)
    End Sub

End Class
