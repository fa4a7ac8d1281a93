''' <summary>
''' Conexion (003) y ClaseBase (014) contra el suplente de SQL Server (127.0.0.1:1433) sobre la
''' base de db/ (catalogo de departamentos). build-and-test.sh levanta ambos servicios.
''' </summary>
Public Class ConexionTests

    Private Const Servidor As String = "127.0.0.1"
    Private Const BaseDatos As String = "BDBelvoVioDesarrollo"

    Private Function NuevaConexion() As Conexion
        Return New Conexion(Servidor, BaseDatos, "sa", "suplente")
    End Function

    Private Function ParametrosAlta(ByVal descripcion As String, Optional ByVal codigo As Integer = 0) As SqlParameter()
        Dim prCodigo As New SqlParameter("@codigoDepartamento", SqlDbType.Int)
        If codigo = 0 Then prCodigo.Direction = ParameterDirection.Output Else prCodigo.Value = codigo
        Return {prCodigo,
                New SqlParameter("@descripcionDepartamento", SqlDbType.VarChar, 50) With {.Value = descripcion},
                New SqlParameter("@diasInventario", SqlDbType.SmallInt) With {.Value = 10}}
    End Function

    ''' <summary>
    ''' Los cuatro parametros de upCDepartamentos para un departamento (opcion 2)
    ''' </summary>
    Private Function ParametrosConsulta(ByVal codigo As Integer) As SqlParameter()
        Return {New SqlParameter("@codigoDepartamento", SqlDbType.Int) With {.Value = codigo},
                New SqlParameter("@descripcionDepartamento", SqlDbType.Char, 13) With {.Value = ""},
                New SqlParameter("@diasInventario", SqlDbType.SmallInt) With {.Value = 0},
                New SqlParameter("@opcion", SqlDbType.TinyInt) With {.Value = 2}}
    End Function

    ''' <summary>
    ''' upCDepartamentos con sus cuatro parametros, como lo arma Departamentos (008)
    ''' </summary>
    Private Function ConsultaDepartamentos(ByVal cn As Conexion, ByVal opcion As Integer, Optional ByVal codigo As Integer = 0) As DataTable
        Dim dt As New DataTable
        With cn.Command
            .CommandText = "dbo.upCDepartamentos"
            .CommandType = CommandType.StoredProcedure
            .Parameters.Clear()
            .Parameters.Add("@codigoDepartamento", SqlDbType.Int).Value = codigo
            .Parameters.Add("@descripcionDepartamento", SqlDbType.Char, 13).Value = ""
            .Parameters.Add("@diasInventario", SqlDbType.SmallInt).Value = 0
            .Parameters.Add("@opcion", SqlDbType.TinyInt).Value = opcion
        End With
        cn.ExecSPQuery(dt, True, SchemaType.Source, True)
        Return dt
    End Function

    <Fact>
    Public Sub ExecSPNonQueryDevuelveElParametroDeSalida()
        Dim parametros As SqlParameter() = ParametrosAlta("SALIDA")
        Dim afectados As Integer = NuevaConexion().ExecSPNonQuery("upIDepartamentos", parametros)
        Assert.Equal(1, afectados)
        Assert.True(CInt(parametros(0).Value) > 0)
    End Sub

    <Fact>
    Public Sub ExecSPQueryLlenaLaTablaConSuLlave()
        Dim cn As Conexion = NuevaConexion()
        cn.ExecSPNonQuery("upIDepartamentos", ParametrosAlta("ESQUEMA"))
        Dim dt As DataTable = ConsultaDepartamentos(cn, 1)
        Assert.True(dt.Rows.Count > 0)
        Assert.Equal("codigoDepartamento", dt.PrimaryKey.Single().ColumnName)
        Assert.Equal(GetType(Short), dt.Columns("diasInventario").DataType)
    End Sub

    <Fact>
    Public Sub ExecSPQueryConNombreYParametrosLlenaLaTablaUnaVez()
        Dim cn As Conexion = NuevaConexion()
        Dim parametros As SqlParameter() = ParametrosAlta("POR NOMBRE")
        cn.ExecSPNonQuery("upIDepartamentos", parametros)
        Dim codigo As Integer = CInt(parametros(0).Value)
        Dim dt As New DataTable
        Assert.Equal(1, cn.ExecSPQuery("upCDepartamentos", ParametrosConsulta(codigo), dt))
        Assert.Equal("POR NOMBRE", dt.Rows.Cast(Of DataRow).Single()("descripcionDepartamento"))
        ' Sin un lector abierto, la misma conexion sigue sirviendo
        Assert.Single(ConsultaDepartamentos(cn, 2, codigo).Rows)
    End Sub

    <Fact>
    Public Sub ExecCmdPasaLaSentenciaPorUP_Select()
        Dim cn As Conexion = NuevaConexion()
        cn.ExecSPNonQuery("upIDepartamentos", ParametrosAlta("SENTENCIA"))
        Dim dt As New DataTable
        cn.SQL = "SELECT TOP 1 [descripcionDepartamento] FROM [dbo].[catDepartamentosCat] ORDER BY codigoDepartamento DESC"
        cn.ExecCmd(dt)
        Assert.Equal("SENTENCIA", dt.Rows.Cast(Of DataRow).Single()(0))
    End Sub

    <Fact>
    Public Sub RollbackTranNoDejaElRenglon()
        Dim cn As Conexion = NuevaConexion()
        cn.BeginTran()
        With cn.Command
            .CommandText = "upIDepartamentos"
            .Parameters.Clear()
            .Parameters.AddRange(ParametrosAlta("REVERTIDO"))
        End With
        cn.ExecSPNonQuery()
        Dim codigo As Integer = CInt(cn.Parametro("@codigoDepartamento"))
        Assert.Single(ConsultaDepartamentos(cn, 2, codigo).Rows)
        cn.RollbackTran()
        Assert.Empty(ConsultaDepartamentos(NuevaConexion(), 2, codigo).Rows)
    End Sub

    <Fact>
    Public Sub ProcedimientoConNombreYParametrosSeUneALaTransaccion()
        Dim cn As Conexion = NuevaConexion()
        cn.BeginTran()
        Dim parametros As SqlParameter() = ParametrosAlta("EN TRANSACCION")
        Assert.Equal(1, cn.ExecSPNonQuery("upIDepartamentos", parametros))
        Dim codigo As Integer = CInt(parametros(0).Value)
        Dim lector As SqlDataReader = cn.ExecSPQuery("upCDepartamentos", ParametrosConsulta(codigo))
        Assert.True(lector.Read())
        lector.Close()
        cn.RollbackTran()
        Assert.Empty(ConsultaDepartamentos(NuevaConexion(), 2, codigo).Rows)
    End Sub

    <Fact>
    Public Sub ComandoConParametrosSeUneALaTransaccion()
        Dim cn As Conexion = NuevaConexion()
        Dim parametros As SqlParameter() = ParametrosAlta("CON COMANDO")
        cn.BeginTran()
        cn.SQL = "upIDepartamentos"
        Assert.Equal(1, cn.ExecSPNonQuery(New SqlCommand, parametros))
        Dim codigo As Integer = CInt(parametros(0).Value)
        Dim lector As SqlDataReader = cn.ExecSPQuery(New SqlCommand With {.CommandText = "upCDepartamentos"}, ParametrosConsulta(codigo))
        Assert.True(lector.Read())
        lector.Close()
        cn.CommitTran()
        Assert.Equal("CON COMANDO", ConsultaDepartamentos(NuevaConexion(), 2, codigo).Rows(0)("descripcionDepartamento"))
    End Sub

    <Fact>
    Public Sub LectorSinParametrosSeUneALaTransaccion()
        Dim cn As Conexion = NuevaConexion()
        cn.BeginTran()
        Dim parametros As SqlParameter() = ParametrosAlta("LECTOR SIN PARAMETROS")
        cn.ExecSPNonQuery("upIDepartamentos", parametros)
        Dim codigo As Integer = CInt(parametros(0).Value)
        cn.Command.Parameters.Clear()
        cn.Command.Parameters.AddRange(ParametrosConsulta(codigo))
        cn.SQL = "upCDepartamentos"
        Dim lector As SqlDataReader = cn.ExecSPQuery()
        Assert.True(lector.Read())
        lector.Close()
        ' Cerrar el lector no cierra la conexion que la transaccion necesita
        Assert.Single(ConsultaDepartamentos(cn, 2, codigo).Rows)
        cn.RollbackTran()
        Assert.Empty(ConsultaDepartamentos(NuevaConexion(), 2, codigo).Rows)
    End Sub

    <Fact>
    Public Sub RollbackDeUnaTransaccionYaTerminadaLaLibera()
        Dim cn As Conexion = NuevaConexion()
        cn.BeginTran()
        ' La transaccion termina fuera de RollbackTran, como cuando el servidor la revierte
        cn.Conection.Close()
        cn.RollbackTran()
        Dim parametros As SqlParameter() = ParametrosAlta("TRAS LA TERMINADA")
        Assert.Equal(1, cn.ExecSPNonQuery("upIDepartamentos", parametros))
        ' Sin transaccion pendiente, la conexion se cierra al terminar, como antes del BeginTran
        Assert.Equal(ConnectionState.Closed, cn.Conection.State)
        Assert.Single(ConsultaDepartamentos(NuevaConexion(), 2, CInt(parametros(0).Value)).Rows)
    End Sub

    <Fact>
    Public Sub ErrorDelProcedimientoLlegaComoSqlException()
        Dim parametros As SqlParameter() = ParametrosAlta("DUPLICADO")
        NuevaConexion().ExecSPNonQuery("upIDepartamentos", parametros)
        Dim ex As SqlException = Assert.Throws(Of SqlException)(
            Function() NuevaConexion().ExecSPNonQuery("upIDepartamentos", ParametrosAlta("DUPLICADO", CInt(parametros(0).Value))))
        Assert.Contains("El departamento ya existe", ex.Message)
    End Sub

    <Fact>
    Public Sub ClaseBaseGuardaYConsultaConLosCamposDeLaTabla()
        Dim cn As Conexion = NuevaConexion()
        Dim base As New ClaseBase(cn)
        ' Sin codigo: el procedimiento asigna el siguiente y lo devuelve en el parametro de retorno
        Assert.Equal(1, base.afectarBD("catDepartamentosCat", "upIDepartamentos", "codigoDepartamento", 0,
                                       "descripcionDepartamento", "PERFUMERIA", "diasInventario", 15))
        Dim codigo As Integer = CInt(cn.Parametro("@codigoDepartamento"))
        Assert.True(codigo > 0)
        Dim dt As New DataTable
        base.traeDatos("catDepartamentosCat", "upCDepartamentos", dt, 2, "codigoDepartamento", codigo)
        Dim renglon As DataRow = dt.Rows.Cast(Of DataRow).Single()
        Assert.Equal("PERFUMERIA", renglon("descripcionDepartamento"))
        Assert.Equal(CShort(15), renglon("diasInventario"))
    End Sub

End Class
