Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsGenConConsultaRapida"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class dsGenConConsultaRapida
    Inherits Global.System.Data.DataSet
    
    Private tabledtConfigConsulta As dtConfigConsultaDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("dtConfigConsulta")) Is Nothing) Then
                MyBase.Tables.Add(New dtConfigConsultaDataTable(ds.Tables("dtConfigConsulta")))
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
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtConfigConsulta() As dtConfigConsultaDataTable
        Get
            Return Me.tabledtConfigConsulta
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
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsGenConConsultaRapida = CType(MyBase.Clone,dsGenConConsultaRapida)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("dtConfigConsulta")) Is Nothing) Then
                MyBase.Tables.Add(New dtConfigConsultaDataTable(ds.Tables("dtConfigConsulta")))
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
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tabledtConfigConsulta = CType(MyBase.Tables("dtConfigConsulta"),dtConfigConsultaDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtConfigConsulta) Is Nothing) Then
                Me.tabledtConfigConsulta.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsGenConConsultaRapida"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsGenConConsultaRapida.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabledtConfigConsulta = New dtConfigConsultaDataTable()
        MyBase.Tables.Add(Me.tabledtConfigConsulta)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializedtConfigConsulta() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsGenConConsultaRapida = New dsGenConConsultaRapida()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        xs.Add(ds.GetSchemaSerializable)
        Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any1.Namespace = ds.Namespace
        sequence.Items.Add(any1)
        type.Particle = sequence
        Return type
    End Function
    
    Public Delegate Sub dtConfigConsultaRowChangeEventHandler(ByVal sender As Object, ByVal e As dtConfigConsultaRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class dtConfigConsultaDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnNombreColumna As Global.System.Data.DataColumn
        
        Private columnNo_Column As Global.System.Data.DataColumn
        
        Private columnCaptionGrid As Global.System.Data.DataColumn
        
        Private columnAllowAddToGrid As Global.System.Data.DataColumn
        
        Private columnAllowVisible As Global.System.Data.DataColumn
        
        Private columnAllowKey As Global.System.Data.DataColumn
        
        Private columnAlinHorizontal As Global.System.Data.DataColumn
        
        Private columnAlinVertical As Global.System.Data.DataColumn
        
        Private columnAllowSizable As Global.System.Data.DataColumn
        
        Private columnNumberFormat As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "dtConfigConsulta"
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
        Public ReadOnly Property NombreColumnaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreColumna
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property No_ColumnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNo_Column
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CaptionGridColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCaptionGrid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AllowAddToGridColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAllowAddToGrid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AllowVisibleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAllowVisible
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AllowKeyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAllowKey
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AlinHorizontalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAlinHorizontal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AlinVerticalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAlinVertical
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AllowSizableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAllowSizable
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NumberFormatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumberFormat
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As dtConfigConsultaRow
            Get
                Return CType(Me.Rows(index),dtConfigConsultaRow)
            End Get
        End Property
        
        Public Event dtConfigConsultaRowChanging As dtConfigConsultaRowChangeEventHandler
        
        Public Event dtConfigConsultaRowChanged As dtConfigConsultaRowChangeEventHandler
        
        Public Event dtConfigConsultaRowDeleting As dtConfigConsultaRowChangeEventHandler
        
        Public Event dtConfigConsultaRowDeleted As dtConfigConsultaRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AdddtConfigConsultaRow(ByVal row As dtConfigConsultaRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AdddtConfigConsultaRow( _
                    ByVal NombreColumna As String,  _
                    ByVal CaptionGrid As String,  _
                    ByVal AllowAddToGrid As Boolean,  _
                    ByVal AllowVisible As Boolean,  _
                    ByVal AllowKey As Boolean,  _
                    ByVal AlinHorizontal As Long,  _
                    ByVal AlinVertical As Long,  _
                    ByVal AllowSizable As Boolean,  _
                    ByVal NumberFormat As String) As dtConfigConsultaRow
            Dim rowdtConfigConsultaRow As dtConfigConsultaRow = CType(Me.NewRow,dtConfigConsultaRow)
            rowdtConfigConsultaRow.ItemArray = New Object() {NombreColumna, Nothing, CaptionGrid, AllowAddToGrid, AllowVisible, AllowKey, AlinHorizontal, AlinVertical, AllowSizable, NumberFormat}
            Me.Rows.Add(rowdtConfigConsultaRow)
            Return rowdtConfigConsultaRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByNombreColumna(ByVal NombreColumna As String) As dtConfigConsultaRow
            Return CType(Me.Rows.Find(New Object() {NombreColumna}),dtConfigConsultaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As dtConfigConsultaDataTable = CType(MyBase.Clone,dtConfigConsultaDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New dtConfigConsultaDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnNombreColumna = MyBase.Columns("NombreColumna")
            Me.columnNo_Column = MyBase.Columns("No_Column")
            Me.columnCaptionGrid = MyBase.Columns("CaptionGrid")
            Me.columnAllowAddToGrid = MyBase.Columns("AllowAddToGrid")
            Me.columnAllowVisible = MyBase.Columns("AllowVisible")
            Me.columnAllowKey = MyBase.Columns("AllowKey")
            Me.columnAlinHorizontal = MyBase.Columns("AlinHorizontal")
            Me.columnAlinVertical = MyBase.Columns("AlinVertical")
            Me.columnAllowSizable = MyBase.Columns("AllowSizable")
            Me.columnNumberFormat = MyBase.Columns("NumberFormat")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnNombreColumna = New Global.System.Data.DataColumn("NombreColumna", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreColumna)
            Me.columnNo_Column = New Global.System.Data.DataColumn("No_Column", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNo_Column)
            Me.columnCaptionGrid = New Global.System.Data.DataColumn("CaptionGrid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCaptionGrid)
            Me.columnAllowAddToGrid = New Global.System.Data.DataColumn("AllowAddToGrid", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAllowAddToGrid)
            Me.columnAllowVisible = New Global.System.Data.DataColumn("AllowVisible", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAllowVisible)
            Me.columnAllowKey = New Global.System.Data.DataColumn("AllowKey", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAllowKey)
            Me.columnAlinHorizontal = New Global.System.Data.DataColumn("AlinHorizontal", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlinHorizontal)
            Me.columnAlinVertical = New Global.System.Data.DataColumn("AlinVertical", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlinVertical)
            Me.columnAllowSizable = New Global.System.Data.DataColumn("AllowSizable", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAllowSizable)
            Me.columnNumberFormat = New Global.System.Data.DataColumn("NumberFormat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumberFormat)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("dsGenConConsultaRapidaKey1", New Global.System.Data.DataColumn() {Me.columnNombreColumna}, true))
            Me.columnNombreColumna.AllowDBNull = false
            Me.columnNombreColumna.Unique = true
            Me.columnNo_Column.AutoIncrement = true
            Me.columnAllowAddToGrid.DefaultValue = false
            Me.columnAllowVisible.DefaultValue = true
            Me.columnAllowKey.DefaultValue = false
            Me.columnAlinHorizontal.DefaultValue = CType(0,Long)
            Me.columnAlinVertical.DefaultValue = CType(0,Long)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewdtConfigConsultaRow() As dtConfigConsultaRow
            Return CType(Me.NewRow,dtConfigConsultaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dtConfigConsultaRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dtConfigConsultaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.dtConfigConsultaRowChangedEvent) Is Nothing) Then
                RaiseEvent dtConfigConsultaRowChanged(Me, New dtConfigConsultaRowChangeEvent(CType(e.Row,dtConfigConsultaRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.dtConfigConsultaRowChangingEvent) Is Nothing) Then
                RaiseEvent dtConfigConsultaRowChanging(Me, New dtConfigConsultaRowChangeEvent(CType(e.Row,dtConfigConsultaRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.dtConfigConsultaRowDeletedEvent) Is Nothing) Then
                RaiseEvent dtConfigConsultaRowDeleted(Me, New dtConfigConsultaRowChangeEvent(CType(e.Row,dtConfigConsultaRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.dtConfigConsultaRowDeletingEvent) Is Nothing) Then
                RaiseEvent dtConfigConsultaRowDeleting(Me, New dtConfigConsultaRowChangeEvent(CType(e.Row,dtConfigConsultaRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovedtConfigConsultaRow(ByVal row As dtConfigConsultaRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsGenConConsultaRapida = New dsGenConConsultaRapida()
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
            attribute2.FixedValue = "dtConfigConsultaDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class dtConfigConsultaRow
        Inherits Global.System.Data.DataRow
        
        Private tabledtConfigConsulta As dtConfigConsultaDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledtConfigConsulta = CType(Me.Table,dtConfigConsultaDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NombreColumna() As String
            Get
                Return CType(Me(Me.tabledtConfigConsulta.NombreColumnaColumn),String)
            End Get
            Set
                Me(Me.tabledtConfigConsulta.NombreColumnaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property No_Column() As Long
            Get
                Try 
                    Return CType(Me(Me.tabledtConfigConsulta.No_ColumnColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'No_Column' in table 'dtConfigConsulta' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtConfigConsulta.No_ColumnColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CaptionGrid() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtConfigConsulta.CaptionGridColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CaptionGrid' in table 'dtConfigConsulta' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtConfigConsulta.CaptionGridColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AllowAddToGrid() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabledtConfigConsulta.AllowAddToGridColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AllowAddToGrid' in table 'dtConfigConsulta' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtConfigConsulta.AllowAddToGridColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AllowVisible() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabledtConfigConsulta.AllowVisibleColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AllowVisible' in table 'dtConfigConsulta' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtConfigConsulta.AllowVisibleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AllowKey() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabledtConfigConsulta.AllowKeyColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AllowKey' in table 'dtConfigConsulta' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtConfigConsulta.AllowKeyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AlinHorizontal() As Long
            Get
                Try 
                    Return CType(Me(Me.tabledtConfigConsulta.AlinHorizontalColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AlinHorizontal' in table 'dtConfigConsulta' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtConfigConsulta.AlinHorizontalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AlinVertical() As Long
            Get
                Try 
                    Return CType(Me(Me.tabledtConfigConsulta.AlinVerticalColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AlinVertical' in table 'dtConfigConsulta' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtConfigConsulta.AlinVerticalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AllowSizable() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabledtConfigConsulta.AllowSizableColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AllowSizable' in table 'dtConfigConsulta' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtConfigConsulta.AllowSizableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumberFormat() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtConfigConsulta.NumberFormatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumberFormat' in table 'dtConfigConsulta' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtConfigConsulta.NumberFormatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNo_ColumnNull() As Boolean
            Return Me.IsNull(Me.tabledtConfigConsulta.No_ColumnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNo_ColumnNull()
            Me(Me.tabledtConfigConsulta.No_ColumnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCaptionGridNull() As Boolean
            Return Me.IsNull(Me.tabledtConfigConsulta.CaptionGridColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCaptionGridNull()
            Me(Me.tabledtConfigConsulta.CaptionGridColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAllowAddToGridNull() As Boolean
            Return Me.IsNull(Me.tabledtConfigConsulta.AllowAddToGridColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAllowAddToGridNull()
            Me(Me.tabledtConfigConsulta.AllowAddToGridColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAllowVisibleNull() As Boolean
            Return Me.IsNull(Me.tabledtConfigConsulta.AllowVisibleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAllowVisibleNull()
            Me(Me.tabledtConfigConsulta.AllowVisibleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAllowKeyNull() As Boolean
            Return Me.IsNull(Me.tabledtConfigConsulta.AllowKeyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAllowKeyNull()
            Me(Me.tabledtConfigConsulta.AllowKeyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAlinHorizontalNull() As Boolean
            Return Me.IsNull(Me.tabledtConfigConsulta.AlinHorizontalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAlinHorizontalNull()
            Me(Me.tabledtConfigConsulta.AlinHorizontalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAlinVerticalNull() As Boolean
            Return Me.IsNull(Me.tabledtConfigConsulta.AlinVerticalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAlinVerticalNull()
            Me(Me.tabledtConfigConsulta.AlinVerticalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAllowSizableNull() As Boolean
            Return Me.IsNull(Me.tabledtConfigConsulta.AllowSizableColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAllowSizableNull()
            Me(Me.tabledtConfigConsulta.AllowSizableColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNumberFormatNull() As Boolean
            Return Me.IsNull(Me.tabledtConfigConsulta.NumberFormatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNumberFormatNull()
            Me(Me.tabledtConfigConsulta.NumberFormatColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class dtConfigConsultaRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As dtConfigConsultaRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As dtConfigConsultaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As dtConfigConsultaRow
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
