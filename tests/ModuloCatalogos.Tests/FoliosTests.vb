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

''' <summary>
''' Cada foliador (ConfiguracionesEspeciales.Foliadores) da su siguiente número, con su prefijo y sin
''' mover a los demás, contra el suplente de SQL Server; cada contador vuelve a donde estaba.
''' </summary>
<Collection("BaseDeDatos")>
Public Class FoliosContadorTests

    <Fact>
    Public Sub CadaFoliadorAvanzaSuConsecutivoSinRepetirFolios()
        Dim lFolios As New Folios(NuevaConexion())
        Dim lFoliadores = [Enum].GetValues(GetType(ConfiguracionesEspeciales.Foliadores)).Cast(Of ConfiguracionesEspeciales.Foliadores)().Distinct().ToList()
        Dim lPrimeros As New Dictionary(Of ConfiguracionesEspeciales.Foliadores, String)
        Dim lDados As New HashSet(Of String)
        Try
            'los foliadores que comparten prefijo (recargas, pagos de servicios) no repiten folios entre sí
            For Each lFoliador In lFoliadores
                Dim lsPrimero As String = lFolios.GeneraFolio(lFoliador)
                lPrimeros(lFoliador) = lsPrimero
                Dim lsSegundo As String = lFolios.GeneraFolio(lFoliador)
                Assert.Equal(10, lsSegundo.Length)
                Assert.Equal(lsPrimero.Substring(0, 1), lsSegundo.Substring(0, 1))
                Assert.Equal(CInt(lsPrimero.Substring(1)) + 1, CInt(lsSegundo.Substring(1)))
                Assert.True(lDados.Add(lsPrimero), lsPrimero)
                Assert.True(lDados.Add(lsSegundo), lsSegundo)
            Next
            Assert.StartsWith("V", lPrimeros(ConfiguracionesEspeciales.Foliadores.Ventas))
        Finally
            For Each lPrimero In lPrimeros
                lFolios.ActualizaConsecutivo(lPrimero.Key, CInt(lPrimero.Value.Substring(1)) - 1, 2)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub DosUsuariosALaVezNoRepitenFolios()
        Dim lFoliador As ConfiguracionesEspeciales.Foliadores = ConfiguracionesEspeciales.Foliadores.Cotizaciones
        Dim lsPrimero As String = New Folios(NuevaConexion()).GeneraFolio(lFoliador)
        Dim lDados As New Concurrent.ConcurrentBag(Of String)
        'dos cajas, cada una con su conexión, piden folios del mismo foliador al mismo tiempo
        Dim lCaja As Threading.ThreadStart = Sub()
                                                 Dim lFolios As New Folios(NuevaConexion())
                                                 For i As Integer = 1 To 25
                                                     lDados.Add(lFolios.GeneraFolio(lFoliador))
                                                 Next
                                             End Sub
        Dim lCajas As New List(Of Threading.Thread) From {New Threading.Thread(lCaja), New Threading.Thread(lCaja)}
        Try
            lCajas.ForEach(Sub(t) t.Start())
            lCajas.ForEach(Sub(t) t.Join())
            Assert.Equal(50, lDados.Count)
            Assert.Equal(50, lDados.Distinct().Count())
        Finally
            Call New Folios(NuevaConexion()).ActualizaConsecutivo(lFoliador, CInt(lsPrimero.Substring(1)) - 1, 2)
        End Try
    End Sub

End Class
