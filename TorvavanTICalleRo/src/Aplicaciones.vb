' Keeps a catalogue of applications as a typed DataTable of pending rows and sends those rows to
' the database through stored procedures on the connection inherited from segClaseBase. Callers
' add rows with AddItem or edit the single row through the properties. Guardar then validates the
' names, optionally opens its own transaction and calls AfectarBD, which sends each added,
' modified or deleted row to upIAplicaciones and writes the returned ID back into the row. Reads
' go through TraeDatos, which fills a table the caller passes in from upCAplicaciones, and
' LlenaCombo uses it to load every application into a ComboBox. The query type given at
' construction, one record by default, limits how many rows AddItem accepts.
Imports Torvavan.TI.CalleRo.UsuarioRolDS
Imports Torvavan.ConexionSQL

Public Class Aplicaciones
    Inherits segClaseBase

    '******************************************************************************
    'Estructuras
    '******************************************************************************
    Friend Enum uNoConsulta As Integer
        vCatalogo = 1               'Catálogo de aplicaciones
        vReporte = 2                'El reporte de aplicaciones
    End Enum

    '******************************************************************************
    'Variables
    '******************************************************************************
    Private ldtAplicaciones As AplicacionesDataTable

    '******************************************************************************
    'Propiedades
    '******************************************************************************
    'Catálogo de aplicaciones
    Friend Property IDAplicacion() As Integer
        Get
            Try
                ' The accessors work only on the first row, so they refuse tables with two or more
                ' rows; with zero rows Rows(0) throws instead, and both cases surface as the
                ' wrapped error below.
                If ldtAplicaciones.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro.")
                Return CType(ldtAplicaciones.Rows(0), AplicacionesRow).IDAplicacion()
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As Integer)
            Try
                If ldtAplicaciones.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro.")
                ' Assigning a new ID to a loaded row keeps the old ID as the row's Original
                ' version. AfectarBD and its overload rely on that version to find the record.
                CType(ldtAplicaciones.Rows(0), AplicacionesRow).IDAplicacion() = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property
    'El nombre de la aplicación
    Friend Property NombreAplicacion() As String
        Get
            Try
                If ldtAplicaciones.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro.")
                Return CType(ldtAplicaciones.Rows(0), AplicacionesRow).NombreAplicacion()
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As String)
            Try
                If ldtAplicaciones.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro.")
                CType(ldtAplicaciones.Rows(0), AplicacionesRow).NombreAplicacion() = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property

    '******************************************************************************
    'Métodos
    '******************************************************************************
    Public Sub New(ByVal cn As ConexionSQL.Conexion)
        ' With the default single-record mode, AddItem accepts at most one row.
        Me.New(cn, uTipoConsulta.vUnRegistro)
    End Sub

    Public Sub New(ByVal cn As ConexionSQL.Conexion, ByVal TipoConsulta As uTipoConsulta)
        MyBase.New(cn)
        Try
            Me.muTipoConsulta = TipoConsulta
            ' Creates the empty table here so the properties, AddItem and HayDatos never meet a
            ' null table.
            Call Me.LimpiarDatos()
        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar el objeto de aplicaciones.", ex)
        End Try
    End Sub

    Private Sub AfectarBD(ByVal uAccion As uTipoActualizacion)
        Dim ldr As AplicacionesRow
        Dim lIDAplicacion As Integer

        Try
            ' Unchanged and detached rows are skipped. Only rows in the Added, Deleted or Modified
            ' state produce a stored-procedure call.
            For Each ldr In ldtAplicaciones.Rows
                With ldr
                    If .RowState = DataRowState.Added _
                    Or .RowState = DataRowState.Deleted _
                    Or .RowState = DataRowState.Modified Then
                        If .RowState = DataRowState.Added Then
                            lIDAplicacion = .IDAplicacion
                        Else
                            ' Deleted rows no longer expose a current version, and a modified row
                            ' may hold a new ID. The Original version is therefore the ID the
                            ' database knows.
                            lIDAplicacion = CType(.Item(ldtAplicaciones.IDAplicacionColumn.ColumnName, DataRowVersion.Original), Integer)
                        End If

                        ' Passing vEliminar sends every pending row down the delete path,
                        ' including added and modified ones, with an empty name.
                        If ((.RowState = DataRowState.Deleted) _
                        Or (uAccion = uTipoActualizacion.vEliminar)) Then
                            Call AfectarBD(uTipoActualizacion.vEliminar, lIDAplicacion, "")
                        Else
                            Call AfectarBD(uTipoActualizacion.vGuardar, lIDAplicacion, .NombreAplicacion)
                        End If
                    End If
                End With
            Next
        Catch ex As Exception
            Throw New Exception("Error al tratar de guardar la información en el catálogo de aplicaciones.", ex)
        End Try
    End Sub

    Private Sub AfectarBD(ByVal uAccion As uTipoActualizacion _
                , ByVal IDAplicacion As Integer _
                , ByVal NombreAplicacion As String)
        Dim lrAplicaciones As AplicacionesRow
        Dim liRRetorno As Integer

        Try
            ' The row found here is used only to receive the ID returned on a save. On a delete it
            ' is never touched.
            lrAplicaciones = ldtAplicaciones.FindByIDAplicacion(IDAplicacion)
            ' Un renglón modificado cuyo ID cambió sólo se encuentra por su ID original.
            If lrAplicaciones Is Nothing AndAlso uAccion = uTipoActualizacion.vGuardar Then lrAplicaciones = CType(ldtAplicaciones.Select(ldtAplicaciones.IDAplicacionColumn.ColumnName & " = " & IDAplicacion, "", DataViewRowState.ModifiedOriginal)(0), AplicacionesRow)

            With lcnConexion
                With .Command
                    .CommandText = "upIAplicaciones"
                    .CommandType = CommandType.StoredProcedure
                    With .Parameters
                        ' The command object belongs to the shared connection, so parameters left
                        ' over from an earlier call must be removed before adding these.
                        .Clear()
                        .Add("@IDAplicacion", SqlDbType.Int).Value = IDAplicacion

                        .Add("@NombreAplicacion", SqlDbType.VarChar, 100).Value = NombreAplicacion

                        .Add("@IDAplicacion_New", SqlDbType.Int).Direction = ParameterDirection.Output
                    End With
                End With
                liRRetorno = lcnConexion.ExecSPNonQuery()
                ' After a save the row's ID is replaced by the procedure's output. For example, a
                ' row added with ID 0 ends up holding whatever value @IDAplicacion_New returns.
                If uAccion = uTipoActualizacion.vGuardar Then _
                    lrAplicaciones.IDAplicacion = .Command.Parameters("@IDAplicacion_New").Value
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el comando para afectar el catálogo de aplicaciones.", ex)
        End Try
    End Sub

    Friend Function HayDatos() As Boolean
        Try
            ' Rows.Count also counts rows marked Deleted, so a table whose rows were all deleted
            ' still reports data.
            Return ldtAplicaciones.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de determinar si el dt tiene registros", ex)
        End Try
    End Function

    Private Function ValidaInfoAntesGuardar() As Boolean
        Dim lrAplicaciones As AplicacionesRow
        Try
            For Each lrAplicaciones In ldtAplicaciones.Rows
                With lrAplicaciones
                    ' Reading a field of a deleted row throws, so deleted rows are skipped before
                    ' the name is checked. A name of only spaces, such as "   ", trims to length 0
                    ' and is rejected.
                    If (.RowState <> DataRowState.Deleted) _
                    AndAlso (.NombreAplicacion.Trim.Length = 0) Then
                        System.Windows.Forms.MessageBox.Show("La descripción de la aplicación no puede estar en blanco." _
                                    , System.Windows.Forms.Application.ProductName _
                                    , System.Windows.Forms.MessageBoxButtons.OK _
                                    , System.Windows.Forms.MessageBoxIcon.Information)
                        ' Stops at the first blank name after a single message, and Guardar then
                        ' sends nothing to the database.
                        Return False
                    End If
                End With
            Next
            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de validar la información.", ex)
        End Try
    End Function

    Private Function TraeDatos(ByVal uConsultar As uTipoConsulta _
                                , ByVal IDAplicacion As Integer _
                                , ByVal dtRegions As DataTable) As DataTable
        Try
            With lcnConexion.Command
                .CommandText = "dbo.upCAplicaciones"
                .CommandType = CommandType.StoredProcedure
                With .Parameters
                    .Clear()
                    'El ID de la aplicación
                    .Add("@IDAplicacion", SqlDbType.Int).Value = IDAplicacion
                    'Un registro o los resutlados?
                    .Add("@TipoConsulta", SqlDbType.TinyInt).Value = uConsultar
                End With
            End With

            ' The caller's table is filled and the same reference is returned, so the result never
            ' touches ldtAplicaciones.
            lcnConexion.ExecSPQuery(dtRegions, True)
            Return dtRegions
        Catch ex As Exception
            Throw New Exception("Error al tratar de hacer la consulta.", ex)
        End Try
    End Function

    Friend Sub AddItem(ByVal IDAplicacion As Integer, ByVal NombreAplicacion As String)
        Try
            ' In single-record mode a second call fails. For example, AddItem(5, "A") followed by
            ' AddItem(6, "B") throws. The new row starts in the Added state, so AfectarBD later
            ' reads its ID from the current version.
            If (muTipoConsulta = uTipoConsulta.vUnRegistro) _
            AndAlso (ldtAplicaciones.Rows.Count > 0) Then
                Throw New Exception("Solo se puede agregar un solo registro a la vez.")
            End If
            ldtAplicaciones.AddAplicacionesRow(IDAplicacion, NombreAplicacion)
        Catch ex As Exception
            Throw New Exception("Error al tratar de agregar un elemento a el dt de aplicaciones.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Pass True to have this method begin, commit or roll back its own transaction. Pass False
    ''' when the caller already controls a transaction on the same connection.
    ''' </summary>
    Friend Function Guardar(ByVal bUsaTransaccionInterna As Boolean) As Boolean
        Try
            Guardar = False
            If ValidaInfoAntesGuardar() Then
                If bUsaTransaccionInterna Then lcnConexion.BeginTran()

                ' Runs only after validation passes, so a False result means no row was sent to
                ' the database.
                Call AfectarBD(uTipoActualizacion.vGuardar)

                Guardar = True
            End If

            If bUsaTransaccionInterna Then lcnConexion.CommitTran()
        Catch ex As Exception
            ' Any failure from a stored-procedure call rolls back every row already sent inside
            ' the internal transaction.
            If bUsaTransaccionInterna Then lcnConexion.RollbackTran()
            Throw New Exception("Error al tratar de guardar el catálogo de aplicaciones.", ex)
        End Try
    End Function

    Friend Sub LimpiarDatos()
        Try
            ' Replacing the table discards every pending row and its row state, so unsaved changes
            ' are lost.
            ldtAplicaciones = New UsuarioRolDS.AplicacionesDataTable()
        Catch ex As Exception
            Throw New Exception("Error al limpiar los datos del objeto.", ex)
        End Try
    End Sub

    Friend Sub LlenaCombo(ByRef cbo As System.Windows.Forms.ComboBox _
                    , ByVal bPreservaItemSeleccionado As Boolean)
        Try
            ' Loads every application into a new table, leaving the object's own pending rows
            ' untouched. The ID and name column names are taken from the typed table so they match
            ' the query result.
            Call Me.FillCombo(cbo, bPreservaItemSeleccionado _
                                , Me.TraeDatos(uTipoConsulta.vTodosRegistros, 0 _
                                                , New UsuarioRolDS.AplicacionesDataTable()) _
                                , ldtAplicaciones.IDAplicacionColumn.ColumnName _
                                , ldtAplicaciones.NombreAplicacionColumn.ColumnName)
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar el combo de aplicaciones con elementos.", ex)
        End Try
    End Sub

End Class
