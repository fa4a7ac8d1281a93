Imports ModuloCatalogos
Imports Torvavan.ConexionSQL
Imports Torvavan.TI.CalleRo

''' <summary>
''' El menú que arma mdiFrmMenu (Menu.ObtenerMenu, upCMenu) según los derechos del usuario: un usuario
''' nuevo sin derechos no ve nada; en el rol de operadores ve lo que la semilla le da a ese rol.
''' Los usuarios se dan de alta como segFrmUsuarios (UsuariosRoles de 008).
''' </summary>
<Collection("BaseDeDatos")>
Public Class MenuTests

    Private Function Menus(ByVal cn As Conexion, ByVal IDUsuarioCifrado As String) As String()
        Dim dtMenu As New MenuDS.MenuDataTable
        Dim lMenu As New Torvavan.TI.CalleRo.Menu(cn)
        Assert.True(lMenu.ExisteElMenu())
        lMenu.ObtenerMenu(dtMenu, 1, IDUsuarioCifrado)
        Return dtMenu.Select().Select(Function(r) r("NombModulo").ToString & "/" & r("NombMenu").ToString).ToArray()
    End Function

    <Fact>
    Public Sub ElUsuarioVeSoloLoQueSuRolPermite()
        Dim cn As Conexion = NuevaConexion()
        Dim lUsuario As New UsuariosRoles(cn)
        lUsuario.AddItem(0, "", "", "", False, False, New Date(1900, 1, 1), False, New Date(1900, 1, 1), "")
        lUsuario.UpdateData("cajero" & Now.Ticks Mod 100000, "clave1", "Cajero de prueba", False, False, New Date(1900, 1, 1), False, New Date(1900, 1, 1), True)
        lUsuario.Guardar(True)
        Dim lIDUsuario As Integer = lUsuario.IDUsuario
        Try
            Assert.Empty(Menus(cn, lUsuario.IDUsuarioCifrado))

            Dim dtRoles As New UsuarioRolDS.UsuariosAsignadosDecifradosDataTable
            dtRoles.AddUsuariosAsignadosDecifradosRow(3, True, "", "", New DataCripto("torvavan").Cifrar("3    "), "", "")
            lUsuario.GuardarUsuariosAsignados(dtRoles, True)

            Dim lsMenus As String() = Menus(cn, lUsuario.IDUsuarioCifrado)
            Assert.Contains("Caja/Caja", lsMenus)
            Assert.Contains("Caja/Ventas", lsMenus)
            Assert.Contains("Configuraciones/Cambio de Contraseña", lsMenus)
            Assert.DoesNotContain("Caja/Resumen Diario", lsMenus)
            Assert.DoesNotContain(lsMenus, Function(m) m.StartsWith("Inventarios/") OrElse m.StartsWith("Seguridad/"))
        Finally
            cn.ExecScalar("DELETE FROM segUsuariosAsignados WHERE IDUsuario IN (SELECT IDUsuario FROM segUsuariosRoles WHERE Id = " & lIDUsuario & ")")
            cn.ExecScalar("DELETE FROM segUsuariosRoles WHERE Id = " & lIDUsuario)
        End Try
    End Sub

    ''' <summary>
    ''' Guardar otra vez el mismo usuario ya guardado no lo da de alta de nuevo con otro ID.
    ''' </summary>
    <Fact>
    Public Sub UsuarioGuardadoDosVecesSeDaDeAltaUnaVez()
        Dim cn As Conexion = NuevaConexion()
        Dim lUsuario As New UsuariosRoles(cn)
        lUsuario.AddItem(0, "", "", "", False, False, New Date(1900, 1, 1), False, New Date(1900, 1, 1), "")
        lUsuario.UpdateData("doble" & Now.Ticks Mod 100000, "clave1", "Usuario de prueba", False, False, New Date(1900, 1, 1), False, New Date(1900, 1, 1), True)
        lUsuario.Guardar(True)
        Dim lIDUsuario As Integer = lUsuario.IDUsuario
        Try
            lUsuario.Guardar(True)
            Assert.Equal(0L, CLng(cn.ExecScalar("SELECT COUNT(*) FROM segUsuariosRoles WHERE Id > " & lIDUsuario)))
        Finally
            cn.ExecScalar("DELETE FROM segUsuariosRoles WHERE Id >= " & lIDUsuario)
        End Try
    End Sub

End Class
