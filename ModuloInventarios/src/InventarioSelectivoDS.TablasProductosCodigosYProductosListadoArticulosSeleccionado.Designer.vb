Option Strict Off
Option Explicit On

Partial Public Class InventarioSelectivoDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ProductosCodigosDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ProductosCodigosDTRow
            Get
                Return CType(Me.Rows(index),ProductosCodigosDTRow)
            End Get
        End Property
        
        Public Event ProductosCodigosDTRowChanging As ProductosCodigosDTRowChangeEventHandler
        
        Public Event ProductosCodigosDTRowChanged As ProductosCodigosDTRowChangeEventHandler
        
        Public Event ProductosCodigosDTRowDeleting As ProductosCodigosDTRowChangeEventHandler
        
        Public Event ProductosCodigosDTRowDeleted As ProductosCodigosDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddProductosCodigosDTRow(ByVal row As ProductosCodigosDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddProductosCodigosDTRow(ByVal codigoProducto As Integer, ByVal codigoRelacionado As String, ByVal renglon As Short, ByVal unidad As Short, ByVal codigoPedido As Boolean) As ProductosCodigosDTRow
            Dim rowProductosCodigosDTRow As ProductosCodigosDTRow = CType(Me.NewRow,ProductosCodigosDTRow)
            Dim columnValuesArray() As Object = New Object() {codigoProducto, codigoRelacionado, renglon, unidad, codigoPedido}
            rowProductosCodigosDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowProductosCodigosDTRow)
            Return rowProductosCodigosDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBycodigoProductocodigoRelacionado(ByVal codigoProducto As Integer, ByVal codigoRelacionado As String) As ProductosCodigosDTRow
            Return CType(Me.Rows.Find(New Object() {codigoProducto, codigoRelacionado}),ProductosCodigosDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ProductosCodigosDTDataTable = CType(MyBase.Clone,ProductosCodigosDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ProductosCodigosDTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncodigoProducto = MyBase.Columns("codigoProducto")
            Me.columncodigoRelacionado = MyBase.Columns("codigoRelacionado")
            Me.columnrenglon = MyBase.Columns("renglon")
            Me.columnunidad = MyBase.Columns("unidad")
            Me.columncodigoPedido = MyBase.Columns("codigoPedido")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columncodigoProducto = New Global.System.Data.DataColumn("codigoProducto", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoProducto)
            Me.columncodigoRelacionado = New Global.System.Data.DataColumn("codigoRelacionado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoRelacionado)
            Me.columnrenglon = New Global.System.Data.DataColumn("renglon", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrenglon)
            Me.columnunidad = New Global.System.Data.DataColumn("unidad", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnunidad)
            Me.columncodigoPedido = New Global.System.Data.DataColumn("codigoPedido", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoPedido)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columncodigoProducto, Me.columncodigoRelacionado}, true))
            Me.columncodigoProducto.AllowDBNull = false
            Me.columncodigoRelacionado.AllowDBNull = false
            Me.columncodigoRelacionado.MaxLength = 13
            Me.columnrenglon.AllowDBNull = false
            Me.columnunidad.AllowDBNull = false
            Me.columncodigoPedido.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewProductosCodigosDTRow() As ProductosCodigosDTRow
            Return CType(Me.NewRow,ProductosCodigosDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ProductosCodigosDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ProductosCodigosDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ProductosCodigosDTRowChangedEvent) Is Nothing) Then
                RaiseEvent ProductosCodigosDTRowChanged(Me, New ProductosCodigosDTRowChangeEvent(CType(e.Row,ProductosCodigosDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ProductosCodigosDTRowChangingEvent) Is Nothing) Then
                RaiseEvent ProductosCodigosDTRowChanging(Me, New ProductosCodigosDTRowChangeEvent(CType(e.Row,ProductosCodigosDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ProductosCodigosDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent ProductosCodigosDTRowDeleted(Me, New ProductosCodigosDTRowChangeEvent(CType(e.Row,ProductosCodigosDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ProductosCodigosDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent ProductosCodigosDTRowDeleting(Me, New ProductosCodigosDTRowChangeEvent(CType(e.Row,ProductosCodigosDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveProductosCodigosDTRow(ByVal row As ProductosCodigosDTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As InventarioSelectivoDS = New InventarioSelectivoDS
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
            attribute2.FixedValue = "ProductosCodigosDTDataTable"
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
    Partial Public Class productosListadoArticulosSeleccionadoDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columncodigoProducto As Global.System.Data.DataColumn
        
        Private columncodigoRelacionado As Global.System.Data.DataColumn
        
        Private columndescripcionProducto As Global.System.Data.DataColumn
        
        Private columnubicacionInventario As Global.System.Data.DataColumn
        
        Private columnexistenciaFisica As Global.System.Data.DataColumn
        
        Private columnCapturaAbortada As Global.System.Data.DataColumn
        
        Private columnNoLeido As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "productosListadoArticulosSeleccionadoDT"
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
        Public ReadOnly Property ubicacionInventarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnubicacionInventario
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property existenciaFisicaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexistenciaFisica
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CapturaAbortadaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCapturaAbortada
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NoLeidoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNoLeido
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As productosListadoArticulosSeleccionadoDTRow
            Get
                Return CType(Me.Rows(index),productosListadoArticulosSeleccionadoDTRow)
            End Get
        End Property
        
        Public Event productosListadoArticulosSeleccionadoDTRowChanging As productosListadoArticulosSeleccionadoDTRowChangeEventHandler
        
        Public Event productosListadoArticulosSeleccionadoDTRowChanged As productosListadoArticulosSeleccionadoDTRowChangeEventHandler
        
        Public Event productosListadoArticulosSeleccionadoDTRowDeleting As productosListadoArticulosSeleccionadoDTRowChangeEventHandler
        
        Public Event productosListadoArticulosSeleccionadoDTRowDeleted As productosListadoArticulosSeleccionadoDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddproductosListadoArticulosSeleccionadoDTRow(ByVal row As productosListadoArticulosSeleccionadoDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddproductosListadoArticulosSeleccionadoDTRow(ByVal codigoProducto As Integer, ByVal codigoRelacionado As String, ByVal descripcionProducto As String, ByVal ubicacionInventario As String, ByVal existenciaFisica As Decimal, ByVal CapturaAbortada As Boolean, ByVal NoLeido As Boolean) As productosListadoArticulosSeleccionadoDTRow
            Dim rowproductosListadoArticulosSeleccionadoDTRow As productosListadoArticulosSeleccionadoDTRow = CType(Me.NewRow,productosListadoArticulosSeleccionadoDTRow)
            Dim columnValuesArray() As Object = New Object() {codigoProducto, codigoRelacionado, descripcionProducto, ubicacionInventario, existenciaFisica, CapturaAbortada, NoLeido}
            rowproductosListadoArticulosSeleccionadoDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowproductosListadoArticulosSeleccionadoDTRow)
            Return rowproductosListadoArticulosSeleccionadoDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As productosListadoArticulosSeleccionadoDTDataTable = CType(MyBase.Clone,productosListadoArticulosSeleccionadoDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New productosListadoArticulosSeleccionadoDTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncodigoProducto = MyBase.Columns("codigoProducto")
            Me.columncodigoRelacionado = MyBase.Columns("codigoRelacionado")
            Me.columndescripcionProducto = MyBase.Columns("descripcionProducto")
            Me.columnubicacionInventario = MyBase.Columns("ubicacionInventario")
            Me.columnexistenciaFisica = MyBase.Columns("existenciaFisica")
            Me.columnCapturaAbortada = MyBase.Columns("CapturaAbortada")
            Me.columnNoLeido = MyBase.Columns("NoLeido")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columncodigoProducto = New Global.System.Data.DataColumn("codigoProducto", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoProducto)
            Me.columncodigoRelacionado = New Global.System.Data.DataColumn("codigoRelacionado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoRelacionado)
            Me.columndescripcionProducto = New Global.System.Data.DataColumn("descripcionProducto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcionProducto)
            Me.columnubicacionInventario = New Global.System.Data.DataColumn("ubicacionInventario", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnubicacionInventario)
            Me.columnexistenciaFisica = New Global.System.Data.DataColumn("existenciaFisica", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexistenciaFisica)
            Me.columnCapturaAbortada = New Global.System.Data.DataColumn("CapturaAbortada", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCapturaAbortada)
            Me.columnNoLeido = New Global.System.Data.DataColumn("NoLeido", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoLeido)
            Me.columncodigoProducto.DefaultValue = CType(0,Integer)
            Me.columncodigoRelacionado.DefaultValue = CType(" ",String)
            Me.columncodigoRelacionado.MaxLength = 13
            Me.columndescripcionProducto.DefaultValue = CType(" ",String)
            Me.columndescripcionProducto.MaxLength = 100
            Me.columnubicacionInventario.MaxLength = 10
            Me.columnCapturaAbortada.DefaultValue = CType(false,Boolean)
            Me.columnNoLeido.DefaultValue = CType(true,Boolean)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewproductosListadoArticulosSeleccionadoDTRow() As productosListadoArticulosSeleccionadoDTRow
            Return CType(Me.NewRow,productosListadoArticulosSeleccionadoDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New productosListadoArticulosSeleccionadoDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(productosListadoArticulosSeleccionadoDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.productosListadoArticulosSeleccionadoDTRowChangedEvent) Is Nothing) Then
                RaiseEvent productosListadoArticulosSeleccionadoDTRowChanged(Me, New productosListadoArticulosSeleccionadoDTRowChangeEvent(CType(e.Row,productosListadoArticulosSeleccionadoDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.productosListadoArticulosSeleccionadoDTRowChangingEvent) Is Nothing) Then
                RaiseEvent productosListadoArticulosSeleccionadoDTRowChanging(Me, New productosListadoArticulosSeleccionadoDTRowChangeEvent(CType(e.Row,productosListadoArticulosSeleccionadoDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.productosListadoArticulosSeleccionadoDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent productosListadoArticulosSeleccionadoDTRowDeleted(Me, New productosListadoArticulosSeleccionadoDTRowChangeEvent(CType(e.Row,productosListadoArticulosSeleccionadoDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.productosListadoArticulosSeleccionadoDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent productosListadoArticulosSeleccionadoDTRowDeleting(Me, New productosListadoArticulosSeleccionadoDTRowChangeEvent(CType(e.Row,productosListadoArticulosSeleccionadoDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveproductosListadoArticulosSeleccionadoDTRow(ByVal row As productosListadoArticulosSeleccionadoDTRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
