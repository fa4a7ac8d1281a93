' Keeps an in-memory table of operation catalog rows and writes their pending changes to the
' database through a stored procedure. The constructor sets the query mode and creates an empty
' table. AddItem fills that table, and in single-record mode it accepts only one row. The
' IDOperacion property reads or writes the ID of that single row. Guardar checks that no live row
' has a blank name, can wrap the work in its own transaction, and hands each added, modified or
' deleted row to AfectarBD, which runs the procedure and copies the returned ID back into the row.
Option Explicit On 
Option Strict On

Imports System.Windows.Forms

Public Class Operaciones
    Inherits Torvavan.TI.CalleRo.segClaseBase
    ''' <summary>
    ''' Typed table holding the working rows. It is Nothing until LimpiarDatos runs, which the
    ''' constructor does. Each later call replaces it, discarding the rows and their pending states.
    ''' </summary>
    Dim ldtOperaciones As OperacionesDS.OperacionesDataTable

#Region " Constructor "
    Public Sub New(ByVal cn As ConexionSQL.Conexion)
        ' Defaults to single-record mode, so AddItem accepts only one row.
        Me.New(cn, Torvavan.TI.CalleRo.segClaseBase.uTipoConsulta.vUnRegistro)
    End Sub

    Public Sub New(ByVal cn As ConexionSQL.Conexion, ByVal TipoConsulta As Torvavan.TI.CalleRo.segClaseBase.uTipoConsulta)
        MyBase.New(cn)
        Try
            ' Set after MyBase.New, which already assigns vUnRegistro, so the mode passed by the
            ' caller is the one kept.
            Me.muTipoConsulta = TipoConsulta
            Me.LimpiarDatos()
        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar el objeto de operaciones.", ex)
        End Try
    End Sub
#End Region

    Friend Property IDOperacion() As Int16
        Get
            Dim ldrOperaciones As OperacionesDS.OperacionesRow
            Try
                ' More than one row makes the ID ambiguous. With no rows, Rows(0) throws and the
                ' Catch wraps the error. For example, a single row with ID 7 returns 7, while an
                ' ID above 32767 overflows the Int16 conversion and is wrapped as well.
                If ldtOperaciones.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro.")
                ldrOperaciones = CType(ldtOperaciones.Rows(0), OperacionesDS.OperacionesRow)
                Return CType(ldrOperaciones.IDOperacion, Int16)
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As Int16)
            Dim ldrOperaciones As OperacionesDS.OperacionesRow
            Try
                ' Same single-row rule as the getter, and an empty table fails the same way at
                ' Rows(0).
                If ldtOperaciones.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro.")
                ldrOperaciones = CType(ldtOperaciones.Rows(0), OperacionesDS.OperacionesRow)
                ldrOperaciones.IDOperacion = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property

#Region " Modificaciones en la BD "
    Private Sub AfectarBD(ByVal uAccion As Torvavan.TI.CalleRo.segClaseBase.uTipoActualizacion)
        Dim ldrVendedores As OperacionesDS.OperacionesRow
        Dim lIDOperacion As Integer
        Try
            For Each ldrVendedores In ldtOperaciones.Rows
                With ldrVendedores
                    ' Unchanged and detached rows are skipped, so only pending changes reach the
                    ' database.
                    If .RowState = DataRowState.Added OrElse .RowState = DataRowState.Deleted OrElse .RowState = DataRowState.Modified Then
                        If .RowState = DataRowState.Added Then
                            lIDOperacion = .IDOperacion
                        Else
                            ' Modified and deleted rows are keyed by their original ID. A deleted
                            ' row has no current version to read, and a modified row's current ID
                            ' may differ from the one stored in the database.
                            lIDOperacion = CType(.Item(ldtOperaciones.IDOperacionColumn.ColumnName, DataRowVersion.Original), Integer)
                        End If
                        ' Deletions send an empty name. Every other pending row is saved with its
                        ' current name.
                        If .RowState = DataRowState.Deleted OrElse uAccion = uTipoActualizacion.vEliminar Then
                            Me.AfectarBD(uTipoActualizacion.vEliminar, lIDOperacion, "")
                        Else
                            Me.AfectarBD(uTipoActualizacion.vGuardar, lIDOperacion, .NombOperacion)
                        End If
                    End If
                End With
            Next
        Catch ex As Exception
            Throw New Exception("Error al tratar de guardar la información en el catálogo de operaciones.", ex)
        End Try
    End Sub

    Private Sub AfectarBD(ByVal uAccion As uTipoActualizacion, ByVal IDOperacion As Integer, ByVal NombOperacion As String)
        Dim ldtRow As OperacionesDS.OperacionesRow

        Dim lintRows As Integer
        Try
            ' The row found here is the one that later receives the ID returned by the procedure.
            ' If neither this lookup nor the fallback below finds a row, Select returns an empty
            ' array, and indexing it throws an error that the Catch wraps.
            ldtRow = Me.ldtOperaciones.FindByIDOperacion(IDOperacion)
            ' Un renglón modificado cuyo ID cambió sólo se encuentra por su ID original.
            If ldtRow Is Nothing AndAlso uAccion = uTipoActualizacion.vGuardar Then ldtRow = CType(Me.ldtOperaciones.Select(Me.ldtOperaciones.IDOperacionColumn.ColumnName & " = " & IDOperacion, "", DataViewRowState.ModifiedOriginal)(0), OperacionesDS.OperacionesRow)
            With Me.lcnConexion
                With .Command
                    ' Saving and deleting both call this one procedure with the same parameter
                    ' set; only the values passed differ.
                    .CommandText = "upIOperaciones"
                    .CommandType = CommandType.StoredProcedure
                    With .Parameters
                        .Clear()
                        .Add("@IDOperacion", SqlDbType.Int).Value = IDOperacion
                        .Add("@NombOperacion", SqlDbType.VarChar, 100).Value = NombOperacion
                        'Aquí definimos el parametro de salida
                        .Add("@IDOperacion_New", SqlDbType.Int).Direction = ParameterDirection.Output
                    End With
                End With
                lintRows = Me.lcnConexion.ExecSPNonQuery
                ' After a save, the row takes the ID from the output parameter, which replaces a
                ' provisional ID on an added row. Deletions read nothing back.
                If uAccion = uTipoActualizacion.vGuardar Then ldtRow.IDOperacion = CType(.Command.Parameters("@IDOperacion_New").Value, Integer)
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el comando para afectar el catálogo de operaciones.", ex)
        End Try
    End Sub
#End Region

#Region " Validaciones "
    Private Function ValidaInfoAntesGuardar() As Boolean
        Dim ldrOperaciones As OperacionesDS.OperacionesRow

        Try
            For Each ldrOperaciones In Me.ldtOperaciones.Rows
                ' Deleted rows are skipped because reading their current fields would throw. The
                ' first name that is blank or only whitespace stops the loop, shows a message and
                ' returns False.
                If ldrOperaciones.RowState <> DataRowState.Deleted AndAlso ldrOperaciones.NombOperacion.Trim.Length = 0 Then
                    MessageBox.Show("La descripción de la operación no puede estar en blanco.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return False
                End If
            Next
            Return True
        Catch ex As System.Exception
            Throw New Exception("Error al tratar de validar la informacion.", ex)
        End Try
    End Function
#End Region

    Friend Sub LimpiarDatos()
        Try
            ' A fresh table has no rows, so the single-record check in AddItem passes again.
            Me.ldtOperaciones = New OperacionesDS.OperacionesDataTable
        Catch ex As Exception
            Throw New Exception("Error al limpiar los datos del objeto.", ex)
        End Try
    End Sub

    Friend Sub AddItem(ByVal IDOperacion As Int16, ByVal NombOperacion As String)
        Try
            ' Example: in vUnRegistro mode with one row already present, a second call throws.
            ' vTodosRegistros sets no limit.
            If Me.muTipoConsulta = uTipoConsulta.vUnRegistro AndAlso Me.ldtOperaciones.Rows.Count > 0 Then _
             Throw New Exception("Solo se puede agregar un solo registro a la vez.")
            ' The Int16 ID is widened to Integer for the typed row. Because the table is looked up
            ' by IDOperacion, a duplicate ID is rejected here and the error is wrapped.
            Me.ldtOperaciones.AddOperacionesRow(CType(IDOperacion, Integer), NombOperacion)
        Catch ex As Exception
            Throw New Exception("Error al tratar de agregar un elemento a el dt de operaciones.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns False without writing anything when validation fails, and True once every pending
    ''' row has been sent. When bUsaTransaccionInterna is False, the caller owns any transaction.
    ''' </summary>
    Friend Function Guardar(ByVal bUsaTransaccionInterna As Boolean) As Boolean
        Try
            Guardar = False
            If Me.ValidaInfoAntesGuardar Then
                If bUsaTransaccionInterna Then Me.lcnConexion.BeginTran()
                Me.AfectarBD(uTipoActualizacion.vGuardar)
                Guardar = True
            End If

            If bUsaTransaccionInterna Then Me.lcnConexion.CommitTran()

        Catch ex As System.Exception
            ' With an internal transaction, any failure rolls back every row written so far before
            ' the error is rewrapped.
            If bUsaTransaccionInterna Then Me.lcnConexion.RollbackTran()
            Throw New Exception("Error al tratar de guardar el catálogo de operaciones.", ex)
        End Try
    End Function

End Class
