Imports System.IO
Imports SyteTia

''' <summary>
''' El comprobante CFDI 3.0 (ComproBanteCFDI): su guardado, su carga y el importe con letra.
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
End Class
