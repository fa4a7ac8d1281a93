' Holds module rows (application ID, module ID, name) in a typed DataTable and writes pending
' changes to SQL Server through stored procedures on the connection inherited from segClaseBase.
' Callers fill the table with AddItem or the row-0 properties. Guardar then validates names,
' optionally opens a transaction and walks the rows: each added, modified or deleted row becomes
' one upIModulos call keyed by its original IDs, and the ID the database returns is written back
' to the matching row. LlenaCombo instead queries upCModulos into a separate table to fill a
' ComboBox. In single-record mode AddItem keeps the table to one row.
Imports System.Windows.Forms
Imports Torvavan.ConexionSQL

Public Class Modulos
    Inherits segClaseBase

#Region " DataTable "
    ''' <summary>
    ''' Holds the rows that are pending save. LimpiarDatos replaces it with a new instance rather
    ''' than clearing it.
    ''' </summary>
    Private ldtModulos As ModulosDS.ModulosDataTable
#End Region

#Region " Constructor "

    Public Sub New(ByVal cn As Conexion)
        ' Without an explicit mode the object works in single-record mode, which limits AddItem to
        ' one row.
        Me.New(cn, uTipoConsulta.vUnRegistro)
    End Sub

    Public Sub New(ByVal cn As Conexion, ByVal TipoConsulta As uTipoConsulta)
        MyBase.new(cn)
        Try
            MyBase.muTipoConsulta = TipoConsulta
            ' Creates the table; without this call every member that reads ldtModulos would fail
            ' on Nothing.
            LimpiarDatos()
        Catch exc As Exception
            Throw New Exception("Error al tratar de instanciar el objeto de módulos.", exc)
        End Try
    End Sub

#End Region

#Region " Métodos privados "

    Private Sub AfectarBD(ByVal uAccion As uTipoActualizacion)
        'En esta sobrecarga, iterar en el dt y determinar que registros 
        'se afectaran (eliminar, actualizar, insertar) en la bd
        'con cada registro afectado, llmar a la sobrecarga original
        Dim dr As ModulosDS.ModulosRow
        Dim lIDAplicacion, lIDModulo As Integer

        Try
            ' Rows in Unchanged or Detached state are skipped. Nothing here calls AcceptChanges,
            ' so saved rows keep their row state afterwards.
            For Each dr In ldtModulos.Rows
                With dr
                    If .RowState = DataRowState.Added OrElse _
                        .RowState = DataRowState.Deleted OrElse _
                        .RowState = DataRowState.Modified Then

                        'Solo manda a insertar los registros que se esta afectando
                        'aunque en el dt puedan existir mas registros.
                        If .RowState = DataRowState.Added Then
                            'Si es insert, usa los campos normales por que 
                            'existen en la bd
                            lIDAplicacion = .IDAplicacion
                            lIDModulo = .IDModulo
                        Else
                            'si es delete o update, se deben de considerar los valores
                            'originales que traía el registro, por que de la has cambiado
                            'el valor del campo key
                            lIDAplicacion = CInt(.Item(ldtModulos.IDAplicacionColumn.ColumnName, DataRowVersion.Original))
                            lIDModulo = CInt(.Item(ldtModulos.IDModuloColumn.ColumnName, DataRowVersion.Original))
                        End If

                        ' Passing vEliminar turns every changed row into a delete. Guardar always
                        ' passes vGuardar, so through Guardar only rows marked Deleted are deleted
                        ' and all other changed rows are saved with their current name.
                        If .RowState = DataRowState.Deleted OrElse uAccion = uTipoActualizacion.vEliminar Then
                            ' Deletes send an empty name because a deleted row's current fields
                            ' cannot be read.
                            AfectarBD(uTipoActualizacion.vEliminar, lIDAplicacion, lIDModulo, "")
                        Else
                            AfectarBD(uTipoActualizacion.vGuardar, lIDAplicacion, lIDModulo, .NombModulo)
                        End If
                    End If

                End With

            Next

        Catch exc As Exception
            Throw New Exception("Error al tratar de guardar la información en el catálogo de módulos.", exc)
        End Try
    End Sub

    ''' <summary>
    ''' Every action goes to upIModulos with the same four parameters. uAccion itself is not sent;
    ''' it only decides whether the returned ID is copied back into the row.
    ''' </summary>
    Private Sub AfectarBD(ByVal uAccion As uTipoActualizacion, ByVal IDAplicacion As Integer, ByVal IDModulo As Integer, _
        ByVal NombModulo _
        As String)
        'Esta sobre carga es la que inserta/actualy/elimina de la bd           
        Dim dr As ModulosDS.ModulosRow
        Dim lRegAfectados As Integer
        Try
            With ldtModulos
                ' The row is found before the call runs. For a deleted row the search returns
                ' Nothing, and dr is used only when the action is vGuardar.
                dr = BuscaRenglonPorLlave(IDAplicacion, IDModulo)

                With lcnConexion
                    .Command.CommandText = "upIModulos"
                    .Command.CommandType = CommandType.StoredProcedure

                    With .Command.Parameters
                        .Clear()
                        .Add("@IDAplicacion", SqlDbType.Int).Value = IDAplicacion
                        .Add("@IDModulo", SqlDbType.Int).Value = IDModulo
                        .Add("@NombModulo", SqlDbType.VarChar, 100).Value = NombModulo
                        .Add("@IDModulo_New", SqlDbType.Int).Direction = ParameterDirection.Output
                    End With

                    ' On vGuardar the output @IDModulo_New is converted to Short and stored in the
                    ' row, for updates as well as inserts, so generated IDs must fit the Short
                    ' range.
                    lRegAfectados = .ExecSPNonQuery()

                    'Recupera el valor de la llave primaria que se genero en la bd. Solo en las inserciones
                    If uAccion = uTipoActualizacion.vGuardar Then dr.IDModulo = CShort(.Command.Parameters.Item("@IDModulo_New").Value)

                End With

            End With
        Catch exc As Exception
            Throw New Exception("Error al tratar de configurar el comando para afectar el catálogo de módulos.", exc)
        End Try
    End Sub

    ''' <summary>
    ''' Compares against Original values when the row has them and Current values otherwise, so an
    ''' edited row is still found by its old key and an added row by its new one. Example: a row
    ''' loaded as (3, 7) and edited to IDModulo 9 matches a search for (3, 7) but not for (3, 9).
    ''' Deleted rows are skipped, and the first match wins.
    ''' </summary>
    Private Function BuscaRenglonPorLlave(ByVal IDAplicacion As Integer, ByVal IDModulo As Integer) As ModulosDS.ModulosRow
        Dim lVersion As DataRowVersion
        For Each drBusca As ModulosDS.ModulosRow In ldtModulos.Rows
            If drBusca.RowState <> DataRowState.Deleted Then
                If drBusca.HasVersion(DataRowVersion.Original) Then
                    lVersion = DataRowVersion.Original
                Else
                    lVersion = DataRowVersion.Current
                End If
                If CInt(drBusca.Item(ldtModulos.IDAplicacionColumn, lVersion)) = IDAplicacion AndAlso _
                    CInt(drBusca.Item(ldtModulos.IDModuloColumn, lVersion)) = IDModulo Then Return drBusca
            End If
        Next
        Return Nothing
    End Function

    Friend Function HayDatos() As Boolean

        Try
            ' Counts rows in every state, including deleted ones.
            Return ldtModulos.Rows.Count > 0

        Catch exc As Exception
            Throw New Exception("Error al tratar de determinar si el dt tiene registros", exc)
        End Try

    End Function

    Private Function ValidaInfoAntesGuardar() As Boolean
        Dim dr As ModulosDS.ModulosRow

        Try
            With ldtModulos
                For Each dr In .Rows
                    ' Deleted rows are skipped because their fields cannot be read; a name made
                    ' only of spaces counts as blank. The first blank name shows a message box and
                    ' stops the check.
                    If dr.RowState <> DataRowState.Deleted AndAlso dr.NombModulo.Trim.Length = 0 Then
                        MessageBox.Show("La descripción del módulo no puede estar en blanco.", _
                                        Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Return False
                    End If
                Next

                Return True

            End With
        Catch exc As Exception
            Throw New Exception("Error al tratar de validar la información.", exc)
        End Try
    End Function


#Region " Traer datos "

    ''' <summary>
    ''' Fills the table the caller passes in and returns that same instance, so ldtModulos is left
    ''' untouched.
    ''' </summary>
    Private Function TraeDatos(ByVal uConsultar As uTipoConsulta, ByVal IDAplicacion _
        As Integer, ByVal IDModulo As Integer, ByVal dtRegions As DataTable) As DataTable
        Try

            With lcnConexion.Command
                .CommandText = "dbo.upCModulos"
                .CommandType = CommandType.StoredProcedure

                With .Parameters
                    .Clear()
                    .Add("@IDAplicacion", SqlDbType.Int).Value = IDAplicacion
                    .Add("@IDModulo", SqlDbType.Int).Value = IDModulo
                    ' The enum value is sent as its TinyInt number, so the procedure must use the
                    ' same numbering as uTipoConsulta.
                    .Add("@TipoConsulta", SqlDbType.TinyInt).Value = uConsultar
                End With

            End With

            lcnConexion.ExecSPQuery(dtRegions, True, SchemaType.Source, True)
            Return dtRegions
        Catch exc As Exception
            Throw New Exception("Error al tratar de hacer la consulta.", exc)
        End Try
    End Function

#End Region

#End Region 'Métodos privados

#Region " Propiedades del objeto "

#Region " Generales "

    Friend Enum uNoConsulta
        vCatalogo = 1
        vReporte = 2
    End Enum

#End Region

#Region " Generales"
    ''' <summary>
    ''' Each property works on row 0 and refuses to run when the table holds more than one row. An
    ''' empty table also fails because row 0 does not exist, so a row must be added first. Every
    ''' failure is wrapped in a generic exception with the cause as InnerException.
    ''' </summary>
    Friend Property IDAplicacion() As Integer
        Get
            Try
                If ldtModulos.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro.")
                End If

                Dim dr As ModulosDS.ModulosRow = ldtModulos.Item(0)

                Return dr.IDAplicacion

            Catch exc As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", exc)
            End Try
        End Get
        Set(ByVal value As Integer)
            Try
                If ldtModulos.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro.")
                End If

                Dim dr As ModulosDS.ModulosRow = ldtModulos.Item(0)
                dr.IDAplicacion = value

            Catch exc As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", exc)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Exposed as Short, although the stored procedures receive module IDs as Int.
    ''' </summary>
    Friend Property IDModulo() As Short
        Get
            Try
                If ldtModulos.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro.")
                End If

                Dim dr As ModulosDS.ModulosRow = ldtModulos.Item(0)

                Return dr.IDModulo

            Catch exc As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", exc)
            End Try
        End Get
        Set(ByVal value As Short)
            Try
                If ldtModulos.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro.")
                End If

                Dim dr As ModulosDS.ModulosRow = ldtModulos.Item(0)
                dr.IDModulo = value

            Catch exc As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", exc)
            End Try
        End Set
    End Property

    Friend Property NombModulo() As String
        Get
            Try
                If ldtModulos.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro.")
                End If

                Dim dr As ModulosDS.ModulosRow = ldtModulos.Item(0)

                Return dr.NombModulo

            Catch exc As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", exc)
            End Try
        End Get
        Set(ByVal value As String)
            Try
                If ldtModulos.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro.")
                End If

                Dim dr As ModulosDS.ModulosRow = ldtModulos.Item(0)
                dr.NombModulo = Value

            Catch exc As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", exc)
            End Try
        End Set
    End Property

#End Region 'Generales

#End Region 'Propiedades del objeto

#Region " Métodos "

    ''' <summary>
    ''' In single-record mode a second row is rejected; other modes accept any number of rows. New
    ''' rows are in Added state, so Guardar sends them as inserts.
    ''' </summary>
    Friend Sub AddItem(ByVal IDAplicacion As Integer, ByVal IDModulo As Short, ByVal NombModulo As String)
        Try
            If MyBase.muTipoConsulta = uTipoConsulta.vUnRegistro AndAlso ldtModulos.Rows.Count > 0 Then
                Throw New Exception("Solo se puede agregar un solo registro a la vez.")
            End If

            ldtModulos.AddModulosRow(IDAplicacion, IDModulo, NombModulo)

        Catch exc As Exception
            Throw New Exception("Error al tratar de agregar un elemento a el dt de módulos.", exc)
        End Try
    End Sub

    ''' <summary>
    ''' Pass False when the caller already opened a transaction on the same connection; True makes
    ''' this method begin and commit its own transaction, or roll it back on any failure. The result
    ''' is False with no database work when validation fails.
    ''' </summary>
    Friend Function Guardar(ByVal bUsaTransaccionInterna As Boolean) As Boolean
        'La acción se hace en una sobrecarga del mismo nombre
        'esta solo lanza transacciones y llama al método principal

        Try
            Guardar = False
            'Solo guarda cuando la validación sea correcta
            If ValidaInfoAntesGuardar() Then
                If bUsaTransaccionInterna Then lcnConexion.BeginTran()
                AfectarBD(uTipoActualizacion.vGuardar)
                Guardar = True
            End If
            If bUsaTransaccionInterna Then lcnConexion.CommitTran()

        Catch exc As Exception
            If bUsaTransaccionInterna Then lcnConexion.RollbackTran()
            Throw New Exception("Error al tratar de guardar el catálogo de módulos.", exc)
        End Try
    End Function

    ''' <summary>
    ''' Drops all pending rows and their change tracking by swapping in a fresh table.
    ''' </summary>
    Friend Overloads Sub LimpiarDatos()

        Try
            ldtModulos = New ModulosDS.ModulosDataTable

        Catch exc As Exception
            Throw New Exception("Error al limpiar los datos del objeto.", exc)
        End Try
    End Sub

#Region " Llenar combos "

    ''' <summary>
    ''' Loads every module of the application into a separate table, with module ID 0 and the
    ''' all-records mode. It then passes that table to the inherited FillCombo with the ID and name
    ''' column names and the preserve-selection flag, leaving the pending rows untouched.
    ''' </summary>
    Friend Sub LlenaCombo(ByRef cbo As ComboBox, ByVal IDAplicacion As Integer, ByVal bPreservaItemSeleccionado As Boolean)
        Try
            FillCombo(cbo, bPreservaItemSeleccionado, TraeDatos(uTipoConsulta.vTodosRegistros, IDAplicacion, 0, _
                New ModulosDS.ModulosDataTable), _
                ldtModulos.IDModuloColumn.ColumnName, ldtModulos.NombModuloColumn.ColumnName)

        Catch exc As Exception
            Throw New Exception("Error al tratar de llenar el combo de módulos con elementos.", exc)
        End Try
    End Sub
#End Region

#End Region

End Class
