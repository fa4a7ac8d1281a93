''' <summary>
''' Conjunto de datos de laboratorios: el catálogo (LaboratoriosDT) y la tabla editable del grid
''' (LaboratoriosGridDT), ambas con código, descripción y la marca Modificar.
''' </summary>
<Serializable()> _
Partial Public Class LaboratoriosDS
    Inherits DataSet

    Private tableLaboratoriosDT As LaboratoriosDTDataTable
    Private tableLaboratoriosGridDT As LaboratoriosGridDTDataTable

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "LaboratoriosDS"
        Me.tableLaboratoriosDT = New LaboratoriosDTDataTable
        Me.tableLaboratoriosGridDT = New LaboratoriosGridDTDataTable
        MyBase.Tables.Add(Me.tableLaboratoriosDT)
        MyBase.Tables.Add(Me.tableLaboratoriosGridDT)
    End Sub

    Public ReadOnly Property LaboratoriosDT() As LaboratoriosDTDataTable
        Get
            Return Me.tableLaboratoriosDT
        End Get
    End Property

    Public ReadOnly Property LaboratoriosGridDT() As LaboratoriosGridDTDataTable
        Get
            Return Me.tableLaboratoriosGridDT
        End Get
    End Property

    ''' <summary>
    ''' Columnas comunes de las dos tablas de laboratorios.
    ''' </summary>
    Public MustInherit Class LaboratoriosTablaBase
        Inherits DataTable

        Protected Sub New(ByVal nombre As String)
            MyBase.New(nombre)
            Me.Columns.Add("codigoLaboratorio", GetType(Integer))
            Me.Columns.Add("descripcionLaboratorio", GetType(String)).MaxLength = 50
            Me.Columns.Add("Modificar", GetType(Byte))
        End Sub

        Public ReadOnly Property codigoLaboratorioColumn() As DataColumn
            Get
                Return Me.Columns("codigoLaboratorio")
            End Get
        End Property

        Public ReadOnly Property descripcionLaboratorioColumn() As DataColumn
            Get
                Return Me.Columns("descripcionLaboratorio")
            End Get
        End Property

        Public ReadOnly Property ModificarColumn() As DataColumn
            Get
                Return Me.Columns("Modificar")
            End Get
        End Property
    End Class

    Public Class LaboratoriosDTDataTable
        Inherits LaboratoriosTablaBase

        Public Sub New()
            MyBase.New("LaboratoriosDT")
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As LaboratoriosDTRow
            Get
                Return CType(Me.Rows(index), LaboratoriosDTRow)
            End Get
        End Property

        Public Function AddLaboratoriosDTRow(ByVal codigoLaboratorio As Integer, ByVal descripcionLaboratorio As String, ByVal Modificar As Byte) As LaboratoriosDTRow
            Return CType(Me.Rows.Add(codigoLaboratorio, descripcionLaboratorio, Modificar), LaboratoriosDTRow)
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            Return New LaboratoriosDTDataTable
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New LaboratoriosDTRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(LaboratoriosDTRow)
        End Function
    End Class

    Public Class LaboratoriosGridDTDataTable
        Inherits LaboratoriosTablaBase
        Implements IEnumerable

        ' Para recorrer la tabla con For Each renglón por renglón
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator()
        End Function

        Public Sub New()
            MyBase.New("LaboratoriosGridDT")
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As LaboratoriosGridDTRow
            Get
                Return CType(Me.Rows(index), LaboratoriosGridDTRow)
            End Get
        End Property

        Public Function AddLaboratoriosGridDTRow(ByVal codigoLaboratorio As Integer, ByVal descripcionLaboratorio As String, ByVal Modificar As Byte) As LaboratoriosGridDTRow
            Return CType(Me.Rows.Add(codigoLaboratorio, descripcionLaboratorio, Modificar), LaboratoriosGridDTRow)
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            Return New LaboratoriosGridDTDataTable
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New LaboratoriosGridDTRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(LaboratoriosGridDTRow)
        End Function
    End Class

    ''' <summary>
    ''' Renglón con los tres campos de laboratorio.
    ''' </summary>
    Public MustInherit Class LaboratoriosRenglonBase
        Inherits DataRow

        Protected Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property codigoLaboratorio() As Integer
            Get
                Return CType(Me("codigoLaboratorio"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("codigoLaboratorio") = value
            End Set
        End Property

        Public Property descripcionLaboratorio() As String
            Get
                Return CType(Me("descripcionLaboratorio"), String)
            End Get
            Set(ByVal value As String)
                Me("descripcionLaboratorio") = value
            End Set
        End Property

        Public Property Modificar() As Byte
            Get
                Return CType(Me("Modificar"), Byte)
            End Get
            Set(ByVal value As Byte)
                Me("Modificar") = value
            End Set
        End Property
    End Class

    Public Class LaboratoriosDTRow
        Inherits LaboratoriosRenglonBase

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    Public Class LaboratoriosGridDTRow
        Inherits LaboratoriosRenglonBase

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class
End Class
