Imports SyteTia

''' <summary>
''' El comprobante CFD 2.2 (ComprobanteCFD2012): su texto xml y su carga.
''' </summary>
Public Class ComprobanteCFD2012Tests

    ''' <summary>
    ''' Un comprobante de traslado pasado a texto y vuelto a cargar sigue siendo de traslado.
    ''' </summary>
    <Fact>
    Public Sub ComprobanteDeTrasladoConservaSuTipo()
        Dim c As New ComprobanteCFD2012()
        c.serie = "A" : c.folio = "15"
        c.tipoDeComprobante = "traslado"
        Assert.Equal("traslado", c.fnCargarComprobanteXml(c.fnComprobanteATextoXml(c)).tipoDeComprobante)
    End Sub
End Class
