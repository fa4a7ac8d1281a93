'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("CotizacionesDS"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class CotizacionesDS
    Inherits Global.System.Data.DataSet
    
    Private tableListadoCotizacionesCab As ListadoCotizacionesCabDataTable
    
    Private tableListadoCotizacionesDet As ListadoCotizacionesDetDataTable
    
    Private tablevenCotizaconesCab As venCotizaconesCabDataTable
    
    Private tablevenCotizacionesDet As venCotizacionesDetDataTable
    
    Private relationListadoCotizacionesCab_ListadoCotizacionesDet As Global.System.Data.DataRelation
    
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
            If (Not (ds.Tables("ListadoCotizacionesCab")) Is Nothing) Then
                MyBase.Tables.Add(New ListadoCotizacionesCabDataTable(ds.Tables("ListadoCotizacionesCab")))
            End If
            If (Not (ds.Tables("ListadoCotizacionesDet")) Is Nothing) Then
                MyBase.Tables.Add(New ListadoCotizacionesDetDataTable(ds.Tables("ListadoCotizacionesDet")))
            End If
            If (Not (ds.Tables("venCotizaconesCab")) Is Nothing) Then
                MyBase.Tables.Add(New venCotizaconesCabDataTable(ds.Tables("venCotizaconesCab")))
            End If
            If (Not (ds.Tables("venCotizacionesDet")) Is Nothing) Then
                MyBase.Tables.Add(New venCotizacionesDetDataTable(ds.Tables("venCotizacionesDet")))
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
    Public ReadOnly Property ListadoCotizacionesCab() As ListadoCotizacionesCabDataTable
        Get
            Return Me.tableListadoCotizacionesCab
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ListadoCotizacionesDet() As ListadoCotizacionesDetDataTable
        Get
            Return Me.tableListadoCotizacionesDet
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property venCotizaconesCab() As venCotizaconesCabDataTable
        Get
            Return Me.tablevenCotizaconesCab
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property venCotizacionesDet() As venCotizacionesDetDataTable
        Get
            Return Me.tablevenCotizacionesDet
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
        Dim cln As CotizacionesDS = CType(MyBase.Clone,CotizacionesDS)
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
            If (Not (ds.Tables("ListadoCotizacionesCab")) Is Nothing) Then
                MyBase.Tables.Add(New ListadoCotizacionesCabDataTable(ds.Tables("ListadoCotizacionesCab")))
            End If
            If (Not (ds.Tables("ListadoCotizacionesDet")) Is Nothing) Then
                MyBase.Tables.Add(New ListadoCotizacionesDetDataTable(ds.Tables("ListadoCotizacionesDet")))
            End If
            If (Not (ds.Tables("venCotizaconesCab")) Is Nothing) Then
                MyBase.Tables.Add(New venCotizaconesCabDataTable(ds.Tables("venCotizaconesCab")))
            End If
            If (Not (ds.Tables("venCotizacionesDet")) Is Nothing) Then
                MyBase.Tables.Add(New venCotizacionesDetDataTable(ds.Tables("venCotizacionesDet")))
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
        Me.tableListadoCotizacionesCab = CType(MyBase.Tables("ListadoCotizacionesCab"),ListadoCotizacionesCabDataTable)
        If (initTable = true) Then
            If (Not (Me.tableListadoCotizacionesCab) Is Nothing) Then
                Me.tableListadoCotizacionesCab.InitVars
            End If
        End If
        Me.tableListadoCotizacionesDet = CType(MyBase.Tables("ListadoCotizacionesDet"),ListadoCotizacionesDetDataTable)
        If (initTable = true) Then
            If (Not (Me.tableListadoCotizacionesDet) Is Nothing) Then
                Me.tableListadoCotizacionesDet.InitVars
            End If
        End If
        Me.tablevenCotizaconesCab = CType(MyBase.Tables("venCotizaconesCab"),venCotizaconesCabDataTable)
        If (initTable = true) Then
            If (Not (Me.tablevenCotizaconesCab) Is Nothing) Then
                Me.tablevenCotizaconesCab.InitVars
            End If
        End If
        Me.tablevenCotizacionesDet = CType(MyBase.Tables("venCotizacionesDet"),venCotizacionesDetDataTable)
        If (initTable = true) Then
            If (Not (Me.tablevenCotizacionesDet) Is Nothing) Then
                Me.tablevenCotizacionesDet.InitVars
            End If
        End If
        Me.relationListadoCotizacionesCab_ListadoCotizacionesDet = Me.Relations("ListadoCotizacionesCab_ListadoCotizacionesDet")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "CotizacionesDS"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/CotizacionesDS.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableListadoCotizacionesCab = New ListadoCotizacionesCabDataTable()
        MyBase.Tables.Add(Me.tableListadoCotizacionesCab)
        Me.tableListadoCotizacionesDet = New ListadoCotizacionesDetDataTable()
        MyBase.Tables.Add(Me.tableListadoCotizacionesDet)
        Me.tablevenCotizaconesCab = New venCotizaconesCabDataTable()
        MyBase.Tables.Add(Me.tablevenCotizaconesCab)
        Me.tablevenCotizacionesDet = New venCotizacionesDetDataTable()
        MyBase.Tables.Add(Me.tablevenCotizacionesDet)
        Me.relationListadoCotizacionesCab_ListadoCotizacionesDet = New Global.System.Data.DataRelation("ListadoCotizacionesCab_ListadoCotizacionesDet", New Global.System.Data.DataColumn() {Me.tableListadoCotizacionesCab.folioCotizacionColumn}, New Global.System.Data.DataColumn() {Me.tableListadoCotizacionesDet.folioCotizacionColumn}, false)
        Me.Relations.Add(Me.relationListadoCotizacionesCab_ListadoCotizacionesDet)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeListadoCotizacionesCab() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeListadoCotizacionesDet() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializevenCotizaconesCab() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializevenCotizacionesDet() As Boolean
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
        Dim ds As CotizacionesDS = New CotizacionesDS()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
    
    Public Delegate Sub ListadoCotizacionesCabRowChangeEventHandler(ByVal sender As Object, ByVal e As ListadoCotizacionesCabRowChangeEvent)
    
    Public Delegate Sub ListadoCotizacionesDetRowChangeEventHandler(ByVal sender As Object, ByVal e As ListadoCotizacionesDetRowChangeEvent)
    
    Public Delegate Sub venCotizaconesCabRowChangeEventHandler(ByVal sender As Object, ByVal e As venCotizaconesCabRowChangeEvent)
    
    Public Delegate Sub venCotizacionesDetRowChangeEventHandler(ByVal sender As Object, ByVal e As venCotizacionesDetRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ListadoCotizacionesCabDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfolioCotizacion As Global.System.Data.DataColumn
        
        Private columnfechaCotizacion As Global.System.Data.DataColumn
        
        Private columnfechaVigencia As Global.System.Data.DataColumn
        
        Private columnimporte As Global.System.Data.DataColumn
        
        Private columncodigoCliente As Global.System.Data.DataColumn
        
        Private columnnombreCliente As Global.System.Data.DataColumn
        
        Private columnestatus As Global.System.Data.DataColumn
        
        Private columnmarcar As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ListadoCotizacionesCab"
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
        Public ReadOnly Property folioCotizacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfolioCotizacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fechaCotizacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfechaCotizacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fechaVigenciaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfechaVigencia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporte
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoCliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nombreClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnombreCliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property estatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnestatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property marcarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmarcar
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ListadoCotizacionesCabRow
            Get
                Return CType(Me.Rows(index),ListadoCotizacionesCabRow)
            End Get
        End Property
        
        Public Event ListadoCotizacionesCabRowChanging As ListadoCotizacionesCabRowChangeEventHandler
        
        Public Event ListadoCotizacionesCabRowChanged As ListadoCotizacionesCabRowChangeEventHandler
        
        Public Event ListadoCotizacionesCabRowDeleting As ListadoCotizacionesCabRowChangeEventHandler
        
        Public Event ListadoCotizacionesCabRowDeleted As ListadoCotizacionesCabRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddListadoCotizacionesCabRow(ByVal row As ListadoCotizacionesCabRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddListadoCotizacionesCabRow(ByVal folioCotizacion As String, ByVal fechaCotizacion As Date, ByVal fechaVigencia As Date, ByVal importe As Double, ByVal codigoCliente As Integer, ByVal nombreCliente As String, ByVal estatus As String, ByVal marcar As Boolean) As ListadoCotizacionesCabRow
            Dim rowListadoCotizacionesCabRow As ListadoCotizacionesCabRow = CType(Me.NewRow,ListadoCotizacionesCabRow)
            Dim columnValuesArray() As Object = New Object() {folioCotizacion, fechaCotizacion, fechaVigencia, importe, codigoCliente, nombreCliente, estatus, marcar}
            rowListadoCotizacionesCabRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowListadoCotizacionesCabRow)
            Return rowListadoCotizacionesCabRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ListadoCotizacionesCabDataTable = CType(MyBase.Clone,ListadoCotizacionesCabDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ListadoCotizacionesCabDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfolioCotizacion = MyBase.Columns("folioCotizacion")
            Me.columnfechaCotizacion = MyBase.Columns("fechaCotizacion")
            Me.columnfechaVigencia = MyBase.Columns("fechaVigencia")
            Me.columnimporte = MyBase.Columns("importe")
            Me.columncodigoCliente = MyBase.Columns("codigoCliente")
            Me.columnnombreCliente = MyBase.Columns("nombreCliente")
            Me.columnestatus = MyBase.Columns("estatus")
            Me.columnmarcar = MyBase.Columns("marcar")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfolioCotizacion = New Global.System.Data.DataColumn("folioCotizacion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioCotizacion)
            Me.columnfechaCotizacion = New Global.System.Data.DataColumn("fechaCotizacion", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfechaCotizacion)
            Me.columnfechaVigencia = New Global.System.Data.DataColumn("fechaVigencia", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfechaVigencia)
            Me.columnimporte = New Global.System.Data.DataColumn("importe", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporte)
            Me.columncodigoCliente = New Global.System.Data.DataColumn("codigoCliente", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoCliente)
            Me.columnnombreCliente = New Global.System.Data.DataColumn("nombreCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnombreCliente)
            Me.columnestatus = New Global.System.Data.DataColumn("estatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnestatus)
            Me.columnmarcar = New Global.System.Data.DataColumn("marcar", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmarcar)
            Me.columnfolioCotizacion.Caption = "Column1"
            Me.columnfechaCotizacion.Caption = "Column1"
            Me.columnfechaVigencia.Caption = "Column1"
            Me.columnimporte.Caption = "Column1"
            Me.columncodigoCliente.Caption = "Column1"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewListadoCotizacionesCabRow() As ListadoCotizacionesCabRow
            Return CType(Me.NewRow,ListadoCotizacionesCabRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ListadoCotizacionesCabRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ListadoCotizacionesCabRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ListadoCotizacionesCabRowChanged(Me, New ListadoCotizacionesCabRowChangeEvent(CType(e.Row,ListadoCotizacionesCabRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ListadoCotizacionesCabRowChanging(Me, New ListadoCotizacionesCabRowChangeEvent(CType(e.Row,ListadoCotizacionesCabRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ListadoCotizacionesCabRowDeleted(Me, New ListadoCotizacionesCabRowChangeEvent(CType(e.Row,ListadoCotizacionesCabRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ListadoCotizacionesCabRowDeleting(Me, New ListadoCotizacionesCabRowChangeEvent(CType(e.Row,ListadoCotizacionesCabRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveListadoCotizacionesCabRow(ByVal row As ListadoCotizacionesCabRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As CotizacionesDS = New CotizacionesDS()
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
            attribute2.FixedValue = "ListadoCotizacionesCabDataTable"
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ListadoCotizacionesDetDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfolioCotizacion As Global.System.Data.DataColumn
        
        Private columncodigoProducto As Global.System.Data.DataColumn
        
        Private columncodigoRelacionado As Global.System.Data.DataColumn
        
        Private columndescripcionProducto As Global.System.Data.DataColumn
        
        Private columncantidad As Global.System.Data.DataColumn
        
        Private columnprecioUnitario As Global.System.Data.DataColumn
        
        Private columnporcentajeDescuento As Global.System.Data.DataColumn
        
        Private columnimporteDescuento As Global.System.Data.DataColumn
        
        Private columncodigoTasaIVA As Global.System.Data.DataColumn
        
        Private columnporcentajeTasaIVA As Global.System.Data.DataColumn
        
        Private columnimporteTasaIVA As Global.System.Data.DataColumn
        
        Private columnprecioConIVA As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ListadoCotizacionesDet"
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
        Public ReadOnly Property folioCotizacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfolioCotizacion
            End Get
        End Property
        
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property porcentajeDescuentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnporcentajeDescuento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeDescuentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteDescuento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoTasaIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoTasaIVA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property porcentajeTasaIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnporcentajeTasaIVA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeTasaIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteTasaIVA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property precioConIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprecioConIVA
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ListadoCotizacionesDetRow
            Get
                Return CType(Me.Rows(index),ListadoCotizacionesDetRow)
            End Get
        End Property
        
        Public Event ListadoCotizacionesDetRowChanging As ListadoCotizacionesDetRowChangeEventHandler
        
        Public Event ListadoCotizacionesDetRowChanged As ListadoCotizacionesDetRowChangeEventHandler
        
        Public Event ListadoCotizacionesDetRowDeleting As ListadoCotizacionesDetRowChangeEventHandler
        
        Public Event ListadoCotizacionesDetRowDeleted As ListadoCotizacionesDetRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddListadoCotizacionesDetRow(ByVal row As ListadoCotizacionesDetRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddListadoCotizacionesDetRow(ByVal parentListadoCotizacionesCabRowByListadoCotizacionesCab_ListadoCotizacionesDet As ListadoCotizacionesCabRow, ByVal codigoProducto As String, ByVal codigoRelacionado As String, ByVal descripcionProducto As String, ByVal cantidad As Double, ByVal precioUnitario As Double, ByVal porcentajeDescuento As Double, ByVal importeDescuento As Double, ByVal codigoTasaIVA As Short, ByVal porcentajeTasaIVA As Double, ByVal importeTasaIVA As Double, ByVal precioConIVA As Double) As ListadoCotizacionesDetRow
            Dim rowListadoCotizacionesDetRow As ListadoCotizacionesDetRow = CType(Me.NewRow,ListadoCotizacionesDetRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, codigoProducto, codigoRelacionado, descripcionProducto, cantidad, precioUnitario, porcentajeDescuento, importeDescuento, codigoTasaIVA, porcentajeTasaIVA, importeTasaIVA, precioConIVA}
            If (Not (parentListadoCotizacionesCabRowByListadoCotizacionesCab_ListadoCotizacionesDet) Is Nothing) Then
                columnValuesArray(0) = parentListadoCotizacionesCabRowByListadoCotizacionesCab_ListadoCotizacionesDet(0)
            End If
            rowListadoCotizacionesDetRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowListadoCotizacionesDetRow)
            Return rowListadoCotizacionesDetRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ListadoCotizacionesDetDataTable = CType(MyBase.Clone,ListadoCotizacionesDetDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ListadoCotizacionesDetDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfolioCotizacion = MyBase.Columns("folioCotizacion")
            Me.columncodigoProducto = MyBase.Columns("codigoProducto")
            Me.columncodigoRelacionado = MyBase.Columns("codigoRelacionado")
            Me.columndescripcionProducto = MyBase.Columns("descripcionProducto")
            Me.columncantidad = MyBase.Columns("cantidad")
            Me.columnprecioUnitario = MyBase.Columns("precioUnitario")
            Me.columnporcentajeDescuento = MyBase.Columns("porcentajeDescuento")
            Me.columnimporteDescuento = MyBase.Columns("importeDescuento")
            Me.columncodigoTasaIVA = MyBase.Columns("codigoTasaIVA")
            Me.columnporcentajeTasaIVA = MyBase.Columns("porcentajeTasaIVA")
            Me.columnimporteTasaIVA = MyBase.Columns("importeTasaIVA")
            Me.columnprecioConIVA = MyBase.Columns("precioConIVA")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfolioCotizacion = New Global.System.Data.DataColumn("folioCotizacion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioCotizacion)
            Me.columncodigoProducto = New Global.System.Data.DataColumn("codigoProducto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoProducto)
            Me.columncodigoRelacionado = New Global.System.Data.DataColumn("codigoRelacionado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoRelacionado)
            Me.columndescripcionProducto = New Global.System.Data.DataColumn("descripcionProducto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcionProducto)
            Me.columncantidad = New Global.System.Data.DataColumn("cantidad", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidad)
            Me.columnprecioUnitario = New Global.System.Data.DataColumn("precioUnitario", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprecioUnitario)
            Me.columnporcentajeDescuento = New Global.System.Data.DataColumn("porcentajeDescuento", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnporcentajeDescuento)
            Me.columnimporteDescuento = New Global.System.Data.DataColumn("importeDescuento", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteDescuento)
            Me.columncodigoTasaIVA = New Global.System.Data.DataColumn("codigoTasaIVA", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoTasaIVA)
            Me.columnporcentajeTasaIVA = New Global.System.Data.DataColumn("porcentajeTasaIVA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnporcentajeTasaIVA)
            Me.columnimporteTasaIVA = New Global.System.Data.DataColumn("importeTasaIVA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteTasaIVA)
            Me.columnprecioConIVA = New Global.System.Data.DataColumn("precioConIVA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprecioConIVA)
            Me.columnfolioCotizacion.Caption = "Column1"
            Me.columncodigoProducto.Caption = "Column1"
            Me.columncodigoRelacionado.Caption = "Column1"
            Me.columndescripcionProducto.Caption = "Column1"
            Me.columncantidad.Caption = "Column1"
            Me.columnprecioUnitario.Caption = "Column1"
            Me.columnporcentajeDescuento.Caption = "Column1"
            Me.columnimporteDescuento.Caption = "Column1"
            Me.columncodigoTasaIVA.Caption = "Column1"
            Me.columnporcentajeTasaIVA.Caption = "Column1"
            Me.columnimporteTasaIVA.Caption = "Column1"
            Me.columnprecioConIVA.Caption = "Column1"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewListadoCotizacionesDetRow() As ListadoCotizacionesDetRow
            Return CType(Me.NewRow,ListadoCotizacionesDetRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ListadoCotizacionesDetRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ListadoCotizacionesDetRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ListadoCotizacionesDetRowChanged(Me, New ListadoCotizacionesDetRowChangeEvent(CType(e.Row,ListadoCotizacionesDetRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ListadoCotizacionesDetRowChanging(Me, New ListadoCotizacionesDetRowChangeEvent(CType(e.Row,ListadoCotizacionesDetRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ListadoCotizacionesDetRowDeleted(Me, New ListadoCotizacionesDetRowChangeEvent(CType(e.Row,ListadoCotizacionesDetRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ListadoCotizacionesDetRowDeleting(Me, New ListadoCotizacionesDetRowChangeEvent(CType(e.Row,ListadoCotizacionesDetRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveListadoCotizacionesDetRow(ByVal row As ListadoCotizacionesDetRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As CotizacionesDS = New CotizacionesDS()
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
            attribute2.FixedValue = "ListadoCotizacionesDetDataTable"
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class venCotizaconesCabDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfolioCotizacion As Global.System.Data.DataColumn
        
        Private columncodigoSucursal As Global.System.Data.DataColumn
        
        Private columnfechaCotizacion As Global.System.Data.DataColumn
        
        Private columnfechaVigencia As Global.System.Data.DataColumn
        
        Private columntipoVenta As Global.System.Data.DataColumn
        
        Private columncodigoCliente As Global.System.Data.DataColumn
        
        Private columncodigoEmpleado As Global.System.Data.DataColumn
        
        Private columncodigoBeneficiario As Global.System.Data.DataColumn
        
        Private columncodigoUsuarioVendedor As Global.System.Data.DataColumn
        
        Private columncodigousUarioCajero As Global.System.Data.DataColumn
        
        Private columncodigoCaja As Global.System.Data.DataColumn
        
        Private columnsubTotal As Global.System.Data.DataColumn
        
        Private columnimporteDescuento As Global.System.Data.DataColumn
        
        Private columnimporteIVA As Global.System.Data.DataColumn
        
        Private columnimporteCopago As Global.System.Data.DataColumn
        
        Private columnimporteRedondeo As Global.System.Data.DataColumn
        
        Private columntipoPrecio As Global.System.Data.DataColumn
        
        Private columnestatus As Global.System.Data.DataColumn
        
        Private columnfolioVenta As Global.System.Data.DataColumn
        
        Private columncodigoUsuarioCobro As Global.System.Data.DataColumn
        
        Private columnfechaCobro As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "venCotizaconesCab"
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
        Public ReadOnly Property folioCotizacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfolioCotizacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoSucursalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoSucursal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fechaCotizacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfechaCotizacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fechaVigenciaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfechaVigencia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tipoVentaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipoVenta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoCliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoEmpleadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoEmpleado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoBeneficiarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoBeneficiario
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoUsuarioVendedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoUsuarioVendedor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigousUarioCajeroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigousUarioCajero
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoCajaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoCaja
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property subTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsubTotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeDescuentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteDescuento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteIVA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeCopagoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteCopago
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeRedondeoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteRedondeo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tipoPrecioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipoPrecio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property estatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnestatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property folioVentaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfolioVenta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoUsuarioCobroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoUsuarioCobro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fechaCobroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfechaCobro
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As venCotizaconesCabRow
            Get
                Return CType(Me.Rows(index),venCotizaconesCabRow)
            End Get
        End Property
        
        Public Event venCotizaconesCabRowChanging As venCotizaconesCabRowChangeEventHandler
        
        Public Event venCotizaconesCabRowChanged As venCotizaconesCabRowChangeEventHandler
        
        Public Event venCotizaconesCabRowDeleting As venCotizaconesCabRowChangeEventHandler
        
        Public Event venCotizaconesCabRowDeleted As venCotizaconesCabRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddvenCotizaconesCabRow(ByVal row As venCotizaconesCabRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddvenCotizaconesCabRow(ByVal folioCotizacion As String, ByVal codigoSucursal As Integer, ByVal fechaCotizacion As Date, ByVal fechaVigencia As Date, ByVal tipoVenta As String, ByVal codigoCliente As Integer, ByVal codigoEmpleado As Integer, ByVal codigoBeneficiario As Integer, ByVal codigoUsuarioVendedor As String, ByVal codigousUarioCajero As String, ByVal codigoCaja As Short, ByVal subTotal As Decimal, ByVal importeDescuento As Decimal, ByVal importeIVA As Decimal, ByVal importeCopago As Decimal, ByVal importeRedondeo As Decimal, ByVal tipoPrecio As String, ByVal estatus As String, ByVal folioVenta As String, ByVal codigoUsuarioCobro As String, ByVal fechaCobro As Date) As venCotizaconesCabRow
            Dim rowvenCotizaconesCabRow As venCotizaconesCabRow = CType(Me.NewRow,venCotizaconesCabRow)
            Dim columnValuesArray() As Object = New Object() {folioCotizacion, codigoSucursal, fechaCotizacion, fechaVigencia, tipoVenta, codigoCliente, codigoEmpleado, codigoBeneficiario, codigoUsuarioVendedor, codigousUarioCajero, codigoCaja, subTotal, importeDescuento, importeIVA, importeCopago, importeRedondeo, tipoPrecio, estatus, folioVenta, codigoUsuarioCobro, fechaCobro}
            rowvenCotizaconesCabRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowvenCotizaconesCabRow)
            Return rowvenCotizaconesCabRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBycodigoSucursalfolioCotizacion(ByVal codigoSucursal As Integer, ByVal folioCotizacion As String) As venCotizaconesCabRow
            Return CType(Me.Rows.Find(New Object() {codigoSucursal, folioCotizacion}),venCotizaconesCabRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As venCotizaconesCabDataTable = CType(MyBase.Clone,venCotizaconesCabDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New venCotizaconesCabDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfolioCotizacion = MyBase.Columns("folioCotizacion")
            Me.columncodigoSucursal = MyBase.Columns("codigoSucursal")
            Me.columnfechaCotizacion = MyBase.Columns("fechaCotizacion")
            Me.columnfechaVigencia = MyBase.Columns("fechaVigencia")
            Me.columntipoVenta = MyBase.Columns("tipoVenta")
            Me.columncodigoCliente = MyBase.Columns("codigoCliente")
            Me.columncodigoEmpleado = MyBase.Columns("codigoEmpleado")
            Me.columncodigoBeneficiario = MyBase.Columns("codigoBeneficiario")
            Me.columncodigoUsuarioVendedor = MyBase.Columns("codigoUsuarioVendedor")
            Me.columncodigousUarioCajero = MyBase.Columns("codigousUarioCajero")
            Me.columncodigoCaja = MyBase.Columns("codigoCaja")
            Me.columnsubTotal = MyBase.Columns("subTotal")
            Me.columnimporteDescuento = MyBase.Columns("importeDescuento")
            Me.columnimporteIVA = MyBase.Columns("importeIVA")
            Me.columnimporteCopago = MyBase.Columns("importeCopago")
            Me.columnimporteRedondeo = MyBase.Columns("importeRedondeo")
            Me.columntipoPrecio = MyBase.Columns("tipoPrecio")
            Me.columnestatus = MyBase.Columns("estatus")
            Me.columnfolioVenta = MyBase.Columns("folioVenta")
            Me.columncodigoUsuarioCobro = MyBase.Columns("codigoUsuarioCobro")
            Me.columnfechaCobro = MyBase.Columns("fechaCobro")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfolioCotizacion = New Global.System.Data.DataColumn("folioCotizacion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioCotizacion)
            Me.columncodigoSucursal = New Global.System.Data.DataColumn("codigoSucursal", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoSucursal)
            Me.columnfechaCotizacion = New Global.System.Data.DataColumn("fechaCotizacion", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfechaCotizacion)
            Me.columnfechaVigencia = New Global.System.Data.DataColumn("fechaVigencia", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfechaVigencia)
            Me.columntipoVenta = New Global.System.Data.DataColumn("tipoVenta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipoVenta)
            Me.columncodigoCliente = New Global.System.Data.DataColumn("codigoCliente", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoCliente)
            Me.columncodigoEmpleado = New Global.System.Data.DataColumn("codigoEmpleado", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoEmpleado)
            Me.columncodigoBeneficiario = New Global.System.Data.DataColumn("codigoBeneficiario", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoBeneficiario)
            Me.columncodigoUsuarioVendedor = New Global.System.Data.DataColumn("codigoUsuarioVendedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoUsuarioVendedor)
            Me.columncodigousUarioCajero = New Global.System.Data.DataColumn("codigousUarioCajero", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigousUarioCajero)
            Me.columncodigoCaja = New Global.System.Data.DataColumn("codigoCaja", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoCaja)
            Me.columnsubTotal = New Global.System.Data.DataColumn("subTotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsubTotal)
            Me.columnimporteDescuento = New Global.System.Data.DataColumn("importeDescuento", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteDescuento)
            Me.columnimporteIVA = New Global.System.Data.DataColumn("importeIVA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteIVA)
            Me.columnimporteCopago = New Global.System.Data.DataColumn("importeCopago", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteCopago)
            Me.columnimporteRedondeo = New Global.System.Data.DataColumn("importeRedondeo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteRedondeo)
            Me.columntipoPrecio = New Global.System.Data.DataColumn("tipoPrecio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipoPrecio)
            Me.columnestatus = New Global.System.Data.DataColumn("estatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnestatus)
            Me.columnfolioVenta = New Global.System.Data.DataColumn("folioVenta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioVenta)
            Me.columncodigoUsuarioCobro = New Global.System.Data.DataColumn("codigoUsuarioCobro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoUsuarioCobro)
            Me.columnfechaCobro = New Global.System.Data.DataColumn("fechaCobro", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfechaCobro)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columncodigoSucursal, Me.columnfolioCotizacion}, true))
            Me.columnfolioCotizacion.AllowDBNull = false
            Me.columnfolioCotizacion.Caption = "Column1"
            Me.columncodigoSucursal.AllowDBNull = false
            Me.columncodigoSucursal.Caption = "Column1"
            Me.columnfechaCotizacion.Caption = "Column1"
            Me.columnfechaVigencia.Caption = "Column1"
            Me.columntipoVenta.Caption = "Column1"
            Me.columncodigoCliente.Caption = "Column1"
            Me.columncodigoEmpleado.Caption = "Column1"
            Me.columncodigoBeneficiario.Caption = "Column1"
            Me.columncodigoUsuarioVendedor.Caption = "Column1"
            Me.columncodigousUarioCajero.MaxLength = 5
            Me.columncodigoCaja.Caption = "Column1"
            Me.columnsubTotal.Caption = "Column1"
            Me.columnimporteDescuento.Caption = "Column1"
            Me.columnimporteIVA.Caption = "Column1"
            Me.columnimporteCopago.Caption = "Column1"
            Me.columnimporteRedondeo.Caption = "Column1"
            Me.columnestatus.Caption = "Column1"
            Me.columnfolioVenta.Caption = "Column1"
            Me.columncodigoUsuarioCobro.Caption = "Column1"
            Me.columnfechaCobro.Caption = "Column1"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewvenCotizaconesCabRow() As venCotizaconesCabRow
            Return CType(Me.NewRow,venCotizaconesCabRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New venCotizaconesCabRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(venCotizaconesCabRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent venCotizaconesCabRowChanged(Me, New venCotizaconesCabRowChangeEvent(CType(e.Row,venCotizaconesCabRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent venCotizaconesCabRowChanging(Me, New venCotizaconesCabRowChangeEvent(CType(e.Row,venCotizaconesCabRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent venCotizaconesCabRowDeleted(Me, New venCotizaconesCabRowChangeEvent(CType(e.Row,venCotizaconesCabRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent venCotizaconesCabRowDeleting(Me, New venCotizaconesCabRowChangeEvent(CType(e.Row,venCotizaconesCabRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovevenCotizaconesCabRow(ByVal row As venCotizaconesCabRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As CotizacionesDS = New CotizacionesDS()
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
            attribute2.FixedValue = "venCotizaconesCabDataTable"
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class venCotizacionesDetDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfolioCotizacion As Global.System.Data.DataColumn
        
        Private columncodigoSucursal As Global.System.Data.DataColumn
        
        Private columncodigoProducto As Global.System.Data.DataColumn
        
        Private columnrenglon As Global.System.Data.DataColumn
        
        Private columndescripcion As Global.System.Data.DataColumn
        
        Private columncodigoRelacionado As Global.System.Data.DataColumn
        
        Private columncantidad As Global.System.Data.DataColumn
        
        Private columnpreciounitario As Global.System.Data.DataColumn
        
        Private columnporcentajeDescuento As Global.System.Data.DataColumn
        
        Private columnimporteDescuento As Global.System.Data.DataColumn
        
        Private columnimporteCopago As Global.System.Data.DataColumn
        
        Private columncodigoTasaIVA As Global.System.Data.DataColumn
        
        Private columnporcentajeTasaIVA As Global.System.Data.DataColumn
        
        Private columnimporteTasaIVA As Global.System.Data.DataColumn
        
        Private columncostoUnitario As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "venCotizacionesDet"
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
        Public ReadOnly Property folioCotizacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfolioCotizacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoSucursalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoSucursal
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
        Public ReadOnly Property descripcionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndescripcion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoRelacionadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoRelacionado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cantidadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncantidad
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property preciounitarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpreciounitario
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property porcentajeDescuentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnporcentajeDescuento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeDescuentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteDescuento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeCopagoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteCopago
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoTasaIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoTasaIVA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property porcentajeTasaIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnporcentajeTasaIVA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeTasaIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteTasaIVA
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As venCotizacionesDetRow
            Get
                Return CType(Me.Rows(index),venCotizacionesDetRow)
            End Get
        End Property
        
        Public Event venCotizacionesDetRowChanging As venCotizacionesDetRowChangeEventHandler
        
        Public Event venCotizacionesDetRowChanged As venCotizacionesDetRowChangeEventHandler
        
        Public Event venCotizacionesDetRowDeleting As venCotizacionesDetRowChangeEventHandler
        
        Public Event venCotizacionesDetRowDeleted As venCotizacionesDetRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddvenCotizacionesDetRow(ByVal row As venCotizacionesDetRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddvenCotizacionesDetRow(ByVal folioCotizacion As String, ByVal codigoSucursal As Integer, ByVal codigoProducto As Integer, ByVal renglon As Integer, ByVal descripcion As String, ByVal codigoRelacionado As String, ByVal cantidad As Double, ByVal preciounitario As Decimal, ByVal porcentajeDescuento As Decimal, ByVal importeDescuento As Decimal, ByVal importeCopago As Decimal, ByVal codigoTasaIVA As Integer, ByVal porcentajeTasaIVA As Decimal, ByVal importeTasaIVA As Decimal, ByVal costoUnitario As Decimal) As venCotizacionesDetRow
            Dim rowvenCotizacionesDetRow As venCotizacionesDetRow = CType(Me.NewRow,venCotizacionesDetRow)
            Dim columnValuesArray() As Object = New Object() {folioCotizacion, codigoSucursal, codigoProducto, renglon, descripcion, codigoRelacionado, cantidad, preciounitario, porcentajeDescuento, importeDescuento, importeCopago, codigoTasaIVA, porcentajeTasaIVA, importeTasaIVA, costoUnitario}
            rowvenCotizacionesDetRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowvenCotizacionesDetRow)
            Return rowvenCotizacionesDetRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfolioCotizacioncodigoSucursalcodigoProductorenglon(ByVal folioCotizacion As String, ByVal codigoSucursal As Integer, ByVal codigoProducto As Integer, ByVal renglon As Integer) As venCotizacionesDetRow
            Return CType(Me.Rows.Find(New Object() {folioCotizacion, codigoSucursal, codigoProducto, renglon}),venCotizacionesDetRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As venCotizacionesDetDataTable = CType(MyBase.Clone,venCotizacionesDetDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New venCotizacionesDetDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfolioCotizacion = MyBase.Columns("folioCotizacion")
            Me.columncodigoSucursal = MyBase.Columns("codigoSucursal")
            Me.columncodigoProducto = MyBase.Columns("codigoProducto")
            Me.columnrenglon = MyBase.Columns("renglon")
            Me.columndescripcion = MyBase.Columns("descripcion")
            Me.columncodigoRelacionado = MyBase.Columns("codigoRelacionado")
            Me.columncantidad = MyBase.Columns("cantidad")
            Me.columnpreciounitario = MyBase.Columns("precioUnitario")
            Me.columnporcentajeDescuento = MyBase.Columns("porcentajeDescuento")
            Me.columnimporteDescuento = MyBase.Columns("importeDescuento")
            Me.columnimporteCopago = MyBase.Columns("importeCopago")
            Me.columncodigoTasaIVA = MyBase.Columns("codigoTasaIVA")
            Me.columnporcentajeTasaIVA = MyBase.Columns("porcentajeTasaIVA")
            Me.columnimporteTasaIVA = MyBase.Columns("importeTasaIVA")
            Me.columncostoUnitario = MyBase.Columns("costoUnitario")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfolioCotizacion = New Global.System.Data.DataColumn("folioCotizacion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioCotizacion)
            Me.columncodigoSucursal = New Global.System.Data.DataColumn("codigoSucursal", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoSucursal)
            Me.columncodigoProducto = New Global.System.Data.DataColumn("codigoProducto", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoProducto)
            Me.columnrenglon = New Global.System.Data.DataColumn("renglon", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrenglon)
            Me.columndescripcion = New Global.System.Data.DataColumn("descripcion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcion)
            Me.columncodigoRelacionado = New Global.System.Data.DataColumn("codigoRelacionado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoRelacionado)
            Me.columncantidad = New Global.System.Data.DataColumn("cantidad", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidad)
            Me.columnpreciounitario = New Global.System.Data.DataColumn("precioUnitario", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.columnpreciounitario.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "preciounitario")
            Me.columnpreciounitario.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "preciounitarioColumn")
            Me.columnpreciounitario.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnpreciounitario")
            Me.columnpreciounitario.ExtendedProperties.Add("Generator_UserColumnName", "precioUnitario")
            MyBase.Columns.Add(Me.columnpreciounitario)
            Me.columnporcentajeDescuento = New Global.System.Data.DataColumn("porcentajeDescuento", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnporcentajeDescuento)
            Me.columnimporteDescuento = New Global.System.Data.DataColumn("importeDescuento", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteDescuento)
            Me.columnimporteCopago = New Global.System.Data.DataColumn("importeCopago", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteCopago)
            Me.columncodigoTasaIVA = New Global.System.Data.DataColumn("codigoTasaIVA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoTasaIVA)
            Me.columnporcentajeTasaIVA = New Global.System.Data.DataColumn("porcentajeTasaIVA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnporcentajeTasaIVA)
            Me.columnimporteTasaIVA = New Global.System.Data.DataColumn("importeTasaIVA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteTasaIVA)
            Me.columncostoUnitario = New Global.System.Data.DataColumn("costoUnitario", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncostoUnitario)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfolioCotizacion, Me.columncodigoSucursal, Me.columncodigoProducto, Me.columnrenglon}, true))
            Me.columnfolioCotizacion.AllowDBNull = false
            Me.columnfolioCotizacion.Caption = "Column1"
            Me.columncodigoSucursal.AllowDBNull = false
            Me.columncodigoSucursal.Caption = "Column1"
            Me.columncodigoProducto.AllowDBNull = false
            Me.columncodigoProducto.Caption = "Column1"
            Me.columnrenglon.AllowDBNull = false
            Me.columnrenglon.Caption = "Column1"
            Me.columncodigoRelacionado.Caption = "Column1"
            Me.columncantidad.Caption = "Column1"
            Me.columnpreciounitario.Caption = "Column1"
            Me.columnporcentajeDescuento.Caption = "Column1"
            Me.columnimporteDescuento.Caption = "Column1"
            Me.columnimporteCopago.Caption = "Column1"
            Me.columncodigoTasaIVA.Caption = "Column1"
            Me.columnporcentajeTasaIVA.Caption = "Column1"
            Me.columnimporteTasaIVA.Caption = "Column1"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewvenCotizacionesDetRow() As venCotizacionesDetRow
            Return CType(Me.NewRow,venCotizacionesDetRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New venCotizacionesDetRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(venCotizacionesDetRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent venCotizacionesDetRowChanged(Me, New venCotizacionesDetRowChangeEvent(CType(e.Row,venCotizacionesDetRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent venCotizacionesDetRowChanging(Me, New venCotizacionesDetRowChangeEvent(CType(e.Row,venCotizacionesDetRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent venCotizacionesDetRowDeleted(Me, New venCotizacionesDetRowChangeEvent(CType(e.Row,venCotizacionesDetRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent venCotizacionesDetRowDeleting(Me, New venCotizacionesDetRowChangeEvent(CType(e.Row,venCotizacionesDetRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovevenCotizacionesDetRow(ByVal row As venCotizacionesDetRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As CotizacionesDS = New CotizacionesDS()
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
            attribute2.FixedValue = "venCotizacionesDetDataTable"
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
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ListadoCotizacionesCabRow
        Inherits Global.System.Data.DataRow
        
        Private tableListadoCotizacionesCab As ListadoCotizacionesCabDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableListadoCotizacionesCab = CType(Me.Table,ListadoCotizacionesCabDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioCotizacion() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoCotizacionesCab.folioCotizacionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'folioCotizacion' in table 'ListadoCotizacionesCab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoCotizacionesCab.folioCotizacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaCotizacion() As Date
            Get
                Try 
                    Return CType(Me(Me.tableListadoCotizacionesCab.fechaCotizacionColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaCotizacion' in table 'ListadoCotizacionesCab' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoCotizacionesCab.fechaCotizacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaVigencia() As Date
            Get
                Try 
                    Return CType(Me(Me.tableListadoCotizacionesCab.fechaVigenciaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaVigencia' in table 'ListadoCotizacionesCab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoCotizacionesCab.fechaVigenciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importe() As Double
            Get
                Try 
                    Return CType(Me(Me.tableListadoCotizacionesCab.importeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importe' in table 'ListadoCotizacionesCab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoCotizacionesCab.importeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoCliente() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableListadoCotizacionesCab.codigoClienteColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoCliente' in table 'ListadoCotizacionesCab' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoCotizacionesCab.codigoClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nombreCliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoCotizacionesCab.nombreClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nombreCliente' in table 'ListadoCotizacionesCab' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoCotizacionesCab.nombreClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property estatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoCotizacionesCab.estatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'estatus' in table 'ListadoCotizacionesCab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoCotizacionesCab.estatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property marcar() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListadoCotizacionesCab.marcarColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'marcar' in table 'ListadoCotizacionesCab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoCotizacionesCab.marcarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfolioCotizacionNull() As Boolean
            Return Me.IsNull(Me.tableListadoCotizacionesCab.folioCotizacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfolioCotizacionNull()
            Me(Me.tableListadoCotizacionesCab.folioCotizacionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaCotizacionNull() As Boolean
            Return Me.IsNull(Me.tableListadoCotizacionesCab.fechaCotizacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaCotizacionNull()
            Me(Me.tableListadoCotizacionesCab.fechaCotizacionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaVigenciaNull() As Boolean
            Return Me.IsNull(Me.tableListadoCotizacionesCab.fechaVigenciaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaVigenciaNull()
            Me(Me.tableListadoCotizacionesCab.fechaVigenciaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteNull() As Boolean
            Return Me.IsNull(Me.tableListadoCotizacionesCab.importeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteNull()
            Me(Me.tableListadoCotizacionesCab.importeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoClienteNull() As Boolean
            Return Me.IsNull(Me.tableListadoCotizacionesCab.codigoClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoClienteNull()
            Me(Me.tableListadoCotizacionesCab.codigoClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnombreClienteNull() As Boolean
            Return Me.IsNull(Me.tableListadoCotizacionesCab.nombreClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnombreClienteNull()
            Me(Me.tableListadoCotizacionesCab.nombreClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsestatusNull() As Boolean
            Return Me.IsNull(Me.tableListadoCotizacionesCab.estatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetestatusNull()
            Me(Me.tableListadoCotizacionesCab.estatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmarcarNull() As Boolean
            Return Me.IsNull(Me.tableListadoCotizacionesCab.marcarColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmarcarNull()
            Me(Me.tableListadoCotizacionesCab.marcarColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetListadoCotizacionesDetRows() As ListadoCotizacionesDetRow()
            If (Me.Table.ChildRelations("ListadoCotizacionesCab_ListadoCotizacionesDet") Is Nothing) Then
                Return New ListadoCotizacionesDetRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("ListadoCotizacionesCab_ListadoCotizacionesDet")),ListadoCotizacionesDetRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ListadoCotizacionesDetRow
        Inherits Global.System.Data.DataRow
        
        Private tableListadoCotizacionesDet As ListadoCotizacionesDetDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableListadoCotizacionesDet = CType(Me.Table,ListadoCotizacionesDetDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioCotizacion() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoCotizacionesDet.folioCotizacionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'folioCotizacion' in table 'ListadoCotizacionesDet' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoCotizacionesDet.folioCotizacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProducto() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoCotizacionesDet.codigoProductoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoProducto' in table 'ListadoCotizacionesDet' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoCotizacionesDet.codigoProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoCotizacionesDet.codigoRelacionadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoRelacionado' in table 'ListadoCotizacionesDet' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoCotizacionesDet.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcionProducto() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoCotizacionesDet.descripcionProductoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descripcionProducto' in table 'ListadoCotizacionesDet' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoCotizacionesDet.descripcionProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cantidad() As Double
            Get
                Try 
                    Return CType(Me(Me.tableListadoCotizacionesDet.cantidadColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cantidad' in table 'ListadoCotizacionesDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoCotizacionesDet.cantidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioUnitario() As Double
            Get
                Try 
                    Return CType(Me(Me.tableListadoCotizacionesDet.precioUnitarioColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioUnitario' in table 'ListadoCotizacionesDet' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoCotizacionesDet.precioUnitarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property porcentajeDescuento() As Double
            Get
                Try 
                    Return CType(Me(Me.tableListadoCotizacionesDet.porcentajeDescuentoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'porcentajeDescuento' in table 'ListadoCotizacionesDet' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoCotizacionesDet.porcentajeDescuentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeDescuento() As Double
            Get
                Try 
                    Return CType(Me(Me.tableListadoCotizacionesDet.importeDescuentoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importeDescuento' in table 'ListadoCotizacionesDet' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoCotizacionesDet.importeDescuentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoTasaIVA() As Short
            Get
                Try 
                    Return CType(Me(Me.tableListadoCotizacionesDet.codigoTasaIVAColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoTasaIVA' in table 'ListadoCotizacionesDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoCotizacionesDet.codigoTasaIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property porcentajeTasaIVA() As Double
            Get
                Try 
                    Return CType(Me(Me.tableListadoCotizacionesDet.porcentajeTasaIVAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'porcentajeTasaIVA' in table 'ListadoCotizacionesDet' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoCotizacionesDet.porcentajeTasaIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeTasaIVA() As Double
            Get
                Try 
                    Return CType(Me(Me.tableListadoCotizacionesDet.importeTasaIVAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importeTasaIVA' in table 'ListadoCotizacionesDet' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoCotizacionesDet.importeTasaIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioConIVA() As Double
            Get
                Try 
                    Return CType(Me(Me.tableListadoCotizacionesDet.precioConIVAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioConIVA' in table 'ListadoCotizacionesDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoCotizacionesDet.precioConIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ListadoCotizacionesCabRow() As ListadoCotizacionesCabRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("ListadoCotizacionesCab_ListadoCotizacionesDet")),ListadoCotizacionesCabRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("ListadoCotizacionesCab_ListadoCotizacionesDet"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfolioCotizacionNull() As Boolean
            Return Me.IsNull(Me.tableListadoCotizacionesDet.folioCotizacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfolioCotizacionNull()
            Me(Me.tableListadoCotizacionesDet.folioCotizacionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoProductoNull() As Boolean
            Return Me.IsNull(Me.tableListadoCotizacionesDet.codigoProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoProductoNull()
            Me(Me.tableListadoCotizacionesDet.codigoProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoRelacionadoNull() As Boolean
            Return Me.IsNull(Me.tableListadoCotizacionesDet.codigoRelacionadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoRelacionadoNull()
            Me(Me.tableListadoCotizacionesDet.codigoRelacionadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescripcionProductoNull() As Boolean
            Return Me.IsNull(Me.tableListadoCotizacionesDet.descripcionProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescripcionProductoNull()
            Me(Me.tableListadoCotizacionesDet.descripcionProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscantidadNull() As Boolean
            Return Me.IsNull(Me.tableListadoCotizacionesDet.cantidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcantidadNull()
            Me(Me.tableListadoCotizacionesDet.cantidadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioUnitarioNull() As Boolean
            Return Me.IsNull(Me.tableListadoCotizacionesDet.precioUnitarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioUnitarioNull()
            Me(Me.tableListadoCotizacionesDet.precioUnitarioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsporcentajeDescuentoNull() As Boolean
            Return Me.IsNull(Me.tableListadoCotizacionesDet.porcentajeDescuentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetporcentajeDescuentoNull()
            Me(Me.tableListadoCotizacionesDet.porcentajeDescuentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteDescuentoNull() As Boolean
            Return Me.IsNull(Me.tableListadoCotizacionesDet.importeDescuentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteDescuentoNull()
            Me(Me.tableListadoCotizacionesDet.importeDescuentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoTasaIVANull() As Boolean
            Return Me.IsNull(Me.tableListadoCotizacionesDet.codigoTasaIVAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoTasaIVANull()
            Me(Me.tableListadoCotizacionesDet.codigoTasaIVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsporcentajeTasaIVANull() As Boolean
            Return Me.IsNull(Me.tableListadoCotizacionesDet.porcentajeTasaIVAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetporcentajeTasaIVANull()
            Me(Me.tableListadoCotizacionesDet.porcentajeTasaIVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteTasaIVANull() As Boolean
            Return Me.IsNull(Me.tableListadoCotizacionesDet.importeTasaIVAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteTasaIVANull()
            Me(Me.tableListadoCotizacionesDet.importeTasaIVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioConIVANull() As Boolean
            Return Me.IsNull(Me.tableListadoCotizacionesDet.precioConIVAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioConIVANull()
            Me(Me.tableListadoCotizacionesDet.precioConIVAColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class venCotizaconesCabRow
        Inherits Global.System.Data.DataRow
        
        Private tablevenCotizaconesCab As venCotizaconesCabDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablevenCotizaconesCab = CType(Me.Table,venCotizaconesCabDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioCotizacion() As String
            Get
                Return CType(Me(Me.tablevenCotizaconesCab.folioCotizacionColumn),String)
            End Get
            Set
                Me(Me.tablevenCotizaconesCab.folioCotizacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoSucursal() As Integer
            Get
                Return CType(Me(Me.tablevenCotizaconesCab.codigoSucursalColumn),Integer)
            End Get
            Set
                Me(Me.tablevenCotizaconesCab.codigoSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaCotizacion() As Date
            Get
                Try 
                    Return CType(Me(Me.tablevenCotizaconesCab.fechaCotizacionColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaCotizacion' in table 'venCotizaconesCab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevenCotizaconesCab.fechaCotizacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaVigencia() As Date
            Get
                Try 
                    Return CType(Me(Me.tablevenCotizaconesCab.fechaVigenciaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaVigencia' in table 'venCotizaconesCab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevenCotizaconesCab.fechaVigenciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipoVenta() As String
            Get
                Try 
                    Return CType(Me(Me.tablevenCotizaconesCab.tipoVentaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tipoVenta' in table 'venCotizaconesCab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevenCotizaconesCab.tipoVentaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoCliente() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevenCotizaconesCab.codigoClienteColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoCliente' in table 'venCotizaconesCab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevenCotizaconesCab.codigoClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoEmpleado() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevenCotizaconesCab.codigoEmpleadoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoEmpleado' in table 'venCotizaconesCab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevenCotizaconesCab.codigoEmpleadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoBeneficiario() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevenCotizaconesCab.codigoBeneficiarioColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoBeneficiario' in table 'venCotizaconesCab' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablevenCotizaconesCab.codigoBeneficiarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoUsuarioVendedor() As String
            Get
                Try 
                    Return CType(Me(Me.tablevenCotizaconesCab.codigoUsuarioVendedorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoUsuarioVendedor' in table 'venCotizaconesCab' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevenCotizaconesCab.codigoUsuarioVendedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigousUarioCajero() As String
            Get
                Try 
                    Return CType(Me(Me.tablevenCotizaconesCab.codigousUarioCajeroColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigousUarioCajero' in table 'venCotizaconesCab' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablevenCotizaconesCab.codigousUarioCajeroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoCaja() As Short
            Get
                Try 
                    Return CType(Me(Me.tablevenCotizaconesCab.codigoCajaColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoCaja' in table 'venCotizaconesCab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevenCotizaconesCab.codigoCajaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property subTotal() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablevenCotizaconesCab.subTotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'subTotal' in table 'venCotizaconesCab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevenCotizaconesCab.subTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeDescuento() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablevenCotizaconesCab.importeDescuentoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importeDescuento' in table 'venCotizaconesCab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevenCotizaconesCab.importeDescuentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeIVA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablevenCotizaconesCab.importeIVAColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importeIVA' in table 'venCotizaconesCab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevenCotizaconesCab.importeIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeCopago() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablevenCotizaconesCab.importeCopagoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importeCopago' in table 'venCotizaconesCab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevenCotizaconesCab.importeCopagoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeRedondeo() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablevenCotizaconesCab.importeRedondeoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importeRedondeo' in table 'venCotizaconesCab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevenCotizaconesCab.importeRedondeoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipoPrecio() As String
            Get
                Try 
                    Return CType(Me(Me.tablevenCotizaconesCab.tipoPrecioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tipoPrecio' in table 'venCotizaconesCab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevenCotizaconesCab.tipoPrecioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property estatus() As String
            Get
                Try 
                    Return CType(Me(Me.tablevenCotizaconesCab.estatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'estatus' in table 'venCotizaconesCab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevenCotizaconesCab.estatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioVenta() As String
            Get
                Try 
                    Return CType(Me(Me.tablevenCotizaconesCab.folioVentaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'folioVenta' in table 'venCotizaconesCab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevenCotizaconesCab.folioVentaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoUsuarioCobro() As String
            Get
                Try 
                    Return CType(Me(Me.tablevenCotizaconesCab.codigoUsuarioCobroColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoUsuarioCobro' in table 'venCotizaconesCab' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablevenCotizaconesCab.codigoUsuarioCobroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaCobro() As Date
            Get
                Try 
                    Return CType(Me(Me.tablevenCotizaconesCab.fechaCobroColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaCobro' in table 'venCotizaconesCab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevenCotizaconesCab.fechaCobroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaCotizacionNull() As Boolean
            Return Me.IsNull(Me.tablevenCotizaconesCab.fechaCotizacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaCotizacionNull()
            Me(Me.tablevenCotizaconesCab.fechaCotizacionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaVigenciaNull() As Boolean
            Return Me.IsNull(Me.tablevenCotizaconesCab.fechaVigenciaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaVigenciaNull()
            Me(Me.tablevenCotizaconesCab.fechaVigenciaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstipoVentaNull() As Boolean
            Return Me.IsNull(Me.tablevenCotizaconesCab.tipoVentaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettipoVentaNull()
            Me(Me.tablevenCotizaconesCab.tipoVentaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoClienteNull() As Boolean
            Return Me.IsNull(Me.tablevenCotizaconesCab.codigoClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoClienteNull()
            Me(Me.tablevenCotizaconesCab.codigoClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoEmpleadoNull() As Boolean
            Return Me.IsNull(Me.tablevenCotizaconesCab.codigoEmpleadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoEmpleadoNull()
            Me(Me.tablevenCotizaconesCab.codigoEmpleadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoBeneficiarioNull() As Boolean
            Return Me.IsNull(Me.tablevenCotizaconesCab.codigoBeneficiarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoBeneficiarioNull()
            Me(Me.tablevenCotizaconesCab.codigoBeneficiarioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoUsuarioVendedorNull() As Boolean
            Return Me.IsNull(Me.tablevenCotizaconesCab.codigoUsuarioVendedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoUsuarioVendedorNull()
            Me(Me.tablevenCotizaconesCab.codigoUsuarioVendedorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigousUarioCajeroNull() As Boolean
            Return Me.IsNull(Me.tablevenCotizaconesCab.codigousUarioCajeroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigousUarioCajeroNull()
            Me(Me.tablevenCotizaconesCab.codigousUarioCajeroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoCajaNull() As Boolean
            Return Me.IsNull(Me.tablevenCotizaconesCab.codigoCajaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoCajaNull()
            Me(Me.tablevenCotizaconesCab.codigoCajaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssubTotalNull() As Boolean
            Return Me.IsNull(Me.tablevenCotizaconesCab.subTotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsubTotalNull()
            Me(Me.tablevenCotizaconesCab.subTotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteDescuentoNull() As Boolean
            Return Me.IsNull(Me.tablevenCotizaconesCab.importeDescuentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteDescuentoNull()
            Me(Me.tablevenCotizaconesCab.importeDescuentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteIVANull() As Boolean
            Return Me.IsNull(Me.tablevenCotizaconesCab.importeIVAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteIVANull()
            Me(Me.tablevenCotizaconesCab.importeIVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteCopagoNull() As Boolean
            Return Me.IsNull(Me.tablevenCotizaconesCab.importeCopagoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteCopagoNull()
            Me(Me.tablevenCotizaconesCab.importeCopagoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteRedondeoNull() As Boolean
            Return Me.IsNull(Me.tablevenCotizaconesCab.importeRedondeoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteRedondeoNull()
            Me(Me.tablevenCotizaconesCab.importeRedondeoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstipoPrecioNull() As Boolean
            Return Me.IsNull(Me.tablevenCotizaconesCab.tipoPrecioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettipoPrecioNull()
            Me(Me.tablevenCotizaconesCab.tipoPrecioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsestatusNull() As Boolean
            Return Me.IsNull(Me.tablevenCotizaconesCab.estatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetestatusNull()
            Me(Me.tablevenCotizaconesCab.estatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfolioVentaNull() As Boolean
            Return Me.IsNull(Me.tablevenCotizaconesCab.folioVentaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfolioVentaNull()
            Me(Me.tablevenCotizaconesCab.folioVentaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoUsuarioCobroNull() As Boolean
            Return Me.IsNull(Me.tablevenCotizaconesCab.codigoUsuarioCobroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoUsuarioCobroNull()
            Me(Me.tablevenCotizaconesCab.codigoUsuarioCobroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaCobroNull() As Boolean
            Return Me.IsNull(Me.tablevenCotizaconesCab.fechaCobroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaCobroNull()
            Me(Me.tablevenCotizaconesCab.fechaCobroColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class venCotizacionesDetRow
        Inherits Global.System.Data.DataRow
        
        Private tablevenCotizacionesDet As venCotizacionesDetDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablevenCotizacionesDet = CType(Me.Table,venCotizacionesDetDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioCotizacion() As String
            Get
                Return CType(Me(Me.tablevenCotizacionesDet.folioCotizacionColumn),String)
            End Get
            Set
                Me(Me.tablevenCotizacionesDet.folioCotizacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoSucursal() As Integer
            Get
                Return CType(Me(Me.tablevenCotizacionesDet.codigoSucursalColumn),Integer)
            End Get
            Set
                Me(Me.tablevenCotizacionesDet.codigoSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProducto() As Integer
            Get
                Return CType(Me(Me.tablevenCotizacionesDet.codigoProductoColumn),Integer)
            End Get
            Set
                Me(Me.tablevenCotizacionesDet.codigoProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property renglon() As Integer
            Get
                Return CType(Me(Me.tablevenCotizacionesDet.renglonColumn),Integer)
            End Get
            Set
                Me(Me.tablevenCotizacionesDet.renglonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcion() As String
            Get
                Try 
                    Return CType(Me(Me.tablevenCotizacionesDet.descripcionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descripcion' in table 'venCotizacionesDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevenCotizacionesDet.descripcionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                Try 
                    Return CType(Me(Me.tablevenCotizacionesDet.codigoRelacionadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoRelacionado' in table 'venCotizacionesDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevenCotizacionesDet.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cantidad() As Double
            Get
                Try 
                    Return CType(Me(Me.tablevenCotizacionesDet.cantidadColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cantidad' in table 'venCotizacionesDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevenCotizacionesDet.cantidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property preciounitario() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablevenCotizacionesDet.preciounitarioColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioUnitario' in table 'venCotizacionesDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevenCotizacionesDet.preciounitarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property porcentajeDescuento() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablevenCotizacionesDet.porcentajeDescuentoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'porcentajeDescuento' in table 'venCotizacionesDet' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablevenCotizacionesDet.porcentajeDescuentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeDescuento() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablevenCotizacionesDet.importeDescuentoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importeDescuento' in table 'venCotizacionesDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevenCotizacionesDet.importeDescuentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeCopago() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablevenCotizacionesDet.importeCopagoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importeCopago' in table 'venCotizacionesDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevenCotizacionesDet.importeCopagoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoTasaIVA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablevenCotizacionesDet.codigoTasaIVAColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoTasaIVA' in table 'venCotizacionesDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevenCotizacionesDet.codigoTasaIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property porcentajeTasaIVA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablevenCotizacionesDet.porcentajeTasaIVAColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'porcentajeTasaIVA' in table 'venCotizacionesDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevenCotizacionesDet.porcentajeTasaIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeTasaIVA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablevenCotizacionesDet.importeTasaIVAColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importeTasaIVA' in table 'venCotizacionesDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevenCotizacionesDet.importeTasaIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property costoUnitario() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablevenCotizacionesDet.costoUnitarioColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'costoUnitario' in table 'venCotizacionesDet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablevenCotizacionesDet.costoUnitarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescripcionNull() As Boolean
            Return Me.IsNull(Me.tablevenCotizacionesDet.descripcionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescripcionNull()
            Me(Me.tablevenCotizacionesDet.descripcionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoRelacionadoNull() As Boolean
            Return Me.IsNull(Me.tablevenCotizacionesDet.codigoRelacionadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoRelacionadoNull()
            Me(Me.tablevenCotizacionesDet.codigoRelacionadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscantidadNull() As Boolean
            Return Me.IsNull(Me.tablevenCotizacionesDet.cantidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcantidadNull()
            Me(Me.tablevenCotizacionesDet.cantidadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspreciounitarioNull() As Boolean
            Return Me.IsNull(Me.tablevenCotizacionesDet.preciounitarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpreciounitarioNull()
            Me(Me.tablevenCotizacionesDet.preciounitarioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsporcentajeDescuentoNull() As Boolean
            Return Me.IsNull(Me.tablevenCotizacionesDet.porcentajeDescuentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetporcentajeDescuentoNull()
            Me(Me.tablevenCotizacionesDet.porcentajeDescuentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteDescuentoNull() As Boolean
            Return Me.IsNull(Me.tablevenCotizacionesDet.importeDescuentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteDescuentoNull()
            Me(Me.tablevenCotizacionesDet.importeDescuentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteCopagoNull() As Boolean
            Return Me.IsNull(Me.tablevenCotizacionesDet.importeCopagoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteCopagoNull()
            Me(Me.tablevenCotizacionesDet.importeCopagoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoTasaIVANull() As Boolean
            Return Me.IsNull(Me.tablevenCotizacionesDet.codigoTasaIVAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoTasaIVANull()
            Me(Me.tablevenCotizacionesDet.codigoTasaIVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsporcentajeTasaIVANull() As Boolean
            Return Me.IsNull(Me.tablevenCotizacionesDet.porcentajeTasaIVAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetporcentajeTasaIVANull()
            Me(Me.tablevenCotizacionesDet.porcentajeTasaIVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteTasaIVANull() As Boolean
            Return Me.IsNull(Me.tablevenCotizacionesDet.importeTasaIVAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteTasaIVANull()
            Me(Me.tablevenCotizacionesDet.importeTasaIVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscostoUnitarioNull() As Boolean
            Return Me.IsNull(Me.tablevenCotizacionesDet.costoUnitarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcostoUnitarioNull()
            Me(Me.tablevenCotizacionesDet.costoUnitarioColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ListadoCotizacionesCabRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ListadoCotizacionesCabRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ListadoCotizacionesCabRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ListadoCotizacionesCabRow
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
    Public Class ListadoCotizacionesDetRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ListadoCotizacionesDetRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ListadoCotizacionesDetRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ListadoCotizacionesDetRow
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
    Public Class venCotizaconesCabRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As venCotizaconesCabRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As venCotizaconesCabRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As venCotizaconesCabRow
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
    Public Class venCotizacionesDetRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As venCotizacionesDetRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As venCotizacionesDetRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As venCotizacionesDetRow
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
