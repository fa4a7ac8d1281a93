' Defines a typed DataSet whose nested DataTable classes hold user records: a quick-lookup list
' with role and status, and two lists of assigned users, each with a checkbox flag and login and
' name columns. Each table builds its columns and key in InitClass when first constructed. After
' cloning or deserialization it rebinds its column fields by name in InitVars, because those paths
' copy the schema without running InitClass. Every row event is first handled by the DataTable
' base and then re-raised as a typed event carrying the typed row. GetTypedTableSchema lets XML
' serialization describe each table through the enclosing DataSet's schema. Option Strict Off
' allows implicit narrowing conversions throughout.
Option Strict Off
Option Explicit On

Partial Public Class UsuarioRolDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class UsuariosConsRapidaDescifradaDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Creates the six columns in a fixed order, and the order matters: ItemArray assignments
        ''' map values to columns by position. IDUsuario is an Integer here, whereas the
        ''' assigned-users tables store it as a String.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnIDUsuario = New Global.System.Data.DataColumn("IDUsuario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDUsuario)
            Me.columnLogIn = New Global.System.Data.DataColumn("LogIn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLogIn)
            Me.columnNombUsuario = New Global.System.Data.DataColumn("NombUsuario", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombUsuario)
            Me.columnRol = New Global.System.Data.DataColumn("Rol", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRol)
            Me.columnEstatus = New Global.System.Data.DataColumn("Estatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstatus)
            Me.columnIDUsuarioCifrado = New Global.System.Data.DataColumn("IDUsuarioCifrado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDUsuarioCifrado)
            ' The final True makes this constraint the table's primary key on IDUsuario, which is
            ' what lets DataRowCollection.Find look rows up by that value. Adding a second row
            ' with the same IDUsuario raises a ConstraintException.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("UsuariosConsRapidaCifradaKey1", New Global.System.Data.DataColumn() {Me.columnIDUsuario}, True))
            ' A row whose IDUsuario is DBNull is rejected with a NoNullAllowedException when it is
            ' added or edited.
            Me.columnIDUsuario.AllowDBNull = false
            Me.columnIDUsuario.Unique = true
            ' MaxLength limits only String columns. Assigning a longer value raises an
            ' ArgumentException rather than truncating it.
            Me.columnLogIn.MaxLength = 50
            Me.columnNombUsuario.MaxLength = 100
            Me.columnRol.MaxLength = 50
            Me.columnEstatus.MaxLength = 20
            ' A new row that never sets IDUsuarioCifrado starts with this default instead of
            ' DBNull, so reading it through a typed accessor does not fail.
            Me.columnIDUsuarioCifrado.DefaultValue = CType("",String)
            ' Five characters at most. A sixth character makes the assignment throw, so any value
            ' written here must fit that limit.
            Me.columnIDUsuarioCifrado.MaxLength = 5
        End Sub
        
        ''' <summary>
        ''' Returns a detached row with the column defaults already applied. It joins the table only
        ''' once it is passed to Rows.Add.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewUsuariosConsRapidaDescifradaRow() As UsuariosConsRapidaDescifradaRow
            Return CType(Me.NewRow,UsuariosConsRapidaDescifradaRow)
        End Function
        
        ''' <summary>
        ''' DataTable calls this for every row it materializes, whether through NewRow, Load or a
        ''' merge. That is why casts of table rows to the typed row class succeed.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New UsuariosConsRapidaDescifradaRow(builder)
        End Function
        
        ''' <summary>
        ''' Tells the base class which row type to create when it builds row arrays, for example in
        ''' Select.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(UsuariosConsRapidaDescifradaRow)
        End Function
        
        ''' <summary>
        ''' The base handler runs first, so untyped RowChanged subscribers see the change before the
        ''' typed event is raised. The cast cannot fail because of NewRowFromBuilder.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent UsuariosConsRapidaDescifradaRowChanged(Me, New UsuariosConsRapidaDescifradaRowChangeEvent(CType(e.Row,UsuariosConsRapidaDescifradaRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Raised before a change is committed. An exception thrown by a subscriber of either the
        ''' base event or the typed event aborts the change.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent UsuariosConsRapidaDescifradaRowChanging(Me, New UsuariosConsRapidaDescifradaRowChangeEvent(CType(e.Row,UsuariosConsRapidaDescifradaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent UsuariosConsRapidaDescifradaRowDeleted(Me, New UsuariosConsRapidaDescifradaRowChangeEvent(CType(e.Row,UsuariosConsRapidaDescifradaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent UsuariosConsRapidaDescifradaRowDeleting(Me, New UsuariosConsRapidaDescifradaRowChangeEvent(CType(e.Row,UsuariosConsRapidaDescifradaRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Rows.Remove takes the row out of the table at once. It does not leave it in the Deleted
        ''' state, so a later adapter update will not send a delete for it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveUsuariosConsRapidaDescifradaRow(ByVal row As UsuariosConsRapidaDescifradaRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Supplies the XML schema named by XmlSchemaProviderAttribute. It adds the whole DataSet
        ''' schema to xs and returns a complex type that wraps the table's content as schema
        ''' elements followed by a diffgram.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A throwaway DataSet instance is created only to obtain its serializable schema and
            ' its namespace.
            Dim ds As UsuarioRolDS = New UsuarioRolDS()
            xs.Add(ds.GetSchemaSerializable)
            ' The first wildcard accepts any number of elements from the XML Schema namespace,
            ' from zero up. MaxOccurs set to Decimal.MaxValue is how the schema object model
            ' expresses "unbounded".
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            ' The second wildcard requires exactly one diffgram element, which carries the row
            ' data and its change states.
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            ' Fixed attributes let a consumer tie the schema back to the DataSet namespace and to
            ' this table type by name.
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "UsuariosConsRapidaDescifradaDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class UsuariosAsignadosCifradosDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Column fields are cached so that the typed accessors avoid name lookups. They are set by
        ''' InitClass on construction and by InitVars after a clone or deserialization.
        ''' </summary>
        Private columnIDUsuario As Global.System.Data.DataColumn
        
        Private columnchk As Global.System.Data.DataColumn
        
        Private columnLogIn As Global.System.Data.DataColumn
        
        Private columnNombUsuario As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The parameterless constructor builds the full schema. BeginInit and EndInit bracket the
        ''' column and constraint setup so that the table is initialized as a single unit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "UsuariosAsignadosCifrados"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies only table-level settings from an existing table, not its columns or rows. The
        ''' table passed in must belong to a DataSet, because the comparisons dereference
        ''' table.DataSet.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' Each setting is copied only when it differs from the owning DataSet's setting, so
            ' settings that match keep following the DataSet.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied unconditionally, because they are not compared
            ' with the DataSet.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' The deserialization constructor: the base restores columns and rows from info, and
        ''' InitVars then points the cached fields at the restored columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Returns the cached column object. It is Nothing if InitVars found no column with that
        ''' name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDUsuarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDUsuario
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property chkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnchk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LogInColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLogIn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NombUsuarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombUsuario
            End Get
        End Property
        
        ''' <summary>
        ''' Browsable(False) keeps this property out of designer property grids. It equals
        ''' Rows.Count, deleted rows included.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Casts the row at a zero-based position. An index outside 0 to Count minus 1 raises an
        ''' IndexOutOfRangeException from the row collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As UsuariosAsignadosCifradosRow
            Get
                Return CType(Me.Rows(index),UsuariosAsignadosCifradosRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Typed counterparts of the base row events, raised from the OnRow overrides below with
        ''' the row already cast.
        ''' </summary>
        Public Event UsuariosAsignadosCifradosRowChanging As UsuariosAsignadosCifradosRowChangeEventHandler
        
        Public Event UsuariosAsignadosCifradosRowChanged As UsuariosAsignadosCifradosRowChangeEventHandler
        
        Public Event UsuariosAsignadosCifradosRowDeleting As UsuariosAsignadosCifradosRowChangeEventHandler
        
        Public Event UsuariosAsignadosCifradosRowDeleted As UsuariosAsignadosCifradosRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row that was created by this table's NewRow. A duplicate or null IDUsuario throws
        ''' here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddUsuariosAsignadosCifradosRow(ByVal row As UsuariosAsignadosCifradosRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Convenience overload: values are placed by position (IDUsuario, chk, LogIn,
        ''' NombUsuario), which must match the column order set in InitClass.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddUsuariosAsignadosCifradosRow(ByVal IDUsuario As String, ByVal chk As Boolean, ByVal LogIn As String, ByVal NombUsuario As String) As UsuariosAsignadosCifradosRow
            Dim rowUsuariosAsignadosCifradosRow As UsuariosAsignadosCifradosRow = CType(Me.NewRow,UsuariosAsignadosCifradosRow)
            ' Boolean chk is boxed into the array. Reordering the columns in InitClass without
            ' updating this array would put values into the wrong columns.
            Dim columnValuesArray() As Object = New Object() {IDUsuario, chk, LogIn, NombUsuario}
            rowUsuariosAsignadosCifradosRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowUsuariosAsignadosCifradosRow)
            Return rowUsuariosAsignadosCifradosRow
        End Function
        
        ''' <summary>
        ''' Uses the primary key from InitClass and returns Nothing when no row has that IDUsuario.
        ''' The lookup follows the table's CaseSensitive setting.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByIDUsuario(ByVal IDUsuario As String) As UsuariosAsignadosCifradosRow
            Return CType(Me.Rows.Find(New Object() {IDUsuario}),UsuariosAsignadosCifradosRow)
        End Function
        
        ''' <summary>
        ''' Enumerates the underlying DataRowCollection, so each item is a DataRow object whose
        ''' runtime type is the typed row class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        ''' <summary>
        ''' The base Clone copies the schema through CreateInstance, but it does not run InitClass
        ''' on the copy.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As UsuariosAsignadosCifradosDataTable = CType(MyBase.Clone,UsuariosAsignadosCifradosDataTable)
            ' Without this rebind the clone's cached column fields would stay Nothing, and every
            ' typed accessor on the clone would fail.
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Base Clone and Copy call this to get an instance of the typed class rather than a plain
        ''' DataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New UsuariosAsignadosCifradosDataTable()
        End Function
        
        ''' <summary>
        ''' Resolves columns by name. If a column is missing or renamed, the lookup yields Nothing
        ''' rather than throwing, and the failure only appears when the field is later used.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnIDUsuario = MyBase.Columns("IDUsuario")
            Me.columnchk = MyBase.Columns("chk")
            Me.columnLogIn = MyBase.Columns("LogIn")
            Me.columnNombUsuario = MyBase.Columns("NombUsuario")
        End Sub
        
        ''' <summary>
        ''' Builds the four columns in the order that the positional AddUsuariosAsignadosCifradosRow
        ''' overload relies on.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            ' IDUsuario is a String here, so FindByIDUsuario takes a String key.
            Me.columnIDUsuario = New Global.System.Data.DataColumn("IDUsuario", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDUsuario)
            Me.columnchk = New Global.System.Data.DataColumn("chk", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnchk)
            Me.columnLogIn = New Global.System.Data.DataColumn("LogIn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLogIn)
            Me.columnNombUsuario = New Global.System.Data.DataColumn("NombUsuario", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombUsuario)
            ' True marks IDUsuario as the primary key, which FindByIDUsuario requires. Duplicate
            ' IDUsuario values raise a ConstraintException.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("UsuariosAsignadosCifradosKey1", New Global.System.Data.DataColumn() {Me.columnIDUsuario}, true))
            Me.columnIDUsuario.AllowDBNull = false
            Me.columnIDUsuario.Unique = true
            ' New rows start unchecked, so chk is never DBNull unless it is set to DBNull
            ' explicitly.
            Me.columnchk.DefaultValue = CType(false,Boolean)
            Me.columnLogIn.DefaultValue = CType("""""",String)
        End Sub
        
        ''' <summary>
        ''' The row is detached until it is added. Defaults such as chk = False are already in
        ''' place.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewUsuariosAsignadosCifradosRow() As UsuariosAsignadosCifradosRow
            Return CType(Me.NewRow,UsuariosAsignadosCifradosRow)
        End Function
        
        ''' <summary>
        ''' Ensures that every row materialized by this table is a UsuariosAsignadosCifradosRow,
        ''' which the casts in Item and in the event overrides depend on.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New UsuariosAsignadosCifradosRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(UsuariosAsignadosCifradosRow)
        End Function
        
        ''' <summary>
        ''' Base RowChanged subscribers are notified before the typed
        ''' UsuariosAsignadosCifradosRowChanged event.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent UsuariosAsignadosCifradosRowChanged(Me, New UsuariosAsignadosCifradosRowChangeEvent(CType(e.Row,UsuariosAsignadosCifradosRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' An exception thrown by any RowChanging handler, base or typed, cancels the pending
        ''' change.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent UsuariosAsignadosCifradosRowChanging(Me, New UsuariosAsignadosCifradosRowChangeEvent(CType(e.Row,UsuariosAsignadosCifradosRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Raised after the row has been deleted. Its current values can no longer be read, only
        ''' its original ones.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent UsuariosAsignadosCifradosRowDeleted(Me, New UsuariosAsignadosCifradosRowChangeEvent(CType(e.Row,UsuariosAsignadosCifradosRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent UsuariosAsignadosCifradosRowDeleting(Me, New UsuariosAsignadosCifradosRowChangeEvent(CType(e.Row,UsuariosAsignadosCifradosRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Removes the row outright rather than marking it Deleted, so no delete is tracked for
        ''' later persistence.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveUsuariosAsignadosCifradosRow(ByVal row As UsuariosAsignadosCifradosRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Same shape as the other tables' schema provider. Only the fixed tableTypeName value
        ''' identifies this table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As UsuarioRolDS = New UsuarioRolDS()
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
            attribute2.FixedValue = "UsuariosAsignadosCifradosDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class UsuariosAsignadosDecifradosDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' The public constructor builds the schema without calling InitExpressions.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            ' MyClass forces this class's own overload to run even if a derived class overrides
            ' constructors elsewhere.
            MyClass.New(false)
        End Sub
        
        ''' <summary>
        ''' With initExpressions set to True, expression setup runs after InitClass but before
        ''' EndInit, so every column already exists when the expressions are assigned.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "UsuariosAsignadosDecifrados"
            Me.BeginInit
            Me.InitClass
            If (initExpressions = true) Then
                Me.InitExpressions
            End If
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies CaseSensitive, Locale and Namespace only where they differ from the source
        ''' table's DataSet, and copies no columns or rows. The source table must belong to a
        ''' DataSet.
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
        ''' After the base restores the schema and rows, InitVars rebinds the cached column fields,
        ''' since InitClass does not run on this path.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDUsuarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDUsuario
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property chkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnchk
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LogInColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLogIn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NombUsuarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombUsuario
            End Get
        End Property
        
        ''' <summary>
        ''' These accessors return cached fields that are set only by InitClass or InitVars, so they
        ''' read Nothing if neither has run.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDUsuarioCifradoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDUsuarioCifrado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property resultadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnresultado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Column1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnColumn1
            End Get
        End Property
        
        ''' <summary>
        ''' Hidden from designers. Returns the raw row count, including rows in the Deleted state.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' The cast relies on this table creating its rows as UsuariosAsignadosDecifradosRow. An
        ''' out-of-range index throws an IndexOutOfRangeException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As UsuariosAsignadosDecifradosRow
            Get
                Return CType(Me.Rows(index),UsuariosAsignadosDecifradosRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Typed event raised from the RowChanging path before a change is accepted. A handler that
        ''' throws cancels the change.
        ''' </summary>
        Public Event UsuariosAsignadosDecifradosRowChanging As UsuariosAsignadosDecifradosRowChangeEventHandler
        
    End Class
    
End Class
