Imports System.Net
Imports System.Text
Imports BelvoVio.RecetasMediredWS

''' <summary>
''' Cliente de Recetas Medired (Pharmacy) como lo llama la venta al buscar una receta por folio, contra el sustituto de
''' stubs/ServiciosExternos en la dirección del ajuste (build-and-test.sh lo arranca; receta de su Datos/Recetas.xml).
''' </summary>
Public Class RecetasMediredTests

    <Fact>
    Public Sub FolioDaLaDireccionDeSuReceta()
        ' La venta abre en el navegador la primera celda del DataSet.
        Dim direccion As String = CStr(New Pharmacy().pharmacy("MR100234").Tables(0).Rows(0).Item(0))
        Assert.StartsWith("http://127.0.0.1:8098/", direccion)
        Dim pagina As String = New WebClient With {.Encoding = Encoding.UTF8}.DownloadString(direccion)
        Assert.Contains("MR100234", pagina)
        Assert.Contains("AMOXICILINA 500 MG", pagina)
    End Sub

End Class
