Imports ModuloCatalogos
Imports Torvavan.ConexionSQL

''' <summary>
''' La configuración general que guarda cnfFrmConfiguracionGeneral y lee el arranque (FillData(1)),
''' con su factura electrónica. La prueba cambia la configuración 1 y la deja como estaba.
''' </summary>
<Collection("BaseDeDatos")>
Public Class ConfiguracionTests

    <Fact>
    Public Sub LaConfiguracionGuardadaSeLeeAlVolverAAbrir()
        Dim cn As Conexion = NuevaConexion()
        Dim lConfiguracion As New ConfiguracionGeneral(cn)
        lConfiguracion.FillData(2)
        Assert.True(lConfiguracion.HayDatos())
        Dim lsRuta As String = lConfiguracion.prRutaRespaldo
        Dim liColumnas As Short = lConfiguracion.prColumnasTicket
        Dim lsSerie As String = lConfiguracion.prFEserie
        Try
            lConfiguracion.prRutaRespaldo = "/tmp/respaldos"
            lConfiguracion.prColumnasTicket = 38
            lConfiguracion.prFEserie = "PR"
            lConfiguracion.Guardar(True)

            Dim lLeida As New ConfiguracionGeneral(NuevaConexion())
            lLeida.FillData(1)
            Assert.Equal("/tmp/respaldos", lLeida.prRutaRespaldo)
            Assert.Equal(38S, lLeida.prColumnasTicket)
            Assert.Equal("PR", lLeida.prFEserie)
        Finally
            Dim lRestaura As New ConfiguracionGeneral(NuevaConexion())
            lRestaura.FillData(2)
            lRestaura.prRutaRespaldo = lsRuta
            lRestaura.prColumnasTicket = liColumnas
            lRestaura.prFEserie = lsSerie
            lRestaura.Guardar(True)
        End Try
    End Sub

    ''' <summary>
    ''' Dar de alta la configuración de la sucursal 1, que ya la tiene: la base la rechaza, la
    ''' transacción propia se deshace y la misma conexión sigue guardando.
    ''' </summary>
    <Fact>
    Public Sub LaConfiguracionRechazadaNoDejaLaTransaccionAbierta()
        Dim cn As Conexion = NuevaConexion()
        Dim lConfiguracion As New ConfiguracionGeneral(cn)
        lConfiguracion.FillData(2)
        Dim liColumnas As Short = lConfiguracion.prColumnasTicket
        Try
            Assert.ThrowsAny(Of Exception)(Function() lConfiguracion.Insertar(True))
            Assert.Null(cn.Transaccion)
            lConfiguracion.prColumnasTicket = 42
            Assert.True(lConfiguracion.Guardar(True))

            Dim lLeida As New ConfiguracionGeneral(NuevaConexion())
            lLeida.FillData(1)
            Assert.Equal(42S, lLeida.prColumnasTicket)
        Finally
            Dim lRestaura As New ConfiguracionGeneral(NuevaConexion())
            lRestaura.FillData(2)
            lRestaura.prColumnasTicket = liColumnas
            lRestaura.Guardar(True)
        End Try
    End Sub

End Class
