Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DevolucionesDS"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class DevolucionesDS
    Inherits Global.System.Data.DataSet
    
    Private tableDevolucionesEgresosDT As DevolucionesEgresosDTDataTable
    
    Private tablevenDevolucionesDet As venDevolucionesDetDataTable
    
    Private tablevenDevolucionesCab As venDevolucionesCabDataTable
    
    Private tableDevolucionDT As DevolucionesDS.DevolucionDTDataTable
    
    Private tableticketCabeceroWeb As DevolucionesDS.ticketCabeceroWebDataTable
    
    Private tableVentasDetDT As DevolucionesDS.VentasDetDTDataTable
    
    Private tableVentasCabListadoDT As DevolucionesDS.VentasCabListadoDTDataTable
    
    Private tableReporteDevolucionesDT As DevolucionesDS.ReporteDevolucionesDTDataTable
    
    Private tableReporteDevolucionesVistaDT As DevolucionesDS.ReporteDevolucionesVistaDTDataTable
    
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
        Me.InitExpressions
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.ExcludeSchema) Then
                Me.InitExpressions
            End If
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("DevolucionesEgresosDT")) Is Nothing) Then
                MyBase.Tables.Add(New DevolucionesEgresosDTDataTable(ds.Tables("DevolucionesEgresosDT")))
            End If
            If (Not (ds.Tables("venDevolucionesDet")) Is Nothing) Then
                MyBase.Tables.Add(New venDevolucionesDetDataTable(ds.Tables("venDevolucionesDet")))
            End If
            If (Not (ds.Tables("venDevolucionesCab")) Is Nothing) Then
                MyBase.Tables.Add(New venDevolucionesCabDataTable(ds.Tables("venDevolucionesCab")))
            End If
            If (Not (ds.Tables("DevolucionDT")) Is Nothing) Then
                MyBase.Tables.Add(New DevolucionesDS.DevolucionDTDataTable(ds.Tables("DevolucionDT")))
            End If
            If (Not (ds.Tables("ticketCabeceroWeb")) Is Nothing) Then
                MyBase.Tables.Add(New DevolucionesDS.ticketCabeceroWebDataTable(ds.Tables("ticketCabeceroWeb")))
            End If
            If (Not (ds.Tables("VentasDetDT")) Is Nothing) Then
                MyBase.Tables.Add(New DevolucionesDS.VentasDetDTDataTable(ds.Tables("VentasDetDT")))
            End If
            If (Not (ds.Tables("VentasCabListadoDT")) Is Nothing) Then
                MyBase.Tables.Add(New DevolucionesDS.VentasCabListadoDTDataTable(ds.Tables("VentasCabListadoDT")))
            End If
            If (Not (ds.Tables("ReporteDevolucionesDT")) Is Nothing) Then
                MyBase.Tables.Add(New DevolucionesDS.ReporteDevolucionesDTDataTable(ds.Tables("ReporteDevolucionesDT")))
            End If
            If (Not (ds.Tables("ReporteDevolucionesVistaDT")) Is Nothing) Then
                MyBase.Tables.Add(New DevolucionesDS.ReporteDevolucionesVistaDTDataTable(ds.Tables("ReporteDevolucionesVistaDT")))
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
            Me.InitExpressions
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DevolucionesEgresosDT() As DevolucionesEgresosDTDataTable
        Get
            Return Me.tableDevolucionesEgresosDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property venDevolucionesDet() As venDevolucionesDetDataTable
        Get
            Return Me.tablevenDevolucionesDet
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property venDevolucionesCab() As venDevolucionesCabDataTable
        Get
            Return Me.tablevenDevolucionesCab
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DevolucionDT() As DevolucionesDS.DevolucionDTDataTable
        Get
            Return Me.tableDevolucionDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ticketCabeceroWeb() As DevolucionesDS.ticketCabeceroWebDataTable
        Get
            Return Me.tableticketCabeceroWeb
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VentasDetDT() As DevolucionesDS.VentasDetDTDataTable
        Get
            Return Me.tableVentasDetDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VentasCabListadoDT() As DevolucionesDS.VentasCabListadoDTDataTable
        Get
            Return Me.tableVentasCabListadoDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReporteDevolucionesDT() As DevolucionesDS.ReporteDevolucionesDTDataTable
        Get
            Return Me.tableReporteDevolucionesDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReporteDevolucionesVistaDT() As DevolucionesDS.ReporteDevolucionesVistaDTDataTable
        Get
            Return Me.tableReporteDevolucionesVistaDT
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
        Dim cln As DevolucionesDS = CType(MyBase.Clone,DevolucionesDS)
        cln.InitVars
        cln.InitExpressions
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
            If (Not (ds.Tables("DevolucionesEgresosDT")) Is Nothing) Then
                MyBase.Tables.Add(New DevolucionesEgresosDTDataTable(ds.Tables("DevolucionesEgresosDT")))
            End If
            If (Not (ds.Tables("venDevolucionesDet")) Is Nothing) Then
                MyBase.Tables.Add(New venDevolucionesDetDataTable(ds.Tables("venDevolucionesDet")))
            End If
            If (Not (ds.Tables("venDevolucionesCab")) Is Nothing) Then
                MyBase.Tables.Add(New venDevolucionesCabDataTable(ds.Tables("venDevolucionesCab")))
            End If
            If (Not (ds.Tables("DevolucionDT")) Is Nothing) Then
                MyBase.Tables.Add(New DevolucionesDS.DevolucionDTDataTable(ds.Tables("DevolucionDT")))
            End If
            If (Not (ds.Tables("ticketCabeceroWeb")) Is Nothing) Then
                MyBase.Tables.Add(New DevolucionesDS.ticketCabeceroWebDataTable(ds.Tables("ticketCabeceroWeb")))
            End If
            If (Not (ds.Tables("VentasDetDT")) Is Nothing) Then
                MyBase.Tables.Add(New DevolucionesDS.VentasDetDTDataTable(ds.Tables("VentasDetDT")))
            End If
            If (Not (ds.Tables("VentasCabListadoDT")) Is Nothing) Then
                MyBase.Tables.Add(New DevolucionesDS.VentasCabListadoDTDataTable(ds.Tables("VentasCabListadoDT")))
            End If
            If (Not (ds.Tables("ReporteDevolucionesDT")) Is Nothing) Then
                MyBase.Tables.Add(New DevolucionesDS.ReporteDevolucionesDTDataTable(ds.Tables("ReporteDevolucionesDT")))
            End If
            If (Not (ds.Tables("ReporteDevolucionesVistaDT")) Is Nothing) Then
                MyBase.Tables.Add(New DevolucionesDS.ReporteDevolucionesVistaDTDataTable(ds.Tables("ReporteDevolucionesVistaDT")))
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
        Me.tableDevolucionesEgresosDT = CType(MyBase.Tables("DevolucionesEgresosDT"),DevolucionesEgresosDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDevolucionesEgresosDT) Is Nothing) Then
                Me.tableDevolucionesEgresosDT.InitVars
            End If
        End If
        Me.tablevenDevolucionesDet = CType(MyBase.Tables("venDevolucionesDet"),venDevolucionesDetDataTable)
        If (initTable = true) Then
            If (Not (Me.tablevenDevolucionesDet) Is Nothing) Then
                Me.tablevenDevolucionesDet.InitVars
            End If
        End If
        Me.tablevenDevolucionesCab = CType(MyBase.Tables("venDevolucionesCab"),venDevolucionesCabDataTable)
        If (initTable = true) Then
            If (Not (Me.tablevenDevolucionesCab) Is Nothing) Then
                Me.tablevenDevolucionesCab.InitVars
            End If
        End If
        Me.tableDevolucionDT = CType(MyBase.Tables("DevolucionDT"),DevolucionesDS.DevolucionDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDevolucionDT) Is Nothing) Then
                Me.tableDevolucionDT.InitVars
            End If
        End If
        Me.tableticketCabeceroWeb = CType(MyBase.Tables("ticketCabeceroWeb"),DevolucionesDS.ticketCabeceroWebDataTable)
        If (initTable = true) Then
            If (Not (Me.tableticketCabeceroWeb) Is Nothing) Then
                Me.tableticketCabeceroWeb.InitVars
            End If
        End If
        Me.tableVentasDetDT = CType(MyBase.Tables("VentasDetDT"),DevolucionesDS.VentasDetDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVentasDetDT) Is Nothing) Then
                Me.tableVentasDetDT.InitVars
            End If
        End If
        Me.tableVentasCabListadoDT = CType(MyBase.Tables("VentasCabListadoDT"),DevolucionesDS.VentasCabListadoDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVentasCabListadoDT) Is Nothing) Then
                Me.tableVentasCabListadoDT.InitVars
            End If
        End If
        Me.tableReporteDevolucionesDT = CType(MyBase.Tables("ReporteDevolucionesDT"),DevolucionesDS.ReporteDevolucionesDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReporteDevolucionesDT) Is Nothing) Then
                Me.tableReporteDevolucionesDT.InitVars
            End If
        End If
        Me.tableReporteDevolucionesVistaDT = CType(MyBase.Tables("ReporteDevolucionesVistaDT"),DevolucionesDS.ReporteDevolucionesVistaDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReporteDevolucionesVistaDT) Is Nothing) Then
                Me.tableReporteDevolucionesVistaDT.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DevolucionesDS"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DevolucionesDS.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableDevolucionesEgresosDT = New DevolucionesEgresosDTDataTable()
        MyBase.Tables.Add(Me.tableDevolucionesEgresosDT)
        Me.tablevenDevolucionesDet = New venDevolucionesDetDataTable(false)
        MyBase.Tables.Add(Me.tablevenDevolucionesDet)
        Me.tablevenDevolucionesCab = New venDevolucionesCabDataTable()
        MyBase.Tables.Add(Me.tablevenDevolucionesCab)
        Me.tableDevolucionDT = New DevolucionesDS.DevolucionDTDataTable()
        MyBase.Tables.Add(Me.tableDevolucionDT)
        Me.tableticketCabeceroWeb = New DevolucionesDS.ticketCabeceroWebDataTable()
        MyBase.Tables.Add(Me.tableticketCabeceroWeb)
        Me.tableVentasDetDT = New DevolucionesDS.VentasDetDTDataTable()
        MyBase.Tables.Add(Me.tableVentasDetDT)
        Me.tableVentasCabListadoDT = New DevolucionesDS.VentasCabListadoDTDataTable()
        MyBase.Tables.Add(Me.tableVentasCabListadoDT)
        Me.tableReporteDevolucionesDT = New DevolucionesDS.ReporteDevolucionesDTDataTable()
        MyBase.Tables.Add(Me.tableReporteDevolucionesDT)
        Me.tableReporteDevolucionesVistaDT = New DevolucionesDS.ReporteDevolucionesVistaDTDataTable()
        MyBase.Tables.Add(Me.tableReporteDevolucionesVistaDT)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDevolucionesEgresosDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializevenDevolucionesDet() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializevenDevolucionesCab() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDevolucionDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeticketCabeceroWeb() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeVentasDetDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeVentasCabListadoDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeReporteDevolucionesDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeReporteDevolucionesVistaDT() As Boolean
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
        Dim ds As DevolucionesDS = New DevolucionesDS()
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
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitExpressions()
        Me.venDevolucionesDet.SumaColumn.Expression = "cantidad"
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class DevolucionesEgresosDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfolioDevolucion As Global.System.Data.DataColumn
        
        Private columncodigoFormaPago As Global.System.Data.DataColumn
        
        Private columncodigoSucursal As Global.System.Data.DataColumn
        
        Private columncodigoCaja As Global.System.Data.DataColumn
        
        Private columncodigoUsuarioCajero As Global.System.Data.DataColumn
        
        Private columnfechaEgreso As Global.System.Data.DataColumn
        
        Private columnfechaHoraEgreso As Global.System.Data.DataColumn
        
        Private columnnumeroDocumento As Global.System.Data.DataColumn
        
        Private columnnumeroAutorizacion As Global.System.Data.DataColumn
        
        Private columnimportePago As Global.System.Data.DataColumn
        
        Private columntipoCambio As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DevolucionesEgresosDT"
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
        Public ReadOnly Property folioDevolucionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfolioDevolucion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoFormaPagoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoFormaPago
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoSucursalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoSucursal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoCajaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoCaja
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoUsuarioCajeroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoUsuarioCajero
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fechaEgresoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfechaEgreso
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fechaHoraEgresoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfechaHoraEgreso
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property numeroDocumentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnumeroDocumento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property numeroAutorizacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnumeroAutorizacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importePagoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimportePago
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tipoCambioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipoCambio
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DevolucionesEgresosDTRow
            Get
                Return CType(Me.Rows(index),DevolucionesEgresosDTRow)
            End Get
        End Property
        
        Public Event DevolucionesEgresosDTRowChanging As DevolucionesEgresosDTRowChangeEventHandler
        
        Public Event DevolucionesEgresosDTRowChanged As DevolucionesEgresosDTRowChangeEventHandler
        
        Public Event DevolucionesEgresosDTRowDeleting As DevolucionesEgresosDTRowChangeEventHandler
        
        Public Event DevolucionesEgresosDTRowDeleted As DevolucionesEgresosDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDevolucionesEgresosDTRow(ByVal row As DevolucionesEgresosDTRow)
            Me.Rows.Add(row)
        End Sub
        
    End Class
    
End Class
