Imports System.Windows.Forms

Public Class Campos
    Inherits segClaseBase

#Region "Declaraciones"
    ''' <summary>
    ''' Every method reads and writes this one table; LimpiarDatos replaces it with an empty one,
    ''' and the dtCampos setter swaps in the caller's table.
    ''' </summary>
    Private ldtCampos As CamposDS.CampoDataTable
#End Region

#Region "Constructor"
    Sub New(ByVal cn As ConexionSQL.Conexion)
        ' Without a query type, the object defaults to single-record mode, so AddItem accepts only
        ' one row.
        Me.New(cn, segClaseBase.uTipoConsulta.vUnRegistro)
    End Sub


    Public Sub New(ByVal cn As ConexionSQL.Conexion, ByVal TipoConsulta As uTipoConsulta)
        MyBase.New(cn)
        Try
            Me.muTipoConsulta = TipoConsulta
            ' Starting with an empty table means AddItem and the properties never find the field
            ' set to Nothing.
            LimpiarDatos()
        Catch ex As System.Exception
            Throw New Exception("Error al tratar de instanciar el objeto de campos.", ex)
        End Try
    End Sub
#End Region

#Region "Propiedades"
    Friend Property IDCampo() As Short
        Get
            Try
                ' The ID is only readable with exactly one row: two or more rows hit this throw,
                ' and zero rows make Rows(0) fail; the catch wraps both cases.
                If ldtCampos.Rows.Count > 1 Then _
                    Throw New Exception("Debe de indicar el ID del registro.")
                With CType(ldtCampos.Rows(0), CamposDS.CampoRow)
                    Return .IDCampo
                End With
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As Short)
            Try
                If ldtCampos.Rows.Count > 1 Then _
                    Throw New Exception("Debe de indicar el ID del registro.")
                With CType(ldtCampos.Rows(0), CamposDS.CampoRow)
                    .IDCampo = Value
                End With
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property


    Friend Property dtCampos() As CamposDS.CampoDataTable
        Get
            Return ldtCampos
        End Get
        Set(ByVal Value As CamposDS.CampoDataTable)
            Try
                ldtCampos = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property
#End Region

#Region "Curds"
    Private Sub AfectarBD(ByVal uAccion As uTipoActualizacion)
        Dim ldrCampo As CamposDS.CampoRow, lIDCampoOriginal As Integer
        Try
            With ldtCampos
                ' Unchanged rows match no Case and are never sent to the database.
                For Each ldrCampo In .Rows
                    With ldrCampo
                        Select Case .RowState
                            Case DataRowState.Added, DataRowState.Deleted, DataRowState.Modified
                                If .RowState = DataRowState.Added Then
                                    ' An Added row has no Original version, so its current ID is
                                    ' sent as it stands.
                                    lIDCampoOriginal = .IDCampo
                                Else
                                    ' Modified and Deleted rows send the ID they were loaded with;
                                    ' for example, a row loaded as 5 and edited to 7 sends 5 to
                                    ' the procedure.
                                    lIDCampoOriginal = CInt(.Item(ldtCampos.IDCampoColumn.ColumnName, DataRowVersion.Original))
                                End If
                                ' A vEliminar action forces every pending row to be deleted,
                                ' whatever its state; Guardar itself only passes vGuardar.
                                If .RowState = DataRowState.Deleted OrElse uAccion = uTipoActualizacion.vEliminar Then
                                    AfectarBD(uTipoActualizacion.vEliminar, lIDCampoOriginal, "")
                                Else
                                    AfectarBD(uTipoActualizacion.vGuardar, lIDCampoOriginal, .NombreCampo)
                                End If
                        End Select
                    End With
                Next
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de guardar la información en el catálogo de campos.", ex)
        End Try
    End Sub

    Private Sub AfectarBD(ByVal uAccion As uTipoActualizacion, ByVal IDCampo As Integer, ByVal NombreCampo As String)
        Dim ldrCampo As CamposDS.CampoRow, lIDCampoNew As Integer
        Try
            ' The lookup by current key misses a row whose ID was edited, so the fallback searches
            ' by its original ID; the row is only written to when saving.
            ldrCampo = ldtCampos.FindByIDCampo(IDCampo)
            If ldrCampo Is Nothing Then ldrCampo = BuscarCampoPorIDOriginal(IDCampo)
            With lcnConexion
                With .Command
                    .CommandText = "upICampo"
                    .CommandType = CommandType.StoredProcedure
                    With .Parameters
                        ' The Command belongs to the shared connection, so parameters left over
                        ' from earlier calls must be cleared first.
                        .Clear()
                        .Add("@IDCampo", SqlDbType.Int).Value = IDCampo
                        .Add("@NombreCampo", SqlDbType.VarChar, 100).Value = NombreCampo
                        .Add("@IDCampo_New", SqlDbType.Int).Direction = _
                            ParameterDirection.Output
                    End With
                End With
                lIDCampoNew = lcnConexion.ExecSPNonQuery
                ' Copying the output ID into the row lets an Added row carry the key the server
                ' assigned it.
                If uAccion = uTipoActualizacion.vGuardar Then _
                    ldrCampo.IDCampo = CInt(.Command.Parameters("@IDCampo_New").Value)
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el comando para afectar el catálogo de campos.", ex)
        End Try
    End Sub

    Private Function BuscarCampoPorIDOriginal(ByVal IDCampo As Integer) As CamposDS.CampoRow
        Dim ldrCampo As CamposDS.CampoRow
        For Each ldrCampo In ldtCampos.Rows
            ' Only Modified rows are checked, because reading the Original version of an Added row
            ' would throw.
            If ldrCampo.RowState = DataRowState.Modified AndAlso _
                CInt(ldrCampo.Item(ldtCampos.IDCampoColumn, DataRowVersion.Original)) = IDCampo Then Return ldrCampo
        Next
        Return Nothing
    End Function

    Private Function ValidaInfoAntesGuardar() As Boolean
        Dim ldrCampo As CamposDS.CampoRow
        Try
            With ldtCampos
                For Each ldrCampo In .Rows
                    With ldrCampo
                        ' Deleted rows are skipped, since reading a deleted row's current values
                        ' throws.
                        If .RowState <> DataRowState.Deleted AndAlso .NombreCampo.Trim.Length = 0 Then
                            ' The check stops at the first blank name, and Guardar then writes
                            ' nothing.
                            MessageBox.Show("La descripción del campo no puede estar en blanco.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return False
                        End If
                    End With
                Next
            End With
            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de validar la informacion", ex)
        End Try
    End Function
#End Region

#Region "Metodos publicos"

    Friend Overridable Sub LimpiarDatos()
        Try
            ldtCampos = New CamposDS.CampoDataTable
        Catch ex As Exception
            Throw New Exception("Error al limpiar los datos del objeto de campos.", ex)
        End Try

    End Sub

    Friend Sub AddItem(ByVal IDCampo As Integer, ByVal NombreCampo As String)

        Try
            ' In single-record mode, a second add is refused so that the IDCampo property stays
            ' unambiguous.
            If muTipoConsulta = uTipoConsulta.vUnRegistro AndAlso ldtCampos.Rows.Count > 0 Then _
                Throw New Exception("Solo se puede agregar un solo registro a la vez.")

            ldtCampos.AddCampoRow(IDCampo, NombreCampo)

        Catch ex As Exception
            Throw New Exception("Error al tratar de agregar un elemento a el dt de campos.", ex)
        End Try

    End Sub

    Friend Overridable Function Guardar(ByVal bUsaTransaccionInterna As Boolean) As Boolean
        Dim vbRetVal As Boolean
        Try
            vbRetVal = False
            If ValidaInfoAntesGuardar() Then
                ' The transaction starts only after validation passes, so a blank name never opens
                ' one.
                If bUsaTransaccionInterna Then lcnConexion.BeginTran()
                AfectarBD(uTipoActualizacion.vGuardar)
                vbRetVal = True
            End If
            If bUsaTransaccionInterna Then lcnConexion.CommitTran()
            Return vbRetVal
        Catch ex As Exception
            ' Any failure during the save rolls back the internal transaction before the error is
            ' wrapped and rethrown.
            If bUsaTransaccionInterna Then lcnConexion.RollbackTran()
            Throw New Exception("Error al tratar de guardar el catálogo de campos.", ex)
        End Try
    End Function

#End Region

End Class
