Option Strict Off
Option Explicit On

Partial Public Class InventariosDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class invElectronicoDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            Me.New(false)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "invElectronicoDT"
            Me.BeginInit
            Me.InitClass
            If (initExpressions = true) Then
                Me.InitExpressions
            End If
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
        Public ReadOnly Property descripcionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndescripcion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoRelacionadoAnteriorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoRelacionadoAnterior
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoRelacionadoSiguienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoRelacionadoSiguiente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ubicacionInventarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnubicacionInventario
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property existenciaTeoricaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexistenciaTeorica
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property existenciaFisicaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexistenciaFisica
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property diferenciaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndiferencia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property unidadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnunidad
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property costoUnitarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncostoUnitario
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property capturaAbortadaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncapturaAbortada
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property arregladoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnarreglado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property precioFinalVentaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprecioFinalVenta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporte
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ValorAnteriorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValorAnterior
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As invElectronicoDTRow
            Get
                Return CType(Me.Rows(index),invElectronicoDTRow)
            End Get
        End Property
        
        Public Event invElectronicoDTRowChanging As invElectronicoDTRowChangeEventHandler
        
        Public Event invElectronicoDTRowChanged As invElectronicoDTRowChangeEventHandler
        
        Public Event invElectronicoDTRowDeleting As invElectronicoDTRowChangeEventHandler
        
        Public Event invElectronicoDTRowDeleted As invElectronicoDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddinvElectronicoDTRow(ByVal row As invElectronicoDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddinvElectronicoDTRow(ByVal codigoProducto As Integer, ByVal renglon As Integer, ByVal codigoRelacionado As String, ByVal descripcion As String, ByVal codigoRelacionadoAnterior As String, ByVal codigoRelacionadoSiguiente As String, ByVal ubicacionInventario As String, ByVal existenciaTeorica As Double, ByVal existenciaFisica As Double, ByVal diferencia As Double, ByVal unidad As Integer, ByVal costoUnitario As Double, ByVal capturaAbortada As Boolean, ByVal arreglado As Boolean, ByVal precioFinalVenta As String, ByVal importe As Double, ByVal ValorAnterior As String) As invElectronicoDTRow
            Dim rowinvElectronicoDTRow As invElectronicoDTRow = CType(Me.NewRow,invElectronicoDTRow)
            Dim columnValuesArray() As Object = New Object() {codigoProducto, renglon, codigoRelacionado, descripcion, codigoRelacionadoAnterior, codigoRelacionadoSiguiente, ubicacionInventario, existenciaTeorica, existenciaFisica, diferencia, unidad, costoUnitario, capturaAbortada, arreglado, precioFinalVenta, importe, ValorAnterior}
            rowinvElectronicoDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowinvElectronicoDTRow)
            Return rowinvElectronicoDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddinvElectronicoDTRow(ByVal codigoProducto As Integer, ByVal renglon As Integer, ByVal codigoRelacionado As String, ByVal descripcion As String, ByVal codigoRelacionadoAnterior As String, ByVal codigoRelacionadoSiguiente As String, ByVal ubicacionInventario As String, ByVal existenciaTeorica As Double, ByVal existenciaFisica As Double, ByVal unidad As Integer, ByVal costoUnitario As Double, ByVal capturaAbortada As Boolean, ByVal arreglado As Boolean, ByVal precioFinalVenta As String, ByVal ValorAnterior As String) As invElectronicoDTRow
            Dim rowinvElectronicoDTRow As invElectronicoDTRow = CType(Me.NewRow,invElectronicoDTRow)
            Dim columnValuesArray() As Object = New Object() {codigoProducto, renglon, codigoRelacionado, descripcion, codigoRelacionadoAnterior, codigoRelacionadoSiguiente, ubicacionInventario, existenciaTeorica, existenciaFisica, Nothing, unidad, costoUnitario, capturaAbortada, arreglado, precioFinalVenta, Nothing, ValorAnterior}
            rowinvElectronicoDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowinvElectronicoDTRow)
            Return rowinvElectronicoDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As invElectronicoDTDataTable = CType(MyBase.Clone,invElectronicoDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New invElectronicoDTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncodigoProducto = MyBase.Columns("codigoProducto")
            Me.columnrenglon = MyBase.Columns("renglon")
            Me.columncodigoRelacionado = MyBase.Columns("codigoRelacionado")
            Me.columndescripcion = MyBase.Columns("descripcion")
            Me.columncodigoRelacionadoAnterior = MyBase.Columns("codigoRelacionadoAnterior")
            Me.columncodigoRelacionadoSiguiente = MyBase.Columns("codigoRelacionadoSiguiente")
            Me.columnubicacionInventario = MyBase.Columns("ubicacionInventario")
            Me.columnexistenciaTeorica = MyBase.Columns("existenciaTeorica")
            Me.columnexistenciaFisica = MyBase.Columns("existenciaFisica")
            Me.columndiferencia = MyBase.Columns("diferencia")
            Me.columnunidad = MyBase.Columns("unidad")
            Me.columncostoUnitario = MyBase.Columns("costoUnitario")
            Me.columncapturaAbortada = MyBase.Columns("capturaAbortada")
            Me.columnarreglado = MyBase.Columns("arreglado")
            Me.columnprecioFinalVenta = MyBase.Columns("precioFinalVenta")
            Me.columnimporte = MyBase.Columns("importe")
            Me.columnValorAnterior = MyBase.Columns("ValorAnterior")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columncodigoProducto = New Global.System.Data.DataColumn("codigoProducto", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoProducto)
            Me.columnrenglon = New Global.System.Data.DataColumn("renglon", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrenglon)
            Me.columncodigoRelacionado = New Global.System.Data.DataColumn("codigoRelacionado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoRelacionado)
            Me.columndescripcion = New Global.System.Data.DataColumn("descripcion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcion)
            Me.columncodigoRelacionadoAnterior = New Global.System.Data.DataColumn("codigoRelacionadoAnterior", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoRelacionadoAnterior)
            Me.columncodigoRelacionadoSiguiente = New Global.System.Data.DataColumn("codigoRelacionadoSiguiente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoRelacionadoSiguiente)
            Me.columnubicacionInventario = New Global.System.Data.DataColumn("ubicacionInventario", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnubicacionInventario)
            Me.columnexistenciaTeorica = New Global.System.Data.DataColumn("existenciaTeorica", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexistenciaTeorica)
            Me.columnexistenciaFisica = New Global.System.Data.DataColumn("existenciaFisica", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexistenciaFisica)
            Me.columndiferencia = New Global.System.Data.DataColumn("diferencia", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndiferencia)
            Me.columnunidad = New Global.System.Data.DataColumn("unidad", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnunidad)
            Me.columncostoUnitario = New Global.System.Data.DataColumn("costoUnitario", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncostoUnitario)
            Me.columncapturaAbortada = New Global.System.Data.DataColumn("capturaAbortada", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncapturaAbortada)
            Me.columnarreglado = New Global.System.Data.DataColumn("arreglado", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnarreglado)
            Me.columnprecioFinalVenta = New Global.System.Data.DataColumn("precioFinalVenta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprecioFinalVenta)
            Me.columnimporte = New Global.System.Data.DataColumn("importe", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporte)
            Me.columnValorAnterior = New Global.System.Data.DataColumn("ValorAnterior", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValorAnterior)
            Me.columncodigoProducto.AllowDBNull = false
            Me.columnrenglon.AllowDBNull = false
            Me.columncodigoRelacionado.AllowDBNull = false
            Me.columncodigoRelacionado.MaxLength = 13
            Me.columndescripcion.MaxLength = 100
            Me.columncodigoRelacionadoAnterior.MaxLength = 13
            Me.columncodigoRelacionadoSiguiente.MaxLength = 13
            Me.columnexistenciaTeorica.AllowDBNull = false
            Me.columnexistenciaFisica.AllowDBNull = false
            Me.columndiferencia.ReadOnly = true
            Me.columncapturaAbortada.AllowDBNull = false
            Me.columnarreglado.AllowDBNull = false
            Me.columnimporte.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewinvElectronicoDTRow() As invElectronicoDTRow
            Return CType(Me.NewRow,invElectronicoDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New invElectronicoDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(invElectronicoDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitExpressions()
            Me.diferenciaColumn.Expression = "existenciaFisica - existenciaTeorica"
            Me.importeColumn.Expression = "diferencia * costoUnitario"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.invElectronicoDTRowChangedEvent) Is Nothing) Then
                RaiseEvent invElectronicoDTRowChanged(Me, New invElectronicoDTRowChangeEvent(CType(e.Row,invElectronicoDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.invElectronicoDTRowChangingEvent) Is Nothing) Then
                RaiseEvent invElectronicoDTRowChanging(Me, New invElectronicoDTRowChangeEvent(CType(e.Row,invElectronicoDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.invElectronicoDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent invElectronicoDTRowDeleted(Me, New invElectronicoDTRowChangeEvent(CType(e.Row,invElectronicoDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.invElectronicoDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent invElectronicoDTRowDeleting(Me, New invElectronicoDTRowChangeEvent(CType(e.Row,invElectronicoDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveinvElectronicoDTRow(ByVal row As invElectronicoDTRow)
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
            attribute2.FixedValue = "invElectronicoDTDataTable"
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
    Partial Public Class invReportesInventarioDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columncodigo As Global.System.Data.DataColumn
        
        Private columncodigoRelacionado As Global.System.Data.DataColumn
        
        Private columndescripcion As Global.System.Data.DataColumn
        
        Private columnubicacionInventario As Global.System.Data.DataColumn
        
        Private columnexistencia As Global.System.Data.DataColumn
        
        Private columncosto As Global.System.Data.DataColumn
        
        Private columnimporte As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "invReportesInventarioDT"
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
        Public ReadOnly Property codigoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoRelacionadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoRelacionado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property descripcionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndescripcion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ubicacionInventarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnubicacionInventario
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property existenciaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexistencia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property costoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncosto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporte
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As invReportesInventarioDTRow
            Get
                Return CType(Me.Rows(index),invReportesInventarioDTRow)
            End Get
        End Property
        
        Public Event invReportesInventarioDTRowChanging As invReportesInventarioDTRowChangeEventHandler
        
        Public Event invReportesInventarioDTRowChanged As invReportesInventarioDTRowChangeEventHandler
        
        Public Event invReportesInventarioDTRowDeleting As invReportesInventarioDTRowChangeEventHandler
        
        Public Event invReportesInventarioDTRowDeleted As invReportesInventarioDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddinvReportesInventarioDTRow(ByVal row As invReportesInventarioDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddinvReportesInventarioDTRow(ByVal codigo As Integer, ByVal codigoRelacionado As String, ByVal descripcion As String, ByVal ubicacionInventario As String, ByVal existencia As Double, ByVal costo As Double, ByVal importe As Double) As invReportesInventarioDTRow
            Dim rowinvReportesInventarioDTRow As invReportesInventarioDTRow = CType(Me.NewRow,invReportesInventarioDTRow)
            Dim columnValuesArray() As Object = New Object() {codigo, codigoRelacionado, descripcion, ubicacionInventario, existencia, costo, importe}
            rowinvReportesInventarioDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowinvReportesInventarioDTRow)
            Return rowinvReportesInventarioDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As invReportesInventarioDTDataTable = CType(MyBase.Clone,invReportesInventarioDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New invReportesInventarioDTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncodigo = MyBase.Columns("codigo")
            Me.columncodigoRelacionado = MyBase.Columns("codigoRelacionado")
            Me.columndescripcion = MyBase.Columns("descripcion")
            Me.columnubicacionInventario = MyBase.Columns("ubicacionInventario")
            Me.columnexistencia = MyBase.Columns("existencia")
            Me.columncosto = MyBase.Columns("costo")
            Me.columnimporte = MyBase.Columns("importe")
        End Sub
        
    End Class
    
End Class
