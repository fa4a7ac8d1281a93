Imports System.IO
Imports System.Reflection
Imports SyteTia

''' <summary>
''' El comprobante CFDI 3.0 (ComproBanteCFDI): su guardado, su carga, su validación y el importe con letra.
''' </summary>
Public Class ComproBanteCFDITests

    ''' <summary>
    ''' Un comprobante de traslado guardado y vuelto a cargar sigue siendo de traslado.
    ''' </summary>
    <Fact>
    Public Sub ComprobanteDeTrasladoConservaSuTipo()
        Dim c As New ComproBanteCFDI()
        c.serie = "A" : c.folio = "15"
        c.tipoDeComprobante = "traslado"
        Dim ruta As String = Path.GetTempFileName()
        c.GuardaComprobanteXml(ruta, c)
        Assert.Equal("traslado", c.fnCargarComprobante(ruta).tipoDeComprobante)
        File.Delete(ruta)
    End Sub

    ''' <summary>
    ''' Un archivo que no pasa el esquema, corregido y validado otra vez con la misma instancia, es válido.
    ''' </summary>
    <Fact>
    Public Sub ArchivoCorregidoEsValido()
        Dim c As New ComproBanteCFDI()
        Assert.Equal(New Boolean() {False, True}, ValidarMaloYCorregido(AddressOf c.ComprobanteValido, "cfdv32.xsd", "cfdV3.xsd",
                     DocumentoCompleto("http://www.sat.gob.mx/cfd/3", "version=""3.2""", ""),
                     DocumentoCompleto("http://www.sat.gob.mx/cfd/3", "version=""3.2""")))
    End Sub

    ''' <summary>
    ''' Un importe de ocho cifras se parte en grupos de tres desde la derecha para decirlo con letra.
    ''' </summary>
    <Fact>
    Public Sub ImporteDeMillonesConLetra()
        Dim conLetra As MethodInfo = GetType(ComproBanteCFDI).GetMethod("fnCantidadALetras", BindingFlags.NonPublic Or BindingFlags.Instance)
        Assert.Equal(" DOCE MILLONES CUATROCIENTOS CINCUENTA Y SEIS MIL SETECIENTOS OCHENTA Y NUEVE PESOS 50/100 M.N.",
                     conLetra.Invoke(New ComproBanteCFDI(), New Object() {12456789.5}))
    End Sub
End Class
