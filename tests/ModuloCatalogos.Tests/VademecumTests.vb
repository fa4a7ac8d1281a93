Imports ModuloCatalogos

''' <summary>
''' Consulta de medicamentos (Vademecum) como la recorre catFrmConsultaVademecum, contra el sustituto de
''' stubs/ServiciosExternos en la dirección y con la cuenta de los ajustes de 008 (build-and-test.sh lo arranca;
''' medicamentos de su Datos/Vademecum.xml).
''' </summary>
Public Class VademecumTests

    <Fact>
    Public Sub PorMarcaListaSusIngredientesIndicacionesYContraindicaciones()
        Dim vademecum As New Vademecum
        Assert.Equal(1, vademecum.ValidarCredenciales().Codigo)
        Assert.True(vademecum.ObtenerInformacionPorMarca("FEBRI"))
        Dim marca As ResultadoBusqueda = Assert.Single(vademecum.prInformacionGeneral)
        Assert.Equal("FEBRIDOL", marca.prDescripcion)

        Dim producto As VademecumProducto = vademecum.ObtenerProducto(marca.prDescripcion, marca.prPresentacion, TipoConsultaVademecum.Marca)
        Assert.Equal("PARACETAMOL", producto.prIngredientes)
        Assert.Contains("FIEBRE", producto.prIndicaciones)
        Assert.Equal("15/01/2024", producto.prFechaActualizacion)
        Assert.Equal(New String() {"HIPERSENSIBILIDAD AL PARACETAMOL", "INSUFICIENCIA HEPÁTICA GRAVE"}, _
            vademecum.ContraindicacionesPorMarcas("FEBRIDOL").Select(Function(c) c.prDescripcion).ToArray())
    End Sub

    <Fact>
    Public Sub PorPrincipioActivoSeparaMarcasSoloYCombinadas()
        Dim vademecum As New Vademecum
        Assert.True(vademecum.ObtenerInformacionPorPrincipio("PARACETAMOL"))
        Assert.Equal("PARACETAMOL", Assert.Single(vademecum.prInformacionGeneral).prDescripcion)
        Assert.Equal("FEBRIDOL", Assert.Single(vademecum.MarcasPorPrincipioActivo("PARACETAMOL", True)).prDescripcion)
        Assert.Equal("RESFRIX", Assert.Single(vademecum.MarcasPorPrincipioActivo("PARACETAMOL", False)).prDescripcion)
    End Sub

End Class
