'''<summary>
'''Estructura de las tablas que consulta upCConsultaTabla: un renglón por columna,
'''con el nombre, el tipo de dato SQL y la longitud que usan traeDatos y afectarBD
'''para armar los parámetros de los procedimientos almacenados.
'''</summary>
<Global.System.Serializable(), _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
 Global.System.Xml.Serialization.XmlRootAttribute("configuracionSPDT")> _
Partial Public Class configuracionSPDT
    Inherits Global.System.Data.DataSet

    Private tablecamposTablaDT As camposTablaDTDataTable

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "configuracionSPDT"
        Me.tablecamposTablaDT = New camposTablaDTDataTable()
        MyBase.Tables.Add(Me.tablecamposTablaDT)
    End Sub

    Public ReadOnly Property camposTablaDT() As camposTablaDTDataTable
        Get
            Return Me.tablecamposTablaDT
        End Get
    End Property

    <Global.System.Serializable()> _
    Partial Public Class camposTablaDTDataTable
        Inherits Global.System.Data.DataTable

        Private columnnombreCampo As Global.System.Data.DataColumn

        Private columntipoDato As Global.System.Data.DataColumn

        Private columnlongitudDato As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "camposTablaDT"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        Public ReadOnly Property nombreCampoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnombreCampo
            End Get
        End Property

        Public ReadOnly Property tipoDatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipoDato
            End Get
        End Property

        Public ReadOnly Property longitudDatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlongitudDato
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As camposTablaDTRow
            Get
                Return CType(Me.Rows(index), camposTablaDTRow)
            End Get
        End Property

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As camposTablaDTDataTable = CType(MyBase.Clone, camposTablaDTDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New camposTablaDTDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnnombreCampo = MyBase.Columns("nombreCampo")
            Me.columntipoDato = MyBase.Columns("tipoDato")
            Me.columnlongitudDato = MyBase.Columns("longitudDato")
        End Sub

        Private Sub InitClass()
            Me.columnnombreCampo = New Global.System.Data.DataColumn("nombreCampo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnombreCampo)
            Me.columntipoDato = New Global.System.Data.DataColumn("tipoDato", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipoDato)
            Me.columnlongitudDato = New Global.System.Data.DataColumn("longitudDato", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlongitudDato)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New camposTablaDTRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(camposTablaDTRow)
        End Function
    End Class

    Partial Public Class camposTablaDTRow
        Inherits Global.System.Data.DataRow

        Private tablecamposTablaDT As camposTablaDTDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablecamposTablaDT = CType(Me.Table, camposTablaDTDataTable)
        End Sub

        Public Property nombreCampo() As String
            Get
                Return CType(Me(Me.tablecamposTablaDT.nombreCampoColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tablecamposTablaDT.nombreCampoColumn) = value
            End Set
        End Property

        Public Property tipoDato() As String
            Get
                Return CType(Me(Me.tablecamposTablaDT.tipoDatoColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tablecamposTablaDT.tipoDatoColumn) = value
            End Set
        End Property

        Public Property longitudDato() As Integer
            Get
                Return CType(Me(Me.tablecamposTablaDT.longitudDatoColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablecamposTablaDT.longitudDatoColumn) = value
            End Set
        End Property
    End Class
End Class
