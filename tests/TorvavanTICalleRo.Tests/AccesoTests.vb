Imports Torvavan.TI.CalleRo
Imports Torvavan.ConexionSQL

''' <summary>
''' Acceso al sistema (UsuarioLogueado) contra el suplente de SQL Server y la base de db/, con la
''' llave de datos del programa. El Administrador es el usuario 1 de la semilla; UsuarioLogueado lo
''' vuelve a crear cuando la tabla de usuarios ya no lo tiene.
''' </summary>
Public Class AccesoTests

    Private Const Llave As String = "torvavan"

    Private Function NuevaConexion() As Conexion
        Return New Conexion("127.0.0.1", "BDBelvoVioDesarrollo", "sa", "suplente")
    End Function

    <Fact>
    Public Sub ElAdministradorEntraConSuContraseñaYConTodosLosDerechos()
        Dim lUsuario As New UsuarioLogueado(NuevaConexion(), Llave)

        Assert.True(lUsuario.Loguear("Administrador", "<password_admin>", 1))
        Assert.Equal("Administrador", lUsuario.NombUsuario)
        Assert.Equal(1L, lUsuario.IDUsuario)
        Assert.Equal(segClaseBase.Derecho.DerPermi, lUsuario.Derecho_Operacion("Seguridad", "Asignación de derechos", "Guardar", True))
        Assert.Equal(segClaseBase.Derecho.DerPermi, lUsuario.Derecho_Operacion("Caja", "Resumen Diario", "Ejecutar_Acceso", False))
    End Sub

    <Fact>
    Public Sub OtraContraseñaNoEntraYElAdministradorNoSeCreaDosVeces()
        Dim cn As Conexion = NuevaConexion()
        Dim lPrimero As New UsuarioLogueado(cn, Llave)
        Dim lSegundo As New UsuarioLogueado(cn, Llave)
        Dim lsMensaje As String = ""

        Assert.False(lSegundo.LoguearHuella("Administrador", "otra", 1, lsMensaje))
        Assert.Equal("Usuario incorrecto", lsMensaje)

        Dim dtUsuarios As New UsuarioRolDS.UsuariosConsRapidaDescifradaDataTable
        Call New UsuariosRoles(cn, Llave).FillDataSoloUsuarios(dtUsuarios)
        Assert.Single(dtUsuarios.Select("LogIn = 'Administrador'"))
    End Sub

    <Fact>
    Public Sub SinElAdministradorElProgramaLoVuelveACrearConTodosLosDerechos()
        Dim cn As Conexion = NuevaConexion()
        Dim lnUltimo As Integer = CInt(cn.ExecScalar("SELECT MAX(Id) FROM segUsuariosRoles"))
        ' El login del usuario 1 al revés ya no se descifra como "Administrador"
        cn.ExecScalar("UPDATE segUsuariosRoles SET LogIn = REVERSE(LogIn) WHERE Id = 1")
        Try
            Dim lUsuario As New UsuarioLogueado(cn, Llave)
            Assert.True(lUsuario.Loguear("Administrador", "<password_admin>", 1))
            Assert.Equal(lnUltimo + 1L, lUsuario.IDUsuario)
            Assert.Equal(segClaseBase.Derecho.DerPermi, lUsuario.Derecho_Operacion("Seguridad", "Asignación de derechos", "Guardar", True))
        Finally
            cn.ExecScalar("DELETE FROM segDerechos WHERE IDUsuario IN (SELECT IDUsuario FROM segUsuariosRoles WHERE Id > " & lnUltimo & ")")
            cn.ExecScalar("DELETE FROM segUsuariosRoles WHERE Id > " & lnUltimo)
            cn.ExecScalar("UPDATE segUsuariosRoles SET LogIn = REVERSE(LogIn) WHERE Id = 1")
        End Try
    End Sub

End Class
