' Loads and saves the department catalog through stored procedures on the connection inherited
' from ClaseBase. The first two fillData overloads load the shared ldtGeneral table through
' traeDatos. The grid overload runs upCDepartamentos directly into a typed table that the caller
' supplies. AfectaBD walks that grid table's row states and sends each added or modified row to
' GuardarDatos, which picks the insert or the update procedure. Every method reuses
' lcnConexion.Command, so each call clears and rebuilds its parameters before running.
Imports System.Data.SqlClient
Imports ProyectoBase
Imports ModuloCatalogos.DepartamentosDS
Partial Public Class Departamentos
    Inherits ClaseBase
#Region "Consultar Datos"
    ''' <summary>
    ''' Loads one department by code into ldtGeneral and returns True when at least one row came
    ''' back, so an unknown code gives False rather than an exception.
    ''' </summary>
    Public Function fillData(codigoDepartamento As Integer) As Boolean
        Try
            Dim Opcion As Integer = tipoOpcion.unRegistroPorCodigo
            limpiarDatos()
            traeDatos("catDepartamentosCat", "upCDepartamentos", ldtGeneral, Opcion, _
                      "codigoDepartamento", codigoDepartamento)
            Return ldtGeneral.Rows.Count > 0
        Catch ex As Exception
            ' A failure is rethrown as a plain Exception with the original kept as InnerException,
            ' the same pattern every method in this class follows.
            Throw New Exception("Error al tratar de llenar los datos", ex)
        End Try
    End Function

    ''' <summary>
    ''' Works like the coded overload but asks for every record, so False here means the query
    ''' returned no rows at all.
    ''' </summary>
    Public Function fillData() As Boolean
        Try
            Dim Opcion As Integer = tipoOpcion.todosRegistros
            limpiarDatos()
            traeDatos("catDepartamentosCat", "upCDepartamentos", ldtGeneral, Opcion)
            Return ldtGeneral.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los datos", ex)
        End Try
    End Function
#End Region
#Region "Pestania Departamentos"
    ''' <summary>
    ''' opcion is passed straight to the procedure, so the rows that come back depend on the
    ''' caller's value. The result goes into the caller's DTDepartamentos, not into ldtGeneral.
    ''' </summary>
    Public Function fillData(ByVal codigoDepartamento As Integer, ByRef DTDepartamentos As DepartamentoGridDTDataTable, ByVal opcion As Integer) As Boolean
        Try
            TraeDatosDeptos(codigoDepartamento, DTDepartamentos, opcion)
            Return DTDepartamentos.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los datos", ex)
        End Try
    End Function
    Private Function TraeDatosDeptos(ByVal codigoDepartamento As Integer, ByRef DTDepartamentos As DepartamentoGridDTDataTable, ByVal Opcion As Integer) As DepartamentoGridDTDataTable
        Try
            ' The shared command is rebuilt from scratch; without Clear, parameters left by an
            ' earlier call would be sent along with these.
            With lcnConexion.Command
                .CommandText = "dbo.upCDepartamentos"
                .CommandType = CommandType.StoredProcedure
                With .Parameters
                    .Clear()
                    .Add("@codigoDepartamento", SqlDbType.Int).Value = codigoDepartamento
                    ' Description and inventory days are sent as blank and zero placeholders; only
                    ' the code and the option carry caller input here.
                    .Add("@descripcionDepartamento", SqlDbType.Char, 13).Value = ""
                    .Add("@diasInventario", SqlDbType.SmallInt).Value = 0
                    .Add("@opcion", SqlDbType.TinyInt).Value = Opcion
                End With
            End With

            lcnConexion.ExecSPQuery(DTDepartamentos, False, SchemaType.Source, True)
            ' ReadOnly is cleared on the first four columns after the fill so the grid can edit
            ' them and AfectaBD can later read the changes from the row states. This relies on the
            ' column order of the typed table.
            DTDepartamentos.Columns(0).ReadOnly = False
            DTDepartamentos.Columns(1).ReadOnly = False
            DTDepartamentos.Columns(2).ReadOnly = False
            DTDepartamentos.Columns(3).ReadOnly = False

            Return DTDepartamentos
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar la tabla de productos", ex)
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Runs option 3 for the given code into a throwaway table and returns the first cell of the
    ''' first row, converted from Object to Integer. If no row comes back, Rows(0) throws and the
    ''' caller receives the wrapped exception.
    ''' </summary>
    Public Function cantidadProductos(codigoDepartamento As Integer) As Integer
        Try
            Dim ldtRegistro As New DataTable
            traeDatos("catDepartamentosCat", "upCDepartamentos", ldtRegistro, 3, _
                      "codigoDepartamento", codigoDepartamento)
            Return ldtRegistro.Rows(0)(0)
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los datos", ex)
        End Try
    End Function

    Public Sub AfectaBD(ByVal DepartamentosDT As DepartamentoGridDTDataTable)
        Try
            ' Added rows go to the insert ('I') and Modified rows to the update ('M'); Unchanged
            ' rows are skipped. Row states are not accepted afterwards, so a second call on the
            ' same table sends the same rows again.
            For Each drDeptos As DepartamentoGridDTRow In DepartamentosDT.Rows
                With drDeptos
                    If .RowState = DataRowState.Added Or .RowState = DataRowState.Deleted Or .RowState = DataRowState.Modified Then
                        If (.RowState = DataRowState.Added) Then
                            GuardarDatos(.codigoDepartamento, _
                                         .descripcionDepartamento, .diasInventario, "I")
                        ElseIf (.RowState = DataRowState.Modified) Then
                            GuardarDatos(.codigoDepartamento, _
                                        .descripcionDepartamento, .diasInventario, "M")
                        End If
                    End If
                End With
            Next
        Catch ex As Exception
            Throw New Exception("Error al tratar de guardar la información en el catalogo", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Any store value other than 'M', including the default, runs the insert procedure; for
    ''' example, store 'X' still inserts.
    ''' </summary>
    Public Sub GuardarDatos(codigoDepartamento As Integer, descripcionDepartamento As String, diasInventario As Integer, Optional ByVal store As String = "I")
        Try
            With lcnConexion
                With .Command
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Clear()
                    .Parameters.Add("@codigoDepartamento", SqlDbType.Int).Value = codigoDepartamento
                    .Parameters.Add("@descripcionDepartamento", SqlDbType.VarChar, 50).Value = descripcionDepartamento
                    .Parameters.Add("@diasInventario", SqlDbType.VarChar, 100).Value = diasInventario
                    If store = "M" Then
                        .CommandText = "dbo.upMDepartamentos"
                    Else
                        .CommandText = "dbo.upIDepartamentos"
                    End If
                End With
                ' Runs only after CommandText has been chosen above; a database error surfaces as
                ' the wrapped exception below.
                .ExecSPNonQuery()
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el comando para guardar en la tabla", ex) 'Relanza la Excepcion
        End Try
    End Sub

#Region "Propiedades del Objeto"
    ''' <summary>
    ''' Default indexer that forwards to ClaseBase, so an instance can be read and written as
    ''' obj(field) over the base storage.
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
    ''' Exposes ldtGeneral under a typed name. After fillData it returns the loaded rows, and
    ''' assigning to it replaces the table that the fillData overloads refill.
    ''' </summary>
    Public Property prDepartamentosDT() As DepartamentosDTDataTable
        Set(ByVal Value As DepartamentosDTDataTable)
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
