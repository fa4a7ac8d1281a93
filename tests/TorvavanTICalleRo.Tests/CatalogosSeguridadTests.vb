Imports System.Reflection
Imports Torvavan.TI.CalleRo
Imports Torvavan.ConexionSQL

''' <summary>
''' Bajas en los catálogos de seguridad (funciones, campos de una operación, usuarios/roles) contra
''' el suplente de SQL Server y la base de db/: un renglón borrado y guardado sale de la base. Cada
''' caso usa claves que la semilla no tiene y las quita al final.
''' </summary>
Public Class CatalogosSeguridadTests

    Private Const Llave As String = "torvavan"
    Private Const Miembros As BindingFlags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance

    Private Function NuevaConexion() As Conexion
        Return New Conexion("127.0.0.1", "BDBelvoVioDesarrollo", "sa", "suplente")
    End Function

    ''' <summary>
    ''' Los métodos y propiedades de estas clases son Friend: se llaman por reflexión
    ''' </summary>
    Private Function Llamar(ByVal objeto As Object, ByVal nombre As String, ByVal ParamArray argumentos() As Object) As Object
        Return objeto.GetType().InvokeMember(nombre, BindingFlags.InvokeMethod Or Miembros, Nothing, objeto, argumentos)
    End Function

    Private Function Propiedad(ByVal objeto As Object, ByVal nombre As String) As Object
        Return objeto.GetType().InvokeMember(nombre, BindingFlags.GetProperty Or Miembros, Nothing, objeto, Nothing)
    End Function

    ''' <summary>
    ''' La tabla privada que la clase guarda, para borrar en ella un renglón ya cargado
    ''' </summary>
    Private Function Campo(ByVal objeto As Object, ByVal nombre As String) As Object
        Return objeto.GetType().GetField(nombre, Miembros).GetValue(objeto)
    End Function

    <Fact>
    Public Sub FuncionBorradaSaleDelCatalogo()
        Dim cn As Conexion = NuevaConexion()
        Dim lFunciones As New Funciones(cn)
        Llamar(lFunciones, "AddItem", 90, 90, 0, "Función de prueba", "frmPrueba", "Prueba", 0, True, CByte(2), 0, 0, False, False)
        Llamar(lFunciones, "Guardar", True)
        Try
            Dim liFuncion As Integer = CInt(Propiedad(lFunciones, "IDFuncion"))
            lFunciones = New Funciones(cn)
            Llamar(lFunciones, "FillData", 90, 90, liFuncion)
            CType(Campo(lFunciones, "ldsFunciones"), FuncionesDS).Funciones.Rows(0).Delete()
            Llamar(lFunciones, "Guardar", True)
            Assert.Equal(0, CInt(cn.ExecScalar("SELECT COUNT(*) FROM segFuncionesCat WHERE IDAplicacion = 90")))
        Finally
            cn.ExecScalar("DELETE FROM segMenu WHERE IDAplicacion = 90")
            cn.ExecScalar("DELETE FROM segFuncionesCat WHERE IDAplicacion = 90")
        End Try
    End Sub

    <Fact>
    Public Sub CampoBorradoSaleDeSuOperacion()
        Dim cn As Conexion = NuevaConexion()
        Dim lOpeCamp As New OperacionCampo(cn)
        Llamar(lOpeCamp, "AddItem", 9001, 9002)
        Llamar(lOpeCamp, "Guardar", True)
        Try
            Assert.Equal(1, CInt(cn.ExecScalar("SELECT COUNT(*) FROM segOperacionesCampos WHERE IDOperacion = 9001")))
            Dim ldtCampos As DataTable = CType(Propiedad(lOpeCamp, "dtCampos"), DataTable)
            ldtCampos.AcceptChanges()
            ldtCampos.Rows(0).Delete()
            Llamar(lOpeCamp, "Guardar", True)
            Assert.Equal(0, CInt(cn.ExecScalar("SELECT COUNT(*) FROM segOperacionesCampos WHERE IDOperacion = 9001")))
        Finally
            cn.ExecScalar("DELETE FROM segOperacionesCampos WHERE IDOperacion = 9001")
        End Try
    End Sub

    <Fact>
    Public Sub UsuarioBorradoSaleDelCatalogo()
        Dim cn As Conexion = NuevaConexion()
        Dim lnUltimo As Integer = CInt(cn.ExecScalar("SELECT MAX(Id) FROM segUsuariosRoles"))
        Dim lUsuarios As New UsuariosRoles(cn, Llave)
        lUsuarios.AddItem(0, "prueba", "clave", "Usuario de prueba", False, False, Now.Date, False, Now.Date, "T")
        Try
            Assert.True(CBool(Llamar(lUsuarios, "Guardar", True, New Byte() {}, New Byte() {}, CShort(0), New Byte() {})))
            Dim lnID As Integer = lUsuarios.IDUsuario
            lUsuarios = New UsuariosRoles(cn, Llave)
            lUsuarios.FillData(lnID)
            CType(Campo(lUsuarios, "ldtUserRol"), DataTable).Rows(0).Delete()
            Assert.True(CBool(Llamar(lUsuarios, "Guardar", True, New Byte() {}, New Byte() {}, CShort(0), New Byte() {})))
            Assert.Equal(0, CInt(DespuesDe("SELECT COUNT(*) FROM segUsuariosRoles WHERE Id > @ultimo", lnUltimo)))
        Finally
            DespuesDe("DELETE FROM segUsuariosRoles WHERE Id > @ultimo", lnUltimo)
        End Try
    End Sub

    ''' <summary>
    ''' Corre la sentencia con @ultimo, el último Id que había antes de la prueba
    ''' </summary>
    Private Function DespuesDe(ByVal sentencia As String, ByVal ultimo As Integer) As Object
        Using c As New SqlClient.SqlConnection("Data Source=127.0.0.1;Initial Catalog=BDBelvoVioDesarrollo;User ID=sa;Password=suplente")
            c.Open()
            Using cmd As New SqlClient.SqlCommand(sentencia, c)
                cmd.Parameters.AddWithValue("@ultimo", ultimo)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

End Class
