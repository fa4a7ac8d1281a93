Option Strict Off
Option Explicit On

Partial Public Class InventariosDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReporteProductosSinDesplazamientoDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoProductoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoProducto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property descripcionProductoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndescripcionProducto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoRelacionadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoRelacionado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fechaUltimaVentaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfechaUltimaVenta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fechaUltimaCompraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfechaUltimaCompra
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property existenciaActualColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexistenciaActual
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ReporteProductosSinDesplazamientoDTRow
            Get
                Return CType(Me.Rows(index),ReporteProductosSinDesplazamientoDTRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddReporteProductosSinDesplazamientoDTRow(ByVal row As ReporteProductosSinDesplazamientoDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddReporteProductosSinDesplazamientoDTRow(ByVal codigoProducto As Integer, ByVal descripcionProducto As String, ByVal codigoRelacionado As String, ByVal fechaUltimaVenta As String, ByVal fechaUltimaCompra As String, ByVal existenciaActual As Decimal) As ReporteProductosSinDesplazamientoDTRow
            Dim rowReporteProductosSinDesplazamientoDTRow As ReporteProductosSinDesplazamientoDTRow = CType(Me.NewRow,ReporteProductosSinDesplazamientoDTRow)
            Dim columnValuesArray() As Object = New Object() {codigoProducto, descripcionProducto, codigoRelacionado, fechaUltimaVenta, fechaUltimaCompra, existenciaActual}
            rowReporteProductosSinDesplazamientoDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowReporteProductosSinDesplazamientoDTRow)
            Return rowReporteProductosSinDesplazamientoDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ReporteProductosSinDesplazamientoDTDataTable = CType(MyBase.Clone,ReporteProductosSinDesplazamientoDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ReporteProductosSinDesplazamientoDTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncodigoProducto = MyBase.Columns("codigoProducto")
            Me.columndescripcionProducto = MyBase.Columns("descripcionProducto")
            Me.columncodigoRelacionado = MyBase.Columns("codigoRelacionado")
            Me.columnfechaUltimaVenta = MyBase.Columns("fechaUltimaVenta")
            Me.columnfechaUltimaCompra = MyBase.Columns("fechaUltimaCompra")
            Me.columnexistenciaActual = MyBase.Columns("existenciaActual")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columncodigoProducto = New Global.System.Data.DataColumn("codigoProducto", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoProducto)
            Me.columndescripcionProducto = New Global.System.Data.DataColumn("descripcionProducto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcionProducto)
            Me.columncodigoRelacionado = New Global.System.Data.DataColumn("codigoRelacionado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoRelacionado)
            Me.columnfechaUltimaVenta = New Global.System.Data.DataColumn("fechaUltimaVenta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfechaUltimaVenta)
            Me.columnfechaUltimaCompra = New Global.System.Data.DataColumn("fechaUltimaCompra", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfechaUltimaCompra)
            Me.columnexistenciaActual = New Global.System.Data.DataColumn("existenciaActual", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexistenciaActual)
            Me.columncodigoProducto.Caption = "Column1"
            Me.columndescripcionProducto.Caption = "Column1"
            Me.columncodigoRelacionado.Caption = "Column1"
            Me.columnfechaUltimaVenta.Caption = "Column1"
            Me.columnfechaUltimaCompra.Caption = "Column1"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewReporteProductosSinDesplazamientoDTRow() As ReporteProductosSinDesplazamientoDTRow
            Return CType(Me.NewRow,ReporteProductosSinDesplazamientoDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ReporteProductosSinDesplazamientoDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ReporteProductosSinDesplazamientoDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ReporteProductosSinDesplazamientoDTRowChangedEvent) Is Nothing) Then
                RaiseEvent ReporteProductosSinDesplazamientoDTRowChanged(Me, New ReporteProductosSinDesplazamientoDTRowChangeEvent(CType(e.Row,ReporteProductosSinDesplazamientoDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ReporteProductosSinDesplazamientoDTRowChangingEvent) Is Nothing) Then
                RaiseEvent ReporteProductosSinDesplazamientoDTRowChanging(Me, New ReporteProductosSinDesplazamientoDTRowChangeEvent(CType(e.Row,ReporteProductosSinDesplazamientoDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ReporteProductosSinDesplazamientoDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent ReporteProductosSinDesplazamientoDTRowDeleted(Me, New ReporteProductosSinDesplazamientoDTRowChangeEvent(CType(e.Row,ReporteProductosSinDesplazamientoDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ReporteProductosSinDesplazamientoDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent ReporteProductosSinDesplazamientoDTRowDeleting(Me, New ReporteProductosSinDesplazamientoDTRowChangeEvent(CType(e.Row,ReporteProductosSinDesplazamientoDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveReporteProductosSinDesplazamientoDTRow(ByVal row As ReporteProductosSinDesplazamientoDTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As InventariosDS = New InventariosDS
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ReporteProductosSinDesplazamientoDTDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ExistenciasDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableExistenciasDT As ExistenciasDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableExistenciasDT = CType(Me.Table,ExistenciasDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProducto() As Integer
            Get
                Return CType(Me(Me.tableExistenciasDT.codigoProductoColumn),Integer)
            End Get
            Set
                Me(Me.tableExistenciasDT.codigoProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoSucursal() As Integer
            Get
                Return CType(Me(Me.tableExistenciasDT.codigoSucursalColumn),Integer)
            End Get
            Set
                Me(Me.tableExistenciasDT.codigoSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property periodo() As String
            Get
                Return CType(Me(Me.tableExistenciasDT.periodoColumn),String)
            End Get
            Set
                Me(Me.tableExistenciasDT.periodoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property existenciaInicial() As Decimal
            Get
                Return CType(Me(Me.tableExistenciasDT.existenciaInicialColumn),Decimal)
            End Get
            Set
                Me(Me.tableExistenciasDT.existenciaInicialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property costoInventarioInicial() As Decimal
            Get
                Return CType(Me(Me.tableExistenciasDT.costoInventarioInicialColumn),Decimal)
            End Get
            Set
                Me(Me.tableExistenciasDT.costoInventarioInicialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaInventarioInicial() As Date
            Get
                Try 
                    Return CType(Me(Me.tableExistenciasDT.fechaInventarioInicialColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaInventarioInicial' in table 'ExistenciasDT' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableExistenciasDT.fechaInventarioInicialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property existenciaActual() As Decimal
            Get
                Return CType(Me(Me.tableExistenciasDT.existenciaActualColumn),Decimal)
            End Get
            Set
                Me(Me.tableExistenciasDT.existenciaActualColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property costoPromedio() As Decimal
            Get
                Return CType(Me(Me.tableExistenciasDT.costoPromedioColumn),Decimal)
            End Get
            Set
                Me(Me.tableExistenciasDT.costoPromedioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ultimoCosto() As Decimal
            Get
                Return CType(Me(Me.tableExistenciasDT.ultimoCostoColumn),Decimal)
            End Get
            Set
                Me(Me.tableExistenciasDT.ultimoCostoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaUltimaCompra() As Date
            Get
                Try 
                    Return CType(Me(Me.tableExistenciasDT.fechaUltimaCompraColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaUltimaCompra' in table 'ExistenciasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExistenciasDT.fechaUltimaCompraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaUltimaVenta() As Date
            Get
                Try 
                    Return CType(Me(Me.tableExistenciasDT.fechaUltimaVentaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaUltimaVenta' in table 'ExistenciasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExistenciasDT.fechaUltimaVentaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property inventarioOptimo() As Decimal
            Get
                Return CType(Me(Me.tableExistenciasDT.inventarioOptimoColumn),Decimal)
            End Get
            Set
                Me(Me.tableExistenciasDT.inventarioOptimoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property intentosPedido() As Short
            Get
                Return CType(Me(Me.tableExistenciasDT.intentosPedidoColumn),Short)
            End Get
            Set
                Me(Me.tableExistenciasDT.intentosPedidoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property noAbastecido() As Boolean
            Get
                Return CType(Me(Me.tableExistenciasDT.noAbastecidoColumn),Boolean)
            End Get
            Set
                Me(Me.tableExistenciasDT.noAbastecidoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaInventarioInicialNull() As Boolean
            Return Me.IsNull(Me.tableExistenciasDT.fechaInventarioInicialColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaInventarioInicialNull()
            Me(Me.tableExistenciasDT.fechaInventarioInicialColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaUltimaCompraNull() As Boolean
            Return Me.IsNull(Me.tableExistenciasDT.fechaUltimaCompraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaUltimaCompraNull()
            Me(Me.tableExistenciasDT.fechaUltimaCompraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaUltimaVentaNull() As Boolean
            Return Me.IsNull(Me.tableExistenciasDT.fechaUltimaVentaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaUltimaVentaNull()
            Me(Me.tableExistenciasDT.fechaUltimaVentaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class invMovimientosInventarioGeneralDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableinvMovimientosInventarioGeneralDT As invMovimientosInventarioGeneralDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableinvMovimientosInventarioGeneralDT = CType(Me.Table,invMovimientosInventarioGeneralDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioMovimiento() As String
            Get
                Return CType(Me(Me.tableinvMovimientosInventarioGeneralDT.folioMovimientoColumn),String)
            End Get
            Set
                Me(Me.tableinvMovimientosInventarioGeneralDT.folioMovimientoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoSucursal() As Short
            Get
                Return CType(Me(Me.tableinvMovimientosInventarioGeneralDT.codigoSucursalColumn),Short)
            End Get
            Set
                Me(Me.tableinvMovimientosInventarioGeneralDT.codigoSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProducto() As Integer
            Get
                Return CType(Me(Me.tableinvMovimientosInventarioGeneralDT.codigoProductoColumn),Integer)
            End Get
            Set
                Me(Me.tableinvMovimientosInventarioGeneralDT.codigoProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property renglon() As Short
            Get
                Return CType(Me(Me.tableinvMovimientosInventarioGeneralDT.renglonColumn),Short)
            End Get
            Set
                Me(Me.tableinvMovimientosInventarioGeneralDT.renglonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaMovimiento() As Date
            Get
                Try 
                    Return CType(Me(Me.tableinvMovimientosInventarioGeneralDT.fechaMovimientoColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaMovimiento' in table 'invMovimientosInventarioGeneralD"& _ 
                            "T' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvMovimientosInventarioGeneralDT.fechaMovimientoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoTipoMovimiento() As Short
            Get
                Try 
                    Return CType(Me(Me.tableinvMovimientosInventarioGeneralDT.codigoTipoMovimientoColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoTipoMovimiento' in table 'invMovimientosInventarioGen"& _ 
                            "eralDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvMovimientosInventarioGeneralDT.codigoTipoMovimientoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property referencia() As String
            Get
                Try 
                    Return CType(Me(Me.tableinvMovimientosInventarioGeneralDT.referenciaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'referencia' in table 'invMovimientosInventarioGeneralDT' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvMovimientosInventarioGeneralDT.referenciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                Try 
                    Return CType(Me(Me.tableinvMovimientosInventarioGeneralDT.codigoRelacionadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoRelacionado' in table 'invMovimientosInventarioGeneralD"& _ 
                            "T' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvMovimientosInventarioGeneralDT.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cantidad() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableinvMovimientosInventarioGeneralDT.cantidadColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cantidad' in table 'invMovimientosInventarioGeneralDT' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvMovimientosInventarioGeneralDT.cantidadColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
