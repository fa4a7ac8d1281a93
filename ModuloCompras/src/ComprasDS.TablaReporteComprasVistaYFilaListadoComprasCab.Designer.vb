Option Strict Off
Option Explicit On

Partial Public Class ComprasDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ReporteComprasVistaDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Public Event ReporteComprasVistaDTRowDeleting As ReporteComprasVistaDTRowChangeEventHandler
        
        Public Event ReporteComprasVistaDTRowDeleted As ReporteComprasVistaDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddReporteComprasVistaDTRow(ByVal row As ReporteComprasVistaDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddReporteComprasVistaDTRow( _
                    ByVal folioCompra As String,  _
                    ByVal documento As String,  _
                    ByVal codigoEAN As String,  _
                    ByVal fechaFactura As Date,  _
                    ByVal nombreProveedor As String,  _
                    ByVal codigoUsuarioCajero As String,  _
                    ByVal descripcionProducto As String,  _
                    ByVal cantidad As Double,  _
                    ByVal precioUnitario As Decimal,  _
                    ByVal importeOferta As Decimal,  _
                    ByVal importeFinanciero As Decimal,  _
                    ByVal importeTasaIVA As Decimal,  _
                    ByVal subTotal As Decimal,  _
                    ByVal total As Decimal,  _
                    ByVal devoluciones As Decimal,  _
                    ByVal seguimiento As String,  _
                    ByVal tipoProducto As String,  _
                    ByVal gravaIVA As String,  _
                    ByVal departamento As String,  _
                    ByVal caducable As String,  _
                    ByVal agrupador1 As String,  _
                    ByVal agrupador2 As String,  _
                    ByVal agrupador3 As String) As ReporteComprasVistaDTRow
            Dim rowReporteComprasVistaDTRow As ReporteComprasVistaDTRow = CType(Me.NewRow,ReporteComprasVistaDTRow)
            Dim columnValuesArray() As Object = New Object() {folioCompra, documento, codigoEAN, fechaFactura, nombreProveedor, codigoUsuarioCajero, descripcionProducto, cantidad, precioUnitario, importeOferta, importeFinanciero, importeTasaIVA, subTotal, total, devoluciones, seguimiento, tipoProducto, gravaIVA, departamento, caducable, agrupador1, agrupador2, agrupador3}
            rowReporteComprasVistaDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowReporteComprasVistaDTRow)
            Return rowReporteComprasVistaDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfolioCompradocumentocodigoEAN(ByVal folioCompra As String, ByVal documento As String, ByVal codigoEAN As String) As ReporteComprasVistaDTRow
            Return CType(Me.Rows.Find(New Object() {folioCompra, documento, codigoEAN}),ReporteComprasVistaDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ReporteComprasVistaDTDataTable = CType(MyBase.Clone,ReporteComprasVistaDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ReporteComprasVistaDTDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfolioCompra = MyBase.Columns("folioCompra")
            Me.columndocumento = MyBase.Columns("documento")
            Me.columncodigoEAN = MyBase.Columns("codigoEAN")
            Me.columnfechaFactura = MyBase.Columns("fechaFactura")
            Me.columnnombreProveedor = MyBase.Columns("nombreProveedor")
            Me.columncodigoUsuarioCajero = MyBase.Columns("codigoUsuarioCajero")
            Me.columndescripcionProducto = MyBase.Columns("descripcionProducto")
            Me.columncantidad = MyBase.Columns("cantidad")
            Me.columnprecioUnitario = MyBase.Columns("precioUnitario")
            Me.columnimporteOferta = MyBase.Columns("importeOferta")
            Me.columnimporteFinanciero = MyBase.Columns("importeFinanciero")
            Me.columnimporteTasaIVA = MyBase.Columns("importeTasaIVA")
            Me.columnsubTotal = MyBase.Columns("subTotal")
            Me.columntotal = MyBase.Columns("total")
            Me.columndevoluciones = MyBase.Columns("devoluciones")
            Me.columnseguimiento = MyBase.Columns("seguimiento")
            Me.columntipoProducto = MyBase.Columns("tipoProducto")
            Me.columngravaIVA = MyBase.Columns("gravaIVA")
            Me.columndepartamento = MyBase.Columns("departamento")
            Me.columncaducable = MyBase.Columns("caducable")
            Me.columnagrupador1 = MyBase.Columns("agrupador1")
            Me.columnagrupador2 = MyBase.Columns("agrupador2")
            Me.columnagrupador3 = MyBase.Columns("agrupador3")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfolioCompra = New Global.System.Data.DataColumn("folioCompra", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioCompra)
            Me.columndocumento = New Global.System.Data.DataColumn("documento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndocumento)
            Me.columncodigoEAN = New Global.System.Data.DataColumn("codigoEAN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoEAN)
            Me.columnfechaFactura = New Global.System.Data.DataColumn("fechaFactura", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfechaFactura)
            Me.columnnombreProveedor = New Global.System.Data.DataColumn("nombreProveedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnombreProveedor)
            Me.columncodigoUsuarioCajero = New Global.System.Data.DataColumn("codigoUsuarioCajero", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoUsuarioCajero)
            Me.columndescripcionProducto = New Global.System.Data.DataColumn("descripcionProducto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcionProducto)
            Me.columncantidad = New Global.System.Data.DataColumn("cantidad", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidad)
            Me.columnprecioUnitario = New Global.System.Data.DataColumn("precioUnitario", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprecioUnitario)
            Me.columnimporteOferta = New Global.System.Data.DataColumn("importeOferta", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteOferta)
            Me.columnimporteFinanciero = New Global.System.Data.DataColumn("importeFinanciero", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteFinanciero)
            Me.columnimporteTasaIVA = New Global.System.Data.DataColumn("importeTasaIVA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteTasaIVA)
            Me.columnsubTotal = New Global.System.Data.DataColumn("subTotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsubTotal)
            Me.columntotal = New Global.System.Data.DataColumn("total", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntotal)
            Me.columndevoluciones = New Global.System.Data.DataColumn("devoluciones", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndevoluciones)
            Me.columnseguimiento = New Global.System.Data.DataColumn("seguimiento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnseguimiento)
            Me.columntipoProducto = New Global.System.Data.DataColumn("tipoProducto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipoProducto)
            Me.columngravaIVA = New Global.System.Data.DataColumn("gravaIVA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngravaIVA)
            Me.columndepartamento = New Global.System.Data.DataColumn("departamento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndepartamento)
            Me.columncaducable = New Global.System.Data.DataColumn("caducable", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncaducable)
            Me.columnagrupador1 = New Global.System.Data.DataColumn("agrupador1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnagrupador1)
            Me.columnagrupador2 = New Global.System.Data.DataColumn("agrupador2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnagrupador2)
            Me.columnagrupador3 = New Global.System.Data.DataColumn("agrupador3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnagrupador3)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfolioCompra, Me.columndocumento, Me.columncodigoEAN}, true))
            Me.columnfolioCompra.AllowDBNull = false
            Me.columnfolioCompra.Caption = "Column1"
            Me.columndocumento.AllowDBNull = false
            Me.columndocumento.Caption = "Column1"
            Me.columncodigoEAN.AllowDBNull = false
            Me.columncodigoEAN.Caption = "Column1"
            Me.columnfechaFactura.Caption = "Column1"
            Me.columnnombreProveedor.Caption = "Column1"
            Me.columncodigoUsuarioCajero.Caption = "Column1"
            Me.columndescripcionProducto.Caption = "Column1"
            Me.columncantidad.Caption = "Column1"
            Me.columnprecioUnitario.Caption = "Column1"
            Me.columnimporteOferta.Caption = "Column1"
            Me.columnimporteFinanciero.Caption = "Column1"
            Me.columnimporteTasaIVA.Caption = "Column1"
            Me.columnsubTotal.Caption = "Column1"
            Me.columntotal.Caption = "Column1"
            Me.columnseguimiento.Caption = "Column1"
            Me.columntipoProducto.Caption = "Column1"
            Me.columngravaIVA.Caption = "Column1"
            Me.columndepartamento.Caption = "Column1"
            Me.columncaducable.Caption = "Column1"
            Me.columnagrupador1.Caption = "Column1"
            Me.columnagrupador2.Caption = "Column1"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewReporteComprasVistaDTRow() As ReporteComprasVistaDTRow
            Return CType(Me.NewRow,ReporteComprasVistaDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ReporteComprasVistaDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ReporteComprasVistaDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ReporteComprasVistaDTRowChangedEvent) Is Nothing) Then
                RaiseEvent ReporteComprasVistaDTRowChanged(Me, New ReporteComprasVistaDTRowChangeEvent(CType(e.Row,ReporteComprasVistaDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ReporteComprasVistaDTRowChangingEvent) Is Nothing) Then
                RaiseEvent ReporteComprasVistaDTRowChanging(Me, New ReporteComprasVistaDTRowChangeEvent(CType(e.Row,ReporteComprasVistaDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ReporteComprasVistaDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent ReporteComprasVistaDTRowDeleted(Me, New ReporteComprasVistaDTRowChangeEvent(CType(e.Row,ReporteComprasVistaDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ReporteComprasVistaDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent ReporteComprasVistaDTRowDeleting(Me, New ReporteComprasVistaDTRowChangeEvent(CType(e.Row,ReporteComprasVistaDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveReporteComprasVistaDTRow(ByVal row As ReporteComprasVistaDTRow)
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
            attribute2.FixedValue = "ReporteComprasVistaDTDataTable"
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
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ListadoComprasCabRow
        Inherits Global.System.Data.DataRow
        
        Private tableListadoComprasCab As ListadoComprasCabDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableListadoComprasCab = CType(Me.Table,ListadoComprasCabDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioCompra() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoComprasCab.folioCompraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'folioCompra' in table 'ListadoComprasCab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoComprasCab.folioCompraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property documento() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoComprasCab.documentoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'documento' in table 'ListadoComprasCab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoComprasCab.documentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaCompra() As Date
            Get
                Try 
                    Return CType(Me(Me.tableListadoComprasCab.fechaCompraColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaCompra' in table 'ListadoComprasCab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoComprasCab.fechaCompraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProveedor() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableListadoComprasCab.codigoProveedorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoProveedor' in table 'ListadoComprasCab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoComprasCab.codigoProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nombreProveedor() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoComprasCab.nombreProveedorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nombreProveedor' in table 'ListadoComprasCab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoComprasCab.nombreProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioFactura() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoComprasCab.folioFacturaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'folioFactura' in table 'ListadoComprasCab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoComprasCab.folioFacturaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioPedido() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoComprasCab.folioPedidoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'folioPedido' in table 'ListadoComprasCab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoComprasCab.folioPedidoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfolioCompraNull() As Boolean
            Return Me.IsNull(Me.tableListadoComprasCab.folioCompraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfolioCompraNull()
            Me(Me.tableListadoComprasCab.folioCompraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdocumentoNull() As Boolean
            Return Me.IsNull(Me.tableListadoComprasCab.documentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdocumentoNull()
            Me(Me.tableListadoComprasCab.documentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaCompraNull() As Boolean
            Return Me.IsNull(Me.tableListadoComprasCab.fechaCompraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaCompraNull()
            Me(Me.tableListadoComprasCab.fechaCompraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoProveedorNull() As Boolean
            Return Me.IsNull(Me.tableListadoComprasCab.codigoProveedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoProveedorNull()
            Me(Me.tableListadoComprasCab.codigoProveedorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnombreProveedorNull() As Boolean
            Return Me.IsNull(Me.tableListadoComprasCab.nombreProveedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnombreProveedorNull()
            Me(Me.tableListadoComprasCab.nombreProveedorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfolioFacturaNull() As Boolean
            Return Me.IsNull(Me.tableListadoComprasCab.folioFacturaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfolioFacturaNull()
            Me(Me.tableListadoComprasCab.folioFacturaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfolioPedidoNull() As Boolean
            Return Me.IsNull(Me.tableListadoComprasCab.folioPedidoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfolioPedidoNull()
            Me(Me.tableListadoComprasCab.folioPedidoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetListadoComprasDetRows() As ListadoComprasDetRow()
            If (Me.Table.ChildRelations("ListadoComprasCab_ListadoComprasDet") Is Nothing) Then
                Return New ListadoComprasDetRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("ListadoComprasCab_ListadoComprasDet")),ListadoComprasDetRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ListadoComprasDetRow
        Inherits Global.System.Data.DataRow
        
        Private tableListadoComprasDet As ListadoComprasDetDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableListadoComprasDet = CType(Me.Table,ListadoComprasDetDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioCompra() As String
            Get
                Return CType(Me(Me.tableListadoComprasDet.folioCompraColumn),String)
            End Get
            Set
                Me(Me.tableListadoComprasDet.folioCompraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProducto() As Integer
            Get
                Return CType(Me(Me.tableListadoComprasDet.codigoProductoColumn),Integer)
            End Get
            Set
                Me(Me.tableListadoComprasDet.codigoProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                Return CType(Me(Me.tableListadoComprasDet.codigoRelacionadoColumn),String)
            End Get
            Set
                Me(Me.tableListadoComprasDet.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcionProducto() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoComprasDet.descripcionProductoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descripcionProducto' in table 'ListadoComprasDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoComprasDet.descripcionProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cantidadCompra() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableListadoComprasDet.cantidadCompraColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cantidadCompra' in table 'ListadoComprasDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoComprasDet.cantidadCompraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cantidadDevuelta() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableListadoComprasDet.cantidadDevueltaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cantidadDevuelta' in table 'ListadoComprasDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoComprasDet.cantidadDevueltaColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
