Partial Public Class ClientesDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class VentasCreditoCabDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "VentasCreditoCabDT"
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
        Public ReadOnly Property folioVentaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfolioVenta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoSucursalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoSucursal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoCliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fechaVentaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfechaVenta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeNetoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteNeto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property pagosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpagos
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fechaPagoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfechaPago
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property folioPagoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfolioPago
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property saldoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsaldo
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As VentasCreditoCabDTRow
            Get
                Return CType(Me.Rows(index),VentasCreditoCabDTRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddVentasCreditoCabDTRow(ByVal row As VentasCreditoCabDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddVentasCreditoCabDTRow(ByVal folioVenta As String, ByVal codigoSucursal As Integer, ByVal codigoCliente As Integer, ByVal fechaVenta As Date, ByVal importeNeto As Decimal, ByVal pagos As Decimal, ByVal fechaPago As Date, ByVal folioPago As String, ByVal saldo As Double) As VentasCreditoCabDTRow
            Dim rowVentasCreditoCabDTRow As VentasCreditoCabDTRow = CType(Me.NewRow,VentasCreditoCabDTRow)
            Dim columnValuesArray() As Object = New Object() {folioVenta, codigoSucursal, codigoCliente, fechaVenta, importeNeto, pagos, fechaPago, folioPago, saldo}
            rowVentasCreditoCabDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowVentasCreditoCabDTRow)
            Return rowVentasCreditoCabDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfolioVentacodigoSucursal(ByVal folioVenta As String, ByVal codigoSucursal As Integer) As VentasCreditoCabDTRow
            Return CType(Me.Rows.Find(New Object() {folioVenta, codigoSucursal}),VentasCreditoCabDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As VentasCreditoCabDTDataTable = CType(MyBase.Clone,VentasCreditoCabDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New VentasCreditoCabDTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfolioVenta = MyBase.Columns("folioVenta")
            Me.columncodigoSucursal = MyBase.Columns("codigoSucursal")
            Me.columncodigoCliente = MyBase.Columns("codigoCliente")
            Me.columnfechaVenta = MyBase.Columns("fechaVenta")
            Me.columnimporteNeto = MyBase.Columns("importeNeto")
            Me.columnpagos = MyBase.Columns("pagos")
            Me.columnfechaPago = MyBase.Columns("fechaPago")
            Me.columnfolioPago = MyBase.Columns("folioPago")
            Me.columnsaldo = MyBase.Columns("saldo")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfolioVenta = New Global.System.Data.DataColumn("folioVenta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioVenta)
            Me.columncodigoSucursal = New Global.System.Data.DataColumn("codigoSucursal", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoSucursal)
            Me.columncodigoCliente = New Global.System.Data.DataColumn("codigoCliente", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoCliente)
            Me.columnfechaVenta = New Global.System.Data.DataColumn("fechaVenta", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfechaVenta)
            Me.columnimporteNeto = New Global.System.Data.DataColumn("importeNeto", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteNeto)
            Me.columnpagos = New Global.System.Data.DataColumn("pagos", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpagos)
            Me.columnfechaPago = New Global.System.Data.DataColumn("fechaPago", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfechaPago)
            Me.columnfolioPago = New Global.System.Data.DataColumn("folioPago", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioPago)
            Me.columnsaldo = New Global.System.Data.DataColumn("saldo", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsaldo)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfolioVenta, Me.columncodigoSucursal}, true))
            Me.columnfolioVenta.AllowDBNull = false
            Me.columnfolioVenta.MaxLength = 10
            Me.columncodigoSucursal.AllowDBNull = false
            Me.columncodigoCliente.AllowDBNull = false
            Me.columnimporteNeto.AllowDBNull = false
            Me.columnpagos.AllowDBNull = false
            Me.columnfechaPago.AllowDBNull = false
            Me.columnfolioPago.AllowDBNull = false
            Me.columnfolioPago.MaxLength = 10
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewVentasCreditoCabDTRow() As VentasCreditoCabDTRow
            Return CType(Me.NewRow,VentasCreditoCabDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VentasCreditoCabDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VentasCreditoCabDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.VentasCreditoCabDTRowChangedEvent) Is Nothing) Then
                RaiseEvent VentasCreditoCabDTRowChanged(Me, New VentasCreditoCabDTRowChangeEvent(CType(e.Row,VentasCreditoCabDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.VentasCreditoCabDTRowChangingEvent) Is Nothing) Then
                RaiseEvent VentasCreditoCabDTRowChanging(Me, New VentasCreditoCabDTRowChangeEvent(CType(e.Row,VentasCreditoCabDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.VentasCreditoCabDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent VentasCreditoCabDTRowDeleted(Me, New VentasCreditoCabDTRowChangeEvent(CType(e.Row,VentasCreditoCabDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.VentasCreditoCabDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent VentasCreditoCabDTRowDeleting(Me, New VentasCreditoCabDTRowChangeEvent(CType(e.Row,VentasCreditoCabDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveVentasCreditoCabDTRow(ByVal row As VentasCreditoCabDTRow)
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
            attribute2.FixedValue = "VentasCreditoCabDTDataTable"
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
    Partial Public Class PagosDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfolioPago As Global.System.Data.DataColumn
        
        Private columncodigoSucursal As Global.System.Data.DataColumn
        
        Private columncodigoCliente As Global.System.Data.DataColumn
        
        Private columnfechaPago As Global.System.Data.DataColumn
        
        Private columnimportePago As Global.System.Data.DataColumn
        
        Private columncancelado As Global.System.Data.DataColumn
        
        Private columnfechaCancelacion As Global.System.Data.DataColumn
        
        Private columncodigoUsuario As Global.System.Data.DataColumn
        
        Private columncodigoUsuarioCancelacion As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "PagosDT"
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
        Public ReadOnly Property folioPagoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfolioPago
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoSucursalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoSucursal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoCliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fechaPagoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfechaPago
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importePagoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimportePago
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property canceladoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncancelado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fechaCancelacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfechaCancelacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoUsuarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoUsuario
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoUsuarioCancelacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoUsuarioCancelacion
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As PagosDTRow
            Get
                Return CType(Me.Rows(index),PagosDTRow)
            End Get
        End Property
        
        Public Event PagosDTRowChanging As PagosDTRowChangeEventHandler
        
        Public Event PagosDTRowChanged As PagosDTRowChangeEventHandler
        
        Public Event PagosDTRowDeleting As PagosDTRowChangeEventHandler
        
        Public Event PagosDTRowDeleted As PagosDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddPagosDTRow(ByVal row As PagosDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddPagosDTRow(ByVal folioPago As String, ByVal codigoSucursal As Integer, ByVal codigoCliente As Integer, ByVal fechaPago As Date, ByVal importePago As Decimal, ByVal cancelado As Boolean, ByVal fechaCancelacion As Date, ByVal codigoUsuario As String, ByVal codigoUsuarioCancelacion As String) As PagosDTRow
            Dim rowPagosDTRow As PagosDTRow = CType(Me.NewRow,PagosDTRow)
            Dim columnValuesArray() As Object = New Object() {folioPago, codigoSucursal, codigoCliente, fechaPago, importePago, cancelado, fechaCancelacion, codigoUsuario, codigoUsuarioCancelacion}
            rowPagosDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPagosDTRow)
            Return rowPagosDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfolioPago(ByVal folioPago As String) As PagosDTRow
            Return CType(Me.Rows.Find(New Object() {folioPago}),PagosDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PagosDTDataTable = CType(MyBase.Clone,PagosDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PagosDTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfolioPago = MyBase.Columns("folioPago")
            Me.columncodigoSucursal = MyBase.Columns("codigoSucursal")
            Me.columncodigoCliente = MyBase.Columns("codigoCliente")
            Me.columnfechaPago = MyBase.Columns("fechaPago")
            Me.columnimportePago = MyBase.Columns("importePago")
            Me.columncancelado = MyBase.Columns("cancelado")
            Me.columnfechaCancelacion = MyBase.Columns("fechaCancelacion")
            Me.columncodigoUsuario = MyBase.Columns("codigoUsuario")
            Me.columncodigoUsuarioCancelacion = MyBase.Columns("codigoUsuarioCancelacion")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfolioPago = New Global.System.Data.DataColumn("folioPago", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioPago)
            Me.columncodigoSucursal = New Global.System.Data.DataColumn("codigoSucursal", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoSucursal)
            Me.columncodigoCliente = New Global.System.Data.DataColumn("codigoCliente", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoCliente)
            Me.columnfechaPago = New Global.System.Data.DataColumn("fechaPago", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfechaPago)
            Me.columnimportePago = New Global.System.Data.DataColumn("importePago", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimportePago)
            Me.columncancelado = New Global.System.Data.DataColumn("cancelado", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncancelado)
            Me.columnfechaCancelacion = New Global.System.Data.DataColumn("fechaCancelacion", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfechaCancelacion)
            Me.columncodigoUsuario = New Global.System.Data.DataColumn("codigoUsuario", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoUsuario)
            Me.columncodigoUsuarioCancelacion = New Global.System.Data.DataColumn("codigoUsuarioCancelacion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoUsuarioCancelacion)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfolioPago}, true))
            Me.columnfolioPago.AllowDBNull = false
            Me.columnfolioPago.Unique = true
            Me.columnfolioPago.MaxLength = 10
            Me.columncodigoSucursal.AllowDBNull = false
            Me.columncodigoCliente.AllowDBNull = false
            Me.columnfechaPago.AllowDBNull = false
            Me.columnimportePago.AllowDBNull = false
            Me.columncancelado.AllowDBNull = false
            Me.columnfechaCancelacion.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewPagosDTRow() As PagosDTRow
            Return CType(Me.NewRow,PagosDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PagosDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PagosDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.PagosDTRowChangedEvent) Is Nothing) Then
                RaiseEvent PagosDTRowChanged(Me, New PagosDTRowChangeEvent(CType(e.Row,PagosDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.PagosDTRowChangingEvent) Is Nothing) Then
                RaiseEvent PagosDTRowChanging(Me, New PagosDTRowChangeEvent(CType(e.Row,PagosDTRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
