'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("FormasPagoDS"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class FormasPagoDS
    Inherits Global.System.Data.DataSet
    
    Private tableFormasPagoDT As FormasPagoDTDataTable
    
    Private tableFormasPagoDenominacionDT As FormasPagoDenominacionDTDataTable
    
    Private tableFormasPagoCapturaDT As FormasPagoCapturaDTDataTable
    
    Private tableReporteDT As ReporteDTDataTable
    
    Private relationFormasPagoDT_FormasPagoDenominacionDT As Global.System.Data.DataRelation
    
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
            If (Not (ds.Tables("FormasPagoDT")) Is Nothing) Then
                MyBase.Tables.Add(New FormasPagoDTDataTable(ds.Tables("FormasPagoDT")))
            End If
            If (Not (ds.Tables("FormasPagoDenominacionDT")) Is Nothing) Then
                MyBase.Tables.Add(New FormasPagoDenominacionDTDataTable(ds.Tables("FormasPagoDenominacionDT")))
            End If
            If (Not (ds.Tables("FormasPagoCapturaDT")) Is Nothing) Then
                MyBase.Tables.Add(New FormasPagoCapturaDTDataTable(ds.Tables("FormasPagoCapturaDT")))
            End If
            If (Not (ds.Tables("ReporteDT")) Is Nothing) Then
                MyBase.Tables.Add(New ReporteDTDataTable(ds.Tables("ReporteDT")))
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
    Public ReadOnly Property FormasPagoDT() As FormasPagoDTDataTable
        Get
            Return Me.tableFormasPagoDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FormasPagoDenominacionDT() As FormasPagoDenominacionDTDataTable
        Get
            Return Me.tableFormasPagoDenominacionDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FormasPagoCapturaDT() As FormasPagoCapturaDTDataTable
        Get
            Return Me.tableFormasPagoCapturaDT
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReporteDT() As ReporteDTDataTable
        Get
            Return Me.tableReporteDT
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
        Dim cln As FormasPagoDS = CType(MyBase.Clone,FormasPagoDS)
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
            If (Not (ds.Tables("FormasPagoDT")) Is Nothing) Then
                MyBase.Tables.Add(New FormasPagoDTDataTable(ds.Tables("FormasPagoDT")))
            End If
            If (Not (ds.Tables("FormasPagoDenominacionDT")) Is Nothing) Then
                MyBase.Tables.Add(New FormasPagoDenominacionDTDataTable(ds.Tables("FormasPagoDenominacionDT")))
            End If
            If (Not (ds.Tables("FormasPagoCapturaDT")) Is Nothing) Then
                MyBase.Tables.Add(New FormasPagoCapturaDTDataTable(ds.Tables("FormasPagoCapturaDT")))
            End If
            If (Not (ds.Tables("ReporteDT")) Is Nothing) Then
                MyBase.Tables.Add(New ReporteDTDataTable(ds.Tables("ReporteDT")))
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
        Me.tableFormasPagoDT = CType(MyBase.Tables("FormasPagoDT"),FormasPagoDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFormasPagoDT) Is Nothing) Then
                Me.tableFormasPagoDT.InitVars
            End If
        End If
        Me.tableFormasPagoDenominacionDT = CType(MyBase.Tables("FormasPagoDenominacionDT"),FormasPagoDenominacionDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFormasPagoDenominacionDT) Is Nothing) Then
                Me.tableFormasPagoDenominacionDT.InitVars
            End If
        End If
        Me.tableFormasPagoCapturaDT = CType(MyBase.Tables("FormasPagoCapturaDT"),FormasPagoCapturaDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFormasPagoCapturaDT) Is Nothing) Then
                Me.tableFormasPagoCapturaDT.InitVars
            End If
        End If
        Me.tableReporteDT = CType(MyBase.Tables("ReporteDT"),ReporteDTDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReporteDT) Is Nothing) Then
                Me.tableReporteDT.InitVars
            End If
        End If
        Me.relationFormasPagoDT_FormasPagoDenominacionDT = Me.Relations("FormasPagoDT_FormasPagoDenominacionDT")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "FormasPagoDS"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/FormasPagoDS.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableFormasPagoDT = New FormasPagoDTDataTable
        MyBase.Tables.Add(Me.tableFormasPagoDT)
        Me.tableFormasPagoDenominacionDT = New FormasPagoDenominacionDTDataTable
        MyBase.Tables.Add(Me.tableFormasPagoDenominacionDT)
        Me.tableFormasPagoCapturaDT = New FormasPagoCapturaDTDataTable
        MyBase.Tables.Add(Me.tableFormasPagoCapturaDT)
        Me.tableReporteDT = New ReporteDTDataTable
        MyBase.Tables.Add(Me.tableReporteDT)
        Me.relationFormasPagoDT_FormasPagoDenominacionDT = New Global.System.Data.DataRelation("FormasPagoDT_FormasPagoDenominacionDT", New Global.System.Data.DataColumn() {Me.tableFormasPagoDT.codigoFormaPagoColumn}, New Global.System.Data.DataColumn() {Me.tableFormasPagoDenominacionDT.codigoFormaPagoColumn}, false)
        Me.Relations.Add(Me.relationFormasPagoDT_FormasPagoDenominacionDT)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeFormasPagoDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeFormasPagoDenominacionDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeFormasPagoCapturaDT() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeReporteDT() As Boolean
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
        Dim ds As FormasPagoDS = New FormasPagoDS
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class FormasPagoDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columncodigoFormaPago As Global.System.Data.DataColumn
        
        Private columndescripcionFormaPago As Global.System.Data.DataColumn
        
        Private columnteclaRapida As Global.System.Data.DataColumn
        
        Private columnestatus As Global.System.Data.DataColumn
        
        Private columnabrirCajon As Global.System.Data.DataColumn
        
        Private columndivisa As Global.System.Data.DataColumn
        
        Private columntipoCambio As Global.System.Data.DataColumn
        
        Private columncomisionBancaria As Global.System.Data.DataColumn
        
        Private columnporcentajeComisionBancaria As Global.System.Data.DataColumn
        
        Private columncodigoTasaIVA As Global.System.Data.DataColumn
        
        Private columnrequiereDocumento As Global.System.Data.DataColumn
        
        Private columnrequiereAutorizacion As Global.System.Data.DataColumn
        
        Private columnrestringirFacturacion As Global.System.Data.DataColumn
        
        Private columnrestringirCambio0 As Global.System.Data.DataColumn
        
        Private columndisminuirDescuento As Global.System.Data.DataColumn
        
        Private columndesglosarMoneda As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "FormasPagoDT"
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
        Public ReadOnly Property codigoFormaPagoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoFormaPago
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property descripcionFormaPagoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndescripcionFormaPago
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property teclaRapidaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnteclaRapida
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property estatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnestatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property abrirCajonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnabrirCajon
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property divisaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndivisa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tipoCambioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipoCambio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property comisionBancariaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncomisionBancaria
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property porcentajeComisionBancariaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnporcentajeComisionBancaria
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoTasaIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoTasaIVA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property requiereDocumentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrequiereDocumento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property requiereAutorizacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrequiereAutorizacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property restringirFacturacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrestringirFacturacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property restringirCambio0Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnrestringirCambio0
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property disminuirDescuentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndisminuirDescuento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property desglosarMonedaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndesglosarMoneda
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As FormasPagoDTRow
            Get
                Return CType(Me.Rows(index),FormasPagoDTRow)
            End Get
        End Property
        
        Public Event FormasPagoDTRowChanging As FormasPagoDTRowChangeEventHandler
        
        Public Event FormasPagoDTRowChanged As FormasPagoDTRowChangeEventHandler
        
        Public Event FormasPagoDTRowDeleting As FormasPagoDTRowChangeEventHandler
        
        Public Event FormasPagoDTRowDeleted As FormasPagoDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddFormasPagoDTRow(ByVal row As FormasPagoDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddFormasPagoDTRow( _
                    ByVal codigoFormaPago As Short,  _
                    ByVal descripcionFormaPago As String,  _
                    ByVal teclaRapida As String,  _
                    ByVal estatus As String,  _
                    ByVal abrirCajon As Boolean,  _
                    ByVal divisa As Boolean,  _
                    ByVal tipoCambio As Double,  _
                    ByVal comisionBancaria As Boolean,  _
                    ByVal porcentajeComisionBancaria As Double,  _
                    ByVal codigoTasaIVA As Short,  _
                    ByVal requiereDocumento As Boolean,  _
                    ByVal requiereAutorizacion As Boolean,  _
                    ByVal restringirFacturacion As Boolean,  _
                    ByVal restringirCambio0 As Boolean,  _
                    ByVal disminuirDescuento As Boolean,  _
                    ByVal desglosarMoneda As Boolean) As FormasPagoDTRow
            Dim rowFormasPagoDTRow As FormasPagoDTRow = CType(Me.NewRow,FormasPagoDTRow)
            Dim columnValuesArray() As Object = New Object() {codigoFormaPago, descripcionFormaPago, teclaRapida, estatus, abrirCajon, divisa, tipoCambio, comisionBancaria, porcentajeComisionBancaria, codigoTasaIVA, requiereDocumento, requiereAutorizacion, restringirFacturacion, restringirCambio0, disminuirDescuento, desglosarMoneda}
            rowFormasPagoDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowFormasPagoDTRow)
            Return rowFormasPagoDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBycodigoFormaPago(ByVal codigoFormaPago As Short) As FormasPagoDTRow
            Return CType(Me.Rows.Find(New Object() {codigoFormaPago}),FormasPagoDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FormasPagoDTDataTable = CType(MyBase.Clone,FormasPagoDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FormasPagoDTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncodigoFormaPago = MyBase.Columns("codigoFormaPago")
            Me.columndescripcionFormaPago = MyBase.Columns("descripcionFormaPago")
            Me.columnteclaRapida = MyBase.Columns("teclaRapida")
            Me.columnestatus = MyBase.Columns("estatus")
            Me.columnabrirCajon = MyBase.Columns("abrirCajon")
            Me.columndivisa = MyBase.Columns("divisa")
            Me.columntipoCambio = MyBase.Columns("tipoCambio")
            Me.columncomisionBancaria = MyBase.Columns("comisionBancaria")
            Me.columnporcentajeComisionBancaria = MyBase.Columns("porcentajeComisionBancaria")
            Me.columncodigoTasaIVA = MyBase.Columns("codigoTasaIVA")
            Me.columnrequiereDocumento = MyBase.Columns("requiereDocumento")
            Me.columnrequiereAutorizacion = MyBase.Columns("requiereAutorizacion")
            Me.columnrestringirFacturacion = MyBase.Columns("restringirFacturacion")
            Me.columnrestringirCambio0 = MyBase.Columns("restringirCambio0")
            Me.columndisminuirDescuento = MyBase.Columns("disminuirDescuento")
            Me.columndesglosarMoneda = MyBase.Columns("desglosarMoneda")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columncodigoFormaPago = New Global.System.Data.DataColumn("codigoFormaPago", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoFormaPago)
            Me.columndescripcionFormaPago = New Global.System.Data.DataColumn("descripcionFormaPago", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcionFormaPago)
            Me.columnteclaRapida = New Global.System.Data.DataColumn("teclaRapida", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnteclaRapida)
            Me.columnestatus = New Global.System.Data.DataColumn("estatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnestatus)
            Me.columnabrirCajon = New Global.System.Data.DataColumn("abrirCajon", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnabrirCajon)
            Me.columndivisa = New Global.System.Data.DataColumn("divisa", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndivisa)
            Me.columntipoCambio = New Global.System.Data.DataColumn("tipoCambio", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipoCambio)
            Me.columncomisionBancaria = New Global.System.Data.DataColumn("comisionBancaria", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncomisionBancaria)
            Me.columnporcentajeComisionBancaria = New Global.System.Data.DataColumn("porcentajeComisionBancaria", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnporcentajeComisionBancaria)
            Me.columncodigoTasaIVA = New Global.System.Data.DataColumn("codigoTasaIVA", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoTasaIVA)
            Me.columnrequiereDocumento = New Global.System.Data.DataColumn("requiereDocumento", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrequiereDocumento)
            Me.columnrequiereAutorizacion = New Global.System.Data.DataColumn("requiereAutorizacion", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrequiereAutorizacion)
            Me.columnrestringirFacturacion = New Global.System.Data.DataColumn("restringirFacturacion", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrestringirFacturacion)
            Me.columnrestringirCambio0 = New Global.System.Data.DataColumn("restringirCambio0", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrestringirCambio0)
            Me.columndisminuirDescuento = New Global.System.Data.DataColumn("disminuirDescuento", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndisminuirDescuento)
            Me.columndesglosarMoneda = New Global.System.Data.DataColumn("desglosarMoneda", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndesglosarMoneda)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columncodigoFormaPago}, true))
            Me.columncodigoFormaPago.AllowDBNull = false
            Me.columncodigoFormaPago.Unique = true
            Me.columndescripcionFormaPago.MaxLength = 30
            Me.columnteclaRapida.MaxLength = 1
            Me.columnestatus.MaxLength = 1
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewFormasPagoDTRow() As FormasPagoDTRow
            Return CType(Me.NewRow,FormasPagoDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FormasPagoDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FormasPagoDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent FormasPagoDTRowChanged(Me, New FormasPagoDTRowChangeEvent(CType(e.Row,FormasPagoDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent FormasPagoDTRowChanging(Me, New FormasPagoDTRowChangeEvent(CType(e.Row,FormasPagoDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent FormasPagoDTRowDeleted(Me, New FormasPagoDTRowChangeEvent(CType(e.Row,FormasPagoDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent FormasPagoDTRowDeleting(Me, New FormasPagoDTRowChangeEvent(CType(e.Row,FormasPagoDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveFormasPagoDTRow(ByVal row As FormasPagoDTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As FormasPagoDS = New FormasPagoDS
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
            attribute2.FixedValue = "FormasPagoDTDataTable"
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
    Public Class FormasPagoDenominacionDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columncodigoFormaPago As Global.System.Data.DataColumn
        
        Private columncodigoDenominacion As Global.System.Data.DataColumn
        
        Private columnvalorDenominacion As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "FormasPagoDenominacionDT"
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
        Public ReadOnly Property codigoFormaPagoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoFormaPago
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoDenominacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoDenominacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property valorDenominacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnvalorDenominacion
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As FormasPagoDenominacionDTRow
            Get
                Return CType(Me.Rows(index),FormasPagoDenominacionDTRow)
            End Get
        End Property
        
        Public Event FormasPagoDenominacionDTRowChanging As FormasPagoDenominacionDTRowChangeEventHandler
        
        Public Event FormasPagoDenominacionDTRowChanged As FormasPagoDenominacionDTRowChangeEventHandler
        
        Public Event FormasPagoDenominacionDTRowDeleting As FormasPagoDenominacionDTRowChangeEventHandler
        
        Public Event FormasPagoDenominacionDTRowDeleted As FormasPagoDenominacionDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddFormasPagoDenominacionDTRow(ByVal row As FormasPagoDenominacionDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddFormasPagoDenominacionDTRow(ByVal parentFormasPagoDTRowByFormasPagoDT_FormasPagoDenominacionDT As FormasPagoDTRow, ByVal codigoDenominacion As Short, ByVal valorDenominacion As Double) As FormasPagoDenominacionDTRow
            Dim rowFormasPagoDenominacionDTRow As FormasPagoDenominacionDTRow = CType(Me.NewRow,FormasPagoDenominacionDTRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, codigoDenominacion, valorDenominacion}
            If (Not (parentFormasPagoDTRowByFormasPagoDT_FormasPagoDenominacionDT) Is Nothing) Then
                columnValuesArray(0) = parentFormasPagoDTRowByFormasPagoDT_FormasPagoDenominacionDT(0)
            End If
            rowFormasPagoDenominacionDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowFormasPagoDenominacionDTRow)
            Return rowFormasPagoDenominacionDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBycodigoFormaPagocodigoDenominacion(ByVal codigoFormaPago As Short, ByVal codigoDenominacion As Short) As FormasPagoDenominacionDTRow
            Return CType(Me.Rows.Find(New Object() {codigoFormaPago, codigoDenominacion}),FormasPagoDenominacionDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FormasPagoDenominacionDTDataTable = CType(MyBase.Clone,FormasPagoDenominacionDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FormasPagoDenominacionDTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncodigoFormaPago = MyBase.Columns("codigoFormaPago")
            Me.columncodigoDenominacion = MyBase.Columns("codigoDenominacion")
            Me.columnvalorDenominacion = MyBase.Columns("valorDenominacion")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columncodigoFormaPago = New Global.System.Data.DataColumn("codigoFormaPago", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoFormaPago)
            Me.columncodigoDenominacion = New Global.System.Data.DataColumn("codigoDenominacion", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoDenominacion)
            Me.columnvalorDenominacion = New Global.System.Data.DataColumn("valorDenominacion", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnvalorDenominacion)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columncodigoFormaPago, Me.columncodigoDenominacion}, true))
            Me.columncodigoFormaPago.AllowDBNull = false
            Me.columncodigoDenominacion.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewFormasPagoDenominacionDTRow() As FormasPagoDenominacionDTRow
            Return CType(Me.NewRow,FormasPagoDenominacionDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FormasPagoDenominacionDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FormasPagoDenominacionDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent FormasPagoDenominacionDTRowChanged(Me, New FormasPagoDenominacionDTRowChangeEvent(CType(e.Row,FormasPagoDenominacionDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent FormasPagoDenominacionDTRowChanging(Me, New FormasPagoDenominacionDTRowChangeEvent(CType(e.Row,FormasPagoDenominacionDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent FormasPagoDenominacionDTRowDeleted(Me, New FormasPagoDenominacionDTRowChangeEvent(CType(e.Row,FormasPagoDenominacionDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent FormasPagoDenominacionDTRowDeleting(Me, New FormasPagoDenominacionDTRowChangeEvent(CType(e.Row,FormasPagoDenominacionDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveFormasPagoDenominacionDTRow(ByVal row As FormasPagoDenominacionDTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As FormasPagoDS = New FormasPagoDS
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
            attribute2.FixedValue = "FormasPagoDenominacionDTDataTable"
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
    Public Class FormasPagoCapturaDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columncodigoFormaPago As Global.System.Data.DataColumn
        
        Private columndescripcionFormaPago As Global.System.Data.DataColumn
        
        Private columnteclaRapida As Global.System.Data.DataColumn
        
        Private columnestatus As Global.System.Data.DataColumn
        
        Private columnabrirCajon As Global.System.Data.DataColumn
        
        Private columndivisa As Global.System.Data.DataColumn
        
        Private columntipoCambio As Global.System.Data.DataColumn
        
        Private columncomisionBancaria As Global.System.Data.DataColumn
        
        Private columnporcentajeComisionBancaria As Global.System.Data.DataColumn
        
        Private columncodigoTasaIVA As Global.System.Data.DataColumn
        
        Private columnrequiereDocumento As Global.System.Data.DataColumn
        
        Private columnrequiereAutorizacion As Global.System.Data.DataColumn
        
        Private columnrestringirFacturacion As Global.System.Data.DataColumn
        
        Private columnrestringirCambio0 As Global.System.Data.DataColumn
        
        Private columndisminuirDescuento As Global.System.Data.DataColumn
        
        Private columndesglosarMoneda As Global.System.Data.DataColumn
        
        Private columnimporte As Global.System.Data.DataColumn
        
        Private columnimporteCantidad As Global.System.Data.DataColumn
        
        Private columnnumeroAutorizacion As Global.System.Data.DataColumn
        
        Private columnnumeroDocumento As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "FormasPagoCapturaDT"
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
        Public ReadOnly Property codigoFormaPagoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoFormaPago
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property descripcionFormaPagoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndescripcionFormaPago
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property teclaRapidaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnteclaRapida
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property estatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnestatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property abrirCajonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnabrirCajon
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property divisaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndivisa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tipoCambioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipoCambio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property comisionBancariaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncomisionBancaria
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property porcentajeComisionBancariaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnporcentajeComisionBancaria
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoTasaIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoTasaIVA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property requiereDocumentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrequiereDocumento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property requiereAutorizacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrequiereAutorizacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property restringirFacturacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrestringirFacturacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property restringirCambio0Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnrestringirCambio0
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property disminuirDescuentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndisminuirDescuento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property desglosarMonedaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndesglosarMoneda
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporte
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeCantidadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteCantidad
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property numeroAutorizacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnumeroAutorizacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property numeroDocumentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnumeroDocumento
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As FormasPagoCapturaDTRow
            Get
                Return CType(Me.Rows(index),FormasPagoCapturaDTRow)
            End Get
        End Property
        
        Public Event FormasPagoCapturaDTRowChanging As FormasPagoCapturaDTRowChangeEventHandler
        
        Public Event FormasPagoCapturaDTRowChanged As FormasPagoCapturaDTRowChangeEventHandler
        
        Public Event FormasPagoCapturaDTRowDeleting As FormasPagoCapturaDTRowChangeEventHandler
        
        Public Event FormasPagoCapturaDTRowDeleted As FormasPagoCapturaDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddFormasPagoCapturaDTRow(ByVal row As FormasPagoCapturaDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddFormasPagoCapturaDTRow( _
                    ByVal codigoFormaPago As Short,  _
                    ByVal descripcionFormaPago As String,  _
                    ByVal teclaRapida As String,  _
                    ByVal estatus As String,  _
                    ByVal abrirCajon As Boolean,  _
                    ByVal divisa As Boolean,  _
                    ByVal tipoCambio As Double,  _
                    ByVal comisionBancaria As Boolean,  _
                    ByVal porcentajeComisionBancaria As Double,  _
                    ByVal codigoTasaIVA As Short,  _
                    ByVal requiereDocumento As Boolean,  _
                    ByVal requiereAutorizacion As Boolean,  _
                    ByVal restringirFacturacion As Boolean,  _
                    ByVal restringirCambio0 As Boolean,  _
                    ByVal disminuirDescuento As Boolean,  _
                    ByVal desglosarMoneda As Boolean,  _
                    ByVal importe As String,  _
                    ByVal importeCantidad As Double,  _
                    ByVal numeroAutorizacion As String,  _
                    ByVal numeroDocumento As String) As FormasPagoCapturaDTRow
            Dim rowFormasPagoCapturaDTRow As FormasPagoCapturaDTRow = CType(Me.NewRow,FormasPagoCapturaDTRow)
            Dim columnValuesArray() As Object = New Object() {codigoFormaPago, descripcionFormaPago, teclaRapida, estatus, abrirCajon, divisa, tipoCambio, comisionBancaria, porcentajeComisionBancaria, codigoTasaIVA, requiereDocumento, requiereAutorizacion, restringirFacturacion, restringirCambio0, disminuirDescuento, desglosarMoneda, importe, importeCantidad, numeroAutorizacion, numeroDocumento}
            rowFormasPagoCapturaDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowFormasPagoCapturaDTRow)
            Return rowFormasPagoCapturaDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBycodigoFormaPago(ByVal codigoFormaPago As Short) As FormasPagoCapturaDTRow
            Return CType(Me.Rows.Find(New Object() {codigoFormaPago}),FormasPagoCapturaDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FormasPagoCapturaDTDataTable = CType(MyBase.Clone,FormasPagoCapturaDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FormasPagoCapturaDTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncodigoFormaPago = MyBase.Columns("codigoFormaPago")
            Me.columndescripcionFormaPago = MyBase.Columns("descripcionFormaPago")
            Me.columnteclaRapida = MyBase.Columns("teclaRapida")
            Me.columnestatus = MyBase.Columns("estatus")
            Me.columnabrirCajon = MyBase.Columns("abrirCajon")
            Me.columndivisa = MyBase.Columns("divisa")
            Me.columntipoCambio = MyBase.Columns("tipoCambio")
            Me.columncomisionBancaria = MyBase.Columns("comisionBancaria")
            Me.columnporcentajeComisionBancaria = MyBase.Columns("porcentajeComisionBancaria")
            Me.columncodigoTasaIVA = MyBase.Columns("codigoTasaIVA")
            Me.columnrequiereDocumento = MyBase.Columns("requiereDocumento")
            Me.columnrequiereAutorizacion = MyBase.Columns("requiereAutorizacion")
            Me.columnrestringirFacturacion = MyBase.Columns("restringirFacturacion")
            Me.columnrestringirCambio0 = MyBase.Columns("restringirCambio0")
            Me.columndisminuirDescuento = MyBase.Columns("disminuirDescuento")
            Me.columndesglosarMoneda = MyBase.Columns("desglosarMoneda")
            Me.columnimporte = MyBase.Columns("importe")
            Me.columnimporteCantidad = MyBase.Columns("importeCantidad")
            Me.columnnumeroAutorizacion = MyBase.Columns("numeroAutorizacion")
            Me.columnnumeroDocumento = MyBase.Columns("numeroDocumento")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columncodigoFormaPago = New Global.System.Data.DataColumn("codigoFormaPago", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoFormaPago)
            Me.columndescripcionFormaPago = New Global.System.Data.DataColumn("descripcionFormaPago", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcionFormaPago)
            Me.columnteclaRapida = New Global.System.Data.DataColumn("teclaRapida", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnteclaRapida)
            Me.columnestatus = New Global.System.Data.DataColumn("estatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnestatus)
            Me.columnabrirCajon = New Global.System.Data.DataColumn("abrirCajon", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnabrirCajon)
            Me.columndivisa = New Global.System.Data.DataColumn("divisa", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndivisa)
            Me.columntipoCambio = New Global.System.Data.DataColumn("tipoCambio", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipoCambio)
            Me.columncomisionBancaria = New Global.System.Data.DataColumn("comisionBancaria", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncomisionBancaria)
            Me.columnporcentajeComisionBancaria = New Global.System.Data.DataColumn("porcentajeComisionBancaria", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnporcentajeComisionBancaria)
            Me.columncodigoTasaIVA = New Global.System.Data.DataColumn("codigoTasaIVA", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoTasaIVA)
            Me.columnrequiereDocumento = New Global.System.Data.DataColumn("requiereDocumento", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrequiereDocumento)
            Me.columnrequiereAutorizacion = New Global.System.Data.DataColumn("requiereAutorizacion", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrequiereAutorizacion)
            Me.columnrestringirFacturacion = New Global.System.Data.DataColumn("restringirFacturacion", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrestringirFacturacion)
            Me.columnrestringirCambio0 = New Global.System.Data.DataColumn("restringirCambio0", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrestringirCambio0)
            Me.columndisminuirDescuento = New Global.System.Data.DataColumn("disminuirDescuento", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndisminuirDescuento)
            Me.columndesglosarMoneda = New Global.System.Data.DataColumn("desglosarMoneda", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndesglosarMoneda)
            Me.columnimporte = New Global.System.Data.DataColumn("importe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporte)
            Me.columnimporteCantidad = New Global.System.Data.DataColumn("importeCantidad", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteCantidad)
            Me.columnnumeroAutorizacion = New Global.System.Data.DataColumn("numeroAutorizacion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnumeroAutorizacion)
            Me.columnnumeroDocumento = New Global.System.Data.DataColumn("numeroDocumento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnumeroDocumento)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columncodigoFormaPago}, true))
            Me.columncodigoFormaPago.AllowDBNull = false
            Me.columncodigoFormaPago.Unique = true
            Me.columndescripcionFormaPago.MaxLength = 30
            Me.columnteclaRapida.MaxLength = 1
            Me.columnestatus.MaxLength = 1
            Me.columnimporte.MaxLength = 14
            Me.columnimporteCantidad.AllowDBNull = false
            Me.columnimporteCantidad.DefaultValue = CType(0,Double)
            Me.columnnumeroAutorizacion.DefaultValue = CType(" ",String)
            Me.columnnumeroAutorizacion.MaxLength = 20
            Me.columnnumeroDocumento.DefaultValue = CType(" ",String)
            Me.columnnumeroDocumento.MaxLength = 20
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewFormasPagoCapturaDTRow() As FormasPagoCapturaDTRow
            Return CType(Me.NewRow,FormasPagoCapturaDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FormasPagoCapturaDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FormasPagoCapturaDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent FormasPagoCapturaDTRowChanged(Me, New FormasPagoCapturaDTRowChangeEvent(CType(e.Row,FormasPagoCapturaDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent FormasPagoCapturaDTRowChanging(Me, New FormasPagoCapturaDTRowChangeEvent(CType(e.Row,FormasPagoCapturaDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent FormasPagoCapturaDTRowDeleted(Me, New FormasPagoCapturaDTRowChangeEvent(CType(e.Row,FormasPagoCapturaDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent FormasPagoCapturaDTRowDeleting(Me, New FormasPagoCapturaDTRowChangeEvent(CType(e.Row,FormasPagoCapturaDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveFormasPagoCapturaDTRow(ByVal row As FormasPagoCapturaDTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As FormasPagoDS = New FormasPagoDS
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
            attribute2.FixedValue = "FormasPagoCapturaDTDataTable"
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
    Public Class ReporteDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnFormaPago As Global.System.Data.DataColumn
        
        Private columnFolio As Global.System.Data.DataColumn
        
        Private columnFecha As Global.System.Data.DataColumn
        
        Private columnCliente As Global.System.Data.DataColumn
        
        Private columnUsuario As Global.System.Data.DataColumn
        
        Private columnVendedor As Global.System.Data.DataColumn
        
        Private columnDocumento As Global.System.Data.DataColumn
        
        Private columnAutorizacion As Global.System.Data.DataColumn
        
        Private columnImporte As Global.System.Data.DataColumn
        
        Private columnCambioEfectivo As Global.System.Data.DataColumn
        
        Private columnCambioDolar As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ReporteDT"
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
        Public ReadOnly Property FormaPagoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormaPago
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FolioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFolio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FechaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFecha
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UsuarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUsuario
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VendedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVendedor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DocumentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDocumento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AutorizacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAutorizacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ImporteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImporte
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CambioEfectivoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCambioEfectivo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CambioDolarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCambioDolar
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ReporteDTRow
            Get
                Return CType(Me.Rows(index),ReporteDTRow)
            End Get
        End Property
        
        Public Event ReporteDTRowChanging As ReporteDTRowChangeEventHandler
        
        Public Event ReporteDTRowChanged As ReporteDTRowChangeEventHandler
        
        Public Event ReporteDTRowDeleting As ReporteDTRowChangeEventHandler
        
        Public Event ReporteDTRowDeleted As ReporteDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddReporteDTRow(ByVal row As ReporteDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddReporteDTRow( _
                    ByVal FormaPago As String,  _
                    ByVal Folio As String,  _
                    ByVal Fecha As String,  _
                    ByVal Cliente As String,  _
                    ByVal Usuario As String,  _
                    ByVal Vendedor As String,  _
                    ByVal Documento As String,  _
                    ByVal Autorizacion As String,  _
                    ByVal Importe As Double,  _
                    ByVal CambioEfectivo As Double,  _
                    ByVal CambioDolar As Double) As ReporteDTRow
            Dim rowReporteDTRow As ReporteDTRow = CType(Me.NewRow,ReporteDTRow)
            Dim columnValuesArray() As Object = New Object() {FormaPago, Folio, Fecha, Cliente, Usuario, Vendedor, Documento, Autorizacion, Importe, CambioEfectivo, CambioDolar}
            rowReporteDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowReporteDTRow)
            Return rowReporteDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ReporteDTDataTable = CType(MyBase.Clone,ReporteDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ReporteDTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnFormaPago = MyBase.Columns("FormaPago")
            Me.columnFolio = MyBase.Columns("Folio")
            Me.columnFecha = MyBase.Columns("Fecha")
            Me.columnCliente = MyBase.Columns("Cliente")
            Me.columnUsuario = MyBase.Columns("Usuario")
            Me.columnVendedor = MyBase.Columns("Vendedor")
            Me.columnDocumento = MyBase.Columns("Documento")
            Me.columnAutorizacion = MyBase.Columns("Autorizacion")
            Me.columnImporte = MyBase.Columns("Importe")
            Me.columnCambioEfectivo = MyBase.Columns("CambioEfectivo")
            Me.columnCambioDolar = MyBase.Columns("CambioDolar")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnFormaPago = New Global.System.Data.DataColumn("FormaPago", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFormaPago)
            Me.columnFolio = New Global.System.Data.DataColumn("Folio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFolio)
            Me.columnFecha = New Global.System.Data.DataColumn("Fecha", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFecha)
            Me.columnCliente = New Global.System.Data.DataColumn("Cliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCliente)
            Me.columnUsuario = New Global.System.Data.DataColumn("Usuario", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUsuario)
            Me.columnVendedor = New Global.System.Data.DataColumn("Vendedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVendedor)
            Me.columnDocumento = New Global.System.Data.DataColumn("Documento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDocumento)
            Me.columnAutorizacion = New Global.System.Data.DataColumn("Autorizacion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAutorizacion)
            Me.columnImporte = New Global.System.Data.DataColumn("Importe", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporte)
            Me.columnCambioEfectivo = New Global.System.Data.DataColumn("CambioEfectivo", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCambioEfectivo)
            Me.columnCambioDolar = New Global.System.Data.DataColumn("CambioDolar", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCambioDolar)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewReporteDTRow() As ReporteDTRow
            Return CType(Me.NewRow,ReporteDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ReporteDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ReporteDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ReporteDTRowChanged(Me, New ReporteDTRowChangeEvent(CType(e.Row,ReporteDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ReporteDTRowChanging(Me, New ReporteDTRowChangeEvent(CType(e.Row,ReporteDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ReporteDTRowDeleted(Me, New ReporteDTRowChangeEvent(CType(e.Row,ReporteDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ReporteDTRowDeleting(Me, New ReporteDTRowChangeEvent(CType(e.Row,ReporteDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveReporteDTRow(ByVal row As ReporteDTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As FormasPagoDS = New FormasPagoDS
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
            attribute2.FixedValue = "ReporteDTDataTable"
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
    Public Class FormasPagoDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableFormasPagoDT As FormasPagoDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFormasPagoDT = CType(Me.Table,FormasPagoDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoFormaPago() As Short
            Get
                Return CType(Me.Item(Me.tableFormasPagoDT.codigoFormaPagoColumn),Short)
            End Get
            Set
                Me.Item(Me.tableFormasPagoDT.codigoFormaPagoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcionFormaPago() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableFormasPagoDT.descripcionFormaPagoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descripcionFormaPago' in table 'FormasPagoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableFormasPagoDT.descripcionFormaPagoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property teclaRapida() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableFormasPagoDT.teclaRapidaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'teclaRapida' in table 'FormasPagoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableFormasPagoDT.teclaRapidaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property estatus() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableFormasPagoDT.estatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'estatus' in table 'FormasPagoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableFormasPagoDT.estatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property abrirCajon() As Boolean
            Get
                Try 
                    Return CType(Me.Item(Me.tableFormasPagoDT.abrirCajonColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'abrirCajon' in table 'FormasPagoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableFormasPagoDT.abrirCajonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property divisa() As Boolean
            Get
                Try 
                    Return CType(Me.Item(Me.tableFormasPagoDT.divisaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'divisa' in table 'FormasPagoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableFormasPagoDT.divisaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipoCambio() As Double
            Get
                Try 
                    Return CType(Me.Item(Me.tableFormasPagoDT.tipoCambioColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tipoCambio' in table 'FormasPagoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableFormasPagoDT.tipoCambioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property comisionBancaria() As Boolean
            Get
                Try 
                    Return CType(Me.Item(Me.tableFormasPagoDT.comisionBancariaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'comisionBancaria' in table 'FormasPagoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableFormasPagoDT.comisionBancariaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property porcentajeComisionBancaria() As Double
            Get
                Try 
                    Return CType(Me.Item(Me.tableFormasPagoDT.porcentajeComisionBancariaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'porcentajeComisionBancaria' in table 'FormasPagoDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableFormasPagoDT.porcentajeComisionBancariaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoTasaIVA() As Short
            Get
                Try 
                    Return CType(Me.Item(Me.tableFormasPagoDT.codigoTasaIVAColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoTasaIVA' in table 'FormasPagoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableFormasPagoDT.codigoTasaIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property requiereDocumento() As Boolean
            Get
                Try 
                    Return CType(Me.Item(Me.tableFormasPagoDT.requiereDocumentoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'requiereDocumento' in table 'FormasPagoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableFormasPagoDT.requiereDocumentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property requiereAutorizacion() As Boolean
            Get
                Try 
                    Return CType(Me.Item(Me.tableFormasPagoDT.requiereAutorizacionColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'requiereAutorizacion' in table 'FormasPagoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableFormasPagoDT.requiereAutorizacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property restringirFacturacion() As Boolean
            Get
                Try 
                    Return CType(Me.Item(Me.tableFormasPagoDT.restringirFacturacionColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'restringirFacturacion' in table 'FormasPagoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableFormasPagoDT.restringirFacturacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property restringirCambio0() As Boolean
            Get
                Try 
                    Return CType(Me.Item(Me.tableFormasPagoDT.restringirCambio0Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'restringirCambio0' in table 'FormasPagoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableFormasPagoDT.restringirCambio0Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property disminuirDescuento() As Boolean
            Get
                Try 
                    Return CType(Me.Item(Me.tableFormasPagoDT.disminuirDescuentoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'disminuirDescuento' in table 'FormasPagoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableFormasPagoDT.disminuirDescuentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property desglosarMoneda() As Boolean
            Get
                Try 
                    Return CType(Me.Item(Me.tableFormasPagoDT.desglosarMonedaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'desglosarMoneda' in table 'FormasPagoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableFormasPagoDT.desglosarMonedaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescripcionFormaPagoNull() As Boolean
            Return Me.IsNull(Me.tableFormasPagoDT.descripcionFormaPagoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescripcionFormaPagoNull()
            Me.Item(Me.tableFormasPagoDT.descripcionFormaPagoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsteclaRapidaNull() As Boolean
            Return Me.IsNull(Me.tableFormasPagoDT.teclaRapidaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetteclaRapidaNull()
            Me.Item(Me.tableFormasPagoDT.teclaRapidaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsestatusNull() As Boolean
            Return Me.IsNull(Me.tableFormasPagoDT.estatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetestatusNull()
            Me.Item(Me.tableFormasPagoDT.estatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsabrirCajonNull() As Boolean
            Return Me.IsNull(Me.tableFormasPagoDT.abrirCajonColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetabrirCajonNull()
            Me.Item(Me.tableFormasPagoDT.abrirCajonColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdivisaNull() As Boolean
            Return Me.IsNull(Me.tableFormasPagoDT.divisaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdivisaNull()
            Me.Item(Me.tableFormasPagoDT.divisaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstipoCambioNull() As Boolean
            Return Me.IsNull(Me.tableFormasPagoDT.tipoCambioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettipoCambioNull()
            Me.Item(Me.tableFormasPagoDT.tipoCambioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscomisionBancariaNull() As Boolean
            Return Me.IsNull(Me.tableFormasPagoDT.comisionBancariaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcomisionBancariaNull()
            Me.Item(Me.tableFormasPagoDT.comisionBancariaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsporcentajeComisionBancariaNull() As Boolean
            Return Me.IsNull(Me.tableFormasPagoDT.porcentajeComisionBancariaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetporcentajeComisionBancariaNull()
            Me.Item(Me.tableFormasPagoDT.porcentajeComisionBancariaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoTasaIVANull() As Boolean
            Return Me.IsNull(Me.tableFormasPagoDT.codigoTasaIVAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoTasaIVANull()
            Me.Item(Me.tableFormasPagoDT.codigoTasaIVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsrequiereDocumentoNull() As Boolean
            Return Me.IsNull(Me.tableFormasPagoDT.requiereDocumentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetrequiereDocumentoNull()
            Me.Item(Me.tableFormasPagoDT.requiereDocumentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsrequiereAutorizacionNull() As Boolean
            Return Me.IsNull(Me.tableFormasPagoDT.requiereAutorizacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetrequiereAutorizacionNull()
            Me.Item(Me.tableFormasPagoDT.requiereAutorizacionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsrestringirFacturacionNull() As Boolean
            Return Me.IsNull(Me.tableFormasPagoDT.restringirFacturacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetrestringirFacturacionNull()
            Me.Item(Me.tableFormasPagoDT.restringirFacturacionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsrestringirCambio0Null() As Boolean
            Return Me.IsNull(Me.tableFormasPagoDT.restringirCambio0Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetrestringirCambio0Null()
            Me.Item(Me.tableFormasPagoDT.restringirCambio0Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdisminuirDescuentoNull() As Boolean
            Return Me.IsNull(Me.tableFormasPagoDT.disminuirDescuentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdisminuirDescuentoNull()
            Me.Item(Me.tableFormasPagoDT.disminuirDescuentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdesglosarMonedaNull() As Boolean
            Return Me.IsNull(Me.tableFormasPagoDT.desglosarMonedaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdesglosarMonedaNull()
            Me.Item(Me.tableFormasPagoDT.desglosarMonedaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetFormasPagoDenominacionDTRows() As FormasPagoDenominacionDTRow()
            If (Me.Table.ChildRelations("FormasPagoDT_FormasPagoDenominacionDT") Is Nothing) Then
                Return New FormasPagoDenominacionDTRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FormasPagoDT_FormasPagoDenominacionDT")),FormasPagoDenominacionDTRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class FormasPagoDenominacionDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableFormasPagoDenominacionDT As FormasPagoDenominacionDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFormasPagoDenominacionDT = CType(Me.Table,FormasPagoDenominacionDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoFormaPago() As Short
            Get
                Return CType(Me.Item(Me.tableFormasPagoDenominacionDT.codigoFormaPagoColumn),Short)
            End Get
            Set
                Me.Item(Me.tableFormasPagoDenominacionDT.codigoFormaPagoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoDenominacion() As Short
            Get
                Return CType(Me.Item(Me.tableFormasPagoDenominacionDT.codigoDenominacionColumn),Short)
            End Get
            Set
                Me.Item(Me.tableFormasPagoDenominacionDT.codigoDenominacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property valorDenominacion() As Double
            Get
                Try 
                    Return CType(Me.Item(Me.tableFormasPagoDenominacionDT.valorDenominacionColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'valorDenominacion' in table 'FormasPagoDenominacionDT' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableFormasPagoDenominacionDT.valorDenominacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FormasPagoDTRow() As FormasPagoDTRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FormasPagoDT_FormasPagoDenominacionDT")),FormasPagoDTRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FormasPagoDT_FormasPagoDenominacionDT"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsvalorDenominacionNull() As Boolean
            Return Me.IsNull(Me.tableFormasPagoDenominacionDT.valorDenominacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetvalorDenominacionNull()
            Me.Item(Me.tableFormasPagoDenominacionDT.valorDenominacionColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class FormasPagoCapturaDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableFormasPagoCapturaDT As FormasPagoCapturaDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFormasPagoCapturaDT = CType(Me.Table,FormasPagoCapturaDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoFormaPago() As Short
            Get
                Return CType(Me.Item(Me.tableFormasPagoCapturaDT.codigoFormaPagoColumn),Short)
            End Get
            Set
                Me.Item(Me.tableFormasPagoCapturaDT.codigoFormaPagoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcionFormaPago() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableFormasPagoCapturaDT.descripcionFormaPagoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descripcionFormaPago' in table 'FormasPagoCapturaDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableFormasPagoCapturaDT.descripcionFormaPagoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property teclaRapida() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableFormasPagoCapturaDT.teclaRapidaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'teclaRapida' in table 'FormasPagoCapturaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableFormasPagoCapturaDT.teclaRapidaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property estatus() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableFormasPagoCapturaDT.estatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'estatus' in table 'FormasPagoCapturaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableFormasPagoCapturaDT.estatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property abrirCajon() As Boolean
            Get
                Try 
                    Return CType(Me.Item(Me.tableFormasPagoCapturaDT.abrirCajonColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'abrirCajon' in table 'FormasPagoCapturaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableFormasPagoCapturaDT.abrirCajonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property divisa() As Boolean
            Get
                Try 
                    Return CType(Me.Item(Me.tableFormasPagoCapturaDT.divisaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'divisa' in table 'FormasPagoCapturaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableFormasPagoCapturaDT.divisaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipoCambio() As Double
            Get
                Try 
                    Return CType(Me.Item(Me.tableFormasPagoCapturaDT.tipoCambioColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tipoCambio' in table 'FormasPagoCapturaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableFormasPagoCapturaDT.tipoCambioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property comisionBancaria() As Boolean
            Get
                Try 
                    Return CType(Me.Item(Me.tableFormasPagoCapturaDT.comisionBancariaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'comisionBancaria' in table 'FormasPagoCapturaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableFormasPagoCapturaDT.comisionBancariaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property porcentajeComisionBancaria() As Double
            Get
                Try 
                    Return CType(Me.Item(Me.tableFormasPagoCapturaDT.porcentajeComisionBancariaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'porcentajeComisionBancaria' in table 'FormasPagoCapturaDT' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableFormasPagoCapturaDT.porcentajeComisionBancariaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoTasaIVA() As Short
            Get
                Try 
                    Return CType(Me.Item(Me.tableFormasPagoCapturaDT.codigoTasaIVAColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoTasaIVA' in table 'FormasPagoCapturaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableFormasPagoCapturaDT.codigoTasaIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property requiereDocumento() As Boolean
            Get
                Try 
                    Return CType(Me.Item(Me.tableFormasPagoCapturaDT.requiereDocumentoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'requiereDocumento' in table 'FormasPagoCapturaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableFormasPagoCapturaDT.requiereDocumentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property requiereAutorizacion() As Boolean
            Get
                Try 
                    Return CType(Me.Item(Me.tableFormasPagoCapturaDT.requiereAutorizacionColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'requiereAutorizacion' in table 'FormasPagoCapturaDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableFormasPagoCapturaDT.requiereAutorizacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property restringirFacturacion() As Boolean
            Get
                Try 
                    Return CType(Me.Item(Me.tableFormasPagoCapturaDT.restringirFacturacionColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'restringirFacturacion' in table 'FormasPagoCapturaDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableFormasPagoCapturaDT.restringirFacturacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property restringirCambio0() As Boolean
            Get
                Try 
                    Return CType(Me.Item(Me.tableFormasPagoCapturaDT.restringirCambio0Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'restringirCambio0' in table 'FormasPagoCapturaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableFormasPagoCapturaDT.restringirCambio0Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property disminuirDescuento() As Boolean
            Get
                Try 
                    Return CType(Me.Item(Me.tableFormasPagoCapturaDT.disminuirDescuentoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'disminuirDescuento' in table 'FormasPagoCapturaDT' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableFormasPagoCapturaDT.disminuirDescuentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property desglosarMoneda() As Boolean
            Get
                Try 
                    Return CType(Me.Item(Me.tableFormasPagoCapturaDT.desglosarMonedaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'desglosarMoneda' in table 'FormasPagoCapturaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableFormasPagoCapturaDT.desglosarMonedaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importe() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableFormasPagoCapturaDT.importeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importe' in table 'FormasPagoCapturaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableFormasPagoCapturaDT.importeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeCantidad() As Double
            Get
                Return CType(Me.Item(Me.tableFormasPagoCapturaDT.importeCantidadColumn),Double)
            End Get
            Set
                Me.Item(Me.tableFormasPagoCapturaDT.importeCantidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property numeroAutorizacion() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableFormasPagoCapturaDT.numeroAutorizacionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'numeroAutorizacion' in table 'FormasPagoCapturaDT' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableFormasPagoCapturaDT.numeroAutorizacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property numeroDocumento() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableFormasPagoCapturaDT.numeroDocumentoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'numeroDocumento' in table 'FormasPagoCapturaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableFormasPagoCapturaDT.numeroDocumentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescripcionFormaPagoNull() As Boolean
            Return Me.IsNull(Me.tableFormasPagoCapturaDT.descripcionFormaPagoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescripcionFormaPagoNull()
            Me.Item(Me.tableFormasPagoCapturaDT.descripcionFormaPagoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsteclaRapidaNull() As Boolean
            Return Me.IsNull(Me.tableFormasPagoCapturaDT.teclaRapidaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetteclaRapidaNull()
            Me.Item(Me.tableFormasPagoCapturaDT.teclaRapidaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsestatusNull() As Boolean
            Return Me.IsNull(Me.tableFormasPagoCapturaDT.estatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetestatusNull()
            Me.Item(Me.tableFormasPagoCapturaDT.estatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsabrirCajonNull() As Boolean
            Return Me.IsNull(Me.tableFormasPagoCapturaDT.abrirCajonColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetabrirCajonNull()
            Me.Item(Me.tableFormasPagoCapturaDT.abrirCajonColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdivisaNull() As Boolean
            Return Me.IsNull(Me.tableFormasPagoCapturaDT.divisaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdivisaNull()
            Me.Item(Me.tableFormasPagoCapturaDT.divisaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstipoCambioNull() As Boolean
            Return Me.IsNull(Me.tableFormasPagoCapturaDT.tipoCambioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettipoCambioNull()
            Me.Item(Me.tableFormasPagoCapturaDT.tipoCambioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscomisionBancariaNull() As Boolean
            Return Me.IsNull(Me.tableFormasPagoCapturaDT.comisionBancariaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcomisionBancariaNull()
            Me.Item(Me.tableFormasPagoCapturaDT.comisionBancariaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsporcentajeComisionBancariaNull() As Boolean
            Return Me.IsNull(Me.tableFormasPagoCapturaDT.porcentajeComisionBancariaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetporcentajeComisionBancariaNull()
            Me.Item(Me.tableFormasPagoCapturaDT.porcentajeComisionBancariaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoTasaIVANull() As Boolean
            Return Me.IsNull(Me.tableFormasPagoCapturaDT.codigoTasaIVAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoTasaIVANull()
            Me.Item(Me.tableFormasPagoCapturaDT.codigoTasaIVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsrequiereDocumentoNull() As Boolean
            Return Me.IsNull(Me.tableFormasPagoCapturaDT.requiereDocumentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetrequiereDocumentoNull()
            Me.Item(Me.tableFormasPagoCapturaDT.requiereDocumentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsrequiereAutorizacionNull() As Boolean
            Return Me.IsNull(Me.tableFormasPagoCapturaDT.requiereAutorizacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetrequiereAutorizacionNull()
            Me.Item(Me.tableFormasPagoCapturaDT.requiereAutorizacionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsrestringirFacturacionNull() As Boolean
            Return Me.IsNull(Me.tableFormasPagoCapturaDT.restringirFacturacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetrestringirFacturacionNull()
            Me.Item(Me.tableFormasPagoCapturaDT.restringirFacturacionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsrestringirCambio0Null() As Boolean
            Return Me.IsNull(Me.tableFormasPagoCapturaDT.restringirCambio0Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetrestringirCambio0Null()
            Me.Item(Me.tableFormasPagoCapturaDT.restringirCambio0Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdisminuirDescuentoNull() As Boolean
            Return Me.IsNull(Me.tableFormasPagoCapturaDT.disminuirDescuentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdisminuirDescuentoNull()
            Me.Item(Me.tableFormasPagoCapturaDT.disminuirDescuentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdesglosarMonedaNull() As Boolean
            Return Me.IsNull(Me.tableFormasPagoCapturaDT.desglosarMonedaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdesglosarMonedaNull()
            Me.Item(Me.tableFormasPagoCapturaDT.desglosarMonedaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteNull() As Boolean
            Return Me.IsNull(Me.tableFormasPagoCapturaDT.importeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteNull()
            Me.Item(Me.tableFormasPagoCapturaDT.importeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnumeroAutorizacionNull() As Boolean
            Return Me.IsNull(Me.tableFormasPagoCapturaDT.numeroAutorizacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnumeroAutorizacionNull()
            Me.Item(Me.tableFormasPagoCapturaDT.numeroAutorizacionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnumeroDocumentoNull() As Boolean
            Return Me.IsNull(Me.tableFormasPagoCapturaDT.numeroDocumentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnumeroDocumentoNull()
            Me.Item(Me.tableFormasPagoCapturaDT.numeroDocumentoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ReporteDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableReporteDT As ReporteDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReporteDT = CType(Me.Table,ReporteDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FormaPago() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableReporteDT.FormaPagoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FormaPago' in table 'ReporteDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableReporteDT.FormaPagoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Folio() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableReporteDT.FolioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Folio' in table 'ReporteDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableReporteDT.FolioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fecha() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableReporteDT.FechaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fecha' in table 'ReporteDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableReporteDT.FechaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cliente() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableReporteDT.ClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cliente' in table 'ReporteDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableReporteDT.ClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Usuario() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableReporteDT.UsuarioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Usuario' in table 'ReporteDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableReporteDT.UsuarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Vendedor() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableReporteDT.VendedorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Vendedor' in table 'ReporteDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableReporteDT.VendedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Documento() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableReporteDT.DocumentoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Documento' in table 'ReporteDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableReporteDT.DocumentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Autorizacion() As String
            Get
                Try 
                    Return CType(Me.Item(Me.tableReporteDT.AutorizacionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Autorizacion' in table 'ReporteDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableReporteDT.AutorizacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Importe() As Double
            Get
                Try 
                    Return CType(Me.Item(Me.tableReporteDT.ImporteColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Importe' in table 'ReporteDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableReporteDT.ImporteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CambioEfectivo() As Double
            Get
                Try 
                    Return CType(Me.Item(Me.tableReporteDT.CambioEfectivoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CambioEfectivo' in table 'ReporteDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableReporteDT.CambioEfectivoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CambioDolar() As Double
            Get
                Try 
                    Return CType(Me.Item(Me.tableReporteDT.CambioDolarColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CambioDolar' in table 'ReporteDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me.Item(Me.tableReporteDT.CambioDolarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFormaPagoNull() As Boolean
            Return Me.IsNull(Me.tableReporteDT.FormaPagoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFormaPagoNull()
            Me.Item(Me.tableReporteDT.FormaPagoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFolioNull() As Boolean
            Return Me.IsNull(Me.tableReporteDT.FolioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFolioNull()
            Me.Item(Me.tableReporteDT.FolioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFechaNull() As Boolean
            Return Me.IsNull(Me.tableReporteDT.FechaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFechaNull()
            Me.Item(Me.tableReporteDT.FechaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClienteNull() As Boolean
            Return Me.IsNull(Me.tableReporteDT.ClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClienteNull()
            Me.Item(Me.tableReporteDT.ClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUsuarioNull() As Boolean
            Return Me.IsNull(Me.tableReporteDT.UsuarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUsuarioNull()
            Me.Item(Me.tableReporteDT.UsuarioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVendedorNull() As Boolean
            Return Me.IsNull(Me.tableReporteDT.VendedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVendedorNull()
            Me.Item(Me.tableReporteDT.VendedorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDocumentoNull() As Boolean
            Return Me.IsNull(Me.tableReporteDT.DocumentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDocumentoNull()
            Me.Item(Me.tableReporteDT.DocumentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAutorizacionNull() As Boolean
            Return Me.IsNull(Me.tableReporteDT.AutorizacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAutorizacionNull()
            Me.Item(Me.tableReporteDT.AutorizacionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImporteNull() As Boolean
            Return Me.IsNull(Me.tableReporteDT.ImporteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImporteNull()
            Me.Item(Me.tableReporteDT.ImporteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCambioEfectivoNull() As Boolean
            Return Me.IsNull(Me.tableReporteDT.CambioEfectivoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCambioEfectivoNull()
            Me.Item(Me.tableReporteDT.CambioEfectivoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCambioDolarNull() As Boolean
            Return Me.IsNull(Me.tableReporteDT.CambioDolarColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCambioDolarNull()
            Me.Item(Me.tableReporteDT.CambioDolarColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class FormasPagoDTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As FormasPagoDTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As FormasPagoDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As FormasPagoDTRow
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
    Public Class FormasPagoDenominacionDTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As FormasPagoDenominacionDTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As FormasPagoDenominacionDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As FormasPagoDenominacionDTRow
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
    Public Class FormasPagoCapturaDTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As FormasPagoCapturaDTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As FormasPagoCapturaDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As FormasPagoCapturaDTRow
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
    Public Class ReporteDTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ReporteDTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ReporteDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ReporteDTRow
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
    
    Public Delegate Sub FormasPagoCapturaDTRowChangeEventHandler(ByVal sender As Object, ByVal e As FormasPagoCapturaDTRowChangeEvent)
    
    Public Delegate Sub FormasPagoDTRowChangeEventHandler(ByVal sender As Object, ByVal e As FormasPagoDTRowChangeEvent)
    
    Public Delegate Sub FormasPagoDenominacionDTRowChangeEventHandler(ByVal sender As Object, ByVal e As FormasPagoDenominacionDTRowChangeEvent)
    
    Public Delegate Sub ReporteDTRowChangeEventHandler(ByVal sender As Object, ByVal e As ReporteDTRowChangeEvent)
End Class
