' Keeps a working typed dataset that pairs a Funciones table with an ItemMenu table, both keyed by
' application, module and function ID. The dataset is read through the stored procedure
' upCFunciones, and pending changes are written back through separate insert, modify and delete
' procedures. Callers fill the dataset with FillData (from the database) or AddItem (new rows),
' change it through the properties or UpdateData, and then call Guardar, which walks every
' function row in AfectarBD and then accepts the changes. The query mode fixed at construction
' decides whether only one record may be held, whether FillData is allowed, and whether UpdateData
' edits row 0 or looks up the row by its key. ConsultaRapida, DepurarFunciones and EliminaMenu use
' the same shared connection command but leave the held dataset untouched.
Imports System.Data.SqlClient

Public Class Funciones
    Inherits segClaseBase

    ''' <summary>
    ''' Working dataset for the object. LimpiarDatos and FillData replace it with a new instance, so
    ''' any reference to one of its tables taken before those calls keeps pointing at the old,
    ''' discarded data.
    ''' </summary>
    Private ldsFunciones As FuncionesDS

    ''' <summary>
    ''' Uses single-record mode by default, so AddItem accepts only one row and the properties and
    ''' UpdateData work on row 0.
    ''' </summary>
    Public Sub New(ByVal cn As ConexionSQL.Conexion)
        MyClass.New(cn, uTipoConsulta.vUnRegistro)
    End Sub
    ''' <summary>
    ''' The mode is stored before LimpiarDatos runs, so every instance starts with an empty dataset
    ''' whatever mode it was given. Any failure is rethrown wrapped in a construction error.
    ''' </summary>
    Public Sub New(ByVal cn As ConexionSQL.Conexion, ByVal TipoConsulta As Torvavan.TI.CalleRo.segClaseBase.uTipoConsulta)
        MyBase.New(cn)
        Try
            muTipoConsulta = TipoConsulta
            LimpiarDatos()
        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar el objeto de funciones.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Adds a Funciones row and its matching ItemMenu row under the same three-part key, so later
    ''' key lookups across the two tables find each other. Both rows are in Added state, so Guardar
    ''' sends them to upIFunciones and then replaces the given IDFuncion with the value the
    ''' procedure returns.
    ''' </summary>
    Friend Sub AddItem(ByVal IDAplicacion As Integer, ByVal IDModulo As Integer, ByVal IDFuncion As Integer, ByVal NombFuncion As String, ByVal NombForma As String, _
                       ByVal NombMenu As String, ByVal Ordenamiento As Integer, ByVal EsElementoMenu As Boolean, ByVal NivelMenu As Byte, ByVal IDMenu As Integer, _
                       ByVal MenuPadre As Integer, ByVal EsMenuPadre As Boolean, ByVal EsSeparador As Boolean)
        Try
            ' In single-record mode the first call finds 0 rows and proceeds. A second call finds
            ' 1 row and throws, and the catch below rethrows it as an add error.
            If muTipoConsulta = uTipoConsulta.vUnRegistro AndAlso ldsFunciones.Funciones.Rows.Count > 0 Then Throw New Exception("Solo se puede agregar un solo registro a la vez.")

            ldsFunciones.Funciones.AddFuncionesRow(IDAplicacion, IDModulo, IDFuncion, 0, NombFuncion, NombForma)
            ldsFunciones.ItemMenu.AddItemMenuRow(IDAplicacion, IDModulo, IDFuncion, NombMenu, Ordenamiento, NivelMenu, IDMenu, MenuPadre, EsMenuPadre, EsSeparador, EsElementoMenu)
        Catch ex As Exception
            Throw New Exception("Error al tratar de agregar un elemento a el dt de funciones.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs upCFunciones with nConsulta 2 and IDFuncion 0 into a fresh dataset, so the held data is
    ''' not disturbed. The first result set is mapped to FuncionesItem and shown in a selection grid
    ''' with four configured columns. The method returns the chosen function's ID, or 0 when nothing
    ''' comes back from the grid. The alternate row color is applied only when AplicaColor is True.
    ''' </summary>
    Friend Function ConsultaRapida(ByVal IDAplicacion As Integer, ByVal IDModulo As Integer, ByVal AplicaColor As Boolean, ByVal Color As System.Drawing.Color) As Integer
        Try
            Dim ldsConsulta As FuncionesDS = CType(TraeDatos(IDAplicacion, IDModulo, 0, New FuncionesDS, uNoConsulta.vConsRapid), FuncionesDS)
            Dim lobjGen As New genConsultaRapida(ldsConsulta.FuncionesItem, "Consulta del catálogo de funciones.", False, True)

            If AplicaColor Then lobjGen.prBackColorAlternateRow = Color

            With lobjGen
                .sbConfigurarColumna(ldsConsulta.FuncionesItem.IDFuncionColumn.ColumnName, "ID", True, False, C1.Win.C1TrueDBGrid.AlignHorzEnum.Near, C1.Win.C1TrueDBGrid.AlignVertEnum.Center)
                .sbConfigurarColumna(ldsConsulta.FuncionesItem.NombFuncionColumn.ColumnName, "Nombre función", True, True, C1.Win.C1TrueDBGrid.AlignHorzEnum.Near, C1.Win.C1TrueDBGrid.AlignVertEnum.Center)
                .sbConfigurarColumna(ldsConsulta.FuncionesItem.NombMenuColumn.ColumnName, "Nombre menú", True, False, C1.Win.C1TrueDBGrid.AlignHorzEnum.Near, C1.Win.C1TrueDBGrid.AlignVertEnum.Center)
                .sbConfigurarColumna(ldsConsulta.FuncionesItem.NombFormaColumn.ColumnName, "Nombre forma", True, True, C1.Win.C1TrueDBGrid.AlignHorzEnum.Near, C1.Win.C1TrueDBGrid.AlignVertEnum.Center)

                ' When the grid returns a selection, only the ID of its first row is used. A
                ' Nothing result falls through to the 0 return.
                Dim dr As DataRow() = .fnConsultar
                If Not dr Is Nothing Then Return CInt(dr(0)(ldsConsulta.FuncionesItem.IDFuncionColumn.ColumnName))
            End With

            Return 0
        Catch ex As Exception
            Throw New Exception("Problemas al generar la consulta rapida.")
        End Try
    End Function

    ''' <summary>
    ''' Runs DepuraInformacionSeg with no parameters. The parameter collection is cleared because
    ''' the command object is shared, and values left by an earlier call would otherwise be sent
    ''' with it.
    ''' </summary>
    Friend Sub DepurarFunciones()
        Try
            With lcnConexion
                With .Command
                    .CommandText = "DepuraInformacionSeg"
                    .CommandType = CommandType.StoredProcedure

                    With .Parameters
                        .Clear()
                    End With
                End With

                .ExecSPNonQuery()
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de depurar las funciones y autorizaciones.")
        End Try
    End Sub

    ''' <summary>
    ''' Returns True or throws; there is no path that returns False. With bUsaTransaccionInterna set
    ''' to False, no transaction is opened or closed here, so any transaction the caller already
    ''' holds on the connection governs the writes.
    ''' </summary>
    Friend Function Guardar(ByVal bUsaTransaccionInterna As Boolean) As Boolean
        Try
            Dim lBol As Boolean = True

            ' The transaction has to open before AfectarBD so that every insert, modify and delete
            ' issued for the dataset commits or rolls back as one unit.
            If bUsaTransaccionInterna Then lcnConexion.BeginTran()

            AfectarBD(uTipoActualizacion.vGuardar)

            lBol = True

            If bUsaTransaccionInterna Then lcnConexion.CommitTran()
            ' Accepting changes only after a successful commit turns every row to Unchanged. A
            ' second Guardar then finds nothing pending in AfectarBD and sends nothing. On failure
            ' this line is skipped, so the row states stay pending.
            ldsFunciones.AcceptChanges()

            Return lBol
        Catch ex As Exception
            If bUsaTransaccionInterna Then lcnConexion.RollbackTran()
            Throw New Exception("Error al tratar de guardar el catálogo de funciones.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Replaces the dataset with an empty one and drops any pending added, modified or deleted rows
    ''' without writing them.
    ''' </summary>
    Friend Sub LimpiarDatos()
        Try
            ldsFunciones = New FuncionesDS
        Catch ex As Exception
            Throw New Exception("Error al limpiar los datos del objeto", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Allowed only in single-record mode. It runs upCFunciones with nConsulta 1, which maps the
    ''' first result set to Funciones and the second to ItemMenu, and the loaded dataset replaces
    ''' the current one.
    ''' </summary>
    Friend Sub FillData(ByVal IDAplicacion As Integer, ByVal IDModulo As Integer, ByVal IDFuncion As Integer)
        Try
            If muTipoConsulta = uTipoConsulta.vTodosRegistros Then Throw New Exception("No se puede consultar un registro si se selecciono la consulta de muchos")

            ldsFunciones = CType(TraeDatos(IDAplicacion, IDModulo, IDFuncion, New FuncionesDS, uNoConsulta.vCatalogo), FuncionesDS)
        Catch ex As Exception
            Throw New Exception("Error al cargar los datos del catálogo de funciones.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Looks only at the Funciones table; an ItemMenu row alone does not count as data.
    ''' </summary>
    Friend Function HayDatos() As Boolean
        Try
            Return ldsFunciones.Funciones.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de determinar si el dt tiene registros.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Takes the key from ItemMenu row 0 and passes it to the keyed overload. The guard rejects
    ''' more than one row only in all-records mode. With zero rows, Rows(0) fails and is wrapped as
    ''' an update error.
    ''' </summary>
    Friend Sub UpdateData(ByVal NombMenu As String, ByVal EsElementoMenu As Boolean)
        If ldsFunciones.ItemMenu.Rows.Count > 1 AndAlso muTipoConsulta = uTipoConsulta.vTodosRegistros Then Throw New Exception("Debe de especificar la clave del elemento a buscar")

        Dim IDAplicacion, IDModulo, IDFuncion As Integer

        Try
            With CType(ldsFunciones.ItemMenu.Rows(0), FuncionesDS.ItemMenuRow)
                IDAplicacion = .IDAplicacion
                IDModulo = .IDModulo
                IDFuncion = .IDFuncion
            End With
        Catch ex As Exception
            Throw New Exception("Error al trara de actualizar la informacion", ex)
        End Try

        UpdateData(IDAplicacion, IDModulo, IDFuncion, NombMenu, EsElementoMenu)
    End Sub

    ''' <summary>
    ''' In single-record mode the key arguments are ignored and row 0 is edited. Otherwise the row
    ''' is found by key, and a key with no match leaves drCur as Nothing, so the edit fails and is
    ''' wrapped. Only NombMenu and EsElementoMenu change, the same two values upMFunciones receives.
    ''' The edit marks the menu row Modified, which is enough for AfectarBD to send its function
    ''' even when the Funciones row is unchanged.
    ''' </summary>
    Friend Sub UpdateData(ByVal IDAplicacion As Integer, ByVal IDModulo As Integer, ByVal IDFuncion As Integer, ByVal NombMenu As String, ByVal EsElementoMenu As Boolean)
        Try
            Dim drCur As FuncionesDS.ItemMenuRow

            If muTipoConsulta = uTipoConsulta.vUnRegistro Then
                drCur = CType(ldsFunciones.ItemMenu.Rows(0), FuncionesDS.ItemMenuRow)
            Else
                drCur = ldsFunciones.ItemMenu.FindByIDAplicacionIDModuloIDFuncion(IDAplicacion, IDModulo, IDFuncion)
            End If

            With drCur
                .BeginEdit()

                .NombMenu = NombMenu
                .EsElementoMenu = EsElementoMenu
                .EndEdit()
            End With
        Catch ex As Exception
            Throw New Exception("Error al trara de actualizar la informacion", ex)
        End Try
    End Sub

    Friend Enum uNoConsulta
        vCatalogo = 1
        vConsRapid = 2
    End Enum

#Region " Properties "

    ''' <summary>
    ''' Every property reads or writes row 0 after rejecting more than one Funciones row. With zero
    ''' rows, Rows(0) fails and the error is wrapped. This one narrows the Integer column to Short,
    ''' so a value outside -32768 to 32767 raises an overflow that surfaces as a read error.
    ''' </summary>
    Friend Property IDFuncion() As Short
        Get
            Try
                If ldsFunciones.Funciones.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro.")
                Return CShort(CType(ldsFunciones.Funciones.Rows(0), FuncionesDS.FuncionesRow).IDFuncion)
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As Short)
            Try
                If ldsFunciones.Funciones.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro.")
                CType(ldsFunciones.Funciones.Rows(0), FuncionesDS.FuncionesRow).IDFuncion = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property

    Friend Property NombFuncion() As String
        Get
            Try
                If ldsFunciones.Funciones.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro.")
                Return CType(ldsFunciones.Funciones.Rows(0), FuncionesDS.FuncionesRow).NombFuncion
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As String)
            Try
                If ldsFunciones.Funciones.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro.")
                CType(ldsFunciones.Funciones.Rows(0), FuncionesDS.FuncionesRow).NombFuncion = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' The guard counts Funciones rows but the value comes from ItemMenu row 0. This relies on row
    ''' 0 of each table belonging to the same function, as happens when rows are added in pairs by
    ''' AddItem.
    ''' </summary>
    Friend Property NombMenu() As String
        Get
            Try
                If ldsFunciones.Funciones.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro.")
                Return CType(ldsFunciones.ItemMenu.Rows(0), FuncionesDS.ItemMenuRow).NombMenu
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As String)
            Try
                If ldsFunciones.Funciones.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro.")
                CType(ldsFunciones.ItemMenu.Rows(0), FuncionesDS.ItemMenuRow).NombMenu = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Same pattern as NombMenu: the guard counts Funciones rows while the value comes from
    ''' ItemMenu row 0.
    ''' </summary>
    Friend Property NivelMenu() As Byte
        Get
            Try
                If ldsFunciones.Funciones.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro.")
                Return CType(ldsFunciones.ItemMenu.Rows(0), FuncionesDS.ItemMenuRow).NivelMenu
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As Byte)
            Try
                If ldsFunciones.Funciones.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro.")
                CType(ldsFunciones.ItemMenu.Rows(0), FuncionesDS.ItemMenuRow).NivelMenu = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property

    Friend Property NombForma() As String
        Get
            Try
                If ldsFunciones.Funciones.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro.")
                Return CType(ldsFunciones.Funciones.Rows(0), FuncionesDS.FuncionesRow).NombForma
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As String)
            Try
                If ldsFunciones.Funciones.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro.")
                CType(ldsFunciones.Funciones.Rows(0), FuncionesDS.FuncionesRow).NombForma = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Read-only, and unlike the other properties its guard counts ItemMenu rows. To change the
    ''' value, use UpdateData, which marks the menu row for upMFunciones.
    ''' </summary>
    Friend ReadOnly Property EsElementoMenu() As Boolean
        Get
            Try
                If ldsFunciones.ItemMenu.Rows.Count > 1 Then Throw New Exception("Debe de indicar el ID del registro.")
                Return CType(ldsFunciones.ItemMenu.Rows(0), FuncionesDS.ItemMenuRow).EsElementoMenu
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
    End Property

#End Region

#Region " Métodos generados "

    ''' <summary>
    ''' Points the shared command at upCFunciones and makes it the adapter's select command. It then
    ''' rebuilds the table mappings so that the result sets named Table and Table1 land in the named
    ''' tables of the dataset passed in. The mapping names come from ldsFunciones, whose tables
    ''' carry the same names as those of any new FuncionesDS. The same dataset instance is returned
    ''' once it has been filled.
    ''' </summary>
    Private Function TraeDatos(ByVal IDAplicacion As Integer, ByVal IDModulo As Integer, ByVal IDFuncion As Integer, _
                                ByVal ds As DataSet, ByVal nConsulta As uNoConsulta) As DataSet
        Try

            With lcnConexion
                With .Command
                    .CommandText = "dbo.upCFunciones"
                    .CommandType = CommandType.StoredProcedure

                    With .Parameters
                        .Clear()

                        .Add("@IDAplicacion", SqlDbType.Int).Value = IDAplicacion
                        .Add("@IDModulo", SqlDbType.Int).Value = IDModulo
                        .Add("@IDfuncion", SqlDbType.Int).Value = IDFuncion
                        ' The enum is sent as TinyInt, so only its numeric value of 1 or 2 reaches
                        ' the procedure.
                        .Add("@nConsulta", SqlDbType.TinyInt).Value = nConsulta
                    End With
                End With

                .DataAdapter.SelectCommand = .Command

                With .DataAdapter.TableMappings
                    ' The mappings are cleared first so that a Table1 mapping from an earlier
                    ' catalog query does not carry over into a quick-search query.
                    .Clear()
                    Select Case nConsulta

                        Case Funciones.uNoConsulta.vCatalogo
                            .Add(New System.Data.Common.DataTableMapping("Table", ldsFunciones.Funciones.TableName))
                            .Add(New System.Data.Common.DataTableMapping("Table1", ldsFunciones.ItemMenu.TableName))

                        Case Funciones.uNoConsulta.vConsRapid
                            .Add(New System.Data.Common.DataTableMapping("Table", ldsFunciones.FuncionesItem.TableName))
                    End Select
                End With

                .ExecSPQuery(ds, True, True)
            End With

            Return ds
        Catch ex As Exception
            Throw New Exception("Error al tratar de hacer la consulta.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Runs upEMenu with no parameters. The held dataset is not read or changed.
    ''' </summary>
    Public Sub EliminaMenu()
        Try
            With lcnConexion
                With .Command
                    .CommandText = "dbo.upEMenu"
                    .CommandType = CommandType.StoredProcedure

                    .Parameters.Clear()
                End With

                .ExecSPNonQuery()
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de eliminar el menu.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Decides which function rows to send and in what state. A row is sent when it is Added,
    ''' Deleted or Modified, or when its matching ItemMenu row is. The menu values travel with their
    ''' function row, so a change to a menu row alone still reaches the database.
    ''' </summary>
    Private Sub AfectarBD(ByVal uAccion As uTipoActualizacion)
        Try
            Dim dr As FuncionesDS.FuncionesRow
            Dim lIDAplicacion, lIDModulo, lIDFuncion As Integer
            Dim lNombMenu As String = ""
            Dim lNivelMenu As Byte
            Dim lIDMenu, lMenuPadre As Integer
            Dim lEsMenuPadre, lEsSeparador, lEsElementoMenu As Boolean

            For Each dr In ldsFunciones.Funciones.Rows
                With dr
                    If .RowState = DataRowState.Added OrElse _
                       .RowState = DataRowState.Deleted OrElse _
                       .RowState = DataRowState.Modified OrElse _
                       (Not ldsFunciones.ItemMenu.FindByIDAplicacionIDModuloIDFuncion(.IDAplicacion, .IDModulo, .IDFuncion) Is Nothing AndAlso _
                       (ldsFunciones.ItemMenu.FindByIDAplicacionIDModuloIDFuncion(.IDAplicacion, .IDModulo, .IDFuncion).RowState = DataRowState.Added OrElse _
                       ldsFunciones.ItemMenu.FindByIDAplicacionIDModuloIDFuncion(.IDAplicacion, .IDModulo, .IDFuncion).RowState = DataRowState.Deleted OrElse _
                       ldsFunciones.ItemMenu.FindByIDAplicacionIDModuloIDFuncion(.IDAplicacion, .IDModulo, .IDFuncion).RowState = DataRowState.Modified)) Then

                        ' Added rows have no original version, so their current key is used.
                        ' Deleted rows cannot be read in their current version, and a modified key
                        ' would not match the stored record, so every other state uses the
                        ' original key.
                        If .RowState = DataRowState.Added Then
                            lIDAplicacion = .IDAplicacion
                            lIDModulo = .IDModulo
                            lIDFuncion = .IDFuncion
                        Else
                            lIDAplicacion = CInt(.Item(ldsFunciones.Funciones.IDAplicacionColumn.ColumnName, DataRowVersion.Original))
                            lIDModulo = CInt(.Item(ldsFunciones.Funciones.IDModuloColumn.ColumnName, DataRowVersion.Original))
                            lIDFuncion = CInt(.Item(ldsFunciones.Funciones.IDFuncionColumn.ColumnName, DataRowVersion.Original))
                        End If

                        ' A Deleted row, or an explicit vEliminar action, sends only the key, and
                        ' the empty and zero values passed here go unused.
                        If .RowState = DataRowState.Deleted OrElse uAccion = uTipoActualizacion.vEliminar Then
                            AfectarBD(uTipoActualizacion.vEliminar, DataRowState.Deleted, lIDAplicacion, lIDModulo, lIDFuncion, "", "", "", 0, 0, 0, False, False, False)
                        Else
                            ' The values are reset on every row so that a function with no menu
                            ' row is sent with an empty name and zeros, instead of the previous
                            ' row's menu values.
                            lNombMenu = "" : lNivelMenu = 0 : lIDMenu = 0 : lMenuPadre = 0 : lEsMenuPadre = False : lEsSeparador = False : lEsElementoMenu = False
                            If Not ldsFunciones.ItemMenu.FindByIDAplicacionIDModuloIDFuncion(lIDAplicacion, lIDModulo, lIDFuncion) Is Nothing Then
                                lNombMenu = ldsFunciones.ItemMenu.FindByIDAplicacionIDModuloIDFuncion(lIDAplicacion, lIDModulo, lIDFuncion).NombMenu
                                lNivelMenu = ldsFunciones.ItemMenu.FindByIDAplicacionIDModuloIDFuncion(lIDAplicacion, lIDModulo, lIDFuncion).NivelMenu
                                lIDMenu = ldsFunciones.ItemMenu.FindByIDAplicacionIDModuloIDFuncion(lIDAplicacion, lIDModulo, lIDFuncion).IDMenu
                                lMenuPadre = ldsFunciones.ItemMenu.FindByIDAplicacionIDModuloIDFuncion(lIDAplicacion, lIDModulo, lIDFuncion).MenuPadre
                                lEsMenuPadre = ldsFunciones.ItemMenu.FindByIDAplicacionIDModuloIDFuncion(lIDAplicacion, lIDModulo, lIDFuncion).EsMenuPadre
                                lEsSeparador = ldsFunciones.ItemMenu.FindByIDAplicacionIDModuloIDFuncion(lIDAplicacion, lIDModulo, lIDFuncion).EsSeparador
                                lEsElementoMenu = ldsFunciones.ItemMenu.FindByIDAplicacionIDModuloIDFuncion(lIDAplicacion, lIDModulo, lIDFuncion).EsElementoMenu
                            End If

                            Dim lEstado As DataRowState

                            ' An Unchanged function row reaches this point only because its menu
                            ' row changed. Treating it as Modified routes it to upMFunciones. For
                            ' example, after FillData and then UpdateData, the Funciones row is
                            ' Unchanged and the ItemMenu row is Modified, so the state becomes
                            ' Modified.
                            If Not .RowState = DataRowState.Unchanged Then
                                lEstado = .RowState
                            Else
                                lEstado = DataRowState.Modified
                            End If

                            ' NombFuncion and NombForma are read from the current version, so
                            ' edits made through the properties are the ones sent.
                            AfectarBD(uTipoActualizacion.vGuardar, lEstado, lIDAplicacion, lIDModulo, lIDFuncion, .NombFuncion, .NombForma, lNombMenu, lNivelMenu, lIDMenu, lMenuPadre, lEsMenuPadre, lEsSeparador, lEsElementoMenu)
                        End If
                    End If
                End With
            Next
        Catch ex As Exception
            Throw New Exception("Error al tratar de guardar la información en el catálogo de funciones.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Issues one stored-procedure call for a single function and its menu values, choosing the
    ''' procedure from EstadoRow. After a successful insert it copies the generated ID back into the
    ''' dataset.
    ''' </summary>
    Private Sub AfectarBD(ByVal uAccion As uTipoActualizacion, _
                          ByVal EstadoRow As DataRowState, _
                          ByVal IDAplicacion As Integer, _
                          ByVal IDModulo As Integer, _
                          ByVal IDFuncion As Integer, _
                          ByVal NombFuncion As String, _
                          ByVal NombForma As String, _
                          ByVal NombMenu As String, _
                          ByVal NivelMenu As Byte, _
                          ByVal IDMenu As Integer, _
                          ByVal MenuPadre As Integer, _
                          ByVal EsMenuPadre As Boolean, _
                          ByVal EsSeparador As Boolean, _
                          ByVal EsElementoMenu As Boolean)
        Try
            Dim drCur As FuncionesDS.FuncionesRow
            Dim iRowAfec As Integer

            ' Both rows are looked up before the command runs because an insert has to write the
            ' generated ID back into them afterwards. The lookup uses the key as passed, which for
            ' Added rows is the current key.
            drCur = ldsFunciones.Funciones.FindByIDAplicacionIDModuloIDFuncion(IDAplicacion, IDModulo, IDFuncion)
            Dim drMenu As FuncionesDS.ItemMenuRow = ldsFunciones.ItemMenu.FindByIDAplicacionIDModuloIDFuncion(IDAplicacion, IDModulo, IDFuncion)

            With lcnConexion.Command
                ' Added rows go to upIFunciones with every function and menu field. Modified rows
                ' go to upMFunciones, which receives only the key, NombMenu and EsElementoMenu.
                ' Deleted rows go to upEFunciones with the key alone.
                If EstadoRow = DataRowState.Added Then
                    .CommandText = "dbo.upIFunciones"

                    With .Parameters
                        .Clear()

                        .Add("@IDAplicacion", SqlDbType.Int).Value = IDAplicacion
                        .Add("@IDModulo", SqlDbType.Int).Value = IDModulo
                        .Add("@IDFuncion", SqlDbType.Int).Value = IDFuncion
                        .Add("@NombFuncion", SqlDbType.VarChar, 100).Value = NombFuncion
                        .Add("@NombForma", SqlDbType.VarChar, 100).Value = NombForma
                        .Add("@NombMenu", SqlDbType.VarChar, 100).Value = NombMenu
                        .Add("@NivelMenu", SqlDbType.TinyInt).Value = NivelMenu
                        .Add("@IDMenu", SqlDbType.Int).Value = IDMenu
                        .Add("@MenuPadre", SqlDbType.Int).Value = MenuPadre
                        .Add("@EsMenuPadre", SqlDbType.Bit).Value = EsMenuPadre
                        .Add("@EsSeparador", SqlDbType.Bit).Value = EsSeparador
                        .Add("@EsElementoMenu", SqlDbType.Bit).Value = EsElementoMenu

                        ' The procedure returns the new function ID in this output parameter, and
                        ' it is read after execution.
                        .Add("@IDFuncion_New", SqlDbType.Int).Direction = ParameterDirection.Output
                    End With
                ElseIf EstadoRow = DataRowState.Modified Then
                    .CommandText = "dbo.upMFunciones"

                    With .Parameters
                        .Clear()

                        .Add("@IDAplicacion", SqlDbType.Int).Value = IDAplicacion
                        .Add("@IDModulo", SqlDbType.Int).Value = IDModulo
                        .Add("@IDFuncion", SqlDbType.Int).Value = IDFuncion

                        .Add("@NombMenu", SqlDbType.VarChar, 100).Value = NombMenu
                        .Add("@EsElementoMenu", SqlDbType.Bit).Value = EsElementoMenu
                    End With
                ElseIf EstadoRow = DataRowState.Deleted Then
                    .CommandText = "dbo.upEFunciones"

                    With .Parameters
                        .Clear()

                        .Add("@IDAplicacion", SqlDbType.Int).Value = IDAplicacion
                        .Add("@IDModulo", SqlDbType.Int).Value = IDModulo
                        .Add("@IDFuncion", SqlDbType.Int).Value = IDFuncion
                    End With
                End If

                ' Set after the branches, so it applies to the three procedures alike.
                .CommandType = CommandType.StoredProcedure
            End With

            iRowAfec = lcnConexion.ExecSPNonQuery()

            ' Only a saved insert changes the key. For example, a row added with IDFuncion 0 for
            ' which the procedure returns 57 ends with both its Funciones and ItemMenu rows at 57
            ' before Guardar accepts the changes.
            If uAccion = uTipoActualizacion.vGuardar And EstadoRow = DataRowState.Added Then
                drCur.IDFuncion = CType(lcnConexion.Command.Parameters("@IDFuncion_New").Value, Integer)
                ' When the function has no paired menu row, drMenu is Nothing and only the
                ' Funciones row gets the new ID.
                If Not drMenu Is Nothing Then drMenu.IDFuncion = drCur.IDFuncion
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el comando para afectar el catálogo de funciones.", ex)
        End Try
    End Sub

#End Region

#Region " Métodos manuales "

    Private Function ValidaInfoAntesGuardar() As Boolean
        Try
        Catch ex As Exception
            Throw New Exception("Error al validar la información previo a guardar.", ex)
        End Try
    End Function

#End Region

End Class
