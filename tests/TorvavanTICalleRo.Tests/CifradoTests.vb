Imports Torvavan.TI.CalleRo

''' <summary>
''' Cifrado en que descansan el acceso al sistema (DataCripto) y los archivos de conexión
''' (MSCrypto, ArchivoCifrado). Una sola clase: MSCrypto usa un archivo temporal fijo.
''' </summary>
Public Class CifradoTests
    Implements IDisposable

    Private ReadOnly lsDirectorio As String = Path.Combine(Path.GetTempPath(), "seg" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(lsDirectorio)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(lsDirectorio, True)
    End Sub

    <Fact>
    Public Sub DataCriptoDecifraLoQueCifra()
        Dim lCripto As New DataCripto("prueba1")
        Dim lsCifrado As String = lCripto.Cifrar("Administrador ñ 2024")
        Assert.NotEqual("Administrador ñ 2024", lsCifrado)
        Assert.Equal("Administrador ñ 2024", lCripto.Decifrar(lsCifrado))
    End Sub

    <Fact>
    Public Sub DataCriptoRechazaLlaveDeMasDeOcho()
        Assert.Throws(Of Exception)(Function() New DataCripto("123456789"))
    End Sub

    <Theory>
    <InlineData(MSCrypto.Tipo_Cifrado.Rijndael)>
    <InlineData(MSCrypto.Tipo_Cifrado.TripleDES)>
    Public Sub MSCryptoDescifraElArchivoQueCifra(ByVal uTipo As MSCrypto.Tipo_Cifrado)
        Dim lsArchivo As String = Path.Combine(lsDirectorio, "datos.txt")
        Dim lsSaltIV As String = Path.Combine(lsDirectorio, "siv.dat")
        File.WriteAllText(lsArchivo, "servidor=127.0.0.1")
        Dim lCripto As New MSCrypto(uTipo)
        lCripto.Password = "llave de prueba"
        lCripto.CreateSaltIVFile(lsSaltIV)
        lCripto.SourceFileName = lsArchivo
        lCripto.EncryptFile()
        Assert.DoesNotContain("127.0.0.1", File.ReadAllText(lsArchivo))

        Dim lOtro As New MSCrypto(uTipo)
        lOtro.Password = "llave de prueba"
        lOtro.SaltIVFile = lsSaltIV
        lOtro.SourceFileName = lsArchivo
        lOtro.DecryptFile()
        Assert.Equal("servidor=127.0.0.1", File.ReadAllText(lsArchivo))
    End Sub

    <Fact>
    Public Sub ArchivoCifradoLeeLoQueGuarda()
        Dim lArchivo As New ArchivoCifrado(ArchivoCifrado.UbicacionArchivosConexion.UAC_RutaFija, lsDirectorio, "llave")
        lArchivo.AutenticacionActualWindows = True
        lArchivo.UsuarioActual = "sa"
        lArchivo.PasswordActual = "secreto"
        lArchivo.ServidorActual = "127.0.0.1"
        lArchivo.BDActual = "Farmacia"
        Assert.True(lArchivo.Guardar())

        Dim lLeido As New ArchivoCifrado(ArchivoCifrado.UbicacionArchivosConexion.UAC_RutaFija, lsDirectorio, "llave")
        Assert.True(lLeido.ExistenArchivos)
        lLeido.leerArchivo()
        Assert.True(lLeido.AutenticacionActualWindows)
        Assert.Equal("sa", lLeido.UsuarioActual)
        Assert.Equal("secreto", lLeido.PasswordActual)
        Assert.Equal("127.0.0.1", lLeido.ServidorActual)
        Assert.Equal("Farmacia", lLeido.BDActual)
        ' El archivo queda cifrado otra vez después de leerlo
        Assert.DoesNotContain("Farmacia", File.ReadAllText(lsDirectorio & "\sqlConexion\sysobjdts.sys"))
    End Sub


    <Fact>
    Public Sub MSCryptoDescifraTalCualUnArchivoQueNoEsUTF8()
        ' Un archivo de texto de Windows (Latin-1) con una eñe
        Dim lsArchivo As String = Path.Combine(lsDirectorio, "datos.txt")
        Dim lsSaltIV As String = Path.Combine(lsDirectorio, "siv.dat")
        Dim lBytes() As Byte = System.Text.Encoding.GetEncoding("iso-8859-1").GetBytes("usuario=Peña")
        File.WriteAllBytes(lsArchivo, lBytes)
        Dim lCripto As New MSCrypto(MSCrypto.Tipo_Cifrado.Rijndael)
        lCripto.Password = "llave de prueba"
        lCripto.CreateSaltIVFile(lsSaltIV)
        lCripto.SourceFileName = lsArchivo
        lCripto.EncryptFile()
        lCripto.DecryptFile()
        Assert.Equal(lBytes, File.ReadAllBytes(lsArchivo))
    End Sub

End Class
