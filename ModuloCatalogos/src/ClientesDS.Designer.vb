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
 Global.System.Xml.Serialization.XmlRootAttribute("ClientesDS"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class ClientesDS
    Inherits Global.System.Data.DataSet
    
    Private tableClientesDT As ClientesDTDataTable
    
    Private tableClientesListadoDT As ClientesListadoDTDataTable
    
    Private tableVentasCreditoCabDT As VentasCreditoCabDTDataTable
    
    Private tablePagosDT As PagosDTDataTable
    
    Private tableClientesEmpleadosDT As ClientesEmpleadosDTDataTable

    Private tableClientesInformacionCreditoDT As ClientesInformacionCreditoDTDataTable

    Private tablecatClientesDT As catClientesDTDataTable
    Private tableVentasCreditoDetDT As VentasCreditoDetDTDataTable
    Private tableconsultaSaldoClientesDT As consultaSaldoClientesDTDataTable
    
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
            If (Not (ds.Tables("ClientesDT")) Is Nothing) Then
                MyBase.Tables.Add(New ClientesDTDataTable(ds.Tables("ClientesDT")))
            End If
            If (Not (ds.Tables("ClientesListadoDT")) Is Nothing) Then
                MyBase.Tables.Add(New ClientesListadoDTDataTable(ds.Tables("ClientesListadoDT")))
            End If
            If (Not (ds.Tables("VentasCreditoCabDT")) Is Nothing) Then
                MyBase.Tables.Add(New VentasCreditoCabDTDataTable(ds.Tables("VentasCreditoCabDT")))
            End If
            If (Not (ds.Tables("PagosDT")) Is Nothing) Then
                MyBase.Tables.Add(New PagosDTDataTable(ds.Tables("PagosDT")))
            End If
            If (Not (ds.Tables("ClientesEmpleadosDT")) Is Nothing) Then
                MyBase.Tables.Add(New ClientesEmpleadosDTDataTable(ds.Tables("ClientesEmpleadosDT")))
            End If
            If (Not (ds.Tables("ClientesInformacionCreditoDT")) Is Nothing) Then
                MyBase.Tables.Add(New ClientesInformacionCreditoDTDataTable(ds.Tables("ClientesInformacionCreditoDT")))
            End If
            If (Not (ds.Tables("catClientesDT")) Is Nothing) Then
                MyBase.Tables.Add(New catClientesDTDataTable(ds.Tables("catClientesDT")))
            End If
            If (Not (ds.Tables("VentasCreditoDetDT")) Is Nothing) Then
                MyBase.Tables.Add(New VentasCreditoDetDTDataTable(ds.Tables("VentasCreditoDetDT")))
            End If
            If (Not (ds.Tables("consultaSaldoClientesDT")) Is Nothing) Then
                MyBase.Tables.Add(New consultaSaldoClientesDTDataTable(ds.Tables("consultaSaldoClientesDT")))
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
    Public ReadOnly Property ClientesDT() As ClientesDTDataTable
        Get
            Return Me.tableClientesDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ClientesListadoDT() As ClientesListadoDTDataTable
        Get
            Return Me.tableClientesListadoDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VentasCreditoCabDT() As VentasCreditoCabDTDataTable
        Get
            Return Me.tableVentasCreditoCabDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PagosDT() As PagosDTDataTable
        Get
            Return Me.tablePagosDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ClientesEmpleadosDT() As ClientesEmpleadosDTDataTable
        Get
            Return Me.tableClientesEmpleadosDT
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ClientesInformacionCreditoDT() As ClientesInformacionCreditoDTDataTable
        Get
            Return Me.tableClientesInformacionCreditoDT
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property catClientesDT() As catClientesDTDataTable
        Get
            Return Me.tablecatClientesDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VentasCreditoDetDT() As VentasCreditoDetDTDataTable
        Get
            Return Me.tableVentasCreditoDetDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property consultaSaldoClientesDT() As consultaSaldoClientesDTDataTable
        Get
            Return Me.tableconsultaSaldoClientesDT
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
        Dim cln As ClientesDS = CType(MyBase.Clone,ClientesDS)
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
            If (Not (ds.Tables("ClientesDT")) Is Nothing) Then
                MyBase.Tables.Add(New ClientesDTDataTable(ds.Tables("ClientesDT")))
            End If
            If (Not (ds.Tables("ClientesListadoDT")) Is Nothing) Then
                MyBase.Tables.Add(New ClientesListadoDTDataTable(ds.Tables("ClientesListadoDT")))
            End If
            If (Not (ds.Tables("VentasCreditoCabDT")) Is Nothing) Then
                MyBase.Tables.Add(New VentasCreditoCabDTDataTable(ds.Tables("VentasCreditoCabDT")))
            End If
            If (Not (ds.Tables("PagosDT")) Is Nothing) Then
                MyBase.Tables.Add(New PagosDTDataTable(ds.Tables("PagosDT")))
            End If
            If (Not (ds.Tables("ClientesEmpleadosDT")) Is Nothing) Then
                MyBase.Tables.Add(New ClientesEmpleadosDTDataTable(ds.Tables("ClientesEmpleadosDT")))
            End If
            If (Not (ds.Tables("ClientesInformacionCreditoDT")) Is Nothing) Then
                MyBase.Tables.Add(New ClientesInformacionCreditoDTDataTable(ds.Tables("ClientesInformacionCreditoDT")))
            End If
            If (Not (ds.Tables("catClientesDT")) Is Nothing) Then
                MyBase.Tables.Add(New catClientesDTDataTable(ds.Tables("catClientesDT")))
            End If
            If (Not (ds.Tables("VentasCreditoDetDT")) Is Nothing) Then
                MyBase.Tables.Add(New VentasCreditoDetDTDataTable(ds.Tables("VentasCreditoDetDT")))
            End If
            If (Not (ds.Tables("consultaSaldoClientesDT")) Is Nothing) Then
                MyBase.Tables.Add(New consultaSaldoClientesDTDataTable(ds.Tables("consultaSaldoClientesDT")))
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
        Me.tableClientesDT = CType(MyBase.Tables("ClientesDT"),ClientesDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableClientesDT) Is Nothing) Then
                Me.tableClientesDT.InitVars
            End If
        End If
        Me.tableClientesListadoDT = CType(MyBase.Tables("ClientesListadoDT"),ClientesListadoDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableClientesListadoDT) Is Nothing) Then
                Me.tableClientesListadoDT.InitVars
            End If
        End If
        Me.tableVentasCreditoCabDT = CType(MyBase.Tables("VentasCreditoCabDT"),VentasCreditoCabDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVentasCreditoCabDT) Is Nothing) Then
                Me.tableVentasCreditoCabDT.InitVars
            End If
        End If
        Me.tablePagosDT = CType(MyBase.Tables("PagosDT"),PagosDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePagosDT) Is Nothing) Then
                Me.tablePagosDT.InitVars
            End If
        End If
        Me.tableClientesEmpleadosDT = CType(MyBase.Tables("ClientesEmpleadosDT"),ClientesEmpleadosDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableClientesEmpleadosDT) Is Nothing) Then
                Me.tableClientesEmpleadosDT.InitVars
            End If
        End If
        Me.tableClientesInformacionCreditoDT = CType(MyBase.Tables("ClientesInformacionCreditoDT"),ClientesInformacionCreditoDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableClientesInformacionCreditoDT) Is Nothing) Then
                Me.tableClientesInformacionCreditoDT.InitVars
            End If
        End If
        Me.tablecatClientesDT = CType(MyBase.Tables("catClientesDT"),catClientesDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tablecatClientesDT) Is Nothing) Then
                Me.tablecatClientesDT.InitVars
            End If
        End If
        Me.tableVentasCreditoDetDT = CType(MyBase.Tables("VentasCreditoDetDT"),VentasCreditoDetDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVentasCreditoDetDT) Is Nothing) Then
                Me.tableVentasCreditoDetDT.InitVars
            End If
        End If
        Me.tableconsultaSaldoClientesDT = CType(MyBase.Tables("consultaSaldoClientesDT"),consultaSaldoClientesDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableconsultaSaldoClientesDT) Is Nothing) Then
                Me.tableconsultaSaldoClientesDT.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "ClientesDS"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/ClientesDS.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableClientesDT = New ClientesDTDataTable()
        MyBase.Tables.Add(Me.tableClientesDT)
        Me.tableClientesListadoDT = New ClientesListadoDTDataTable()
        MyBase.Tables.Add(Me.tableClientesListadoDT)
        Me.tableVentasCreditoCabDT = New VentasCreditoCabDTDataTable()
        MyBase.Tables.Add(Me.tableVentasCreditoCabDT)
        Me.tablePagosDT = New PagosDTDataTable()
        MyBase.Tables.Add(Me.tablePagosDT)
        Me.tableClientesEmpleadosDT = New ClientesEmpleadosDTDataTable()
        MyBase.Tables.Add(Me.tableClientesEmpleadosDT)
        Me.tableClientesInformacionCreditoDT = New ClientesInformacionCreditoDTDataTable()
        MyBase.Tables.Add(Me.tableClientesInformacionCreditoDT)
        Me.tablecatClientesDT = New catClientesDTDataTable()
        MyBase.Tables.Add(Me.tablecatClientesDT)
        Me.tableVentasCreditoDetDT = New VentasCreditoDetDTDataTable()
        MyBase.Tables.Add(Me.tableVentasCreditoDetDT)
        Me.tableconsultaSaldoClientesDT = New consultaSaldoClientesDTDataTable
        MyBase.Tables.Add(Me.tableconsultaSaldoClientesDT)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeClientesDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeClientesListadoDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeVentasCreditoCabDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePagosDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeClientesEmpleadosDT() As Boolean
        Return false
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeClientesInformacionCreditoDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializecatClientesDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeVentasCreditoDetDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeconsultaSaldoClientesDT() As Boolean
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
        Dim ds As ClientesDS = New ClientesDS()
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
    Partial Public Class ClientesDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columncodigoCliente As Global.System.Data.DataColumn
        
        Private columnnombreCliente As Global.System.Data.DataColumn
        
        Private columnaliasCliente As Global.System.Data.DataColumn
        
        Private columnRFC As Global.System.Data.DataColumn
        
        Private columnfechaAlta As Global.System.Data.DataColumn
        
        Private columnestatus As Global.System.Data.DataColumn
        
        Private columntipoCliente As Global.System.Data.DataColumn
        
        Private columndireccion As Global.System.Data.DataColumn
        
        Private columncolonia As Global.System.Data.DataColumn
        
        Private columncodigoPostal As Global.System.Data.DataColumn
        
        Private columnciudad As Global.System.Data.DataColumn
        
        Private columnmunicipioDelegacion As Global.System.Data.DataColumn
        
        Private columnestado As Global.System.Data.DataColumn
        
        Private columntelefono As Global.System.Data.DataColumn
        
        Private columnobservaciones As Global.System.Data.DataColumn
        
        Private columnmensaje As Global.System.Data.DataColumn
        
        Private columntipoPrecio As Global.System.Data.DataColumn
        
        Private columncorreoElectronico As Global.System.Data.DataColumn
        
        Private columncodigoFormaPagoFacturaCredito As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ClientesDT"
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
        Public ReadOnly Property nombreClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnombreCliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property aliasClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaliasCliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RFCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRFC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fechaAltaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfechaAlta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property estatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnestatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tipoClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipoCliente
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
        Public ReadOnly Property observacionesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnobservaciones
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mensajeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmensaje
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tipoPrecioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipoPrecio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property correoElectronicoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncorreoElectronico
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoFormaPagoFacturaCreditoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoFormaPagoFacturaCredito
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ClientesDTRow
            Get
                Return CType(Me.Rows(index),ClientesDTRow)
            End Get
        End Property
        
        Public Event ClientesDTRowChanging As ClientesDTRowChangeEventHandler
        
        Public Event ClientesDTRowChanged As ClientesDTRowChangeEventHandler
        
        Public Event ClientesDTRowDeleting As ClientesDTRowChangeEventHandler
        
        Public Event ClientesDTRowDeleted As ClientesDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddClientesDTRow(ByVal row As ClientesDTRow)
            Me.Rows.Add(row)
        End Sub
        
    End Class
    
End Class
