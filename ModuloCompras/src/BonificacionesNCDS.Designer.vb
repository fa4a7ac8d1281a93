Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("BonificacionesNCDS"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class BonificacionesNCDS
    Inherits Global.System.Data.DataSet
    
    Private tableBonificacionesNCCabDT As BonificacionesNCCabDTDataTable
    
    Private tableBonificacionesNCDetDT As BonificacionesNCDetDTDataTable
    
    Private tableBonificacionNCReporteDT As BonificacionNCReporteDTDataTable
    
    Private tableReporteBonificacionesVistaDT As ReporteBonificacionesVistaDTDataTable
    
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("BonificacionesNCCabDT")) Is Nothing) Then
                MyBase.Tables.Add(New BonificacionesNCCabDTDataTable(ds.Tables("BonificacionesNCCabDT")))
            End If
            If (Not (ds.Tables("BonificacionesNCDetDT")) Is Nothing) Then
                MyBase.Tables.Add(New BonificacionesNCDetDTDataTable(ds.Tables("BonificacionesNCDetDT")))
            End If
            If (Not (ds.Tables("BonificacionNCReporteDT")) Is Nothing) Then
                MyBase.Tables.Add(New BonificacionNCReporteDTDataTable(ds.Tables("BonificacionNCReporteDT")))
            End If
            If (Not (ds.Tables("ReporteBonificacionesVistaDT")) Is Nothing) Then
                MyBase.Tables.Add(New ReporteBonificacionesVistaDTDataTable(ds.Tables("ReporteBonificacionesVistaDT")))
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
    Public ReadOnly Property BonificacionesNCCabDT() As BonificacionesNCCabDTDataTable
        Get
            Return Me.tableBonificacionesNCCabDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property BonificacionesNCDetDT() As BonificacionesNCDetDTDataTable
        Get
            Return Me.tableBonificacionesNCDetDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property BonificacionNCReporteDT() As BonificacionNCReporteDTDataTable
        Get
            Return Me.tableBonificacionNCReporteDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReporteBonificacionesVistaDT() As ReporteBonificacionesVistaDTDataTable
        Get
            Return Me.tableReporteBonificacionesVistaDT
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
        Dim cln As BonificacionesNCDS = CType(MyBase.Clone,BonificacionesNCDS)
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXml(reader)
            If (Not (ds.Tables("BonificacionesNCCabDT")) Is Nothing) Then
                MyBase.Tables.Add(New BonificacionesNCCabDTDataTable(ds.Tables("BonificacionesNCCabDT")))
            End If
            If (Not (ds.Tables("BonificacionesNCDetDT")) Is Nothing) Then
                MyBase.Tables.Add(New BonificacionesNCDetDTDataTable(ds.Tables("BonificacionesNCDetDT")))
            End If
            If (Not (ds.Tables("BonificacionNCReporteDT")) Is Nothing) Then
                MyBase.Tables.Add(New BonificacionNCReporteDTDataTable(ds.Tables("BonificacionNCReporteDT")))
            End If
            If (Not (ds.Tables("ReporteBonificacionesVistaDT")) Is Nothing) Then
                MyBase.Tables.Add(New ReporteBonificacionesVistaDTDataTable(ds.Tables("ReporteBonificacionesVistaDT")))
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
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
        Me.tableBonificacionesNCCabDT = CType(MyBase.Tables("BonificacionesNCCabDT"),BonificacionesNCCabDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBonificacionesNCCabDT) Is Nothing) Then
                Me.tableBonificacionesNCCabDT.InitVars
            End If
        End If
        Me.tableBonificacionesNCDetDT = CType(MyBase.Tables("BonificacionesNCDetDT"),BonificacionesNCDetDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBonificacionesNCDetDT) Is Nothing) Then
                Me.tableBonificacionesNCDetDT.InitVars
            End If
        End If
        Me.tableBonificacionNCReporteDT = CType(MyBase.Tables("BonificacionNCReporteDT"),BonificacionNCReporteDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBonificacionNCReporteDT) Is Nothing) Then
                Me.tableBonificacionNCReporteDT.InitVars
            End If
        End If
        Me.tableReporteBonificacionesVistaDT = CType(MyBase.Tables("ReporteBonificacionesVistaDT"),ReporteBonificacionesVistaDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReporteBonificacionesVistaDT) Is Nothing) Then
                Me.tableReporteBonificacionesVistaDT.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "BonificacionesNCDS"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/BonificacionesNCDS.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableBonificacionesNCCabDT = New BonificacionesNCCabDTDataTable
        MyBase.Tables.Add(Me.tableBonificacionesNCCabDT)
        Me.tableBonificacionesNCDetDT = New BonificacionesNCDetDTDataTable
        MyBase.Tables.Add(Me.tableBonificacionesNCDetDT)
        Me.tableBonificacionNCReporteDT = New BonificacionNCReporteDTDataTable
        MyBase.Tables.Add(Me.tableBonificacionNCReporteDT)
        Me.tableReporteBonificacionesVistaDT = New ReporteBonificacionesVistaDTDataTable
        MyBase.Tables.Add(Me.tableReporteBonificacionesVistaDT)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeBonificacionesNCCabDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeBonificacionesNCDetDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeBonificacionNCReporteDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeReporteBonificacionesVistaDT() As Boolean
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
        Dim ds As BonificacionesNCDS = New BonificacionesNCDS
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    
    Public Delegate Sub BonificacionesNCCabDTRowChangeEventHandler(ByVal sender As Object, ByVal e As BonificacionesNCCabDTRowChangeEvent)
    
    Public Delegate Sub BonificacionesNCDetDTRowChangeEventHandler(ByVal sender As Object, ByVal e As BonificacionesNCDetDTRowChangeEvent)
    
    Public Delegate Sub BonificacionNCReporteDTRowChangeEventHandler(ByVal sender As Object, ByVal e As BonificacionNCReporteDTRowChangeEvent)
    
    Public Delegate Sub ReporteBonificacionesVistaDTRowChangeEventHandler(ByVal sender As Object, ByVal e As ReporteBonificacionesVistaDTRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class BonificacionesNCCabDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfolioBonificacion As Global.System.Data.DataColumn
        
        Private columncodigoSucursal As Global.System.Data.DataColumn
        
        Private columncodigoProveedor As Global.System.Data.DataColumn
        
        Private columnfechaBonificacion As Global.System.Data.DataColumn
        
        Private columnfolioCompra As Global.System.Data.DataColumn
        
        Private columndocumento As Global.System.Data.DataColumn
        
        Private columnimporteBonificacion As Global.System.Data.DataColumn
        
        Private columnestatus As Global.System.Data.DataColumn
        
        Private columnfolioNota As Global.System.Data.DataColumn
        
        Private columnimporteIVA As Global.System.Data.DataColumn
        
        Private columncodigoUsuario As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "BonificacionesNCCabDT"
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
        Public ReadOnly Property folioBonificacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfolioBonificacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoSucursalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoSucursal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoProveedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoProveedor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fechaBonificacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfechaBonificacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property folioCompraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfolioCompra
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property documentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndocumento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeBonificacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteBonificacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property estatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnestatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property folioNotaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfolioNota
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteIVA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoUsuarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoUsuario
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As BonificacionesNCCabDTRow
            Get
                Return CType(Me.Rows(index),BonificacionesNCCabDTRow)
            End Get
        End Property
        
        Public Event BonificacionesNCCabDTRowChanging As BonificacionesNCCabDTRowChangeEventHandler
        
        Public Event BonificacionesNCCabDTRowChanged As BonificacionesNCCabDTRowChangeEventHandler
        
        Public Event BonificacionesNCCabDTRowDeleting As BonificacionesNCCabDTRowChangeEventHandler
        
        Public Event BonificacionesNCCabDTRowDeleted As BonificacionesNCCabDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddBonificacionesNCCabDTRow(ByVal row As BonificacionesNCCabDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddBonificacionesNCCabDTRow( _
                    ByVal folioBonificacion As String,  _
                    ByVal codigoSucursal As Integer,  _
                    ByVal codigoProveedor As Integer,  _
                    ByVal fechaBonificacion As Date,  _
                    ByVal folioCompra As String,  _
                    ByVal documento As String,  _
                    ByVal importeBonificacion As Decimal,  _
                    ByVal estatus As String,  _
                    ByVal folioNota As String,  _
                    ByVal importeIVA As Decimal,  _
                    ByVal codigoUsuario As String) As BonificacionesNCCabDTRow
            Dim rowBonificacionesNCCabDTRow As BonificacionesNCCabDTRow = CType(Me.NewRow,BonificacionesNCCabDTRow)
            Dim columnValuesArray() As Object = New Object() {folioBonificacion, codigoSucursal, codigoProveedor, fechaBonificacion, folioCompra, documento, importeBonificacion, estatus, folioNota, importeIVA, codigoUsuario}
            rowBonificacionesNCCabDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowBonificacionesNCCabDTRow)
            Return rowBonificacionesNCCabDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfolioBonificacioncodigoSucursal(ByVal folioBonificacion As String, ByVal codigoSucursal As Integer) As BonificacionesNCCabDTRow
            Return CType(Me.Rows.Find(New Object() {folioBonificacion, codigoSucursal}),BonificacionesNCCabDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As BonificacionesNCCabDTDataTable = CType(MyBase.Clone,BonificacionesNCCabDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BonificacionesNCCabDTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfolioBonificacion = MyBase.Columns("folioBonificacion")
            Me.columncodigoSucursal = MyBase.Columns("codigoSucursal")
            Me.columncodigoProveedor = MyBase.Columns("codigoProveedor")
            Me.columnfechaBonificacion = MyBase.Columns("fechaBonificacion")
            Me.columnfolioCompra = MyBase.Columns("folioCompra")
            Me.columndocumento = MyBase.Columns("documento")
            Me.columnimporteBonificacion = MyBase.Columns("importeBonificacion")
            Me.columnestatus = MyBase.Columns("estatus")
            Me.columnfolioNota = MyBase.Columns("folioNota")
            Me.columnimporteIVA = MyBase.Columns("importeIVA")
            Me.columncodigoUsuario = MyBase.Columns("codigoUsuario")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfolioBonificacion = New Global.System.Data.DataColumn("folioBonificacion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioBonificacion)
            Me.columncodigoSucursal = New Global.System.Data.DataColumn("codigoSucursal", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoSucursal)
            Me.columncodigoProveedor = New Global.System.Data.DataColumn("codigoProveedor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoProveedor)
            Me.columnfechaBonificacion = New Global.System.Data.DataColumn("fechaBonificacion", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfechaBonificacion)
            Me.columnfolioCompra = New Global.System.Data.DataColumn("folioCompra", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioCompra)
            Me.columndocumento = New Global.System.Data.DataColumn("documento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndocumento)
            Me.columnimporteBonificacion = New Global.System.Data.DataColumn("importeBonificacion", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteBonificacion)
            Me.columnestatus = New Global.System.Data.DataColumn("estatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnestatus)
            Me.columnfolioNota = New Global.System.Data.DataColumn("folioNota", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioNota)
            Me.columnimporteIVA = New Global.System.Data.DataColumn("importeIVA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteIVA)
            Me.columncodigoUsuario = New Global.System.Data.DataColumn("codigoUsuario", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoUsuario)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfolioBonificacion, Me.columncodigoSucursal}, true))
            Me.columnfolioBonificacion.AllowDBNull = false
            Me.columnfolioBonificacion.MaxLength = 10
            Me.columncodigoSucursal.AllowDBNull = false
            Me.columncodigoProveedor.AllowDBNull = false
            Me.columnfolioCompra.AllowDBNull = false
            Me.columnfolioCompra.MaxLength = 10
            Me.columndocumento.AllowDBNull = false
            Me.columndocumento.MaxLength = 12
            Me.columnimporteBonificacion.AllowDBNull = false
            Me.columnestatus.AllowDBNull = false
            Me.columnestatus.MaxLength = 1
            Me.columnfolioNota.AllowDBNull = false
            Me.columnfolioNota.MaxLength = 12
            Me.columnimporteIVA.AllowDBNull = false
            Me.columnimporteIVA.Caption = "importeTasaIVA"
            Me.columncodigoUsuario.MaxLength = 5
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewBonificacionesNCCabDTRow() As BonificacionesNCCabDTRow
            Return CType(Me.NewRow,BonificacionesNCCabDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BonificacionesNCCabDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BonificacionesNCCabDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent BonificacionesNCCabDTRowChanged(Me, New BonificacionesNCCabDTRowChangeEvent(CType(e.Row,BonificacionesNCCabDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent BonificacionesNCCabDTRowChanging(Me, New BonificacionesNCCabDTRowChangeEvent(CType(e.Row,BonificacionesNCCabDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent BonificacionesNCCabDTRowDeleted(Me, New BonificacionesNCCabDTRowChangeEvent(CType(e.Row,BonificacionesNCCabDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent BonificacionesNCCabDTRowDeleting(Me, New BonificacionesNCCabDTRowChangeEvent(CType(e.Row,BonificacionesNCCabDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveBonificacionesNCCabDTRow(ByVal row As BonificacionesNCCabDTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As BonificacionesNCDS = New BonificacionesNCDS
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "BonificacionesNCCabDTDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    Public Class BonificacionesNCDetDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfolioBonificacion As Global.System.Data.DataColumn
        
        Private columncodigoSucursal As Global.System.Data.DataColumn
        
        Private columncodigoProducto As Global.System.Data.DataColumn
        
        Private columnrenglon As Global.System.Data.DataColumn
        
        Private columncodigoRelacionado As Global.System.Data.DataColumn
        
        Private columncantidad As Global.System.Data.DataColumn
        
        Private columnimporteBonificacion As Global.System.Data.DataColumn
        
        Private columnporcentajeBonificacion As Global.System.Data.DataColumn
        
        Private columnporcentajeTasaIVA As Global.System.Data.DataColumn
        
        Private columnimporteTasaIVA As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "BonificacionesNCDetDT"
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
        Public ReadOnly Property folioBonificacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfolioBonificacion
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
        Public ReadOnly Property importeBonificacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteBonificacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property porcentajeBonificacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnporcentajeBonificacion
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As BonificacionesNCDetDTRow
            Get
                Return CType(Me.Rows(index),BonificacionesNCDetDTRow)
            End Get
        End Property
        
        Public Event BonificacionesNCDetDTRowChanging As BonificacionesNCDetDTRowChangeEventHandler
        
        Public Event BonificacionesNCDetDTRowChanged As BonificacionesNCDetDTRowChangeEventHandler
        
        Public Event BonificacionesNCDetDTRowDeleting As BonificacionesNCDetDTRowChangeEventHandler
        
        Public Event BonificacionesNCDetDTRowDeleted As BonificacionesNCDetDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddBonificacionesNCDetDTRow(ByVal row As BonificacionesNCDetDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddBonificacionesNCDetDTRow( _
                    ByVal folioBonificacion As String,  _
                    ByVal codigoSucursal As Integer,  _
                    ByVal codigoProducto As Integer,  _
                    ByVal renglon As Short,  _
                    ByVal codigoRelacionado As String,  _
                    ByVal cantidad As Decimal,  _
                    ByVal importeBonificacion As Decimal,  _
                    ByVal porcentajeBonificacion As Decimal,  _
                    ByVal porcentajeTasaIVA As Decimal,  _
                    ByVal importeTasaIVA As Decimal) As BonificacionesNCDetDTRow
            Dim rowBonificacionesNCDetDTRow As BonificacionesNCDetDTRow = CType(Me.NewRow,BonificacionesNCDetDTRow)
            Dim columnValuesArray() As Object = New Object() {folioBonificacion, codigoSucursal, codigoProducto, renglon, codigoRelacionado, cantidad, importeBonificacion, porcentajeBonificacion, porcentajeTasaIVA, importeTasaIVA}
            rowBonificacionesNCDetDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowBonificacionesNCDetDTRow)
            Return rowBonificacionesNCDetDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfolioBonificacioncodigoSucursalcodigoProductorenglon( _
                    ByVal folioBonificacion As String,  _
                    ByVal codigoSucursal As Integer,  _
                    ByVal codigoProducto As Integer,  _
                    ByVal renglon As Short) As BonificacionesNCDetDTRow
            Return CType(Me.Rows.Find(New Object() {folioBonificacion, codigoSucursal, codigoProducto, renglon}),BonificacionesNCDetDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As BonificacionesNCDetDTDataTable = CType(MyBase.Clone,BonificacionesNCDetDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BonificacionesNCDetDTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfolioBonificacion = MyBase.Columns("folioBonificacion")
            Me.columncodigoSucursal = MyBase.Columns("codigoSucursal")
            Me.columncodigoProducto = MyBase.Columns("codigoProducto")
            Me.columnrenglon = MyBase.Columns("renglon")
            Me.columncodigoRelacionado = MyBase.Columns("codigoRelacionado")
            Me.columncantidad = MyBase.Columns("cantidad")
            Me.columnimporteBonificacion = MyBase.Columns("importeBonificacion")
            Me.columnporcentajeBonificacion = MyBase.Columns("porcentajeBonificacion")
            Me.columnporcentajeTasaIVA = MyBase.Columns("porcentajeTasaIVA")
            Me.columnimporteTasaIVA = MyBase.Columns("importeTasaIVA")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfolioBonificacion = New Global.System.Data.DataColumn("folioBonificacion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioBonificacion)
            Me.columncodigoSucursal = New Global.System.Data.DataColumn("codigoSucursal", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoSucursal)
            Me.columncodigoProducto = New Global.System.Data.DataColumn("codigoProducto", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoProducto)
            Me.columnrenglon = New Global.System.Data.DataColumn("renglon", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrenglon)
            Me.columncodigoRelacionado = New Global.System.Data.DataColumn("codigoRelacionado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoRelacionado)
            Me.columncantidad = New Global.System.Data.DataColumn("cantidad", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidad)
            Me.columnimporteBonificacion = New Global.System.Data.DataColumn("importeBonificacion", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteBonificacion)
            Me.columnporcentajeBonificacion = New Global.System.Data.DataColumn("porcentajeBonificacion", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnporcentajeBonificacion)
            Me.columnporcentajeTasaIVA = New Global.System.Data.DataColumn("porcentajeTasaIVA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnporcentajeTasaIVA)
            Me.columnimporteTasaIVA = New Global.System.Data.DataColumn("importeTasaIVA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteTasaIVA)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfolioBonificacion, Me.columncodigoSucursal, Me.columncodigoProducto, Me.columnrenglon}, true))
            Me.columnfolioBonificacion.AllowDBNull = false
            Me.columnfolioBonificacion.MaxLength = 10
            Me.columncodigoSucursal.AllowDBNull = false
            Me.columncodigoProducto.AllowDBNull = false
            Me.columnrenglon.AllowDBNull = false
            Me.columncodigoRelacionado.AllowDBNull = false
            Me.columncodigoRelacionado.MaxLength = 13
            Me.columncantidad.AllowDBNull = false
            Me.columnimporteBonificacion.AllowDBNull = false
            Me.columnporcentajeBonificacion.AllowDBNull = false
            Me.columnporcentajeTasaIVA.AllowDBNull = false
            Me.columnimporteTasaIVA.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewBonificacionesNCDetDTRow() As BonificacionesNCDetDTRow
            Return CType(Me.NewRow,BonificacionesNCDetDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BonificacionesNCDetDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BonificacionesNCDetDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent BonificacionesNCDetDTRowChanged(Me, New BonificacionesNCDetDTRowChangeEvent(CType(e.Row,BonificacionesNCDetDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent BonificacionesNCDetDTRowChanging(Me, New BonificacionesNCDetDTRowChangeEvent(CType(e.Row,BonificacionesNCDetDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent BonificacionesNCDetDTRowDeleted(Me, New BonificacionesNCDetDTRowChangeEvent(CType(e.Row,BonificacionesNCDetDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent BonificacionesNCDetDTRowDeleting(Me, New BonificacionesNCDetDTRowChangeEvent(CType(e.Row,BonificacionesNCDetDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveBonificacionesNCDetDTRow(ByVal row As BonificacionesNCDetDTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As BonificacionesNCDS = New BonificacionesNCDS
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "BonificacionesNCDetDTDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    Public Class BonificacionNCReporteDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columncodigoProducto As Global.System.Data.DataColumn
        
        Private columncodigoRelacionado As Global.System.Data.DataColumn
        
        Private columncantidad As Global.System.Data.DataColumn
        
        Private columndescripcionProducto As Global.System.Data.DataColumn
        
        Private columnimporteBonificacion As Global.System.Data.DataColumn
        
        Private columnimporteTasaIVA As Global.System.Data.DataColumn
        
        Private columnimporteNeto As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "BonificacionNCReporteDT"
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
        Public ReadOnly Property cantidadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncantidad
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property descripcionProductoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndescripcionProducto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeBonificacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteBonificacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeTasaIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteTasaIVA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeNetoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteNeto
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As BonificacionNCReporteDTRow
            Get
                Return CType(Me.Rows(index),BonificacionNCReporteDTRow)
            End Get
        End Property
        
        Public Event BonificacionNCReporteDTRowChanging As BonificacionNCReporteDTRowChangeEventHandler
        
        Public Event BonificacionNCReporteDTRowChanged As BonificacionNCReporteDTRowChangeEventHandler
        
        Public Event BonificacionNCReporteDTRowDeleting As BonificacionNCReporteDTRowChangeEventHandler
        
        Public Event BonificacionNCReporteDTRowDeleted As BonificacionNCReporteDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddBonificacionNCReporteDTRow(ByVal row As BonificacionNCReporteDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddBonificacionNCReporteDTRow( _
                    ByVal codigoProducto As Integer,  _
                    ByVal codigoRelacionado As String,  _
                    ByVal cantidad As Decimal,  _
                    ByVal descripcionProducto As String,  _
                    ByVal importeBonificacion As Double,  _
                    ByVal importeTasaIVA As Double,  _
                    ByVal importeNeto As Double) As BonificacionNCReporteDTRow
            Dim rowBonificacionNCReporteDTRow As BonificacionNCReporteDTRow = CType(Me.NewRow,BonificacionNCReporteDTRow)
            Dim columnValuesArray() As Object = New Object() {codigoProducto, codigoRelacionado, cantidad, descripcionProducto, importeBonificacion, importeTasaIVA, importeNeto}
            rowBonificacionNCReporteDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowBonificacionNCReporteDTRow)
            Return rowBonificacionNCReporteDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As BonificacionNCReporteDTDataTable = CType(MyBase.Clone,BonificacionNCReporteDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BonificacionNCReporteDTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncodigoProducto = MyBase.Columns("codigoProducto")
            Me.columncodigoRelacionado = MyBase.Columns("codigoRelacionado")
            Me.columncantidad = MyBase.Columns("cantidad")
            Me.columndescripcionProducto = MyBase.Columns("descripcionProducto")
            Me.columnimporteBonificacion = MyBase.Columns("importeBonificacion")
            Me.columnimporteTasaIVA = MyBase.Columns("importeTasaIVA")
            Me.columnimporteNeto = MyBase.Columns("importeNeto")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columncodigoProducto = New Global.System.Data.DataColumn("codigoProducto", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoProducto)
            Me.columncodigoRelacionado = New Global.System.Data.DataColumn("codigoRelacionado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoRelacionado)
            Me.columncantidad = New Global.System.Data.DataColumn("cantidad", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidad)
            Me.columndescripcionProducto = New Global.System.Data.DataColumn("descripcionProducto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcionProducto)
            Me.columnimporteBonificacion = New Global.System.Data.DataColumn("importeBonificacion", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteBonificacion)
            Me.columnimporteTasaIVA = New Global.System.Data.DataColumn("importeTasaIVA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteTasaIVA)
            Me.columnimporteNeto = New Global.System.Data.DataColumn("importeNeto", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteNeto)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewBonificacionNCReporteDTRow() As BonificacionNCReporteDTRow
            Return CType(Me.NewRow,BonificacionNCReporteDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BonificacionNCReporteDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BonificacionNCReporteDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent BonificacionNCReporteDTRowChanged(Me, New BonificacionNCReporteDTRowChangeEvent(CType(e.Row,BonificacionNCReporteDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent BonificacionNCReporteDTRowChanging(Me, New BonificacionNCReporteDTRowChangeEvent(CType(e.Row,BonificacionNCReporteDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent BonificacionNCReporteDTRowDeleted(Me, New BonificacionNCReporteDTRowChangeEvent(CType(e.Row,BonificacionNCReporteDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent BonificacionNCReporteDTRowDeleting(Me, New BonificacionNCReporteDTRowChangeEvent(CType(e.Row,BonificacionNCReporteDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveBonificacionNCReporteDTRow(ByVal row As BonificacionNCReporteDTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As BonificacionesNCDS = New BonificacionesNCDS
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "BonificacionNCReporteDTDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    Public Class ReporteBonificacionesVistaDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfolioBonificacion As Global.System.Data.DataColumn
        
        Private columncodigoEAN As Global.System.Data.DataColumn
        
        Private columnfechaBonificacion As Global.System.Data.DataColumn
        
        Private columnnombreProveedor As Global.System.Data.DataColumn
        
        Private columncodigoUsuarioCajero As Global.System.Data.DataColumn
        
        Private columndescripcionProducto As Global.System.Data.DataColumn
        
        Private columncantidad As Global.System.Data.DataColumn
        
        Private columnprecioUnitario As Global.System.Data.DataColumn
        
        Private columnimporteDescuentoUnitario As Global.System.Data.DataColumn
        
        Private columnimporteIVAUnitario As Global.System.Data.DataColumn
        
        Private columnimporteUnitario As Global.System.Data.DataColumn
        
        Private columnseguimiento As Global.System.Data.DataColumn
        
        Private columntipoProducto As Global.System.Data.DataColumn
        
        Private columngravaIVA As Global.System.Data.DataColumn
        
        Private columndepartamento As Global.System.Data.DataColumn
        
        Private columnagrupador1 As Global.System.Data.DataColumn
        
        Private columnagrupador2 As Global.System.Data.DataColumn
        
        Private columnagrupador3 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ReporteBonificacionesVistaDT"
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
        Public ReadOnly Property folioBonificacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfolioBonificacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoEANColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoEAN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fechaBonificacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfechaBonificacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nombreProveedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnombreProveedor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoUsuarioCajeroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoUsuarioCajero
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
        Public ReadOnly Property importeDescuentoUnitarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteDescuentoUnitario
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeIVAUnitarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteIVAUnitario
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeUnitarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteUnitario
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property seguimientoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnseguimiento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tipoProductoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipoProducto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property gravaIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngravaIVA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property departamentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndepartamento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agrupador1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnagrupador1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agrupador2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnagrupador2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agrupador3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnagrupador3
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ReporteBonificacionesVistaDTRow
            Get
                Return CType(Me.Rows(index),ReporteBonificacionesVistaDTRow)
            End Get
        End Property
        
        Public Event ReporteBonificacionesVistaDTRowChanging As ReporteBonificacionesVistaDTRowChangeEventHandler
        
        Public Event ReporteBonificacionesVistaDTRowChanged As ReporteBonificacionesVistaDTRowChangeEventHandler
        
        Public Event ReporteBonificacionesVistaDTRowDeleting As ReporteBonificacionesVistaDTRowChangeEventHandler
        
        Public Event ReporteBonificacionesVistaDTRowDeleted As ReporteBonificacionesVistaDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddReporteBonificacionesVistaDTRow(ByVal row As ReporteBonificacionesVistaDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddReporteBonificacionesVistaDTRow( _
                    ByVal folioBonificacion As String,  _
                    ByVal codigoEAN As String,  _
                    ByVal fechaBonificacion As Date,  _
                    ByVal nombreProveedor As String,  _
                    ByVal codigoUsuarioCajero As String,  _
                    ByVal descripcionProducto As String,  _
                    ByVal cantidad As Decimal,  _
                    ByVal precioUnitario As Decimal,  _
                    ByVal importeDescuentoUnitario As Decimal,  _
                    ByVal importeIVAUnitario As Decimal,  _
                    ByVal importeUnitario As Decimal,  _
                    ByVal seguimiento As String,  _
                    ByVal tipoProducto As String,  _
                    ByVal gravaIVA As String,  _
                    ByVal departamento As String,  _
                    ByVal agrupador1 As String,  _
                    ByVal agrupador2 As String,  _
                    ByVal agrupador3 As String) As ReporteBonificacionesVistaDTRow
            Dim rowReporteBonificacionesVistaDTRow As ReporteBonificacionesVistaDTRow = CType(Me.NewRow,ReporteBonificacionesVistaDTRow)
            Dim columnValuesArray() As Object = New Object() {folioBonificacion, codigoEAN, fechaBonificacion, nombreProveedor, codigoUsuarioCajero, descripcionProducto, cantidad, precioUnitario, importeDescuentoUnitario, importeIVAUnitario, importeUnitario, seguimiento, tipoProducto, gravaIVA, departamento, agrupador1, agrupador2, agrupador3}
            rowReporteBonificacionesVistaDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowReporteBonificacionesVistaDTRow)
            Return rowReporteBonificacionesVistaDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ReporteBonificacionesVistaDTDataTable = CType(MyBase.Clone,ReporteBonificacionesVistaDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ReporteBonificacionesVistaDTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfolioBonificacion = MyBase.Columns("folioBonificacion")
            Me.columncodigoEAN = MyBase.Columns("codigoEAN")
            Me.columnfechaBonificacion = MyBase.Columns("fechaBonificacion")
            Me.columnnombreProveedor = MyBase.Columns("nombreProveedor")
            Me.columncodigoUsuarioCajero = MyBase.Columns("codigoUsuarioCajero")
            Me.columndescripcionProducto = MyBase.Columns("descripcionProducto")
            Me.columncantidad = MyBase.Columns("cantidad")
            Me.columnprecioUnitario = MyBase.Columns("precioUnitario")
            Me.columnimporteDescuentoUnitario = MyBase.Columns("importeDescuentoUnitario")
            Me.columnimporteIVAUnitario = MyBase.Columns("importeIVAUnitario")
            Me.columnimporteUnitario = MyBase.Columns("importeUnitario")
            Me.columnseguimiento = MyBase.Columns("seguimiento")
            Me.columntipoProducto = MyBase.Columns("tipoProducto")
            Me.columngravaIVA = MyBase.Columns("gravaIVA")
            Me.columndepartamento = MyBase.Columns("departamento")
            Me.columnagrupador1 = MyBase.Columns("agrupador1")
            Me.columnagrupador2 = MyBase.Columns("agrupador2")
            Me.columnagrupador3 = MyBase.Columns("agrupador3")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfolioBonificacion = New Global.System.Data.DataColumn("folioBonificacion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioBonificacion)
            Me.columncodigoEAN = New Global.System.Data.DataColumn("codigoEAN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoEAN)
            Me.columnfechaBonificacion = New Global.System.Data.DataColumn("fechaBonificacion", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfechaBonificacion)
            Me.columnnombreProveedor = New Global.System.Data.DataColumn("nombreProveedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnombreProveedor)
            Me.columncodigoUsuarioCajero = New Global.System.Data.DataColumn("codigoUsuarioCajero", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoUsuarioCajero)
            Me.columndescripcionProducto = New Global.System.Data.DataColumn("descripcionProducto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcionProducto)
            Me.columncantidad = New Global.System.Data.DataColumn("cantidad", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidad)
            Me.columnprecioUnitario = New Global.System.Data.DataColumn("precioUnitario", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprecioUnitario)
            Me.columnimporteDescuentoUnitario = New Global.System.Data.DataColumn("importeDescuentoUnitario", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteDescuentoUnitario)
            Me.columnimporteIVAUnitario = New Global.System.Data.DataColumn("importeIVAUnitario", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteIVAUnitario)
            Me.columnimporteUnitario = New Global.System.Data.DataColumn("importeUnitario", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteUnitario)
            Me.columnseguimiento = New Global.System.Data.DataColumn("seguimiento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnseguimiento)
            Me.columntipoProducto = New Global.System.Data.DataColumn("tipoProducto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipoProducto)
            Me.columngravaIVA = New Global.System.Data.DataColumn("gravaIVA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngravaIVA)
            Me.columndepartamento = New Global.System.Data.DataColumn("departamento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndepartamento)
            Me.columnagrupador1 = New Global.System.Data.DataColumn("agrupador1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnagrupador1)
            Me.columnagrupador2 = New Global.System.Data.DataColumn("agrupador2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnagrupador2)
            Me.columnagrupador3 = New Global.System.Data.DataColumn("agrupador3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnagrupador3)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("ReporteVentasDetDTKey11", New Global.System.Data.DataColumn() {Me.columnfolioBonificacion, Me.columncodigoEAN}, false))
            Me.columnfolioBonificacion.Caption = "folioVenta"
            Me.columnfechaBonificacion.Caption = "fechaVenta"
            Me.columnnombreProveedor.Caption = "nombreCliente"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewReporteBonificacionesVistaDTRow() As ReporteBonificacionesVistaDTRow
            Return CType(Me.NewRow,ReporteBonificacionesVistaDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ReporteBonificacionesVistaDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ReporteBonificacionesVistaDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ReporteBonificacionesVistaDTRowChanged(Me, New ReporteBonificacionesVistaDTRowChangeEvent(CType(e.Row,ReporteBonificacionesVistaDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ReporteBonificacionesVistaDTRowChanging(Me, New ReporteBonificacionesVistaDTRowChangeEvent(CType(e.Row,ReporteBonificacionesVistaDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ReporteBonificacionesVistaDTRowDeleted(Me, New ReporteBonificacionesVistaDTRowChangeEvent(CType(e.Row,ReporteBonificacionesVistaDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ReporteBonificacionesVistaDTRowDeleting(Me, New ReporteBonificacionesVistaDTRowChangeEvent(CType(e.Row,ReporteBonificacionesVistaDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveReporteBonificacionesVistaDTRow(ByVal row As ReporteBonificacionesVistaDTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As BonificacionesNCDS = New BonificacionesNCDS
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ReporteBonificacionesVistaDTDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    Public Class BonificacionesNCCabDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableBonificacionesNCCabDT As BonificacionesNCCabDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBonificacionesNCCabDT = CType(Me.Table,BonificacionesNCCabDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioBonificacion() As String
            Get
                Return CType(Me(Me.tableBonificacionesNCCabDT.folioBonificacionColumn),String)
            End Get
            Set
                Me(Me.tableBonificacionesNCCabDT.folioBonificacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoSucursal() As Integer
            Get
                Return CType(Me(Me.tableBonificacionesNCCabDT.codigoSucursalColumn),Integer)
            End Get
            Set
                Me(Me.tableBonificacionesNCCabDT.codigoSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProveedor() As Integer
            Get
                Return CType(Me(Me.tableBonificacionesNCCabDT.codigoProveedorColumn),Integer)
            End Get
            Set
                Me(Me.tableBonificacionesNCCabDT.codigoProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaBonificacion() As Date
            Get
                Try 
                    Return CType(Me(Me.tableBonificacionesNCCabDT.fechaBonificacionColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaBonificacion' in table 'BonificacionesNCCabDT' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableBonificacionesNCCabDT.fechaBonificacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioCompra() As String
            Get
                Return CType(Me(Me.tableBonificacionesNCCabDT.folioCompraColumn),String)
            End Get
            Set
                Me(Me.tableBonificacionesNCCabDT.folioCompraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property documento() As String
            Get
                Return CType(Me(Me.tableBonificacionesNCCabDT.documentoColumn),String)
            End Get
            Set
                Me(Me.tableBonificacionesNCCabDT.documentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeBonificacion() As Decimal
            Get
                Return CType(Me(Me.tableBonificacionesNCCabDT.importeBonificacionColumn),Decimal)
            End Get
            Set
                Me(Me.tableBonificacionesNCCabDT.importeBonificacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property estatus() As String
            Get
                Return CType(Me(Me.tableBonificacionesNCCabDT.estatusColumn),String)
            End Get
            Set
                Me(Me.tableBonificacionesNCCabDT.estatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioNota() As String
            Get
                Return CType(Me(Me.tableBonificacionesNCCabDT.folioNotaColumn),String)
            End Get
            Set
                Me(Me.tableBonificacionesNCCabDT.folioNotaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeIVA() As Decimal
            Get
                Return CType(Me(Me.tableBonificacionesNCCabDT.importeIVAColumn),Decimal)
            End Get
            Set
                Me(Me.tableBonificacionesNCCabDT.importeIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoUsuario() As String
            Get
                Try 
                    Return CType(Me(Me.tableBonificacionesNCCabDT.codigoUsuarioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoUsuario' in table 'BonificacionesNCCabDT' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableBonificacionesNCCabDT.codigoUsuarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaBonificacionNull() As Boolean
            Return Me.IsNull(Me.tableBonificacionesNCCabDT.fechaBonificacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaBonificacionNull()
            Me(Me.tableBonificacionesNCCabDT.fechaBonificacionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoUsuarioNull() As Boolean
            Return Me.IsNull(Me.tableBonificacionesNCCabDT.codigoUsuarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoUsuarioNull()
            Me(Me.tableBonificacionesNCCabDT.codigoUsuarioColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class BonificacionesNCDetDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableBonificacionesNCDetDT As BonificacionesNCDetDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBonificacionesNCDetDT = CType(Me.Table,BonificacionesNCDetDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioBonificacion() As String
            Get
                Return CType(Me(Me.tableBonificacionesNCDetDT.folioBonificacionColumn),String)
            End Get
            Set
                Me(Me.tableBonificacionesNCDetDT.folioBonificacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoSucursal() As Integer
            Get
                Return CType(Me(Me.tableBonificacionesNCDetDT.codigoSucursalColumn),Integer)
            End Get
            Set
                Me(Me.tableBonificacionesNCDetDT.codigoSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProducto() As Integer
            Get
                Return CType(Me(Me.tableBonificacionesNCDetDT.codigoProductoColumn),Integer)
            End Get
            Set
                Me(Me.tableBonificacionesNCDetDT.codigoProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property renglon() As Short
            Get
                Return CType(Me(Me.tableBonificacionesNCDetDT.renglonColumn),Short)
            End Get
            Set
                Me(Me.tableBonificacionesNCDetDT.renglonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                Return CType(Me(Me.tableBonificacionesNCDetDT.codigoRelacionadoColumn),String)
            End Get
            Set
                Me(Me.tableBonificacionesNCDetDT.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cantidad() As Decimal
            Get
                Return CType(Me(Me.tableBonificacionesNCDetDT.cantidadColumn),Decimal)
            End Get
            Set
                Me(Me.tableBonificacionesNCDetDT.cantidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeBonificacion() As Decimal
            Get
                Return CType(Me(Me.tableBonificacionesNCDetDT.importeBonificacionColumn),Decimal)
            End Get
            Set
                Me(Me.tableBonificacionesNCDetDT.importeBonificacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property porcentajeBonificacion() As Decimal
            Get
                Return CType(Me(Me.tableBonificacionesNCDetDT.porcentajeBonificacionColumn),Decimal)
            End Get
            Set
                Me(Me.tableBonificacionesNCDetDT.porcentajeBonificacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property porcentajeTasaIVA() As Decimal
            Get
                Return CType(Me(Me.tableBonificacionesNCDetDT.porcentajeTasaIVAColumn),Decimal)
            End Get
            Set
                Me(Me.tableBonificacionesNCDetDT.porcentajeTasaIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeTasaIVA() As Decimal
            Get
                Return CType(Me(Me.tableBonificacionesNCDetDT.importeTasaIVAColumn),Decimal)
            End Get
            Set
                Me(Me.tableBonificacionesNCDetDT.importeTasaIVAColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class BonificacionNCReporteDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableBonificacionNCReporteDT As BonificacionNCReporteDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBonificacionNCReporteDT = CType(Me.Table,BonificacionNCReporteDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProducto() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableBonificacionNCReporteDT.codigoProductoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoProducto' in table 'BonificacionNCReporteDT' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableBonificacionNCReporteDT.codigoProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                Try 
                    Return CType(Me(Me.tableBonificacionNCReporteDT.codigoRelacionadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoRelacionado' in table 'BonificacionNCReporteDT' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBonificacionNCReporteDT.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cantidad() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableBonificacionNCReporteDT.cantidadColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cantidad' in table 'BonificacionNCReporteDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBonificacionNCReporteDT.cantidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcionProducto() As String
            Get
                Try 
                    Return CType(Me(Me.tableBonificacionNCReporteDT.descripcionProductoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descripcionProducto' in table 'BonificacionNCReporteDT' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableBonificacionNCReporteDT.descripcionProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeBonificacion() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBonificacionNCReporteDT.importeBonificacionColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importeBonificacion' in table 'BonificacionNCReporteDT' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBonificacionNCReporteDT.importeBonificacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeTasaIVA() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBonificacionNCReporteDT.importeTasaIVAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importeTasaIVA' in table 'BonificacionNCReporteDT' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableBonificacionNCReporteDT.importeTasaIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeNeto() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBonificacionNCReporteDT.importeNetoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importeNeto' in table 'BonificacionNCReporteDT' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableBonificacionNCReporteDT.importeNetoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoProductoNull() As Boolean
            Return Me.IsNull(Me.tableBonificacionNCReporteDT.codigoProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoProductoNull()
            Me(Me.tableBonificacionNCReporteDT.codigoProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoRelacionadoNull() As Boolean
            Return Me.IsNull(Me.tableBonificacionNCReporteDT.codigoRelacionadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoRelacionadoNull()
            Me(Me.tableBonificacionNCReporteDT.codigoRelacionadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscantidadNull() As Boolean
            Return Me.IsNull(Me.tableBonificacionNCReporteDT.cantidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcantidadNull()
            Me(Me.tableBonificacionNCReporteDT.cantidadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescripcionProductoNull() As Boolean
            Return Me.IsNull(Me.tableBonificacionNCReporteDT.descripcionProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescripcionProductoNull()
            Me(Me.tableBonificacionNCReporteDT.descripcionProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteBonificacionNull() As Boolean
            Return Me.IsNull(Me.tableBonificacionNCReporteDT.importeBonificacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteBonificacionNull()
            Me(Me.tableBonificacionNCReporteDT.importeBonificacionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteTasaIVANull() As Boolean
            Return Me.IsNull(Me.tableBonificacionNCReporteDT.importeTasaIVAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteTasaIVANull()
            Me(Me.tableBonificacionNCReporteDT.importeTasaIVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteNetoNull() As Boolean
            Return Me.IsNull(Me.tableBonificacionNCReporteDT.importeNetoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteNetoNull()
            Me(Me.tableBonificacionNCReporteDT.importeNetoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ReporteBonificacionesVistaDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableReporteBonificacionesVistaDT As ReporteBonificacionesVistaDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReporteBonificacionesVistaDT = CType(Me.Table,ReporteBonificacionesVistaDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioBonificacion() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteBonificacionesVistaDT.folioBonificacionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'folioBonificacion' in table 'ReporteBonificacionesVistaDT' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteBonificacionesVistaDT.folioBonificacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoEAN() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteBonificacionesVistaDT.codigoEANColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoEAN' in table 'ReporteBonificacionesVistaDT' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteBonificacionesVistaDT.codigoEANColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaBonificacion() As Date
            Get
                Try 
                    Return CType(Me(Me.tableReporteBonificacionesVistaDT.fechaBonificacionColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaBonificacion' in table 'ReporteBonificacionesVistaDT' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteBonificacionesVistaDT.fechaBonificacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nombreProveedor() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteBonificacionesVistaDT.nombreProveedorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nombreProveedor' in table 'ReporteBonificacionesVistaDT' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteBonificacionesVistaDT.nombreProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoUsuarioCajero() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteBonificacionesVistaDT.codigoUsuarioCajeroColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoUsuarioCajero' in table 'ReporteBonificacionesVistaDT' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteBonificacionesVistaDT.codigoUsuarioCajeroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcionProducto() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteBonificacionesVistaDT.descripcionProductoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descripcionProducto' in table 'ReporteBonificacionesVistaDT'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteBonificacionesVistaDT.descripcionProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cantidad() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableReporteBonificacionesVistaDT.cantidadColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cantidad' in table 'ReporteBonificacionesVistaDT' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableReporteBonificacionesVistaDT.cantidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioUnitario() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableReporteBonificacionesVistaDT.precioUnitarioColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioUnitario' in table 'ReporteBonificacionesVistaDT' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteBonificacionesVistaDT.precioUnitarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeDescuentoUnitario() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableReporteBonificacionesVistaDT.importeDescuentoUnitarioColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importeDescuentoUnitario' in table 'ReporteBonificacionesVist"& _ 
                            "aDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteBonificacionesVistaDT.importeDescuentoUnitarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeIVAUnitario() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableReporteBonificacionesVistaDT.importeIVAUnitarioColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importeIVAUnitario' in table 'ReporteBonificacionesVistaDT' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteBonificacionesVistaDT.importeIVAUnitarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeUnitario() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableReporteBonificacionesVistaDT.importeUnitarioColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importeUnitario' in table 'ReporteBonificacionesVistaDT' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteBonificacionesVistaDT.importeUnitarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property seguimiento() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteBonificacionesVistaDT.seguimientoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'seguimiento' in table 'ReporteBonificacionesVistaDT' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteBonificacionesVistaDT.seguimientoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipoProducto() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteBonificacionesVistaDT.tipoProductoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tipoProducto' in table 'ReporteBonificacionesVistaDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteBonificacionesVistaDT.tipoProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property gravaIVA() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteBonificacionesVistaDT.gravaIVAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gravaIVA' in table 'ReporteBonificacionesVistaDT' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tableReporteBonificacionesVistaDT.gravaIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property departamento() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteBonificacionesVistaDT.departamentoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'departamento' in table 'ReporteBonificacionesVistaDT' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteBonificacionesVistaDT.departamentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agrupador1() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteBonificacionesVistaDT.agrupador1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'agrupador1' in table 'ReporteBonificacionesVistaDT' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteBonificacionesVistaDT.agrupador1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agrupador2() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteBonificacionesVistaDT.agrupador2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'agrupador2' in table 'ReporteBonificacionesVistaDT' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteBonificacionesVistaDT.agrupador2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property agrupador3() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteBonificacionesVistaDT.agrupador3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'agrupador3' in table 'ReporteBonificacionesVistaDT' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteBonificacionesVistaDT.agrupador3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfolioBonificacionNull() As Boolean
            Return Me.IsNull(Me.tableReporteBonificacionesVistaDT.folioBonificacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfolioBonificacionNull()
            Me(Me.tableReporteBonificacionesVistaDT.folioBonificacionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoEANNull() As Boolean
            Return Me.IsNull(Me.tableReporteBonificacionesVistaDT.codigoEANColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoEANNull()
            Me(Me.tableReporteBonificacionesVistaDT.codigoEANColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaBonificacionNull() As Boolean
            Return Me.IsNull(Me.tableReporteBonificacionesVistaDT.fechaBonificacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaBonificacionNull()
            Me(Me.tableReporteBonificacionesVistaDT.fechaBonificacionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnombreProveedorNull() As Boolean
            Return Me.IsNull(Me.tableReporteBonificacionesVistaDT.nombreProveedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnombreProveedorNull()
            Me(Me.tableReporteBonificacionesVistaDT.nombreProveedorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoUsuarioCajeroNull() As Boolean
            Return Me.IsNull(Me.tableReporteBonificacionesVistaDT.codigoUsuarioCajeroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoUsuarioCajeroNull()
            Me(Me.tableReporteBonificacionesVistaDT.codigoUsuarioCajeroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescripcionProductoNull() As Boolean
            Return Me.IsNull(Me.tableReporteBonificacionesVistaDT.descripcionProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescripcionProductoNull()
            Me(Me.tableReporteBonificacionesVistaDT.descripcionProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscantidadNull() As Boolean
            Return Me.IsNull(Me.tableReporteBonificacionesVistaDT.cantidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcantidadNull()
            Me(Me.tableReporteBonificacionesVistaDT.cantidadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioUnitarioNull() As Boolean
            Return Me.IsNull(Me.tableReporteBonificacionesVistaDT.precioUnitarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioUnitarioNull()
            Me(Me.tableReporteBonificacionesVistaDT.precioUnitarioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteDescuentoUnitarioNull() As Boolean
            Return Me.IsNull(Me.tableReporteBonificacionesVistaDT.importeDescuentoUnitarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteDescuentoUnitarioNull()
            Me(Me.tableReporteBonificacionesVistaDT.importeDescuentoUnitarioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteIVAUnitarioNull() As Boolean
            Return Me.IsNull(Me.tableReporteBonificacionesVistaDT.importeIVAUnitarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteIVAUnitarioNull()
            Me(Me.tableReporteBonificacionesVistaDT.importeIVAUnitarioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteUnitarioNull() As Boolean
            Return Me.IsNull(Me.tableReporteBonificacionesVistaDT.importeUnitarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteUnitarioNull()
            Me(Me.tableReporteBonificacionesVistaDT.importeUnitarioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsseguimientoNull() As Boolean
            Return Me.IsNull(Me.tableReporteBonificacionesVistaDT.seguimientoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetseguimientoNull()
            Me(Me.tableReporteBonificacionesVistaDT.seguimientoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstipoProductoNull() As Boolean
            Return Me.IsNull(Me.tableReporteBonificacionesVistaDT.tipoProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettipoProductoNull()
            Me(Me.tableReporteBonificacionesVistaDT.tipoProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsgravaIVANull() As Boolean
            Return Me.IsNull(Me.tableReporteBonificacionesVistaDT.gravaIVAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetgravaIVANull()
            Me(Me.tableReporteBonificacionesVistaDT.gravaIVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdepartamentoNull() As Boolean
            Return Me.IsNull(Me.tableReporteBonificacionesVistaDT.departamentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdepartamentoNull()
            Me(Me.tableReporteBonificacionesVistaDT.departamentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagrupador1Null() As Boolean
            Return Me.IsNull(Me.tableReporteBonificacionesVistaDT.agrupador1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagrupador1Null()
            Me(Me.tableReporteBonificacionesVistaDT.agrupador1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagrupador2Null() As Boolean
            Return Me.IsNull(Me.tableReporteBonificacionesVistaDT.agrupador2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagrupador2Null()
            Me(Me.tableReporteBonificacionesVistaDT.agrupador2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isagrupador3Null() As Boolean
            Return Me.IsNull(Me.tableReporteBonificacionesVistaDT.agrupador3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setagrupador3Null()
            Me(Me.tableReporteBonificacionesVistaDT.agrupador3Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class BonificacionesNCCabDTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As BonificacionesNCCabDTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As BonificacionesNCCabDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As BonificacionesNCCabDTRow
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
    Public Class BonificacionesNCDetDTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As BonificacionesNCDetDTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As BonificacionesNCDetDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As BonificacionesNCDetDTRow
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
    Public Class BonificacionNCReporteDTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As BonificacionNCReporteDTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As BonificacionNCReporteDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As BonificacionNCReporteDTRow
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
    Public Class ReporteBonificacionesVistaDTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ReporteBonificacionesVistaDTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ReporteBonificacionesVistaDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ReporteBonificacionesVistaDTRow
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
