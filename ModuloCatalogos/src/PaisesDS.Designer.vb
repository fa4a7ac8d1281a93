'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(), _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
 Global.System.ComponentModel.ToolboxItem(True), _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"), _
 Global.System.Xml.Serialization.XmlRootAttribute("PaisesDS"), _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"), _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
Public Class PaisesDS
    Inherits Global.System.Data.DataSet

    Private tablePaisesDT As PaisesDTDataTable

    Private tableEstadosDT As EstadosDTDataTable

    Private tableMunicipiosDT As MunicipiosDTDataTable

    Private tableColoniasCPDT As ColoniasCPDTDataTable

    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit()
    End Sub
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, False)
        If (Me.IsBinarySerialized(info, context) = True) Then
            Me.InitVars(False)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("PaisesDT")) Is Nothing) Then
                MyBase.Tables.Add(New PaisesDTDataTable(ds.Tables("PaisesDT")))
            End If
            If (Not (ds.Tables("EstadosDT")) Is Nothing) Then
                MyBase.Tables.Add(New EstadosDTDataTable(ds.Tables("EstadosDT")))
            End If
            If (Not (ds.Tables("MunicipiosDT")) Is Nothing) Then
                MyBase.Tables.Add(New MunicipiosDTDataTable(ds.Tables("MunicipiosDT")))
            End If
            If (Not (ds.Tables("ColoniasCPDT")) Is Nothing) Then
                MyBase.Tables.Add(New ColoniasCPDTDataTable(ds.Tables("ColoniasCPDT")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility( _
     Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property PaisesDT() As PaisesDTDataTable
        Get
            Return Me.tablePaisesDT
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility( _
     Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property EstadosDT() As EstadosDTDataTable
        Get
            Return Me.tableEstadosDT
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility( _
     Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property MunicipiosDT() As MunicipiosDTDataTable
        Get
            Return Me.tableMunicipiosDT
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility( _
     Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ColoniasCPDT() As ColoniasCPDTDataTable
        Get
            Return Me.tableColoniasCPDT
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.BrowsableAttribute(True), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set(ByVal value As Global.System.Data.SchemaSerializationMode)
            Me._schemaSerializationMode = value
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As PaisesDS = CType(MyBase.Clone, PaisesDS)
        cln.InitVars()
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset()
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("PaisesDT")) Is Nothing) Then
                MyBase.Tables.Add(New PaisesDTDataTable(ds.Tables("PaisesDT")))
            End If
            If (Not (ds.Tables("EstadosDT")) Is Nothing) Then
                MyBase.Tables.Add(New EstadosDTDataTable(ds.Tables("EstadosDT")))
            End If
            If (Not (ds.Tables("MunicipiosDT")) Is Nothing) Then
                MyBase.Tables.Add(New MunicipiosDTDataTable(ds.Tables("MunicipiosDT")))
            End If
            If (Not (ds.Tables("ColoniasCPDT")) Is Nothing) Then
                MyBase.Tables.Add(New ColoniasCPDTDataTable(ds.Tables("ColoniasCPDT")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXml(reader)
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars()
        Me.InitVars(True)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tablePaisesDT = CType(MyBase.Tables("PaisesDT"), PaisesDTDataTable)
        If (initTable = True) Then
            If (Not (Me.tablePaisesDT) Is Nothing) Then
                Me.tablePaisesDT.InitVars()
            End If
        End If
        Me.tableEstadosDT = CType(MyBase.Tables("EstadosDT"), EstadosDTDataTable)
        If (initTable = True) Then
            If (Not (Me.tableEstadosDT) Is Nothing) Then
                Me.tableEstadosDT.InitVars()
            End If
        End If
        Me.tableMunicipiosDT = CType(MyBase.Tables("MunicipiosDT"), MunicipiosDTDataTable)
        If (initTable = True) Then
            If (Not (Me.tableMunicipiosDT) Is Nothing) Then
                Me.tableMunicipiosDT.InitVars()
            End If
        End If
        Me.tableColoniasCPDT = CType(MyBase.Tables("ColoniasCPDT"), ColoniasCPDTDataTable)
        If (initTable = True) Then
            If (Not (Me.tableColoniasCPDT) Is Nothing) Then
                Me.tableColoniasCPDT.InitVars()
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub InitClass()
        Me.DataSetName = "PaisesDS"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/PaisesDS.xsd"
        Me.EnforceConstraints = True
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tablePaisesDT = New PaisesDTDataTable()
        MyBase.Tables.Add(Me.tablePaisesDT)
        Me.tableEstadosDT = New EstadosDTDataTable()
        MyBase.Tables.Add(Me.tableEstadosDT)
        Me.tableMunicipiosDT = New MunicipiosDTDataTable()
        MyBase.Tables.Add(Me.tableMunicipiosDT)
        Me.tableColoniasCPDT = New ColoniasCPDTDataTable()
        MyBase.Tables.Add(Me.tableColoniasCPDT)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializePaisesDT() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeEstadosDT() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeMunicipiosDT() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeColoniasCPDT() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As PaisesDS = New PaisesDS()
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
                    schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0

                        Do While ((s1.Position <> s1.Length) _
                                    AndAlso (s1.ReadByte = s2.ReadByte))


                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If

                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close()
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close()
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function

    Public Delegate Sub ColoniasCPDTRowChangeEventHandler(ByVal sender As Object, ByVal e As ColoniasCPDTRowChangeEvent)

    Public Delegate Sub EstadosDTRowChangeEventHandler(ByVal sender As Object, ByVal e As EstadosDTRowChangeEvent)

    Public Delegate Sub MunicipiosDTRowChangeEventHandler(ByVal sender As Object, ByVal e As MunicipiosDTRowChangeEvent)

    Public Delegate Sub PaisesDTRowChangeEventHandler(ByVal sender As Object, ByVal e As PaisesDTRowChangeEvent)

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Public Class PaisesDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columncodigoPais As Global.System.Data.DataColumn

        Private columnnombrePais As Global.System.Data.DataColumn
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "PaisesDT"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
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
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property codigoPaisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoPais
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property nombrePaisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnombrePais
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As PaisesDTRow
            Get
                Return CType(Me.Rows(index), PaisesDTRow)
            End Get
        End Property
        Public Event PaisesDTRowChanging As PaisesDTRowChangeEventHandler
        Public Event PaisesDTRowChanged As PaisesDTRowChangeEventHandler
        Public Event PaisesDTRowDeleting As PaisesDTRowChangeEventHandler
        Public Event PaisesDTRowDeleted As PaisesDTRowChangeEventHandler
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddPaisesDTRow(ByVal row As PaisesDTRow)
            Me.Rows.Add(row)
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddPaisesDTRow(ByVal codigoPais As Integer, ByVal nombrePais As String) As PaisesDTRow
            Dim rowPaisesDTRow As PaisesDTRow = CType(Me.NewRow, PaisesDTRow)
            Dim columnValuesArray() As Object = New Object() {codigoPais, nombrePais}
            rowPaisesDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPaisesDTRow)
            Return rowPaisesDTRow
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PaisesDTDataTable = CType(MyBase.Clone, PaisesDTDataTable)
            cln.InitVars()
            Return cln
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PaisesDTDataTable()
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columncodigoPais = MyBase.Columns("codigoPais")
            Me.columnnombrePais = MyBase.Columns("nombrePais")
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columncodigoPais = New Global.System.Data.DataColumn("codigoPais", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoPais)
            Me.columnnombrePais = New Global.System.Data.DataColumn("nombrePais", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnombrePais)
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewPaisesDTRow() As PaisesDTRow
            Return CType(Me.NewRow, PaisesDTRow)
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PaisesDTRow(builder)
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PaisesDTRow)
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.PaisesDTRowChangedEvent) Is Nothing) Then
                RaiseEvent PaisesDTRowChanged(Me, New PaisesDTRowChangeEvent(CType(e.Row, PaisesDTRow), e.Action))
            End If
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.PaisesDTRowChangingEvent) Is Nothing) Then
                RaiseEvent PaisesDTRowChanging(Me, New PaisesDTRowChangeEvent(CType(e.Row, PaisesDTRow), e.Action))
            End If
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.PaisesDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent PaisesDTRowDeleted(Me, New PaisesDTRowChangeEvent(CType(e.Row, PaisesDTRow), e.Action))
            End If
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.PaisesDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent PaisesDTRowDeleting(Me, New PaisesDTRowChangeEvent(CType(e.Row, PaisesDTRow), e.Action))
            End If
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemovePaisesDTRow(ByVal row As PaisesDTRow)
            Me.Rows.Remove(row)
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As PaisesDS = New PaisesDS()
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
            attribute2.FixedValue = "PaisesDTDataTable"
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
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Public Class EstadosDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columncodigoPais As Global.System.Data.DataColumn

        Private columncodigoEstado As Global.System.Data.DataColumn

        Private columnnombreEstado As Global.System.Data.DataColumn
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "EstadosDT"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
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
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property codigoPaisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoPais
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property codigoEstadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoEstado
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property nombreEstadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnombreEstado
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As EstadosDTRow
            Get
                Return CType(Me.Rows(index), EstadosDTRow)
            End Get
        End Property
        Public Event EstadosDTRowChanging As EstadosDTRowChangeEventHandler
        Public Event EstadosDTRowChanged As EstadosDTRowChangeEventHandler
        Public Event EstadosDTRowDeleting As EstadosDTRowChangeEventHandler
        Public Event EstadosDTRowDeleted As EstadosDTRowChangeEventHandler
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddEstadosDTRow(ByVal row As EstadosDTRow)
            Me.Rows.Add(row)
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
          Public Overloads Function AddEstadosDTRow(ByVal codigoPais As Integer, _
            ByVal codigoEstado As Integer, ByVal nombreEstado As String) As EstadosDTRow
            Dim rowEstadosDTRow As EstadosDTRow = CType(Me.NewRow, EstadosDTRow)
            Dim columnValuesArray() As Object = New Object() {codigoPais, codigoEstado, nombreEstado}
            rowEstadosDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowEstadosDTRow)
            Return rowEstadosDTRow
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As EstadosDTDataTable = CType(MyBase.Clone, EstadosDTDataTable)
            cln.InitVars()
            Return cln
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EstadosDTDataTable()
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columncodigoPais = MyBase.Columns("codigoPais")
            Me.columncodigoEstado = MyBase.Columns("codigoEstado")
            Me.columnnombreEstado = MyBase.Columns("nombreEstado")
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columncodigoPais = New Global.System.Data.DataColumn("codigoPais", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoPais)
            Me.columncodigoEstado = New Global.System.Data.DataColumn("codigoEstado", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoEstado)
            Me.columnnombreEstado = New Global.System.Data.DataColumn("nombreEstado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnombreEstado)
            Me.columncodigoPais.Caption = "DataColumn1"
            Me.columncodigoEstado.Caption = "DataColumn1"
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewEstadosDTRow() As EstadosDTRow
            Return CType(Me.NewRow, EstadosDTRow)
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EstadosDTRow(builder)
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EstadosDTRow)
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.EstadosDTRowChangedEvent) Is Nothing) Then
                RaiseEvent EstadosDTRowChanged(Me, New EstadosDTRowChangeEvent(CType(e.Row, EstadosDTRow), e.Action))
            End If
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.EstadosDTRowChangingEvent) Is Nothing) Then
                RaiseEvent EstadosDTRowChanging(Me, New EstadosDTRowChangeEvent(CType(e.Row, EstadosDTRow), e.Action))
            End If
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.EstadosDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent EstadosDTRowDeleted(Me, New EstadosDTRowChangeEvent(CType(e.Row, EstadosDTRow), e.Action))
            End If
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.EstadosDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent EstadosDTRowDeleting(Me, New EstadosDTRowChangeEvent(CType(e.Row, EstadosDTRow), e.Action))
            End If
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveEstadosDTRow(ByVal row As EstadosDTRow)
            Me.Rows.Remove(row)
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As PaisesDS = New PaisesDS()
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
            attribute2.FixedValue = "EstadosDTDataTable"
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
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Public Class MunicipiosDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columncodigoPais As Global.System.Data.DataColumn

        Private columncodigoEstado As Global.System.Data.DataColumn

        Private columncodigoMunicipio As Global.System.Data.DataColumn

        Private columnnombreMunicipio As Global.System.Data.DataColumn
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "MunicipiosDT"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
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
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property codigoPaisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoPais
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property codigoEstadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoEstado
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property codigoMunicipioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoMunicipio
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property nombreMunicipioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnombreMunicipio
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As MunicipiosDTRow
            Get
                Return CType(Me.Rows(index), MunicipiosDTRow)
            End Get
        End Property
        Public Event MunicipiosDTRowChanging As MunicipiosDTRowChangeEventHandler
        Public Event MunicipiosDTRowChanged As MunicipiosDTRowChangeEventHandler
        Public Event MunicipiosDTRowDeleting As MunicipiosDTRowChangeEventHandler
        Public Event MunicipiosDTRowDeleted As MunicipiosDTRowChangeEventHandler
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddMunicipiosDTRow(ByVal row As MunicipiosDTRow)
            Me.Rows.Add(row)
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddMunicipiosDTRow(ByVal codigoPais As String, ByVal codigoEstado As String, ByVal codigoMunicipio As String, ByVal nombreMunicipio As String) As MunicipiosDTRow
            Dim rowMunicipiosDTRow As MunicipiosDTRow = CType(Me.NewRow, MunicipiosDTRow)
            Dim columnValuesArray() As Object = New Object() {codigoPais, codigoEstado, codigoMunicipio, nombreMunicipio}
            rowMunicipiosDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowMunicipiosDTRow)
            Return rowMunicipiosDTRow
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MunicipiosDTDataTable = CType(MyBase.Clone, MunicipiosDTDataTable)
            cln.InitVars()
            Return cln
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MunicipiosDTDataTable()
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columncodigoPais = MyBase.Columns("codigoPais")
            Me.columncodigoEstado = MyBase.Columns("codigoEstado")
            Me.columncodigoMunicipio = MyBase.Columns("codigoMunicipio")
            Me.columnnombreMunicipio = MyBase.Columns("nombreMunicipio")
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columncodigoPais = New Global.System.Data.DataColumn("codigoPais", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoPais)
            Me.columncodigoEstado = New Global.System.Data.DataColumn("codigoEstado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoEstado)
            Me.columncodigoMunicipio = New Global.System.Data.DataColumn("codigoMunicipio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoMunicipio)
            Me.columnnombreMunicipio = New Global.System.Data.DataColumn("nombreMunicipio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnombreMunicipio)
            Me.columncodigoPais.Caption = "DataColumn1"
            Me.columncodigoEstado.Caption = "DataColumn1"
            Me.columncodigoMunicipio.Caption = "DataColumn1"
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewMunicipiosDTRow() As MunicipiosDTRow
            Return CType(Me.NewRow, MunicipiosDTRow)
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MunicipiosDTRow(builder)
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MunicipiosDTRow)
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MunicipiosDTRowChangedEvent) Is Nothing) Then
                RaiseEvent MunicipiosDTRowChanged(Me, New MunicipiosDTRowChangeEvent(CType(e.Row, MunicipiosDTRow), e.Action))
            End If
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MunicipiosDTRowChangingEvent) Is Nothing) Then
                RaiseEvent MunicipiosDTRowChanging(Me, New MunicipiosDTRowChangeEvent(CType(e.Row, MunicipiosDTRow), e.Action))
            End If
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MunicipiosDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent MunicipiosDTRowDeleted(Me, New MunicipiosDTRowChangeEvent(CType(e.Row, MunicipiosDTRow), e.Action))
            End If
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MunicipiosDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent MunicipiosDTRowDeleting(Me, New MunicipiosDTRowChangeEvent(CType(e.Row, MunicipiosDTRow), e.Action))
            End If
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveMunicipiosDTRow(ByVal row As MunicipiosDTRow)
            Me.Rows.Remove(row)
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As PaisesDS = New PaisesDS()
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
            attribute2.FixedValue = "MunicipiosDTDataTable"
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
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Public Class ColoniasCPDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columncodigoPais As Global.System.Data.DataColumn

        Private columncodigoEstado As Global.System.Data.DataColumn

        Private columncodigoMunicipio As Global.System.Data.DataColumn

        Private columncodigoPostal As Global.System.Data.DataColumn

        Private columncolonia As Global.System.Data.DataColumn
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "ColoniasCPDT"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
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
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property codigoPaisColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoPais
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property codigoEstadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoEstado
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property codigoMunicipioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoMunicipio
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property codigoPostalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoPostal
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property coloniaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncolonia
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ColoniasCPDTRow
            Get
                Return CType(Me.Rows(index), ColoniasCPDTRow)
            End Get
        End Property
        Public Event ColoniasCPDTRowChanging As ColoniasCPDTRowChangeEventHandler
        Public Event ColoniasCPDTRowChanged As ColoniasCPDTRowChangeEventHandler
        Public Event ColoniasCPDTRowDeleting As ColoniasCPDTRowChangeEventHandler
        Public Event ColoniasCPDTRowDeleted As ColoniasCPDTRowChangeEventHandler
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddColoniasCPDTRow(ByVal row As ColoniasCPDTRow)
            Me.Rows.Add(row)
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddColoniasCPDTRow(ByVal codigoPais As Integer, ByVal codigoEstado As Integer, ByVal codigoMunicipio As String, ByVal codigoPostal As String, ByVal colonia As String) As ColoniasCPDTRow
            Dim rowColoniasCPDTRow As ColoniasCPDTRow = CType(Me.NewRow, ColoniasCPDTRow)
            Dim columnValuesArray() As Object = New Object() {codigoPais, codigoEstado, codigoMunicipio, codigoPostal, colonia}
            rowColoniasCPDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowColoniasCPDTRow)
            Return rowColoniasCPDTRow
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ColoniasCPDTDataTable = CType(MyBase.Clone, ColoniasCPDTDataTable)
            cln.InitVars()
            Return cln
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ColoniasCPDTDataTable()
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columncodigoPais = MyBase.Columns("codigoPais")
            Me.columncodigoEstado = MyBase.Columns("codigoEstado")
            Me.columncodigoMunicipio = MyBase.Columns("codigoMunicipio")
            Me.columncodigoPostal = MyBase.Columns("codigoPostal")
            Me.columncolonia = MyBase.Columns("colonia")
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columncodigoPais = New Global.System.Data.DataColumn("codigoPais", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoPais)
            Me.columncodigoEstado = New Global.System.Data.DataColumn("codigoEstado", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoEstado)
            Me.columncodigoMunicipio = New Global.System.Data.DataColumn("codigoMunicipio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoMunicipio)
            Me.columncodigoPostal = New Global.System.Data.DataColumn("codigoPostal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoPostal)
            Me.columncolonia = New Global.System.Data.DataColumn("colonia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncolonia)
            Me.columncodigoPais.Caption = "DataColumn1"
            Me.columncodigoEstado.Caption = "DataColumn1"
            Me.columncodigoMunicipio.Caption = "DataColumn1"
            Me.columncodigoPostal.Caption = "DataColumn1"
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewColoniasCPDTRow() As ColoniasCPDTRow
            Return CType(Me.NewRow, ColoniasCPDTRow)
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ColoniasCPDTRow(builder)
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ColoniasCPDTRow)
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ColoniasCPDTRowChangedEvent) Is Nothing) Then
                RaiseEvent ColoniasCPDTRowChanged(Me, New ColoniasCPDTRowChangeEvent(CType(e.Row, ColoniasCPDTRow), e.Action))
            End If
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ColoniasCPDTRowChangingEvent) Is Nothing) Then
                RaiseEvent ColoniasCPDTRowChanging(Me, New ColoniasCPDTRowChangeEvent(CType(e.Row, ColoniasCPDTRow), e.Action))
            End If
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ColoniasCPDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent ColoniasCPDTRowDeleted(Me, New ColoniasCPDTRowChangeEvent(CType(e.Row, ColoniasCPDTRow), e.Action))
            End If
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ColoniasCPDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent ColoniasCPDTRowDeleting(Me, New ColoniasCPDTRowChangeEvent(CType(e.Row, ColoniasCPDTRow), e.Action))
            End If
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveColoniasCPDTRow(ByVal row As ColoniasCPDTRow)
            Me.Rows.Remove(row)
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As PaisesDS = New PaisesDS()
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
            attribute2.FixedValue = "ColoniasCPDTDataTable"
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
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class PaisesDTRow
        Inherits Global.System.Data.DataRow

        Private tablePaisesDT As PaisesDTDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePaisesDT = CType(Me.Table, PaisesDTDataTable)
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property codigoPais() As Integer
            Get
                Try
                    Return CType(Me(Me.tablePaisesDT.codigoPaisColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoPais' in table 'PaisesDT' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablePaisesDT.codigoPaisColumn) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property nombrePais() As String
            Get
                Try
                    Return CType(Me(Me.tablePaisesDT.nombrePaisColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nombrePais' in table 'PaisesDT' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePaisesDT.nombrePaisColumn) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IscodigoPaisNull() As Boolean
            Return Me.IsNull(Me.tablePaisesDT.codigoPaisColumn)
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetcodigoPaisNull()
            Me(Me.tablePaisesDT.codigoPaisColumn) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsnombrePaisNull() As Boolean
            Return Me.IsNull(Me.tablePaisesDT.nombrePaisColumn)
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetnombrePaisNull()
            Me(Me.tablePaisesDT.nombrePaisColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class EstadosDTRow
        Inherits Global.System.Data.DataRow

        Private tableEstadosDT As EstadosDTDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEstadosDT = CType(Me.Table, EstadosDTDataTable)
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property codigoPais() As Integer
            Get
                Try
                    Return CType(Me(Me.tableEstadosDT.codigoPaisColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoPais' in table 'EstadosDT' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableEstadosDT.codigoPaisColumn) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property codigoEstado() As Integer
            Get
                Try
                    Return CType(Me(Me.tableEstadosDT.codigoEstadoColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoEstado' in table 'EstadosDT' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableEstadosDT.codigoEstadoColumn) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property nombreEstado() As String
            Get
                Try
                    Return CType(Me(Me.tableEstadosDT.nombreEstadoColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nombreEstado' in table 'EstadosDT' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableEstadosDT.nombreEstadoColumn) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IscodigoPaisNull() As Boolean
            Return Me.IsNull(Me.tableEstadosDT.codigoPaisColumn)
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetcodigoPaisNull()
            Me(Me.tableEstadosDT.codigoPaisColumn) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IscodigoEstadoNull() As Boolean
            Return Me.IsNull(Me.tableEstadosDT.codigoEstadoColumn)
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetcodigoEstadoNull()
            Me(Me.tableEstadosDT.codigoEstadoColumn) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsnombreEstadoNull() As Boolean
            Return Me.IsNull(Me.tableEstadosDT.nombreEstadoColumn)
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetnombreEstadoNull()
            Me(Me.tableEstadosDT.nombreEstadoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class MunicipiosDTRow
        Inherits Global.System.Data.DataRow

        Private tableMunicipiosDT As MunicipiosDTDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMunicipiosDT = CType(Me.Table, MunicipiosDTDataTable)
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property codigoPais() As String
            Get
                Try
                    Return CType(Me(Me.tableMunicipiosDT.codigoPaisColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoPais' in table 'MunicipiosDT' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableMunicipiosDT.codigoPaisColumn) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property codigoEstado() As String
            Get
                Try
                    Return CType(Me(Me.tableMunicipiosDT.codigoEstadoColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoEstado' in table 'MunicipiosDT' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableMunicipiosDT.codigoEstadoColumn) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property codigoMunicipio() As String
            Get
                Try
                    Return CType(Me(Me.tableMunicipiosDT.codigoMunicipioColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoMunicipio' in table 'MunicipiosDT' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableMunicipiosDT.codigoMunicipioColumn) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property nombreMunicipio() As String
            Get
                Try
                    Return CType(Me(Me.tableMunicipiosDT.nombreMunicipioColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nombreMunicipio' in table 'MunicipiosDT' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableMunicipiosDT.nombreMunicipioColumn) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IscodigoPaisNull() As Boolean
            Return Me.IsNull(Me.tableMunicipiosDT.codigoPaisColumn)
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetcodigoPaisNull()
            Me(Me.tableMunicipiosDT.codigoPaisColumn) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IscodigoEstadoNull() As Boolean
            Return Me.IsNull(Me.tableMunicipiosDT.codigoEstadoColumn)
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetcodigoEstadoNull()
            Me(Me.tableMunicipiosDT.codigoEstadoColumn) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IscodigoMunicipioNull() As Boolean
            Return Me.IsNull(Me.tableMunicipiosDT.codigoMunicipioColumn)
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetcodigoMunicipioNull()
            Me(Me.tableMunicipiosDT.codigoMunicipioColumn) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsnombreMunicipioNull() As Boolean
            Return Me.IsNull(Me.tableMunicipiosDT.nombreMunicipioColumn)
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetnombreMunicipioNull()
            Me(Me.tableMunicipiosDT.nombreMunicipioColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class ColoniasCPDTRow
        Inherits Global.System.Data.DataRow

        Private tableColoniasCPDT As ColoniasCPDTDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableColoniasCPDT = CType(Me.Table, ColoniasCPDTDataTable)
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property codigoPais() As Integer
            Get
                Try
                    Return CType(Me(Me.tableColoniasCPDT.codigoPaisColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoPais' in table 'ColoniasCPDT' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableColoniasCPDT.codigoPaisColumn) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property codigoEstado() As Integer
            Get
                Try
                    Return CType(Me(Me.tableColoniasCPDT.codigoEstadoColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoEstado' in table 'ColoniasCPDT' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableColoniasCPDT.codigoEstadoColumn) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property codigoMunicipio() As String
            Get
                Try
                    Return CType(Me(Me.tableColoniasCPDT.codigoMunicipioColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoMunicipio' in table 'ColoniasCPDT' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableColoniasCPDT.codigoMunicipioColumn) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property codigoPostal() As String
            Get
                Try
                    Return CType(Me(Me.tableColoniasCPDT.codigoPostalColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoPostal' in table 'ColoniasCPDT' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableColoniasCPDT.codigoPostalColumn) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property colonia() As String
            Get
                Try
                    Return CType(Me(Me.tableColoniasCPDT.coloniaColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'colonia' in table 'ColoniasCPDT' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableColoniasCPDT.coloniaColumn) = value
            End Set
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IscodigoPaisNull() As Boolean
            Return Me.IsNull(Me.tableColoniasCPDT.codigoPaisColumn)
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetcodigoPaisNull()
            Me(Me.tableColoniasCPDT.codigoPaisColumn) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IscodigoEstadoNull() As Boolean
            Return Me.IsNull(Me.tableColoniasCPDT.codigoEstadoColumn)
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetcodigoEstadoNull()
            Me(Me.tableColoniasCPDT.codigoEstadoColumn) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IscodigoMunicipioNull() As Boolean
            Return Me.IsNull(Me.tableColoniasCPDT.codigoMunicipioColumn)
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetcodigoMunicipioNull()
            Me(Me.tableColoniasCPDT.codigoMunicipioColumn) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IscodigoPostalNull() As Boolean
            Return Me.IsNull(Me.tableColoniasCPDT.codigoPostalColumn)
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetcodigoPostalNull()
            Me(Me.tableColoniasCPDT.codigoPostalColumn) = Global.System.Convert.DBNull
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IscoloniaNull() As Boolean
            Return Me.IsNull(Me.tableColoniasCPDT.coloniaColumn)
        End Function
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetcoloniaNull()
            Me(Me.tableColoniasCPDT.coloniaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class PaisesDTRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As PaisesDTRow

        Private eventAction As Global.System.Data.DataRowAction
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As PaisesDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As PaisesDTRow
            Get
                Return Me.eventRow
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class EstadosDTRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As EstadosDTRow

        Private eventAction As Global.System.Data.DataRowAction
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As EstadosDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As EstadosDTRow
            Get
                Return Me.eventRow
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class MunicipiosDTRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As MunicipiosDTRow

        Private eventAction As Global.System.Data.DataRowAction
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As MunicipiosDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As MunicipiosDTRow
            Get
                Return Me.eventRow
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class ColoniasCPDTRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ColoniasCPDTRow

        Private eventAction As Global.System.Data.DataRowAction
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As ColoniasCPDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As ColoniasCPDTRow
            Get
                Return Me.eventRow
            End Get
        End Property
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
