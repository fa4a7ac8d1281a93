Partial Public Class VentasDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PagatodoDetDTDataTable
        Inherits Global.System.Data.DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columntipoServicio = MyBase.Columns("tipoServicio")
            Me.columnfolio = MyBase.Columns("folio")
            Me.columnrenglon = MyBase.Columns("renglon")
            Me.columncodigo = MyBase.Columns("codigo")
            Me.columnSKU = MyBase.Columns("SKU")
            Me.columnidTienda = MyBase.Columns("idTienda")
            Me.columnidTerminal = MyBase.Columns("idTerminal")
            Me.columnfechaHoraTransaccion = MyBase.Columns("fechaHoraTransaccion")
            Me.columnreferencia = MyBase.Columns("referencia")
            Me.columnconfirmacion = MyBase.Columns("confirmacion")
            Me.columnfolioNIP = MyBase.Columns("folioNIP")
            Me.columnimporte = MyBase.Columns("importe")
            Me.columnidCliente = MyBase.Columns("idCliente")
            Me.columnnoSecUnico = MyBase.Columns("noSecUnico")
            Me.columnnoSecUnicoPT = MyBase.Columns("noSecUnicoPT")
            Me.columnnoFactura = MyBase.Columns("noFactura")
            Me.columncodigoRespuesta = MyBase.Columns("codigoRespuesta")
            Me.columncargoXServicio = MyBase.Columns("cargoXServicio")
            Me.columnIVAcargoXServicio = MyBase.Columns("IVAcargoXServicio")
            Me.columnNIPContingencia = MyBase.Columns("NIPContingencia")
            Me.columnReversoDevol = MyBase.Columns("ReversoDevol")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columntipoServicio = New Global.System.Data.DataColumn("tipoServicio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipoServicio)
            Me.columnfolio = New Global.System.Data.DataColumn("folio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolio)
            Me.columnrenglon = New Global.System.Data.DataColumn("renglon", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrenglon)
            Me.columncodigo = New Global.System.Data.DataColumn("codigo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigo)
            Me.columnSKU = New Global.System.Data.DataColumn("SKU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSKU)
            Me.columnidTienda = New Global.System.Data.DataColumn("idTienda", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidTienda)
            Me.columnidTerminal = New Global.System.Data.DataColumn("idTerminal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidTerminal)
            Me.columnfechaHoraTransaccion = New Global.System.Data.DataColumn("fechaHoraTransaccion", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfechaHoraTransaccion)
            Me.columnreferencia = New Global.System.Data.DataColumn("referencia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnreferencia)
            Me.columnconfirmacion = New Global.System.Data.DataColumn("confirmacion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnconfirmacion)
            Me.columnfolioNIP = New Global.System.Data.DataColumn("folioNIP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioNIP)
            Me.columnimporte = New Global.System.Data.DataColumn("importe", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporte)
            Me.columnidCliente = New Global.System.Data.DataColumn("idCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidCliente)
            Me.columnnoSecUnico = New Global.System.Data.DataColumn("noSecUnico", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnoSecUnico)
            Me.columnnoSecUnicoPT = New Global.System.Data.DataColumn("noSecUnicoPT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnoSecUnicoPT)
            Me.columnnoFactura = New Global.System.Data.DataColumn("noFactura", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnoFactura)
            Me.columncodigoRespuesta = New Global.System.Data.DataColumn("codigoRespuesta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoRespuesta)
            Me.columncargoXServicio = New Global.System.Data.DataColumn("cargoXServicio", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncargoXServicio)
            Me.columnIVAcargoXServicio = New Global.System.Data.DataColumn("IVAcargoXServicio", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIVAcargoXServicio)
            Me.columnNIPContingencia = New Global.System.Data.DataColumn("NIPContingencia", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNIPContingencia)
            Me.columnReversoDevol = New Global.System.Data.DataColumn("ReversoDevol", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReversoDevol)
            Me.columntipoServicio.AllowDBNull = false
            Me.columntipoServicio.DefaultValue = CType("''",String)
            Me.columntipoServicio.MaxLength = 2
            Me.columnfolio.AllowDBNull = false
            Me.columnfolio.DefaultValue = CType("''",String)
            Me.columnfolio.MaxLength = 15
            Me.columnrenglon.AllowDBNull = false
            Me.columnrenglon.DefaultValue = CType(0,Byte)
            Me.columncodigo.AllowDBNull = false
            Me.columncodigo.DefaultValue = CType(0,Integer)
            Me.columnSKU.AllowDBNull = false
            Me.columnSKU.DefaultValue = CType("''",String)
            Me.columnSKU.MaxLength = 13
            Me.columnidTienda.AllowDBNull = false
            Me.columnidTienda.DefaultValue = CType("''",String)
            Me.columnidTienda.MaxLength = 4
            Me.columnidTerminal.AllowDBNull = false
            Me.columnidTerminal.DefaultValue = CType("''",String)
            Me.columnidTerminal.MaxLength = 4
            Me.columnfechaHoraTransaccion.AllowDBNull = false
            Me.columnfechaHoraTransaccion.DefaultValue = columnfechaHoraTransaccion_defaultValue
            Me.columnreferencia.AllowDBNull = false
            Me.columnreferencia.DefaultValue = CType("''",String)
            Me.columnreferencia.MaxLength = 50
            Me.columnconfirmacion.AllowDBNull = false
            Me.columnconfirmacion.DefaultValue = CType("''",String)
            Me.columnconfirmacion.MaxLength = 10
            Me.columnfolioNIP.AllowDBNull = false
            Me.columnfolioNIP.DefaultValue = CType("''",String)
            Me.columnfolioNIP.MaxLength = 16
            Me.columnimporte.AllowDBNull = false
            Me.columnimporte.DefaultValue = CType(0,Double)
            Me.columnidCliente.AllowDBNull = false
            Me.columnidCliente.DefaultValue = CType("''",String)
            Me.columnidCliente.MaxLength = 13
            Me.columnnoSecUnico.AllowDBNull = false
            Me.columnnoSecUnico.DefaultValue = CType("''",String)
            Me.columnnoSecUnico.MaxLength = 6
            Me.columnnoSecUnicoPT.AllowDBNull = false
            Me.columnnoSecUnicoPT.DefaultValue = CType("''",String)
            Me.columnnoSecUnicoPT.MaxLength = 12
            Me.columnnoFactura.AllowDBNull = false
            Me.columnnoFactura.DefaultValue = CType("''",String)
            Me.columnnoFactura.MaxLength = 12
            Me.columncodigoRespuesta.AllowDBNull = false
            Me.columncodigoRespuesta.DefaultValue = CType("''",String)
            Me.columncodigoRespuesta.MaxLength = 2
            Me.columncargoXServicio.AllowDBNull = false
            Me.columncargoXServicio.DefaultValue = CType(0,Double)
            Me.columnIVAcargoXServicio.AllowDBNull = false
            Me.columnIVAcargoXServicio.DefaultValue = CType(0,Double)
            Me.columnNIPContingencia.AllowDBNull = false
            Me.columnNIPContingencia.DefaultValue = CType(false,Boolean)
            Me.columnReversoDevol.AllowDBNull = false
            Me.columnReversoDevol.DefaultValue = CType(false,Boolean)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewPagatodoDetDTRow() As PagatodoDetDTRow
            Return CType(Me.NewRow,PagatodoDetDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PagatodoDetDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PagatodoDetDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent PagatodoDetDTRowChanged(Me, New PagatodoDetDTRowChangeEvent(CType(e.Row,PagatodoDetDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent PagatodoDetDTRowChanging(Me, New PagatodoDetDTRowChangeEvent(CType(e.Row,PagatodoDetDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent PagatodoDetDTRowDeleted(Me, New PagatodoDetDTRowChangeEvent(CType(e.Row,PagatodoDetDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent PagatodoDetDTRowDeleting(Me, New PagatodoDetDTRowChangeEvent(CType(e.Row,PagatodoDetDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovePagatodoDetDTRow(ByVal row As PagatodoDetDTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As VentasDS = New VentasDS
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
            attribute2.FixedValue = "PagatodoDetDTDataTable"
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
    Partial Public Class ReporteVentasDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfolioVenta As Global.System.Data.DataColumn
        
        Private columnfechaVenta As Global.System.Data.DataColumn
        
        Private columntipoVenta As Global.System.Data.DataColumn
        
        Private columnnombreCliente As Global.System.Data.DataColumn
        
        Private columncodigoUsuarioCajero As Global.System.Data.DataColumn
        
        Private columnSubTotal As Global.System.Data.DataColumn
        
        Private columnIVA As Global.System.Data.DataColumn
        
        Private columnTotal As Global.System.Data.DataColumn
        
        Private columnimporteDescuento As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ReporteVentasDT"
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
        Public ReadOnly Property fechaVentaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfechaVenta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tipoVentaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipoVenta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nombreClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnombreCliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoUsuarioCajeroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoUsuarioCajero
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SubTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSubTotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIVA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeDescuentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteDescuento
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ReporteVentasDTRow
            Get
                Return CType(Me.Rows(index),ReporteVentasDTRow)
            End Get
        End Property
        
        Public Event ReporteVentasDTRowChanging As ReporteVentasDTRowChangeEventHandler
        
        Public Event ReporteVentasDTRowChanged As ReporteVentasDTRowChangeEventHandler
        
        Public Event ReporteVentasDTRowDeleting As ReporteVentasDTRowChangeEventHandler
        
        Public Event ReporteVentasDTRowDeleted As ReporteVentasDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddReporteVentasDTRow(ByVal row As ReporteVentasDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddReporteVentasDTRow(ByVal folioVenta As String, ByVal fechaVenta As Date, ByVal tipoVenta As String, ByVal nombreCliente As String, ByVal codigoUsuarioCajero As String, ByVal SubTotal As Double, ByVal IVA As Double, ByVal Total As Double, ByVal importeDescuento As Decimal) As ReporteVentasDTRow
            Dim rowReporteVentasDTRow As ReporteVentasDTRow = CType(Me.NewRow,ReporteVentasDTRow)
            Dim columnValuesArray() As Object = New Object() {folioVenta, fechaVenta, tipoVenta, nombreCliente, codigoUsuarioCajero, SubTotal, IVA, Total, importeDescuento}
            rowReporteVentasDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowReporteVentasDTRow)
            Return rowReporteVentasDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ReporteVentasDTDataTable = CType(MyBase.Clone,ReporteVentasDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ReporteVentasDTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfolioVenta = MyBase.Columns("folioVenta")
            Me.columnfechaVenta = MyBase.Columns("fechaVenta")
            Me.columntipoVenta = MyBase.Columns("tipoVenta")
            Me.columnnombreCliente = MyBase.Columns("nombreCliente")
            Me.columncodigoUsuarioCajero = MyBase.Columns("codigoUsuarioCajero")
            Me.columnSubTotal = MyBase.Columns("SubTotal")
            Me.columnIVA = MyBase.Columns("IVA")
            Me.columnTotal = MyBase.Columns("Total")
            Me.columnimporteDescuento = MyBase.Columns("importeDescuento")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfolioVenta = New Global.System.Data.DataColumn("folioVenta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioVenta)
            Me.columnfechaVenta = New Global.System.Data.DataColumn("fechaVenta", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfechaVenta)
            Me.columntipoVenta = New Global.System.Data.DataColumn("tipoVenta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipoVenta)
            Me.columnnombreCliente = New Global.System.Data.DataColumn("nombreCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnombreCliente)
            Me.columncodigoUsuarioCajero = New Global.System.Data.DataColumn("codigoUsuarioCajero", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoUsuarioCajero)
            Me.columnSubTotal = New Global.System.Data.DataColumn("SubTotal", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubTotal)
            Me.columnIVA = New Global.System.Data.DataColumn("IVA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIVA)
            Me.columnTotal = New Global.System.Data.DataColumn("Total", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal)
            Me.columnimporteDescuento = New Global.System.Data.DataColumn("importeDescuento", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteDescuento)
            Me.columnfolioVenta.Caption = "Column1"
            Me.columnfechaVenta.Caption = "Column1"
            Me.columntipoVenta.Caption = "Column1"
            Me.columnnombreCliente.Caption = "Column1"
            Me.columnSubTotal.Caption = "Column1"
            Me.columnIVA.Caption = "Column1"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewReporteVentasDTRow() As ReporteVentasDTRow
            Return CType(Me.NewRow,ReporteVentasDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ReporteVentasDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ReporteVentasDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ReporteVentasDTRowChanged(Me, New ReporteVentasDTRowChangeEvent(CType(e.Row,ReporteVentasDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ReporteVentasDTRowChanging(Me, New ReporteVentasDTRowChangeEvent(CType(e.Row,ReporteVentasDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ReporteVentasDTRowDeleted(Me, New ReporteVentasDTRowChangeEvent(CType(e.Row,ReporteVentasDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ReporteVentasDTRowDeleting(Me, New ReporteVentasDTRowChangeEvent(CType(e.Row,ReporteVentasDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveReporteVentasDTRow(ByVal row As ReporteVentasDTRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
