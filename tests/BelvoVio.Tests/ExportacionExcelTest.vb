Imports System.IO
Imports System.Reflection
Imports System.Runtime.Serialization
Imports BelvoVio

''' <summary>
''' La exportación del catálogo de productos a Excel (catFrmABCdeProductosImportarExportar): el libro
''' escrito lleva los encabezados y los textos con sus acentos.
''' </summary>
Public Class ExportacionExcelTest

    <Fact>
    Public Sub ElLibroExportadoConservaLosAcentos()
        ' La exportación no usa la base: la pantalla sin su constructor basta.
        Dim forma As Object = FormatterServices.GetUninitializedObject(GetType(catFrmABCdeProductosImportarExportar))
        Dim productos As New DataTable
        productos.Columns.Add("codigoRelacionado")
        productos.Columns.Add("descripcionProducto")
        productos.Rows.Add("0750100", "JARABE SABOR LIMÓN")
        Dim ruta As String = Path.Combine(Path.GetTempPath(), "productos-" & Guid.NewGuid.ToString("N") & ".xls")
        Try
            Assert.True(CBool(GetType(catFrmABCdeProductosImportarExportar).GetMethod("exportarExcelConInterop", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(forma, New Object() {productos, ruta})))

            Dim ss As XNamespace = "urn:schemas-microsoft-com:office:spreadsheet"
            Dim renglones = XDocument.Load(ruta).Descendants(ss + "Row").Select(Function(r) r.Descendants(ss + "Data").Select(Function(d) d.Value).ToList).ToList
            Assert.Equal({"Código", "Descripción"}, renglones(0))
            Assert.Equal({"0750100", "JARABE SABOR LIMÓN"}, renglones(1))
        Finally
            File.Delete(ruta)
        End Try
    End Sub

End Class
