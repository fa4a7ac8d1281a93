Option Strict Off
Option Explicit On

Partial Public Class ProductosDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ProductosIntegracionCabDTDataTable
        Inherits Global.System.Data.DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ProductosIntegracionCabDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ProductosIntegracionCabDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ProductosIntegracionCabDTRowChangedEvent) Is Nothing) Then
                RaiseEvent ProductosIntegracionCabDTRowChanged(Me, New ProductosIntegracionCabDTRowChangeEvent(CType(e.Row,ProductosIntegracionCabDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ProductosIntegracionCabDTRowChangingEvent) Is Nothing) Then
                RaiseEvent ProductosIntegracionCabDTRowChanging(Me, New ProductosIntegracionCabDTRowChangeEvent(CType(e.Row,ProductosIntegracionCabDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ProductosIntegracionCabDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent ProductosIntegracionCabDTRowDeleted(Me, New ProductosIntegracionCabDTRowChangeEvent(CType(e.Row,ProductosIntegracionCabDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ProductosIntegracionCabDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent ProductosIntegracionCabDTRowDeleting(Me, New ProductosIntegracionCabDTRowChangeEvent(CType(e.Row,ProductosIntegracionCabDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveProductosIntegracionCabDTRow(ByVal row As ProductosIntegracionCabDTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As ProductosDS = New ProductosDS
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
            attribute2.FixedValue = "ProductosIntegracionCabDTDataTable"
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class ProductosIntegracionBaseDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnseleccionado As Global.System.Data.DataColumn
        
        Private columncodigoRelacionado As Global.System.Data.DataColumn
        
        Private columndescripcionProducto As Global.System.Data.DataColumn
        
        Private columnaplicaIVA As Global.System.Data.DataColumn
        
        Private columnprecioFarmaciaCompra As Global.System.Data.DataColumn
        
        Private columnprecioPublicoVenta As Global.System.Data.DataColumn
        
        Private columndescuento1 As Global.System.Data.DataColumn
        
        Private columnprecioFinalVenta As Global.System.Data.DataColumn
        
        Private columnmargenPrecioFinalVenta As Global.System.Data.DataColumn
        
        Private columndescuento2 As Global.System.Data.DataColumn
        
        Private columnprecioEspecialVenta As Global.System.Data.DataColumn
        
        Private columnmargenPrecioEspecialVenta As Global.System.Data.DataColumn
        
        Private columntipoProducto As Global.System.Data.DataColumn
        
        Private columnseguimiento As Global.System.Data.DataColumn
        
        Private columnactivo As Global.System.Data.DataColumn
        
        Private columndescripcionDepartamento As Global.System.Data.DataColumn
        
        Private columnclaveMensaje As Global.System.Data.DataColumn
        
        Private columnmensaje As Global.System.Data.DataColumn
        
        Private columncaducidad As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ProductosIntegracionBaseDT"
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
        Public ReadOnly Property seleccionadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnseleccionado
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
        Public ReadOnly Property aplicaIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaplicaIVA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property precioFarmaciaCompraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprecioFarmaciaCompra
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property precioPublicoVentaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprecioPublicoVenta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property descuento1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndescuento1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property precioFinalVentaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprecioFinalVenta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property margenPrecioFinalVentaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmargenPrecioFinalVenta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property descuento2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndescuento2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property precioEspecialVentaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprecioEspecialVenta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property margenPrecioEspecialVentaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmargenPrecioEspecialVenta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tipoProductoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipoProducto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property seguimientoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnseguimiento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property activoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnactivo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property descripcionDepartamentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndescripcionDepartamento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property claveMensajeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnclaveMensaje
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mensajeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmensaje
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property caducidadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncaducidad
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ProductosIntegracionBaseDTRow
            Get
                Return CType(Me.Rows(index),ProductosIntegracionBaseDTRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event ProductosIntegracionBaseDTRowChanging As ProductosIntegracionBaseDTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event ProductosIntegracionBaseDTRowChanged As ProductosIntegracionBaseDTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event ProductosIntegracionBaseDTRowDeleting As ProductosIntegracionBaseDTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event ProductosIntegracionBaseDTRowDeleted As ProductosIntegracionBaseDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddProductosIntegracionBaseDTRow(ByVal row As ProductosIntegracionBaseDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddProductosIntegracionBaseDTRow(ByVal seleccionado As Boolean, ByVal codigoRelacionado As String, ByVal descripcionProducto As String, ByVal aplicaIVA As String, ByVal precioFarmaciaCompra As Decimal, ByVal precioPublicoVenta As Decimal, ByVal descuento1 As Decimal, ByVal precioFinalVenta As Decimal, ByVal margenPrecioFinalVenta As Decimal, ByVal descuento2 As Decimal, ByVal precioEspecialVenta As Decimal, ByVal margenPrecioEspecialVenta As Decimal, ByVal tipoProducto As String, ByVal seguimiento As String, ByVal activo As String, ByVal descripcionDepartamento As String, ByVal claveMensaje As String, ByVal mensaje As String, ByVal caducidad As String) As ProductosIntegracionBaseDTRow
            Dim rowProductosIntegracionBaseDTRow As ProductosIntegracionBaseDTRow = CType(Me.NewRow,ProductosIntegracionBaseDTRow)
            Dim columnValuesArray() As Object = New Object() {seleccionado, codigoRelacionado, descripcionProducto, aplicaIVA, precioFarmaciaCompra, precioPublicoVenta, descuento1, precioFinalVenta, margenPrecioFinalVenta, descuento2, precioEspecialVenta, margenPrecioEspecialVenta, tipoProducto, seguimiento, activo, descripcionDepartamento, claveMensaje, mensaje, caducidad}
            rowProductosIntegracionBaseDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowProductosIntegracionBaseDTRow)
            Return rowProductosIntegracionBaseDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ProductosIntegracionBaseDTDataTable = CType(MyBase.Clone,ProductosIntegracionBaseDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ProductosIntegracionBaseDTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnseleccionado = MyBase.Columns("seleccionado")
            Me.columncodigoRelacionado = MyBase.Columns("codigoRelacionado")
            Me.columndescripcionProducto = MyBase.Columns("descripcionProducto")
            Me.columnaplicaIVA = MyBase.Columns("aplicaIVA")
            Me.columnprecioFarmaciaCompra = MyBase.Columns("precioFarmaciaCompra")
            Me.columnprecioPublicoVenta = MyBase.Columns("precioPublicoVenta")
            Me.columndescuento1 = MyBase.Columns("descuento1")
            Me.columnprecioFinalVenta = MyBase.Columns("precioFinalVenta")
            Me.columnmargenPrecioFinalVenta = MyBase.Columns("margenPrecioFinalVenta")
            Me.columndescuento2 = MyBase.Columns("descuento2")
            Me.columnprecioEspecialVenta = MyBase.Columns("precioEspecialVenta")
            Me.columnmargenPrecioEspecialVenta = MyBase.Columns("margenPrecioEspecialVenta")
            Me.columntipoProducto = MyBase.Columns("tipoProducto")
            Me.columnseguimiento = MyBase.Columns("seguimiento")
            Me.columnactivo = MyBase.Columns("activo")
            Me.columndescripcionDepartamento = MyBase.Columns("descripcionDepartamento")
            Me.columnclaveMensaje = MyBase.Columns("claveMensaje")
            Me.columnmensaje = MyBase.Columns("mensaje")
            Me.columncaducidad = MyBase.Columns("caducidad")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnseleccionado = New Global.System.Data.DataColumn("seleccionado", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnseleccionado)
            Me.columncodigoRelacionado = New Global.System.Data.DataColumn("codigoRelacionado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoRelacionado)
            Me.columndescripcionProducto = New Global.System.Data.DataColumn("descripcionProducto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcionProducto)
            Me.columnaplicaIVA = New Global.System.Data.DataColumn("aplicaIVA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnaplicaIVA)
            Me.columnprecioFarmaciaCompra = New Global.System.Data.DataColumn("precioFarmaciaCompra", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprecioFarmaciaCompra)
            Me.columnprecioPublicoVenta = New Global.System.Data.DataColumn("precioPublicoVenta", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprecioPublicoVenta)
            Me.columndescuento1 = New Global.System.Data.DataColumn("descuento1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescuento1)
            Me.columnprecioFinalVenta = New Global.System.Data.DataColumn("precioFinalVenta", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprecioFinalVenta)
            Me.columnmargenPrecioFinalVenta = New Global.System.Data.DataColumn("margenPrecioFinalVenta", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmargenPrecioFinalVenta)
            Me.columndescuento2 = New Global.System.Data.DataColumn("descuento2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescuento2)
            Me.columnprecioEspecialVenta = New Global.System.Data.DataColumn("precioEspecialVenta", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprecioEspecialVenta)
            Me.columnmargenPrecioEspecialVenta = New Global.System.Data.DataColumn("margenPrecioEspecialVenta", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmargenPrecioEspecialVenta)
            Me.columntipoProducto = New Global.System.Data.DataColumn("tipoProducto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipoProducto)
            Me.columnseguimiento = New Global.System.Data.DataColumn("seguimiento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnseguimiento)
            Me.columnactivo = New Global.System.Data.DataColumn("activo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnactivo)
            Me.columndescripcionDepartamento = New Global.System.Data.DataColumn("descripcionDepartamento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcionDepartamento)
            Me.columnclaveMensaje = New Global.System.Data.DataColumn("claveMensaje", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnclaveMensaje)
            Me.columnmensaje = New Global.System.Data.DataColumn("mensaje", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmensaje)
            Me.columncaducidad = New Global.System.Data.DataColumn("caducidad", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncaducidad)
            Me.columncodigoRelacionado.MaxLength = 13
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewProductosIntegracionBaseDTRow() As ProductosIntegracionBaseDTRow
            Return CType(Me.NewRow,ProductosIntegracionBaseDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ProductosIntegracionBaseDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ProductosIntegracionBaseDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ProductosIntegracionBaseDTRowChangedEvent) Is Nothing) Then
                RaiseEvent ProductosIntegracionBaseDTRowChanged(Me, New ProductosIntegracionBaseDTRowChangeEvent(CType(e.Row,ProductosIntegracionBaseDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ProductosIntegracionBaseDTRowChangingEvent) Is Nothing) Then
                RaiseEvent ProductosIntegracionBaseDTRowChanging(Me, New ProductosIntegracionBaseDTRowChangeEvent(CType(e.Row,ProductosIntegracionBaseDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ProductosIntegracionBaseDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent ProductosIntegracionBaseDTRowDeleted(Me, New ProductosIntegracionBaseDTRowChangeEvent(CType(e.Row,ProductosIntegracionBaseDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ProductosIntegracionBaseDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent ProductosIntegracionBaseDTRowDeleting(Me, New ProductosIntegracionBaseDTRowChangeEvent(CType(e.Row,ProductosIntegracionBaseDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveProductosIntegracionBaseDTRow(ByVal row As ProductosIntegracionBaseDTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As ProductosDS = New ProductosDS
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
            attribute2.FixedValue = "ProductosIntegracionBaseDTDataTable"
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
    Partial Public Class ProductosDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableProductosDT As ProductosDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableProductosDT = CType(Me.Table,ProductosDTDataTable)
        End Sub
        
    End Class
    
End Class
