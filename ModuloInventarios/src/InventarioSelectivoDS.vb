' Defines a typed DataSet with two typed tables: a comparison table keyed by a product code,
' holding theoretical, physical and difference quantities with money amounts, and a detail table
' holding the lines of an inventory listing. Each table builds its columns in InitClass when
' created fresh, and InitVars later rebinds its column fields by name when the columns already
' exist, as after Clone or deserialization. The base DataTable row events are passed on as typed
' events only when a handler is attached. GetTypedTableSchema gives XML serialization a schema
' type and adds the dataset schema to the caller's set unless a matching copy is already there.
Option Strict Off
Option Explicit On

Partial Public Class InventarioSelectivoDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AnalisisComparativoDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Looks up a row through the table's primary key, which is Codigo because InitClass adds
        ''' its unique constraint with the primary-key flag set. It returns Nothing when no row has
        ''' that code. If the key were removed, Rows.Find would throw MissingPrimaryKeyException
        ''' instead of searching.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function FindByCodigo(ByVal Codigo As String) As AnalisisComparativoDTRow
            Return CType(Me.Rows.Find(New Object() {Codigo}),AnalisisComparativoDTRow)
        End Function
        
        ''' <summary>
        ''' Enumerates the DataRow objects in Rows order, so rows marked Deleted but not yet
        ''' accepted are included, and reading their current values throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' The base Clone copies only the schema, not the rows, and obtains its new instance from
        ''' CreateInstance, which is why the cast to the typed class succeeds. InitVars then points
        ''' the column fields at the clone's own DataColumn objects, so its typed accessors never
        ''' read columns that belong to the source table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AnalisisComparativoDTDataTable = CType(MyBase.Clone,AnalisisComparativoDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' The base class calls this whenever it needs an empty table of the same type. Returning
        ''' the typed class here is what lets Clone cast its result.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AnalisisComparativoDTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnCodigo = MyBase.Columns("Codigo")
            Me.columnDescripcion = MyBase.Columns("Descripcion")
            Me.columnubicacionInventario = MyBase.Columns("ubicacionInventario")
            Me.columnTeorica = MyBase.Columns("Teorica")
            Me.columnFisica = MyBase.Columns("Fisica")
            Me.columnDiferencia = MyBase.Columns("Diferencia")
            Me.columnImporte = MyBase.Columns("Importe")
            Me.columnPrecioFarmacia = MyBase.Columns("PrecioFarmacia")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnCodigo = New Global.System.Data.DataColumn("Codigo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodigo)
            Me.columnDescripcion = New Global.System.Data.DataColumn("Descripcion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescripcion)
            Me.columnubicacionInventario = New Global.System.Data.DataColumn("ubicacionInventario", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnubicacionInventario)
            ' Teorica, Fisica and Diferencia hold Decimal values while Importe and PrecioFarmacia
            ' further down hold Double, so any arithmetic that mixes the two groups needs an
            ' explicit conversion.
            Me.columnTeorica = New Global.System.Data.DataColumn("Teorica", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTeorica)
            Me.columnFisica = New Global.System.Data.DataColumn("Fisica", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFisica)
            Me.columnDiferencia = New Global.System.Data.DataColumn("Diferencia", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiferencia)
            Me.columnImporte = New Global.System.Data.DataColumn("Importe", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporte)
            Me.columnPrecioFarmacia = New Global.System.Data.DataColumn("PrecioFarmacia", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrecioFarmacia)
            ' The final True argument makes Codigo the table's primary key, and FindByCodigo
            ' depends on that. Adding a second row with an existing code throws
            ' ConstraintException.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("AnalisisComparativoDTKey1", New Global.System.Data.DataColumn() {Me.columnCodigo}, true))
            ' A row must have Codigo set before it is added to Rows, or the add fails.
            Me.columnCodigo.AllowDBNull = false
            Me.columnCodigo.Unique = true
            ' Assigning a description longer than 100 characters throws ArgumentException at the
            ' moment of assignment, before the row is even added.
            Me.columnDescripcion.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewAnalisisComparativoDTRow() As AnalisisComparativoDTRow
            Return CType(Me.NewRow,AnalisisComparativoDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AnalisisComparativoDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AnalisisComparativoDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            ' The hidden backing field that Visual Basic creates for the event is Nothing when
            ' there are no subscribers, so the typed argument object is allocated only when
            ' someone is listening.
            If (Not (Me.AnalisisComparativoDTRowChangedEvent) Is Nothing) Then
                RaiseEvent AnalisisComparativoDTRowChanged(Me, New AnalisisComparativoDTRowChangeEvent(CType(e.Row,AnalisisComparativoDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AnalisisComparativoDTRowChangingEvent) Is Nothing) Then
                RaiseEvent AnalisisComparativoDTRowChanging(Me, New AnalisisComparativoDTRowChangeEvent(CType(e.Row,AnalisisComparativoDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AnalisisComparativoDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent AnalisisComparativoDTRowDeleted(Me, New AnalisisComparativoDTRowChangeEvent(CType(e.Row,AnalisisComparativoDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AnalisisComparativoDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent AnalisisComparativoDTRowDeleting(Me, New AnalisisComparativoDTRowChangeEvent(CType(e.Row,AnalisisComparativoDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveAnalisisComparativoDTRow(ByVal row As AnalisisComparativoDTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            ' A new dataset is created only to read its Namespace and its serializable schema, so
            ' none of the caller's data takes part in this.
            Dim ds As InventarioSelectivoDS = New InventarioSelectivoDS
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Setting MaxOccurs to Decimal.MaxValue is how the schema object model marks an
            ' element as unbounded, and together with MinOccurs 0 it lets the schema section
            ' appear any number of times or not at all.
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' MinOccurs 1 together with the default MaxOccurs of 1 makes exactly one diffgram
            ' element required.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "AnalisisComparativoDTDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The schema is added to the caller's set only when the set does not already hold a
            ' matching copy, which is checked below by comparing the serialized bytes.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' The dataset schema is serialized once into s1, and each candidate schema is
                    ' then written into s2 to be compared with it.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' s2 is cleared before each candidate so that bytes left from the previous
                        ' schema do not remain.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Streams of different lengths are skipped without reading any bytes,
                        ' because they cannot match.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Both streams advance one byte at a time, and the loop stops when s1
                            ' runs out or a pair of bytes differs. For example, with two 3-byte
                            ' streams that differ at the second byte, s1 stops at position 2,
                            ' which is below 3, so the next candidate schema is tried.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 is taken as a match, so the schema already in
                            ' the set is kept and the type is returned without adding anything.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The Finally block closes both streams on the early Return inside the loop,
                    ' on the normal exit, and when writing a schema throws.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' This line is reached when the set has no schema for that namespace or no candidate
            ' matched, and only then is the dataset schema added.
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
    Partial Public Class invListadosInventarioDetDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Each column field holds the DataColumn that InitClass creates or that InitVars finds by
        ''' name, and the matching read-only Column property returns it.
        ''' </summary>
        Private columnfolioListado As Global.System.Data.DataColumn
        
        Private columncodigoProducto As Global.System.Data.DataColumn
        
        Private columnrenglon As Global.System.Data.DataColumn
        
        Private columncodigoRelacionado As Global.System.Data.DataColumn
        
        Private columndescripcionProducto As Global.System.Data.DataColumn
        
        Private columncostoPromedio As Global.System.Data.DataColumn
        
        Private columnexistenciaTeorica As Global.System.Data.DataColumn
        
        Private columnexistenciaFisica As Global.System.Data.DataColumn
        
        Private columnunidad As Global.System.Data.DataColumn
        
        Private columnAjuste As Global.System.Data.DataColumn
        
        Private columntipoAjuste As Global.System.Data.DataColumn
        
        Private columnNoLeido As Global.System.Data.DataColumn
        
        Private columncapturaAbortada As Global.System.Data.DataColumn
        
        Private columncodigoRelacionadoAnterior As Global.System.Data.DataColumn
        
        Private columncodigoRelacionadoSiguiente As Global.System.Data.DataColumn
        
        Private columncostoArchivo As Global.System.Data.DataColumn
        
        Private columnnumeroLote As Global.System.Data.DataColumn
        
        Private columnfechaCaducidad As Global.System.Data.DataColumn
        
        Private columncaducidad As Global.System.Data.DataColumn
        
        Private columnagregado As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "invListadosInventarioDetDT"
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
            ' Locales are compared through their culture names, for example "es-MX" against
            ' "en-US", rather than as objects.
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
        
        ''' <summary>
        ''' This property and the other Column properties below return Nothing if InitVars could not
        ''' find a column with that name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property folioListadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfolioListado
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
        Public ReadOnly Property costoPromedioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncostoPromedio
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
        Public ReadOnly Property unidadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnunidad
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AjusteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAjuste
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tipoAjusteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipoAjuste
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NoLeidoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNoLeido
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property capturaAbortadaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncapturaAbortada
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
        Public ReadOnly Property costoArchivoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncostoArchivo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property numeroLoteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnumeroLote
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fechaCaducidadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfechaCaducidad
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property caducidadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncaducidad
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agregadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnagregado
            End Get
        End Property
        
        ''' <summary>
        ''' Returns Rows.Count, so rows marked Deleted but not yet accepted are counted.
        ''' Browsable(false) keeps the property out of design-time property grids.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' The index is zero-based, and a position outside the rows throws IndexOutOfRangeException
        ''' rather than returning Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As invListadosInventarioDetDTRow
            Get
                Return CType(Me.Rows(index),invListadosInventarioDetDTRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Each handler of these typed events receives the typed row together with the
        ''' DataRowAction taken from the base event.
        ''' </summary>
        Public Event invListadosInventarioDetDTRowChanging As invListadosInventarioDetDTRowChangeEventHandler
        
        Public Event invListadosInventarioDetDTRowChanged As invListadosInventarioDetDTRowChangeEventHandler
        
        Public Event invListadosInventarioDetDTRowDeleting As invListadosInventarioDetDTRowChangeEventHandler
        
        Public Event invListadosInventarioDetDTRowDeleted As invListadosInventarioDetDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddinvListadosInventarioDetDTRow(ByVal row As invListadosInventarioDetDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddinvListadosInventarioDetDTRow(ByVal folioListado As String, ByVal codigoProducto As Integer, ByVal renglon As Integer, ByVal codigoRelacionado As String, ByVal descripcionProducto As String, ByVal costoPromedio As Decimal, ByVal existenciaTeorica As Decimal, ByVal existenciaFisica As Decimal, ByVal unidad As Short, ByVal Ajuste As Decimal, ByVal tipoAjuste As String, ByVal NoLeido As Byte, ByVal capturaAbortada As Double, ByVal codigoRelacionadoAnterior As String, ByVal codigoRelacionadoSiguiente As String, ByVal costoArchivo As Decimal, ByVal numeroLote As String, ByVal fechaCaducidad As String, ByVal caducidad As Byte, ByVal agregado As Boolean) As invListadosInventarioDetDTRow
            Dim rowinvListadosInventarioDetDTRow As invListadosInventarioDetDTRow = CType(Me.NewRow,invListadosInventarioDetDTRow)
            Dim columnValuesArray() As Object = New Object() {folioListado, codigoProducto, renglon, codigoRelacionado, descripcionProducto, costoPromedio, existenciaTeorica, existenciaFisica, unidad, Ajuste, tipoAjuste, NoLeido, capturaAbortada, codigoRelacionadoAnterior, codigoRelacionadoSiguiente, costoArchivo, numeroLote, fechaCaducidad, caducidad, agregado}
            rowinvListadosInventarioDetDTRow.ItemArray = columnValuesArray
            ' The row is added in the Added state. This table defines no key, so two rows with the
            ' same folio and product are both accepted.
            Me.Rows.Add(rowinvListadosInventarioDetDTRow)
            Return rowinvListadosInventarioDetDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' InitVars rebinds the column fields to the clone's own columns after the base class has
        ''' copied the schema into the instance that CreateInstance returned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As invListadosInventarioDetDTDataTable = CType(MyBase.Clone,invListadosInventarioDetDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Supplies the typed instance that the base Clone fills, which keeps the cast in Clone
        ''' valid.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New invListadosInventarioDetDTDataTable
        End Function
        
        ''' <summary>
        ''' The names used here must match the column names given in InitClass exactly, because any
        ''' name that is not found leaves its field as Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfolioListado = MyBase.Columns("folioListado")
            Me.columncodigoProducto = MyBase.Columns("codigoProducto")
            Me.columnrenglon = MyBase.Columns("renglon")
            Me.columncodigoRelacionado = MyBase.Columns("codigoRelacionado")
            Me.columndescripcionProducto = MyBase.Columns("descripcionProducto")
            Me.columncostoPromedio = MyBase.Columns("costoPromedio")
            Me.columnexistenciaTeorica = MyBase.Columns("existenciaTeorica")
            Me.columnexistenciaFisica = MyBase.Columns("existenciaFisica")
            Me.columnunidad = MyBase.Columns("unidad")
            Me.columnAjuste = MyBase.Columns("Ajuste")
            Me.columntipoAjuste = MyBase.Columns("tipoAjuste")
            Me.columnNoLeido = MyBase.Columns("NoLeido")
            Me.columncapturaAbortada = MyBase.Columns("capturaAbortada")
            Me.columncodigoRelacionadoAnterior = MyBase.Columns("codigoRelacionadoAnterior")
            Me.columncodigoRelacionadoSiguiente = MyBase.Columns("codigoRelacionadoSiguiente")
            Me.columncostoArchivo = MyBase.Columns("costoArchivo")
            Me.columnnumeroLote = MyBase.Columns("numeroLote")
            Me.columnfechaCaducidad = MyBase.Columns("fechaCaducidad")
            Me.columncaducidad = MyBase.Columns("caducidad")
            Me.columnagregado = MyBase.Columns("agregado")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfolioListado = New Global.System.Data.DataColumn("folioListado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioListado)
            Me.columncodigoProducto = New Global.System.Data.DataColumn("codigoProducto", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoProducto)
            Me.columnrenglon = New Global.System.Data.DataColumn("renglon", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrenglon)
            Me.columncodigoRelacionado = New Global.System.Data.DataColumn("codigoRelacionado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoRelacionado)
            Me.columndescripcionProducto = New Global.System.Data.DataColumn("descripcionProducto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcionProducto)
            Me.columncostoPromedio = New Global.System.Data.DataColumn("costoPromedio", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncostoPromedio)
            Me.columnexistenciaTeorica = New Global.System.Data.DataColumn("existenciaTeorica", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexistenciaTeorica)
            Me.columnexistenciaFisica = New Global.System.Data.DataColumn("existenciaFisica", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexistenciaFisica)
            Me.columnunidad = New Global.System.Data.DataColumn("unidad", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnunidad)
            Me.columnAjuste = New Global.System.Data.DataColumn("Ajuste", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAjuste)
            Me.columntipoAjuste = New Global.System.Data.DataColumn("tipoAjuste", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipoAjuste)
            Me.columnNoLeido = New Global.System.Data.DataColumn("NoLeido", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoLeido)
            Me.columncapturaAbortada = New Global.System.Data.DataColumn("capturaAbortada", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncapturaAbortada)
            Me.columncodigoRelacionadoAnterior = New Global.System.Data.DataColumn("codigoRelacionadoAnterior", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoRelacionadoAnterior)
            Me.columncodigoRelacionadoSiguiente = New Global.System.Data.DataColumn("codigoRelacionadoSiguiente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoRelacionadoSiguiente)
            Me.columncostoArchivo = New Global.System.Data.DataColumn("costoArchivo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncostoArchivo)
            Me.columnnumeroLote = New Global.System.Data.DataColumn("numeroLote", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnumeroLote)
            Me.columnfechaCaducidad = New Global.System.Data.DataColumn("fechaCaducidad", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfechaCaducidad)
            Me.columncaducidad = New Global.System.Data.DataColumn("caducidad", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncaducidad)
            Me.columnagregado = New Global.System.Data.DataColumn("agregado", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnagregado)
            ' String length limits are checked on assignment, so folioListado accepts at most 10
            ' characters and each of the three related-code columns accepts at most 13.
            Me.columnfolioListado.MaxLength = 10
            Me.columncodigoRelacionado.MaxLength = 13
            ' A caption changes only the header that bound controls display. Code must still look
            ' the column up as "descripcionProducto", not as "descripcion".
            Me.columndescripcionProducto.Caption = "descripcion"
            Me.columndescripcionProducto.MaxLength = 100
            Me.columnAjuste.Caption = "diferencia"
            ' Like the caption on Ajuste just above it, this caption affects only what bound
            ' controls display, so lookups by name must still use capturaAbortada.
            Me.columncapturaAbortada.Caption = "costoUnitario"
            Me.columncodigoRelacionadoAnterior.MaxLength = 13
            Me.columncodigoRelacionadoSiguiente.MaxLength = 13
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewinvListadosInventarioDetDTRow() As invListadosInventarioDetDTRow
            Return CType(Me.NewRow,invListadosInventarioDetDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New invListadosInventarioDetDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(invListadosInventarioDetDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.invListadosInventarioDetDTRowChangedEvent) Is Nothing) Then
                RaiseEvent invListadosInventarioDetDTRowChanged(Me, New invListadosInventarioDetDTRowChangeEvent(CType(e.Row,invListadosInventarioDetDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.invListadosInventarioDetDTRowChangingEvent) Is Nothing) Then
                RaiseEvent invListadosInventarioDetDTRowChanging(Me, New invListadosInventarioDetDTRowChangeEvent(CType(e.Row,invListadosInventarioDetDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.invListadosInventarioDetDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent invListadosInventarioDetDTRowDeleted(Me, New invListadosInventarioDetDTRowChangeEvent(CType(e.Row,invListadosInventarioDetDTRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
