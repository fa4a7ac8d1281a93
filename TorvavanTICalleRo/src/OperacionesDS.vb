Option Strict Off
Option Explicit On

'''<summary>
'''Conjunto tipado del catálogo de operaciones (IDOperacion, NombOperacion) que usa la clase Operaciones.
'''</summary>
Partial Public Class OperacionesDS
    Inherits Global.System.Data.DataSet

    Public Class OperacionesDataTable
        Inherits Global.System.Data.DataTable

        Private columnIDOperacion As Global.System.Data.DataColumn

        Private columnNombOperacion As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New("Operaciones")
            Me.columnIDOperacion = Me.Columns.Add("IDOperacion", GetType(Integer))
            Me.columnNombOperacion = Me.Columns.Add("NombOperacion", GetType(String))
            'El ID es la llave para buscar el renglón con FindByIDOperacion
            Me.PrimaryKey = New Global.System.Data.DataColumn() {Me.columnIDOperacion}
        End Sub

        Public ReadOnly Property IDOperacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDOperacion
            End Get
        End Property

        Public ReadOnly Property NombOperacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombOperacion
            End Get
        End Property

        Public Function AddOperacionesRow(ByVal IDOperacion As Integer, ByVal NombOperacion As String) As OperacionesRow
            Dim rowOperacionesRow As OperacionesRow = CType(Me.NewRow, OperacionesRow)
            rowOperacionesRow.ItemArray = New Object() {IDOperacion, NombOperacion}
            Me.Rows.Add(rowOperacionesRow)
            Return rowOperacionesRow
        End Function

        Public Function FindByIDOperacion(ByVal IDOperacion As Integer) As OperacionesRow
            Return CType(Me.Rows.Find(New Object() {IDOperacion}), OperacionesRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New OperacionesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(OperacionesRow)
        End Function
    End Class

    Public Class OperacionesRow
        Inherits Global.System.Data.DataRow

        Private tableOperaciones As OperacionesDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOperaciones = CType(Me.Table, OperacionesDataTable)
        End Sub

        Public Property IDOperacion() As Integer
            Get
                Return CType(Me(Me.tableOperaciones.IDOperacionColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableOperaciones.IDOperacionColumn) = value
            End Set
        End Property

        Public Property NombOperacion() As String
            Get
                Return CType(Me(Me.tableOperaciones.NombOperacionColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableOperaciones.NombOperacionColumn) = value
            End Set
        End Property
    End Class
End Class
