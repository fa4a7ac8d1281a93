' Loads and saves the laboratory catalog with the same structure as the department class, using
' upCLaboratorios for reads and upILaboratorios or upMLaboratorios for writes. Data flows from the
' database into either the shared ldtGeneral table or a caller's grid table. Edits made in the
' grid come back through AfectaBD, which passes each pending row to GuardarDatos. All calls share
' lcnConexion.Command, so each one rebuilds the parameter list before executing.
Imports System.Data.SqlClient
Imports ProyectoBase
Imports ModuloCatalogos.LaboratoriosDS
Partial Public Class Laboratorios
    Inherits ClaseBase
#Region "Consutar Datos"
    ''' <summary>
    ''' Returns True only if the code matched at least one row in ldtGeneral; a missing code is
    ''' reported as False, not as an error.
    ''' </summary>
    Public Function fillData(codigoLaboratorio As Integer) As Boolean
        Try
            Dim Opcion As Integer = tipoOpcion.unRegistroPorCodigo
            limpiarDatos()
            traeDatos("catLaboratoriosCat", "upCLaboratorios", ldtGeneral, Opcion, _
                      "codigoLaboratorio", codigoLaboratorio)
            Return ldtGeneral.Rows.Count > 0
        Catch ex As Exception
            ' Wraps the original error as InnerException under a generic message, as every method
            ' here does.
            Throw New Exception("Error al tratar de llenar los datos", ex)
        End Try
    End Function

    ''' <summary>
    ''' Fetches the whole catalog into ldtGeneral; False means the query came back empty.
    ''' </summary>
    Public Function fillData() As Boolean
        Try
            Dim Opcion As Integer = tipoOpcion.todosRegistros
            limpiarDatos()
            traeDatos("catLaboratoriosCat", "upCLaboratorios", ldtGeneral, Opcion)
            Return ldtGeneral.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los datos", ex)
        End Try
    End Function
#End Region
#Region "Laboratorios"
    ''' <summary>
    ''' The caller's opcion decides which rows the procedure returns, and they land in
    ''' DTLaboratorios, leaving ldtGeneral untouched.
    ''' </summary>
    Public Function fillData(ByVal codigoLaboratorio As Integer, ByRef DTLaboratorios As LaboratoriosGridDTDataTable, ByVal opcion As Integer) As Boolean
        Try
            TraeDatosLabs(codigoLaboratorio, DTLaboratorios, opcion)
            Return DTLaboratorios.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los datos", ex)
        End Try
    End Function

    Private Function TraeDatosLabs(ByVal codigoLaboratorio As Integer, ByRef DTLaboratorios As LaboratoriosGridDTDataTable, ByVal Opcion As Integer) As LaboratoriosGridDTDataTable
        Try
            With lcnConexion.Command
                .CommandText = "dbo.upCLaboratorios"
                .CommandType = CommandType.StoredProcedure
                ' Clearing first matters because the command object is shared; parameters left
                ' over from a department-style call would otherwise be sent too.
                With .Parameters
                    .Clear()
                    .Add("@codigoLaboratorio", SqlDbType.Int).Value = codigoLaboratorio
                    ' The description goes as an empty placeholder, so only the code and the
                    ' option filter the query.
                    .Add("@descripcionLaboratorio", SqlDbType.VarChar, 50).Value = ""
                    .Add("@opcion", SqlDbType.TinyInt).Value = Opcion
                End With
            End With

            lcnConexion.ExecSPQuery(DTLaboratorios, False, SchemaType.Source, True)
            ' Only the first three columns are unlocked, which matches this table's code,
            ' description and third column; a change in column order would unlock the wrong ones.
            DTLaboratorios.Columns(0).ReadOnly = False
            DTLaboratorios.Columns(1).ReadOnly = False
            DTLaboratorios.Columns(2).ReadOnly = False

            Return DTLaboratorios
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar la tabla de productos", ex)
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Uses option 3 for the given code and returns cell (0,0) converted to Integer; an empty
    ''' result makes Rows(0) throw, which surfaces wrapped.
    ''' </summary>
    Public Function cantidadProductos(codigoLaboratorio As Integer) As Integer
        Try
            Dim ldtRegistro As New DataTable
            traeDatos("catLaboratoriosCat", "upCLaboratorios", ldtRegistro, 3, "codigoLaboratorio", codigoLaboratorio)
            Return ldtRegistro.Rows(0)(0)
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los datos", ex)
        End Try
    End Function

#Region "Guardar Datos"
    Public Sub AfectaBD(ByVal LaboratoriosDT As LaboratoriosGridDTDataTable)
        Try
            ' Each Added row is inserted and each Modified row updated, while Unchanged rows are
            ' ignored. AcceptChanges is not called, so repeated calls resend the same rows.
            For Each drLabs As LaboratoriosGridDTRow In LaboratoriosDT.Rows
                With drLabs
                    If .RowState = DataRowState.Added Or .RowState = DataRowState.Deleted Or .RowState = DataRowState.Modified Then
                        If (.RowState = DataRowState.Added) Then
                            GuardarDatos(.codigoLaboratorio, .descripcionLaboratorio, "I")
                        ElseIf (.RowState = DataRowState.Modified) Then
                            GuardarDatos(.codigoLaboratorio, .descripcionLaboratorio, "M")
                        End If
                    End If
                End With
            Next
        Catch ex As Exception
            Throw New Exception("Error al tratar de guardar la información en el catalogo", ex)
        End Try
    End Sub

    ''' <summary>
    ''' store decides the procedure: 'M' updates, and anything else, the default 'I' included,
    ''' inserts.
    ''' </summary>
    Public Sub GuardarDatos(codigoLaboratorio As Integer, descripcionLaboratorio As String, Optional ByVal store As String = "I")
        Try
            With lcnConexion
                With .Command
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Clear()
                    .Parameters.Add("@codigoLaboratorio", SqlDbType.Int).Value = codigoLaboratorio
                    .Parameters.Add("@descripcionLaboratorio", SqlDbType.VarChar, 50).Value = descripcionLaboratorio
                    If store = "M" Then
                        .CommandText = "dbo.upMLaboratorios"
                    Else
                        .CommandText = "dbo.upILaboratorios"
                    End If
                End With
                ' Executes only after the parameters and CommandText are in place; any failure is
                ' rethrown with the message below.
                .ExecSPNonQuery()
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el comando para guardar en la tabla", ex) 'Relanza la Excepcion
        End Try
    End Sub
#End Region

#Region "Propiedades del Objeto"
    ''' <summary>
    ''' Forwards to the base indexer so fields can be accessed as obj(field) on a Laboratorios
    ''' instance.
    ''' </summary>
    Default Public Property prUnRegistro(ByVal dato As campo) As Object
        Set(ByVal value As Object)
            MyBase.prUnRegistro(dato) = value
        End Set
        Get
            Return MyBase.prUnRegistro(dato)
        End Get
    End Property

    ''' <summary>
    ''' Gives typed access to ldtGeneral; reading it after fillData yields the loaded rows, and
    ''' assigning to it swaps the table that later fills reuse.
    ''' </summary>
    Public Property prLaboratoriosDT() As LaboratoriosDTDataTable
        Set(ByVal Value As LaboratoriosDTDataTable)
            Try
                ldtGeneral = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set

        Get
            Try
                Return ldtGeneral
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
    End Property
#End Region
End Class
