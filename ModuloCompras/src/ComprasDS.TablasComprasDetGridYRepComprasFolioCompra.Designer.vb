Option Strict Off
Option Explicit On

Partial Public Class ComprasDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ComprasDetGridDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Public Event ComprasDetGridDTRowDeleted As ComprasDetGridDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddComprasDetGridDTRow(ByVal row As ComprasDetGridDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddComprasDetGridDTRow( _
                    ByVal codigoProducto As Integer,  _
                    ByVal codigoRelacionado As String,  _
                    ByVal descripcionProducto As String,  _
                    ByVal cantidadCompra As Decimal,  _
                    ByVal cantidadPedida As Decimal,  _
                    ByVal precioPublico As Double,  _
                    ByVal precioUnitario As Decimal,  _
                    ByVal porcentajeOferta As Decimal,  _
                    ByVal importeOferta As Decimal,  _
                    ByVal porcentajeFinanciero As Decimal,  _
                    ByVal importeFinanciero As Decimal,  _
                    ByVal codigoTasaIVA As Short,  _
                    ByVal porcentajeTasaIVA As Decimal,  _
                    ByVal importeTasaIVA As Decimal,  _
                    ByVal precioNeto As Double,  _
                    ByVal precioPublicoOriginal As Double,  _
                    ByVal costo As Double,  _
                    ByVal precio2 As Double,  _
                    ByVal precioEspecial As Decimal,  _
                    ByVal importeBonificacion As Double,  _
                    ByVal importeTotal As Decimal) As ComprasDetGridDTRow
            Dim rowComprasDetGridDTRow As ComprasDetGridDTRow = CType(Me.NewRow,ComprasDetGridDTRow)
            Dim columnValuesArray() As Object = New Object() {codigoProducto, codigoRelacionado, descripcionProducto, cantidadCompra, cantidadPedida, precioPublico, precioUnitario, porcentajeOferta, importeOferta, porcentajeFinanciero, importeFinanciero, codigoTasaIVA, porcentajeTasaIVA, importeTasaIVA, precioNeto, precioPublicoOriginal, costo, precio2, precioEspecial, importeBonificacion, importeTotal}
            rowComprasDetGridDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowComprasDetGridDTRow)
            Return rowComprasDetGridDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBycodigoProductocodigoRelacionado(ByVal codigoProducto As Integer, ByVal codigoRelacionado As String) As ComprasDetGridDTRow
            Return CType(Me.Rows.Find(New Object() {codigoProducto, codigoRelacionado}),ComprasDetGridDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ComprasDetGridDTDataTable = CType(MyBase.Clone,ComprasDetGridDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ComprasDetGridDTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncodigoProducto = MyBase.Columns("codigoProducto")
            Me.columncodigoRelacionado = MyBase.Columns("codigoRelacionado")
            Me.columndescripcionProducto = MyBase.Columns("descripcionProducto")
            Me.columncantidadCompra = MyBase.Columns("cantidadCompra")
            Me.columncantidadPedida = MyBase.Columns("cantidadPedida")
            Me.columnprecioPublico = MyBase.Columns("precioPublico")
            Me.columnprecioUnitario = MyBase.Columns("precioUnitario")
            Me.columnporcentajeOferta = MyBase.Columns("porcentajeOferta")
            Me.columnimporteOferta = MyBase.Columns("importeOferta")
            Me.columnporcentajeFinanciero = MyBase.Columns("porcentajeFinanciero")
            Me.columnimporteFinanciero = MyBase.Columns("importeFinanciero")
            Me.columncodigoTasaIVA = MyBase.Columns("codigoTasaIVA")
            Me.columnporcentajeTasaIVA = MyBase.Columns("porcentajeTasaIVA")
            Me.columnimporteTasaIVA = MyBase.Columns("importeTasaIVA")
            Me.columnprecioNeto = MyBase.Columns("precioNeto")
            Me.columnprecioPublicoOriginal = MyBase.Columns("precioPublicoOriginal")
            Me.columncosto = MyBase.Columns("costo")
            Me.columnprecio2 = MyBase.Columns("precio2")
            Me.columnprecioEspecial = MyBase.Columns("precioEspecial")
            Me.columnimporteBonificacion = MyBase.Columns("importeBonificacion")
            Me.columnimporteTotal = MyBase.Columns("importeTotal")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columncodigoProducto = New Global.System.Data.DataColumn("codigoProducto", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoProducto)
            Me.columncodigoRelacionado = New Global.System.Data.DataColumn("codigoRelacionado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoRelacionado)
            Me.columndescripcionProducto = New Global.System.Data.DataColumn("descripcionProducto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcionProducto)
            Me.columncantidadCompra = New Global.System.Data.DataColumn("cantidadCompra", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidadCompra)
            Me.columncantidadPedida = New Global.System.Data.DataColumn("cantidadPedida", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidadPedida)
            Me.columnprecioPublico = New Global.System.Data.DataColumn("precioPublico", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprecioPublico)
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
            Me.columnprecioNeto = New Global.System.Data.DataColumn("precioNeto", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprecioNeto)
            Me.columnprecioPublicoOriginal = New Global.System.Data.DataColumn("precioPublicoOriginal", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprecioPublicoOriginal)
            Me.columncosto = New Global.System.Data.DataColumn("costo", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncosto)
            Me.columnprecio2 = New Global.System.Data.DataColumn("precio2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprecio2)
            Me.columnprecioEspecial = New Global.System.Data.DataColumn("precioEspecial", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprecioEspecial)
            Me.columnimporteBonificacion = New Global.System.Data.DataColumn("importeBonificacion", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteBonificacion)
            Me.columnimporteTotal = New Global.System.Data.DataColumn("importeTotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteTotal)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columncodigoProducto, Me.columncodigoRelacionado}, true))
            Me.columncodigoProducto.AllowDBNull = false
            Me.columncodigoRelacionado.AllowDBNull = false
            Me.columncodigoRelacionado.ReadOnly = true
            Me.columncodigoRelacionado.MaxLength = 13
            Me.columndescripcionProducto.ReadOnly = true
            Me.columncantidadCompra.AllowDBNull = false
            Me.columncantidadPedida.AllowDBNull = false
            Me.columnprecioUnitario.AllowDBNull = false
            Me.columnporcentajeOferta.AllowDBNull = false
            Me.columnimporteOferta.AllowDBNull = false
            Me.columnporcentajeFinanciero.AllowDBNull = false
            Me.columnimporteFinanciero.AllowDBNull = false
            Me.columncodigoTasaIVA.AllowDBNull = false
            Me.columnporcentajeTasaIVA.AllowDBNull = false
            Me.columnimporteTasaIVA.AllowDBNull = false
            Me.columnprecioNeto.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewComprasDetGridDTRow() As ComprasDetGridDTRow
            Return CType(Me.NewRow,ComprasDetGridDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ComprasDetGridDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ComprasDetGridDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ComprasDetGridDTRowChangedEvent) Is Nothing) Then
                RaiseEvent ComprasDetGridDTRowChanged(Me, New ComprasDetGridDTRowChangeEvent(CType(e.Row,ComprasDetGridDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ComprasDetGridDTRowChangingEvent) Is Nothing) Then
                RaiseEvent ComprasDetGridDTRowChanging(Me, New ComprasDetGridDTRowChangeEvent(CType(e.Row,ComprasDetGridDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ComprasDetGridDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent ComprasDetGridDTRowDeleted(Me, New ComprasDetGridDTRowChangeEvent(CType(e.Row,ComprasDetGridDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ComprasDetGridDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent ComprasDetGridDTRowDeleting(Me, New ComprasDetGridDTRowChangeEvent(CType(e.Row,ComprasDetGridDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveComprasDetGridDTRow(ByVal row As ComprasDetGridDTRow)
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
            attribute2.FixedValue = "ComprasDetGridDTDataTable"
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
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class RepComprasFolioCompraDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnnombreProveedor As Global.System.Data.DataColumn
        
        Private columndocumento As Global.System.Data.DataColumn
        
        Private columnfolioCompra As Global.System.Data.DataColumn
        
        Private columnfechaFactura As Global.System.Data.DataColumn
        
        Private columnsubTotal As Global.System.Data.DataColumn
        
        Private columnimporteOferta As Global.System.Data.DataColumn
        
        Private columnimporteFinanciero As Global.System.Data.DataColumn
        
        Private columnimporteIVA As Global.System.Data.DataColumn
        
        Private columntotal As Global.System.Data.DataColumn
        
        Private columndevoluciones As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "RepComprasFolioCompraDT"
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
        Public ReadOnly Property nombreProveedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnombreProveedor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property documentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndocumento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property folioCompraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfolioCompra
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fechaFacturaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfechaFactura
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property subTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsubTotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeOfertaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteOferta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeFinancieroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteFinanciero
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteIVA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property totalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property devolucionesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndevoluciones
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As RepComprasFolioCompraDTRow
            Get
                Return CType(Me.Rows(index),RepComprasFolioCompraDTRow)
            End Get
        End Property
        
        Public Event RepComprasFolioCompraDTRowChanging As RepComprasFolioCompraDTRowChangeEventHandler
        
        Public Event RepComprasFolioCompraDTRowChanged As RepComprasFolioCompraDTRowChangeEventHandler
        
        Public Event RepComprasFolioCompraDTRowDeleting As RepComprasFolioCompraDTRowChangeEventHandler
        
        Public Event RepComprasFolioCompraDTRowDeleted As RepComprasFolioCompraDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddRepComprasFolioCompraDTRow(ByVal row As RepComprasFolioCompraDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddRepComprasFolioCompraDTRow(ByVal nombreProveedor As String, ByVal documento As String, ByVal folioCompra As String, ByVal fechaFactura As Date, ByVal subTotal As Decimal, ByVal importeOferta As Decimal, ByVal importeFinanciero As Decimal, ByVal importeIVA As Decimal, ByVal total As Decimal, ByVal devoluciones As Decimal) As RepComprasFolioCompraDTRow
            Dim rowRepComprasFolioCompraDTRow As RepComprasFolioCompraDTRow = CType(Me.NewRow,RepComprasFolioCompraDTRow)
            Dim columnValuesArray() As Object = New Object() {nombreProveedor, documento, folioCompra, fechaFactura, subTotal, importeOferta, importeFinanciero, importeIVA, total, devoluciones}
            rowRepComprasFolioCompraDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowRepComprasFolioCompraDTRow)
            Return rowRepComprasFolioCompraDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As RepComprasFolioCompraDTDataTable = CType(MyBase.Clone,RepComprasFolioCompraDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New RepComprasFolioCompraDTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnnombreProveedor = MyBase.Columns("nombreProveedor")
            Me.columndocumento = MyBase.Columns("documento")
            Me.columnfolioCompra = MyBase.Columns("folioCompra")
            Me.columnfechaFactura = MyBase.Columns("fechaFactura")
            Me.columnsubTotal = MyBase.Columns("subTotal")
            Me.columnimporteOferta = MyBase.Columns("importeOferta")
            Me.columnimporteFinanciero = MyBase.Columns("importeFinanciero")
            Me.columnimporteIVA = MyBase.Columns("importeIVA")
            Me.columntotal = MyBase.Columns("total")
            Me.columndevoluciones = MyBase.Columns("devoluciones")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnnombreProveedor = New Global.System.Data.DataColumn("nombreProveedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnombreProveedor)
            Me.columndocumento = New Global.System.Data.DataColumn("documento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndocumento)
            Me.columnfolioCompra = New Global.System.Data.DataColumn("folioCompra", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioCompra)
            Me.columnfechaFactura = New Global.System.Data.DataColumn("fechaFactura", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfechaFactura)
            Me.columnsubTotal = New Global.System.Data.DataColumn("subTotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsubTotal)
            Me.columnimporteOferta = New Global.System.Data.DataColumn("importeOferta", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteOferta)
            Me.columnimporteFinanciero = New Global.System.Data.DataColumn("importeFinanciero", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteFinanciero)
            Me.columnimporteIVA = New Global.System.Data.DataColumn("importeIVA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteIVA)
            Me.columntotal = New Global.System.Data.DataColumn("total", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotal)
            Me.columndevoluciones = New Global.System.Data.DataColumn("devoluciones", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndevoluciones)
            Me.columnnombreProveedor.AllowDBNull = false
            Me.columnnombreProveedor.MaxLength = 100
            Me.columndocumento.AllowDBNull = false
            Me.columndocumento.MaxLength = 12
            Me.columnfolioCompra.AllowDBNull = false
            Me.columnfolioCompra.MaxLength = 10
            Me.columnfechaFactura.Caption = "fechaCompra"
            Me.columnsubTotal.AllowDBNull = false
            Me.columnimporteOferta.AllowDBNull = false
            Me.columnimporteFinanciero.AllowDBNull = false
            Me.columnimporteIVA.AllowDBNull = false
            Me.columntotal.ReadOnly = true
            Me.columndevoluciones.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewRepComprasFolioCompraDTRow() As RepComprasFolioCompraDTRow
            Return CType(Me.NewRow,RepComprasFolioCompraDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New RepComprasFolioCompraDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(RepComprasFolioCompraDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.RepComprasFolioCompraDTRowChangedEvent) Is Nothing) Then
                RaiseEvent RepComprasFolioCompraDTRowChanged(Me, New RepComprasFolioCompraDTRowChangeEvent(CType(e.Row,RepComprasFolioCompraDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.RepComprasFolioCompraDTRowChangingEvent) Is Nothing) Then
                RaiseEvent RepComprasFolioCompraDTRowChanging(Me, New RepComprasFolioCompraDTRowChangeEvent(CType(e.Row,RepComprasFolioCompraDTRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
