Option Strict Off
Option Explicit On

Partial Public Class ComprasDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ListadoComprasCabDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Public Event ListadoComprasCabRowDeleted As ListadoComprasCabRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddListadoComprasCabRow(ByVal row As ListadoComprasCabRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddListadoComprasCabRow(ByVal folioCompra As String, ByVal documento As String, ByVal fechaCompra As Date, ByVal codigoProveedor As Integer, ByVal nombreProveedor As String, ByVal folioFactura As String, ByVal folioPedido As String) As ListadoComprasCabRow
            Dim rowListadoComprasCabRow As ListadoComprasCabRow = CType(Me.NewRow,ListadoComprasCabRow)
            Dim columnValuesArray() As Object = New Object() {folioCompra, documento, fechaCompra, codigoProveedor, nombreProveedor, folioFactura, folioPedido}
            rowListadoComprasCabRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowListadoComprasCabRow)
            Return rowListadoComprasCabRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ListadoComprasCabDataTable = CType(MyBase.Clone,ListadoComprasCabDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ListadoComprasCabDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfolioCompra = MyBase.Columns("folioCompra")
            Me.columndocumento = MyBase.Columns("documento")
            Me.columnfechaCompra = MyBase.Columns("fechaCompra")
            Me.columncodigoProveedor = MyBase.Columns("codigoProveedor")
            Me.columnnombreProveedor = MyBase.Columns("nombreProveedor")
            Me.columnfolioFactura = MyBase.Columns("folioFactura")
            Me.columnfolioPedido = MyBase.Columns("folioPedido")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfolioCompra = New Global.System.Data.DataColumn("folioCompra", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioCompra)
            Me.columndocumento = New Global.System.Data.DataColumn("documento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndocumento)
            Me.columnfechaCompra = New Global.System.Data.DataColumn("fechaCompra", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfechaCompra)
            Me.columncodigoProveedor = New Global.System.Data.DataColumn("codigoProveedor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoProveedor)
            Me.columnnombreProveedor = New Global.System.Data.DataColumn("nombreProveedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnombreProveedor)
            Me.columnfolioFactura = New Global.System.Data.DataColumn("folioFactura", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioFactura)
            Me.columnfolioPedido = New Global.System.Data.DataColumn("folioPedido", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioPedido)
            Me.columnfolioCompra.Caption = "Column1"
            Me.columnfolioCompra.MaxLength = 10
            Me.columndocumento.MaxLength = 12
            Me.columnfechaCompra.Caption = "Column1"
            Me.columncodigoProveedor.Caption = "Column1"
            Me.columnfolioFactura.MaxLength = 12
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewListadoComprasCabRow() As ListadoComprasCabRow
            Return CType(Me.NewRow,ListadoComprasCabRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ListadoComprasCabRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ListadoComprasCabRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ListadoComprasCabRowChanged(Me, New ListadoComprasCabRowChangeEvent(CType(e.Row,ListadoComprasCabRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ListadoComprasCabRowChanging(Me, New ListadoComprasCabRowChangeEvent(CType(e.Row,ListadoComprasCabRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ListadoComprasCabRowDeleted(Me, New ListadoComprasCabRowChangeEvent(CType(e.Row,ListadoComprasCabRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ListadoComprasCabRowDeleting(Me, New ListadoComprasCabRowChangeEvent(CType(e.Row,ListadoComprasCabRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveListadoComprasCabRow(ByVal row As ListadoComprasCabRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ComprasDS = New ComprasDS()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ListadoComprasCabDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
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
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ListadoComprasDetDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfolioCompra As Global.System.Data.DataColumn
        
        Private columncodigoProducto As Global.System.Data.DataColumn
        
        Private columncodigoRelacionado As Global.System.Data.DataColumn
        
        Private columndescripcionProducto As Global.System.Data.DataColumn
        
        Private columncantidadCompra As Global.System.Data.DataColumn
        
        Private columncantidadDevuelta As Global.System.Data.DataColumn
        
        Private columnprecioUnitario As Global.System.Data.DataColumn
        
        Private columnporcentajeOferta As Global.System.Data.DataColumn
        
        Private columnimporteOferta As Global.System.Data.DataColumn
        
        Private columnporcentajeFinanciero As Global.System.Data.DataColumn
        
        Private columnimporteFinanciero As Global.System.Data.DataColumn
        
        Private columncodigoTasaIVA As Global.System.Data.DataColumn
        
        Private columnporcentajeTasaIVA As Global.System.Data.DataColumn
        
        Private columnimporteTasaIVA As Global.System.Data.DataColumn
        
        Private columnprecioconIVA As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ListadoComprasDet"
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
        Public ReadOnly Property folioCompraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfolioCompra
            End Get
        End Property
        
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
        Public ReadOnly Property cantidadDevueltaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncantidadDevuelta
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
        Public ReadOnly Property precioconIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprecioconIVA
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ListadoComprasDetRow
            Get
                Return CType(Me.Rows(index),ListadoComprasDetRow)
            End Get
        End Property
        
        Public Event ListadoComprasDetRowChanging As ListadoComprasDetRowChangeEventHandler
        
        Public Event ListadoComprasDetRowChanged As ListadoComprasDetRowChangeEventHandler
        
        Public Event ListadoComprasDetRowDeleting As ListadoComprasDetRowChangeEventHandler
        
        Public Event ListadoComprasDetRowDeleted As ListadoComprasDetRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddListadoComprasDetRow(ByVal row As ListadoComprasDetRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddListadoComprasDetRow(ByVal parentListadoComprasCabRowByListadoComprasCab_ListadoComprasDet As ListadoComprasCabRow, ByVal codigoProducto As Integer, ByVal codigoRelacionado As String, ByVal descripcionProducto As String, ByVal cantidadCompra As Decimal, ByVal cantidadDevuelta As Decimal, ByVal precioUnitario As Double, ByVal porcentajeOferta As Decimal, ByVal importeOferta As Double, ByVal porcentajeFinanciero As Decimal, ByVal importeFinanciero As Double, ByVal codigoTasaIVA As Integer, ByVal porcentajeTasaIVA As Double, ByVal importeTasaIVA As Double, ByVal precioconIVA As Double) As ListadoComprasDetRow
            Dim rowListadoComprasDetRow As ListadoComprasDetRow = CType(Me.NewRow,ListadoComprasDetRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, codigoProducto, codigoRelacionado, descripcionProducto, cantidadCompra, cantidadDevuelta, precioUnitario, porcentajeOferta, importeOferta, porcentajeFinanciero, importeFinanciero, codigoTasaIVA, porcentajeTasaIVA, importeTasaIVA, precioconIVA}
            If (Not (parentListadoComprasCabRowByListadoComprasCab_ListadoComprasDet) Is Nothing) Then
                columnValuesArray(0) = parentListadoComprasCabRowByListadoComprasCab_ListadoComprasDet(0)
            End If
            rowListadoComprasDetRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowListadoComprasDetRow)
            Return rowListadoComprasDetRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfolioCompracodigoProductocodigoRelacionado(ByVal folioCompra As String, ByVal codigoProducto As Integer, ByVal codigoRelacionado As String) As ListadoComprasDetRow
            Return CType(Me.Rows.Find(New Object() {folioCompra, codigoProducto, codigoRelacionado}),ListadoComprasDetRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ListadoComprasDetDataTable = CType(MyBase.Clone,ListadoComprasDetDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ListadoComprasDetDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfolioCompra = MyBase.Columns("folioCompra")
            Me.columncodigoProducto = MyBase.Columns("codigoProducto")
            Me.columncodigoRelacionado = MyBase.Columns("codigoRelacionado")
            Me.columndescripcionProducto = MyBase.Columns("descripcionProducto")
            Me.columncantidadCompra = MyBase.Columns("cantidadCompra")
            Me.columncantidadDevuelta = MyBase.Columns("cantidadDevuelta")
            Me.columnprecioUnitario = MyBase.Columns("precioUnitario")
            Me.columnporcentajeOferta = MyBase.Columns("porcentajeOferta")
            Me.columnimporteOferta = MyBase.Columns("importeOferta")
            Me.columnporcentajeFinanciero = MyBase.Columns("porcentajeFinanciero")
            Me.columnimporteFinanciero = MyBase.Columns("importeFinanciero")
            Me.columncodigoTasaIVA = MyBase.Columns("codigoTasaIVA")
            Me.columnporcentajeTasaIVA = MyBase.Columns("porcentajeTasaIVA")
            Me.columnimporteTasaIVA = MyBase.Columns("importeTasaIVA")
            Me.columnprecioconIVA = MyBase.Columns("precioConIVA")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfolioCompra = New Global.System.Data.DataColumn("folioCompra", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioCompra)
            Me.columncodigoProducto = New Global.System.Data.DataColumn("codigoProducto", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoProducto)
            Me.columncodigoRelacionado = New Global.System.Data.DataColumn("codigoRelacionado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoRelacionado)
            Me.columndescripcionProducto = New Global.System.Data.DataColumn("descripcionProducto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcionProducto)
            Me.columncantidadCompra = New Global.System.Data.DataColumn("cantidadCompra", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidadCompra)
            Me.columncantidadDevuelta = New Global.System.Data.DataColumn("cantidadDevuelta", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidadDevuelta)
            Me.columnprecioUnitario = New Global.System.Data.DataColumn("precioUnitario", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprecioUnitario)
            Me.columnporcentajeOferta = New Global.System.Data.DataColumn("porcentajeOferta", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnporcentajeOferta)
            Me.columnimporteOferta = New Global.System.Data.DataColumn("importeOferta", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteOferta)
            Me.columnporcentajeFinanciero = New Global.System.Data.DataColumn("porcentajeFinanciero", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnporcentajeFinanciero)
            Me.columnimporteFinanciero = New Global.System.Data.DataColumn("importeFinanciero", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteFinanciero)
            Me.columncodigoTasaIVA = New Global.System.Data.DataColumn("codigoTasaIVA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoTasaIVA)
            Me.columnporcentajeTasaIVA = New Global.System.Data.DataColumn("porcentajeTasaIVA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnporcentajeTasaIVA)
            Me.columnimporteTasaIVA = New Global.System.Data.DataColumn("importeTasaIVA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteTasaIVA)
            Me.columnprecioconIVA = New Global.System.Data.DataColumn("precioConIVA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            Me.columnprecioconIVA.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "precioconIVA")
            Me.columnprecioconIVA.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "precioconIVAColumn")
            Me.columnprecioconIVA.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnprecioconIVA")
            Me.columnprecioconIVA.ExtendedProperties.Add("Generator_UserColumnName", "precioConIVA")
            MyBase.Columns.Add(Me.columnprecioconIVA)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfolioCompra, Me.columncodigoProducto, Me.columncodigoRelacionado}, true))
            Me.columnfolioCompra.AllowDBNull = false
            Me.columnfolioCompra.Caption = "Column1"
            Me.columnfolioCompra.MaxLength = 10
            Me.columncodigoProducto.AllowDBNull = false
            Me.columncodigoProducto.Caption = "Column1"
            Me.columncodigoRelacionado.AllowDBNull = false
            Me.columncodigoRelacionado.Caption = "Column1"
            Me.columncodigoRelacionado.MaxLength = 13
            Me.columndescripcionProducto.Caption = "Column1"
            Me.columndescripcionProducto.MaxLength = 100
            Me.columncantidadCompra.Caption = "Column1"
            Me.columncantidadDevuelta.Caption = "Column1"
            Me.columnprecioUnitario.Caption = "Column1"
            Me.columnporcentajeOferta.Caption = "Column1"
            Me.columnimporteOferta.Caption = "Column1"
            Me.columnporcentajeFinanciero.Caption = "Column1"
            Me.columnimporteFinanciero.Caption = "Column1"
            Me.columncodigoTasaIVA.Caption = "Column1"
            Me.columnporcentajeTasaIVA.Caption = "Column1"
            Me.columnimporteTasaIVA.Caption = "Column1"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewListadoComprasDetRow() As ListadoComprasDetRow
            Return CType(Me.NewRow,ListadoComprasDetRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ListadoComprasDetRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ListadoComprasDetRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ListadoComprasDetRowChanged(Me, New ListadoComprasDetRowChangeEvent(CType(e.Row,ListadoComprasDetRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ListadoComprasDetRowChanging(Me, New ListadoComprasDetRowChangeEvent(CType(e.Row,ListadoComprasDetRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ListadoComprasDetRowDeleted(Me, New ListadoComprasDetRowChangeEvent(CType(e.Row,ListadoComprasDetRow), e.Action))
        End Sub
        
    End Class
    
End Class
