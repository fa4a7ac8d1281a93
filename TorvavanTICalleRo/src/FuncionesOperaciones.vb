' Saves the assignment of fields to a function operation through the stored procedure
' upPAsignarFuncionOperacion. AddItem stores the application, module and function ids next to the
' base operation/field entry. Guardar walks the inherited dtCampos table and sends one procedure
' call for each added, modified or deleted row. After each save call the returned output id
' overwrites lIDFuncionOperacion, so later rows in the same pass send that new id. Guardar can
' wrap the pass in a transaction on the shared connection and roll it back on any error.
Imports Torvavan.ConexionSQL
Imports Torvavan.ConexionSQL.Conexion
Imports System.Data
Imports System.Data.SqlClient

Public Class FuncionesOperaciones : Inherits OperacionCampo
    Public Sub New(ByVal cn As Conexion)
        MyBase.New(cn)
        ' Starts the object with every id at zero, including the base class data.
        LimpiarDatos()
    End Sub

    ''' <summary>
    ''' Unchanged rows are skipped, so only pending row edits reach the database.
    ''' </summary>
    Private Overloads Sub AfectarBD(ByVal uAccion As uTipoActualizacion)
        Dim dtr As CamposDS.CampoRow
        Dim i As Integer
        Try
            For Each dtr In dtCampos.Rows
                With dtr
                    If .RowState = DataRowState.Added OrElse .RowState = DataRowState.Deleted OrElse _
                        .RowState = DataRowState.Modified Then
                        ' obtener el id de la columna
                        If .RowState = DataRowState.Added Then
                            ' Added rows have no Original version, and deleted rows can only be
                            ' read through their Original version, so the id source depends on the
                            ' row state.
                            i = .IDCampo
                        Else
                            i = CInt(.Item(dtCampos.IDCampoColumn.ColumnName, DataRowVersion.Original))
                        End If
                        ' A delete sends only the function-operation id and zeros. Passing
                        ' vEliminar turns every pending row, even an added one, into a delete.
                        If .RowState = DataRowState.Deleted OrElse uAccion = uTipoActualizacion.vEliminar Then
                            AfectarBD(uTipoActualizacion.vEliminar, lIDFuncionOperacion, 0, 0, 0, 0, 0)
                        Else
                            ' CShort throws for ids above 32767; the error is wrapped by the catch
                            ' below.
                            AfectarBD(uTipoActualizacion.vGuardar, lIDFuncionOperacion, lIDAplicacion, lIDModulo, lIDFuncion, CShort(IDOperacion), CShort(i))
                        End If
                    End If
                End With
            Next
        Catch ex As Exception
            Throw New Exception("Error al tratar de guardar la información.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the connection's shared command for one procedure call. Only a save reads the new id
    ''' back.
    ''' </summary>
    Private Overloads Sub AfectarBD(ByVal uAccion As uTipoActualizacion, ByVal IDFuncionOperacion As Integer, ByVal IDAplicacion As Integer, _
                                    ByVal IDModulo As Integer, ByVal IDFuncion As Integer, _
                                    ByVal IDOperacion As Integer, ByVal IDCampo As Integer)
        Dim i As Integer
        Try
            With lcnConexion
                With .Command
                    .CommandText = "upPAsignarFuncionOperacion"
                    .CommandType = CommandType.StoredProcedure
                    With .Parameters
                        ' The command object is reused, so parameters left from an earlier call
                        ' must be removed first.
                        .Clear()
                        .Add("@IDFuncionOperacion", SqlDbType.Int).Value = IDFuncionOperacion
                        .Add("@IDAplicacion", SqlDbType.Int).Value = IDAplicacion
                        .Add("@IDModulo", SqlDbType.Int).Value = IDModulo
                        .Add("@IDFuncion", SqlDbType.Int).Value = IDFuncion
                        .Add("@IDOperacion", SqlDbType.Int).Value = IDOperacion
                        .Add("@IDCampo", SqlDbType.Int).Value = IDCampo
                        .Add("@IDFuncionOperacion_New", SqlDbType.Int).Direction = ParameterDirection.Output
                    End With
                End With
                i = lcnConexion.ExecSPNonQuery
                ' Delete calls leave lIDFuncionOperacion as it was; the output value is only read
                ' after a save.
                If uAccion = uTipoActualizacion.vGuardar Then
                    lIDFuncionOperacion = CInt(.Command.Parameters("@IDFuncionOperacion_New").Value)
                End If
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el comando para afectar la tabla.", ex)
        End Try
    End Sub

#Region "Propiedades"
    ''' <summary>
    ''' Single values rather than per-row values, so every row in a save pass uses the same
    ''' application, module and function ids.
    ''' </summary>
    Private lIDFuncionOperacion As Integer
    Private lIDAplicacion, lIDModulo, lIDFuncion As Integer
#End Region

#Region "Métodos Internos"
    Friend Overrides Sub LimpiarDatos()
        Try
            MyBase.LimpiarDatos()
            lIDFuncionOperacion = 0
            lIDAplicacion = 0
            lIDModulo = 0
            lIDFuncion = 0
        Catch ex As Exception
            Throw New Exception("Error al limpiar los datos del objeto", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each call overwrites the stored ids, so the last call decides the ids used for all rows
    ''' saved afterwards.
    ''' </summary>
    Friend Overloads Sub AddItem(ByVal IDFuncionOperacion As Integer, ByVal IDAplicacion As Integer, _
                                 ByVal IDModulo As Integer, ByVal IDFuncion As Integer, _
                                 ByVal IDOperacion As Integer, ByVal IDCampo As Integer)
        Try
            AddItem(IDOperacion, IDCampo)
            lIDFuncionOperacion = IDFuncionOperacion
            lIDAplicacion = IDAplicacion
            lIDModulo = IDModulo
            lIDFuncion = IDFuncion
        Catch ex As Exception
            Throw New Exception("Error al tratar de agregar un elemento.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True on success; a failure surfaces as an exception, not as False.
    ''' </summary>
    Friend Overrides Function Guardar(ByVal bUsaTransaccionInterna As Boolean) As Boolean
        Try
            Guardar = True
            If bUsaTransaccionInterna Then
                ' Pass False when the caller already holds a transaction on the same connection.
                lcnConexion.BeginTran()
            End If
            AfectarBD(uTipoActualizacion.vGuardar)
            Guardar = True
            If bUsaTransaccionInterna Then
                lcnConexion.CommitTran()
            End If
            Return Guardar
        Catch ex As Exception
            If bUsaTransaccionInterna Then
                ' Rollback runs before the wrapped exception is raised, so no partial pass stays
                ' committed.
                lcnConexion.RollbackTran()
            End If
            Throw New Exception("Error al tratar de guardar.", ex)
        End Try
    End Function
#End Region
End Class
