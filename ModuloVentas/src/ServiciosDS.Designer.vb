Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("ServiciosDS"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class ServiciosDS
    Inherits Global.System.Data.DataSet
    
    Private tableServiciosElectronicosDT As ServiciosElectronicosDTDataTable
    
    Private tabletelefonicasDT As telefonicasDTDataTable
    
    Private tabledetalleTelefonicaDT As detalleTelefonicaDTDataTable
    
    Private tableserviciosDT As serviciosDTDataTable
    
    Private tableconciliacionDT As conciliacionDTDataTable
    
    Private tableConciliacionDatalogicDT As ConciliacionDatalogicDTDataTable
    
    Private tableremesasDT As remesasDTDataTable
    
    Private tableCamposRespuestaDT As CamposRespuestaDTDataTable
    
    Private tableConciliacion3VServyTAE As Conciliacion3VServyTAEDataTable
    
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
            If (Not (ds.Tables("ServiciosElectronicosDT")) Is Nothing) Then
                MyBase.Tables.Add(New ServiciosElectronicosDTDataTable(ds.Tables("ServiciosElectronicosDT")))
            End If
            If (Not (ds.Tables("telefonicasDT")) Is Nothing) Then
                MyBase.Tables.Add(New telefonicasDTDataTable(ds.Tables("telefonicasDT")))
            End If
            If (Not (ds.Tables("detalleTelefonicaDT")) Is Nothing) Then
                MyBase.Tables.Add(New detalleTelefonicaDTDataTable(ds.Tables("detalleTelefonicaDT")))
            End If
            If (Not (ds.Tables("serviciosDT")) Is Nothing) Then
                MyBase.Tables.Add(New serviciosDTDataTable(ds.Tables("serviciosDT")))
            End If
            If (Not (ds.Tables("conciliacionDT")) Is Nothing) Then
                MyBase.Tables.Add(New conciliacionDTDataTable(ds.Tables("conciliacionDT")))
            End If
            If (Not (ds.Tables("ConciliacionDatalogicDT")) Is Nothing) Then
                MyBase.Tables.Add(New ConciliacionDatalogicDTDataTable(ds.Tables("ConciliacionDatalogicDT")))
            End If
            If (Not (ds.Tables("remesasDT")) Is Nothing) Then
                MyBase.Tables.Add(New remesasDTDataTable(ds.Tables("remesasDT")))
            End If
            If (Not (ds.Tables("CamposRespuestaDT")) Is Nothing) Then
                MyBase.Tables.Add(New CamposRespuestaDTDataTable(ds.Tables("CamposRespuestaDT")))
            End If
            If (Not (ds.Tables("Conciliacion3VServyTAE")) Is Nothing) Then
                MyBase.Tables.Add(New Conciliacion3VServyTAEDataTable(ds.Tables("Conciliacion3VServyTAE")))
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
    Public ReadOnly Property ServiciosElectronicosDT() As ServiciosElectronicosDTDataTable
        Get
            Return Me.tableServiciosElectronicosDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property telefonicasDT() As telefonicasDTDataTable
        Get
            Return Me.tabletelefonicasDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property detalleTelefonicaDT() As detalleTelefonicaDTDataTable
        Get
            Return Me.tabledetalleTelefonicaDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property serviciosDT() As serviciosDTDataTable
        Get
            Return Me.tableserviciosDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property conciliacionDT() As conciliacionDTDataTable
        Get
            Return Me.tableconciliacionDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ConciliacionDatalogicDT() As ConciliacionDatalogicDTDataTable
        Get
            Return Me.tableConciliacionDatalogicDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property remesasDT() As remesasDTDataTable
        Get
            Return Me.tableremesasDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CamposRespuestaDT() As CamposRespuestaDTDataTable
        Get
            Return Me.tableCamposRespuestaDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Conciliacion3VServyTAE() As Conciliacion3VServyTAEDataTable
        Get
            Return Me.tableConciliacion3VServyTAE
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
        Dim cln As ServiciosDS = CType(MyBase.Clone,ServiciosDS)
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
            If (Not (ds.Tables("ServiciosElectronicosDT")) Is Nothing) Then
                MyBase.Tables.Add(New ServiciosElectronicosDTDataTable(ds.Tables("ServiciosElectronicosDT")))
            End If
            If (Not (ds.Tables("telefonicasDT")) Is Nothing) Then
                MyBase.Tables.Add(New telefonicasDTDataTable(ds.Tables("telefonicasDT")))
            End If
            If (Not (ds.Tables("detalleTelefonicaDT")) Is Nothing) Then
                MyBase.Tables.Add(New detalleTelefonicaDTDataTable(ds.Tables("detalleTelefonicaDT")))
            End If
            If (Not (ds.Tables("serviciosDT")) Is Nothing) Then
                MyBase.Tables.Add(New serviciosDTDataTable(ds.Tables("serviciosDT")))
            End If
            If (Not (ds.Tables("conciliacionDT")) Is Nothing) Then
                MyBase.Tables.Add(New conciliacionDTDataTable(ds.Tables("conciliacionDT")))
            End If
            If (Not (ds.Tables("ConciliacionDatalogicDT")) Is Nothing) Then
                MyBase.Tables.Add(New ConciliacionDatalogicDTDataTable(ds.Tables("ConciliacionDatalogicDT")))
            End If
            If (Not (ds.Tables("remesasDT")) Is Nothing) Then
                MyBase.Tables.Add(New remesasDTDataTable(ds.Tables("remesasDT")))
            End If
            If (Not (ds.Tables("CamposRespuestaDT")) Is Nothing) Then
                MyBase.Tables.Add(New CamposRespuestaDTDataTable(ds.Tables("CamposRespuestaDT")))
            End If
            If (Not (ds.Tables("Conciliacion3VServyTAE")) Is Nothing) Then
                MyBase.Tables.Add(New Conciliacion3VServyTAEDataTable(ds.Tables("Conciliacion3VServyTAE")))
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
        Me.tableServiciosElectronicosDT = CType(MyBase.Tables("ServiciosElectronicosDT"),ServiciosElectronicosDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableServiciosElectronicosDT) Is Nothing) Then
                Me.tableServiciosElectronicosDT.InitVars
            End If
        End If
        Me.tabletelefonicasDT = CType(MyBase.Tables("telefonicasDT"),telefonicasDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tabletelefonicasDT) Is Nothing) Then
                Me.tabletelefonicasDT.InitVars
            End If
        End If
        Me.tabledetalleTelefonicaDT = CType(MyBase.Tables("detalleTelefonicaDT"),detalleTelefonicaDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledetalleTelefonicaDT) Is Nothing) Then
                Me.tabledetalleTelefonicaDT.InitVars
            End If
        End If
        Me.tableserviciosDT = CType(MyBase.Tables("serviciosDT"),serviciosDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableserviciosDT) Is Nothing) Then
                Me.tableserviciosDT.InitVars
            End If
        End If
        Me.tableconciliacionDT = CType(MyBase.Tables("conciliacionDT"),conciliacionDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableconciliacionDT) Is Nothing) Then
                Me.tableconciliacionDT.InitVars
            End If
        End If
        Me.tableConciliacionDatalogicDT = CType(MyBase.Tables("ConciliacionDatalogicDT"),ConciliacionDatalogicDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableConciliacionDatalogicDT) Is Nothing) Then
                Me.tableConciliacionDatalogicDT.InitVars
            End If
        End If
        Me.tableremesasDT = CType(MyBase.Tables("remesasDT"),remesasDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableremesasDT) Is Nothing) Then
                Me.tableremesasDT.InitVars
            End If
        End If
        Me.tableCamposRespuestaDT = CType(MyBase.Tables("CamposRespuestaDT"),CamposRespuestaDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCamposRespuestaDT) Is Nothing) Then
                Me.tableCamposRespuestaDT.InitVars
            End If
        End If
        Me.tableConciliacion3VServyTAE = CType(MyBase.Tables("Conciliacion3VServyTAE"),Conciliacion3VServyTAEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableConciliacion3VServyTAE) Is Nothing) Then
                Me.tableConciliacion3VServyTAE.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "ServiciosDS"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/ServiciosDS.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableServiciosElectronicosDT = New ServiciosElectronicosDTDataTable()
        MyBase.Tables.Add(Me.tableServiciosElectronicosDT)
        Me.tabletelefonicasDT = New telefonicasDTDataTable()
        MyBase.Tables.Add(Me.tabletelefonicasDT)
        Me.tabledetalleTelefonicaDT = New detalleTelefonicaDTDataTable()
        MyBase.Tables.Add(Me.tabledetalleTelefonicaDT)
        Me.tableserviciosDT = New serviciosDTDataTable()
        MyBase.Tables.Add(Me.tableserviciosDT)
        Me.tableconciliacionDT = New conciliacionDTDataTable()
        MyBase.Tables.Add(Me.tableconciliacionDT)
        Me.tableConciliacionDatalogicDT = New ConciliacionDatalogicDTDataTable()
        MyBase.Tables.Add(Me.tableConciliacionDatalogicDT)
        Me.tableremesasDT = New remesasDTDataTable()
        MyBase.Tables.Add(Me.tableremesasDT)
        Me.tableCamposRespuestaDT = New CamposRespuestaDTDataTable()
        MyBase.Tables.Add(Me.tableCamposRespuestaDT)
        Me.tableConciliacion3VServyTAE = New Conciliacion3VServyTAEDataTable()
        MyBase.Tables.Add(Me.tableConciliacion3VServyTAE)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeServiciosElectronicosDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializetelefonicasDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializedetalleTelefonicaDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeserviciosDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeconciliacionDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeConciliacionDatalogicDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeremesasDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCamposRespuestaDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeConciliacion3VServyTAE() As Boolean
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
        Dim ds As ServiciosDS = New ServiciosDS()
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
    Partial Public Class ServiciosElectronicosDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columncodigoServicioElectronico As Global.System.Data.DataColumn
        
        Private columnSKU As Global.System.Data.DataColumn
        
        Private columndescripcion As Global.System.Data.DataColumn
        
        Private columntipoServicioTAE As Global.System.Data.DataColumn
        
        Private columntelefonica As Global.System.Data.DataColumn
        
        Private columnproveedor As Global.System.Data.DataColumn
        
        Private columnimporte As Global.System.Data.DataColumn
        
        Private columntasaIVA As Global.System.Data.DataColumn
        
        Private columncobrarComision As Global.System.Data.DataColumn
        
        Private columnimporteComision As Global.System.Data.DataColumn
        
        Private columntasaIVAComision As Global.System.Data.DataColumn
        
        Private columnlongitudReferencia As Global.System.Data.DataColumn
        
        Private columncaracteresPermitidosReferencia As Global.System.Data.DataColumn
        
        Private columnstatus As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ServiciosElectronicosDT"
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
        Public ReadOnly Property codigoServicioElectronicoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoServicioElectronico
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SKUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSKU
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property descripcionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndescripcion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tipoServicioTAEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipoServicioTAE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property telefonicaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntelefonica
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property proveedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnproveedor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporte
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tasaIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntasaIVA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cobrarComisionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncobrarComision
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeComisionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteComision
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tasaIVAComisionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntasaIVAComision
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property longitudReferenciaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlongitudReferencia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property caracteresPermitidosReferenciaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncaracteresPermitidosReferencia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property statusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnstatus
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ServiciosElectronicosDTRow
            Get
                Return CType(Me.Rows(index),ServiciosElectronicosDTRow)
            End Get
        End Property
        
        Public Event ServiciosElectronicosDTRowChanging As ServiciosElectronicosDTRowChangeEventHandler
        
        Public Event ServiciosElectronicosDTRowChanged As ServiciosElectronicosDTRowChangeEventHandler
        
        Public Event ServiciosElectronicosDTRowDeleting As ServiciosElectronicosDTRowChangeEventHandler
        
        Public Event ServiciosElectronicosDTRowDeleted As ServiciosElectronicosDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddServiciosElectronicosDTRow(ByVal row As ServiciosElectronicosDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddServiciosElectronicosDTRow( _
                    ByVal SKU As String,  _
                    ByVal descripcion As String,  _
                    ByVal tipoServicioTAE As Boolean,  _
                    ByVal telefonica As Byte,  _
                    ByVal proveedor As Byte,  _
                    ByVal importe As Decimal,  _
                    ByVal tasaIVA As Decimal,  _
                    ByVal cobrarComision As Boolean,  _
                    ByVal importeComision As Decimal,  _
                    ByVal tasaIVAComision As Decimal,  _
                    ByVal longitudReferencia As Byte,  _
                    ByVal caracteresPermitidosReferencia As String,  _
                    ByVal status As String) As ServiciosElectronicosDTRow
            Dim rowServiciosElectronicosDTRow As ServiciosElectronicosDTRow = CType(Me.NewRow,ServiciosElectronicosDTRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, SKU, descripcion, tipoServicioTAE, telefonica, proveedor, importe, tasaIVA, cobrarComision, importeComision, tasaIVAComision, longitudReferencia, caracteresPermitidosReferencia, status}
            rowServiciosElectronicosDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowServiciosElectronicosDTRow)
            Return rowServiciosElectronicosDTRow
        End Function
        
    End Class
    
End Class
