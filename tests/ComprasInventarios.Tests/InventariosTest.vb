Imports System.IO
Imports System.Runtime.Serialization
Imports ModuloInventarios

''' <summary>
''' Lectura del archivo de conteo electrónico con que la toma de inventario calcula los ajustes.
''' </summary>
Public Class InventariosTest

    ' El constructor carga la configuración general del servidor; la lectura del archivo no la usa.
    Private ReadOnly selectivo As InventarioSelectivo = CType(FormatterServices.GetUninitializedObject(GetType(InventarioSelectivo)), InventarioSelectivo)

    Private Function Leer(ByVal ParamArray lineas() As String) As Tuple(Of Boolean, InventarioSelectivoDS.ConteoDTDataTable)
        Dim ruta As String = Path.GetTempFileName()
        Try
            File.WriteAllLines(ruta, lineas)
            Dim conteo As New InventarioSelectivoDS.ConteoDTDataTable
            Dim resultado As Boolean = selectivo.leerArchivoElectronico(ruta, conteo)
            Return Tuple.Create(resultado, conteo)
        Finally
            File.Delete(ruta)
        End Try
    End Function

    <Fact>
    Public Sub LecturaDelConteoAcomodaCadaFormaDeLinea()
        Dim r = Leer("7501, 3", "7502,4,12.50", "7503,5,L01,31/12/2027", "7504,6,9.10,L02,30/06/2028")
        Assert.True(r.Item1)
        Dim c = r.Item2
        Assert.Equal(4, c.Rows.Count)
        Assert.Equal("7501", c(0).codigoRelacionado)
        Assert.Equal("3", c(0).cantidad)
        Assert.Equal(1S, c(0).unidad)
        Assert.Equal("12.50", c(1).costo)
        Assert.Equal("", c(2).costo)
        Assert.Equal("L01", c(2).numeroLote)
        Assert.Equal("31/12/2027", c(2).fechaCaducidad)
        Assert.Equal("9.10", c(3).costo)
        Assert.Equal("L02", c(3).numeroLote)
    End Sub

    <Fact>
    Public Sub LecturaDelConteoSeDetieneEnLineaInvalida()
        ' Una línea sin coma detiene la lectura; lo leído antes se queda.
        Dim r = Leer("7501,3", "7502", "7503,5")
        Assert.False(r.Item1)
        Assert.Equal(1, r.Item2.Rows.Count)
        ' Seis campos tampoco se aceptan, ni un archivo vacío o inexistente.
        Assert.False(Leer("1,2,3,4,5,6").Item1)
        Assert.False(Leer().Item1)
        Assert.False(selectivo.leerArchivoElectronico(Path.Combine(Path.GetTempPath(), "no-existe-conteo.txt"), New InventarioSelectivoDS.ConteoDTDataTable))
    End Sub

End Class
