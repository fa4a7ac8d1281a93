Imports System.IO
Imports System.Reflection
Imports Microsoft.Win32
Imports BelvoVioUpdater

''' <summary>
''' Reglas del asistente de actualización que no necesitan el servidor, por el código del propio formulario.
''' </summary>
Public Class AsistenteActualizacionTest

    Private Shared Function Invocar(ByVal forma As cnfFrmAsistenteActualizacion, ByVal metodo As String, ParamArray args() As Object) As Object
        Try
            Return GetType(cnfFrmAsistenteActualizacion).GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(forma, args)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    <Fact>
    Public Sub NombreArchivoValidoRechazaRutas()
        Using forma As New cnfFrmAsistenteActualizacion
            Assert.Equal("BelvoVio.exe", Invocar(forma, "nombreArchivoValido", "BelvoVio.exe"))
            For Each nombre As String In New String() {"../BelvoVio.exe", "Scripts/x.sql", "..", ""}
                Assert.Throws(Of IOException)(Function() Invocar(forma, "nombreArchivoValido", nombre))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub CadenaConexionSaleDelRegistro()
        Dim ruta As String = If(IntPtr.Size = 8, "SOFTWARE\Wow6432Node\Torvavan\BelvoVio\ConexionSQL", "SOFTWARE\Torvavan\BelvoVio\ConexionSQL")
        Using forma As New cnfFrmAsistenteActualizacion
            Try
                Using llave As RegistryKey = Registry.LocalMachine.CreateSubKey(ruta)
                    llave.SetValue("servidorSQL", "127.0.0.1")
                    llave.SetValue("baseDatos", "BelvoVio")
                    llave.SetValue("autenticacionWindows", "False")
                    llave.SetValue("usuarioSQL", "sa")
                    llave.SetValue("contraseñaSQL", "clave")
                End Using
                Dim cadena As String = Invocar(forma, "obtenerCadenaConexion")
                Assert.Contains("Data Source = 127.0.0.1", cadena)
                Assert.Contains("Initial Catalog = BelvoVio", cadena)
                Assert.Contains("User Id =  sa", cadena)

                ' Sin usuario, la autenticación de SQL no arma cadena.
                Registry.LocalMachine.OpenSubKey(ruta, True).DeleteValue("usuarioSQL")
                Assert.Equal("", Invocar(forma, "obtenerCadenaConexion"))

                Registry.LocalMachine.OpenSubKey(ruta, True).SetValue("autenticacionWindows", "True")
                Assert.StartsWith("Integrated Security=SSPI", Invocar(forma, "obtenerCadenaConexion"))
            Finally
                Registry.LocalMachine.DeleteSubKeyTree(ruta, False)
            End Try
        End Using
    End Sub

End Class
