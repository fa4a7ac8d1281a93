Imports System.IO
Imports System.Reflection
Imports System.Threading.Tasks
Imports ModuloVentas

''' <summary>
''' El comprobante con código de barras bidimensional (ComprobanteCFCBB): su texto xml, su carga y su validación.
''' </summary>
Public Class ComprobanteCFCBBTests

    ''' <summary>
    ''' El texto xml de un comprobante de varios renglones termina en su raíz, sin los ceros que sobran en
    ''' el búfer.
    ''' </summary>
    <Fact>
    Public Sub TextoXmlTerminaEnLaRaiz()
        Dim c As New ComprobanteCFCBB()
        c.folio = "15"
        For i As Integer = 1 To 5
            c.AgregarConcepto(New SyteTia.Concepto With {.cantidad = 1, .unidad = "PIEZA", .descripcion = "AMOXICILINA 500MG", .valorUnitario = 80, .importe = 80})
        Next
        Assert.EndsWith("</ComprobanteCFCBB>", c.fnComprobanteATextoXml(c), StringComparison.Ordinal)
    End Sub

    ''' <summary>
    ''' La validación contra el esquema del CFD (el 2.2 de 005, en la carpeta de trabajo como cfdV2.xsd) lee
    ''' el texto del comprobante hasta su fin y termina.
    ''' </summary>
    <Fact>
    Public Sub ComprobanteValidoTermina()
        EnCarpetaConEsquema("cfdv22.xsd", "cfdV2.xsd",
                            Sub(carpeta)
                                Dim c As New ComprobanteCFCBB()
                                c.folio = "15"
                                Dim validacion As Task(Of Boolean) = Task.Run(Function() c.ComprobanteValido())
                                Assert.True(validacion.Wait(30000), "ComprobanteValido no terminó")
                            End Sub)
    End Sub

    ''' <summary>
    ''' Un archivo que no pasa el esquema (le falta el RFC del receptor), corregido y validado otra vez con la misma
    ''' instancia, es válido.
    ''' </summary>
    <Fact>
    Public Sub ArchivoCorregidoEsValido()
        Dim c As New ComprobanteCFCBB()
        Dim atributos As String = "version=""2.2"" folio=""15"" noAprobacion=""12345"" anoAprobacion=""2010"""
        Assert.Equal(New Boolean() {False, True}, ValidarMaloYCorregido(AddressOf c.ComprobanteValido, "cfdv22.xsd", "cfdV2.xsd",
                     DocumentoCompleto("http://www.sat.gob.mx/cfd/2", atributos, ""), DocumentoCompleto("http://www.sat.gob.mx/cfd/2", atributos)))
    End Sub

    ''' <summary>
    ''' Un recibo de traslado guardado y vuelto a cargar sigue siendo de traslado.
    ''' </summary>
    <Fact>
    Public Sub ComprobanteDeTrasladoConservaSuTipo()
        Dim c As New ComprobanteCFCBB()
        c.folio = "15"
        c.tipoDeComprobante = "traslado"
        Dim ruta As String = Path.GetTempFileName()
        c.GuardaComprobanteXml(ruta, c)
        Assert.Equal("traslado", c.fnCargarComprobante(ruta).tipoDeComprobante)
        File.Delete(ruta)
    End Sub

    ''' <summary>
    ''' Un comprobante con sus datos y su emisor, pero sin domicilio de expedición (que es opcional) y sin
    ''' renglones, no es válido: la lista de conceptos se revisa aunque falte ExpedidoEn.
    ''' </summary>
    <Fact>
    Public Sub ComprobanteSinExpedidoEnNiConceptosNoEsValido()
        Dim c As New ComprobanteCFCBB()
        c.folio = "15"
        c.noAprobacionSICOFI = 123456
        c.formaDePago = "PAGO EN UNA SOLA EXHIBICION"
        c.tipoDeComprobante = "ingreso"
        c.subTotal = 100
        c.total = 116
        c.Emisor.rfc = "FAR010101AB1"
        c.Emisor.nombre = "FARMACIA DE PRUEBA"
        With c.Emisor.DomicilioFiscal
            .calle = "JUAREZ"
            .municipio = "CULIACAN"
            .estado = "SINALOA"
            .pais = "MEXICO"
            .codigoPostal = "80000"
        End With
        c.Emisor.ExpedidoEn = Nothing
        Assert.False(CBool(GetType(ComprobanteCFCBB).GetMethod("fnValidarComprobante", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, Nothing)))
    End Sub

    ''' <summary>
    ''' El importe con letra de un negativo de miles quita el «UN» de «MENOS UN MIL», y el de un millón y
    ''' fracción dice «UN MILLON».
    ''' </summary>
    <Fact>
    Public Sub ImporteConLetraDeMilesNegativosYDeMillones()
        Dim letras As MethodInfo = GetType(ComprobanteCFCBB).GetMethod("fnCantidadALetras", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim c As New ComprobanteCFCBB()
        Assert.Equal("MENOS MIL QUINIENTOS PESOS 00/100 M.N.", CStr(letras.Invoke(c, New Object() {-1500.0})))
        Assert.Equal(" UN MILLON QUINIENTOS MIL PESOS 00/100 M.N.", CStr(letras.Invoke(c, New Object() {1500000.0})))
        Assert.Equal(" DOCE MILLONES CUATROCIENTOS CINCUENTA Y SEIS MIL SETECIENTOS OCHENTA Y NUEVE PESOS 50/100 M.N.",
                     CStr(letras.Invoke(c, New Object() {12456789.5})))
    End Sub
End Class
