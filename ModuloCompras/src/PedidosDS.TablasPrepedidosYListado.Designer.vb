Option Strict Off
Option Explicit On

Partial Public Class PedidosDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PrepedidosDTDataTable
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
        Public ReadOnly Property fechaPrepedidoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfechaPrepedido
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tipoPedidoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipoPedido
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoProveedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoProveedor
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
        Public ReadOnly Property cantidadPedidaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncantidadPedida
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cantidadPedidaConCargoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncantidadPedidaConCargo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cantidadPedidaSinCargoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncantidadPedidaSinCargo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property precioFarmaciaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprecioFarmacia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property porcentajeOfertaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnporcentajeOferta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property porcentajeFinancieroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnporcentajeFinanciero
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tipoPrecioOfertaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipoPrecioOferta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property porcentajeBonificacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnporcentajeBonificacion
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As PrepedidosDTRow
            Get
                Return CType(Me.Rows(index),PrepedidosDTRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddPrepedidosDTRow(ByVal row As PrepedidosDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddPrepedidosDTRow( _
                    ByVal fechaPrepedido As Date,  _
                    ByVal tipoPedido As String,  _
                    ByVal codigoProveedor As Integer,  _
                    ByVal codigoProducto As Integer,  _
                    ByVal codigoRelacionado As String,  _
                    ByVal cantidadPedida As Decimal,  _
                    ByVal cantidadPedidaConCargo As Decimal,  _
                    ByVal cantidadPedidaSinCargo As Decimal,  _
                    ByVal precioFarmacia As Decimal,  _
                    ByVal porcentajeOferta As Decimal,  _
                    ByVal porcentajeFinanciero As Decimal,  _
                    ByVal tipoPrecioOferta As String,  _
                    ByVal porcentajeBonificacion As Double) As PrepedidosDTRow
            Dim rowPrepedidosDTRow As PrepedidosDTRow = CType(Me.NewRow,PrepedidosDTRow)
            Dim columnValuesArray() As Object = New Object() {fechaPrepedido, tipoPedido, codigoProveedor, codigoProducto, Nothing, codigoRelacionado, cantidadPedida, cantidadPedidaConCargo, cantidadPedidaSinCargo, precioFarmacia, porcentajeOferta, porcentajeFinanciero, tipoPrecioOferta, porcentajeBonificacion}
            rowPrepedidosDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPrepedidosDTRow)
            Return rowPrepedidosDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfechaPrepedidotipoPedidocodigoProveedorcodigoProductorenglon( _
                    ByVal fechaPrepedido As Date,  _
                    ByVal tipoPedido As String,  _
                    ByVal codigoProveedor As Integer,  _
                    ByVal codigoProducto As Integer,  _
                    ByVal renglon As Integer) As PrepedidosDTRow
            Return CType(Me.Rows.Find(New Object() {fechaPrepedido, tipoPedido, codigoProveedor, codigoProducto, renglon}),PrepedidosDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PrepedidosDTDataTable = CType(MyBase.Clone,PrepedidosDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PrepedidosDTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfechaPrepedido = MyBase.Columns("fechaPrepedido")
            Me.columntipoPedido = MyBase.Columns("tipoPedido")
            Me.columncodigoProveedor = MyBase.Columns("codigoProveedor")
            Me.columncodigoProducto = MyBase.Columns("codigoProducto")
            Me.columnrenglon = MyBase.Columns("renglon")
            Me.columncodigoRelacionado = MyBase.Columns("codigoRelacionado")
            Me.columncantidadPedida = MyBase.Columns("cantidadPedida")
            Me.columncantidadPedidaConCargo = MyBase.Columns("cantidadPedidaConCargo")
            Me.columncantidadPedidaSinCargo = MyBase.Columns("cantidadPedidaSinCargo")
            Me.columnprecioFarmacia = MyBase.Columns("precioFarmacia")
            Me.columnporcentajeOferta = MyBase.Columns("porcentajeOferta")
            Me.columnporcentajeFinanciero = MyBase.Columns("porcentajeFinanciero")
            Me.columntipoPrecioOferta = MyBase.Columns("tipoPrecioOferta")
            Me.columnporcentajeBonificacion = MyBase.Columns("porcentajeBonificacion")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfechaPrepedido = New Global.System.Data.DataColumn("fechaPrepedido", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfechaPrepedido)
            Me.columntipoPedido = New Global.System.Data.DataColumn("tipoPedido", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipoPedido)
            Me.columncodigoProveedor = New Global.System.Data.DataColumn("codigoProveedor", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoProveedor)
            Me.columncodigoProducto = New Global.System.Data.DataColumn("codigoProducto", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoProducto)
            Me.columnrenglon = New Global.System.Data.DataColumn("renglon", GetType(Global.System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrenglon)
            Me.columncodigoRelacionado = New Global.System.Data.DataColumn("codigoRelacionado", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoRelacionado)
            Me.columncantidadPedida = New Global.System.Data.DataColumn("cantidadPedida", GetType(Global.System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidadPedida)
            Me.columncantidadPedidaConCargo = New Global.System.Data.DataColumn("cantidadPedidaConCargo", GetType(Global.System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidadPedidaConCargo)
            Me.columncantidadPedidaSinCargo = New Global.System.Data.DataColumn("cantidadPedidaSinCargo", GetType(Global.System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidadPedidaSinCargo)
            Me.columnprecioFarmacia = New Global.System.Data.DataColumn("precioFarmacia", GetType(Global.System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprecioFarmacia)
            Me.columnporcentajeOferta = New Global.System.Data.DataColumn("porcentajeOferta", GetType(Global.System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnporcentajeOferta)
            Me.columnporcentajeFinanciero = New Global.System.Data.DataColumn("porcentajeFinanciero", GetType(Global.System.Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnporcentajeFinanciero)
            Me.columntipoPrecioOferta = New Global.System.Data.DataColumn("tipoPrecioOferta", GetType(Global.System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipoPrecioOferta)
            Me.columnporcentajeBonificacion = New Global.System.Data.DataColumn("porcentajeBonificacion", GetType(Global.System.Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnporcentajeBonificacion)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfechaPrepedido, Me.columntipoPedido, Me.columncodigoProveedor, Me.columncodigoProducto, Me.columnrenglon}, true))
            Me.columnfechaPrepedido.AllowDBNull = false
            Me.columntipoPedido.AllowDBNull = false
            Me.columntipoPedido.MaxLength = 1
            Me.columncodigoProveedor.AllowDBNull = false
            Me.columncodigoProducto.AllowDBNull = false
            Me.columnrenglon.AutoIncrement = true
            Me.columnrenglon.AllowDBNull = false
            Me.columnrenglon.ReadOnly = true
            Me.columncodigoRelacionado.AllowDBNull = false
            Me.columncodigoRelacionado.MaxLength = 13
            Me.columncantidadPedida.AllowDBNull = false
            Me.columncantidadPedidaConCargo.AllowDBNull = false
            Me.columncantidadPedidaSinCargo.AllowDBNull = false
            Me.columnprecioFarmacia.AllowDBNull = false
            Me.columnporcentajeOferta.AllowDBNull = false
            Me.columnporcentajeFinanciero.AllowDBNull = false
            Me.columntipoPrecioOferta.AllowDBNull = false
            Me.columntipoPrecioOferta.MaxLength = 1
            Me.ExtendedProperties.Add("Generator_RowClassName", "PrepedidosDTRow")
            Me.ExtendedProperties.Add("Generator_RowEvArgName", "PrepedidosDTRowChangeEvent")
            Me.ExtendedProperties.Add("Generator_RowEvHandlerName", "PrepedidosDTRowChangeEventHandler")
            Me.ExtendedProperties.Add("Generator_TableClassName", "PrepedidosDTDataTable")
            Me.ExtendedProperties.Add("Generator_TablePropName", "PrepedidosDT")
            Me.ExtendedProperties.Add("Generator_TableVarName", "tablePrepedidosDT")
            Me.ExtendedProperties.Add("Generator_UserTableName", "PrePedidosDT")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewPrepedidosDTRow() As PrepedidosDTRow
            Return CType(Me.NewRow,PrepedidosDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PrepedidosDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PrepedidosDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.PrepedidosDTRowChangedEvent) Is Nothing) Then
                RaiseEvent PrepedidosDTRowChanged(Me, New PrepedidosDTRowChangeEvent(CType(e.Row,PrepedidosDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.PrepedidosDTRowChangingEvent) Is Nothing) Then
                RaiseEvent PrepedidosDTRowChanging(Me, New PrepedidosDTRowChangeEvent(CType(e.Row,PrepedidosDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.PrepedidosDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent PrepedidosDTRowDeleted(Me, New PrepedidosDTRowChangeEvent(CType(e.Row,PrepedidosDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.PrepedidosDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent PrepedidosDTRowDeleting(Me, New PrepedidosDTRowChangeEvent(CType(e.Row,PrepedidosDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovePrepedidosDTRow(ByVal row As PrepedidosDTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As PedidosDS = New PedidosDS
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
            attribute2.FixedValue = "PrepedidosDTDataTable"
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
    Partial Public Class ListadoDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfolioPedido As Global.System.Data.DataColumn
        
        Private columncodigoSucursal As Global.System.Data.DataColumn
        
        Private columncodigoProveedor As Global.System.Data.DataColumn
        
        Private columnfechaPedido As Global.System.Data.DataColumn
        
        Private columnnombreProveedor As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ListadoDT"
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
        Public ReadOnly Property folioPedidoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfolioPedido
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
        Public ReadOnly Property fechaPedidoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfechaPedido
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nombreProveedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnombreProveedor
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ListadoDTRow
            Get
                Return CType(Me.Rows(index),ListadoDTRow)
            End Get
        End Property
        
        Public Event ListadoDTRowChanging As ListadoDTRowChangeEventHandler
        
        Public Event ListadoDTRowChanged As ListadoDTRowChangeEventHandler
        
        Public Event ListadoDTRowDeleting As ListadoDTRowChangeEventHandler
        
        Public Event ListadoDTRowDeleted As ListadoDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddListadoDTRow(ByVal row As ListadoDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddListadoDTRow(ByVal folioPedido As String, ByVal codigoSucursal As Integer, ByVal codigoProveedor As Integer, ByVal fechaPedido As Date, ByVal nombreProveedor As String) As ListadoDTRow
            Dim rowListadoDTRow As ListadoDTRow = CType(Me.NewRow,ListadoDTRow)
            Dim columnValuesArray() As Object = New Object() {folioPedido, codigoSucursal, codigoProveedor, fechaPedido, nombreProveedor}
            rowListadoDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowListadoDTRow)
            Return rowListadoDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfolioPedidocodigoSucursal(ByVal folioPedido As String, ByVal codigoSucursal As Integer) As ListadoDTRow
            Return CType(Me.Rows.Find(New Object() {folioPedido, codigoSucursal}),ListadoDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ListadoDTDataTable = CType(MyBase.Clone,ListadoDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ListadoDTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfolioPedido = MyBase.Columns("folioPedido")
            Me.columncodigoSucursal = MyBase.Columns("codigoSucursal")
            Me.columncodigoProveedor = MyBase.Columns("codigoProveedor")
            Me.columnfechaPedido = MyBase.Columns("fechaPedido")
            Me.columnnombreProveedor = MyBase.Columns("nombreProveedor")
        End Sub
        
    End Class
    
End Class
