Imports ModuloVentas

''' <summary>
''' El comprobante con código de barras bidimensional (ComprobanteCFCBB): su texto xml.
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
End Class
