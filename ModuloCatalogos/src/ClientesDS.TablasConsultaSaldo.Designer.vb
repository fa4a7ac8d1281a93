Partial Public Class ClientesDS
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class VentasCreditoDetDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddVentasCreditoDetDTRow(ByVal row As VentasCreditoDetDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddVentasCreditoDetDTRow(ByVal folioVenta As String, ByVal codigoProducto As Integer, ByVal codigoRelacionado As String, ByVal descripcionProducto As String, ByVal cantidad As Decimal, ByVal precio As Decimal, ByVal importe As Double) As VentasCreditoDetDTRow
            Dim rowVentasCreditoDetDTRow As VentasCreditoDetDTRow = CType(Me.NewRow,VentasCreditoDetDTRow)
            Dim columnValuesArray() As Object = New Object() {folioVenta, codigoProducto, codigoRelacionado, descripcionProducto, cantidad, precio, importe}
            rowVentasCreditoDetDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowVentasCreditoDetDTRow)
            Return rowVentasCreditoDetDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As VentasCreditoDetDTDataTable = CType(MyBase.Clone,VentasCreditoDetDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New VentasCreditoDetDTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfolioVenta = MyBase.Columns("folioVenta")
            Me.columncodigoProducto = MyBase.Columns("codigoProducto")
            Me.columncodigoRelacionado = MyBase.Columns("codigoRelacionado")
            Me.columndescripcionProducto = MyBase.Columns("descripcionProducto")
            Me.columncantidad = MyBase.Columns("cantidad")
            Me.columnprecio = MyBase.Columns("precio")
            Me.columnimporte = MyBase.Columns("importe")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfolioVenta = New Global.System.Data.DataColumn("folioVenta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioVenta)
            Me.columncodigoProducto = New Global.System.Data.DataColumn("codigoProducto", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoProducto)
            Me.columncodigoRelacionado = New Global.System.Data.DataColumn("codigoRelacionado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoRelacionado)
            Me.columndescripcionProducto = New Global.System.Data.DataColumn("descripcionProducto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcionProducto)
            Me.columncantidad = New Global.System.Data.DataColumn("cantidad", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidad)
            Me.columnprecio = New Global.System.Data.DataColumn("precio", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprecio)
            Me.columnimporte = New Global.System.Data.DataColumn("importe", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporte)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewVentasCreditoDetDTRow() As VentasCreditoDetDTRow
            Return CType(Me.NewRow,VentasCreditoDetDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VentasCreditoDetDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VentasCreditoDetDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent VentasCreditoDetDTRowChanged(Me, New VentasCreditoDetDTRowChangeEvent(CType(e.Row,VentasCreditoDetDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent VentasCreditoDetDTRowChanging(Me, New VentasCreditoDetDTRowChangeEvent(CType(e.Row,VentasCreditoDetDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent VentasCreditoDetDTRowDeleted(Me, New VentasCreditoDetDTRowChangeEvent(CType(e.Row,VentasCreditoDetDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent VentasCreditoDetDTRowDeleting(Me, New VentasCreditoDetDTRowChangeEvent(CType(e.Row,VentasCreditoDetDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveVentasCreditoDetDTRow(ByVal row As VentasCreditoDetDTRow)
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
            attribute2.FixedValue = "VentasCreditoDetDTDataTable"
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
    Partial Public Class consultaSaldoClientesDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnnombreCliente As Global.System.Data.DataColumn
        
        Private columnsaldoNeto As Global.System.Data.DataColumn
        
        Private columnlimiteCredito As Global.System.Data.DataColumn
        
        Private columnfechaUltimaVenta As Global.System.Data.DataColumn
        
        Private columnventaAcumulada As Global.System.Data.DataColumn
        
        Private columnsaldo As Global.System.Data.DataColumn
        
        Private columnsaldoAFavor As Global.System.Data.DataColumn
        
        Private columncreditoDisponible As Global.System.Data.DataColumn
        
        Private columncodigoCliente As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "consultaSaldoClientesDT"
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
        Public ReadOnly Property nombreClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnombreCliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property saldoNetoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsaldoNeto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property limiteCreditoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlimiteCredito
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fechaUltimaVentaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfechaUltimaVenta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ventaAcumuladaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnventaAcumulada
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property saldoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsaldo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property saldoAFavorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsaldoAFavor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property creditoDisponibleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncreditoDisponible
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoCliente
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As consultaSaldoClientesDTRow
            Get
                Return CType(Me.Rows(index),consultaSaldoClientesDTRow)
            End Get
        End Property
        
        Public Event consultaSaldoClientesDTRowChanging As consultaSaldoClientesDTRowChangeEventHandler
        
        Public Event consultaSaldoClientesDTRowChanged As consultaSaldoClientesDTRowChangeEventHandler
        
        Public Event consultaSaldoClientesDTRowDeleting As consultaSaldoClientesDTRowChangeEventHandler
        
        Public Event consultaSaldoClientesDTRowDeleted As consultaSaldoClientesDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddconsultaSaldoClientesDTRow(ByVal row As consultaSaldoClientesDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddconsultaSaldoClientesDTRow(ByVal nombreCliente As String, ByVal saldoNeto As Double, ByVal limiteCredito As Double, ByVal fechaUltimaVenta As Date, ByVal ventaAcumulada As Double, ByVal saldo As Double, ByVal saldoAFavor As Double, ByVal creditoDisponible As Double, ByVal codigoCliente As Integer) As consultaSaldoClientesDTRow
            Dim rowconsultaSaldoClientesDTRow As consultaSaldoClientesDTRow = CType(Me.NewRow,consultaSaldoClientesDTRow)
            Dim columnValuesArray() As Object = New Object() {nombreCliente, saldoNeto, limiteCredito, fechaUltimaVenta, ventaAcumulada, saldo, saldoAFavor, creditoDisponible, codigoCliente}
            rowconsultaSaldoClientesDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowconsultaSaldoClientesDTRow)
            Return rowconsultaSaldoClientesDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As consultaSaldoClientesDTDataTable = CType(MyBase.Clone,consultaSaldoClientesDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New consultaSaldoClientesDTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnnombreCliente = MyBase.Columns("nombreCliente")
            Me.columnsaldoNeto = MyBase.Columns("saldoNeto")
            Me.columnlimiteCredito = MyBase.Columns("limiteCredito")
            Me.columnfechaUltimaVenta = MyBase.Columns("fechaUltimaVenta")
            Me.columnventaAcumulada = MyBase.Columns("ventaAcumulada")
            Me.columnsaldo = MyBase.Columns("saldo")
            Me.columnsaldoAFavor = MyBase.Columns("saldoAFavor")
            Me.columncreditoDisponible = MyBase.Columns("creditoDisponible")
            Me.columncodigoCliente = MyBase.Columns("codigoCliente")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnnombreCliente = New Global.System.Data.DataColumn("nombreCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnombreCliente)
            Me.columnsaldoNeto = New Global.System.Data.DataColumn("saldoNeto", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsaldoNeto)
            Me.columnlimiteCredito = New Global.System.Data.DataColumn("limiteCredito", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlimiteCredito)
            Me.columnfechaUltimaVenta = New Global.System.Data.DataColumn("fechaUltimaVenta", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfechaUltimaVenta)
            Me.columnventaAcumulada = New Global.System.Data.DataColumn("ventaAcumulada", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnventaAcumulada)
            Me.columnsaldo = New Global.System.Data.DataColumn("saldo", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsaldo)
            Me.columnsaldoAFavor = New Global.System.Data.DataColumn("saldoAFavor", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsaldoAFavor)
            Me.columncreditoDisponible = New Global.System.Data.DataColumn("creditoDisponible", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncreditoDisponible)
            Me.columncodigoCliente = New Global.System.Data.DataColumn("codigoCliente", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoCliente)
            Me.columnnombreCliente.Caption = "Column1"
            Me.columnsaldoNeto.Caption = "Column1"
            Me.columnlimiteCredito.Caption = "Column1"
            Me.columnfechaUltimaVenta.Caption = "Column1"
            Me.columnventaAcumulada.Caption = "Column1"
            Me.columnsaldo.Caption = "Column1"
            Me.columnsaldoAFavor.Caption = "Column1"
            Me.columncreditoDisponible.Caption = "Column1"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewconsultaSaldoClientesDTRow() As consultaSaldoClientesDTRow
            Return CType(Me.NewRow,consultaSaldoClientesDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New consultaSaldoClientesDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(consultaSaldoClientesDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent consultaSaldoClientesDTRowChanged(Me, New consultaSaldoClientesDTRowChangeEvent(CType(e.Row,consultaSaldoClientesDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent consultaSaldoClientesDTRowChanging(Me, New consultaSaldoClientesDTRowChangeEvent(CType(e.Row,consultaSaldoClientesDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent consultaSaldoClientesDTRowDeleted(Me, New consultaSaldoClientesDTRowChangeEvent(CType(e.Row,consultaSaldoClientesDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent consultaSaldoClientesDTRowDeleting(Me, New consultaSaldoClientesDTRowChangeEvent(CType(e.Row,consultaSaldoClientesDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveconsultaSaldoClientesDTRow(ByVal row As consultaSaldoClientesDTRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
