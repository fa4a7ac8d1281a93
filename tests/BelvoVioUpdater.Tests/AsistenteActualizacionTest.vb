Imports System.Data.SqlClient
Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports BelvoVioUpdater

''' <summary>
''' El asistente de actualización por el código del propio formulario; la actualización, contra el sustituto
''' del servicio de actualizaciones (levantado aquí, en la dirección del ajuste del cliente) y la base del
''' sustituto de SQL Server.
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

    <Fact>
    Public Sub ActualizacionMasNuevaQueLaRegistradaSeDescargaInstalaYRegistra()
        Dim raiz As String = If(IntPtr.Size = 8, "SOFTWARE\Wow6432Node\Torvavan", "SOFTWARE\Torvavan")
        Dim borrar As String = If(Registry.LocalMachine.OpenSubKey(raiz) Is Nothing, raiz, raiz & "\BelvoVio")
        Dim carpeta As String = Path.Combine(Path.GetTempPath(), "actualizador-" & Guid.NewGuid().ToString("N"))
        Dim instalacion As String = Path.Combine(carpeta, "instalacion") & Path.DirectorySeparatorChar
        Dim publicadas As String = Path.Combine(carpeta, "servicio", "Actualizaciones")
        ' La 41 ya está instalada; la 42 trae un archivo y un script
        Directory.CreateDirectory(Path.Combine(publicadas, "41"))
        File.WriteAllText(Path.Combine(publicadas, "41", "Anterior.txt"), "ya instalada")
        Directory.CreateDirectory(Path.Combine(publicadas, "42", "Scripts"))
        File.WriteAllText(Path.Combine(publicadas, "42", "Notas.txt"), "actualizacion 42")
        File.WriteAllText(Path.Combine(publicadas, "42", "Scripts", "envio.sql"), "INSERT INTO conConfiguracionEnviosCnf (tipoMovimiento, fechaUltimoEnvio, intervaloHoras) VALUES ('pruebaActualizacion42', '2020-01-01', 1)")
        Directory.CreateDirectory(instalacion)
        Dim servidor As New ServicioActualizacion.Servidor("http://127.0.0.1:8195/", Path.Combine(carpeta, "servicio"))
        ' El cliente va a un sustituto propio, en otro puerto que el de servicios.sh (Mono no lee los ajustes del archivo de configuración de la prueba)
        Dim ajustes = CType(GetType(cnfFrmAsistenteActualizacion).Assembly.GetType("BelvoVioUpdater.My.MySettings").GetProperty("Default").GetValue(Nothing, Nothing), Configuration.ApplicationSettingsBase)
        ajustes("BelvoVioUpdater_ActualizacionWS_wsActualizacion") = "http://127.0.0.1:8195/wsActualizacion.asmx"
        Dim registro As Object() = Consultar("SELECT numeroLicencia, actualizarDatosCliente, IDActualizacion FROM cnfRegistroProducto")
        Try
            servidor.Iniciar()
            Using llave As RegistryKey = Registry.LocalMachine.CreateSubKey(raiz & "\BelvoVio")
                llave.SetValue("Ruta_Instalacion", instalacion)
            End Using
            Using llave As RegistryKey = Registry.LocalMachine.CreateSubKey(raiz & "\BelvoVio\ConexionSQL")
                llave.SetValue("servidorSQL", "127.0.0.1")
                llave.SetValue("baseDatos", "BDBelvoVioDesarrollo")
                llave.SetValue("autenticacionWindows", "False")
                llave.SetValue("usuarioSQL", "sa")
                llave.SetValue("contraseñaSQL", "suplente")
            End Using
            Ejecutar("CALL upIRegistroProducto('LIC-PRUEBA', 0, 41)")

            Using forma As New cnfFrmAsistenteActualizacion
                Dim mensajes As List(Of String) = ResponderMensajes(Sub() Invocar(forma, "actualizaSistema"))
                Assert.Equal("Se instalaron correctamente las actualizaciones", mensajes(0))
                Assert.Equal("actualizacion 42", File.ReadAllText(instalacion & "Notas.txt"))
                Assert.False(File.Exists(instalacion & "Anterior.txt"))
                Assert.NotNull(Consultar("SELECT 1 FROM conConfiguracionEnviosCnf WHERE tipoMovimiento = 'pruebaActualizacion42'"))
                Assert.Equal(42, CInt(Consultar("SELECT IDActualizacion FROM cnfRegistroProducto")(0)))

                ' Con la 42 registrada ya no hay nada más nuevo: no descarga ni avisa
                File.Delete(instalacion & "Notas.txt")
                Assert.Empty(ResponderMensajes(Sub() Invocar(forma, "actualizaSistema")))
                Assert.False(File.Exists(instalacion & "Notas.txt"))
            End Using
        Finally
            servidor.Detener()
            Ejecutar("DELETE FROM conConfiguracionEnviosCnf WHERE tipoMovimiento = 'pruebaActualizacion42'")
            Ejecutar("DELETE FROM cnfRegistroProducto")
            If registro IsNot Nothing Then Ejecutar(String.Format("CALL upIRegistroProducto('{0}', {1}, {2})", registro(0), CInt(registro(1)), registro(2)))
            Registry.LocalMachine.DeleteSubKeyTree(borrar, False)
            Directory.Delete(carpeta, True)
        End Try
    End Sub

    Private Const CONEXION As String = "Data Source=127.0.0.1;Initial Catalog=BDBelvoVioDesarrollo;User ID=sa;Password=suplente"

    Private Shared Sub Ejecutar(ByVal sentencia As String)
        Using cn As New SqlConnection(CONEXION), cmd As New SqlCommand(sentencia, cn)
            cn.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ' El primer renglón del resultado, o Nothing
    Private Shared Function Consultar(ByVal sentencia As String) As Object()
        Using cn As New SqlConnection(CONEXION), cmd As New SqlCommand(sentencia, cn)
            cn.Open()
            Using lector As SqlDataReader = cmd.ExecuteReader()
                If Not lector.Read() Then Return Nothing
                Dim valores(lector.FieldCount - 1) As Object
                lector.GetValues(valores)
                Return valores
            End Using
        End Using
    End Function

    ' Corre la acción en su hilo y contesta (Aceptar) cada mensaje que muestre; regresa sus textos
    Private Shared Function ResponderMensajes(ByVal accion As Action) As List(Of String)
        Dim mensajes As New List(Of String)
        Dim vistos As New HashSet(Of Form)
        Dim falla As Exception = Nothing
        Dim hilo As New Thread(Sub()
                                   Try
                                       accion()
                                   Catch ex As Exception
                                       falla = ex
                                   End Try
                               End Sub)
        hilo.SetApartmentState(ApartmentState.STA)
        hilo.Start()
        While Not hilo.Join(200)
            For Each forma As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                If forma.GetType().Name = "MessageBoxForm" AndAlso vistos.Add(forma) Then
                    mensajes.Add(CStr(forma.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(forma)))
                    forma.BeginInvoke(New MethodInvoker(AddressOf forma.Close))
                End If
            Next
        End While
        If falla IsNot Nothing Then Throw falla
        Return mensajes
    End Function

End Class
