Option Strict Off
Option Explicit On

Partial Public Class ProveedoresDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ComprasCreditoDetDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Public Event ComprasCreditoDetDTRowChanging As ComprasCreditoDetDTRowChangeEventHandler
        
        Public Event ComprasCreditoDetDTRowChanged As ComprasCreditoDetDTRowChangeEventHandler
        
        Public Event ComprasCreditoDetDTRowDeleting As ComprasCreditoDetDTRowChangeEventHandler
        
        Public Event ComprasCreditoDetDTRowDeleted As ComprasCreditoDetDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddComprasCreditoDetDTRow(ByVal row As ComprasCreditoDetDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddComprasCreditoDetDTRow(ByVal folioCompra As String, ByVal codigoSucursal As Integer, ByVal codigoProducto As Integer, ByVal codigoRelacionado As String, ByVal descripcionProducto As String, ByVal cantidadCompra As Decimal, ByVal precio As Decimal, ByVal importe As Decimal) As ComprasCreditoDetDTRow
            Dim rowComprasCreditoDetDTRow As ComprasCreditoDetDTRow = CType(Me.NewRow,ComprasCreditoDetDTRow)
            Dim columnValuesArray() As Object = New Object() {folioCompra, codigoSucursal, codigoProducto, codigoRelacionado, descripcionProducto, cantidadCompra, precio, importe}
            rowComprasCreditoDetDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowComprasCreditoDetDTRow)
            Return rowComprasCreditoDetDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfolioCompracodigoSucursalcodigoProductocodigoRelacionado(ByVal folioCompra As String, ByVal codigoSucursal As Integer, ByVal codigoProducto As Integer, ByVal codigoRelacionado As String) As ComprasCreditoDetDTRow
            Return CType(Me.Rows.Find(New Object() {folioCompra, codigoSucursal, codigoProducto, codigoRelacionado}),ComprasCreditoDetDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ComprasCreditoDetDTDataTable = CType(MyBase.Clone,ComprasCreditoDetDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ComprasCreditoDetDTDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfolioCompra = MyBase.Columns("folioCompra")
            Me.columncodigoSucursal = MyBase.Columns("codigoSucursal")
            Me.columncodigoProducto = MyBase.Columns("codigoProducto")
            Me.columncodigoRelacionado = MyBase.Columns("codigoRelacionado")
            Me.columndescripcionProducto = MyBase.Columns("descripcionProducto")
            Me.columncantidadCompra = MyBase.Columns("cantidadCompra")
            Me.columnprecio = MyBase.Columns("precio")
            Me.columnimporte = MyBase.Columns("importe")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfolioCompra = New Global.System.Data.DataColumn("folioCompra", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioCompra)
            Me.columncodigoSucursal = New Global.System.Data.DataColumn("codigoSucursal", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoSucursal)
            Me.columncodigoProducto = New Global.System.Data.DataColumn("codigoProducto", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoProducto)
            Me.columncodigoRelacionado = New Global.System.Data.DataColumn("codigoRelacionado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoRelacionado)
            Me.columndescripcionProducto = New Global.System.Data.DataColumn("descripcionProducto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcionProducto)
            Me.columncantidadCompra = New Global.System.Data.DataColumn("cantidadCompra", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidadCompra)
            Me.columnprecio = New Global.System.Data.DataColumn("precio", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprecio)
            Me.columnimporte = New Global.System.Data.DataColumn("importe", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporte)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfolioCompra, Me.columncodigoSucursal, Me.columncodigoProducto, Me.columncodigoRelacionado}, true))
            Me.columnfolioCompra.AllowDBNull = false
            Me.columnfolioCompra.MaxLength = 10
            Me.columncodigoSucursal.AllowDBNull = false
            Me.columncodigoProducto.AllowDBNull = false
            Me.columncodigoRelacionado.AllowDBNull = false
            Me.columncodigoRelacionado.MaxLength = 13
            Me.columndescripcionProducto.AllowDBNull = false
            Me.columndescripcionProducto.MaxLength = 100
            Me.columncantidadCompra.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewComprasCreditoDetDTRow() As ComprasCreditoDetDTRow
            Return CType(Me.NewRow,ComprasCreditoDetDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ComprasCreditoDetDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ComprasCreditoDetDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ComprasCreditoDetDTRowChangedEvent) Is Nothing) Then
                RaiseEvent ComprasCreditoDetDTRowChanged(Me, New ComprasCreditoDetDTRowChangeEvent(CType(e.Row,ComprasCreditoDetDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ComprasCreditoDetDTRowChangingEvent) Is Nothing) Then
                RaiseEvent ComprasCreditoDetDTRowChanging(Me, New ComprasCreditoDetDTRowChangeEvent(CType(e.Row,ComprasCreditoDetDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ComprasCreditoDetDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent ComprasCreditoDetDTRowDeleted(Me, New ComprasCreditoDetDTRowChangeEvent(CType(e.Row,ComprasCreditoDetDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ComprasCreditoDetDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent ComprasCreditoDetDTRowDeleting(Me, New ComprasCreditoDetDTRowChangeEvent(CType(e.Row,ComprasCreditoDetDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveComprasCreditoDetDTRow(ByVal row As ComprasCreditoDetDTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ProveedoresDS = New ProveedoresDS()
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
            attribute2.FixedValue = "ComprasCreditoDetDTDataTable"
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ComprasCreditoCabDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfolioCompra As Global.System.Data.DataColumn
        
        Private columncodigoSucursal As Global.System.Data.DataColumn
        
        Private columncodigoProveedor As Global.System.Data.DataColumn
        
        Private columndocumento As Global.System.Data.DataColumn
        
        Private columnfechaCompra As Global.System.Data.DataColumn
        
        Private columnimporte As Global.System.Data.DataColumn
        
        Private columnabonos As Global.System.Data.DataColumn
        
        Private columnsaldo As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ComprasCreditoCabDT"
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
        Public ReadOnly Property codigoSucursalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoSucursal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoProveedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoProveedor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property documentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndocumento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fechaCompraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfechaCompra
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporte
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property abonosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnabonos
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property saldoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsaldo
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ComprasCreditoCabDTRow
            Get
                Return CType(Me.Rows(index),ComprasCreditoCabDTRow)
            End Get
        End Property
        
        Public Event ComprasCreditoCabDTRowChanging As ComprasCreditoCabDTRowChangeEventHandler
        
        Public Event ComprasCreditoCabDTRowChanged As ComprasCreditoCabDTRowChangeEventHandler
        
        Public Event ComprasCreditoCabDTRowDeleting As ComprasCreditoCabDTRowChangeEventHandler
        
        Public Event ComprasCreditoCabDTRowDeleted As ComprasCreditoCabDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddComprasCreditoCabDTRow(ByVal row As ComprasCreditoCabDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddComprasCreditoCabDTRow(ByVal folioCompra As String, ByVal codigoSucursal As Integer, ByVal codigoProveedor As Integer, ByVal documento As String, ByVal fechaCompra As Date, ByVal importe As Decimal, ByVal abonos As Decimal, ByVal saldo As Decimal) As ComprasCreditoCabDTRow
            Dim rowComprasCreditoCabDTRow As ComprasCreditoCabDTRow = CType(Me.NewRow,ComprasCreditoCabDTRow)
            Dim columnValuesArray() As Object = New Object() {folioCompra, codigoSucursal, codigoProveedor, documento, fechaCompra, importe, abonos, saldo}
            rowComprasCreditoCabDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowComprasCreditoCabDTRow)
            Return rowComprasCreditoCabDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfolioCompracodigoSucursal(ByVal folioCompra As String, ByVal codigoSucursal As Integer) As ComprasCreditoCabDTRow
            Return CType(Me.Rows.Find(New Object() {folioCompra, codigoSucursal}),ComprasCreditoCabDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ComprasCreditoCabDTDataTable = CType(MyBase.Clone,ComprasCreditoCabDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ComprasCreditoCabDTDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfolioCompra = MyBase.Columns("folioCompra")
            Me.columncodigoSucursal = MyBase.Columns("codigoSucursal")
            Me.columncodigoProveedor = MyBase.Columns("codigoProveedor")
            Me.columndocumento = MyBase.Columns("documento")
            Me.columnfechaCompra = MyBase.Columns("fechaCompra")
            Me.columnimporte = MyBase.Columns("importe")
            Me.columnabonos = MyBase.Columns("abonos")
            Me.columnsaldo = MyBase.Columns("saldo")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfolioCompra = New Global.System.Data.DataColumn("folioCompra", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioCompra)
            Me.columncodigoSucursal = New Global.System.Data.DataColumn("codigoSucursal", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoSucursal)
            Me.columncodigoProveedor = New Global.System.Data.DataColumn("codigoProveedor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoProveedor)
            Me.columndocumento = New Global.System.Data.DataColumn("documento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndocumento)
            Me.columnfechaCompra = New Global.System.Data.DataColumn("fechaCompra", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfechaCompra)
            Me.columnimporte = New Global.System.Data.DataColumn("importe", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporte)
            Me.columnabonos = New Global.System.Data.DataColumn("abonos", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnabonos)
            Me.columnsaldo = New Global.System.Data.DataColumn("saldo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsaldo)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfolioCompra, Me.columncodigoSucursal}, true))
            Me.columnfolioCompra.AllowDBNull = false
            Me.columnfolioCompra.MaxLength = 10
            Me.columncodigoSucursal.AllowDBNull = false
            Me.columncodigoProveedor.AllowDBNull = false
            Me.columndocumento.AllowDBNull = false
            Me.columndocumento.MaxLength = 12
            Me.columnimporte.ReadOnly = true
            Me.columnabonos.ReadOnly = true
            Me.columnsaldo.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewComprasCreditoCabDTRow() As ComprasCreditoCabDTRow
            Return CType(Me.NewRow,ComprasCreditoCabDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ComprasCreditoCabDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ComprasCreditoCabDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ComprasCreditoCabDTRowChangedEvent) Is Nothing) Then
                RaiseEvent ComprasCreditoCabDTRowChanged(Me, New ComprasCreditoCabDTRowChangeEvent(CType(e.Row,ComprasCreditoCabDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ComprasCreditoCabDTRowChangingEvent) Is Nothing) Then
                RaiseEvent ComprasCreditoCabDTRowChanging(Me, New ComprasCreditoCabDTRowChangeEvent(CType(e.Row,ComprasCreditoCabDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ComprasCreditoCabDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent ComprasCreditoCabDTRowDeleted(Me, New ComprasCreditoCabDTRowChangeEvent(CType(e.Row,ComprasCreditoCabDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ComprasCreditoCabDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent ComprasCreditoCabDTRowDeleting(Me, New ComprasCreditoCabDTRowChangeEvent(CType(e.Row,ComprasCreditoCabDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveComprasCreditoCabDTRow(ByVal row As ComprasCreditoCabDTRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
