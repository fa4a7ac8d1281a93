Imports System.IO
Imports System.Reflection
Imports SyteTia

''' <summary>
''' El comprobante CFD 2.0 (Comprobante): su validación antes de la cadena original y su texto xml.
''' </summary>
Public Class ComprobanteTests

    Private Shared Function NuevoComprobante() As Comprobante
        Dim c As New Comprobante()
        c.serie = "A" : c.folio = "15"
        c.noAprobacion = 12345 : c.anoAprobacion = 2010
        c.formaDePago = "PAGO EN UNA SOLA EXHIBICION"
        c.tipoDeComprobante = "ingreso"
        c.subTotal = 200D : c.total = 232D
        c.Emisor.rfc = "AAA010101AAA" : c.Emisor.nombre = "FARMACIA DEL CENTRO"
        With c.Emisor.DomicilioFiscal
            .calle = "JUAREZ" : .municipio = "MONTERREY" : .estado = "NUEVO LEON" : .pais = "MEXICO" : .codigoPostal = "64000"
        End With
        c.Receptor.rfc = "XAXX010101000" : c.Receptor.nombre = "PUBLICO EN GENERAL"
        c.AgregarConcepto(New Concepto With {.cantidad = 2, .unidad = "PIEZA", .descripcion = "PARACETAMOL 500MG", .valorUnitario = 100, .importe = 200})
        Return c
    End Function

    ''' <summary>
    ''' Un archivo que no pasa el esquema, corregido y validado otra vez con la misma instancia, es válido.
    ''' </summary>
    <Fact>
    Public Sub ArchivoCorregidoEsValido()
        Dim c As New Comprobante()
        Dim atributos As String = "version=""2.2"" folio=""15"" noAprobacion=""12345"" anoAprobacion=""2010"""
        Assert.Equal(New Boolean() {False, True}, ValidarMaloYCorregido(AddressOf c.ComprobanteValido, "cfdv22.xsd", "cfdV2.xsd",
                     DocumentoCompleto("http://www.sat.gob.mx/cfd/2", atributos, ""), DocumentoCompleto("http://www.sat.gob.mx/cfd/2", atributos)))
    End Sub

    ''' <summary>
    ''' Sin año de aprobación el comprobante está incompleto como cualquier otro: no da cadena original,
    ''' aunque también le falte el RFC del emisor.
    ''' </summary>
    <Fact>
    Public Sub SinAnoDeAprobacionNoHayCadenaOriginal()
        Dim c As Comprobante = NuevoComprobante()
        Assert.StartsWith("||2.0|A|15|", c.fnObtenerCadenaOriginal())
        c.anoAprobacion = 0
        c.Emisor.rfc = Nothing
        Assert.Equal("", c.fnObtenerCadenaOriginal())
    End Sub

    ''' <summary>
    ''' El texto xml de un comprobante de varios renglones termina en su raíz, sin los ceros que sobran en
    ''' el búfer.
    ''' </summary>
    <Fact>
    Public Sub TextoXmlTerminaEnLaRaiz()
        Dim c As Comprobante = NuevoComprobante()
        For i As Integer = 1 To 5
            c.AgregarConcepto(New Concepto With {.cantidad = 1, .unidad = "PIEZA", .descripcion = "AMOXICILINA 500MG", .valorUnitario = 80, .importe = 80})
        Next
        Assert.EndsWith("</Comprobante>", c.fnComprobanteATextoXml(c), StringComparison.Ordinal)
    End Sub

    ''' <summary>
    ''' Con dos retenciones el total retenido va una sola vez, después de la última, como el total trasladado.
    ''' </summary>
    <Fact>
    Public Sub TotalRetenidoVaUnaVezTrasLasRetenciones()
        Dim c As Comprobante = NuevoComprobante()
        c.Impuestos.Retenciones = New Retencion() {New Retencion With {.impuesto = "ISR", .importe = 20}, New Retencion With {.impuesto = "IVA", .importe = 21.33D}}
        c.Impuestos.totalImpuestosRetenidos = 41.33D
        Assert.EndsWith("|ISR|20.0000|IVA|21.3300|41.33||", c.fnObtenerCadenaOriginal())
    End Sub

    ''' <summary>
    ''' Un comprobante de traslado guardado y vuelto a cargar sigue siendo de traslado.
    ''' </summary>
    <Fact>
    Public Sub ComprobanteDeTrasladoConservaSuTipo()
        Dim c As Comprobante = NuevoComprobante()
        c.tipoDeComprobante = "traslado"
        Dim ruta As String = Path.GetTempFileName()
        c.GuardaComprobanteXml(ruta, c)
        Assert.Equal("traslado", c.fnCargarComprobante(ruta).tipoDeComprobante)
        File.Delete(ruta)
    End Sub

    ''' <summary>
    ''' La serie va como atributo de la raíz, igual que el folio, como pide el esquema.
    ''' </summary>
    <Fact>
    Public Sub SerieEsAtributoDelComprobante()
        Dim c As Comprobante = NuevoComprobante()
        Dim xml As New Xml.XmlDocument()
        xml.LoadXml(c.fnComprobanteATextoXml(c))
        Assert.Equal("A", xml.DocumentElement.GetAttribute("serie"))
        Assert.Empty(xml.DocumentElement.GetElementsByTagName("serie"))
    End Sub

    ''' <summary>
    ''' Un importe de ocho cifras se parte en grupos de tres desde la derecha para decirlo con letra.
    ''' </summary>
    <Fact>
    Public Sub ImporteConLetraDeMillonesYDeMilesNegativos()
        Dim conLetra As MethodInfo = GetType(Comprobante).GetMethod("fnCantidadALetras", BindingFlags.NonPublic Or BindingFlags.Instance)
        Assert.Equal(" DOCE MILLONES CUATROCIENTOS CINCUENTA Y SEIS MIL SETECIENTOS OCHENTA Y NUEVE PESOS 50/100 M.N.",
                     conLetra.Invoke(New Comprobante(), New Object() {12456789.5}))
        Assert.Equal("MENOS MIL QUINIENTOS PESOS 00/100 M.N.", conLetra.Invoke(New Comprobante(), New Object() {-1500.0}))
        Assert.Equal(" UN MILLON QUINIENTOS MIL PESOS 00/100 M.N.", conLetra.Invoke(New Comprobante(), New Object() {1500000.0}))
    End Sub
End Class
