'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("ComprasDS"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class ComprasDS
    Inherits Global.System.Data.DataSet
    
    Private tableListadoComprasCab As ListadoComprasCabDataTable
    
    Private tableListadoComprasDet As ListadoComprasDetDataTable
    
    Private tableComprasCabDT As ComprasCabDTDataTable
    
    Private tableComprasDetDT As ComprasDetDTDataTable
    
    Private tableComprasDetGridDT As ComprasDetGridDTDataTable
    
    Private tableRepComprasFolioCompraDT As RepComprasFolioCompraDTDataTable
    
    Private tableRepDevolucionesCompraDT As RepDevolucionesCompraDTDataTable
    
    Private tableproductosPrecioDT As productosPrecioDTDataTable
    
    Private tableFacturaDT As FacturaDTDataTable
    
    Private tableProductosProveedoresBonificacionNCDT As ProductosProveedoresBonificacionNCDTDataTable
    
    Private tableReporteComprasVistaDT As ReporteComprasVistaDTDataTable
    
    Private relationListadoComprasCab_ListadoComprasDet As Global.System.Data.DataRelation
    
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
            If (Not (ds.Tables("ListadoComprasCab")) Is Nothing) Then
                MyBase.Tables.Add(New ListadoComprasCabDataTable(ds.Tables("ListadoComprasCab")))
            End If
            If (Not (ds.Tables("ListadoComprasDet")) Is Nothing) Then
                MyBase.Tables.Add(New ListadoComprasDetDataTable(ds.Tables("ListadoComprasDet")))
            End If
            If (Not (ds.Tables("ComprasCabDT")) Is Nothing) Then
                MyBase.Tables.Add(New ComprasCabDTDataTable(ds.Tables("ComprasCabDT")))
            End If
            If (Not (ds.Tables("ComprasDetDT")) Is Nothing) Then
                MyBase.Tables.Add(New ComprasDetDTDataTable(ds.Tables("ComprasDetDT")))
            End If
            If (Not (ds.Tables("ComprasDetGridDT")) Is Nothing) Then
                MyBase.Tables.Add(New ComprasDetGridDTDataTable(ds.Tables("ComprasDetGridDT")))
            End If
            If (Not (ds.Tables("RepComprasFolioCompraDT")) Is Nothing) Then
                MyBase.Tables.Add(New RepComprasFolioCompraDTDataTable(ds.Tables("RepComprasFolioCompraDT")))
            End If
            If (Not (ds.Tables("RepDevolucionesCompraDT")) Is Nothing) Then
                MyBase.Tables.Add(New RepDevolucionesCompraDTDataTable(ds.Tables("RepDevolucionesCompraDT")))
            End If
            If (Not (ds.Tables("productosPrecioDT")) Is Nothing) Then
                MyBase.Tables.Add(New productosPrecioDTDataTable(ds.Tables("productosPrecioDT")))
            End If
            If (Not (ds.Tables("FacturaDT")) Is Nothing) Then
                MyBase.Tables.Add(New FacturaDTDataTable(ds.Tables("FacturaDT")))
            End If
            If (Not (ds.Tables("ProductosProveedoresBonificacionNCDT")) Is Nothing) Then
                MyBase.Tables.Add(New ProductosProveedoresBonificacionNCDTDataTable(ds.Tables("ProductosProveedoresBonificacionNCDT")))
            End If
            If (Not (ds.Tables("ReporteComprasVistaDT")) Is Nothing) Then
                MyBase.Tables.Add(New ReporteComprasVistaDTDataTable(ds.Tables("ReporteComprasVistaDT")))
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
    Public ReadOnly Property ListadoComprasCab() As ListadoComprasCabDataTable
        Get
            Return Me.tableListadoComprasCab
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ListadoComprasDet() As ListadoComprasDetDataTable
        Get
            Return Me.tableListadoComprasDet
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ComprasCabDT() As ComprasCabDTDataTable
        Get
            Return Me.tableComprasCabDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ComprasDetDT() As ComprasDetDTDataTable
        Get
            Return Me.tableComprasDetDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ComprasDetGridDT() As ComprasDetGridDTDataTable
        Get
            Return Me.tableComprasDetGridDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property RepComprasFolioCompraDT() As RepComprasFolioCompraDTDataTable
        Get
            Return Me.tableRepComprasFolioCompraDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property RepDevolucionesCompraDT() As RepDevolucionesCompraDTDataTable
        Get
            Return Me.tableRepDevolucionesCompraDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property productosPrecioDT() As productosPrecioDTDataTable
        Get
            Return Me.tableproductosPrecioDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FacturaDT() As FacturaDTDataTable
        Get
            Return Me.tableFacturaDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ProductosProveedoresBonificacionNCDT() As ProductosProveedoresBonificacionNCDTDataTable
        Get
            Return Me.tableProductosProveedoresBonificacionNCDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReporteComprasVistaDT() As ReporteComprasVistaDTDataTable
        Get
            Return Me.tableReporteComprasVistaDT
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
        Dim cln As ComprasDS = CType(MyBase.Clone,ComprasDS)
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
            If (Not (ds.Tables("ListadoComprasCab")) Is Nothing) Then
                MyBase.Tables.Add(New ListadoComprasCabDataTable(ds.Tables("ListadoComprasCab")))
            End If
            If (Not (ds.Tables("ListadoComprasDet")) Is Nothing) Then
                MyBase.Tables.Add(New ListadoComprasDetDataTable(ds.Tables("ListadoComprasDet")))
            End If
            If (Not (ds.Tables("ComprasCabDT")) Is Nothing) Then
                MyBase.Tables.Add(New ComprasCabDTDataTable(ds.Tables("ComprasCabDT")))
            End If
            If (Not (ds.Tables("ComprasDetDT")) Is Nothing) Then
                MyBase.Tables.Add(New ComprasDetDTDataTable(ds.Tables("ComprasDetDT")))
            End If
            If (Not (ds.Tables("ComprasDetGridDT")) Is Nothing) Then
                MyBase.Tables.Add(New ComprasDetGridDTDataTable(ds.Tables("ComprasDetGridDT")))
            End If
            If (Not (ds.Tables("RepComprasFolioCompraDT")) Is Nothing) Then
                MyBase.Tables.Add(New RepComprasFolioCompraDTDataTable(ds.Tables("RepComprasFolioCompraDT")))
            End If
            If (Not (ds.Tables("RepDevolucionesCompraDT")) Is Nothing) Then
                MyBase.Tables.Add(New RepDevolucionesCompraDTDataTable(ds.Tables("RepDevolucionesCompraDT")))
            End If
            If (Not (ds.Tables("productosPrecioDT")) Is Nothing) Then
                MyBase.Tables.Add(New productosPrecioDTDataTable(ds.Tables("productosPrecioDT")))
            End If
            If (Not (ds.Tables("FacturaDT")) Is Nothing) Then
                MyBase.Tables.Add(New FacturaDTDataTable(ds.Tables("FacturaDT")))
            End If
            If (Not (ds.Tables("ProductosProveedoresBonificacionNCDT")) Is Nothing) Then
                MyBase.Tables.Add(New ProductosProveedoresBonificacionNCDTDataTable(ds.Tables("ProductosProveedoresBonificacionNCDT")))
            End If
            If (Not (ds.Tables("ReporteComprasVistaDT")) Is Nothing) Then
                MyBase.Tables.Add(New ReporteComprasVistaDTDataTable(ds.Tables("ReporteComprasVistaDT")))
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
        Me.tableListadoComprasCab = CType(MyBase.Tables("ListadoComprasCab"),ListadoComprasCabDataTable)
        If (initTable = true) Then
            If (Not (Me.tableListadoComprasCab) Is Nothing) Then
                Me.tableListadoComprasCab.InitVars
            End If
        End If
        Me.tableListadoComprasDet = CType(MyBase.Tables("ListadoComprasDet"),ListadoComprasDetDataTable)
        If (initTable = true) Then
            If (Not (Me.tableListadoComprasDet) Is Nothing) Then
                Me.tableListadoComprasDet.InitVars
            End If
        End If
        Me.tableComprasCabDT = CType(MyBase.Tables("ComprasCabDT"),ComprasCabDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableComprasCabDT) Is Nothing) Then
                Me.tableComprasCabDT.InitVars
            End If
        End If
        Me.tableComprasDetDT = CType(MyBase.Tables("ComprasDetDT"),ComprasDetDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableComprasDetDT) Is Nothing) Then
                Me.tableComprasDetDT.InitVars
            End If
        End If
        Me.tableComprasDetGridDT = CType(MyBase.Tables("ComprasDetGridDT"),ComprasDetGridDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableComprasDetGridDT) Is Nothing) Then
                Me.tableComprasDetGridDT.InitVars
            End If
        End If
        Me.tableRepComprasFolioCompraDT = CType(MyBase.Tables("RepComprasFolioCompraDT"),RepComprasFolioCompraDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRepComprasFolioCompraDT) Is Nothing) Then
                Me.tableRepComprasFolioCompraDT.InitVars
            End If
        End If
        Me.tableRepDevolucionesCompraDT = CType(MyBase.Tables("RepDevolucionesCompraDT"),RepDevolucionesCompraDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRepDevolucionesCompraDT) Is Nothing) Then
                Me.tableRepDevolucionesCompraDT.InitVars
            End If
        End If
        Me.tableproductosPrecioDT = CType(MyBase.Tables("productosPrecioDT"),productosPrecioDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableproductosPrecioDT) Is Nothing) Then
                Me.tableproductosPrecioDT.InitVars
            End If
        End If
        Me.tableFacturaDT = CType(MyBase.Tables("FacturaDT"),FacturaDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFacturaDT) Is Nothing) Then
                Me.tableFacturaDT.InitVars
            End If
        End If
        Me.tableProductosProveedoresBonificacionNCDT = CType(MyBase.Tables("ProductosProveedoresBonificacionNCDT"),ProductosProveedoresBonificacionNCDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProductosProveedoresBonificacionNCDT) Is Nothing) Then
                Me.tableProductosProveedoresBonificacionNCDT.InitVars
            End If
        End If
        Me.tableReporteComprasVistaDT = CType(MyBase.Tables("ReporteComprasVistaDT"),ReporteComprasVistaDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReporteComprasVistaDT) Is Nothing) Then
                Me.tableReporteComprasVistaDT.InitVars
            End If
        End If
        Me.relationListadoComprasCab_ListadoComprasDet = Me.Relations("ListadoComprasCab_ListadoComprasDet")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "ComprasDS"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/ComprasDS.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableListadoComprasCab = New ListadoComprasCabDataTable()
        MyBase.Tables.Add(Me.tableListadoComprasCab)
        Me.tableListadoComprasDet = New ListadoComprasDetDataTable()
        MyBase.Tables.Add(Me.tableListadoComprasDet)
        Me.tableComprasCabDT = New ComprasCabDTDataTable()
        MyBase.Tables.Add(Me.tableComprasCabDT)
        Me.tableComprasDetDT = New ComprasDetDTDataTable()
        MyBase.Tables.Add(Me.tableComprasDetDT)
        Me.tableComprasDetGridDT = New ComprasDetGridDTDataTable()
        MyBase.Tables.Add(Me.tableComprasDetGridDT)
        Me.tableRepComprasFolioCompraDT = New RepComprasFolioCompraDTDataTable()
        MyBase.Tables.Add(Me.tableRepComprasFolioCompraDT)
        Me.tableRepDevolucionesCompraDT = New RepDevolucionesCompraDTDataTable()
        MyBase.Tables.Add(Me.tableRepDevolucionesCompraDT)
        Me.tableproductosPrecioDT = New productosPrecioDTDataTable()
        MyBase.Tables.Add(Me.tableproductosPrecioDT)
        Me.tableFacturaDT = New FacturaDTDataTable()
        MyBase.Tables.Add(Me.tableFacturaDT)
        Me.tableProductosProveedoresBonificacionNCDT = New ProductosProveedoresBonificacionNCDTDataTable()
        MyBase.Tables.Add(Me.tableProductosProveedoresBonificacionNCDT)
        Me.tableReporteComprasVistaDT = New ReporteComprasVistaDTDataTable()
        MyBase.Tables.Add(Me.tableReporteComprasVistaDT)
        Me.relationListadoComprasCab_ListadoComprasDet = New Global.System.Data.DataRelation("ListadoComprasCab_ListadoComprasDet", New Global.System.Data.DataColumn() {Me.tableListadoComprasCab.folioCompraColumn}, New Global.System.Data.DataColumn() {Me.tableListadoComprasDet.folioCompraColumn}, false)
        Me.Relations.Add(Me.relationListadoComprasCab_ListadoComprasDet)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeListadoComprasCab() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeListadoComprasDet() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeComprasCabDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeComprasDetDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeComprasDetGridDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeRepComprasFolioCompraDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeRepDevolucionesCompraDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeproductosPrecioDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeFacturaDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeProductosProveedoresBonificacionNCDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeReporteComprasVistaDT() As Boolean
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
        Dim ds As ComprasDS = New ComprasDS()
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ListadoComprasCabDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfolioCompra As Global.System.Data.DataColumn
        
        Private columndocumento As Global.System.Data.DataColumn
        
        Private columnfechaCompra As Global.System.Data.DataColumn
        
        Private columncodigoProveedor As Global.System.Data.DataColumn
        
        Private columnnombreProveedor As Global.System.Data.DataColumn
        
        Private columnfolioFactura As Global.System.Data.DataColumn
        
        Private columnfolioPedido As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ListadoComprasCab"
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
        Public ReadOnly Property fechaCompraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfechaCompra
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoProveedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoProveedor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nombreProveedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnombreProveedor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property folioFacturaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfolioFactura
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property folioPedidoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfolioPedido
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ListadoComprasCabRow
            Get
                Return CType(Me.Rows(index),ListadoComprasCabRow)
            End Get
        End Property
        
        Public Event ListadoComprasCabRowChanging As ListadoComprasCabRowChangeEventHandler
        
        Public Event ListadoComprasCabRowChanged As ListadoComprasCabRowChangeEventHandler
        
        Public Event ListadoComprasCabRowDeleting As ListadoComprasCabRowChangeEventHandler
        
    End Class
    
End Class
