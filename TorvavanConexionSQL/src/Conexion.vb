Imports System.Data.SqlClient

''' <summary>
''' CLase que se utiliza para conectarse y acceder a una Base de datos SQL SERVER
''' </summary>
''' <remarks></remarks>
Public Class Conexion

    ''' <summary>
    ''' This one connection serves every call. While trnTransaccion is set, ConexionCerrar leaves it
    ''' open, so the Finally blocks that close it keep a pending transaction alive.
    ''' </summary>
    Private cnBase As SqlConnection
    Private cmCmd As SqlCommand
    Private rdrRec As SqlDataReader
    Private strSQL As String
    Private trnTransaccion As SqlTransaction
    Private prmparametros As SqlParameter()
    ''' <summary>
    ''' Some methods swap in a fresh SqlDataAdapter after use, so settings put on this adapter do
    ''' not carry over to the next call.
    ''' </summary>
    Private WithEvents da As SqlDataAdapter

#Region "constructors"
    ''' <summary>
    ''' Constructor de la clase
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        cnBase = New SqlClient.SqlConnection
        cmCmd = New SqlCommand
        da = New SqlDataAdapter
        Try

        Catch ex As Exception
            'Bitacora de error
        End Try

    End Sub

    ''' <summary>
    ''' Inicializa la clase y establece la conexión a la base de datos en una sola sentencia.
    ''' </summary>
    ''' <param name="Servidor"></param>
    ''' <param name="Bd"></param>
    ''' <param name="NombreAplicacion">App_Torvavan</param>
    ''' <remarks>
    ''' Valores default para la conexion.
    ''' <list type="">
    ''' <item>PacketSize = 4096</item>
    ''' </list>
    ''' </remarks>
    Public Sub New(ByVal Servidor As String, ByVal Bd As String, Optional ByVal NombreAplicacion As String = "App_Torvavan")
        cnBase = New SqlClient.SqlConnection
        cmCmd = New SqlCommand
        da = New SqlDataAdapter
        Try
            ' Opening here makes a bad server, database or login fail inside the constructor. The
            ' Finally closes it again, so the object starts with a configured but closed
            ' connection that open() reopens.
            ConexionAbrir(Servidor, Bd, NombreAplicacion)
        Finally
            ConexionCerrar()
        End Try

    End Sub

    ''' <summary>
    ''' Contructor que ace lo mismo que la sobrecarga de abrir, con la capacidad de hacer una accion inmediatamente.
    ''' </summary>
    ''' <param name="Servidor"></param>
    ''' <param name="Bd"></param>
    ''' <param name="user"></param>
    ''' <param name="pwd"></param>
    ''' <param name="NombreAplicacion"></param>
    ''' <remarks>
    ''' Valores default para la conexion.
    ''' <list type="">
    ''' <item>PacketSize = 4096</item>
    ''' </list>
    ''' </remarks>
    Public Sub New(ByVal Servidor As String, ByVal Bd As String, ByVal user As String, ByVal pwd As String, Optional ByVal NombreAplicacion As String = "App_Torvavan")
        cnBase = New SqlClient.SqlConnection
        cmCmd = New SqlCommand
        da = New SqlDataAdapter
        Try
            ConexionAbrir(Servidor, Bd, user, pwd, NombreAplicacion)
        Finally
            ConexionCerrar()
        End Try

    End Sub

    Public Sub New(ByVal conectionString As String)
        cnBase = New SqlClient.SqlConnection
        cmCmd = New SqlCommand
        da = New SqlDataAdapter
        ' This constructor has no Try, so if the open fails the exception leaves before
        ' ConexionCerrar runs.
        ConexionAbrir(conectionString)
        ConexionCerrar()
    End Sub
#End Region

#Region "Public Functions"

#Region "ExecCmd"

    Public Sub ExecCmd(ByRef dt As DataTable, Optional ByVal FillSchema As Boolean = True, Optional ByVal type As SchemaType = SchemaType.Source, Optional ByVal AcceptChanges As Boolean = True)
        Try
            open()
            cmCmd.Parameters.Clear()
            ' The statement in strSQL is not run directly; it is passed as @Sentencia to the
            ' UP_Select procedure, which must exist on the server.
            cmCmd.CommandText = "UP_Select"
            cmCmd.CommandType = CommandType.StoredProcedure
            cmCmd.Parameters.Add("@Sentencia", SqlDbType.VarChar).Value = strSQL

            ' Fills dt through cmCmd as the select command. The Finally below closes the
            ' connection unless a transaction is pending.
            ExecSPQuery(dt, FillSchema, type, AcceptChanges)
        Catch ex As SqlException
            Throw
        Catch ex As Exception
            Throw
        Finally
            ConexionCerrar()
        End Try
    End Sub

    ''' <summary>
    ''' Ejecuta la Sentencia señalada en el Constructor de la Clase
    ''' </summary>
    ''' <returns>DataReader</returns>
    ''' <remarks>Modificado 25/03/09</remarks>
    Public Function ExecCmd() As SqlDataReader
        Try
            ' ExecSPQuery(cmCmd) opens the connection, binds any pending transaction and forces
            ' StoredProcedure, so those are not set here.
            cmCmd.Parameters.Clear()
            cmCmd.CommandText = "UP_Select"
            cmCmd.Parameters.Add("@Sentencia", SqlDbType.VarChar).Value = strSQL
            ' The returned reader keeps the connection busy. The caller must close it, for example
            ' with CerrarReader, before running another command on this connection.
            Return ExecSPQuery(cmCmd)
        Catch ex As SqlException
            Throw ex
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Ejecuta una Sentencia SQL derecta contra la Base de datos 
    ''' </summary>
    ''' <param name="Sentencia">Script SQL</param>
    ''' <returns>DataReader</returns>
    ''' <remarks></remarks>
    Public Function ExecCmd(ByVal Sentencia As String) As SqlDataReader
        Try
            ' Overwrites the SQL property, so it holds this statement after the call.
            strSQL = Sentencia
            Return ExecCmd()
        Catch ex As SqlException
            Throw ex
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region

#Region "ExecScalar"
    ''' <summary>
    ''' ejecuta una consulta contra la base de datos mediante un stored procedure y devuelve
    ''' un objeto con el contenido de la primera columna del stream de resultados.
    ''' </summary>
    ''' <param name="sentencia">script SQL</param>
    ''' <returns>Object</returns>
    ''' <remarks>Modificado 15/04/09</remarks>
    Public Function ExecScalar(ByVal sentencia As String) As Object
        Try
            strSQL = sentencia
            Return ExecScalar()
        Catch ex As SqlException
            Throw ex
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' ejecuta una consulta contra la base de datos mediante un stored procedure y devuelve
    ''' un objeto con el contenido de la primera columna del stream de resultados.
    ''' </summary>
    ''' <returns>Object</returns>
    ''' <remarks>Modificado 15/04/09</remarks>
    Public Function ExecScalar() As Object
        Try
            open()
            ' Rebuilds the command in case the Command property was set to Nothing.
            If cmCmd Is Nothing Then cmCmd = New SqlCommand
            cmCmd.Connection = cnBase
            cmCmd.Parameters.Clear()
            ' SqlClient rejects a command on a connection with a pending local transaction unless
            ' the command's Transaction is that transaction.
            If Not trnTransaccion Is Nothing Then cmCmd.Transaction = trnTransaccion
            cmCmd.CommandText = "UP_Select"
            cmCmd.CommandType = CommandType.StoredProcedure
            cmCmd.Parameters.Add("@Sentencia", SqlDbType.VarChar).Value = strSQL
            ' ExecuteScalar returns the first column of the first row. It gives Nothing when there
            ' are no rows and DBNull when that value is NULL.
            Return cmCmd.ExecuteScalar
        Catch ex As SqlException
            Throw ex
        Catch ex As Exception
            Throw ex
        Finally
            If trnTransaccion Is Nothing Then ConexionCerrar()
        End Try
    End Function

#End Region

#Region "ConexionAbrir"
    ''' <summary>
    ''' Abre el canal de comunicacion con la BD
    ''' </summary>
    ''' <param name="conectionString">cadena de coneccion</param>
    ''' <returns>true, si la conexion se pudo establecer</returns>
    ''' <remarks>Modificado 14/04/09</remarks>
    Public Function ConexionAbrir(ByVal conectionString As String) As Boolean
        ' Each call replaces cnBase with a new connection object. Commands and a transaction bound
        ' to the earlier object are not moved to it.
        cnBase = New SqlClient.SqlConnection

        cnBase.ConnectionString = conectionString
        ' Open throws on failure, so this method only ever returns True.
        cnBase.Open()

        Return True
    End Function

    ''' <summary>
    ''' Abre el canal de comunicacion con la base de datos SQLServer Estableciendo la
    ''' seguridad INTEGRADA
    ''' </summary>
    ''' <param name="Servidor">servido o ip de máquina que aloja el servicio SQLServer</param>
    ''' <param name="Bd">Nombre de la base de datos</param>
    ''' <param name="NombreAplicacion">nombre de la aplicacion que accede a la BD (para trazar efectos en el servidor)</param>
    ''' <param name="PacketSize">tamaño del paquete que ira por la red en la conexion</param>
    ''' <returns>True si la conexion fue exitosa</returns>
    ''' <remarks>Modificado 14/04/09</remarks>
    Public Function ConexionAbrir(ByVal Servidor As String,
                                  ByVal Bd As String,
                                  Optional ByVal NombreAplicacion As String = "SIO",
                                  Optional ByVal PacketSize As Short = 4096) As Boolean
        ' Integrated Security uses the Windows identity of the running process. The arguments are
        ' joined as they are, so they must not contain ';' or '='. SqlClient accepts Packet Size
        ' only from 512 to 32768 and rejects smaller values when the string is parsed. Unlike the
        ' constructors, the default application name here is SIO.
        Return ConexionAbrir("Integrated Security=SSPI; Persist Security Info = False " _
                             & ";Initial Catalog = " & Bd _
                             & "; Data Source = " & Servidor _
                             & "; Application Name = " & NombreAplicacion _
                             & "; Packet Size = " & PacketSize)

    End Function

    ''' <summary>
    ''' Abre el canal de comunicacion con la BD
    ''' </summary>
    ''' <param name="Servidor">Servidor donde se aloja SQL SERVER</param>
    ''' <param name="Bd">Nombre de la BAse de datos</param>
    ''' <param name="user">Nombre de usuario no integrado a windows</param>
    ''' <param name="pwd">Contraseña para el nombre de usuario</param>
    ''' <param name="NombreAplicacion">nombre ce la aplicacion</param>
    ''' <param name="PacketSize">tamaño de paquetes por la red</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ConexionAbrir(ByVal Servidor As String,
                                  ByVal Bd As String,
                                  ByVal user As String,
                                  ByVal pwd As String,
                                  Optional ByVal NombreAplicacion As String = "SIO",
                                  Optional ByVal PacketSize As Short = 4096) As Boolean
        ' With Persist Security Info true, the ConnectionString read through Conection still holds
        ' the password after Open.
        Return ConexionAbrir("Persist Security Info = true " _
                             & ";Initial Catalog = " & Bd _
                             & " ; Data Source = " & Servidor _
                             & "; USER ID = " & user _
                             & "; PASSWORD = " & pwd _
                             & "; Application Name = " & NombreAplicacion _
                             & "; Packet Size = " & PacketSize)
    End Function
#End Region

#Region "ExecSPNonQuery"
    ''' <summary>
    ''' ejecuta una consulta contra la base de datos mediante un stored procedure que se encuentra en el motor. Devuelve un valor numerico no negativo
    ''' indicando el numero de regitros afectados
    ''' </summary>
    ''' <returns>Integer</returns>
    ''' <remarks></remarks>
    Public Function ExecSPNonQuery() As Integer
        ' Runs whatever the caller put in cmCmd (CommandText and parameters) as a stored
        ' procedure.
        Try
            open()
            If Not IsNothing(trnTransaccion) Then cmCmd.Transaction = trnTransaccion
            cmCmd.Connection = cnBase
            cmCmd.CommandType = CommandType.StoredProcedure
            ' The count covers rows touched by INSERT, UPDATE and DELETE statements only. It is -1
            ' when there are none, or when the procedure runs with SET NOCOUNT ON.
            Return cmCmd.ExecuteNonQuery()
        Catch ex As SqlException
            Throw ex
        Catch ex As Exception
            Throw ex
        Finally
            If trnTransaccion Is Nothing Then ConexionCerrar()
        End Try

    End Function

    ''' <summary>
    ''' ejecuta una consulta contra la base de datos mediante un stored procedure que se encuentra en el motor. Devuelve un valor numerico no negativo
    ''' indicando el numero de regitros afectados
    ''' </summary>
    ''' <param name="sp">nombre del stored procedures</param>
    ''' <param name="parametros">arreglo de Sqlparameters</param>
    ''' <returns>Integer</returns>
    ''' <remarks>Modificado 15/04/09</remarks>
    Public Function ExecSPNonQuery(ByVal sp As String, ByVal parametros As SqlParameter()) As Integer
        Try
            open()
            ' A new command is built per call, so parameters from an earlier call are not kept.
            cmCmd = New SqlClient.SqlCommand
            cmCmd.Connection = cnBase
            cmCmd.CommandType = CommandType.StoredProcedure
            cmCmd.CommandText = sp
            If Not trnTransaccion Is Nothing Then cmCmd.Transaction = trnTransaccion
            Me.prmparametros = parametros
            cmCmd.Parameters.Clear()

            Dim parametro As SqlParameter

            ' A SqlParameter can belong to only one command's collection, so these instances
            ' cannot be added to another command while this one holds them. Nothing for parametros
            ' throws here, and an empty array adds no parameters.
            For Each parametro In parametros
                cmCmd.Parameters.Add(parametro)
            Next

            Return cmCmd.ExecuteNonQuery
        Catch ex As SqlException
            Throw ex
        Catch ex As Exception
            Throw ex
        Finally
            If trnTransaccion Is Nothing Then ConexionCerrar()
        End Try
    End Function

    ''' <summary>
    ''' ejecuta una consulta contra la base de datos mediante un stored procedure que se encuentra en el motor. Devuelve un valor numerico no negativo
    ''' indicando el numero de regitros afectados
    ''' </summary>
    ''' <param name="cm">SqlCommand a utilizar</param>
    ''' <returns>Integer</returns>
    ''' <remarks>Modificado 15/04/09</remarks>
    Public Function ExecSPNonQuery(ByVal cm As SqlCommand) As Integer
        Try
            open()
            cm.Connection = cnBase
            If Not trnTransaccion Is Nothing Then cm.Transaction = trnTransaccion
            cm.CommandType = CommandType.StoredProcedure
            ' Kept in cmCmd so Parametro can read output and return values after the call.
            cmCmd = cm
            Return cmCmd.ExecuteNonQuery
        Catch ex As SqlException
            Throw ex
        Catch ex As Exception
            Throw ex
        Finally
            If trnTransaccion Is Nothing Then ConexionCerrar()
        End Try
    End Function

    ''' <summary>
    ''' ejecuta una consulta contra la base de datos mediante un stored procedure que se encuentra en el motor. Devuelve un valor numerico no negativo
    ''' indicando el numero de regitros afectados
    ''' </summary>
    ''' <param name="cm">SqlCommand a utilizar</param>
    ''' <returns>Integer</returns>
    ''' <remarks>Modificado 21/09/2009</remarks>
    Public Function ExecSPNonQuery(ByVal cm As SqlCommand, ByVal parametros As SqlParameter()) As Integer
        Try
            open()
            cm.Connection = cnBase
            If Not trnTransaccion Is Nothing Then cm.Transaction = trnTransaccion
            ' CommandText is taken from the SQL property, replacing whatever cm carried.
            cm.CommandText = strSQL
            cm.CommandType = CommandType.StoredProcedure
            Me.prmparametros = parametros

            Dim parametro As SqlParameter
            For Each parametro In parametros
                cm.Parameters.Add(parametro)
            Next
            Return cm.ExecuteNonQuery
        Catch sqlEx As SqlException
            Throw sqlEx
        Catch ex As Exception
            Throw ex
        Finally
            If trnTransaccion Is Nothing Then ConexionCerrar()
        End Try
    End Function
#End Region

#Region "ExecSPQuery"

    Public Overloads Function ExecSPQuery(ByVal cm As SqlCommand, ByRef ds As DataSet, Optional ByVal FillSchema As Boolean = True, Optional ByVal AcceptChanges As Boolean = True) As Integer
        ' Replaces only the select command of the current adapter. Its other commands stay as they
        ' were.
        da.SelectCommand = cm
        Return ExecSPQuery(ds, FillSchema, AcceptChanges)
    End Function
    Public Overloads Function ExecSPQuery(ByVal Adapter As SqlDataAdapter, ByRef ds As DataSet, Optional ByVal FillSchema As Boolean = True, Optional ByVal AcceptChanges As Boolean = True) As Integer
        da = Adapter
        Return ExecSPQuery(ds, FillSchema, AcceptChanges)
    End Function

    Public Overloads Function ExecSPQuery(ByRef ds As DataSet, Optional ByVal FillSchema As Boolean = True, Optional ByVal AcceptChanges As Boolean = True) As Integer
        Try
            open()
            ' The adapter must already have a SelectCommand. After this method runs, da is a new
            ' adapter without one, so call it through an overload that sets the select command.
            With da.SelectCommand
                .Connection = cnBase
                .CommandType = CommandType.StoredProcedure
                If Not trnTransaccion Is Nothing Then .Transaction = trnTransaccion
            End With
            If FillSchema Then
                ' AddWithKey also loads primary-key information, so refilling the same DataSet
                ' merges rows by key instead of duplicating them.
                da.MissingSchemaAction = MissingSchemaAction.AddWithKey
            Else
                ' With Ignore, result columns not already defined in the DataSet are dropped.
                da.MissingSchemaAction = MissingSchemaAction.Ignore
            End If
            ' When False, filled rows stay in the Added state, and a later Update would insert
            ' them again.
            da.AcceptChangesDuringFill = AcceptChanges
            ExecSPQuery = da.Fill(ds)

        Catch ex As SqlException
            Throw
        Catch ex As Exception
            Throw
        Finally
            ' Runs on success and on failure, so an adapter passed in by the caller is never kept
            ' in da.
            da = New SqlDataAdapter
        End Try
    End Function
    ''' <summary>
    ''' ejecuta una consulta contra la base de datos mediante un stored procedure que se encuentra en el motor y llena 
    ''' la tabla pasada con el resultado de la consulta
    ''' </summary>
    ''' <param name="cm">Command que se vaa ejecutar</param>
    ''' <param name="dt">tabla que albergara los resultados</param>
    ''' <param name="type">tipo de entidad a iNTERPRETAR</param>
    ''' <returns></returns>
    ''' <remarks>Modificado 15/04/09</remarks>
    Public Overloads Function ExecSPQuery(ByVal cm As SqlCommand, ByRef dt As DataTable, Optional ByVal FillSchema As Boolean = True, Optional ByVal type As SchemaType = SchemaType.Source, Optional ByVal AcceptChanges As Boolean = True) As Integer
        cmCmd = cm
        Return ExecSPQuery(dt, FillSchema, type, AcceptChanges)
    End Function
    ''' <summary>
    ''' ejecuta una consulta contra la base de datos mediante un stored procedure que se encuentra en el motor y llena 
    ''' la tabla pasada con el resultado de la consulta
    ''' </summary>
    ''' <param name="dt">tabla que albergara los resultados</param>
    ''' <param name="type">tipo de entidad a iNTERPRETAR</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overloads Function ExecSPQuery(ByRef dt As DataTable, Optional ByVal FillSchema As Boolean = True, Optional ByVal type As SchemaType = SchemaType.Source, Optional ByVal AcceptChanges As Boolean = True) As Integer
        Try
            open()
            ' Uses cmCmd as it stands. CommandType is not forced here, and the connection is not
            ' closed afterwards.
            da.SelectCommand = cmCmd
            da.SelectCommand.Connection = cnBase
            If Not trnTransaccion Is Nothing Then cmCmd.Transaction = trnTransaccion

            If FillSchema Then
                da.MissingSchemaAction = MissingSchemaAction.AddWithKey
            Else
                ' With Ignore, only columns dt already defines receive values.
                da.MissingSchemaAction = MissingSchemaAction.Ignore
            End If
            da.AcceptChangesDuringFill = AcceptChanges
            da.Fill(dt)

        Catch ex As SqlException
            Throw
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' ejecuta una consulta contra la base de datos mediante un stored procedure que se encuentra en el motor. Devuelve un SqlDataReader indicando el numero de regitros afectados
    ''' </summary>
    ''' <returns>object SqlDataReader</returns>
    ''' <remarks>Modificado 15/04/09</remarks>
    Public Overloads Function ExecSPQuery() As SqlDataReader
        Try
            open()
            cmCmd.Connection = cnBase
            ' Here the SQL property must hold a procedure name, not a statement, because it is run
            ' as a stored procedure.
            cmCmd.CommandText = strSQL
            cmCmd.CommandType = CommandType.StoredProcedure
            If Not trnTransaccion Is Nothing Then cmCmd.Transaction = trnTransaccion
            ' Outside a transaction, CloseConnection ties cnBase to the reader, so closing the
            ' returned reader also closes the connection. A pending transaction keeps it open.
            rdrRec = cmCmd.ExecuteReader(If(trnTransaccion Is Nothing, CommandBehavior.CloseConnection, CommandBehavior.Default))
            Return rdrRec
        Catch ex As SqlException
            Throw ex
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Ejecuta una consulta con un storeprocedure que se encuentra en el motor de SQL SERVER y llena
    ''' la tabla pasada como argumento con los resultados obtenidos
    ''' </summary>
    ''' <param name="sp">nombre del stored procedures</param>
    ''' <param name="parametros">arreglo SqlParameter</param>
    ''' <param name="dt">tabla de resultados</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overloads Function ExecSPQuery(ByVal sp As String, ByVal parametros As SqlParameter(), ByRef dt As DataTable, Optional ByVal FillSchema As Boolean = True, Optional ByVal type As SchemaType = SchemaType.Source) As Integer
        Try
            open()
            ' A new command is built per call with sp and parametros, as in the reader overload.
            cmCmd = New SqlCommand
            cmCmd.Connection = cnBase
            cmCmd.CommandType = CommandType.StoredProcedure
            cmCmd.CommandText = sp
            If Not trnTransaccion Is Nothing Then cmCmd.Transaction = trnTransaccion
            Dim prmp As SqlParameter
            For Each prmp In parametros
                cmCmd.Parameters.Add(prmp)
            Next
            da.SelectCommand = cmCmd
            If FillSchema Then
                da.MissingSchemaAction = MissingSchemaAction.AddWithKey
            Else
                da.MissingSchemaAction = MissingSchemaAction.Ignore
            End If
            ' The procedure runs once, to fill dt; the count of rows added is returned.
            Return da.Fill(dt)
        Catch ex As SqlException
            Throw ex
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Ejecuta una consulta mediante un storeprocedure que se encuentra en el motor de SQLSERVER
    ''' devolviendo un objeto SQLDataReader con el resta√±tado de esta
    ''' </summary>
    ''' <param name="sp">nombre del storeprocedure</param>
    ''' <param name="parametros">arreglo dse SqlParameters</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overloads Function ExecSPQuery(ByVal sp As String, ByVal parametros As SqlParameter()) As SqlClient.SqlDataReader
        Try
            open()
            cmCmd = New SqlCommand
            cmCmd.Connection = cnBase
            cmCmd.CommandType = CommandType.StoredProcedure
            cmCmd.CommandText = sp
            If Not trnTransaccion Is Nothing Then cmCmd.Transaction = trnTransaccion
            Dim parametro As SqlParameter
            For Each parametro In parametros
                cmCmd.Parameters.Add(parametro)
            Next
            ' While this reader is open, other commands on cnBase fail unless MARS is enabled in
            ' the connection string.
            rdrRec = cmCmd.ExecuteReader
            Return rdrRec
        Catch ex As SqlException
            Throw ex
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Ejecuta una consulta mediante un storeprocedure que se encuentra en el motor de SQLSERVER
    ''' devolviendo un objeto SQLDataReader con el resta√±tado de esta
    ''' </summary>
    ''' <param name="cm">SqlCommand a utilizar</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overloads Function ExecSPQuery(ByVal cm As SqlCommand) As SqlClient.SqlDataReader
        Try
            open()
            cmCmd = cm
            cmCmd.Connection = cnBase
            If Not trnTransaccion Is Nothing Then cmCmd.Transaction = trnTransaccion
            cmCmd.CommandType = CommandType.StoredProcedure
            ' Output and return parameter values of cm only become readable after this reader is
            ' closed.
            rdrRec = cmCmd.ExecuteReader
            Return rdrRec
        Catch ex As SqlException
            Throw ex
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Ejecuta una consulta mediante un storeprocedure que se encuentra en el motor de SQLSERVER
    ''' devolviendo un objeto SQLDataReader con el resta√±tado de esta
    ''' </summary>
    ''' <param name="cm">SqlCommand a utilizar</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overloads Function ExecSPQuery(ByVal cm As SqlCommand, ByVal parametros As SqlParameter()) As SqlClient.SqlDataReader
        Try
            open()
            cm.Connection = cnBase
            If Not trnTransaccion Is Nothing Then cm.Transaction = trnTransaccion
            cm.CommandType = CommandType.StoredProcedure
            ' cm is not stored in cmCmd, so Parametro does not see this command's values.
            Me.prmparametros = parametros

            Dim parametro As SqlParameter
            ' Parameters are appended to any cm already holds, so reusing cm with the same names
            ' adds duplicates.
            For Each parametro In parametros
                cm.Parameters.Add(parametro)
            Next
            rdrRec = cm.ExecuteReader
            Return rdrRec
        Catch ex As SqlException
            Throw ex
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region

#Region "BeginTran"
    ''' <summary>
    ''' Inicia una transaccion de la clase, devolviendo el objeto asociado a esta.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>Comentado 29/10/08</remarks>
    Public Function BeginTran() As SqlClient.SqlTransaction

        Try
            Me.open()
            ' BeginTransaction needs an open connection, hence open() first. A second call while
            ' one is pending throws, because a SqlConnection allows only one local transaction.
            Me.trnTransaccion = cnBase.BeginTransaction()
            Return Me.trnTransaccion
        Catch ex As SqlException
            Throw ex
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region

#Region "CommitTran"
    ''' <summary>
    ''' Valida y cierra la transaccion de la clase sobre la base de datos.
    ''' </summary>
    ''' <remarks>Comentado 29/10/08</remarks>
    Public Sub CommitTran()
        Try
            If trnTransaccion IsNot Nothing Then
                ' If Commit throws, trnTransaccion stays set and the connection stays open, so
                ' RollbackTran can still be called.
                trnTransaccion.Commit()
                trnTransaccion.Dispose()
                ' Must be cleared before ConexionCerrar, which only closes when no transaction is
                ' pending.
                trnTransaccion = Nothing
            End If
            ConexionCerrar()
        Catch ex As SqlException
            Throw ex
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
#End Region

#Region "RollbakTran"
    ''' <summary>
    ''' Revierte los cambios efectuados por la transaccion que se encuentra en proceso en la clase.
    ''' </summary>
    ''' <remarks>Comentado 29/10/08</remarks>
    Public Sub RollbackTran()
        Try
            If trnTransaccion Is Nothing = False Then
                ' SqlTransaction.Connection becomes Nothing once the transaction is finished,
                ' including a rollback done by the server. Rollback would throw in that state, but
                ' the finished transaction is still cleared so the connection can close.
                If trnTransaccion.Connection Is Nothing = False Then
                    trnTransaccion.Rollback()
                End If
                trnTransaccion.Dispose()
                trnTransaccion = Nothing
            End If
            ConexionCerrar()
        Catch ex As SqlException
            Throw ex
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
#End Region

#Region "General"

    ''' <summary>
    ''' Script SQL Auxiliar 
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property SQL() As String
        Get
            Return strSQL
        End Get
        Set(ByVal value As String)
            strSQL = value
        End Set
    End Property

    ''' <summary>
    ''' DataReader auxiliar para el manejo de la clase.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property DataReader() As SqlDataReader
        Get
            Return rdrRec
        End Get
    End Property

    ''' <summary>
    ''' Comando Auxiliar para el manejo de la conexion 
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Command() As SqlCommand
        Get
            Return cmCmd
        End Get
        Set(ByVal value As SqlCommand)
            cmCmd = value
        End Set
    End Property

    ''' <summary>
    ''' Array de argumentos (para ser pasados como parametros de un SP-Storeprocedure
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property parameters() As SqlParameter()
        Get
            Return prmparametros
        End Get
        Set(ByVal value As SqlParameter())
            prmparametros = value
        End Set
    End Property
    ''' <summary>
    ''' conection string de la clase
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Conection() As SqlClient.SqlConnection
        Get
            Return cnBase
        End Get
    End Property

    ''' <summary>
    ''' Entrega la transaccion asociada a la clase
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Transaccion() As SqlClient.SqlTransaction
        Get
            Return Me.trnTransaccion
        End Get
    End Property

    ''' <summary>
    ''' Abre la conexion con la BD. Si la transaccion esta asociada a esta clase, mantiene el puntero de las transaccion abierto hasta que se cierre esta
    ''' </summary>
    ''' <remarks>Comentado 27/11/08</remarks>
    Public Sub open()
        ' open(5) gives up to six attempts, retried immediately with no delay. The last failure is
        ' rethrown.
        Me.open(5)
    End Sub


    Private Sub open(ByVal intentarDeNuevo As Short)
        Try
            ' Leaves an already open connection alone, so nested calls inside a transaction do not
            ' reopen it.
            If cnBase.State <> ConnectionState.Open Then cnBase.Open()
        Catch ex As SqlException
            'Bitacora de errores
            If intentarDeNuevo > 0 Then
                open(intentarDeNuevo - 1)
            Else
                Throw
            End If
        Catch ex As Exception
            'Bitacora de errores
            If intentarDeNuevo > 0 Then
                open(intentarDeNuevo - 1)
            Else
                Throw
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Adaptador auxiliar para el manejo de la clase.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property DataAdapter() As SqlClient.SqlDataAdapter
        Get
            Return da
        End Get
        Set(ByVal value As SqlClient.SqlDataAdapter)
            da = value
        End Set
    End Property

#End Region

#Region "Update"

    Public Overloads Function Update(ByVal dataAdapter As SqlClient.SqlDataAdapter, ByVal dt As DataTable, ByVal Commit As Boolean) As Actualizaciones
        ' If Update throws, the reset below is skipped and the caller's adapter remains in da.
        da = dataAdapter
        Update = Update(dt, Commit)
        da = New SqlDataAdapter
    End Function
    ''' <summary>
    ''' Actualiza una DataTable contra la Base de datos.
    ''' </summary>
    ''' <param name="dt">DataTable a actualizar.</param>
    ''' <param name="Commit">si es TRUE, Acepta los cambios para la Base de datos.</param>
    ''' <returns>Un Objeto Actualizaciones con la cantidad 
    ''' de registros borrados, insertados o actualizados.</returns>
    ''' <remarks>Los bloques Rollback o commit quedan bajo tu resonsabilidad.</remarks>
    Public Overloads Function Update(ByVal dt As DataTable, ByVal Commit As Boolean) As Actualizaciones
        Try
            ' GetChanges returns Nothing when no row is in that state. Each result is a copy, so
            ' the adapter accepts changes in the copies, not in dt. dt keeps its row states, and
            ' values generated on insert are not written back into it.
            Dim dtBorrados As DataTable = dt.GetChanges(DataRowState.Deleted)
            Dim dtModificados As DataTable = dt.GetChanges(DataRowState.Modified)
            Dim dtAgregados As DataTable = dt.GetChanges(DataRowState.Added)
            Dim Resultado As New Actualizaciones
            open()

            ' Deletes run first so inserted rows can reuse keys freed by deleted ones. Each kind
            ' needs its matching command on the adapter; a missing one throws when rows of that
            ' kind exist. Counts for kinds with no changes keep their initial value.
            If (Not IsNothing(dtBorrados) AndAlso dtBorrados.Rows.Count > 0) Then
                da.DeleteCommand.Connection = cnBase
                da.DeleteCommand.Transaction = trnTransaccion
                Resultado.Borrado = da.Update(dtBorrados)
            End If

            If (Not IsNothing(dtAgregados) AndAlso dtAgregados.Rows.Count > 0) Then
                da.InsertCommand.Connection = cnBase
                da.InsertCommand.Transaction = trnTransaccion
                Resultado.Insercion = da.Update(dtAgregados)
            End If

            If (Not IsNothing(dtModificados) AndAlso dtModificados.Rows.Count > 0) Then
                da.UpdateCommand.Connection = cnBase
                da.UpdateCommand.Transaction = trnTransaccion
                Resultado.Actualizacion = da.Update(dtModificados)
            End If

            ' Without a transaction, CommitTran only closes the connection. With Commit False the
            ' connection is left open for the caller to close or commit.
            If Commit Then CommitTran()
            Return Resultado
        Catch ex As SqlClient.SqlException
            ' With Commit False, a failure leaves the transaction for the caller to resolve.
            If Commit Then RollbackTran()
            Throw ex
        Catch ex As Exception
            If Commit Then RollbackTran()
            Throw ex
        End Try
    End Function

#End Region

#End Region

#Region "Private Funcions"
    ''' <summary>
    ''' Cierra el canal de comunicacion con la BD
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ConexionCerrar()
        Try
            ' While a transaction is pending this never closes. CommitTran and RollbackTran clear
            ' it first.
            If trnTransaccion Is Nothing Then
                If cnBase.State = ConnectionState.Open Then cnBase.Close()
            End If
        Catch ex As Exception
            'bitacora de errores
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' avanza en el SQLDatareader que trae la informacion del SQLBD
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function Read() As Boolean
        Try
            ' rdrRec is the reader from the last reader-returning call that stored it. Read
            ' returns False after the last row.
            Return rdrRec.Read()
        Catch ex As SqlException
            'bitacora de errores
            Throw ex
        Catch ex As Exception
            'bitacora de errores
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Toma los datos del SQLDataReader segun el nombre del campo
    ''' </summary>
    ''' <param name="name">Name del Campo</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function Data(ByVal name As String) As Object
        Try
            ' An unknown column name throws IndexOutOfRangeException, and a NULL value comes back
            ' as DBNull.
            Return rdrRec.Item(name)
        Catch ex As SqlException
            'bitacora de errores
            Throw ex
        Catch ex As Exception
            'bitacora de errores
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Toma los datos del SQlREader segun el indice (0,1,2...)
    ''' </summary>
    ''' <param name="index">numero de columna.</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function Data(ByVal index As Integer) As Object
        Try
            Return rdrRec.Item(index)
        Catch ex As SqlException
            'bitacora de errores
            Throw ex
        Catch ex As Exception
            'bitacora de errores
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Devuelve el valor de un parametro del comando de la clase.
    ''' </summary>
    ''' <param name="name">Nombre del parametro.</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function Parametro(ByVal name As String) As Object
        Try
            ' The name must match ParameterName as it was added to cmCmd, including any @ prefix.
            Return cmCmd.Parameters.Item(name).Value
        Catch ex As SqlException
            'bitacora de errores
            Throw ex
        Catch ex As Exception
            'bitacora de errores
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Cierra el ReaDER DE SQLDATA
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub CerrarReader()
        ' Closes the last stored reader only. Readers returned by overloads that do not store them
        ' must be passed in explicitly.
        CerrarReader(rdrRec)
    End Sub

    ''' <summary>
    ''' Cierra el reader si esta abierto y, si no hay una transaccion en curso, cierra la conexion
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub CerrarReader(ByRef Reader As IDataReader)
        If Not Reader Is Nothing Then
            ' The reader is closed before the connection, and a reader already closed is skipped.
            If Not Reader.IsClosed Then Reader.Close()
        End If
        ' During a transaction the connection stays open for the commands that follow.
        If trnTransaccion Is Nothing Then ConexionCerrar()
    End Sub

#End Region


End Class
