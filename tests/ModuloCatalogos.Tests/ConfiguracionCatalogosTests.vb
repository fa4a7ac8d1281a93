Imports ModuloCatalogos
Imports Torvavan.ConexionSQL

''' <summary>
''' Los catálogos que cnfFrmConfiguracionGeneral guarda fuera de la configuración 1: los gastos con
''' su monto del mes y el servidor de cada telefónica de las recargas de LDI. Cada prueba borra lo
''' que agregó.
''' </summary>
<Collection("BaseDeDatos")>
Public Class ConfiguracionCatalogosTests

    <Fact>
    Public Sub ElGastoNuevoTomaSuMontoDelMes()
        Dim cn As Conexion = NuevaConexion()
        Dim lConfiguracion As New ConfiguracionGeneral(cn)
        Dim ldtGastos As New ConfiguracionGeneralDS.catalagoGastosDTDataTable
        lConfiguracion.FillDataCatalagoGastos(ldtGastos)
        Dim liGasto As Integer = ldtGastos.Rows.Count + 901
        Try
            ' Como la rejilla: el renglón nuevo con su número y 0 en Modificar
            ldtGastos.AddcatalagoGastosDTRow(liGasto, "Gasto de prueba", 0)
            lConfiguracion.AfectaBDCatalagoGastos(ldtGastos)

            Dim ldtMes As New ConfiguracionGeneralDS.configuracionGastosDTDataTable
            lConfiguracion.FillDataConfiguracionGastos(1, "2031", 3, ldtMes, 0)
            Dim lRenglon As ConfiguracionGeneralDS.configuracionGastosDTRow =
                ldtMes.Cast(Of ConfiguracionGeneralDS.configuracionGastosDTRow)().Where(Function(r) r.descripcionGasto = "Gasto de prueba").Single()
            Assert.Equal(0.0, lRenglon.monto)
            lRenglon.monto = 1234.5
            lConfiguracion.AfectaBDConfiguracionGastos(ldtMes)

            Dim ldtLeida As New ConfiguracionGeneralDS.configuracionGastosDTDataTable
            Call New ConfiguracionGeneral(NuevaConexion()).FillDataConfiguracionGastos(1, "2031", 3, ldtLeida, 0)
            Assert.Equal(1234.5, ldtLeida.Cast(Of ConfiguracionGeneralDS.configuracionGastosDTRow)().Where(Function(r) r.descripcionGasto = "Gasto de prueba").Single().monto)
        Finally
            cn.ExecScalar("DELETE FROM cnfConfiguracionGastosCnf WHERE idGasto = " & liGasto)
            cn.ExecScalar("DELETE FROM cnfCatalagoGastosCat WHERE idGasto = " & liGasto)
        End Try
    End Sub

    <Fact>
    Public Sub LaTelefonicaDeLDIGuardaSuServidor()
        Dim cn As Conexion = NuevaConexion()
        Try
            cn.ExecScalar("INSERT INTO catTelefonicasCat (codigoTelefonica, telefonica) VALUES (201, 'Telefónica de prueba')")
            cn.ExecScalar("INSERT INTO catServiciosElectronicosCat (codigoServicioElectronico, SKU, descripcion, tipoServicioTAE, telefonica, proveedor, importe, status) " &
                          "VALUES (9201, 'PRUEBA50', 'Recarga de prueba', 1, 201, 2, 50, 'A')")
            Dim lConfiguracion As New ConfiguracionGeneral(cn)
            Dim ldtTelefonicas As New ConfiguracionGeneralDS.telefonicasLDI_DTDataTable
            Assert.True(lConfiguracion.FillDataTelefonicasLDI(ldtTelefonicas))
            Dim lRenglon As ConfiguracionGeneralDS.telefonicasLDI_DTRow =
                ldtTelefonicas.Cast(Of ConfiguracionGeneralDS.telefonicasLDI_DTRow)().Where(Function(r) r.codigoTelefonica = 201).Single()
            ' La rejilla escribe la dirección y el puerto en el renglón
            lRenglon.direccionIP = "10.0.0.7"
            lRenglon.numeroPuerto = 8081
            Assert.True(lConfiguracion.GuardarConfiguracionTelefonicas(3, ldtTelefonicas))

            Dim ldtLeidas As New ConfiguracionGeneralDS.telefonicasLDI_DTDataTable
            Call New ConfiguracionGeneral(NuevaConexion()).FillDataTelefonicasLDI(ldtLeidas)
            Dim lLeido As ConfiguracionGeneralDS.telefonicasLDI_DTRow = ldtLeidas.Cast(Of ConfiguracionGeneralDS.telefonicasLDI_DTRow)().Where(Function(r) r.codigoTelefonica = 201).Single()
            Assert.Equal("10.0.0.7", lLeido.direccionIP)
            Assert.Equal(8081, lLeido.numeroPuerto)
        Finally
            cn.ExecScalar("DELETE FROM catServiciosElectronicosCat WHERE codigoServicioElectronico = 9201")
            cn.ExecScalar("DELETE FROM catTelefonicasCat WHERE codigoTelefonica = 201")
        End Try
    End Sub

    ''' <summary>
    ''' El layout de un proveedor se guarda aunque su renglón de proveedor se haya borrado del data set:
    ''' el renglón borrado se lee en su versión original y el layout de cambio de precios queda guardado.
    ''' </summary>
    <Fact>
    Public Sub ElLayoutSeGuardaConElRenglonDelProveedorBorrado()
        Dim cn As Conexion = NuevaConexion()
        Dim lConfiguracion As New ConfiguracionGeneral(cn)
        Try
            lConfiguracion.GuardarLayOutProveedores(1, 9861, "Z1", "P1", "A1", "G1", 1)
            cn.ExecScalar("INSERT INTO cnfLayOutCambioPreciosCnf (codigoProveedor, rutaArchivo) VALUES (9861, 'precios.txt')")
            Dim lds As New ConfiguracionGeneralDS
            lConfiguracion.FillDataLayOut(1, 9861, lds, 1)
            lds.LayOutProveedoresDT(0).Delete()
            lds.LayOutCambioPreciosDT(0).rutaArchivo = "cambios.txt"
            Assert.True(lConfiguracion.InsertaLayOut(lds, False))

            Dim ldsLeido As New ConfiguracionGeneralDS
            Call New ConfiguracionGeneral(NuevaConexion()).FillDataLayOut(1, 9861, ldsLeido, 1)
            Assert.Equal("cambios.txt", ldsLeido.LayOutCambioPreciosDT(0).rutaArchivo)
        Finally
            cn.ExecScalar("DELETE FROM cnfLayOutCambioPreciosCnf WHERE codigoProveedor = 9861")
            cn.ExecScalar("DELETE FROM cnfLayOutsProveedoresCnf WHERE codigoProveedor = 9861")
        End Try
    End Sub

End Class
