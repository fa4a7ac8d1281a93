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
 Global.System.Xml.Serialization.XmlRootAttribute("FacturasDS"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class FacturasDS
    Inherits Global.System.Data.DataSet
    
    Private tableFacturasElectronicasDT As FacturasElectronicasDTDataTable
    
    Private tableFacturasCabDT As FacturasCabDTDataTable
    
    Private tableClientesFacturasContadoDT As ClientesFacturasContadoDTDataTable
    
    Private tableFacturasDetDT As FacturasDetDTDataTable
    
    Private tableVentasFacturacionDT As VentasFacturacionDTDataTable
    
    Private tableFacturasTotalesDT As FacturasTotalesDTDataTable
    
    Private tableFacturasDetalleDT As FacturasDetalleDTDataTable
    
    Private tableFacturasListadoDT As FacturasListadoDTDataTable
    
    Private tableFacturaGlobalDT As FacturaGlobalDTDataTable
    
    Private tableFacturasImagenesDT As FacturasImagenesDTDataTable
    
    Private tableReporteListadoFacturasDT As ReporteListadoFacturasDTDataTable
    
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
            If (Not (ds.Tables("FacturasElectronicasDT")) Is Nothing) Then
                MyBase.Tables.Add(New FacturasElectronicasDTDataTable(ds.Tables("FacturasElectronicasDT")))
            End If
            If (Not (ds.Tables("FacturasCabDT")) Is Nothing) Then
                MyBase.Tables.Add(New FacturasCabDTDataTable(ds.Tables("FacturasCabDT")))
            End If
            If (Not (ds.Tables("ClientesFacturasContadoDT")) Is Nothing) Then
                MyBase.Tables.Add(New ClientesFacturasContadoDTDataTable(ds.Tables("ClientesFacturasContadoDT")))
            End If
            If (Not (ds.Tables("FacturasDetDT")) Is Nothing) Then
                MyBase.Tables.Add(New FacturasDetDTDataTable(ds.Tables("FacturasDetDT")))
            End If
            If (Not (ds.Tables("VentasFacturacionDT")) Is Nothing) Then
                MyBase.Tables.Add(New VentasFacturacionDTDataTable(ds.Tables("VentasFacturacionDT")))
            End If
            If (Not (ds.Tables("FacturasTotalesDT")) Is Nothing) Then
                MyBase.Tables.Add(New FacturasTotalesDTDataTable(ds.Tables("FacturasTotalesDT")))
            End If
            If (Not (ds.Tables("FacturasDetalleDT")) Is Nothing) Then
                MyBase.Tables.Add(New FacturasDetalleDTDataTable(ds.Tables("FacturasDetalleDT")))
            End If
            If (Not (ds.Tables("FacturasListadoDT")) Is Nothing) Then
                MyBase.Tables.Add(New FacturasListadoDTDataTable(ds.Tables("FacturasListadoDT")))
            End If
            If (Not (ds.Tables("FacturaGlobalDT")) Is Nothing) Then
                MyBase.Tables.Add(New FacturaGlobalDTDataTable(ds.Tables("FacturaGlobalDT")))
            End If
            If (Not (ds.Tables("FacturasImagenesDT")) Is Nothing) Then
                MyBase.Tables.Add(New FacturasImagenesDTDataTable(ds.Tables("FacturasImagenesDT")))
            End If
            If (Not (ds.Tables("ReporteListadoFacturasDT")) Is Nothing) Then
                MyBase.Tables.Add(New ReporteListadoFacturasDTDataTable(ds.Tables("ReporteListadoFacturasDT")))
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
    Public ReadOnly Property FacturasElectronicasDT() As FacturasElectronicasDTDataTable
        Get
            Return Me.tableFacturasElectronicasDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FacturasCabDT() As FacturasCabDTDataTable
        Get
            Return Me.tableFacturasCabDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ClientesFacturasContadoDT() As ClientesFacturasContadoDTDataTable
        Get
            Return Me.tableClientesFacturasContadoDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FacturasDetDT() As FacturasDetDTDataTable
        Get
            Return Me.tableFacturasDetDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VentasFacturacionDT() As VentasFacturacionDTDataTable
        Get
            Return Me.tableVentasFacturacionDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FacturasTotalesDT() As FacturasTotalesDTDataTable
        Get
            Return Me.tableFacturasTotalesDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FacturasDetalleDT() As FacturasDetalleDTDataTable
        Get
            Return Me.tableFacturasDetalleDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FacturasListadoDT() As FacturasListadoDTDataTable
        Get
            Return Me.tableFacturasListadoDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FacturaGlobalDT() As FacturaGlobalDTDataTable
        Get
            Return Me.tableFacturaGlobalDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FacturasImagenesDT() As FacturasImagenesDTDataTable
        Get
            Return Me.tableFacturasImagenesDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReporteListadoFacturasDT() As ReporteListadoFacturasDTDataTable
        Get
            Return Me.tableReporteListadoFacturasDT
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
        Dim cln As FacturasDS = CType(MyBase.Clone,FacturasDS)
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
            If (Not (ds.Tables("FacturasElectronicasDT")) Is Nothing) Then
                MyBase.Tables.Add(New FacturasElectronicasDTDataTable(ds.Tables("FacturasElectronicasDT")))
            End If
            If (Not (ds.Tables("FacturasCabDT")) Is Nothing) Then
                MyBase.Tables.Add(New FacturasCabDTDataTable(ds.Tables("FacturasCabDT")))
            End If
            If (Not (ds.Tables("ClientesFacturasContadoDT")) Is Nothing) Then
                MyBase.Tables.Add(New ClientesFacturasContadoDTDataTable(ds.Tables("ClientesFacturasContadoDT")))
            End If
            If (Not (ds.Tables("FacturasDetDT")) Is Nothing) Then
                MyBase.Tables.Add(New FacturasDetDTDataTable(ds.Tables("FacturasDetDT")))
            End If
            If (Not (ds.Tables("VentasFacturacionDT")) Is Nothing) Then
                MyBase.Tables.Add(New VentasFacturacionDTDataTable(ds.Tables("VentasFacturacionDT")))
            End If
            If (Not (ds.Tables("FacturasTotalesDT")) Is Nothing) Then
                MyBase.Tables.Add(New FacturasTotalesDTDataTable(ds.Tables("FacturasTotalesDT")))
            End If
            If (Not (ds.Tables("FacturasDetalleDT")) Is Nothing) Then
                MyBase.Tables.Add(New FacturasDetalleDTDataTable(ds.Tables("FacturasDetalleDT")))
            End If
            If (Not (ds.Tables("FacturasListadoDT")) Is Nothing) Then
                MyBase.Tables.Add(New FacturasListadoDTDataTable(ds.Tables("FacturasListadoDT")))
            End If
            If (Not (ds.Tables("FacturaGlobalDT")) Is Nothing) Then
                MyBase.Tables.Add(New FacturaGlobalDTDataTable(ds.Tables("FacturaGlobalDT")))
            End If
            If (Not (ds.Tables("FacturasImagenesDT")) Is Nothing) Then
                MyBase.Tables.Add(New FacturasImagenesDTDataTable(ds.Tables("FacturasImagenesDT")))
            End If
            If (Not (ds.Tables("ReporteListadoFacturasDT")) Is Nothing) Then
                MyBase.Tables.Add(New ReporteListadoFacturasDTDataTable(ds.Tables("ReporteListadoFacturasDT")))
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
        Me.tableFacturasElectronicasDT = CType(MyBase.Tables("FacturasElectronicasDT"),FacturasElectronicasDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFacturasElectronicasDT) Is Nothing) Then
                Me.tableFacturasElectronicasDT.InitVars
            End If
        End If
        Me.tableFacturasCabDT = CType(MyBase.Tables("FacturasCabDT"),FacturasCabDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFacturasCabDT) Is Nothing) Then
                Me.tableFacturasCabDT.InitVars
            End If
        End If
        Me.tableClientesFacturasContadoDT = CType(MyBase.Tables("ClientesFacturasContadoDT"),ClientesFacturasContadoDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableClientesFacturasContadoDT) Is Nothing) Then
                Me.tableClientesFacturasContadoDT.InitVars
            End If
        End If
        Me.tableFacturasDetDT = CType(MyBase.Tables("FacturasDetDT"),FacturasDetDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFacturasDetDT) Is Nothing) Then
                Me.tableFacturasDetDT.InitVars
            End If
        End If
        Me.tableVentasFacturacionDT = CType(MyBase.Tables("VentasFacturacionDT"),VentasFacturacionDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVentasFacturacionDT) Is Nothing) Then
                Me.tableVentasFacturacionDT.InitVars
            End If
        End If
        Me.tableFacturasTotalesDT = CType(MyBase.Tables("FacturasTotalesDT"),FacturasTotalesDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFacturasTotalesDT) Is Nothing) Then
                Me.tableFacturasTotalesDT.InitVars
            End If
        End If
        Me.tableFacturasDetalleDT = CType(MyBase.Tables("FacturasDetalleDT"),FacturasDetalleDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFacturasDetalleDT) Is Nothing) Then
                Me.tableFacturasDetalleDT.InitVars
            End If
        End If
        Me.tableFacturasListadoDT = CType(MyBase.Tables("FacturasListadoDT"),FacturasListadoDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFacturasListadoDT) Is Nothing) Then
                Me.tableFacturasListadoDT.InitVars
            End If
        End If
        Me.tableFacturaGlobalDT = CType(MyBase.Tables("FacturaGlobalDT"),FacturaGlobalDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFacturaGlobalDT) Is Nothing) Then
                Me.tableFacturaGlobalDT.InitVars
            End If
        End If
        Me.tableFacturasImagenesDT = CType(MyBase.Tables("FacturasImagenesDT"),FacturasImagenesDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFacturasImagenesDT) Is Nothing) Then
                Me.tableFacturasImagenesDT.InitVars
            End If
        End If
        Me.tableReporteListadoFacturasDT = CType(MyBase.Tables("ReporteListadoFacturasDT"),ReporteListadoFacturasDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReporteListadoFacturasDT) Is Nothing) Then
                Me.tableReporteListadoFacturasDT.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "FacturasDS"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/FacturasDS.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableFacturasElectronicasDT = New FacturasElectronicasDTDataTable()
        MyBase.Tables.Add(Me.tableFacturasElectronicasDT)
        Me.tableFacturasCabDT = New FacturasCabDTDataTable()
        MyBase.Tables.Add(Me.tableFacturasCabDT)
        Me.tableClientesFacturasContadoDT = New ClientesFacturasContadoDTDataTable()
        MyBase.Tables.Add(Me.tableClientesFacturasContadoDT)
        Me.tableFacturasDetDT = New FacturasDetDTDataTable()
        MyBase.Tables.Add(Me.tableFacturasDetDT)
        Me.tableVentasFacturacionDT = New VentasFacturacionDTDataTable()
        MyBase.Tables.Add(Me.tableVentasFacturacionDT)
        Me.tableFacturasTotalesDT = New FacturasTotalesDTDataTable()
        MyBase.Tables.Add(Me.tableFacturasTotalesDT)
        Me.tableFacturasDetalleDT = New FacturasDetalleDTDataTable()
        MyBase.Tables.Add(Me.tableFacturasDetalleDT)
        Me.tableFacturasListadoDT = New FacturasListadoDTDataTable()
        MyBase.Tables.Add(Me.tableFacturasListadoDT)
        Me.tableFacturaGlobalDT = New FacturaGlobalDTDataTable()
        MyBase.Tables.Add(Me.tableFacturaGlobalDT)
        Me.tableFacturasImagenesDT = New FacturasImagenesDTDataTable()
        MyBase.Tables.Add(Me.tableFacturasImagenesDT)
        Me.tableReporteListadoFacturasDT = New ReporteListadoFacturasDTDataTable()
        MyBase.Tables.Add(Me.tableReporteListadoFacturasDT)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeFacturasElectronicasDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeFacturasCabDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeClientesFacturasContadoDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeFacturasDetDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeVentasFacturacionDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeFacturasTotalesDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeFacturasDetalleDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeFacturasListadoDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeFacturaGlobalDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeFacturasImagenesDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeReporteListadoFacturasDT() As Boolean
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
        Dim ds As FacturasDS = New FacturasDS()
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class FacturasElectronicasDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfolioFactura As Global.System.Data.DataColumn
        
        Private columncodigoSucursal As Global.System.Data.DataColumn
        
        Private columnfactura As Global.System.Data.DataColumn
        
        Private columnfechaFactura As Global.System.Data.DataColumn
        
        Private columnestatus As Global.System.Data.DataColumn
        
        Private columncodigoUsuario As Global.System.Data.DataColumn
        
        Private columnfechaCancelacion As Global.System.Data.DataColumn
        
        Private columncodigousuarioCancelacion As Global.System.Data.DataColumn
        
        Private columnobservaciones As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "FacturasElectronicasDT"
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
        Public ReadOnly Property folioFacturaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfolioFactura
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoSucursalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoSucursal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property facturaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfactura
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fechaFacturaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfechaFactura
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property estatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnestatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoUsuarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoUsuario
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fechaCancelacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfechaCancelacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigousuarioCancelacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigousuarioCancelacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property observacionesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnobservaciones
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As FacturasElectronicasDTRow
            Get
                Return CType(Me.Rows(index),FacturasElectronicasDTRow)
            End Get
        End Property
        
        Public Event FacturasElectronicasDTRowChanging As FacturasElectronicasDTRowChangeEventHandler
        
        Public Event FacturasElectronicasDTRowChanged As FacturasElectronicasDTRowChangeEventHandler
        
        Public Event FacturasElectronicasDTRowDeleting As FacturasElectronicasDTRowChangeEventHandler
        
    End Class
    
End Class
