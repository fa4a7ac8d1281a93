'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("CamposDS"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Serializable()>  _
Public Class CamposDS
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Typed handle on the dataset's "Campo" table, returned by the Campo property. It points at
    ''' one specific table instance, so InitVars must re-read it whenever the Tables collection is
    ''' rebuilt, for example after Clone, deserialization or XML reading.
    ''' </summary>
    Private tableCampo As CampoDataTable
    
    ''' <summary>
    ''' Backing store for the SchemaSerializationMode override. It starts at IncludeSchema, and
    ''' Clone copies it by hand because it lives in a field of this class.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        ' InitClass runs inside a BeginInit/EndInit block, so the dataset's ISupportInitialize
        ' handling wraps the whole schema build.
        Me.BeginInit
        Me.InitClass
        ' SchemaChanged is attached only after InitClass has added the Campo table. From then on,
        ' a removal from Tables or Relations makes InitVars refresh the cached table field.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        ' The False argument tells the base constructor not to build the schema itself; the
        ' branches below do that instead.
        MyBase.New(info, context, false)
        ' Binary payload: the base has already restored the tables, and each table's own
        ' serialization constructor binds its columns. InitVars(False) therefore only picks up the
        ' table reference.
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        ' XML payload: the schema arrives as a string under the "XmlSchema" key, and the data
        ' follows through GetSerializationData below.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' With IncludeSchema, the schema is parsed into a plain DataSet first. The Campo table is
        ' then recreated as a typed CampoDataTable and the dataset-level settings are copied
        ' across. With ExcludeSchema, the schema is read straight into this instance.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Campo")) Is Nothing) Then
                ' This constructor copies only table-level settings and creates no columns; Merge
                ' below adds them.
                MyBase.Tables.Add(New CampoDataTable(ds.Tables("Campo")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge with MissingSchemaAction.Add brings in the columns of the typed Campo table
            ' and any other tables in the schema. The False argument means preserveChanges is off.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' Runs after Merge so the cached table and its column fields point at the columns that
            ' Merge just added.
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' The rows are loaded only once the schema above is in place.
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Campo() As CampoDataTable
        Get
            ' Returns the cached field, not a fresh lookup. After InitVars it is Nothing if no
            ' table named "Campo" remains.
            Return Me.tableCampo
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            ' Returns the base collection unchanged; the attribute hides it from designer
            ' serialization.
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        ' Rebuilds the typed schema with the same steps as the public constructor, but without
        ' attaching the SchemaChanged handler.
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' InitVars rebinds the clone's cached table and column fields to the tables now in its own
        ' collection. SchemaSerializationMode is not carried over by the base clone because it is
        ' stored in this class's field, so it is copied explicitly.
        Dim cln As CamposDS = CType(MyBase.Clone,CamposDS)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        ' False keeps designer code serialization from writing the Tables collection; InitClass
        ' recreates the table on construction.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        ' Follows the same two paths as the XML branch of the deserialization constructor. Reset
        ' drops the current tables so that the typed Campo table can be added fresh from what was
        ' read.
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' ReadXml loads both the inline schema and the rows into the untyped set; Merge then
            ' copies them into the typed table.
            ds.ReadXml(reader)
            If (Not (ds.Tables("Campo")) Is Nothing) Then
                MyBase.Tables.Add(New CampoDataTable(ds.Tables("Campo")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            ' ExcludeSchema: the rows are read into the existing typed tables, and InitVars
            ' refreshes the cached fields afterwards.
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        ' The schema is written to memory and parsed back as an XmlSchema. Resetting Position to 0
        ' is required, otherwise the reader would start at the end of the stream and find no
        ' content.
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        ' The default overload both re-caches the table and rebinds that table's column fields.
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' If no table named "Campo" exists, this yields Nothing. If that table exists but is a
        ' plain DataTable, the cast throws InvalidCastException.
        Me.tableCampo = CType(MyBase.Tables("Campo"),CampoDataTable)
        ' False is passed when the table has already bound its own columns, as in the binary
        ' deserialization path.
        If (initTable = true) Then
            If (Not (Me.tableCampo) Is Nothing) Then
                Me.tableCampo.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        ' These settings identify the dataset in the XML it writes and reads; the namespace
        ' applies to every element.
        Me.DataSetName = "CamposDS"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/CamposDS.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        ' The table builds its own columns and key in its constructor. This instance is the one
        ' the Campo property returns.
        Me.tableCampo = New CampoDataTable()
        MyBase.Tables.Add(Me.tableCampo)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCampo() As Boolean
        ' False keeps the designer from serializing the Campo property.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        ' Only removals trigger a refresh. For example, removing the Campo table makes InitVars
        ' set tableCampo to Nothing, so Campo no longer returns a detached table.
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' A throwaway instance supplies the full dataset schema, which is added to the set. The
        ' returned complex type holds a single xs:any in the dataset's namespace, so the XML
        ' serializer resolves CamposDS content against that added schema.
        Dim ds As CamposDS = New CamposDS()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        xs.Add(ds.GetSchemaSerializable)
        Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any1.Namespace = ds.Namespace
        sequence.Items.Add(any1)
        type.Particle = sequence
        Return type
    End Function
    
    ''' <summary>
    ''' All four CampoDataTable events share this signature; the argument carries the typed row and
    ''' the DataRowAction.
    ''' </summary>
    Public Delegate Sub CampoRowChangeEventHandler(ByVal sender As Object, ByVal e As CampoRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class CampoDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Both column fields are set by InitClass on construction and re-read by name in InitVars
        ''' when the columns come from a clone or from deserialization.
        ''' </summary>
        Private columnIDCampo As Global.System.Data.DataColumn
        
        Private columnNombreCampo As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            ' The name must be "Campo", because the dataset finds its typed table under that name
            ' in InitVars and in both XML paths.
            Me.TableName = "Campo"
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
            ' Locales are compared by their text form. For example, "es-ES" against "en-US"
            ' differs, so the table keeps its own locale.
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
            ' The base restores the columns from the payload, and InitVars then binds the typed
            ' fields to them by name.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDCampoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDCampo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NombreCampoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreCampo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Counts every entry in Rows, including rows marked Deleted that have not yet been
                ' accepted.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As CampoRow
            Get
                ' Lookup is by position, not by key; an out-of-range index throws from Rows. The
                ' cast holds because NewRowFromBuilder makes every row a CampoRow.
                Return CType(Me.Rows(index),CampoRow)
            End Get
        End Property
        
        Public Event CampoRowChanging As CampoRowChangeEventHandler
        
        Public Event CampoRowChanged As CampoRowChangeEventHandler
        
        Public Event CampoRowDeleting As CampoRowChangeEventHandler
        
        Public Event CampoRowDeleted As CampoRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCampoRow(ByVal row As CampoRow)
            ' Rows.Add enforces the key. For example, adding a second row with IDCampo 5 throws
            ' ConstraintException.
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCampoRow(ByVal IDCampo As Integer, ByVal NombreCampo As String) As CampoRow
            Dim rowCampoRow As CampoRow = CType(Me.NewRow,CampoRow)
            ' The array order must match the column order: IDCampo first, then NombreCampo.
            rowCampoRow.ItemArray = New Object() {IDCampo, NombreCampo}
            Me.Rows.Add(rowCampoRow)
            Return rowCampoRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByIDCampo(ByVal IDCampo As Integer) As CampoRow
            ' Rows.Find searches the primary key, which is IDCampo because InitClass creates its
            ' constraint as a primary key. For example, FindByIDCampo(7) returns the row holding
            ' 7, or Nothing if no row does.
            Return CType(Me.Rows.Find(New Object() {IDCampo}),CampoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            ' Enumerates Rows directly, so callers receive CampoRow instances typed as Object.
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base clone copies the column definitions into a new instance built through
            ' CreateInstance; InitVars then binds the copy's typed fields.
            Dim cln As CampoDataTable = CType(MyBase.Clone,CampoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Makes base copy operations produce a CampoDataTable rather than a plain DataTable.
            Return New CampoDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            ' Looked up by name; a field becomes Nothing if its column is absent.
            Me.columnIDCampo = MyBase.Columns("IDCampo")
            Me.columnNombreCampo = MyBase.Columns("NombreCampo")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            ' MappingType.Element writes each column as a child element in the XML.
            Me.columnIDCampo = New Global.System.Data.DataColumn("IDCampo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDCampo)
            Me.columnNombreCampo = New Global.System.Data.DataColumn("NombreCampo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreCampo)
            ' The True argument makes IDCampo the table's primary key, which FindByIDCampo relies
            ' on. "CampoKey1" is the constraint's name in the schema.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("CampoKey1", New Global.System.Data.DataColumn() {Me.columnIDCampo}, true))
            ' Every row needs an IDCampo value before it can be added.
            Me.columnIDCampo.AllowDBNull = false
            Me.columnIDCampo.Unique = true
            ' Assigning a NombreCampo longer than 100 characters throws ArgumentException.
            Me.columnNombreCampo.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewCampoRow() As CampoRow
            ' The row is detached: it has this table's columns but is not in Rows until it is
            ' passed to AddCampoRow.
            Return CType(Me.NewRow,CampoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' This is how every row of the table becomes a CampoRow, which the casts in Item,
            ' FindByIDCampo and the row events depend on.
            Return New CampoRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CampoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base handler runs first, so untyped RowChanged listeners fire before typed ones.
            ' CampoRowChangedEvent is the hidden delegate field that Visual Basic creates for the
            ' event, and it is Nothing when no handler is attached.
            MyBase.OnRowChanged(e)
            If (Not (Me.CampoRowChangedEvent) Is Nothing) Then
                RaiseEvent CampoRowChanged(Me, New CampoRowChangeEvent(CType(e.Row,CampoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Runs before the change is applied, so typed handlers see the row as it was.
            MyBase.OnRowChanging(e)
            If (Not (Me.CampoRowChangingEvent) Is Nothing) Then
                RaiseEvent CampoRowChanging(Me, New CampoRowChangeEvent(CType(e.Row,CampoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised after a row is marked Deleted; the typed row's current values can no longer
            ' be read at this point.
            MyBase.OnRowDeleted(e)
            If (Not (Me.CampoRowDeletedEvent) Is Nothing) Then
                RaiseEvent CampoRowDeleted(Me, New CampoRowChangeEvent(CType(e.Row,CampoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised before the delete, while the row's values are still readable.
            MyBase.OnRowDeleting(e)
            If (Not (Me.CampoRowDeletingEvent) Is Nothing) Then
                RaiseEvent CampoRowDeleting(Me, New CampoRowChangeEvent(CType(e.Row,CampoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCampoRow(ByVal row As CampoRow)
            ' Rows.Remove deletes and accepts the row in one step, so the row leaves the table
            ' with no pending delete recorded.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' The table-level type allows zero or more schema elements (Decimal.MaxValue stands
            ' for unbounded), followed by exactly one diffgram element, both processed laxly. Two
            ' fixed attributes name the dataset namespace and the typed table class.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As CamposDS = New CamposDS()
            xs.Add(ds.GetSchemaSerializable)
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
            attribute2.FixedValue = "CampoDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CampoRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Cached owning table, set once at construction. Every typed accessor reads through its
        ''' column fields, so those fields must already be bound.
        ''' </summary>
        Private tableCampo As CampoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCampo = CType(Me.Table,CampoDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDCampo() As Integer
            Get
                ' A row fresh from NewCampoRow holds DBNull here, so reading IDCampo before it is
                ' set throws an InvalidCastException that is not translated.
                Return CType(Me(Me.tableCampo.IDCampoColumn),Integer)
            End Get
            Set
                Me(Me.tableCampo.IDCampoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NombreCampo() As String
            Get
                Try 
                    ' A DBNull value makes the cast throw InvalidCastException, which is rethrown
                    ' as StrongTypingException. Callers should check IsNombreCampoNull first.
                    Return CType(Me(Me.tableCampo.NombreCampoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombreCampo' in table 'Campo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCampo.NombreCampoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNombreCampoNull() As Boolean
            Return Me.IsNull(Me.tableCampo.NombreCampoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNombreCampoNull()
            ' Clears the value; afterwards IsNombreCampoNull returns True and the NombreCampo
            ' getter throws.
            Me(Me.tableCampo.NombreCampoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CampoRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' Row and action are set only in the constructor and exposed read-only, so the arguments
        ''' cannot change while handlers run.
        ''' </summary>
        Private eventRow As CampoRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As CampoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As CampoRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
