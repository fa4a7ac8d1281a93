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
        ' Una fila por presentación de la marca; la ficha es la de la presentación elegida.
        Assert.True(vademecum.ObtenerInformacionPorMarca("FEBRI"))
        Assert.Equal(New String() {"TABLETAS 500 MG, CAJA CON 20", "SUSPENSIÓN 160 MG/5 ML, FRASCO CON 120 ML"}, _
            vademecum.prInformacionGeneral.Select(Function(m) m.prPresentacion).ToArray())
        Assert.All(vademecum.prInformacionGeneral, Sub(m) Assert.Equal("FEBRIDOL", m.prDescripcion))

        Dim producto As VademecumProducto = vademecum.ObtenerProducto("FEBRIDOL", "TABLETAS 500 MG, CAJA CON 20", TipoConsultaVademecum.Marca)
        Assert.Equal("PARACETAMOL", producto.prIngredientes)
        Assert.Equal("0123M2001 SSA IV", producto.prRegistro)
        Assert.Contains("FIEBRE", producto.prIndicaciones)
        Assert.Equal("15/01/2024", producto.prFechaActualizacion)
        Assert.Equal("HIPERSENSIBILIDAD AL PARACETAMOL; INSUFICIENCIA HEPÁTICA GRAVE", producto.prContraindicaciones)
    End Sub

    <Fact>
    Public Sub PorPrincipioActivoSeparaMarcasSoloYCombinadas()
        Dim vademecum As New Vademecum
        Assert.True(vademecum.ObtenerInformacionPorPrincipio("PARACETAMOL"))
        Assert.Equal("PARACETAMOL", Assert.Single(vademecum.prInformacionGeneral).prDescripcion)
        Assert.Equal(New String() {"FEBRIDOL", "FEBRIDOL"}, vademecum.MarcasPorPrincipioActivo("PARACETAMOL", True).Select(Function(m) m.prDescripcion).ToArray())
        Assert.Equal(New String() {"RESFRIX", "DOLOFLEX"}, vademecum.MarcasPorPrincipioActivo("PARACETAMOL", False).Select(Function(m) m.prDescripcion).ToArray())
    End Sub

    <Fact>
    Public Sub ProductoSinFechaDeActualizacionSeCarga()
        Dim vademecum As New Vademecum
        Assert.True(vademecum.ObtenerInformacionPorMarca("IBUNAL"))
        ' La respuesta trae la fecha de actualización vacía
        Dim respuesta As Xml.XmlDocument = GetType(Vademecum).GetField("lresult", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(vademecum)
        respuesta.GetElementsByTagName("a:FECHAACTUALIZACION")(0).InnerXml = ""
        Dim producto As VademecumProducto = vademecum.ObtenerProducto("IBUNAL", "TABLETAS 400 MG, CAJA CON 10", TipoConsultaVademecum.Marca)
        Assert.Equal("", producto.prFechaActualizacion)
        Assert.Equal("IBUPROFENO", producto.prIngredientes)
    End Sub

    <Fact>
    Public Sub ValidacionSinResultadoDaUnResultadoVacio()
        Dim puerto As Integer = 8240 + New Random().Next(50)
        Dim escucha As New Net.HttpListener
        escucha.Prefixes.Add(String.Format("http://127.0.0.1:{0}/", puerto))
        escucha.Start()
        Try
            ' El servicio contesta sin el nodo ValidaCredencialesXResult
            Task.Run(Sub()
                         Dim contexto As Net.HttpListenerContext = escucha.GetContext()
                         Dim cuerpo As Byte() = Text.Encoding.UTF8.GetBytes("<ValidaCredencialesXResponse xmlns=""http://tempuri.org/"" />")
                         contexto.Response.OutputStream.Write(cuerpo, 0, cuerpo.Length)
                         contexto.Response.Close()
                     End Sub)
            Dim vademecum As New Vademecum
            GetType(Vademecum).GetField("URL_SERVICIO", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(vademecum, String.Format("http://127.0.0.1:{0}/wsMobile.svc/", puerto))
            Dim resultado As ValidaCredencialesResult = vademecum.ValidarCredenciales()
            Assert.Equal(0, resultado.Codigo)
            Assert.Equal("", resultado.Mensaje)
        Finally
            escucha.Close()
        End Try
    End Sub

End Class
