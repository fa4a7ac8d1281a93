Option Strict Off
Option Explicit On

Partial Public Class ClientesDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ClientesDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddClientesDTRow( _
                    ByVal nombreCliente As String,  _
                    ByVal aliasCliente As String,  _
                    ByVal RFC As String,  _
                    ByVal fechaAlta As Date,  _
                    ByVal estatus As String,  _
                    ByVal tipoCliente As String,  _
                    ByVal direccion As String,  _
                    ByVal colonia As String,  _
                    ByVal codigoPostal As String,  _
                    ByVal ciudad As String,  _
                    ByVal municipioDelegacion As String,  _
                    ByVal estado As String,  _
                    ByVal telefono As String,  _
                    ByVal observaciones As String,  _
                    ByVal mensaje As String,  _
                    ByVal tipoPrecio As Short,  _
                    ByVal correoElectronico As String,  _
                    ByVal codigoFormaPagoFacturaCredito As Integer) As ClientesDTRow
            Dim rowClientesDTRow As ClientesDTRow = CType(Me.NewRow,ClientesDTRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, nombreCliente, aliasCliente, RFC, fechaAlta, estatus, tipoCliente, direccion, colonia, codigoPostal, ciudad, municipioDelegacion, estado, telefono, observaciones, mensaje, tipoPrecio, correoElectronico, codigoFormaPagoFacturaCredito}
            rowClientesDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowClientesDTRow)
            Return rowClientesDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBycodigoCliente(ByVal codigoCliente As Integer) As ClientesDTRow
            Return CType(Me.Rows.Find(New Object() {codigoCliente}),ClientesDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ClientesDTDataTable = CType(MyBase.Clone,ClientesDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ClientesDTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncodigoCliente = MyBase.Columns("codigoCliente")
            Me.columnnombreCliente = MyBase.Columns("nombreCliente")
            Me.columnaliasCliente = MyBase.Columns("aliasCliente")
            Me.columnRFC = MyBase.Columns("RFC")
            Me.columnfechaAlta = MyBase.Columns("fechaAlta")
            Me.columnestatus = MyBase.Columns("estatus")
            Me.columntipoCliente = MyBase.Columns("tipoCliente")
            Me.columndireccion = MyBase.Columns("direccion")
            Me.columncolonia = MyBase.Columns("colonia")
            Me.columncodigoPostal = MyBase.Columns("codigoPostal")
            Me.columnciudad = MyBase.Columns("ciudad")
            Me.columnmunicipioDelegacion = MyBase.Columns("municipioDelegacion")
            Me.columnestado = MyBase.Columns("estado")
            Me.columntelefono = MyBase.Columns("telefono")
            Me.columnobservaciones = MyBase.Columns("observaciones")
            Me.columnmensaje = MyBase.Columns("mensaje")
            Me.columntipoPrecio = MyBase.Columns("tipoPrecio")
            Me.columncorreoElectronico = MyBase.Columns("correoElectronico")
            Me.columncodigoFormaPagoFacturaCredito = MyBase.Columns("codigoFormaPagoFacturaCredito")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columncodigoCliente = New Global.System.Data.DataColumn("codigoCliente", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoCliente)
            Me.columnnombreCliente = New Global.System.Data.DataColumn("nombreCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnombreCliente)
            Me.columnaliasCliente = New Global.System.Data.DataColumn("aliasCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnaliasCliente)
            Me.columnRFC = New Global.System.Data.DataColumn("RFC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRFC)
            Me.columnfechaAlta = New Global.System.Data.DataColumn("fechaAlta", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfechaAlta)
            Me.columnestatus = New Global.System.Data.DataColumn("estatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnestatus)
            Me.columntipoCliente = New Global.System.Data.DataColumn("tipoCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipoCliente)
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
            Me.columnobservaciones = New Global.System.Data.DataColumn("observaciones", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnobservaciones)
            Me.columnmensaje = New Global.System.Data.DataColumn("mensaje", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmensaje)
            Me.columntipoPrecio = New Global.System.Data.DataColumn("tipoPrecio", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipoPrecio)
            Me.columncorreoElectronico = New Global.System.Data.DataColumn("correoElectronico", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncorreoElectronico)
            Me.columncodigoFormaPagoFacturaCredito = New Global.System.Data.DataColumn("codigoFormaPagoFacturaCredito", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoFormaPagoFacturaCredito)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columncodigoCliente}, true))
            Me.columncodigoCliente.AutoIncrement = true
            Me.columncodigoCliente.AllowDBNull = false
            Me.columncodigoCliente.ReadOnly = true
            Me.columncodigoCliente.Unique = true
            Me.columnnombreCliente.AllowDBNull = false
            Me.columnnombreCliente.MaxLength = 100
            Me.columnaliasCliente.AllowDBNull = false
            Me.columnaliasCliente.MaxLength = 100
            Me.columnRFC.AllowDBNull = false
            Me.columnRFC.MaxLength = 13
            Me.columnfechaAlta.AllowDBNull = false
            Me.columnestatus.AllowDBNull = false
            Me.columnestatus.MaxLength = 1
            Me.columntipoCliente.AllowDBNull = false
            Me.columntipoCliente.MaxLength = 1
            Me.columndireccion.MaxLength = 80
            Me.columncolonia.MaxLength = 40
            Me.columncodigoPostal.MaxLength = 6
            Me.columnciudad.MaxLength = 40
            Me.columnmunicipioDelegacion.MaxLength = 40
            Me.columnestado.MaxLength = 40
            Me.columntelefono.MaxLength = 40
            Me.columnobservaciones.MaxLength = 100
            Me.columnmensaje.MaxLength = 100
            Me.columncorreoElectronico.MaxLength = 60
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewClientesDTRow() As ClientesDTRow
            Return CType(Me.NewRow,ClientesDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ClientesDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ClientesDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ClientesDTRowChangedEvent) Is Nothing) Then
                RaiseEvent ClientesDTRowChanged(Me, New ClientesDTRowChangeEvent(CType(e.Row,ClientesDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ClientesDTRowChangingEvent) Is Nothing) Then
                RaiseEvent ClientesDTRowChanging(Me, New ClientesDTRowChangeEvent(CType(e.Row,ClientesDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ClientesDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent ClientesDTRowDeleted(Me, New ClientesDTRowChangeEvent(CType(e.Row,ClientesDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ClientesDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent ClientesDTRowDeleting(Me, New ClientesDTRowChangeEvent(CType(e.Row,ClientesDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveClientesDTRow(ByVal row As ClientesDTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As ClientesDS = New ClientesDS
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
            attribute2.FixedValue = "ClientesDTDataTable"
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
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class ClientesListadoDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columncodigoCliente As Global.System.Data.DataColumn
        
        Private columnnombreCliente As Global.System.Data.DataColumn
        
        Private columnlimiteCredito As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ClientesListadoDT"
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
        Public ReadOnly Property limiteCreditoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlimiteCredito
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ClientesListadoDTRow
            Get
                Return CType(Me.Rows(index),ClientesListadoDTRow)
            End Get
        End Property
        
        Public Event ClientesListadoDTRowChanging As ClientesListadoDTRowChangeEventHandler
        
        Public Event ClientesListadoDTRowChanged As ClientesListadoDTRowChangeEventHandler
        
        Public Event ClientesListadoDTRowDeleting As ClientesListadoDTRowChangeEventHandler
        
        Public Event ClientesListadoDTRowDeleted As ClientesListadoDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddClientesListadoDTRow(ByVal row As ClientesListadoDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddClientesListadoDTRow(ByVal nombreCliente As String, ByVal limiteCredito As Decimal) As ClientesListadoDTRow
            Dim rowClientesListadoDTRow As ClientesListadoDTRow = CType(Me.NewRow,ClientesListadoDTRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, nombreCliente, limiteCredito}
            rowClientesListadoDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowClientesListadoDTRow)
            Return rowClientesListadoDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBycodigoCliente(ByVal codigoCliente As Integer) As ClientesListadoDTRow
            Return CType(Me.Rows.Find(New Object() {codigoCliente}),ClientesListadoDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ClientesListadoDTDataTable = CType(MyBase.Clone,ClientesListadoDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ClientesListadoDTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncodigoCliente = MyBase.Columns("codigoCliente")
            Me.columnnombreCliente = MyBase.Columns("nombreCliente")
            Me.columnlimiteCredito = MyBase.Columns("limiteCredito")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columncodigoCliente = New Global.System.Data.DataColumn("codigoCliente", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoCliente)
            Me.columnnombreCliente = New Global.System.Data.DataColumn("nombreCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnombreCliente)
            Me.columnlimiteCredito = New Global.System.Data.DataColumn("limiteCredito", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlimiteCredito)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columncodigoCliente}, true))
            Me.columncodigoCliente.AutoIncrement = true
            Me.columncodigoCliente.AllowDBNull = false
            Me.columncodigoCliente.ReadOnly = true
            Me.columncodigoCliente.Unique = true
            Me.columnnombreCliente.AllowDBNull = false
            Me.columnnombreCliente.MaxLength = 100
            Me.columnlimiteCredito.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewClientesListadoDTRow() As ClientesListadoDTRow
            Return CType(Me.NewRow,ClientesListadoDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ClientesListadoDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ClientesListadoDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ClientesListadoDTRowChangedEvent) Is Nothing) Then
                RaiseEvent ClientesListadoDTRowChanged(Me, New ClientesListadoDTRowChangeEvent(CType(e.Row,ClientesListadoDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ClientesListadoDTRowChangingEvent) Is Nothing) Then
                RaiseEvent ClientesListadoDTRowChanging(Me, New ClientesListadoDTRowChangeEvent(CType(e.Row,ClientesListadoDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ClientesListadoDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent ClientesListadoDTRowDeleted(Me, New ClientesListadoDTRowChangeEvent(CType(e.Row,ClientesListadoDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ClientesListadoDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent ClientesListadoDTRowDeleting(Me, New ClientesListadoDTRowChangeEvent(CType(e.Row,ClientesListadoDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveClientesListadoDTRow(ByVal row As ClientesListadoDTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As ClientesDS = New ClientesDS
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
            attribute2.FixedValue = "ClientesListadoDTDataTable"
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
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class VentasCreditoCabDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfolioVenta As Global.System.Data.DataColumn
        
        Private columncodigoSucursal As Global.System.Data.DataColumn
        
        Private columncodigoCliente As Global.System.Data.DataColumn
        
        Private columnfechaVenta As Global.System.Data.DataColumn
        
        Private columnimporteNeto As Global.System.Data.DataColumn
        
        Private columnpagos As Global.System.Data.DataColumn
        
        Private columnfechaPago As Global.System.Data.DataColumn
        
        Private columnfolioPago As Global.System.Data.DataColumn
        
        Private columnsaldo As Global.System.Data.DataColumn
        
        Public Event VentasCreditoCabDTRowChanging As VentasCreditoCabDTRowChangeEventHandler
        
        Public Event VentasCreditoCabDTRowChanged As VentasCreditoCabDTRowChangeEventHandler
        
        Public Event VentasCreditoCabDTRowDeleting As VentasCreditoCabDTRowChangeEventHandler
        
        Public Event VentasCreditoCabDTRowDeleted As VentasCreditoCabDTRowChangeEventHandler
        
    End Class
    
End Class
