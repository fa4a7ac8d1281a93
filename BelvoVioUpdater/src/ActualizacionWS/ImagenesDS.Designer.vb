Namespace ActualizacionWS

    '''<summary>
    '''Imágenes de publicidad que intercambia el servicio de actualización: ImagenesDT lleva los nombres que tiene el punto de venta y FotosPublicidadDT las fotos que regresa el servicio.
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
     Global.System.Xml.Serialization.XmlRootAttribute("ImagenesDS")> _
    Partial Public Class ImagenesDS
        Inherits Global.System.Data.DataSet

        Private tableImagenesDT As ImagenesDTDataTable

        Private tableFotosPublicidadDT As FotosPublicidadDTDataTable

        Public Sub New()
            MyBase.New()
            Me.DataSetName = "ImagenesDS"
            Me.tableImagenesDT = New ImagenesDTDataTable()
            MyBase.Tables.Add(Me.tableImagenesDT)
            Me.tableFotosPublicidadDT = New FotosPublicidadDTDataTable()
            MyBase.Tables.Add(Me.tableFotosPublicidadDT)
        End Sub

        Public ReadOnly Property ImagenesDT() As ImagenesDTDataTable
            Get
                Return Me.tableImagenesDT
            End Get
        End Property

        Public ReadOnly Property FotosPublicidadDT() As FotosPublicidadDTDataTable
            Get
                Return Me.tableFotosPublicidadDT
            End Get
        End Property

        <Global.System.Serializable()> _
        Partial Public Class ImagenesDTDataTable
            Inherits Global.System.Data.DataTable
            Implements Global.System.Collections.IEnumerable

            Private columnnombreFoto As Global.System.Data.DataColumn

            Public Sub New()
                MyBase.New()
                Me.TableName = "ImagenesDT"
                Me.BeginInit()
                Me.InitClass()
                Me.EndInit()
            End Sub

            Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
                MyBase.New(info, context)
                Me.InitVars()
            End Sub

            Public ReadOnly Property nombreFotoColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnnombreFoto
                End Get
            End Property

            Public ReadOnly Property Count() As Integer
                Get
                    Return Me.Rows.Count
                End Get
            End Property

            Public Default ReadOnly Property Item(ByVal index As Integer) As ImagenesDTRow
                Get
                    Return CType(Me.Rows(index), ImagenesDTRow)
                End Get
            End Property

            Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
                Return Me.Rows.GetEnumerator
            End Function

            Public Overrides Function Clone() As Global.System.Data.DataTable
                Dim cln As ImagenesDTDataTable = CType(MyBase.Clone, ImagenesDTDataTable)
                cln.InitVars()
                Return cln
            End Function

            Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
                Return New ImagenesDTDataTable()
            End Function

            Friend Sub InitVars()
                Me.columnnombreFoto = MyBase.Columns("nombreFoto")
            End Sub

            Private Sub InitClass()
                Me.columnnombreFoto = New Global.System.Data.DataColumn("nombreFoto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnnombreFoto)
            End Sub

            Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
                Return New ImagenesDTRow(builder)
            End Function

            Protected Overrides Function GetRowType() As Global.System.Type
                Return GetType(ImagenesDTRow)
            End Function

        End Class

        Partial Public Class ImagenesDTRow
            Inherits Global.System.Data.DataRow

            Private tableImagenesDT As ImagenesDTDataTable

            Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
                MyBase.New(rb)
                Me.tableImagenesDT = CType(Me.Table, ImagenesDTDataTable)
            End Sub

                Public Property nombreFoto() As String
                    Get
                        Return CType(Me(Me.tableImagenesDT.nombreFotoColumn), String)
                    End Get
                    Set(ByVal value As String)
                        Me(Me.tableImagenesDT.nombreFotoColumn) = value
                    End Set
                End Property
        End Class

        <Global.System.Serializable()> _
        Partial Public Class FotosPublicidadDTDataTable
            Inherits Global.System.Data.DataTable
            Implements Global.System.Collections.IEnumerable

            Private columnnombreFoto As Global.System.Data.DataColumn

            Private columnfoto As Global.System.Data.DataColumn

            Public Sub New()
                MyBase.New()
                Me.TableName = "FotosPublicidadDT"
                Me.BeginInit()
                Me.InitClass()
                Me.EndInit()
            End Sub

            Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
                MyBase.New(info, context)
                Me.InitVars()
            End Sub

            Public ReadOnly Property nombreFotoColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnnombreFoto
                End Get
            End Property

            Public ReadOnly Property fotoColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnfoto
                End Get
            End Property

            Public ReadOnly Property Count() As Integer
                Get
                    Return Me.Rows.Count
                End Get
            End Property

            Public Default ReadOnly Property Item(ByVal index As Integer) As FotosPublicidadDTRow
                Get
                    Return CType(Me.Rows(index), FotosPublicidadDTRow)
                End Get
            End Property

            Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
                Return Me.Rows.GetEnumerator
            End Function

            Public Overrides Function Clone() As Global.System.Data.DataTable
                Dim cln As FotosPublicidadDTDataTable = CType(MyBase.Clone, FotosPublicidadDTDataTable)
                cln.InitVars()
                Return cln
            End Function

            Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
                Return New FotosPublicidadDTDataTable()
            End Function

            Friend Sub InitVars()
                Me.columnnombreFoto = MyBase.Columns("nombreFoto")
                Me.columnfoto = MyBase.Columns("foto")
            End Sub

            Private Sub InitClass()
                Me.columnnombreFoto = New Global.System.Data.DataColumn("nombreFoto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnnombreFoto)
                Me.columnfoto = New Global.System.Data.DataColumn("foto", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
                MyBase.Columns.Add(Me.columnfoto)
            End Sub

            Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
                Return New FotosPublicidadDTRow(builder)
            End Function

            Protected Overrides Function GetRowType() As Global.System.Type
                Return GetType(FotosPublicidadDTRow)
            End Function

        End Class

        Partial Public Class FotosPublicidadDTRow
            Inherits Global.System.Data.DataRow

            Private tableFotosPublicidadDT As FotosPublicidadDTDataTable

            Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
                MyBase.New(rb)
                Me.tableFotosPublicidadDT = CType(Me.Table, FotosPublicidadDTDataTable)
            End Sub

                Public Property nombreFoto() As String
                    Get
                        Return CType(Me(Me.tableFotosPublicidadDT.nombreFotoColumn), String)
                    End Get
                    Set(ByVal value As String)
                        Me(Me.tableFotosPublicidadDT.nombreFotoColumn) = value
                    End Set
                End Property

                Public Property foto() As Byte()
                    Get
                        Return CType(Me(Me.tableFotosPublicidadDT.fotoColumn), Byte())
                    End Get
                    Set(ByVal value As Byte())
                        Me(Me.tableFotosPublicidadDT.fotoColumn) = value
                    End Set
                End Property
        End Class
    End Class
End Namespace
