' Holds menu entries in an in-memory typed DataSet with a single table, "Menu", which has thirteen
' typed columns, along with a typed row class, a row-event argument class and a delegate for those
' events. The public constructor builds the table through InitClass. Binary or XML deserialization
' rebuilds it from the stream and then calls InitVars to point the cached tableMenu and column
' fields at the live objects. MenuRow properties read and write values by indexing the base row
' with the column fields cached on MenuDataTable, so those fields must be refreshed whenever the
' table or its columns are replaced. The table's row-event overrides wrap each base event in a
' MenuRowChangeEvent that carries the typed row.
Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("MenuDS"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class MenuDS
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Cached reference to the "Menu" table, set by InitClass, re-read by InitVars and returned by
    ''' the Menu property. After InitVars it is Nothing if the Tables collection holds no table
    ''' named "Menu", for example when a deserialized schema lacked one.
    ''' </summary>
    Private tableMenu As MenuDataTable
    
    ''' <summary>
    ''' Backing store for the SchemaSerializationMode override. It starts as IncludeSchema,
    ''' InitClass assigns the same value again, and Clone copies it to the clone.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Sub New()
        MyBase.New
        ' BeginInit and EndInit bracket InitClass so that creating the table and its columns
        ' counts as one initialization.
        Me.BeginInit
        Me.InitClass
        ' The handler is attached only after InitClass has added the Menu table, so that addition
        ' does not reach SchemaChanged. Later removals from Tables or Relations make SchemaChanged
        ' re-run InitVars, which keeps tableMenu from pointing at a removed table.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        ' Passing False asks the base constructor not to build the schema itself, so the code
        ' below decides how to load it.
        MyBase.New(info, context, false)
        ' For a binary payload the tables come back through base deserialization, and the table's
        ' own serialization constructor calls its InitVars. That is why only the dataset-level
        ' reference is re-read here, and InitVars(False) leaves the column fields alone.
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        ' In the XML form the schema travels as a string stored under the "XmlSchema" key.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' With IncludeSchema, the schema is parsed into a scratch DataSet and the Menu table is
        ' rebuilt from it, so Tables holds a MenuDataTable instead of a plain DataTable.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' If the parsed schema has no "Menu" table, none is added here, and tableMenu is
            ' Nothing once InitVars runs.
            If (Not (ds.Tables("Menu")) Is Nothing) Then
                ' The MenuDataTable(table) constructor copies only table-level settings and
                ' creates no columns. The columns arrive through the Merge below.
                MyBase.Tables.Add(New MenuDataTable(ds.Tables("Menu")))
            End If
            ' The dataset-level settings are copied from the parsed schema before the merge, so
            ' names, namespace, locale and constraint enforcement match the source.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' MissingSchemaAction.Add lets the merge add the columns, and any other tables, that
            ' exist in the parsed schema but not yet here, including every column of the freshly
            ' added Menu table.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' The merge has just created the columns, so InitVars is needed to point tableMenu and
            ' every column field at them.
            Me.InitVars
        Else
            ' Without IncludeSchema, the schema string is read straight into this dataset instead
            ' of going through a scratch copy.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Row data is loaded only after the schema is in place, so the values have columns to land
        ' in.
        Me.GetSerializationData(info, context)
        ' The schema-change handlers are attached last, so building the schema above does not
        ' trigger SchemaChanged.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Menu() As MenuDataTable
        Get
            ' Returns the cached field rather than looking the table up, so the result is only as
            ' current as the last InitVars or InitClass.
            Return Me.tableMenu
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

    ''' <summary>
    ''' Shadows the base property only to hide it from designer serialization. It returns the same
    ''' collection as MyBase.Tables.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property

    ''' <summary>
    ''' Like Tables, this returns the base collection unchanged and only changes how the designer
    ''' treats the property.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' After the base copy, InitVars re-reads tableMenu and the column fields from the clone's
        ' own Tables. This makes the clone's typed accessors use the clone's table and columns.
        Dim cln As MenuDS = CType(MyBase.Clone,MenuDS)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset clears the existing tables, including the one InitClass added, so the rebuilt
            ' MenuDataTable can take the name "Menu" without a clash.
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Menu")) Is Nothing) Then
                MyBase.Tables.Add(New MenuDataTable(ds.Tables("Menu")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' As in the serialization constructor, this merge supplies the Menu table's columns
            ' and its rows from the scratch dataset.
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            ' Without an included schema, the XML is read into the schema this instance already
            ' has, and InitVars then refreshes the cached fields.
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' Rewinding to position 0 is required. Otherwise the reader would start at the end of what
        ' the writer just produced and find nothing to parse.
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' The result is Nothing when no "Menu" table exists. The cast throws InvalidCastException
        ' if a table of that name exists but is not a MenuDataTable.
        Me.tableMenu = CType(MyBase.Tables("Menu"),MenuDataTable)
        ' False skips the column refresh. The binary deserialization path uses this because the
        ' table refreshed its own columns when it was deserialized.
        If (initTable = true) Then
            If (Not (Me.tableMenu) Is Nothing) Then
                Me.tableMenu.InitVars
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub InitClass()
        Me.DataSetName = "MenuDS"
        Me.Prefix = ""
        ' GetTypedDataSetSchema and GetTypedTableSchema publish this namespace through
        ' ds.Namespace, so changing it changes the schemas they return.
        Me.Namespace = "http://tempuri.org/MenuDS.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        ' The parameterless MenuDataTable constructor creates all thirteen columns before the
        ' table joins the dataset.
        Me.tableMenu = New MenuDataTable()
        MyBase.Tables.Add(Me.tableMenu)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Function ShouldSerializeMenu() As Boolean
        Return false
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        ' Only removals matter here. After any table or relation is removed, InitVars re-reads
        ' tableMenu, which becomes Nothing if the Menu table was the one removed. Additions and
        ' refreshes are ignored.
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As MenuDS = New MenuDS()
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
    ''' Signature shared by MenuDataTable's four typed row events. The argument carries the affected
    ''' MenuRow and its DataRowAction.
    ''' </summary>
    Public Delegate Sub MenuRowChangeEventHandler(ByVal sender As Object, ByVal e As MenuRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class MenuDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Each column field caches a DataColumn so MenuRow accessors can skip name lookups.
        ''' InitClass sets the fields at construction, and InitVars re-reads them by name after
        ''' deserialization, cloning or merging. A field is Nothing if its column is missing.
        ''' </summary>
        Private columnNombMenu As Global.System.Data.DataColumn
        
        Private columnIDAplicacion As Global.System.Data.DataColumn
        
        Private columnNombreAplicacion As Global.System.Data.DataColumn
        
        Private columnIDModulo As Global.System.Data.DataColumn
        
        Private columnNombModulo As Global.System.Data.DataColumn
        
        Private columnIDFuncion As Global.System.Data.DataColumn
        
        Private columnNombFuncion As Global.System.Data.DataColumn
        
        Private columnNombForma As Global.System.Data.DataColumn
        
        Private columnNivelMenu As Global.System.Data.DataColumn
        
        Private columnIDMenu As Global.System.Data.DataColumn
        
        Private columnMenuPadre As Global.System.Data.DataColumn
        
        Private columnEsMenuPadre As Global.System.Data.DataColumn
        
        Private columnEsSeparador As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub New()
            MyBase.New
            ' The table name is set before InitClass, so the table is already named "Menu" when
            ' its columns are created.
            Me.TableName = "Menu"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are copied only where the source table differs
            ' from its own dataset. Otherwise this table keeps taking those values from the
            ' dataset that holds it. Locales are compared by their string form.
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' The base restores the columns and rows from the serialized data, and InitVars then
            ' caches the column references by name.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property NombMenuColumn() As Global.System.Data.DataColumn
            Get
                ' The column properties expose the cached fields. MenuRow uses them for every read
                ' and write, and callers can use them wherever a DataColumn object is needed.
                Return Me.columnNombMenu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property IDAplicacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDAplicacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property NombreAplicacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreAplicacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property IDModuloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDModulo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property NombModuloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombModulo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property IDFuncionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDFuncion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property NombFuncionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombFuncion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property NombFormaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombForma
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property NivelMenuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNivelMenu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property IDMenuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDMenu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property MenuPadreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMenuPadre
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property EsMenuPadreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEsMenuPadre
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property EsSeparadorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEsSeparador
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Counts every entry in Rows. Rows marked deleted but not yet accepted are still
                ' counted.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Default ReadOnly Property Item(ByVal index As Integer) As MenuRow
            Get
                ' The index is zero-based, and an out-of-range index fails in Rows. The cast holds
                ' because NewRowFromBuilder makes every row of this table a MenuRow.
                Return CType(Me.Rows(index),MenuRow)
            End Get
        End Property
        
        ''' <summary>
        ''' The four typed events are raised from the matching On* overrides below, and only when at
        ''' least one handler is attached.
        ''' </summary>
        Public Event MenuRowChanging As MenuRowChangeEventHandler
        
        Public Event MenuRowChanged As MenuRowChangeEventHandler
        
        Public Event MenuRowDeleting As MenuRowChangeEventHandler
        
        Public Event MenuRowDeleted As MenuRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Overloads Sub AddMenuRow(ByVal row As MenuRow)
            ' The row should come from NewMenuRow on this table. Adding a row that already belongs
            ' to a table makes Rows.Add throw.
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Overloads Function AddMenuRow( _
                    ByVal NombMenu As String,  _
                    ByVal IDAplicacion As Integer,  _
                    ByVal NombreAplicacion As String,  _
                    ByVal IDModulo As Integer,  _
                    ByVal NombModulo As String,  _
                    ByVal IDFuncion As Integer,  _
                    ByVal NombFuncion As String,  _
                    ByVal NombForma As String,  _
                    ByVal NivelMenu As Byte,  _
                    ByVal IDMenu As Integer,  _
                    ByVal MenuPadre As Integer,  _
                    ByVal EsMenuPadre As Boolean,  _
                    ByVal EsSeparador As Boolean) As MenuRow
            ' The values go into ItemArray by position, so their order must match the column order
            ' in InitClass. For example, NivelMenu is the ninth value and lands in the ninth
            ' column, the Byte column NivelMenu. Reordering the columns in InitClass requires
            ' reordering this array.
            Dim rowMenuRow As MenuRow = CType(Me.NewRow,MenuRow)
            Dim columnValuesArray() As Object = New Object() {NombMenu, IDAplicacion, NombreAplicacion, IDModulo, NombModulo, IDFuncion, NombFuncion, NombForma, NivelMenu, IDMenu, MenuPadre, EsMenuPadre, EsSeparador}
            ' Assigning ItemArray converts each value to its column type. A string longer than its
            ' column's MaxLength, such as a NombMenu of 101 characters, is rejected here before
            ' the row is added.
            rowMenuRow.ItemArray = columnValuesArray
            ' Adding the row raises RowChanging and RowChanged with the Add action, which reaches
            ' MenuRowChanging and MenuRowChanged.
            Me.Rows.Add(rowMenuRow)
            Return rowMenuRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            ' Enumerates Rows, so For Each over the table yields MenuRow objects typed as Object.
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base clone builds its copy through CreateInstance, so it is a MenuDataTable.
            ' InitVars then points the clone's column fields at the clone's own columns.
            Dim cln As MenuDataTable = CType(MyBase.Clone,MenuDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' The base calls this whenever it needs a new instance of this table type.
            Return New MenuDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Friend Sub InitVars()
            Me.columnNombMenu = MyBase.Columns("NombMenu")
            Me.columnIDAplicacion = MyBase.Columns("IDAplicacion")
            Me.columnNombreAplicacion = MyBase.Columns("NombreAplicacion")
            Me.columnIDModulo = MyBase.Columns("IDModulo")
            Me.columnNombModulo = MyBase.Columns("NombModulo")
            Me.columnIDFuncion = MyBase.Columns("IDFuncion")
            Me.columnNombFuncion = MyBase.Columns("NombFuncion")
            Me.columnNombForma = MyBase.Columns("NombForma")
            Me.columnNivelMenu = MyBase.Columns("NivelMenu")
            Me.columnIDMenu = MyBase.Columns("IDMenu")
            Me.columnMenuPadre = MyBase.Columns("MenuPadre")
            Me.columnEsMenuPadre = MyBase.Columns("EsMenuPadre")
            Me.columnEsSeparador = MyBase.Columns("EsSeparador")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Private Sub InitClass()
            Me.columnNombMenu = New Global.System.Data.DataColumn("NombMenu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombMenu)
            Me.columnIDAplicacion = New Global.System.Data.DataColumn("IDAplicacion", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDAplicacion)
            Me.columnNombreAplicacion = New Global.System.Data.DataColumn("NombreAplicacion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreAplicacion)
            Me.columnIDModulo = New Global.System.Data.DataColumn("IDModulo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDModulo)
            Me.columnNombModulo = New Global.System.Data.DataColumn("NombModulo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombModulo)
            Me.columnIDFuncion = New Global.System.Data.DataColumn("IDFuncion", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDFuncion)
            Me.columnNombFuncion = New Global.System.Data.DataColumn("NombFuncion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombFuncion)
            Me.columnNombForma = New Global.System.Data.DataColumn("NombForma", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombForma)
            Me.columnNivelMenu = New Global.System.Data.DataColumn("NivelMenu", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNivelMenu)
            Me.columnIDMenu = New Global.System.Data.DataColumn("IDMenu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDMenu)
            Me.columnMenuPadre = New Global.System.Data.DataColumn("MenuPadre", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMenuPadre)
            Me.columnEsMenuPadre = New Global.System.Data.DataColumn("EsMenuPadre", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEsMenuPadre)
            Me.columnEsSeparador = New Global.System.Data.DataColumn("EsSeparador", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEsSeparador)
            ' Limits four string columns to 100 characters. NombreAplicacion gets no limit here.
            Me.columnNombMenu.MaxLength = 100
            Me.columnNombModulo.MaxLength = 100
            Me.columnNombFuncion.MaxLength = 100
            Me.columnNombForma.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function NewMenuRow() As MenuRow
            ' Returns a detached row that has this table's columns. It becomes part of the table
            ' only once passed to AddMenuRow.
            Return CType(Me.NewRow,MenuRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' The base calls this for every new row of this table, including rows created during
            ' deserialization and merging, which is what makes the casts to MenuRow elsewhere
            ' valid.
            Return New MenuRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Tells the base which row type this table uses, for example when it creates arrays of
            ' rows.
            Return GetType(MenuRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base handlers run first and the typed event second. The test reads the hidden
            ' backing field of the VB event, so no MenuRowChangeEvent is built when nobody
            ' listens.
            MyBase.OnRowChanged(e)
            If (Not (Me.MenuRowChangedEvent) Is Nothing) Then
                RaiseEvent MenuRowChanged(Me, New MenuRowChangeEvent(CType(e.Row,MenuRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised before a change is applied, with the same base-first ordering and listener
            ' check as OnRowChanged.
            MyBase.OnRowChanging(e)
            If (Not (Me.MenuRowChangingEvent) Is Nothing) Then
                RaiseEvent MenuRowChanging(Me, New MenuRowChangeEvent(CType(e.Row,MenuRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised after a row is marked deleted. The row passed along is in the Deleted state,
            ' so reading its current values from a handler fails.
            MyBase.OnRowDeleted(e)
            If (Not (Me.MenuRowDeletedEvent) Is Nothing) Then
                RaiseEvent MenuRowDeleted(Me, New MenuRowChangeEvent(CType(e.Row,MenuRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised before the deletion takes effect, while the row's values can still be read.
            MyBase.OnRowDeleting(e)
            If (Not (Me.MenuRowDeletingEvent) Is Nothing) Then
                RaiseEvent MenuRowDeleting(Me, New MenuRowChangeEvent(CType(e.Row,MenuRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub RemoveMenuRow(ByVal row As MenuRow)
            ' Rows.Remove takes the row out entirely instead of only marking it deleted, so no
            ' Deleted-state row is left behind for later change tracking.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As MenuDS = New MenuDS()
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' MinOccurs 0 with MaxOccurs Decimal.MaxValue means any number of elements from the
            ' XML Schema namespace may appear, including none. Lax processing validates them only
            ' where a declaration is known.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' MinOccurs 1 with the default MaxOccurs of 1 requires exactly one element from the
            ' diffgram namespace after the schema elements.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "MenuDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class MenuRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' The owning table, cast once at construction. Every property reads its column fields
        ''' through this reference.
        ''' </summary>
        Private tableMenu As MenuDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMenu = CType(Me.Table,MenuDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property NombMenu() As String
            Get
                Try 
                    ' A DBNull value fails the cast with InvalidCastException, which is rethrown
                    ' as StrongTypingException. Callers should check IsNombMenuNull first. For
                    ' example, after SetNombMenuNull, reading NombMenu throws.
                    Return CType(Me(Me.tableMenu.NombMenuColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombMenu' in table 'Menu' is DBNull.", e)
                End Try
            End Get
            Set
                ' Each setter writes through the base indexer. For a row already in the table,
                ' this raises RowChanging and RowChanged with the Change action unless the row is
                ' in an edit.
                Me(Me.tableMenu.NombMenuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property IDAplicacion() As Integer
            Get
                Try 
                    ' For this Integer column a DBNull likewise fails the cast, so the getter
                    ' throws instead of returning 0. Test IsIDAplicacionNull first.
                    Return CType(Me(Me.tableMenu.IDAplicacionColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IDAplicacion' in table 'Menu' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMenu.IDAplicacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property NombreAplicacion() As String
            Get
                Try 
                    Return CType(Me(Me.tableMenu.NombreAplicacionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombreAplicacion' in table 'Menu' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMenu.NombreAplicacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property IDModulo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMenu.IDModuloColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IDModulo' in table 'Menu' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMenu.IDModuloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property NombModulo() As String
            Get
                Try 
                    Return CType(Me(Me.tableMenu.NombModuloColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombModulo' in table 'Menu' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMenu.NombModuloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property IDFuncion() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMenu.IDFuncionColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IDFuncion' in table 'Menu' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMenu.IDFuncionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property NombFuncion() As String
            Get
                Try 
                    Return CType(Me(Me.tableMenu.NombFuncionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombFuncion' in table 'Menu' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMenu.NombFuncionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property NombForma() As String
            Get
                Try 
                    Return CType(Me(Me.tableMenu.NombFormaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombForma' in table 'Menu' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMenu.NombFormaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property NivelMenu() As Byte
            Get
                Try 
                    ' The column holds Byte values, so only 0 through 255 can be stored. A DBNull
                    ' here throws like the other getters.
                    Return CType(Me(Me.tableMenu.NivelMenuColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NivelMenu' in table 'Menu' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMenu.NivelMenuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property IDMenu() As Integer
            Get
                Try 
                    ' InitClass defines no relation or key between IDMenu and MenuPadre, so any
                    ' parent-to-child lookup between menu rows is left to the caller.
                    Return CType(Me(Me.tableMenu.IDMenuColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IDMenu' in table 'Menu' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMenu.IDMenuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property MenuPadre() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMenu.MenuPadreColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MenuPadre' in table 'Menu' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMenu.MenuPadreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property EsMenuPadre() As Boolean
            Get
                Try 
                    ' A DBNull value throws StrongTypingException rather than reading as False.
                    ' Use IsEsMenuPadreNull to tell the two apart.
                    Return CType(Me(Me.tableMenu.EsMenuPadreColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EsMenuPadre' in table 'Menu' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMenu.EsMenuPadreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Property EsSeparador() As Boolean
            Get
                Try 
                    ' As with EsMenuPadre, a DBNull value throws here instead of reading as False.
                    Return CType(Me(Me.tableMenu.EsSeparadorColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EsSeparador' in table 'Menu' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMenu.EsSeparadorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function IsNombMenuNull() As Boolean
            ' Returns True only when the stored value is DBNull. An empty string counts as not
            ' null.
            Return Me.IsNull(Me.tableMenu.NombMenuColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub SetNombMenuNull()
            ' Stores DBNull. From then on the NombMenu getter throws until a value is set again.
            Me(Me.tableMenu.NombMenuColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function IsIDAplicacionNull() As Boolean
            Return Me.IsNull(Me.tableMenu.IDAplicacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub SetIDAplicacionNull()
            Me(Me.tableMenu.IDAplicacionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function IsNombreAplicacionNull() As Boolean
            Return Me.IsNull(Me.tableMenu.NombreAplicacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub SetNombreAplicacionNull()
            Me(Me.tableMenu.NombreAplicacionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function IsIDModuloNull() As Boolean
            Return Me.IsNull(Me.tableMenu.IDModuloColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub SetIDModuloNull()
            Me(Me.tableMenu.IDModuloColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function IsNombModuloNull() As Boolean
            Return Me.IsNull(Me.tableMenu.NombModuloColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub SetNombModuloNull()
            Me(Me.tableMenu.NombModuloColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function IsIDFuncionNull() As Boolean
            Return Me.IsNull(Me.tableMenu.IDFuncionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub SetIDFuncionNull()
            Me(Me.tableMenu.IDFuncionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function IsNombFuncionNull() As Boolean
            Return Me.IsNull(Me.tableMenu.NombFuncionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub SetNombFuncionNull()
            Me(Me.tableMenu.NombFuncionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function IsNombFormaNull() As Boolean
            Return Me.IsNull(Me.tableMenu.NombFormaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub SetNombFormaNull()
            Me(Me.tableMenu.NombFormaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function IsNivelMenuNull() As Boolean
            Return Me.IsNull(Me.tableMenu.NivelMenuColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub SetNivelMenuNull()
            Me(Me.tableMenu.NivelMenuColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function IsIDMenuNull() As Boolean
            Return Me.IsNull(Me.tableMenu.IDMenuColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub SetIDMenuNull()
            ' Clearing IDMenu through this method raises the same change events as any other write
            ' to the row.
            Me(Me.tableMenu.IDMenuColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function IsMenuPadreNull() As Boolean
            Return Me.IsNull(Me.tableMenu.MenuPadreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub SetMenuPadreNull()
            ' After this call IsMenuPadreNull returns True and the MenuPadre getter throws.
            Me(Me.tableMenu.MenuPadreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function IsEsMenuPadreNull() As Boolean
            Return Me.IsNull(Me.tableMenu.EsMenuPadreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub SetEsMenuPadreNull()
            Me(Me.tableMenu.EsMenuPadreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Function IsEsSeparadorNull() As Boolean
            Return Me.IsNull(Me.tableMenu.EsSeparadorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub SetEsSeparadorNull()
            Me(Me.tableMenu.EsSeparadorColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class MenuRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The row and action are captured when the argument is built and exposed only through
        ''' read-only properties.
        ''' </summary>
        Private eventRow As MenuRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public Sub New(ByVal row As MenuRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property Row() As MenuRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' For example, Add when the event comes from Rows.Add in AddMenuRow, Change after
                ' a property setter, and Delete for the deleting and deleted events.
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
