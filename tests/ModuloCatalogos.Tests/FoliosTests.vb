Imports ModuloCatalogos
Imports Torvavan.ConexionSQL

Public Class FoliosTests

    <Theory>
    <InlineData("F", "A123", "F000000123")>
    <InlineData("V", "", "V000000000")>
    <InlineData("X", "Z1234567890", "X123456789")>
    Public Sub RellenaFolioPonePrefijoYNueveDigitos(ByVal prefijo As String, ByVal folio As String, ByVal esperado As String)
        Dim folios As New Folios(New Conexion())
        Assert.Equal(esperado, folios.RellenaFolio(19, prefijo, folio))
    End Sub

    <Fact>
    Public Sub RellenaFolioRechazaLetrasEnElNumero()
        Dim folios As New Folios(New Conexion())
        Assert.Throws(Of Exception)(Function() folios.RellenaFolio(19, "F", "A12B"))
    End Sub
End Class
