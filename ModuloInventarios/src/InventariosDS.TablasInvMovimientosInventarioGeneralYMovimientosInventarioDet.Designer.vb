Option Strict Off
Option Explicit On

Partial Public Class InventariosDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class invMovimientosInventarioGeneralDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Public Event invMovimientosInventarioGeneralDTRowChanging As invMovimientosInventarioGeneralDTRowChangeEventHandler
        
        Public Event invMovimientosInventarioGeneralDTRowChanged As invMovimientosInventarioGeneralDTRowChangeEventHandler
        
        Public Event invMovimientosInventarioGeneralDTRowDeleting As invMovimientosInventarioGeneralDTRowChangeEventHandler
        
        Public Event invMovimientosInventarioGeneralDTRowDeleted As invMovimientosInventarioGeneralDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As invMovimientosInventarioGeneralDTRow
            Get
                Return CType(Me.Rows(index),invMovimientosInventarioGeneralDTRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddinvMovimientosInventarioGeneralDTRow(ByVal row As invMovimientosInventarioGeneralDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddinvMovimientosInventarioGeneralDTRow( _
                    ByVal folioMovimiento As String,  _
                    ByVal codigoSucursal As Short,  _
                    ByVal codigoProducto As Integer,  _
                    ByVal renglon As Short,  _
                    ByVal fechaMovimiento As Date,  _
                    ByVal codigoTipoMovimiento As Short,  _
                    ByVal referencia As String,  _
                    ByVal codigoRelacionado As String,  _
                    ByVal cantidad As Decimal,  _
                    ByVal unidad As Short,  _
                    ByVal costoUnitario As Double,  _
                    ByVal costoPromedio As Double,  _
                    ByVal codigoUsuario As String) As invMovimientosInventarioGeneralDTRow
            Dim rowinvMovimientosInventarioGeneralDTRow As invMovimientosInventarioGeneralDTRow = CType(Me.NewRow,invMovimientosInventarioGeneralDTRow)
            Dim columnValuesArray() As Object = New Object() {folioMovimiento, codigoSucursal, codigoProducto, renglon, fechaMovimiento, codigoTipoMovimiento, referencia, codigoRelacionado, cantidad, unidad, costoUnitario, costoPromedio, codigoUsuario}
            rowinvMovimientosInventarioGeneralDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowinvMovimientosInventarioGeneralDTRow)
            Return rowinvMovimientosInventarioGeneralDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfolioMovimientocodigoSucursalcodigoProductorenglon(ByVal folioMovimiento As String, ByVal codigoSucursal As Short, ByVal codigoProducto As Integer, ByVal renglon As Short) As invMovimientosInventarioGeneralDTRow
            Return CType(Me.Rows.Find(New Object() {folioMovimiento, codigoSucursal, codigoProducto, renglon}),invMovimientosInventarioGeneralDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As invMovimientosInventarioGeneralDTDataTable = CType(MyBase.Clone,invMovimientosInventarioGeneralDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New invMovimientosInventarioGeneralDTDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfolioMovimiento = MyBase.Columns("folioMovimiento")
            Me.columncodigoSucursal = MyBase.Columns("codigoSucursal")
            Me.columncodigoProducto = MyBase.Columns("codigoProducto")
            Me.columnrenglon = MyBase.Columns("renglon")
            Me.columnfechaMovimiento = MyBase.Columns("fechaMovimiento")
            Me.columncodigoTipoMovimiento = MyBase.Columns("codigoTipoMovimiento")
            Me.columnreferencia = MyBase.Columns("referencia")
            Me.columncodigoRelacionado = MyBase.Columns("codigoRelacionado")
            Me.columncantidad = MyBase.Columns("cantidad")
            Me.columnunidad = MyBase.Columns("unidad")
            Me.columncostoUnitario = MyBase.Columns("costoUnitario")
            Me.columncostoPromedio = MyBase.Columns("costoPromedio")
            Me.columncodigoUsuario = MyBase.Columns("codigoUsuario")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfolioMovimiento = New Global.System.Data.DataColumn("folioMovimiento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioMovimiento)
            Me.columncodigoSucursal = New Global.System.Data.DataColumn("codigoSucursal", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoSucursal)
            Me.columncodigoProducto = New Global.System.Data.DataColumn("codigoProducto", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoProducto)
            Me.columnrenglon = New Global.System.Data.DataColumn("renglon", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrenglon)
            Me.columnfechaMovimiento = New Global.System.Data.DataColumn("fechaMovimiento", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfechaMovimiento)
            Me.columncodigoTipoMovimiento = New Global.System.Data.DataColumn("codigoTipoMovimiento", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoTipoMovimiento)
            Me.columnreferencia = New Global.System.Data.DataColumn("referencia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnreferencia)
            Me.columncodigoRelacionado = New Global.System.Data.DataColumn("codigoRelacionado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoRelacionado)
            Me.columncantidad = New Global.System.Data.DataColumn("cantidad", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidad)
            Me.columnunidad = New Global.System.Data.DataColumn("unidad", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnunidad)
            Me.columncostoUnitario = New Global.System.Data.DataColumn("costoUnitario", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncostoUnitario)
            Me.columncostoPromedio = New Global.System.Data.DataColumn("costoPromedio", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncostoPromedio)
            Me.columncodigoUsuario = New Global.System.Data.DataColumn("codigoUsuario", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoUsuario)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfolioMovimiento, Me.columncodigoSucursal, Me.columncodigoProducto, Me.columnrenglon}, true))
            Me.columnfolioMovimiento.AllowDBNull = false
            Me.columnfolioMovimiento.MaxLength = 10
            Me.columncodigoSucursal.AllowDBNull = false
            Me.columncodigoProducto.AllowDBNull = false
            Me.columnrenglon.AllowDBNull = false
            Me.columnreferencia.MaxLength = 10
            Me.columncodigoRelacionado.MaxLength = 13
            Me.columncodigoUsuario.MaxLength = 5
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewinvMovimientosInventarioGeneralDTRow() As invMovimientosInventarioGeneralDTRow
            Return CType(Me.NewRow,invMovimientosInventarioGeneralDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New invMovimientosInventarioGeneralDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(invMovimientosInventarioGeneralDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.invMovimientosInventarioGeneralDTRowChangedEvent) Is Nothing) Then
                RaiseEvent invMovimientosInventarioGeneralDTRowChanged(Me, New invMovimientosInventarioGeneralDTRowChangeEvent(CType(e.Row,invMovimientosInventarioGeneralDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.invMovimientosInventarioGeneralDTRowChangingEvent) Is Nothing) Then
                RaiseEvent invMovimientosInventarioGeneralDTRowChanging(Me, New invMovimientosInventarioGeneralDTRowChangeEvent(CType(e.Row,invMovimientosInventarioGeneralDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.invMovimientosInventarioGeneralDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent invMovimientosInventarioGeneralDTRowDeleted(Me, New invMovimientosInventarioGeneralDTRowChangeEvent(CType(e.Row,invMovimientosInventarioGeneralDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.invMovimientosInventarioGeneralDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent invMovimientosInventarioGeneralDTRowDeleting(Me, New invMovimientosInventarioGeneralDTRowChangeEvent(CType(e.Row,invMovimientosInventarioGeneralDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveinvMovimientosInventarioGeneralDTRow(ByVal row As invMovimientosInventarioGeneralDTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As InventariosDS = New InventariosDS()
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
            attribute2.FixedValue = "invMovimientosInventarioGeneralDTDataTable"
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
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class MovimientosInventarioDetDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columncodigoProducto As Global.System.Data.DataColumn
        
        Private columncodigoRelacionado As Global.System.Data.DataColumn
        
        Private columnrenglon As Global.System.Data.DataColumn
        
        Private columncantidad As Global.System.Data.DataColumn
        
        Private columncostoUnitario As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "MovimientosInventarioDetDT"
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
        Public ReadOnly Property renglonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrenglon
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cantidadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncantidad
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property costoUnitarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncostoUnitario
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As MovimientosInventarioDetDTRow
            Get
                Return CType(Me.Rows(index),MovimientosInventarioDetDTRow)
            End Get
        End Property
        
        Public Event MovimientosInventarioDetDTRowChanging As MovimientosInventarioDetDTRowChangeEventHandler
        
        Public Event MovimientosInventarioDetDTRowChanged As MovimientosInventarioDetDTRowChangeEventHandler
        
        Public Event MovimientosInventarioDetDTRowDeleting As MovimientosInventarioDetDTRowChangeEventHandler
        
        Public Event MovimientosInventarioDetDTRowDeleted As MovimientosInventarioDetDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddMovimientosInventarioDetDTRow(ByVal row As MovimientosInventarioDetDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddMovimientosInventarioDetDTRow(ByVal codigoProducto As Integer, ByVal codigoRelacionado As String, ByVal renglon As Short, ByVal cantidad As Double, ByVal costoUnitario As Double) As MovimientosInventarioDetDTRow
            Dim rowMovimientosInventarioDetDTRow As MovimientosInventarioDetDTRow = CType(Me.NewRow,MovimientosInventarioDetDTRow)
            Dim columnValuesArray() As Object = New Object() {codigoProducto, codigoRelacionado, renglon, cantidad, costoUnitario}
            rowMovimientosInventarioDetDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowMovimientosInventarioDetDTRow)
            Return rowMovimientosInventarioDetDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MovimientosInventarioDetDTDataTable = CType(MyBase.Clone,MovimientosInventarioDetDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MovimientosInventarioDetDTDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncodigoProducto = MyBase.Columns("codigoProducto")
            Me.columncodigoRelacionado = MyBase.Columns("codigoRelacionado")
            Me.columnrenglon = MyBase.Columns("renglon")
            Me.columncantidad = MyBase.Columns("cantidad")
            Me.columncostoUnitario = MyBase.Columns("costoUnitario")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columncodigoProducto = New Global.System.Data.DataColumn("codigoProducto", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoProducto)
            Me.columncodigoRelacionado = New Global.System.Data.DataColumn("codigoRelacionado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoRelacionado)
            Me.columnrenglon = New Global.System.Data.DataColumn("renglon", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrenglon)
            Me.columncantidad = New Global.System.Data.DataColumn("cantidad", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidad)
            Me.columncostoUnitario = New Global.System.Data.DataColumn("costoUnitario", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncostoUnitario)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewMovimientosInventarioDetDTRow() As MovimientosInventarioDetDTRow
            Return CType(Me.NewRow,MovimientosInventarioDetDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MovimientosInventarioDetDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MovimientosInventarioDetDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MovimientosInventarioDetDTRowChangedEvent) Is Nothing) Then
                RaiseEvent MovimientosInventarioDetDTRowChanged(Me, New MovimientosInventarioDetDTRowChangeEvent(CType(e.Row,MovimientosInventarioDetDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MovimientosInventarioDetDTRowChangingEvent) Is Nothing) Then
                RaiseEvent MovimientosInventarioDetDTRowChanging(Me, New MovimientosInventarioDetDTRowChangeEvent(CType(e.Row,MovimientosInventarioDetDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MovimientosInventarioDetDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent MovimientosInventarioDetDTRowDeleted(Me, New MovimientosInventarioDetDTRowChangeEvent(CType(e.Row,MovimientosInventarioDetDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MovimientosInventarioDetDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent MovimientosInventarioDetDTRowDeleting(Me, New MovimientosInventarioDetDTRowChangeEvent(CType(e.Row,MovimientosInventarioDetDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveMovimientosInventarioDetDTRow(ByVal row As MovimientosInventarioDetDTRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
