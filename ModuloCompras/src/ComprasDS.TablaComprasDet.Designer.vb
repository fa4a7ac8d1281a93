Partial Public Class ComprasDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ComprasDetDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoSucursalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoSucursal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoProductoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoProducto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property renglonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrenglon
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoRelacionadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoRelacionado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property descripcionProductoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndescripcionProducto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cantidadCompraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncantidadCompra
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cantidadDevueltaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncantidadDevuelta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cantidadPedidaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncantidadPedida
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cantidadSurtidaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncantidadSurtida
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property precioUnitarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprecioUnitario
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property porcentajeOfertaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnporcentajeOferta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeOfertaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteOferta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property porcentajeFinancieroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnporcentajeFinanciero
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeFinancieroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteFinanciero
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoTasaIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoTasaIVA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property porcentajeTasaIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnporcentajeTasaIVA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeTasaIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteTasaIVA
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ComprasDetDTRow
            Get
                Return CType(Me.Rows(index),ComprasDetDTRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddComprasDetDTRow(ByVal row As ComprasDetDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddComprasDetDTRow( _
                    ByVal folioCompra As String,  _
                    ByVal codigoSucursal As Integer,  _
                    ByVal codigoProducto As Integer,  _
                    ByVal renglon As Short,  _
                    ByVal codigoRelacionado As String,  _
                    ByVal descripcionProducto As String,  _
                    ByVal cantidadCompra As Decimal,  _
                    ByVal cantidadDevuelta As Decimal,  _
                    ByVal cantidadPedida As Decimal,  _
                    ByVal cantidadSurtida As Decimal,  _
                    ByVal precioUnitario As Decimal,  _
                    ByVal porcentajeOferta As Decimal,  _
                    ByVal importeOferta As Decimal,  _
                    ByVal porcentajeFinanciero As Decimal,  _
                    ByVal importeFinanciero As Decimal,  _
                    ByVal codigoTasaIVA As Short,  _
                    ByVal porcentajeTasaIVA As Decimal,  _
                    ByVal importeTasaIVA As Decimal) As ComprasDetDTRow
            Dim rowComprasDetDTRow As ComprasDetDTRow = CType(Me.NewRow,ComprasDetDTRow)
            Dim columnValuesArray() As Object = New Object() {folioCompra, codigoSucursal, codigoProducto, renglon, codigoRelacionado, descripcionProducto, cantidadCompra, cantidadDevuelta, cantidadPedida, cantidadSurtida, precioUnitario, porcentajeOferta, importeOferta, porcentajeFinanciero, importeFinanciero, codigoTasaIVA, porcentajeTasaIVA, importeTasaIVA}
            rowComprasDetDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowComprasDetDTRow)
            Return rowComprasDetDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfolioCompracodigoSucursalcodigoProductorenglon(ByVal folioCompra As String, ByVal codigoSucursal As Integer, ByVal codigoProducto As Integer, ByVal renglon As Short) As ComprasDetDTRow
            Return CType(Me.Rows.Find(New Object() {folioCompra, codigoSucursal, codigoProducto, renglon}),ComprasDetDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ComprasDetDTDataTable = CType(MyBase.Clone,ComprasDetDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ComprasDetDTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfolioCompra = MyBase.Columns("folioCompra")
            Me.columncodigoSucursal = MyBase.Columns("codigoSucursal")
            Me.columncodigoProducto = MyBase.Columns("codigoProducto")
            Me.columnrenglon = MyBase.Columns("renglon")
            Me.columncodigoRelacionado = MyBase.Columns("codigoRelacionado")
            Me.columndescripcionProducto = MyBase.Columns("descripcionProducto")
            Me.columncantidadCompra = MyBase.Columns("cantidadCompra")
            Me.columncantidadDevuelta = MyBase.Columns("cantidadDevuelta")
            Me.columncantidadPedida = MyBase.Columns("cantidadPedida")
            Me.columncantidadSurtida = MyBase.Columns("cantidadSurtida")
            Me.columnprecioUnitario = MyBase.Columns("precioUnitario")
            Me.columnporcentajeOferta = MyBase.Columns("porcentajeOferta")
            Me.columnimporteOferta = MyBase.Columns("importeOferta")
            Me.columnporcentajeFinanciero = MyBase.Columns("porcentajeFinanciero")
            Me.columnimporteFinanciero = MyBase.Columns("importeFinanciero")
            Me.columncodigoTasaIVA = MyBase.Columns("codigoTasaIVA")
            Me.columnporcentajeTasaIVA = MyBase.Columns("porcentajeTasaIVA")
            Me.columnimporteTasaIVA = MyBase.Columns("importeTasaIVA")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfolioCompra = New Global.System.Data.DataColumn("folioCompra", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioCompra)
            Me.columncodigoSucursal = New Global.System.Data.DataColumn("codigoSucursal", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoSucursal)
            Me.columncodigoProducto = New Global.System.Data.DataColumn("codigoProducto", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoProducto)
            Me.columnrenglon = New Global.System.Data.DataColumn("renglon", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrenglon)
            Me.columncodigoRelacionado = New Global.System.Data.DataColumn("codigoRelacionado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoRelacionado)
            Me.columndescripcionProducto = New Global.System.Data.DataColumn("descripcionProducto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcionProducto)
            Me.columncantidadCompra = New Global.System.Data.DataColumn("cantidadCompra", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidadCompra)
            Me.columncantidadDevuelta = New Global.System.Data.DataColumn("cantidadDevuelta", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidadDevuelta)
            Me.columncantidadPedida = New Global.System.Data.DataColumn("cantidadPedida", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidadPedida)
            Me.columncantidadSurtida = New Global.System.Data.DataColumn("cantidadSurtida", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidadSurtida)
            Me.columnprecioUnitario = New Global.System.Data.DataColumn("precioUnitario", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprecioUnitario)
            Me.columnporcentajeOferta = New Global.System.Data.DataColumn("porcentajeOferta", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnporcentajeOferta)
            Me.columnimporteOferta = New Global.System.Data.DataColumn("importeOferta", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteOferta)
            Me.columnporcentajeFinanciero = New Global.System.Data.DataColumn("porcentajeFinanciero", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnporcentajeFinanciero)
            Me.columnimporteFinanciero = New Global.System.Data.DataColumn("importeFinanciero", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteFinanciero)
            Me.columncodigoTasaIVA = New Global.System.Data.DataColumn("codigoTasaIVA", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoTasaIVA)
            Me.columnporcentajeTasaIVA = New Global.System.Data.DataColumn("porcentajeTasaIVA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnporcentajeTasaIVA)
            Me.columnimporteTasaIVA = New Global.System.Data.DataColumn("importeTasaIVA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteTasaIVA)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfolioCompra, Me.columncodigoSucursal, Me.columncodigoProducto, Me.columnrenglon}, true))
            Me.columnfolioCompra.AllowDBNull = false
            Me.columnfolioCompra.MaxLength = 10
            Me.columncodigoSucursal.AllowDBNull = false
            Me.columncodigoProducto.AllowDBNull = false
            Me.columnrenglon.AllowDBNull = false
            Me.columncodigoRelacionado.AllowDBNull = false
            Me.columncodigoRelacionado.MaxLength = 13
            Me.columncantidadCompra.AllowDBNull = false
            Me.columncantidadDevuelta.AllowDBNull = false
            Me.columncantidadPedida.AllowDBNull = false
            Me.columncantidadSurtida.AllowDBNull = false
            Me.columnprecioUnitario.AllowDBNull = false
            Me.columnporcentajeOferta.AllowDBNull = false
            Me.columnimporteOferta.AllowDBNull = false
            Me.columnporcentajeFinanciero.AllowDBNull = false
            Me.columnimporteFinanciero.AllowDBNull = false
            Me.columncodigoTasaIVA.AllowDBNull = false
            Me.columnporcentajeTasaIVA.AllowDBNull = false
            Me.columnimporteTasaIVA.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewComprasDetDTRow() As ComprasDetDTRow
            Return CType(Me.NewRow,ComprasDetDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ComprasDetDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ComprasDetDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ComprasDetDTRowChangedEvent) Is Nothing) Then
                RaiseEvent ComprasDetDTRowChanged(Me, New ComprasDetDTRowChangeEvent(CType(e.Row,ComprasDetDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ComprasDetDTRowChangingEvent) Is Nothing) Then
                RaiseEvent ComprasDetDTRowChanging(Me, New ComprasDetDTRowChangeEvent(CType(e.Row,ComprasDetDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ComprasDetDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent ComprasDetDTRowDeleted(Me, New ComprasDetDTRowChangeEvent(CType(e.Row,ComprasDetDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ComprasDetDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent ComprasDetDTRowDeleting(Me, New ComprasDetDTRowChangeEvent(CType(e.Row,ComprasDetDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveComprasDetDTRow(ByVal row As ComprasDetDTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As ComprasDS = New ComprasDS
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
            attribute2.FixedValue = "ComprasDetDTDataTable"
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ComprasDetGridDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columncodigoProducto As Global.System.Data.DataColumn
        
        Private columncodigoRelacionado As Global.System.Data.DataColumn
        
        Private columndescripcionProducto As Global.System.Data.DataColumn
        
        Private columncantidadCompra As Global.System.Data.DataColumn
        
        Private columncantidadPedida As Global.System.Data.DataColumn
        
        Private columnprecioPublico As Global.System.Data.DataColumn
        
        Private columnprecioUnitario As Global.System.Data.DataColumn
        
        Private columnporcentajeOferta As Global.System.Data.DataColumn
        
        Private columnimporteOferta As Global.System.Data.DataColumn
        
        Private columnporcentajeFinanciero As Global.System.Data.DataColumn
        
        Private columnimporteFinanciero As Global.System.Data.DataColumn
        
        Private columncodigoTasaIVA As Global.System.Data.DataColumn
        
        Private columnporcentajeTasaIVA As Global.System.Data.DataColumn
        
        Private columnimporteTasaIVA As Global.System.Data.DataColumn
        
        Private columnprecioNeto As Global.System.Data.DataColumn
        
        Private columnprecioPublicoOriginal As Global.System.Data.DataColumn
        
        Private columncosto As Global.System.Data.DataColumn
        
        Private columnprecio2 As Global.System.Data.DataColumn
        
        Private columnprecioEspecial As Global.System.Data.DataColumn
        
        Private columnimporteBonificacion As Global.System.Data.DataColumn
        
        Private columnimporteTotal As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ComprasDetGridDT"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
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
        Public ReadOnly Property codigoRelacionadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoRelacionado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property descripcionProductoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndescripcionProducto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cantidadCompraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncantidadCompra
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cantidadPedidaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncantidadPedida
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property precioPublicoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprecioPublico
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property precioUnitarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprecioUnitario
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property porcentajeOfertaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnporcentajeOferta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeOfertaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteOferta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property porcentajeFinancieroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnporcentajeFinanciero
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeFinancieroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteFinanciero
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoTasaIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoTasaIVA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property porcentajeTasaIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnporcentajeTasaIVA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeTasaIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteTasaIVA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property precioNetoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprecioNeto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property precioPublicoOriginalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprecioPublicoOriginal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property costoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncosto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property precio2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnprecio2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property precioEspecialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprecioEspecial
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeBonificacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteBonificacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteTotal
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ComprasDetGridDTRow
            Get
                Return CType(Me.Rows(index),ComprasDetGridDTRow)
            End Get
        End Property
        
        Public Event ComprasDetGridDTRowChanging As ComprasDetGridDTRowChangeEventHandler
        
        Public Event ComprasDetGridDTRowChanged As ComprasDetGridDTRowChangeEventHandler
        
        Public Event ComprasDetGridDTRowDeleting As ComprasDetGridDTRowChangeEventHandler
        
    End Class
    
End Class
