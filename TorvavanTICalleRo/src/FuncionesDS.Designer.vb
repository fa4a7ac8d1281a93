Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("FuncionesDS"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class FuncionesDS
    Inherits Global.System.Data.DataSet
    
    Private tableFunciones As FuncionesDataTable
    
    Private tableItemMenu As ItemMenuDataTable
    
    Private tableFuncionesItem As FuncionesItemDataTable
    
    Private relationFunciones_ItemMenu As Global.System.Data.DataRelation
    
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
            If (Not (ds.Tables("Funciones")) Is Nothing) Then
                MyBase.Tables.Add(New FuncionesDataTable(ds.Tables("Funciones")))
            End If
            If (Not (ds.Tables("ItemMenu")) Is Nothing) Then
                MyBase.Tables.Add(New ItemMenuDataTable(ds.Tables("ItemMenu")))
            End If
            If (Not (ds.Tables("FuncionesItem")) Is Nothing) Then
                MyBase.Tables.Add(New FuncionesItemDataTable(ds.Tables("FuncionesItem")))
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
    Public ReadOnly Property Funciones() As FuncionesDataTable
        Get
            Return Me.tableFunciones
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ItemMenu() As ItemMenuDataTable
        Get
            Return Me.tableItemMenu
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FuncionesItem() As FuncionesItemDataTable
        Get
            Return Me.tableFuncionesItem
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
        Dim cln As FuncionesDS = CType(MyBase.Clone,FuncionesDS)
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
            If (Not (ds.Tables("Funciones")) Is Nothing) Then
                MyBase.Tables.Add(New FuncionesDataTable(ds.Tables("Funciones")))
            End If
            If (Not (ds.Tables("ItemMenu")) Is Nothing) Then
                MyBase.Tables.Add(New ItemMenuDataTable(ds.Tables("ItemMenu")))
            End If
            If (Not (ds.Tables("FuncionesItem")) Is Nothing) Then
                MyBase.Tables.Add(New FuncionesItemDataTable(ds.Tables("FuncionesItem")))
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
        Me.tableFunciones = CType(MyBase.Tables("Funciones"),FuncionesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFunciones) Is Nothing) Then
                Me.tableFunciones.InitVars
            End If
        End If
        Me.tableItemMenu = CType(MyBase.Tables("ItemMenu"),ItemMenuDataTable)
        If (initTable = true) Then
            If (Not (Me.tableItemMenu) Is Nothing) Then
                Me.tableItemMenu.InitVars
            End If
        End If
        Me.tableFuncionesItem = CType(MyBase.Tables("FuncionesItem"),FuncionesItemDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFuncionesItem) Is Nothing) Then
                Me.tableFuncionesItem.InitVars
            End If
        End If
        Me.relationFunciones_ItemMenu = Me.Relations("Funciones_ItemMenu")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "FuncionesDS"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/FuncionesDS.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableFunciones = New FuncionesDataTable()
        MyBase.Tables.Add(Me.tableFunciones)
        Me.tableItemMenu = New ItemMenuDataTable()
        MyBase.Tables.Add(Me.tableItemMenu)
        Me.tableFuncionesItem = New FuncionesItemDataTable()
        MyBase.Tables.Add(Me.tableFuncionesItem)
        Me.relationFunciones_ItemMenu = New Global.System.Data.DataRelation("Funciones_ItemMenu", New Global.System.Data.DataColumn() {Me.tableFunciones.IDAplicacionColumn, Me.tableFunciones.IDModuloColumn, Me.tableFunciones.IDFuncionColumn}, New Global.System.Data.DataColumn() {Me.tableItemMenu.IDAplicacionColumn, Me.tableItemMenu.IDModuloColumn, Me.tableItemMenu.IDFuncionColumn}, false)
        Me.Relations.Add(Me.relationFunciones_ItemMenu)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeFunciones() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeItemMenu() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeFuncionesItem() As Boolean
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
        Dim ds As FuncionesDS = New FuncionesDS()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        xs.Add(ds.GetSchemaSerializable)
        Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any1.Namespace = ds.Namespace
        sequence.Items.Add(any1)
        type.Particle = sequence
        Return type
    End Function
    
    Public Delegate Sub FuncionesRowChangeEventHandler(ByVal sender As Object, ByVal e As FuncionesRowChangeEvent)
    
    Public Delegate Sub ItemMenuRowChangeEventHandler(ByVal sender As Object, ByVal e As ItemMenuRowChangeEvent)
    
    Public Delegate Sub FuncionesItemRowChangeEventHandler(ByVal sender As Object, ByVal e As FuncionesItemRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class FuncionesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnIDAplicacion As Global.System.Data.DataColumn
        
        Private columnIDModulo As Global.System.Data.DataColumn
        
        Private columnIDFuncion As Global.System.Data.DataColumn
        
        Private columnIDCategoria As Global.System.Data.DataColumn
        
        Private columnNombFuncion As Global.System.Data.DataColumn
        
        Private columnNombForma As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Funciones"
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
        Public ReadOnly Property IDAplicacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDAplicacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDModuloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDModulo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDFuncionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDFuncion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDCategoriaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDCategoria
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NombFuncionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombFuncion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NombFormaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombForma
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As FuncionesRow
            Get
                Return CType(Me.Rows(index),FuncionesRow)
            End Get
        End Property
        
        Public Event FuncionesRowChanging As FuncionesRowChangeEventHandler
        
        Public Event FuncionesRowChanged As FuncionesRowChangeEventHandler
        
        Public Event FuncionesRowDeleting As FuncionesRowChangeEventHandler
        
        Public Event FuncionesRowDeleted As FuncionesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddFuncionesRow(ByVal row As FuncionesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddFuncionesRow(ByVal IDAplicacion As Integer, ByVal IDModulo As Integer, ByVal IDFuncion As Integer, ByVal IDCategoria As Integer, ByVal NombFuncion As String, ByVal NombForma As String) As FuncionesRow
            Dim rowFuncionesRow As FuncionesRow = CType(Me.NewRow,FuncionesRow)
            Dim columnValuesArray() As Object = New Object() {IDAplicacion, IDModulo, IDFuncion, IDCategoria, NombFuncion, NombForma}
            rowFuncionesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowFuncionesRow)
            Return rowFuncionesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByIDAplicacionIDModuloIDFuncion(ByVal IDAplicacion As Integer, ByVal IDModulo As Integer, ByVal IDFuncion As Integer) As FuncionesRow
            Return CType(Me.Rows.Find(New Object() {IDAplicacion, IDModulo, IDFuncion}),FuncionesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FuncionesDataTable = CType(MyBase.Clone,FuncionesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FuncionesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnIDAplicacion = MyBase.Columns("IDAplicacion")
            Me.columnIDModulo = MyBase.Columns("IDModulo")
            Me.columnIDFuncion = MyBase.Columns("IDFuncion")
            Me.columnIDCategoria = MyBase.Columns("IDCategoria")
            Me.columnNombFuncion = MyBase.Columns("NombFuncion")
            Me.columnNombForma = MyBase.Columns("NombForma")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnIDAplicacion = New Global.System.Data.DataColumn("IDAplicacion", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDAplicacion)
            Me.columnIDModulo = New Global.System.Data.DataColumn("IDModulo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDModulo)
            Me.columnIDFuncion = New Global.System.Data.DataColumn("IDFuncion", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDFuncion)
            Me.columnIDCategoria = New Global.System.Data.DataColumn("IDCategoria", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDCategoria)
            Me.columnNombFuncion = New Global.System.Data.DataColumn("NombFuncion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombFuncion)
            Me.columnNombForma = New Global.System.Data.DataColumn("NombForma", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombForma)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDAplicacion, Me.columnIDModulo, Me.columnIDFuncion}, true))
            Me.columnIDAplicacion.AllowDBNull = false
            Me.columnIDModulo.AllowDBNull = false
            Me.columnIDFuncion.AllowDBNull = false
            Me.columnNombFuncion.MaxLength = 100
            Me.columnNombForma.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewFuncionesRow() As FuncionesRow
            Return CType(Me.NewRow,FuncionesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FuncionesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FuncionesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.FuncionesRowChangedEvent) Is Nothing) Then
                RaiseEvent FuncionesRowChanged(Me, New FuncionesRowChangeEvent(CType(e.Row,FuncionesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.FuncionesRowChangingEvent) Is Nothing) Then
                RaiseEvent FuncionesRowChanging(Me, New FuncionesRowChangeEvent(CType(e.Row,FuncionesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.FuncionesRowDeletedEvent) Is Nothing) Then
                RaiseEvent FuncionesRowDeleted(Me, New FuncionesRowChangeEvent(CType(e.Row,FuncionesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.FuncionesRowDeletingEvent) Is Nothing) Then
                RaiseEvent FuncionesRowDeleting(Me, New FuncionesRowChangeEvent(CType(e.Row,FuncionesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveFuncionesRow(ByVal row As FuncionesRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As FuncionesDS = New FuncionesDS()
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
            attribute2.FixedValue = "FuncionesDataTable"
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
    Partial Public Class ItemMenuDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnIDAplicacion As Global.System.Data.DataColumn
        
        Private columnIDModulo As Global.System.Data.DataColumn
        
        Private columnIDFuncion As Global.System.Data.DataColumn
        
        Private columnNombMenu As Global.System.Data.DataColumn
        
        Private columnOrdenamiento As Global.System.Data.DataColumn
        
        Private columnNivelMenu As Global.System.Data.DataColumn
        
        Private columnIDMenu As Global.System.Data.DataColumn
        
        Private columnMenuPadre As Global.System.Data.DataColumn
        
        Private columnEsMenuPadre As Global.System.Data.DataColumn
        
        Private columnEsSeparador As Global.System.Data.DataColumn
        
        Private columnEsElementoMenu As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ItemMenu"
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
        Public ReadOnly Property IDAplicacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDAplicacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDModuloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDModulo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDFuncionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDFuncion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NombMenuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombMenu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OrdenamientoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrdenamiento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NivelMenuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNivelMenu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDMenuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDMenu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MenuPadreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMenuPadre
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EsMenuPadreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEsMenuPadre
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EsSeparadorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEsSeparador
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EsElementoMenuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEsElementoMenu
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ItemMenuRow
            Get
                Return CType(Me.Rows(index),ItemMenuRow)
            End Get
        End Property
        
        Public Event ItemMenuRowChanging As ItemMenuRowChangeEventHandler
        
        Public Event ItemMenuRowChanged As ItemMenuRowChangeEventHandler
        
        Public Event ItemMenuRowDeleting As ItemMenuRowChangeEventHandler
        
        Public Event ItemMenuRowDeleted As ItemMenuRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddItemMenuRow(ByVal row As ItemMenuRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddItemMenuRow(ByVal IDAplicacion As Integer, ByVal IDModulo As Integer, ByVal IDFuncion As Integer, ByVal NombMenu As String, ByVal Ordenamiento As Integer, ByVal NivelMenu As Byte, ByVal IDMenu As Integer, ByVal MenuPadre As Integer, ByVal EsMenuPadre As Boolean, ByVal EsSeparador As Boolean, ByVal EsElementoMenu As Boolean) As ItemMenuRow
            Dim rowItemMenuRow As ItemMenuRow = CType(Me.NewRow,ItemMenuRow)
            Dim columnValuesArray() As Object = New Object() {IDAplicacion, IDModulo, IDFuncion, NombMenu, Ordenamiento, NivelMenu, IDMenu, MenuPadre, EsMenuPadre, EsSeparador, EsElementoMenu}
            rowItemMenuRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowItemMenuRow)
            Return rowItemMenuRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByIDAplicacionIDModuloIDFuncion(ByVal IDAplicacion As Integer, ByVal IDModulo As Integer, ByVal IDFuncion As Integer) As ItemMenuRow
            Return CType(Me.Rows.Find(New Object() {IDAplicacion, IDModulo, IDFuncion}),ItemMenuRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ItemMenuDataTable = CType(MyBase.Clone,ItemMenuDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ItemMenuDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnIDAplicacion = MyBase.Columns("IDAplicacion")
            Me.columnIDModulo = MyBase.Columns("IDModulo")
            Me.columnIDFuncion = MyBase.Columns("IDFuncion")
            Me.columnNombMenu = MyBase.Columns("NombMenu")
            Me.columnOrdenamiento = MyBase.Columns("Ordenamiento")
            Me.columnNivelMenu = MyBase.Columns("NivelMenu")
            Me.columnIDMenu = MyBase.Columns("IDMenu")
            Me.columnMenuPadre = MyBase.Columns("MenuPadre")
            Me.columnEsMenuPadre = MyBase.Columns("EsMenuPadre")
            Me.columnEsSeparador = MyBase.Columns("EsSeparador")
            Me.columnEsElementoMenu = MyBase.Columns("EsElementoMenu")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnIDAplicacion = New Global.System.Data.DataColumn("IDAplicacion", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDAplicacion)
            Me.columnIDModulo = New Global.System.Data.DataColumn("IDModulo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDModulo)
            Me.columnIDFuncion = New Global.System.Data.DataColumn("IDFuncion", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDFuncion)
            Me.columnNombMenu = New Global.System.Data.DataColumn("NombMenu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombMenu)
            Me.columnOrdenamiento = New Global.System.Data.DataColumn("Ordenamiento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrdenamiento)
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
            Me.columnEsElementoMenu = New Global.System.Data.DataColumn("EsElementoMenu", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEsElementoMenu)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDAplicacion, Me.columnIDModulo, Me.columnIDFuncion}, true))
            Me.columnIDAplicacion.AllowDBNull = false
            Me.columnIDModulo.AllowDBNull = false
            Me.columnIDFuncion.AllowDBNull = false
            Me.columnNombMenu.MaxLength = 100
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewItemMenuRow() As ItemMenuRow
            Return CType(Me.NewRow,ItemMenuRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ItemMenuRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ItemMenuRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ItemMenuRowChangedEvent) Is Nothing) Then
                RaiseEvent ItemMenuRowChanged(Me, New ItemMenuRowChangeEvent(CType(e.Row,ItemMenuRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ItemMenuRowChangingEvent) Is Nothing) Then
                RaiseEvent ItemMenuRowChanging(Me, New ItemMenuRowChangeEvent(CType(e.Row,ItemMenuRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ItemMenuRowDeletedEvent) Is Nothing) Then
                RaiseEvent ItemMenuRowDeleted(Me, New ItemMenuRowChangeEvent(CType(e.Row,ItemMenuRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ItemMenuRowDeletingEvent) Is Nothing) Then
                RaiseEvent ItemMenuRowDeleting(Me, New ItemMenuRowChangeEvent(CType(e.Row,ItemMenuRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveItemMenuRow(ByVal row As ItemMenuRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As FuncionesDS = New FuncionesDS()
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
            attribute2.FixedValue = "ItemMenuDataTable"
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
    Partial Public Class FuncionesItemDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnIDAplicacion As Global.System.Data.DataColumn
        
        Private columnIDModulo As Global.System.Data.DataColumn
        
        Private columnIDFuncion As Global.System.Data.DataColumn
        
        Private columnNombFuncion As Global.System.Data.DataColumn
        
        Private columnNombMenu As Global.System.Data.DataColumn
        
        Private columnNombForma As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "FuncionesItem"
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
        Public ReadOnly Property IDAplicacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDAplicacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDModuloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDModulo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDFuncionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDFuncion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NombFuncionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombFuncion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NombMenuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombMenu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NombFormaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombForma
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As FuncionesItemRow
            Get
                Return CType(Me.Rows(index),FuncionesItemRow)
            End Get
        End Property
        
        Public Event FuncionesItemRowChanging As FuncionesItemRowChangeEventHandler
        
        Public Event FuncionesItemRowChanged As FuncionesItemRowChangeEventHandler
        
        Public Event FuncionesItemRowDeleting As FuncionesItemRowChangeEventHandler
        
        Public Event FuncionesItemRowDeleted As FuncionesItemRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddFuncionesItemRow(ByVal row As FuncionesItemRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddFuncionesItemRow(ByVal IDAplicacion As Integer, ByVal IDModulo As Integer, ByVal IDFuncion As Integer, ByVal NombFuncion As String, ByVal NombMenu As String, ByVal NombForma As String) As FuncionesItemRow
            Dim rowFuncionesItemRow As FuncionesItemRow = CType(Me.NewRow,FuncionesItemRow)
            Dim columnValuesArray() As Object = New Object() {IDAplicacion, IDModulo, IDFuncion, NombFuncion, NombMenu, NombForma}
            rowFuncionesItemRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowFuncionesItemRow)
            Return rowFuncionesItemRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FuncionesItemDataTable = CType(MyBase.Clone,FuncionesItemDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FuncionesItemDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnIDAplicacion = MyBase.Columns("IDAplicacion")
            Me.columnIDModulo = MyBase.Columns("IDModulo")
            Me.columnIDFuncion = MyBase.Columns("IDFuncion")
            Me.columnNombFuncion = MyBase.Columns("NombFuncion")
            Me.columnNombMenu = MyBase.Columns("NombMenu")
            Me.columnNombForma = MyBase.Columns("NombForma")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnIDAplicacion = New Global.System.Data.DataColumn("IDAplicacion", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDAplicacion)
            Me.columnIDModulo = New Global.System.Data.DataColumn("IDModulo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDModulo)
            Me.columnIDFuncion = New Global.System.Data.DataColumn("IDFuncion", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDFuncion)
            Me.columnNombFuncion = New Global.System.Data.DataColumn("NombFuncion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombFuncion)
            Me.columnNombMenu = New Global.System.Data.DataColumn("NombMenu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombMenu)
            Me.columnNombForma = New Global.System.Data.DataColumn("NombForma", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombForma)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewFuncionesItemRow() As FuncionesItemRow
            Return CType(Me.NewRow,FuncionesItemRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FuncionesItemRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FuncionesItemRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.FuncionesItemRowChangedEvent) Is Nothing) Then
                RaiseEvent FuncionesItemRowChanged(Me, New FuncionesItemRowChangeEvent(CType(e.Row,FuncionesItemRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.FuncionesItemRowChangingEvent) Is Nothing) Then
                RaiseEvent FuncionesItemRowChanging(Me, New FuncionesItemRowChangeEvent(CType(e.Row,FuncionesItemRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.FuncionesItemRowDeletedEvent) Is Nothing) Then
                RaiseEvent FuncionesItemRowDeleted(Me, New FuncionesItemRowChangeEvent(CType(e.Row,FuncionesItemRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.FuncionesItemRowDeletingEvent) Is Nothing) Then
                RaiseEvent FuncionesItemRowDeleting(Me, New FuncionesItemRowChangeEvent(CType(e.Row,FuncionesItemRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveFuncionesItemRow(ByVal row As FuncionesItemRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As FuncionesDS = New FuncionesDS()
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
            attribute2.FixedValue = "FuncionesItemDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class FuncionesRow
        Inherits Global.System.Data.DataRow
        
        Private tableFunciones As FuncionesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFunciones = CType(Me.Table,FuncionesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDAplicacion() As Integer
            Get
                Return CType(Me(Me.tableFunciones.IDAplicacionColumn),Integer)
            End Get
            Set
                Me(Me.tableFunciones.IDAplicacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDModulo() As Integer
            Get
                Return CType(Me(Me.tableFunciones.IDModuloColumn),Integer)
            End Get
            Set
                Me(Me.tableFunciones.IDModuloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDFuncion() As Integer
            Get
                Return CType(Me(Me.tableFunciones.IDFuncionColumn),Integer)
            End Get
            Set
                Me(Me.tableFunciones.IDFuncionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDCategoria() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFunciones.IDCategoriaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IDCategoria' in table 'Funciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFunciones.IDCategoriaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NombFuncion() As String
            Get
                Try 
                    Return CType(Me(Me.tableFunciones.NombFuncionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombFuncion' in table 'Funciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFunciones.NombFuncionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NombForma() As String
            Get
                Try 
                    Return CType(Me(Me.tableFunciones.NombFormaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombForma' in table 'Funciones' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFunciones.NombFormaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDCategoriaNull() As Boolean
            Return Me.IsNull(Me.tableFunciones.IDCategoriaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDCategoriaNull()
            Me(Me.tableFunciones.IDCategoriaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNombFuncionNull() As Boolean
            Return Me.IsNull(Me.tableFunciones.NombFuncionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNombFuncionNull()
            Me(Me.tableFunciones.NombFuncionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNombFormaNull() As Boolean
            Return Me.IsNull(Me.tableFunciones.NombFormaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNombFormaNull()
            Me(Me.tableFunciones.NombFormaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetItemMenuRows() As ItemMenuRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Funciones_ItemMenu")),ItemMenuRow())
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ItemMenuRow
        Inherits Global.System.Data.DataRow
        
        Private tableItemMenu As ItemMenuDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableItemMenu = CType(Me.Table,ItemMenuDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDAplicacion() As Integer
            Get
                Return CType(Me(Me.tableItemMenu.IDAplicacionColumn),Integer)
            End Get
            Set
                Me(Me.tableItemMenu.IDAplicacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDModulo() As Integer
            Get
                Return CType(Me(Me.tableItemMenu.IDModuloColumn),Integer)
            End Get
            Set
                Me(Me.tableItemMenu.IDModuloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDFuncion() As Integer
            Get
                Return CType(Me(Me.tableItemMenu.IDFuncionColumn),Integer)
            End Get
            Set
                Me(Me.tableItemMenu.IDFuncionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NombMenu() As String
            Get
                Try 
                    Return CType(Me(Me.tableItemMenu.NombMenuColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombMenu' in table 'ItemMenu' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemMenu.NombMenuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ordenamiento() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableItemMenu.OrdenamientoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ordenamiento' in table 'ItemMenu' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemMenu.OrdenamientoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NivelMenu() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableItemMenu.NivelMenuColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NivelMenu' in table 'ItemMenu' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemMenu.NivelMenuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDMenu() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableItemMenu.IDMenuColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IDMenu' in table 'ItemMenu' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemMenu.IDMenuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MenuPadre() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableItemMenu.MenuPadreColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MenuPadre' in table 'ItemMenu' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemMenu.MenuPadreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EsMenuPadre() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableItemMenu.EsMenuPadreColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EsMenuPadre' in table 'ItemMenu' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemMenu.EsMenuPadreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EsSeparador() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableItemMenu.EsSeparadorColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EsSeparador' in table 'ItemMenu' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemMenu.EsSeparadorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EsElementoMenu() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableItemMenu.EsElementoMenuColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EsElementoMenu' in table 'ItemMenu' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemMenu.EsElementoMenuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FuncionesRowParent() As FuncionesRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Funciones_ItemMenu")),FuncionesRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Funciones_ItemMenu"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNombMenuNull() As Boolean
            Return Me.IsNull(Me.tableItemMenu.NombMenuColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNombMenuNull()
            Me(Me.tableItemMenu.NombMenuColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOrdenamientoNull() As Boolean
            Return Me.IsNull(Me.tableItemMenu.OrdenamientoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOrdenamientoNull()
            Me(Me.tableItemMenu.OrdenamientoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNivelMenuNull() As Boolean
            Return Me.IsNull(Me.tableItemMenu.NivelMenuColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNivelMenuNull()
            Me(Me.tableItemMenu.NivelMenuColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDMenuNull() As Boolean
            Return Me.IsNull(Me.tableItemMenu.IDMenuColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDMenuNull()
            Me(Me.tableItemMenu.IDMenuColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMenuPadreNull() As Boolean
            Return Me.IsNull(Me.tableItemMenu.MenuPadreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMenuPadreNull()
            Me(Me.tableItemMenu.MenuPadreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEsMenuPadreNull() As Boolean
            Return Me.IsNull(Me.tableItemMenu.EsMenuPadreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEsMenuPadreNull()
            Me(Me.tableItemMenu.EsMenuPadreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEsSeparadorNull() As Boolean
            Return Me.IsNull(Me.tableItemMenu.EsSeparadorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEsSeparadorNull()
            Me(Me.tableItemMenu.EsSeparadorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEsElementoMenuNull() As Boolean
            Return Me.IsNull(Me.tableItemMenu.EsElementoMenuColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEsElementoMenuNull()
            Me(Me.tableItemMenu.EsElementoMenuColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class FuncionesItemRow
        Inherits Global.System.Data.DataRow
        
        Private tableFuncionesItem As FuncionesItemDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFuncionesItem = CType(Me.Table,FuncionesItemDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDAplicacion() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFuncionesItem.IDAplicacionColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IDAplicacion' in table 'FuncionesItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFuncionesItem.IDAplicacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDModulo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFuncionesItem.IDModuloColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IDModulo' in table 'FuncionesItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFuncionesItem.IDModuloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDFuncion() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFuncionesItem.IDFuncionColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IDFuncion' in table 'FuncionesItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFuncionesItem.IDFuncionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NombFuncion() As String
            Get
                Try 
                    Return CType(Me(Me.tableFuncionesItem.NombFuncionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombFuncion' in table 'FuncionesItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFuncionesItem.NombFuncionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NombMenu() As String
            Get
                Try 
                    Return CType(Me(Me.tableFuncionesItem.NombMenuColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombMenu' in table 'FuncionesItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFuncionesItem.NombMenuColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NombForma() As String
            Get
                Try 
                    Return CType(Me(Me.tableFuncionesItem.NombFormaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NombForma' in table 'FuncionesItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFuncionesItem.NombFormaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDAplicacionNull() As Boolean
            Return Me.IsNull(Me.tableFuncionesItem.IDAplicacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDAplicacionNull()
            Me(Me.tableFuncionesItem.IDAplicacionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDModuloNull() As Boolean
            Return Me.IsNull(Me.tableFuncionesItem.IDModuloColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDModuloNull()
            Me(Me.tableFuncionesItem.IDModuloColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDFuncionNull() As Boolean
            Return Me.IsNull(Me.tableFuncionesItem.IDFuncionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDFuncionNull()
            Me(Me.tableFuncionesItem.IDFuncionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNombFuncionNull() As Boolean
            Return Me.IsNull(Me.tableFuncionesItem.NombFuncionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNombFuncionNull()
            Me(Me.tableFuncionesItem.NombFuncionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNombMenuNull() As Boolean
            Return Me.IsNull(Me.tableFuncionesItem.NombMenuColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNombMenuNull()
            Me(Me.tableFuncionesItem.NombMenuColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNombFormaNull() As Boolean
            Return Me.IsNull(Me.tableFuncionesItem.NombFormaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNombFormaNull()
            Me(Me.tableFuncionesItem.NombFormaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class FuncionesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As FuncionesRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As FuncionesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As FuncionesRow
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
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ItemMenuRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ItemMenuRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ItemMenuRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ItemMenuRow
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
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class FuncionesItemRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As FuncionesItemRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As FuncionesItemRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As FuncionesItemRow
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
