'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("SucursalesDS"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class SucursalesDS
    Inherits Global.System.Data.DataSet
    
    Private tableSucursalesListasDescuentosDT As SucursalesListasDescuentosDTDataTable
    
    Private tableSucursalesListasPreciosDT As SucursalesListasPreciosDTDataTable
    
    Private tableSucursalesListasPromocionesDT As SucursalesListasPromocionesDTDataTable
    
    Private tableListadoClientesNadroDT As ListadoClientesNadroDTDataTable
    
    Private tableSucursalesDT As SucursalesDTDataTable
    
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
            If (Not (ds.Tables("SucursalesListasDescuentosDT")) Is Nothing) Then
                MyBase.Tables.Add(New SucursalesListasDescuentosDTDataTable(ds.Tables("SucursalesListasDescuentosDT")))
            End If
            If (Not (ds.Tables("SucursalesListasPreciosDT")) Is Nothing) Then
                MyBase.Tables.Add(New SucursalesListasPreciosDTDataTable(ds.Tables("SucursalesListasPreciosDT")))
            End If
            If (Not (ds.Tables("SucursalesListasPromocionesDT")) Is Nothing) Then
                MyBase.Tables.Add(New SucursalesListasPromocionesDTDataTable(ds.Tables("SucursalesListasPromocionesDT")))
            End If
            If (Not (ds.Tables("ListadoClientesNadroDT")) Is Nothing) Then
                MyBase.Tables.Add(New ListadoClientesNadroDTDataTable(ds.Tables("ListadoClientesNadroDT")))
            End If
            If (Not (ds.Tables("SucursalesDT")) Is Nothing) Then
                MyBase.Tables.Add(New SucursalesDTDataTable(ds.Tables("SucursalesDT")))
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
    Public ReadOnly Property SucursalesListasDescuentosDT() As SucursalesListasDescuentosDTDataTable
        Get
            Return Me.tableSucursalesListasDescuentosDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SucursalesListasPreciosDT() As SucursalesListasPreciosDTDataTable
        Get
            Return Me.tableSucursalesListasPreciosDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SucursalesListasPromocionesDT() As SucursalesListasPromocionesDTDataTable
        Get
            Return Me.tableSucursalesListasPromocionesDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ListadoClientesNadroDT() As ListadoClientesNadroDTDataTable
        Get
            Return Me.tableListadoClientesNadroDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SucursalesDT() As SucursalesDTDataTable
        Get
            Return Me.tableSucursalesDT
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
        Dim cln As SucursalesDS = CType(MyBase.Clone,SucursalesDS)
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
            If (Not (ds.Tables("SucursalesListasDescuentosDT")) Is Nothing) Then
                MyBase.Tables.Add(New SucursalesListasDescuentosDTDataTable(ds.Tables("SucursalesListasDescuentosDT")))
            End If
            If (Not (ds.Tables("SucursalesListasPreciosDT")) Is Nothing) Then
                MyBase.Tables.Add(New SucursalesListasPreciosDTDataTable(ds.Tables("SucursalesListasPreciosDT")))
            End If
            If (Not (ds.Tables("SucursalesListasPromocionesDT")) Is Nothing) Then
                MyBase.Tables.Add(New SucursalesListasPromocionesDTDataTable(ds.Tables("SucursalesListasPromocionesDT")))
            End If
            If (Not (ds.Tables("ListadoClientesNadroDT")) Is Nothing) Then
                MyBase.Tables.Add(New ListadoClientesNadroDTDataTable(ds.Tables("ListadoClientesNadroDT")))
            End If
            If (Not (ds.Tables("SucursalesDT")) Is Nothing) Then
                MyBase.Tables.Add(New SucursalesDTDataTable(ds.Tables("SucursalesDT")))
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
        Me.tableSucursalesListasDescuentosDT = CType(MyBase.Tables("SucursalesListasDescuentosDT"),SucursalesListasDescuentosDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSucursalesListasDescuentosDT) Is Nothing) Then
                Me.tableSucursalesListasDescuentosDT.InitVars
            End If
        End If
        Me.tableSucursalesListasPreciosDT = CType(MyBase.Tables("SucursalesListasPreciosDT"),SucursalesListasPreciosDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSucursalesListasPreciosDT) Is Nothing) Then
                Me.tableSucursalesListasPreciosDT.InitVars
            End If
        End If
        Me.tableSucursalesListasPromocionesDT = CType(MyBase.Tables("SucursalesListasPromocionesDT"),SucursalesListasPromocionesDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSucursalesListasPromocionesDT) Is Nothing) Then
                Me.tableSucursalesListasPromocionesDT.InitVars
            End If
        End If
        Me.tableListadoClientesNadroDT = CType(MyBase.Tables("ListadoClientesNadroDT"),ListadoClientesNadroDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableListadoClientesNadroDT) Is Nothing) Then
                Me.tableListadoClientesNadroDT.InitVars
            End If
        End If
        Me.tableSucursalesDT = CType(MyBase.Tables("SucursalesDT"),SucursalesDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSucursalesDT) Is Nothing) Then
                Me.tableSucursalesDT.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "SucursalesDS"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/SucursalesDS.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableSucursalesListasDescuentosDT = New SucursalesListasDescuentosDTDataTable()
        MyBase.Tables.Add(Me.tableSucursalesListasDescuentosDT)
        Me.tableSucursalesListasPreciosDT = New SucursalesListasPreciosDTDataTable()
        MyBase.Tables.Add(Me.tableSucursalesListasPreciosDT)
        Me.tableSucursalesListasPromocionesDT = New SucursalesListasPromocionesDTDataTable()
        MyBase.Tables.Add(Me.tableSucursalesListasPromocionesDT)
        Me.tableListadoClientesNadroDT = New ListadoClientesNadroDTDataTable()
        MyBase.Tables.Add(Me.tableListadoClientesNadroDT)
        Me.tableSucursalesDT = New SucursalesDTDataTable()
        MyBase.Tables.Add(Me.tableSucursalesDT)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSucursalesListasDescuentosDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSucursalesListasPreciosDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSucursalesListasPromocionesDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeListadoClientesNadroDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSucursalesDT() As Boolean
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
        Dim ds As SucursalesDS = New SucursalesDS()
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
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Delegate Sub SucursalesListasDescuentosDTRowChangeEventHandler(ByVal sender As Object, ByVal e As SucursalesListasDescuentosDTRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Delegate Sub SucursalesListasPreciosDTRowChangeEventHandler(ByVal sender As Object, ByVal e As SucursalesListasPreciosDTRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Delegate Sub SucursalesListasPromocionesDTRowChangeEventHandler(ByVal sender As Object, ByVal e As SucursalesListasPromocionesDTRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Delegate Sub ListadoClientesNadroDTRowChangeEventHandler(ByVal sender As Object, ByVal e As ListadoClientesNadroDTRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Delegate Sub SucursalesDTRowChangeEventHandler(ByVal sender As Object, ByVal e As SucursalesDTRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class SucursalesListasDescuentosDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columncodigoSucursal As Global.System.Data.DataColumn
        
        Private columncodigoListaDescuentos As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "SucursalesListasDescuentosDT"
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
        Public ReadOnly Property codigoSucursalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoSucursal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoListaDescuentosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoListaDescuentos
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As SucursalesListasDescuentosDTRow
            Get
                Return CType(Me.Rows(index),SucursalesListasDescuentosDTRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event SucursalesListasDescuentosDTRowChanging As SucursalesListasDescuentosDTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event SucursalesListasDescuentosDTRowChanged As SucursalesListasDescuentosDTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event SucursalesListasDescuentosDTRowDeleting As SucursalesListasDescuentosDTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event SucursalesListasDescuentosDTRowDeleted As SucursalesListasDescuentosDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddSucursalesListasDescuentosDTRow(ByVal row As SucursalesListasDescuentosDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddSucursalesListasDescuentosDTRow(ByVal codigoSucursal As Short, ByVal codigoListaDescuentos As Short) As SucursalesListasDescuentosDTRow
            Dim rowSucursalesListasDescuentosDTRow As SucursalesListasDescuentosDTRow = CType(Me.NewRow,SucursalesListasDescuentosDTRow)
            Dim columnValuesArray() As Object = New Object() {codigoSucursal, codigoListaDescuentos}
            rowSucursalesListasDescuentosDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSucursalesListasDescuentosDTRow)
            Return rowSucursalesListasDescuentosDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBycodigoSucursalcodigoListaDescuentos(ByVal codigoSucursal As Short, ByVal codigoListaDescuentos As Short) As SucursalesListasDescuentosDTRow
            Return CType(Me.Rows.Find(New Object() {codigoSucursal, codigoListaDescuentos}),SucursalesListasDescuentosDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SucursalesListasDescuentosDTDataTable = CType(MyBase.Clone,SucursalesListasDescuentosDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SucursalesListasDescuentosDTDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncodigoSucursal = MyBase.Columns("codigoSucursal")
            Me.columncodigoListaDescuentos = MyBase.Columns("codigoListaDescuentos")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columncodigoSucursal = New Global.System.Data.DataColumn("codigoSucursal", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoSucursal)
            Me.columncodigoListaDescuentos = New Global.System.Data.DataColumn("codigoListaDescuentos", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoListaDescuentos)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columncodigoSucursal, Me.columncodigoListaDescuentos}, true))
            Me.columncodigoSucursal.AllowDBNull = false
            Me.columncodigoListaDescuentos.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewSucursalesListasDescuentosDTRow() As SucursalesListasDescuentosDTRow
            Return CType(Me.NewRow,SucursalesListasDescuentosDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SucursalesListasDescuentosDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SucursalesListasDescuentosDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.SucursalesListasDescuentosDTRowChangedEvent) Is Nothing) Then
                RaiseEvent SucursalesListasDescuentosDTRowChanged(Me, New SucursalesListasDescuentosDTRowChangeEvent(CType(e.Row,SucursalesListasDescuentosDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.SucursalesListasDescuentosDTRowChangingEvent) Is Nothing) Then
                RaiseEvent SucursalesListasDescuentosDTRowChanging(Me, New SucursalesListasDescuentosDTRowChangeEvent(CType(e.Row,SucursalesListasDescuentosDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.SucursalesListasDescuentosDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent SucursalesListasDescuentosDTRowDeleted(Me, New SucursalesListasDescuentosDTRowChangeEvent(CType(e.Row,SucursalesListasDescuentosDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.SucursalesListasDescuentosDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent SucursalesListasDescuentosDTRowDeleting(Me, New SucursalesListasDescuentosDTRowChangeEvent(CType(e.Row,SucursalesListasDescuentosDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveSucursalesListasDescuentosDTRow(ByVal row As SucursalesListasDescuentosDTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As SucursalesDS = New SucursalesDS()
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
            attribute2.FixedValue = "SucursalesListasDescuentosDTDataTable"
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
    Partial Public Class SucursalesListasPreciosDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columncodigoSucursal As Global.System.Data.DataColumn
        
        Private columncodigoListaPrecios As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "SucursalesListasPreciosDT"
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
        Public ReadOnly Property codigoSucursalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoSucursal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoListaPreciosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoListaPrecios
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As SucursalesListasPreciosDTRow
            Get
                Return CType(Me.Rows(index),SucursalesListasPreciosDTRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event SucursalesListasPreciosDTRowChanging As SucursalesListasPreciosDTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event SucursalesListasPreciosDTRowChanged As SucursalesListasPreciosDTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event SucursalesListasPreciosDTRowDeleting As SucursalesListasPreciosDTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event SucursalesListasPreciosDTRowDeleted As SucursalesListasPreciosDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddSucursalesListasPreciosDTRow(ByVal row As SucursalesListasPreciosDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddSucursalesListasPreciosDTRow(ByVal codigoSucursal As Short, ByVal codigoListaPrecios As Short) As SucursalesListasPreciosDTRow
            Dim rowSucursalesListasPreciosDTRow As SucursalesListasPreciosDTRow = CType(Me.NewRow,SucursalesListasPreciosDTRow)
            Dim columnValuesArray() As Object = New Object() {codigoSucursal, codigoListaPrecios}
            rowSucursalesListasPreciosDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSucursalesListasPreciosDTRow)
            Return rowSucursalesListasPreciosDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBycodigoSucursalcodigoListaPrecios(ByVal codigoSucursal As Short, ByVal codigoListaPrecios As Short) As SucursalesListasPreciosDTRow
            Return CType(Me.Rows.Find(New Object() {codigoSucursal, codigoListaPrecios}),SucursalesListasPreciosDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SucursalesListasPreciosDTDataTable = CType(MyBase.Clone,SucursalesListasPreciosDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SucursalesListasPreciosDTDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncodigoSucursal = MyBase.Columns("codigoSucursal")
            Me.columncodigoListaPrecios = MyBase.Columns("codigoListaPrecios")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columncodigoSucursal = New Global.System.Data.DataColumn("codigoSucursal", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoSucursal)
            Me.columncodigoListaPrecios = New Global.System.Data.DataColumn("codigoListaPrecios", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoListaPrecios)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columncodigoSucursal, Me.columncodigoListaPrecios}, true))
            Me.columncodigoSucursal.AllowDBNull = false
            Me.columncodigoListaPrecios.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewSucursalesListasPreciosDTRow() As SucursalesListasPreciosDTRow
            Return CType(Me.NewRow,SucursalesListasPreciosDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SucursalesListasPreciosDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SucursalesListasPreciosDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.SucursalesListasPreciosDTRowChangedEvent) Is Nothing) Then
                RaiseEvent SucursalesListasPreciosDTRowChanged(Me, New SucursalesListasPreciosDTRowChangeEvent(CType(e.Row,SucursalesListasPreciosDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.SucursalesListasPreciosDTRowChangingEvent) Is Nothing) Then
                RaiseEvent SucursalesListasPreciosDTRowChanging(Me, New SucursalesListasPreciosDTRowChangeEvent(CType(e.Row,SucursalesListasPreciosDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.SucursalesListasPreciosDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent SucursalesListasPreciosDTRowDeleted(Me, New SucursalesListasPreciosDTRowChangeEvent(CType(e.Row,SucursalesListasPreciosDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.SucursalesListasPreciosDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent SucursalesListasPreciosDTRowDeleting(Me, New SucursalesListasPreciosDTRowChangeEvent(CType(e.Row,SucursalesListasPreciosDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveSucursalesListasPreciosDTRow(ByVal row As SucursalesListasPreciosDTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As SucursalesDS = New SucursalesDS()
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
            attribute2.FixedValue = "SucursalesListasPreciosDTDataTable"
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
    Partial Public Class SucursalesListasPromocionesDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columncodigoSucursal As Global.System.Data.DataColumn
        
        Private columncodigoListaPromociones As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "SucursalesListasPromocionesDT"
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
        Public ReadOnly Property codigoSucursalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoSucursal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoListaPromocionesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoListaPromociones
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As SucursalesListasPromocionesDTRow
            Get
                Return CType(Me.Rows(index),SucursalesListasPromocionesDTRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event SucursalesListasPromocionesDTRowChanging As SucursalesListasPromocionesDTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event SucursalesListasPromocionesDTRowChanged As SucursalesListasPromocionesDTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event SucursalesListasPromocionesDTRowDeleting As SucursalesListasPromocionesDTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event SucursalesListasPromocionesDTRowDeleted As SucursalesListasPromocionesDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddSucursalesListasPromocionesDTRow(ByVal row As SucursalesListasPromocionesDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddSucursalesListasPromocionesDTRow(ByVal codigoSucursal As Short, ByVal codigoListaPromociones As Short) As SucursalesListasPromocionesDTRow
            Dim rowSucursalesListasPromocionesDTRow As SucursalesListasPromocionesDTRow = CType(Me.NewRow,SucursalesListasPromocionesDTRow)
            Dim columnValuesArray() As Object = New Object() {codigoSucursal, codigoListaPromociones}
            rowSucursalesListasPromocionesDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSucursalesListasPromocionesDTRow)
            Return rowSucursalesListasPromocionesDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBycodigoSucursalcodigoListaPromociones(ByVal codigoSucursal As Short, ByVal codigoListaPromociones As Short) As SucursalesListasPromocionesDTRow
            Return CType(Me.Rows.Find(New Object() {codigoSucursal, codigoListaPromociones}),SucursalesListasPromocionesDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SucursalesListasPromocionesDTDataTable = CType(MyBase.Clone,SucursalesListasPromocionesDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SucursalesListasPromocionesDTDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncodigoSucursal = MyBase.Columns("codigoSucursal")
            Me.columncodigoListaPromociones = MyBase.Columns("codigoListaPromociones")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columncodigoSucursal = New Global.System.Data.DataColumn("codigoSucursal", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoSucursal)
            Me.columncodigoListaPromociones = New Global.System.Data.DataColumn("codigoListaPromociones", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoListaPromociones)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columncodigoSucursal, Me.columncodigoListaPromociones}, true))
            Me.columncodigoSucursal.AllowDBNull = false
            Me.columncodigoListaPromociones.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewSucursalesListasPromocionesDTRow() As SucursalesListasPromocionesDTRow
            Return CType(Me.NewRow,SucursalesListasPromocionesDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SucursalesListasPromocionesDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SucursalesListasPromocionesDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.SucursalesListasPromocionesDTRowChangedEvent) Is Nothing) Then
                RaiseEvent SucursalesListasPromocionesDTRowChanged(Me, New SucursalesListasPromocionesDTRowChangeEvent(CType(e.Row,SucursalesListasPromocionesDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.SucursalesListasPromocionesDTRowChangingEvent) Is Nothing) Then
                RaiseEvent SucursalesListasPromocionesDTRowChanging(Me, New SucursalesListasPromocionesDTRowChangeEvent(CType(e.Row,SucursalesListasPromocionesDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.SucursalesListasPromocionesDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent SucursalesListasPromocionesDTRowDeleted(Me, New SucursalesListasPromocionesDTRowChangeEvent(CType(e.Row,SucursalesListasPromocionesDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.SucursalesListasPromocionesDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent SucursalesListasPromocionesDTRowDeleting(Me, New SucursalesListasPromocionesDTRowChangeEvent(CType(e.Row,SucursalesListasPromocionesDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveSucursalesListasPromocionesDTRow(ByVal row As SucursalesListasPromocionesDTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As SucursalesDS = New SucursalesDS()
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
            attribute2.FixedValue = "SucursalesListasPromocionesDTDataTable"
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
    Partial Public Class ListadoClientesNadroDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columncodigoCliente As Global.System.Data.DataColumn
        
        Private columncodigoClienteNadro As Global.System.Data.DataColumn
        
        Private columnnombreCliente As Global.System.Data.DataColumn
        
        Private columnestatus As Global.System.Data.DataColumn
        
        Private columnestado As Global.System.Data.DataColumn
        
        Private columnZona As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ListadoClientesNadroDT"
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
        Public ReadOnly Property codigoClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoCliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoClienteNadroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoClienteNadro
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
        Public ReadOnly Property estadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnestado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ZonaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZona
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ListadoClientesNadroDTRow
            Get
                Return CType(Me.Rows(index),ListadoClientesNadroDTRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event ListadoClientesNadroDTRowChanging As ListadoClientesNadroDTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event ListadoClientesNadroDTRowChanged As ListadoClientesNadroDTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event ListadoClientesNadroDTRowDeleting As ListadoClientesNadroDTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event ListadoClientesNadroDTRowDeleted As ListadoClientesNadroDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddListadoClientesNadroDTRow(ByVal row As ListadoClientesNadroDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddListadoClientesNadroDTRow(ByVal codigoClienteNadro As String, ByVal nombreCliente As String, ByVal estatus As String, ByVal estado As String, ByVal Zona As String) As ListadoClientesNadroDTRow
            Dim rowListadoClientesNadroDTRow As ListadoClientesNadroDTRow = CType(Me.NewRow,ListadoClientesNadroDTRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, codigoClienteNadro, nombreCliente, estatus, estado, Zona}
            rowListadoClientesNadroDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowListadoClientesNadroDTRow)
            Return rowListadoClientesNadroDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBycodigoCliente(ByVal codigoCliente As Short) As ListadoClientesNadroDTRow
            Return CType(Me.Rows.Find(New Object() {codigoCliente}),ListadoClientesNadroDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ListadoClientesNadroDTDataTable = CType(MyBase.Clone,ListadoClientesNadroDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ListadoClientesNadroDTDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncodigoCliente = MyBase.Columns("codigoCliente")
            Me.columncodigoClienteNadro = MyBase.Columns("codigoClienteNadro")
            Me.columnnombreCliente = MyBase.Columns("nombreCliente")
            Me.columnestatus = MyBase.Columns("estatus")
            Me.columnestado = MyBase.Columns("estado")
            Me.columnZona = MyBase.Columns("Zona")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columncodigoCliente = New Global.System.Data.DataColumn("codigoCliente", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoCliente)
            Me.columncodigoClienteNadro = New Global.System.Data.DataColumn("codigoClienteNadro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoClienteNadro)
            Me.columnnombreCliente = New Global.System.Data.DataColumn("nombreCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnombreCliente)
            Me.columnestatus = New Global.System.Data.DataColumn("estatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnestatus)
            Me.columnestado = New Global.System.Data.DataColumn("estado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnestado)
            Me.columnZona = New Global.System.Data.DataColumn("Zona", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZona)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columncodigoCliente}, true))
            Me.columncodigoCliente.AutoIncrement = true
            Me.columncodigoCliente.AllowDBNull = false
            Me.columncodigoCliente.ReadOnly = true
            Me.columncodigoCliente.Unique = true
            Me.columncodigoClienteNadro.MaxLength = 9
            Me.columnnombreCliente.AllowDBNull = false
            Me.columnnombreCliente.MaxLength = 80
            Me.columnestatus.ReadOnly = true
            Me.columnestatus.MaxLength = 8
            Me.columnestado.AllowDBNull = false
            Me.columnestado.MaxLength = 40
            Me.columnZona.AllowDBNull = false
            Me.columnZona.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewListadoClientesNadroDTRow() As ListadoClientesNadroDTRow
            Return CType(Me.NewRow,ListadoClientesNadroDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ListadoClientesNadroDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ListadoClientesNadroDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ListadoClientesNadroDTRowChangedEvent) Is Nothing) Then
                RaiseEvent ListadoClientesNadroDTRowChanged(Me, New ListadoClientesNadroDTRowChangeEvent(CType(e.Row,ListadoClientesNadroDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ListadoClientesNadroDTRowChangingEvent) Is Nothing) Then
                RaiseEvent ListadoClientesNadroDTRowChanging(Me, New ListadoClientesNadroDTRowChangeEvent(CType(e.Row,ListadoClientesNadroDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ListadoClientesNadroDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent ListadoClientesNadroDTRowDeleted(Me, New ListadoClientesNadroDTRowChangeEvent(CType(e.Row,ListadoClientesNadroDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ListadoClientesNadroDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent ListadoClientesNadroDTRowDeleting(Me, New ListadoClientesNadroDTRowChangeEvent(CType(e.Row,ListadoClientesNadroDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveListadoClientesNadroDTRow(ByVal row As ListadoClientesNadroDTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As SucursalesDS = New SucursalesDS()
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
            attribute2.FixedValue = "ListadoClientesNadroDTDataTable"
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
    Partial Public Class SucursalesDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columncodigoSucursal As Global.System.Data.DataColumn
        
        Private columnnombreSucursal As Global.System.Data.DataColumn
        
        Private columnestatus As Global.System.Data.DataColumn
        
        Private columncodigoEmpresa As Global.System.Data.DataColumn
        
        Private columndireccion As Global.System.Data.DataColumn
        
        Private columncolonia As Global.System.Data.DataColumn
        
        Private columncodigoPostal As Global.System.Data.DataColumn
        
        Private columnciudad As Global.System.Data.DataColumn
        
        Private columnmunicipioDelegacion As Global.System.Data.DataColumn
        
        Private columnestado As Global.System.Data.DataColumn
        
        Private columntelefono As Global.System.Data.DataColumn
        
        Private columncodigoZona As Global.System.Data.DataColumn
        
        Private columncodigoPlaza As Global.System.Data.DataColumn
        
        Private columncodigoSubPlaza As Global.System.Data.DataColumn
        
        Private columnnombreServidor As Global.System.Data.DataColumn
        
        Private columnnombreBaseDatos As Global.System.Data.DataColumn
        
        Private columnusuarioSQL As Global.System.Data.DataColumn
        
        Private columnclaveSQL As Global.System.Data.DataColumn
        
        Private columncodigoTasaIVA As Global.System.Data.DataColumn
        
        Private columncodigoClienteNadro As Global.System.Data.DataColumn
        
        Private columnRFC As Global.System.Data.DataColumn
        
        Private columnexpedidoEnDireccion As Global.System.Data.DataColumn
        
        Private columnexpedidoEnColonia As Global.System.Data.DataColumn
        
        Private columnexpedidoEnCodigoPostal As Global.System.Data.DataColumn
        
        Private columnexpedidoEnCiudad As Global.System.Data.DataColumn
        
        Private columnexpedidoEnMunicipioDelegacion As Global.System.Data.DataColumn
        
        Private columnexpedidoEnEstado As Global.System.Data.DataColumn
        
        Private columnnombreComercial As Global.System.Data.DataColumn
        
        Private columncodigoPais As Global.System.Data.DataColumn
        
        Private columnnombrePais As Global.System.Data.DataColumn
        
        Private columncodigoEstado As Global.System.Data.DataColumn
        
        Private columncodigoMunicipio As Global.System.Data.DataColumn
        
        Private columnexpedidoCodigoPais As Global.System.Data.DataColumn
        
        Private columnexpedidoNombrePais As Global.System.Data.DataColumn
        
        Private columnexpedidoCodigoEstado As Global.System.Data.DataColumn
        
        Private columnexpedidoCodigoMunicipio As Global.System.Data.DataColumn
        
        Private columnrepetirDatos As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "SucursalesDT"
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
        Public ReadOnly Property codigoSucursalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoSucursal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nombreSucursalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnombreSucursal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property estatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnestatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoEmpresaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoEmpresa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property direccionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndireccion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property coloniaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncolonia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoPostalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoPostal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ciudadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnciudad
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property municipioDelegacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmunicipioDelegacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property estadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnestado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property telefonoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntelefono
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoZonaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoZona
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoPlazaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoPlaza
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoSubPlazaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoSubPlaza
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nombreServidorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnombreServidor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nombreBaseDatosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnombreBaseDatos
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property usuarioSQLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnusuarioSQL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property claveSQLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnclaveSQL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoTasaIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoTasaIVA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoClienteNadroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoClienteNadro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RFCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRFC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property expedidoEnDireccionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexpedidoEnDireccion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property expedidoEnColoniaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexpedidoEnColonia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property expedidoEnCodigoPostalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexpedidoEnCodigoPostal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property expedidoEnCiudadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexpedidoEnCiudad
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property expedidoEnMunicipioDelegacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexpedidoEnMunicipioDelegacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property expedidoEnEstadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexpedidoEnEstado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nombreComercialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnombreComercial
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoPaisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoPais
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nombrePaisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnombrePais
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoEstadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoEstado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoMunicipioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoMunicipio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property expedidoCodigoPaisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexpedidoCodigoPais
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property expedidoNombrePaisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexpedidoNombrePais
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property expedidoCodigoEstadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexpedidoCodigoEstado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property expedidoCodigoMunicipioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexpedidoCodigoMunicipio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property repetirDatosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrepetirDatos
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As SucursalesDTRow
            Get
                Return CType(Me.Rows(index),SucursalesDTRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event SucursalesDTRowChanging As SucursalesDTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event SucursalesDTRowChanged As SucursalesDTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event SucursalesDTRowDeleting As SucursalesDTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
        Public Event SucursalesDTRowDeleted As SucursalesDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddSucursalesDTRow(ByVal row As SucursalesDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddSucursalesDTRow( _
                    ByVal codigoSucursal As String,  _
                    ByVal nombreSucursal As String,  _
                    ByVal estatus As String,  _
                    ByVal codigoEmpresa As Short,  _
                    ByVal direccion As String,  _
                    ByVal colonia As String,  _
                    ByVal codigoPostal As String,  _
                    ByVal ciudad As String,  _
                    ByVal municipioDelegacion As String,  _
                    ByVal estado As String,  _
                    ByVal telefono As String,  _
                    ByVal codigoZona As Short,  _
                    ByVal codigoPlaza As Short,  _
                    ByVal codigoSubPlaza As Short,  _
                    ByVal nombreServidor As String,  _
                    ByVal nombreBaseDatos As String,  _
                    ByVal usuarioSQL As String,  _
                    ByVal claveSQL As String,  _
                    ByVal codigoTasaIVA As Short,  _
                    ByVal codigoClienteNadro As String,  _
                    ByVal RFC As String,  _
                    ByVal expedidoEnDireccion As String,  _
                    ByVal expedidoEnColonia As String,  _
                    ByVal expedidoEnCodigoPostal As String,  _
                    ByVal expedidoEnCiudad As String,  _
                    ByVal expedidoEnMunicipioDelegacion As String,  _
                    ByVal expedidoEnEstado As String,  _
                    ByVal nombreComercial As String,  _
                    ByVal codigoPais As String,  _
                    ByVal nombrePais As String,  _
                    ByVal codigoEstado As String,  _
                    ByVal codigoMunicipio As String,  _
                    ByVal expedidoCodigoPais As Integer,  _
                    ByVal expedidoNombrePais As String,  _
                    ByVal expedidoCodigoEstado As Integer,  _
                    ByVal expedidoCodigoMunicipio As String,  _
                    ByVal repetirDatos As Boolean) As SucursalesDTRow
            Dim rowSucursalesDTRow As SucursalesDTRow = CType(Me.NewRow,SucursalesDTRow)
            Dim columnValuesArray() As Object = New Object() {codigoSucursal, nombreSucursal, estatus, codigoEmpresa, direccion, colonia, codigoPostal, ciudad, municipioDelegacion, estado, telefono, codigoZona, codigoPlaza, codigoSubPlaza, nombreServidor, nombreBaseDatos, usuarioSQL, claveSQL, codigoTasaIVA, codigoClienteNadro, RFC, expedidoEnDireccion, expedidoEnColonia, expedidoEnCodigoPostal, expedidoEnCiudad, expedidoEnMunicipioDelegacion, expedidoEnEstado, nombreComercial, codigoPais, nombrePais, codigoEstado, codigoMunicipio, expedidoCodigoPais, expedidoNombrePais, expedidoCodigoEstado, expedidoCodigoMunicipio, repetirDatos}
            rowSucursalesDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSucursalesDTRow)
            Return rowSucursalesDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBycodigoSucursal(ByVal codigoSucursal As String) As SucursalesDTRow
            Return CType(Me.Rows.Find(New Object() {codigoSucursal}),SucursalesDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SucursalesDTDataTable = CType(MyBase.Clone,SucursalesDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SucursalesDTDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncodigoSucursal = MyBase.Columns("codigoSucursal")
            Me.columnnombreSucursal = MyBase.Columns("nombreSucursal")
            Me.columnestatus = MyBase.Columns("estatus")
            Me.columncodigoEmpresa = MyBase.Columns("codigoEmpresa")
            Me.columndireccion = MyBase.Columns("direccion")
            Me.columncolonia = MyBase.Columns("colonia")
            Me.columncodigoPostal = MyBase.Columns("codigoPostal")
            Me.columnciudad = MyBase.Columns("ciudad")
            Me.columnmunicipioDelegacion = MyBase.Columns("municipioDelegacion")
            Me.columnestado = MyBase.Columns("estado")
            Me.columntelefono = MyBase.Columns("telefono")
            Me.columncodigoZona = MyBase.Columns("codigoZona")
            Me.columncodigoPlaza = MyBase.Columns("codigoPlaza")
            Me.columncodigoSubPlaza = MyBase.Columns("codigoSubPlaza")
            Me.columnnombreServidor = MyBase.Columns("nombreServidor")
            Me.columnnombreBaseDatos = MyBase.Columns("nombreBaseDatos")
            Me.columnusuarioSQL = MyBase.Columns("usuarioSQL")
            Me.columnclaveSQL = MyBase.Columns("claveSQL")
            Me.columncodigoTasaIVA = MyBase.Columns("codigoTasaIVA")
            Me.columncodigoClienteNadro = MyBase.Columns("codigoClienteNadro")
            Me.columnRFC = MyBase.Columns("RFC")
            Me.columnexpedidoEnDireccion = MyBase.Columns("expedidoEnDireccion")
            Me.columnexpedidoEnColonia = MyBase.Columns("expedidoEnColonia")
            Me.columnexpedidoEnCodigoPostal = MyBase.Columns("expedidoEnCodigoPostal")
            Me.columnexpedidoEnCiudad = MyBase.Columns("expedidoEnCiudad")
            Me.columnexpedidoEnMunicipioDelegacion = MyBase.Columns("expedidoEnMunicipioDelegacion")
            Me.columnexpedidoEnEstado = MyBase.Columns("expedidoEnEstado")
            Me.columnnombreComercial = MyBase.Columns("nombreComercial")
            Me.columncodigoPais = MyBase.Columns("codigoPais")
            Me.columnnombrePais = MyBase.Columns("nombrePais")
            Me.columncodigoEstado = MyBase.Columns("codigoEstado")
            Me.columncodigoMunicipio = MyBase.Columns("codigoMunicipio")
            Me.columnexpedidoCodigoPais = MyBase.Columns("expedidoCodigoPais")
            Me.columnexpedidoNombrePais = MyBase.Columns("expedidoNombrePais")
            Me.columnexpedidoCodigoEstado = MyBase.Columns("expedidoCodigoEstado")
            Me.columnexpedidoCodigoMunicipio = MyBase.Columns("expedidoCodigoMunicipio")
            Me.columnrepetirDatos = MyBase.Columns("repetirDatos")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columncodigoSucursal = New Global.System.Data.DataColumn("codigoSucursal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoSucursal)
            Me.columnnombreSucursal = New Global.System.Data.DataColumn("nombreSucursal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnombreSucursal)
            Me.columnestatus = New Global.System.Data.DataColumn("estatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnestatus)
            Me.columncodigoEmpresa = New Global.System.Data.DataColumn("codigoEmpresa", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoEmpresa)
            Me.columndireccion = New Global.System.Data.DataColumn("direccion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndireccion)
            Me.columncolonia = New Global.System.Data.DataColumn("colonia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncolonia)
            Me.columncodigoPostal = New Global.System.Data.DataColumn("codigoPostal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoPostal)
            Me.columnciudad = New Global.System.Data.DataColumn("ciudad", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnciudad)
            Me.columnmunicipioDelegacion = New Global.System.Data.DataColumn("municipioDelegacion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmunicipioDelegacion)
            Me.columnestado = New Global.System.Data.DataColumn("estado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnestado)
            Me.columntelefono = New Global.System.Data.DataColumn("telefono", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntelefono)
            Me.columncodigoZona = New Global.System.Data.DataColumn("codigoZona", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoZona)
            Me.columncodigoPlaza = New Global.System.Data.DataColumn("codigoPlaza", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoPlaza)
            Me.columncodigoSubPlaza = New Global.System.Data.DataColumn("codigoSubPlaza", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoSubPlaza)
            Me.columnnombreServidor = New Global.System.Data.DataColumn("nombreServidor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnombreServidor)
            Me.columnnombreBaseDatos = New Global.System.Data.DataColumn("nombreBaseDatos", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnombreBaseDatos)
            Me.columnusuarioSQL = New Global.System.Data.DataColumn("usuarioSQL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnusuarioSQL)
            Me.columnclaveSQL = New Global.System.Data.DataColumn("claveSQL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnclaveSQL)
            Me.columncodigoTasaIVA = New Global.System.Data.DataColumn("codigoTasaIVA", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoTasaIVA)
            Me.columncodigoClienteNadro = New Global.System.Data.DataColumn("codigoClienteNadro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoClienteNadro)
            Me.columnRFC = New Global.System.Data.DataColumn("RFC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRFC)
            Me.columnexpedidoEnDireccion = New Global.System.Data.DataColumn("expedidoEnDireccion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexpedidoEnDireccion)
            Me.columnexpedidoEnColonia = New Global.System.Data.DataColumn("expedidoEnColonia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexpedidoEnColonia)
            Me.columnexpedidoEnCodigoPostal = New Global.System.Data.DataColumn("expedidoEnCodigoPostal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexpedidoEnCodigoPostal)
            Me.columnexpedidoEnCiudad = New Global.System.Data.DataColumn("expedidoEnCiudad", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexpedidoEnCiudad)
            Me.columnexpedidoEnMunicipioDelegacion = New Global.System.Data.DataColumn("expedidoEnMunicipioDelegacion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexpedidoEnMunicipioDelegacion)
            Me.columnexpedidoEnEstado = New Global.System.Data.DataColumn("expedidoEnEstado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexpedidoEnEstado)
            Me.columnnombreComercial = New Global.System.Data.DataColumn("nombreComercial", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnombreComercial)
            Me.columncodigoPais = New Global.System.Data.DataColumn("codigoPais", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoPais)
            Me.columnnombrePais = New Global.System.Data.DataColumn("nombrePais", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnombrePais)
            Me.columncodigoEstado = New Global.System.Data.DataColumn("codigoEstado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoEstado)
            Me.columncodigoMunicipio = New Global.System.Data.DataColumn("codigoMunicipio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoMunicipio)
            Me.columnexpedidoCodigoPais = New Global.System.Data.DataColumn("expedidoCodigoPais", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexpedidoCodigoPais)
            Me.columnexpedidoNombrePais = New Global.System.Data.DataColumn("expedidoNombrePais", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexpedidoNombrePais)
            Me.columnexpedidoCodigoEstado = New Global.System.Data.DataColumn("expedidoCodigoEstado", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexpedidoCodigoEstado)
            Me.columnexpedidoCodigoMunicipio = New Global.System.Data.DataColumn("expedidoCodigoMunicipio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexpedidoCodigoMunicipio)
            Me.columnrepetirDatos = New Global.System.Data.DataColumn("repetirDatos", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrepetirDatos)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("SucursalesDTKey1", New Global.System.Data.DataColumn() {Me.columncodigoSucursal}, true))
            Me.columncodigoSucursal.AllowDBNull = false
            Me.columncodigoSucursal.Unique = true
            Me.columnnombreSucursal.AllowDBNull = false
            Me.columnnombreSucursal.DefaultValue = CType(" ",String)
            Me.columnnombreSucursal.MaxLength = 80
            Me.columnestatus.AllowDBNull = false
            Me.columnestatus.DefaultValue = CType(" ",String)
            Me.columnestatus.MaxLength = 1
            Me.columncodigoEmpresa.AllowDBNull = false
            Me.columncodigoEmpresa.DefaultValue = CType(0,Short)
            Me.columndireccion.AllowDBNull = false
            Me.columndireccion.DefaultValue = CType(" ",String)
            Me.columndireccion.MaxLength = 80
            Me.columncolonia.AllowDBNull = false
            Me.columncolonia.DefaultValue = CType(" ",String)
            Me.columncolonia.MaxLength = 40
            Me.columncodigoPostal.DefaultValue = CType(" ",String)
            Me.columncodigoPostal.MaxLength = 6
            Me.columnciudad.AllowDBNull = false
            Me.columnciudad.DefaultValue = CType(" ",String)
            Me.columnciudad.MaxLength = 40
            Me.columnmunicipioDelegacion.DefaultValue = CType(" ",String)
            Me.columnmunicipioDelegacion.MaxLength = 40
            Me.columnestado.AllowDBNull = false
            Me.columnestado.DefaultValue = CType(" ",String)
            Me.columnestado.MaxLength = 40
            Me.columntelefono.AllowDBNull = false
            Me.columntelefono.DefaultValue = CType(" ",String)
            Me.columntelefono.MaxLength = 40
            Me.columncodigoZona.DefaultValue = CType(0,Short)
            Me.columncodigoPlaza.DefaultValue = CType(0,Short)
            Me.columncodigoSubPlaza.DefaultValue = CType(0,Short)
            Me.columnnombreServidor.DefaultValue = CType(" ",String)
            Me.columnnombreServidor.MaxLength = 50
            Me.columnnombreBaseDatos.DefaultValue = CType(" ",String)
            Me.columnnombreBaseDatos.MaxLength = 50
            Me.columnusuarioSQL.DefaultValue = CType(" ",String)
            Me.columnusuarioSQL.MaxLength = 30
            Me.columnclaveSQL.DefaultValue = CType(" ",String)
            Me.columnclaveSQL.MaxLength = 50
            Me.columnexpedidoEnDireccion.Caption = "Column1"
            Me.columnexpedidoEnDireccion.MaxLength = 80
            Me.columnexpedidoEnColonia.Caption = "Column1"
            Me.columnexpedidoEnColonia.MaxLength = 40
            Me.columnexpedidoEnCodigoPostal.Caption = "Column1"
            Me.columnexpedidoEnCodigoPostal.MaxLength = 6
            Me.columnexpedidoEnCiudad.Caption = "Column1"
            Me.columnexpedidoEnCiudad.MaxLength = 40
            Me.columnexpedidoEnMunicipioDelegacion.Caption = "Column1"
            Me.columnexpedidoEnMunicipioDelegacion.MaxLength = 40
            Me.columnexpedidoEnEstado.MaxLength = 40
            Me.columnnombreComercial.Caption = "DataColumn1"
            Me.columncodigoPais.Caption = "DataColumn1"
            Me.columncodigoEstado.Caption = "DataColumn1"
            Me.columnexpedidoCodigoPais.Caption = "DataColumn1"
            Me.columnexpedidoNombrePais.Caption = "DataColumn1"
            Me.columnexpedidoCodigoEstado.Caption = "DataColumn1"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewSucursalesDTRow() As SucursalesDTRow
            Return CType(Me.NewRow,SucursalesDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SucursalesDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SucursalesDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.SucursalesDTRowChangedEvent) Is Nothing) Then
                RaiseEvent SucursalesDTRowChanged(Me, New SucursalesDTRowChangeEvent(CType(e.Row,SucursalesDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.SucursalesDTRowChangingEvent) Is Nothing) Then
                RaiseEvent SucursalesDTRowChanging(Me, New SucursalesDTRowChangeEvent(CType(e.Row,SucursalesDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.SucursalesDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent SucursalesDTRowDeleted(Me, New SucursalesDTRowChangeEvent(CType(e.Row,SucursalesDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.SucursalesDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent SucursalesDTRowDeleting(Me, New SucursalesDTRowChangeEvent(CType(e.Row,SucursalesDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveSucursalesDTRow(ByVal row As SucursalesDTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As SucursalesDS = New SucursalesDS()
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
            attribute2.FixedValue = "SucursalesDTDataTable"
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
    Partial Public Class SucursalesListasDescuentosDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableSucursalesListasDescuentosDT As SucursalesListasDescuentosDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSucursalesListasDescuentosDT = CType(Me.Table,SucursalesListasDescuentosDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoSucursal() As Short
            Get
                Return CType(Me(Me.tableSucursalesListasDescuentosDT.codigoSucursalColumn),Short)
            End Get
            Set
                Me(Me.tableSucursalesListasDescuentosDT.codigoSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoListaDescuentos() As Short
            Get
                Return CType(Me(Me.tableSucursalesListasDescuentosDT.codigoListaDescuentosColumn),Short)
            End Get
            Set
                Me(Me.tableSucursalesListasDescuentosDT.codigoListaDescuentosColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class SucursalesListasPreciosDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableSucursalesListasPreciosDT As SucursalesListasPreciosDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSucursalesListasPreciosDT = CType(Me.Table,SucursalesListasPreciosDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoSucursal() As Short
            Get
                Return CType(Me(Me.tableSucursalesListasPreciosDT.codigoSucursalColumn),Short)
            End Get
            Set
                Me(Me.tableSucursalesListasPreciosDT.codigoSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoListaPrecios() As Short
            Get
                Return CType(Me(Me.tableSucursalesListasPreciosDT.codigoListaPreciosColumn),Short)
            End Get
            Set
                Me(Me.tableSucursalesListasPreciosDT.codigoListaPreciosColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class SucursalesListasPromocionesDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableSucursalesListasPromocionesDT As SucursalesListasPromocionesDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSucursalesListasPromocionesDT = CType(Me.Table,SucursalesListasPromocionesDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoSucursal() As Short
            Get
                Return CType(Me(Me.tableSucursalesListasPromocionesDT.codigoSucursalColumn),Short)
            End Get
            Set
                Me(Me.tableSucursalesListasPromocionesDT.codigoSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoListaPromociones() As Short
            Get
                Return CType(Me(Me.tableSucursalesListasPromocionesDT.codigoListaPromocionesColumn),Short)
            End Get
            Set
                Me(Me.tableSucursalesListasPromocionesDT.codigoListaPromocionesColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ListadoClientesNadroDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableListadoClientesNadroDT As ListadoClientesNadroDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableListadoClientesNadroDT = CType(Me.Table,ListadoClientesNadroDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoCliente() As Short
            Get
                Return CType(Me(Me.tableListadoClientesNadroDT.codigoClienteColumn),Short)
            End Get
            Set
                Me(Me.tableListadoClientesNadroDT.codigoClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoClienteNadro() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoClientesNadroDT.codigoClienteNadroColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoClienteNadro' in table 'ListadoClientesNadroDT' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoClientesNadroDT.codigoClienteNadroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nombreCliente() As String
            Get
                Return CType(Me(Me.tableListadoClientesNadroDT.nombreClienteColumn),String)
            End Get
            Set
                Me(Me.tableListadoClientesNadroDT.nombreClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property estatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoClientesNadroDT.estatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'estatus' in table 'ListadoClientesNadroDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoClientesNadroDT.estatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property estado() As String
            Get
                Return CType(Me(Me.tableListadoClientesNadroDT.estadoColumn),String)
            End Get
            Set
                Me(Me.tableListadoClientesNadroDT.estadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Zona() As String
            Get
                Return CType(Me(Me.tableListadoClientesNadroDT.ZonaColumn),String)
            End Get
            Set
                Me(Me.tableListadoClientesNadroDT.ZonaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoClienteNadroNull() As Boolean
            Return Me.IsNull(Me.tableListadoClientesNadroDT.codigoClienteNadroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoClienteNadroNull()
            Me(Me.tableListadoClientesNadroDT.codigoClienteNadroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsestatusNull() As Boolean
            Return Me.IsNull(Me.tableListadoClientesNadroDT.estatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetestatusNull()
            Me(Me.tableListadoClientesNadroDT.estatusColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class SucursalesDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableSucursalesDT As SucursalesDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSucursalesDT = CType(Me.Table,SucursalesDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoSucursal() As String
            Get
                Return CType(Me(Me.tableSucursalesDT.codigoSucursalColumn),String)
            End Get
            Set
                Me(Me.tableSucursalesDT.codigoSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nombreSucursal() As String
            Get
                Return CType(Me(Me.tableSucursalesDT.nombreSucursalColumn),String)
            End Get
            Set
                Me(Me.tableSucursalesDT.nombreSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property estatus() As String
            Get
                Return CType(Me(Me.tableSucursalesDT.estatusColumn),String)
            End Get
            Set
                Me(Me.tableSucursalesDT.estatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoEmpresa() As Short
            Get
                Return CType(Me(Me.tableSucursalesDT.codigoEmpresaColumn),Short)
            End Get
            Set
                Me(Me.tableSucursalesDT.codigoEmpresaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property direccion() As String
            Get
                Return CType(Me(Me.tableSucursalesDT.direccionColumn),String)
            End Get
            Set
                Me(Me.tableSucursalesDT.direccionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property colonia() As String
            Get
                Return CType(Me(Me.tableSucursalesDT.coloniaColumn),String)
            End Get
            Set
                Me(Me.tableSucursalesDT.coloniaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoPostal() As String
            Get
                Try 
                    Return CType(Me(Me.tableSucursalesDT.codigoPostalColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoPostal' in table 'SucursalesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSucursalesDT.codigoPostalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ciudad() As String
            Get
                Return CType(Me(Me.tableSucursalesDT.ciudadColumn),String)
            End Get
            Set
                Me(Me.tableSucursalesDT.ciudadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property municipioDelegacion() As String
            Get
                Try 
                    Return CType(Me(Me.tableSucursalesDT.municipioDelegacionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'municipioDelegacion' in table 'SucursalesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSucursalesDT.municipioDelegacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property estado() As String
            Get
                Return CType(Me(Me.tableSucursalesDT.estadoColumn),String)
            End Get
            Set
                Me(Me.tableSucursalesDT.estadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property telefono() As String
            Get
                Return CType(Me(Me.tableSucursalesDT.telefonoColumn),String)
            End Get
            Set
                Me(Me.tableSucursalesDT.telefonoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoZona() As Short
            Get
                Try 
                    Return CType(Me(Me.tableSucursalesDT.codigoZonaColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoZona' in table 'SucursalesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSucursalesDT.codigoZonaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoPlaza() As Short
            Get
                Try 
                    Return CType(Me(Me.tableSucursalesDT.codigoPlazaColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoPlaza' in table 'SucursalesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSucursalesDT.codigoPlazaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoSubPlaza() As Short
            Get
                Try 
                    Return CType(Me(Me.tableSucursalesDT.codigoSubPlazaColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoSubPlaza' in table 'SucursalesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSucursalesDT.codigoSubPlazaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nombreServidor() As String
            Get
                Try 
                    Return CType(Me(Me.tableSucursalesDT.nombreServidorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nombreServidor' in table 'SucursalesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSucursalesDT.nombreServidorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nombreBaseDatos() As String
            Get
                Try 
                    Return CType(Me(Me.tableSucursalesDT.nombreBaseDatosColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nombreBaseDatos' in table 'SucursalesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSucursalesDT.nombreBaseDatosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property usuarioSQL() As String
            Get
                Try 
                    Return CType(Me(Me.tableSucursalesDT.usuarioSQLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'usuarioSQL' in table 'SucursalesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSucursalesDT.usuarioSQLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property claveSQL() As String
            Get
                Try 
                    Return CType(Me(Me.tableSucursalesDT.claveSQLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'claveSQL' in table 'SucursalesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSucursalesDT.claveSQLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoTasaIVA() As Short
            Get
                Try 
                    Return CType(Me(Me.tableSucursalesDT.codigoTasaIVAColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoTasaIVA' in table 'SucursalesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSucursalesDT.codigoTasaIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoClienteNadro() As String
            Get
                Try 
                    Return CType(Me(Me.tableSucursalesDT.codigoClienteNadroColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoClienteNadro' in table 'SucursalesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSucursalesDT.codigoClienteNadroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RFC() As String
            Get
                Try 
                    Return CType(Me(Me.tableSucursalesDT.RFCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RFC' in table 'SucursalesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSucursalesDT.RFCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expedidoEnDireccion() As String
            Get
                Try 
                    Return CType(Me(Me.tableSucursalesDT.expedidoEnDireccionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'expedidoEnDireccion' in table 'SucursalesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSucursalesDT.expedidoEnDireccionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expedidoEnColonia() As String
            Get
                Try 
                    Return CType(Me(Me.tableSucursalesDT.expedidoEnColoniaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'expedidoEnColonia' in table 'SucursalesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSucursalesDT.expedidoEnColoniaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expedidoEnCodigoPostal() As String
            Get
                Try 
                    Return CType(Me(Me.tableSucursalesDT.expedidoEnCodigoPostalColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'expedidoEnCodigoPostal' in table 'SucursalesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSucursalesDT.expedidoEnCodigoPostalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expedidoEnCiudad() As String
            Get
                Try 
                    Return CType(Me(Me.tableSucursalesDT.expedidoEnCiudadColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'expedidoEnCiudad' in table 'SucursalesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSucursalesDT.expedidoEnCiudadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expedidoEnMunicipioDelegacion() As String
            Get
                Try 
                    Return CType(Me(Me.tableSucursalesDT.expedidoEnMunicipioDelegacionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'expedidoEnMunicipioDelegacion' in table 'SucursalesDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableSucursalesDT.expedidoEnMunicipioDelegacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expedidoEnEstado() As String
            Get
                Try 
                    Return CType(Me(Me.tableSucursalesDT.expedidoEnEstadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'expedidoEnEstado' in table 'SucursalesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSucursalesDT.expedidoEnEstadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nombreComercial() As String
            Get
                Try 
                    Return CType(Me(Me.tableSucursalesDT.nombreComercialColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nombreComercial' in table 'SucursalesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSucursalesDT.nombreComercialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoPais() As String
            Get
                Try 
                    Return CType(Me(Me.tableSucursalesDT.codigoPaisColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoPais' in table 'SucursalesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSucursalesDT.codigoPaisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nombrePais() As String
            Get
                Try 
                    Return CType(Me(Me.tableSucursalesDT.nombrePaisColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nombrePais' in table 'SucursalesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSucursalesDT.nombrePaisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoEstado() As String
            Get
                Try 
                    Return CType(Me(Me.tableSucursalesDT.codigoEstadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoEstado' in table 'SucursalesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSucursalesDT.codigoEstadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoMunicipio() As String
            Get
                Try 
                    Return CType(Me(Me.tableSucursalesDT.codigoMunicipioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoMunicipio' in table 'SucursalesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSucursalesDT.codigoMunicipioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expedidoCodigoPais() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSucursalesDT.expedidoCodigoPaisColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'expedidoCodigoPais' in table 'SucursalesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSucursalesDT.expedidoCodigoPaisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expedidoNombrePais() As String
            Get
                Try 
                    Return CType(Me(Me.tableSucursalesDT.expedidoNombrePaisColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'expedidoNombrePais' in table 'SucursalesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSucursalesDT.expedidoNombrePaisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expedidoCodigoEstado() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSucursalesDT.expedidoCodigoEstadoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'expedidoCodigoEstado' in table 'SucursalesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSucursalesDT.expedidoCodigoEstadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property expedidoCodigoMunicipio() As String
            Get
                Try 
                    Return CType(Me(Me.tableSucursalesDT.expedidoCodigoMunicipioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'expedidoCodigoMunicipio' in table 'SucursalesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSucursalesDT.expedidoCodigoMunicipioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property repetirDatos() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableSucursalesDT.repetirDatosColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'repetirDatos' in table 'SucursalesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSucursalesDT.repetirDatosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoPostalNull() As Boolean
            Return Me.IsNull(Me.tableSucursalesDT.codigoPostalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoPostalNull()
            Me(Me.tableSucursalesDT.codigoPostalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmunicipioDelegacionNull() As Boolean
            Return Me.IsNull(Me.tableSucursalesDT.municipioDelegacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmunicipioDelegacionNull()
            Me(Me.tableSucursalesDT.municipioDelegacionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoZonaNull() As Boolean
            Return Me.IsNull(Me.tableSucursalesDT.codigoZonaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoZonaNull()
            Me(Me.tableSucursalesDT.codigoZonaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoPlazaNull() As Boolean
            Return Me.IsNull(Me.tableSucursalesDT.codigoPlazaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoPlazaNull()
            Me(Me.tableSucursalesDT.codigoPlazaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoSubPlazaNull() As Boolean
            Return Me.IsNull(Me.tableSucursalesDT.codigoSubPlazaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoSubPlazaNull()
            Me(Me.tableSucursalesDT.codigoSubPlazaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnombreServidorNull() As Boolean
            Return Me.IsNull(Me.tableSucursalesDT.nombreServidorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnombreServidorNull()
            Me(Me.tableSucursalesDT.nombreServidorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnombreBaseDatosNull() As Boolean
            Return Me.IsNull(Me.tableSucursalesDT.nombreBaseDatosColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnombreBaseDatosNull()
            Me(Me.tableSucursalesDT.nombreBaseDatosColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsusuarioSQLNull() As Boolean
            Return Me.IsNull(Me.tableSucursalesDT.usuarioSQLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetusuarioSQLNull()
            Me(Me.tableSucursalesDT.usuarioSQLColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsclaveSQLNull() As Boolean
            Return Me.IsNull(Me.tableSucursalesDT.claveSQLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetclaveSQLNull()
            Me(Me.tableSucursalesDT.claveSQLColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoTasaIVANull() As Boolean
            Return Me.IsNull(Me.tableSucursalesDT.codigoTasaIVAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoTasaIVANull()
            Me(Me.tableSucursalesDT.codigoTasaIVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoClienteNadroNull() As Boolean
            Return Me.IsNull(Me.tableSucursalesDT.codigoClienteNadroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoClienteNadroNull()
            Me(Me.tableSucursalesDT.codigoClienteNadroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRFCNull() As Boolean
            Return Me.IsNull(Me.tableSucursalesDT.RFCColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRFCNull()
            Me(Me.tableSucursalesDT.RFCColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpedidoEnDireccionNull() As Boolean
            Return Me.IsNull(Me.tableSucursalesDT.expedidoEnDireccionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpedidoEnDireccionNull()
            Me(Me.tableSucursalesDT.expedidoEnDireccionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpedidoEnColoniaNull() As Boolean
            Return Me.IsNull(Me.tableSucursalesDT.expedidoEnColoniaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpedidoEnColoniaNull()
            Me(Me.tableSucursalesDT.expedidoEnColoniaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpedidoEnCodigoPostalNull() As Boolean
            Return Me.IsNull(Me.tableSucursalesDT.expedidoEnCodigoPostalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpedidoEnCodigoPostalNull()
            Me(Me.tableSucursalesDT.expedidoEnCodigoPostalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpedidoEnCiudadNull() As Boolean
            Return Me.IsNull(Me.tableSucursalesDT.expedidoEnCiudadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpedidoEnCiudadNull()
            Me(Me.tableSucursalesDT.expedidoEnCiudadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpedidoEnMunicipioDelegacionNull() As Boolean
            Return Me.IsNull(Me.tableSucursalesDT.expedidoEnMunicipioDelegacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpedidoEnMunicipioDelegacionNull()
            Me(Me.tableSucursalesDT.expedidoEnMunicipioDelegacionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpedidoEnEstadoNull() As Boolean
            Return Me.IsNull(Me.tableSucursalesDT.expedidoEnEstadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpedidoEnEstadoNull()
            Me(Me.tableSucursalesDT.expedidoEnEstadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnombreComercialNull() As Boolean
            Return Me.IsNull(Me.tableSucursalesDT.nombreComercialColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnombreComercialNull()
            Me(Me.tableSucursalesDT.nombreComercialColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoPaisNull() As Boolean
            Return Me.IsNull(Me.tableSucursalesDT.codigoPaisColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoPaisNull()
            Me(Me.tableSucursalesDT.codigoPaisColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnombrePaisNull() As Boolean
            Return Me.IsNull(Me.tableSucursalesDT.nombrePaisColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnombrePaisNull()
            Me(Me.tableSucursalesDT.nombrePaisColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoEstadoNull() As Boolean
            Return Me.IsNull(Me.tableSucursalesDT.codigoEstadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoEstadoNull()
            Me(Me.tableSucursalesDT.codigoEstadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoMunicipioNull() As Boolean
            Return Me.IsNull(Me.tableSucursalesDT.codigoMunicipioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoMunicipioNull()
            Me(Me.tableSucursalesDT.codigoMunicipioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpedidoCodigoPaisNull() As Boolean
            Return Me.IsNull(Me.tableSucursalesDT.expedidoCodigoPaisColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpedidoCodigoPaisNull()
            Me(Me.tableSucursalesDT.expedidoCodigoPaisColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpedidoNombrePaisNull() As Boolean
            Return Me.IsNull(Me.tableSucursalesDT.expedidoNombrePaisColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpedidoNombrePaisNull()
            Me(Me.tableSucursalesDT.expedidoNombrePaisColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpedidoCodigoEstadoNull() As Boolean
            Return Me.IsNull(Me.tableSucursalesDT.expedidoCodigoEstadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpedidoCodigoEstadoNull()
            Me(Me.tableSucursalesDT.expedidoCodigoEstadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexpedidoCodigoMunicipioNull() As Boolean
            Return Me.IsNull(Me.tableSucursalesDT.expedidoCodigoMunicipioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexpedidoCodigoMunicipioNull()
            Me(Me.tableSucursalesDT.expedidoCodigoMunicipioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsrepetirDatosNull() As Boolean
            Return Me.IsNull(Me.tableSucursalesDT.repetirDatosColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetrepetirDatosNull()
            Me(Me.tableSucursalesDT.repetirDatosColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SucursalesListasDescuentosDTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As SucursalesListasDescuentosDTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As SucursalesListasDescuentosDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As SucursalesListasDescuentosDTRow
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
    Public Class SucursalesListasPreciosDTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As SucursalesListasPreciosDTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As SucursalesListasPreciosDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As SucursalesListasPreciosDTRow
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
    Public Class SucursalesListasPromocionesDTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As SucursalesListasPromocionesDTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As SucursalesListasPromocionesDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As SucursalesListasPromocionesDTRow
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
    Public Class ListadoClientesNadroDTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ListadoClientesNadroDTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ListadoClientesNadroDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ListadoClientesNadroDTRow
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
    Public Class SucursalesDTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As SucursalesDTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As SucursalesDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As SucursalesDTRow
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
