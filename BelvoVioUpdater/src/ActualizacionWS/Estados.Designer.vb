Namespace ActualizacionWS

    '''<summary>
    '''Estados de un país que regresa el servicio de actualización (RegresaEstados).
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
     Global.System.Xml.Serialization.XmlRootAttribute("Estados")> _
    Partial Public Class Estados
        Inherits Global.System.Data.DataSet

        Private tableEstadosDT As EstadosDTDataTable

        Public Sub New()
            MyBase.New()
            Me.DataSetName = "Estados"
            Me.tableEstadosDT = New EstadosDTDataTable()
            MyBase.Tables.Add(Me.tableEstadosDT)
        End Sub

        Public ReadOnly Property EstadosDT() As EstadosDTDataTable
            Get
                Return Me.tableEstadosDT
            End Get
        End Property

        <Global.System.Serializable()> _
        Partial Public Class EstadosDTDataTable
            Inherits Global.System.Data.DataTable
            Implements Global.System.Collections.IEnumerable

            Private columncodigoPais As Global.System.Data.DataColumn

            Private columncodigoEstado As Global.System.Data.DataColumn

            Private columnnombreEstado As Global.System.Data.DataColumn

            Public Sub New()
                MyBase.New()
                Me.TableName = "EstadosDT"
                Me.BeginInit()
                Me.InitClass()
                Me.EndInit()
            End Sub

            Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
                MyBase.New(info, context)
                Me.InitVars()
            End Sub

            Public ReadOnly Property codigoPaisColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columncodigoPais
                End Get
            End Property

            Public ReadOnly Property codigoEstadoColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columncodigoEstado
                End Get
            End Property

            Public ReadOnly Property nombreEstadoColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnnombreEstado
                End Get
            End Property

            Public ReadOnly Property Count() As Integer
                Get
                    Return Me.Rows.Count
                End Get
            End Property

            Public Default ReadOnly Property Item(ByVal index As Integer) As EstadosDTRow
                Get
                    Return CType(Me.Rows(index), EstadosDTRow)
                End Get
            End Property

            Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
                Return Me.Rows.GetEnumerator
            End Function

            Public Overrides Function Clone() As Global.System.Data.DataTable
                Dim cln As EstadosDTDataTable = CType(MyBase.Clone, EstadosDTDataTable)
                cln.InitVars()
                Return cln
            End Function

            Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
                Return New EstadosDTDataTable()
            End Function

            Friend Sub InitVars()
                Me.columncodigoPais = MyBase.Columns("codigoPais")
                Me.columncodigoEstado = MyBase.Columns("codigoEstado")
                Me.columnnombreEstado = MyBase.Columns("nombreEstado")
            End Sub

            Private Sub InitClass()
                Me.columncodigoPais = New Global.System.Data.DataColumn("codigoPais", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columncodigoPais)
                Me.columncodigoEstado = New Global.System.Data.DataColumn("codigoEstado", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columncodigoEstado)
                Me.columnnombreEstado = New Global.System.Data.DataColumn("nombreEstado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnnombreEstado)
            End Sub

            Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
                Return New EstadosDTRow(builder)
            End Function

            Protected Overrides Function GetRowType() As Global.System.Type
                Return GetType(EstadosDTRow)
            End Function

        End Class

        Partial Public Class EstadosDTRow
            Inherits Global.System.Data.DataRow

            Private tableEstadosDT As EstadosDTDataTable

            Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
                MyBase.New(rb)
                Me.tableEstadosDT = CType(Me.Table, EstadosDTDataTable)
            End Sub

                Public Property codigoPais() As Integer
                    Get
                        Return CType(Me(Me.tableEstadosDT.codigoPaisColumn), Integer)
                    End Get
                    Set(ByVal value As Integer)
                        Me(Me.tableEstadosDT.codigoPaisColumn) = value
                    End Set
                End Property

                Public Property codigoEstado() As Integer
                    Get
                        Return CType(Me(Me.tableEstadosDT.codigoEstadoColumn), Integer)
                    End Get
                    Set(ByVal value As Integer)
                        Me(Me.tableEstadosDT.codigoEstadoColumn) = value
                    End Set
                End Property

                Public Property nombreEstado() As String
                    Get
                        Return CType(Me(Me.tableEstadosDT.nombreEstadoColumn), String)
                    End Get
                    Set(ByVal value As String)
                        Me(Me.tableEstadosDT.nombreEstadoColumn) = value
                    End Set
                End Property
        End Class
    End Class
End Namespace
