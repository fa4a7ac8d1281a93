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
        Dim raiz As String = If(IntPtr.Size = 8, "SOFTWARE\Wow6432Node\Torvavan", "SOFTWARE\Torvavan")
        Dim ruta As String = raiz & "\BelvoVio\ConexionSQL"
        ' Lo que la prueba crea en el registro lo quita al final, para no cambiar lo que ve el programa.
        Dim borrar As String = If(Registry.LocalMachine.OpenSubKey(raiz) Is Nothing, raiz, ruta)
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
                Registry.LocalMachine.DeleteSubKeyTree(borrar, False)
            End Try
        End Using
    End Sub

End Class
