Imports System.Reflection
Imports System.Windows.Forms
Imports Torvavan.ConexionSQL

''' <summary>
''' La pantalla de usuarios (segFrmUsuarios) con la configuración 1 y el Administrador que entró (PantallasDePrueba);
''' sus mensajes se contestan con Sí (la pregunta de guardar los cambios, como diga la prueba). Cada prueba borra los
''' usuarios que agregó.
''' </summary>
Public Class UsuariosTest

    ''' <summary>Oprime Nuevo, escribe un usuario operativo y oprime Guardar.</summary>
    Private Shared Sub GuardarNuevo(ByVal f As BelvoVio.segFrmUsuarios, ByVal nombre As String, ByVal login As String)
        Oprimir(f, "btnNuevo")
        CType(Miembro(f, "txtNombre"), Control).Text = nombre
        CType(Miembro(f, "txtUsuario"), Control).Text = login
        CType(Miembro(f, "txtContraseña"), Control).Text = "clave1"
        CType(Miembro(f, "txtContraseñaDos"), Control).Text = "clave1"
        CType(Miembro(f, "rdbOperativo"), Object).Checked = True
        Oprimir(f, "btnGuardar")
    End Sub

    ''' <summary>Los usuarios del listado de la pantalla (login y clave cifrada), leídos de nuevo.</summary>
    Private Shared Function Listado(ByVal f As BelvoVio.segFrmUsuarios) As List(Of DataRow)
        f.llenaListado()
        Dim usuarios As Object = GetType(BelvoVio.segFrmUsuarios).GetField("lclsUsuarios", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
        Return CType(usuarios, ModuloCatalogos.UsuariosRoles).prListadoDT.Rows.Cast(Of DataRow).ToList()
    End Function

    ''' <summary>
    ''' Se modifica un usuario que otra estación borró mientras tanto: guardar falla y la pantalla lo avisa. El
    ''' siguiente usuario nuevo que se escribe en la misma pantalla sí queda guardado.
    ''' </summary>
    <Fact>
    Public Sub TrasUnGuardadoFallidoElSiguienteUsuarioSeGuarda()
        Dim cn As New Conexion("127.0.0.1", "BDBelvoVioDesarrollo", "sa", "suplente")
        Dim cnf As ModuloCatalogos.ConfiguracionGeneral = ConfiguracionConAcceso(cn)
        Dim sufijo As String = (Now.Ticks Mod 100000).ToString()
        Dim mensajes As New List(Of String)
        Dim guardarCambios As DialogResult = DialogResult.Yes
        Dim contestador As New Timer With {.Interval = 100}
        AddHandler contestador.Tick, Sub() ContestarMensajes(mensajes, Function(texto) If(texto.Contains("guardar los cambios"), guardarCambios, DialogResult.Yes))
        Dim f As New BelvoVio.segFrmUsuarios(cn, cnf)
        Dim agregados As New List(Of String)
        Try
            contestador.Start()
            f.Show()
            Application.DoEvents()
            GuardarNuevo(f, "USUARIO BORRADO", "BORRADO" & sufijo)
            Dim borrado As DataRow = Listado(f).SingleOrDefault(Function(r) CStr(r("LogIn")) = "BORRADO" & sufijo)
            Assert.True(borrado IsNot Nothing, String.Join(" / ", mensajes))
            agregados.Add(CStr(borrado("IDUsuarioCifrado")))
            GetType(BelvoVio.segFrmUsuarios).GetMethod("traeDatos", BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(f, {CStr(borrado("IDUsuario"))})
            Ejecutar("DELETE FROM segUsuariosRoles WHERE IDUsuario = @id", agregados(0))
            CType(Miembro(f, "txtNombre"), Control).Text = "USUARIO BORRADO CAMBIADO"
            Oprimir(f, "btnGuardar")
            Assert.Contains(mensajes, Function(m) m.Contains("error"))

            ' Nuevo pregunta por los cambios que no se guardaron: se dejan
            guardarCambios = DialogResult.No
            GuardarNuevo(f, "USUARIO NUEVO", "NUEVO" & sufijo)
            Dim nuevo As DataRow = Listado(f).SingleOrDefault(Function(r) CStr(r("LogIn")) = "NUEVO" & sufijo)
            Assert.True(nuevo IsNot Nothing, String.Join(" / ", mensajes))
            agregados.Add(CStr(nuevo("IDUsuarioCifrado")))
        Finally
            contestador.Stop()
            f.Close()
            cn.Conection.Close()
            For Each id As String In agregados
                Ejecutar("DELETE FROM segUsuariosAsignados WHERE IDUsuario = @id", id)
                Ejecutar("DELETE FROM segUsuariosRoles WHERE IDUsuario = @id", id)
            Next
        End Try
    End Sub

    Private Shared Sub Ejecutar(ByVal sentencia As String, ByVal id As String)
        Using c As New SqlClient.SqlConnection("Data Source=127.0.0.1;Initial Catalog=BDBelvoVioDesarrollo;User ID=sa;Password=suplente")
            c.Open()
            Using cmd As New SqlClient.SqlCommand(sentencia, c)
                cmd.Parameters.AddWithValue("@id", id)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

End Class
