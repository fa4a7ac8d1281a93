' VentasDS is a DataSet with strongly typed tables. Each table builds its columns in InitClass
' when it is created fresh. After deserialization or Clone, InitVars instead re-reads the column
' fields by name. Typed row accessors cast the base DataRow to the row class, which
' NewRowFromBuilder supplies for every row the table makes, and the base row events are re-raised
' as typed events whenever a handler is attached. GetTypedTableSchema describes each table for XML
' serialization and adds the dataset schema to the caller's schema set unless its byte comparison
' finds a copy already there.
Option Strict Off
Option Explicit On

Partial Public Class VentasDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ventasSeguimientoDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Creates the eleven columns of ventasSeguimientoDT and adds them to the table. The order
        ''' of the Add calls fixes each column's ordinal, and any positional access such as
        ''' ItemArray or an integer column index depends on that order. Moving a line here shifts
        ''' every later position.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            ' Each column field is assigned before the column is added. This way the typed
            ' accessors hand out the same DataColumn instance that the table holds.
            Me.columnfolioVenta = New Global.System.Data.DataColumn("folioVenta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioVenta)
            Me.columncodigoSucursal = New Global.System.Data.DataColumn("codigoSucursal", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoSucursal)
            Me.columncodigoProducto = New Global.System.Data.DataColumn("codigoProducto", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoProducto)
            Me.columncodigoRelacionado = New Global.System.Data.DataColumn("codigoRelacionado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoRelacionado)
            Me.columnreceta = New Global.System.Data.DataColumn("receta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnreceta)
            Me.columncedula = New Global.System.Data.DataColumn("cedula", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncedula)
            Me.columnnombreMedico = New Global.System.Data.DataColumn("nombreMedico", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnombreMedico)
            Me.columndomicilioDoctor = New Global.System.Data.DataColumn("domicilioDoctor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndomicilioDoctor)
            Me.columnretenerReceta = New Global.System.Data.DataColumn("retenerReceta", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnretenerReceta)
            Me.columnconsecutivoReceta = New Global.System.Data.DataColumn("consecutivoReceta", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnconsecutivoReceta)
            Me.columnconsecutivo = New Global.System.Data.DataColumn("consecutivo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnconsecutivo)
            ' MaxLength applies only to the string columns. A longer value is rejected when it is
            ' assigned. For example, an 11-character folioVenta raises an ArgumentException
            ' instead of being cut to 10. domicilioDoctor gets no limit here, so it keeps the
            ' unlimited default.
            Me.columnfolioVenta.Caption = "Column1"
            Me.columnfolioVenta.MaxLength = 10
            Me.columncodigoSucursal.Caption = "Column1"
            Me.columncodigoProducto.Caption = "Column1"
            Me.columncodigoRelacionado.Caption = "Column1"
            Me.columncodigoRelacionado.MaxLength = 13
            Me.columnreceta.Caption = "Column1"
            Me.columnreceta.MaxLength = 10
            Me.columncedula.Caption = "Column1"
            Me.columncedula.MaxLength = 10
            ' nombreMedico gets a 25-character limit but keeps its default caption.
            Me.columnnombreMedico.MaxLength = 25
        End Sub
        
        ''' <summary>
        ''' Returns a detached row with this table's schema. It belongs to no collection until it is
        ''' passed to Rows.Add. The cast holds because NewRow builds the row through
        ''' NewRowFromBuilder.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewventasSeguimientoDTRow() As ventasSeguimientoDTRow
            Return CType(Me.NewRow,ventasSeguimientoDTRow)
        End Function
        
        ''' <summary>
        ''' DataTable calls this hook for every row it creates, including rows made while loading or
        ''' merging data. That is why every row in the table can be cast to ventasSeguimientoDTRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ventasSeguimientoDTRow(builder)
        End Function
        
        ''' <summary>
        ''' Reports the typed row class to the base DataTable, so any row arrays the base builds use
        ''' that class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ventasSeguimientoDTRow)
        End Function
        
        ''' <summary>
        ''' The base handler runs first, so the standard RowChanged event fires before the typed
        ''' one. The typed event receives the same row and action, already cast.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            ' In VB the hidden backing delegate of an event is named after the event with the
            ' suffix Event. When it is Nothing, nobody is subscribed, and no event argument object
            ' is allocated.
            If (Not (Me.ventasSeguimientoDTRowChangedEvent) Is Nothing) Then
                RaiseEvent ventasSeguimientoDTRowChanged(Me, New ventasSeguimientoDTRowChangeEvent(CType(e.Row,ventasSeguimientoDTRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Fires before the change is applied, with the same pattern: the base event first, then
        ''' the typed event only when a handler exists.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ventasSeguimientoDTRowChangingEvent) Is Nothing) Then
                RaiseEvent ventasSeguimientoDTRowChanging(Me, New ventasSeguimientoDTRowChangeEvent(CType(e.Row,ventasSeguimientoDTRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Fires after a row is marked deleted. The row is still reachable through the event
        ''' argument.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ventasSeguimientoDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent ventasSeguimientoDTRowDeleted(Me, New ventasSeguimientoDTRowChangeEvent(CType(e.Row,ventasSeguimientoDTRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Fires before a row is marked deleted, and it also passes the row as the typed class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ventasSeguimientoDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent ventasSeguimientoDTRowDeleting(Me, New ventasSeguimientoDTRowChangeEvent(CType(e.Row,ventasSeguimientoDTRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Rows.Remove takes the row out of the collection at once. DataRow.Delete would only mark
        ''' it Deleted, so a removed row leaves no pending deletion for a later update.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveventasSeguimientoDTRow(ByVal row As ventasSeguimientoDTRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Named by the XmlSchemaProvider attribute, this builds the XML type for the table. The
        ''' type is a sequence holding any number of XML Schema elements, then one diffgram element,
        ''' and two fixed attributes naming the dataset namespace and the table class. The dataset
        ''' schema must also be present in xs, so the method adds it unless a matching copy is
        ''' already there.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A fresh VentasDS is created only to read its Namespace and its serializable schema.
            ' No rows of it are used.
            Dim ds As VentasDS = New VentasDS()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' The first wildcard accepts inline schema elements from the XML Schema namespace.
            ' MinOccurs 0 with MaxOccurs at Decimal.MaxValue means zero or unbounded, and Lax
            ' validates an element only when a declaration for it is known.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' The second wildcard takes elements in the DataSet diffgram namespace. MinOccurs is 1
            ' and MaxOccurs keeps its default of 1, so exactly one is expected.
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' FixedValue ties the attribute to this dataset's namespace, so a document carrying
            ' any other value fails validation.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ventasSeguimientoDTDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' This schema is what gets compared with, or added to, the caller's set.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' The comparison runs only if the set already holds schemas for this target namespace.
            ' Otherwise the method goes straight to adding dsSchema.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' dsSchema is serialized once into s1, and that byte image is the reference
                    ' for every candidate.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' s2 is truncated before each candidate, so bytes from the previous schema
                        ' cannot lengthen or pollute this one.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Comparing lengths first rejects most candidates without reading a byte.
                        ' For example, a 2,048-byte reference against a 2,050-byte candidate is
                        ' skipped at once.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Both streams advance one byte per test. The loop stops at the end of
                            ' s1 or at the first pair of bytes that differ. The lengths are equal
                            ' here, so s2 never ends before s1.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 counts as a match. The type is returned at
                            ' once, and xs is left unchanged.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The Finally block closes both streams on every exit, including the early
                    ' Return from inside the loop.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' This line is reached when the namespace was absent or no candidate matched, and it
            ' adds the dataset schema to the caller's set.
            xs.Add(dsSchema)
            ' The caller gets the same complex type on both paths. The only difference is whether
            ' xs gained a schema.
            Return type
        End Function
        
        Private Sub ventasSeguimientoDTDataTable_ColumnChanging(ByVal sender As Object, ByVal e As Global.System.Data.DataColumnChangeEventArgs) Handles Me.ColumnChanging
            If (e.Column.ColumnName = Me.consecutivoColumn.ColumnName) Then
            End If
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ReporteSeguimientoDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' These cached column references are filled by InitClass on normal construction and by
        ''' InitVars after deserialization or Clone. The typed column properties return them
        ''' directly.
        ''' </summary>
        Private columncodigoRelacionado As Global.System.Data.DataColumn
        
        Private columndescripcionProducto As Global.System.Data.DataColumn
        
        Private columnfolioVenta As Global.System.Data.DataColumn
        
        Private columnfechaVenta As Global.System.Data.DataColumn
        
        Private columncedula As Global.System.Data.DataColumn
        
        Private columnnombreMedico As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Builds an empty table named ReporteSeguimientoDT and creates its six columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ReporteSeguimientoDT"
            ' BeginInit and EndInit bracket InitClass, so checks made during initialization wait
            ' until all columns exist.
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Takes the settings of an existing table. CaseSensitive, Locale and Namespace are copied
        ''' only when they differ from that table's DataSet, so values the dataset provides stay
        ''' inherited. table.DataSet must not be Nothing. This constructor adds no columns and
        ''' leaves the column fields unset.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their string names rather than by reference.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied without comparison.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' The base constructor restores the serialized columns and rows. InitVars then binds the
        ''' column fields to those restored columns by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Returns the cached field. It is Nothing if InitVars found no column by that name.
        ''' </summary>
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
        Public ReadOnly Property folioVentaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfolioVenta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fechaVentaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfechaVenta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cedulaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncedula
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nombreMedicoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnombreMedico
            End Get
        End Property
        
        ''' <summary>
        ''' Equals Rows.Count. Browsable(false) keeps it out of design-time property lists.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Indexes Rows and casts the result. An index outside zero to Count minus one throws from
        ''' the Rows collection, and the cast holds because the table builds only typed rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ReporteSeguimientoDTRow
            Get
                Return CType(Me.Rows(index),ReporteSeguimientoDTRow)
            End Get
        End Property
        
        ''' <summary>
        ''' These typed events are raised from the OnRow overrides below, after the matching base
        ''' events.
        ''' </summary>
        Public Event ReporteSeguimientoDTRowChanging As ReporteSeguimientoDTRowChangeEventHandler
        
        Public Event ReporteSeguimientoDTRowChanged As ReporteSeguimientoDTRowChangeEventHandler
        
        Public Event ReporteSeguimientoDTRowDeleting As ReporteSeguimientoDTRowChangeEventHandler
        
        Public Event ReporteSeguimientoDTRowDeleted As ReporteSeguimientoDTRowChangeEventHandler
        
        ''' <summary>
        ''' The row must come from this table, for example from NewReporteSeguimientoDTRow, and must
        ''' not be attached yet. Rows.Add raises an ArgumentException for a row that belongs to
        ''' another table or is already in this one.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddReporteSeguimientoDTRow(ByVal row As ReporteSeguimientoDTRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Builds and adds a row in one call. The values are placed by position, so the argument
        ''' order must match the column order set in InitClass. For example, fechaVenta lands at
        ''' ordinal 3, the fechaVenta column. A Nothing element in ItemArray makes that column take
        ''' its default value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddReporteSeguimientoDTRow(ByVal codigoRelacionado As String, ByVal descripcionProducto As String, ByVal folioVenta As String, ByVal fechaVenta As Date, ByVal cedula As String, ByVal nombreMedico As String) As ReporteSeguimientoDTRow
            Dim rowReporteSeguimientoDTRow As ReporteSeguimientoDTRow = CType(Me.NewRow,ReporteSeguimientoDTRow)
            Dim columnValuesArray() As Object = New Object() {codigoRelacionado, descripcionProducto, folioVenta, fechaVenta, cedula, nombreMedico}
            rowReporteSeguimientoDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowReporteSeguimientoDTRow)
            Return rowReporteSeguimientoDTRow
        End Function
        
        ''' <summary>
        ''' Lets For Each run directly over the table. The items are the typed rows, exposed as
        ''' Object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' The base Clone copies the schema but no rows into a new instance from CreateInstance.
        ''' InitVars then re-reads the column fields by name from the clone's own Columns, so the
        ''' accessors on the clone match the columns it holds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ReporteSeguimientoDTDataTable = CType(MyBase.Clone,ReporteSeguimientoDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Clone and other base copying use this to get an instance of the typed class rather than
        ''' a plain DataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ReporteSeguimientoDTDataTable()
        End Function
        
        ''' <summary>
        ''' Looks up each column by name, and a name not present leaves its field Nothing. Any
        ''' column renamed in InitClass must be renamed here too, or the accessors stop working
        ''' after deserialization and Clone.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncodigoRelacionado = MyBase.Columns("codigoRelacionado")
            Me.columndescripcionProducto = MyBase.Columns("descripcionProducto")
            Me.columnfolioVenta = MyBase.Columns("folioVenta")
            Me.columnfechaVenta = MyBase.Columns("fechaVenta")
            Me.columncedula = MyBase.Columns("cedula")
            Me.columnnombreMedico = MyBase.Columns("nombreMedico")
        End Sub
        
        ''' <summary>
        ''' Creates the six columns. Their order fixes the ItemArray positions that
        ''' AddReporteSeguimientoDTRow fills. None of them gets a MaxLength, so string lengths are
        ''' unlimited, and nombreMedico keeps its default caption.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columncodigoRelacionado = New Global.System.Data.DataColumn("codigoRelacionado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoRelacionado)
            Me.columndescripcionProducto = New Global.System.Data.DataColumn("descripcionProducto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcionProducto)
            Me.columnfolioVenta = New Global.System.Data.DataColumn("folioVenta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioVenta)
            ' fechaVenta stores Date values. An assigned value that cannot be converted to a date
            ' is rejected with an ArgumentException.
            Me.columnfechaVenta = New Global.System.Data.DataColumn("fechaVenta", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfechaVenta)
            Me.columncedula = New Global.System.Data.DataColumn("cedula", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncedula)
            Me.columnnombreMedico = New Global.System.Data.DataColumn("nombreMedico", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnombreMedico)
            Me.columncodigoRelacionado.Caption = "Column1"
            Me.columndescripcionProducto.Caption = "Column1"
            Me.columnfolioVenta.Caption = "Column1"
            Me.columnfechaVenta.Caption = "Column1"
            Me.columncedula.Caption = "Column1"
        End Sub
        
        ''' <summary>
        ''' Returns a detached typed row that is ready to fill and then pass to
        ''' AddReporteSeguimientoDTRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewReporteSeguimientoDTRow() As ReporteSeguimientoDTRow
            Return CType(Me.NewRow,ReporteSeguimientoDTRow)
        End Function
        
        ''' <summary>
        ''' This hook is used for every row the table creates, so the casts in Item and
        ''' NewReporteSeguimientoDTRow hold.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ReporteSeguimientoDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ReporteSeguimientoDTRow)
        End Function
        
        ''' <summary>
        ''' Re-raises RowChanged as the typed event after the base event, and only when someone has
        ''' subscribed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ReporteSeguimientoDTRowChangedEvent) Is Nothing) Then
                RaiseEvent ReporteSeguimientoDTRowChanged(Me, New ReporteSeguimientoDTRowChangeEvent(CType(e.Row,ReporteSeguimientoDTRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Re-raises RowChanging as the typed event before the change is applied.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ReporteSeguimientoDTRowChangingEvent) Is Nothing) Then
                RaiseEvent ReporteSeguimientoDTRowChanging(Me, New ReporteSeguimientoDTRowChangeEvent(CType(e.Row,ReporteSeguimientoDTRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Re-raises RowDeleted with the row cast to ReporteSeguimientoDTRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ReporteSeguimientoDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent ReporteSeguimientoDTRowDeleted(Me, New ReporteSeguimientoDTRowChangeEvent(CType(e.Row,ReporteSeguimientoDTRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' Re-raises RowDeleting with the row cast to ReporteSeguimientoDTRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ReporteSeguimientoDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent ReporteSeguimientoDTRowDeleting(Me, New ReporteSeguimientoDTRowChangeEvent(CType(e.Row,ReporteSeguimientoDTRow), e.Action))
            End If
        End Sub
        
        ''' <summary>
        ''' The row leaves the collection immediately, without being marked Deleted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveReporteSeguimientoDTRow(ByVal row As ReporteSeguimientoDTRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Builds the same wildcard type and performs the same schema check as the
        ''' ventasSeguimientoDT table. The only difference is the fixed tableTypeName value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As VentasDS = New VentasDS()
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
            ' This fixed attribute names the typed table class that the XML describes.
            attribute2.FixedValue = "ReporteSeguimientoDTDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' The byte comparison runs only when the set already has schemas under the dataset's
            ' target namespace.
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
                        ' Candidates whose serialized length differs are skipped without reading
                        ' their bytes.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of the reference stream counts as a match, so the
                            ' set is left unchanged.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Both streams are closed on every exit, including the early Return.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Adds the dataset schema when the namespace was absent or no candidate matched.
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
    Partial Public Class ReporteVentasDetDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Builds an empty table named ReporteVentasDetDT. Its columns are created by InitClass
        ''' between BeginInit and EndInit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ReporteVentasDetDT"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies CaseSensitive, Locale and Namespace only where they differ from the source
        ''' table's DataSet, and always copies Prefix and MinimumCapacity. It creates no columns,
        ''' and table.DataSet must not be Nothing.
        ''' </summary>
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
        
        ''' <summary>
        ''' After the base restores the serialized data, InitVars binds the column fields by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' This property and the ones after it return cached column fields set when InitClass or
        ''' InitVars runs. A field stays Nothing if InitVars found no column with its name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property folioVentaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfolioVenta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoEANColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoEAN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fechaVentaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfechaVenta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tipoVentaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipoVenta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nombreClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnombreCliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoUsuarioCajeroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoUsuarioCajero
            End Get
        End Property
        
        ''' <summary>
        ''' SubTotal, IVA and Total are separate columns. Nothing in this table computes one from
        ''' the others, so each holds whatever value is stored in it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SubTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSubTotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIVA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeDescuentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteDescuento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property descripcionProductoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndescripcionProducto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cantidadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncantidad
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property precioUnitarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprecioUnitario
            End Get
        End Property
        
    End Class
    
End Class
