Imports System.IO
Imports System.Reflection
Imports Actualizacion
Imports ModuloCatalogos

' Reglas de la integración de archivos de proveedor del servicio de actualización que no necesitan servidor:
' la carpeta del proveedor (el FTP) es aquí una carpeta local que se lee por file://.
Public Class IntegracionArchivosProveedorTests
    Implements IDisposable

    Private ReadOnly carpeta As String = Path.Combine(Path.GetTempPath(), "actualizacion-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly servicio As ServicioWindowsBelvoVio

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(carpeta, "ftp"))
        Directory.CreateDirectory(Path.Combine(carpeta, "local"))
        servicio = New ServicioWindowsBelvoVio
        Invocar("OnStop")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(carpeta, True)
    End Sub

    Private Function Invocar(ByVal metodo As String, ParamArray argumentos() As Object) As Object
        Return GetType(ServicioWindowsBelvoVio).GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(servicio, argumentos)
    End Function

    <Fact>
    Public Sub RelacionTiendaGrupoCambiaElGrupoDeLaTiendaYBorraLaCopia()
        ' columnas fijas: 10 del código principal de la tienda, 10 del grupo
        File.WriteAllLines(Path.Combine(carpeta, "ftp", "relacionTiendaGrupo.txt"), New String() {"0000099999GRUPO-OTRO", "corta", "0000012345GRUPO-B   "})
        Dim ds As New ConfiguracionGeneralDS
        Dim bonificacion = ds.LayOutBonificacionNCDT.NewLayOutBonificacionNCDTRow()
        bonificacion.directorioFTP = New Uri(Path.Combine(carpeta, "ftp")).AbsoluteUri
        bonificacion.rutaArchivo = Path.Combine(carpeta, "local")
        bonificacion.usuarioFTP = "u"
        bonificacion.passwordFTP = "p"
        ds.LayOutBonificacionNCDT.AddLayOutBonificacionNCDTRow(bonificacion)
        Dim proveedor = ds.LayOutProveedoresDT.NewLayOutProveedoresDTRow()
        proveedor.codigoPrincipalProveedor = "0000012345"
        proveedor.codigoGrupoProveedor = "GRUPO-A"
        ds.LayOutProveedoresDT.AddLayOutProveedoresDTRow(proveedor)

        Invocar("actualizarTiendaGrupo", "relacionTiendaGrupo.txt", "NADRO", ds.LayOutBonificacionNCDT, ds.LayOutProveedoresDT)

        Assert.Equal("GRUPO-B", proveedor.codigoGrupoProveedor)
        Assert.Empty(Directory.GetFiles(Path.Combine(carpeta, "local")))
    End Sub

    <Fact>
    Public Sub NombreDelListadoFTPNoSaleDeLaCarpetaLocal()
        Dim local As String = Path.Combine(carpeta, "local") & "\"
        Assert.True(CBool(Invocar("rutaDentroDeCarpeta", local, "bonificacion01.txt")))
        Assert.False(CBool(Invocar("rutaDentroDeCarpeta", local, "../../bonificacion01.txt")))
    End Sub
End Class
