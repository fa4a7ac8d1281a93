Option Strict Off
Option Explicit On

Partial Public Class VentasDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class VentasDetDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Public Event VentasDetDTRowDeleted As VentasDetDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddVentasDetDTRow(ByVal row As VentasDetDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddVentasDetDTRow( _
                    ByVal folioVenta As String,  _
                    ByVal codigoSucursal As Integer,  _
                    ByVal codigoProducto As Integer,  _
                    ByVal renglon As Short,  _
                    ByVal descripcion As String,  _
                    ByVal codigoRelacionado As String,  _
                    ByVal cantidad As Double,  _
                    ByVal precioUnitario As Double,  _
                    ByVal porcentajeDescuento As Double,  _
                    ByVal importeDescuento As Double,  _
                    ByVal importeCopago As Double,  _
                    ByVal codigoTasaIVA As Short,  _
                    ByVal porcentajeTasaIVA As Double,  _
                    ByVal importeTasaIVA As Double,  _
                    ByVal costoUnitario As Double,  _
                    ByVal tiempoAire As Boolean,  _
                    ByVal NIPNatural As Boolean,  _
                    ByVal folioFactura As String,  _
                    ByVal importeComision As Double,  _
                    ByVal importe As Double,  _
                    ByVal unidad As Short,  _
                    ByVal precioUnitarioConIva As Double,  _
                    ByVal importeDescuentoConIva As Double,  _
                    ByVal precioPublicoVenta As Double,  _
                    ByVal descuentoXVolumen As Boolean,  _
                    ByVal ubicacionInventario As String,  _
                    ByVal precioMaximoPublico As Decimal,  _
                    ByVal porcDescuento As Decimal,  _
                    ByVal importeTotalDescuento As Decimal) As VentasDetDTRow
            Dim rowVentasDetDTRow As VentasDetDTRow = CType(Me.NewRow,VentasDetDTRow)
            Dim columnValuesArray() As Object = New Object() {folioVenta, codigoSucursal, codigoProducto, renglon, descripcion, codigoRelacionado, cantidad, precioUnitario, porcentajeDescuento, importeDescuento, importeCopago, codigoTasaIVA, porcentajeTasaIVA, importeTasaIVA, costoUnitario, tiempoAire, NIPNatural, folioFactura, importeComision, importe, unidad, precioUnitarioConIva, importeDescuentoConIva, precioPublicoVenta, descuentoXVolumen, ubicacionInventario, precioMaximoPublico, porcDescuento, importeTotalDescuento}
            rowVentasDetDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowVentasDetDTRow)
            Return rowVentasDetDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As VentasDetDTDataTable = CType(MyBase.Clone,VentasDetDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New VentasDetDTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfolioVenta = MyBase.Columns("folioVenta")
            Me.columncodigoSucursal = MyBase.Columns("codigoSucursal")
            Me.columncodigoProducto = MyBase.Columns("codigoProducto")
            Me.columnrenglon = MyBase.Columns("renglon")
            Me.columndescripcion = MyBase.Columns("descripcion")
            Me.columncodigoRelacionado = MyBase.Columns("codigoRelacionado")
            Me.columncantidad = MyBase.Columns("cantidad")
            Me.columnprecioUnitario = MyBase.Columns("precioUnitario")
            Me.columnporcentajeDescuento = MyBase.Columns("porcentajeDescuento")
            Me.columnimporteDescuento = MyBase.Columns("importeDescuento")
            Me.columnimporteCopago = MyBase.Columns("importeCopago")
            Me.columncodigoTasaIVA = MyBase.Columns("codigoTasaIVA")
            Me.columnporcentajeTasaIVA = MyBase.Columns("porcentajeTasaIVA")
            Me.columnimporteTasaIVA = MyBase.Columns("importeTasaIVA")
            Me.columncostoUnitario = MyBase.Columns("costoUnitario")
            Me.columntiempoAire = MyBase.Columns("tiempoAire")
            Me.columnNIPNatural = MyBase.Columns("NIPNatural")
            Me.columnfolioFactura = MyBase.Columns("folioFactura")
            Me.columnimporteComision = MyBase.Columns("importeComision")
            Me.columnimporte = MyBase.Columns("importe")
            Me.columnunidad = MyBase.Columns("unidad")
            Me.columnprecioUnitarioConIva = MyBase.Columns("precioUnitarioConIva")
            Me.columnimporteDescuentoConIva = MyBase.Columns("importeDescuentoConIva")
            Me.columnprecioPublicoVenta = MyBase.Columns("precioPublicoVenta")
            Me.columndescuentoXVolumen = MyBase.Columns("descuentoXVolumen")
            Me.columnubicacionInventario = MyBase.Columns("ubicacionInventario")
            Me.columnprecioMaximoPublico = MyBase.Columns("precioMaximoPublico")
            Me.columnporcDescuento = MyBase.Columns("porcDescuento")
            Me.columnimporteTotalDescuento = MyBase.Columns("importeTotalDescuento")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfolioVenta = New Global.System.Data.DataColumn("folioVenta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioVenta)
            Me.columncodigoSucursal = New Global.System.Data.DataColumn("codigoSucursal", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoSucursal)
            Me.columncodigoProducto = New Global.System.Data.DataColumn("codigoProducto", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoProducto)
            Me.columnrenglon = New Global.System.Data.DataColumn("renglon", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrenglon)
            Me.columndescripcion = New Global.System.Data.DataColumn("descripcion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcion)
            Me.columncodigoRelacionado = New Global.System.Data.DataColumn("codigoRelacionado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoRelacionado)
            Me.columncantidad = New Global.System.Data.DataColumn("cantidad", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidad)
            Me.columnprecioUnitario = New Global.System.Data.DataColumn("precioUnitario", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprecioUnitario)
            Me.columnporcentajeDescuento = New Global.System.Data.DataColumn("porcentajeDescuento", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnporcentajeDescuento)
            Me.columnimporteDescuento = New Global.System.Data.DataColumn("importeDescuento", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteDescuento)
            Me.columnimporteCopago = New Global.System.Data.DataColumn("importeCopago", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteCopago)
            Me.columncodigoTasaIVA = New Global.System.Data.DataColumn("codigoTasaIVA", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoTasaIVA)
            Me.columnporcentajeTasaIVA = New Global.System.Data.DataColumn("porcentajeTasaIVA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnporcentajeTasaIVA)
            Me.columnimporteTasaIVA = New Global.System.Data.DataColumn("importeTasaIVA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteTasaIVA)
            Me.columncostoUnitario = New Global.System.Data.DataColumn("costoUnitario", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncostoUnitario)
            Me.columntiempoAire = New Global.System.Data.DataColumn("tiempoAire", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntiempoAire)
            Me.columnNIPNatural = New Global.System.Data.DataColumn("NIPNatural", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNIPNatural)
            Me.columnfolioFactura = New Global.System.Data.DataColumn("folioFactura", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioFactura)
            Me.columnimporteComision = New Global.System.Data.DataColumn("importeComision", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteComision)
            Me.columnimporte = New Global.System.Data.DataColumn("importe", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporte)
            Me.columnunidad = New Global.System.Data.DataColumn("unidad", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnunidad)
            Me.columnprecioUnitarioConIva = New Global.System.Data.DataColumn("precioUnitarioConIva", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprecioUnitarioConIva)
            Me.columnimporteDescuentoConIva = New Global.System.Data.DataColumn("importeDescuentoConIva", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteDescuentoConIva)
            Me.columnprecioPublicoVenta = New Global.System.Data.DataColumn("precioPublicoVenta", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprecioPublicoVenta)
            Me.columndescuentoXVolumen = New Global.System.Data.DataColumn("descuentoXVolumen", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescuentoXVolumen)
            Me.columnubicacionInventario = New Global.System.Data.DataColumn("ubicacionInventario", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnubicacionInventario)
            Me.columnprecioMaximoPublico = New Global.System.Data.DataColumn("precioMaximoPublico", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprecioMaximoPublico)
            Me.columnporcDescuento = New Global.System.Data.DataColumn("porcDescuento", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnporcDescuento)
            Me.columnimporteTotalDescuento = New Global.System.Data.DataColumn("importeTotalDescuento", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteTotalDescuento)
            Me.columnfolioVenta.DefaultValue = CType("''",String)
            Me.columnfolioVenta.MaxLength = 10
            Me.columncodigoSucursal.DefaultValue = CType(0,Integer)
            Me.columncodigoProducto.DefaultValue = CType(0,Integer)
            Me.columnrenglon.DefaultValue = CType(0,Short)
            Me.columndescripcion.DefaultValue = CType("''",String)
            Me.columndescripcion.MaxLength = 100
            Me.columncodigoRelacionado.DefaultValue = CType("''",String)
            Me.columncodigoRelacionado.MaxLength = 13
            Me.columncantidad.DefaultValue = CType(0,Double)
            Me.columnprecioUnitario.DefaultValue = CType(0,Double)
            Me.columnporcentajeDescuento.DefaultValue = CType(0,Double)
            Me.columnimporteDescuento.DefaultValue = CType(0,Double)
            Me.columnimporteCopago.DefaultValue = CType(0,Double)
            Me.columncodigoTasaIVA.DefaultValue = CType(0,Short)
            Me.columnporcentajeTasaIVA.DefaultValue = CType(0,Double)
            Me.columnimporteTasaIVA.DefaultValue = CType(0,Double)
            Me.columncostoUnitario.DefaultValue = CType(0,Double)
            Me.columntiempoAire.DefaultValue = CType(false,Boolean)
            Me.columnNIPNatural.DefaultValue = CType(false,Boolean)
            Me.columnfolioFactura.DefaultValue = CType("''",String)
            Me.columnfolioFactura.MaxLength = 10
            Me.columnimporteComision.DefaultValue = CType(0,Double)
            Me.columnimporte.DefaultValue = CType(0,Double)
            Me.columnunidad.DefaultValue = CType(0,Short)
            Me.columnprecioUnitarioConIva.DefaultValue = CType(0,Double)
            Me.columnimporteDescuentoConIva.DefaultValue = CType(0,Double)
            Me.columnprecioPublicoVenta.DefaultValue = CType(0,Double)
            Me.columndescuentoXVolumen.DefaultValue = CType(false,Boolean)
            Me.columnprecioMaximoPublico.Caption = "Column1"
            Me.columnporcDescuento.Caption = "Column1"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewVentasDetDTRow() As VentasDetDTRow
            Return CType(Me.NewRow,VentasDetDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VentasDetDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VentasDetDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.VentasDetDTRowChangedEvent) Is Nothing) Then
                RaiseEvent VentasDetDTRowChanged(Me, New VentasDetDTRowChangeEvent(CType(e.Row,VentasDetDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.VentasDetDTRowChangingEvent) Is Nothing) Then
                RaiseEvent VentasDetDTRowChanging(Me, New VentasDetDTRowChangeEvent(CType(e.Row,VentasDetDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.VentasDetDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent VentasDetDTRowDeleted(Me, New VentasDetDTRowChangeEvent(CType(e.Row,VentasDetDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.VentasDetDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent VentasDetDTRowDeleting(Me, New VentasDetDTRowChangeEvent(CType(e.Row,VentasDetDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveVentasDetDTRow(ByVal row As VentasDetDTRow)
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
            attribute2.FixedValue = "VentasDetDTDataTable"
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
    Partial Public Class PagatodoDetDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columntipoServicio As Global.System.Data.DataColumn
        
        Private columnfolio As Global.System.Data.DataColumn
        
        Private columnrenglon As Global.System.Data.DataColumn
        
        Private columncodigo As Global.System.Data.DataColumn
        
        Private columnSKU As Global.System.Data.DataColumn
        
        Private columnidTienda As Global.System.Data.DataColumn
        
        Private columnidTerminal As Global.System.Data.DataColumn
        
        Private columnfechaHoraTransaccion As Global.System.Data.DataColumn
        
        Private columnreferencia As Global.System.Data.DataColumn
        
        Private columnconfirmacion As Global.System.Data.DataColumn
        
        Private columnfolioNIP As Global.System.Data.DataColumn
        
        Private columnimporte As Global.System.Data.DataColumn
        
        Private columnidCliente As Global.System.Data.DataColumn
        
        Private columnnoSecUnico As Global.System.Data.DataColumn
        
        Private columnnoSecUnicoPT As Global.System.Data.DataColumn
        
        Private columnnoFactura As Global.System.Data.DataColumn
        
        Private columncodigoRespuesta As Global.System.Data.DataColumn
        
        Private columncargoXServicio As Global.System.Data.DataColumn
        
        Private columnIVAcargoXServicio As Global.System.Data.DataColumn
        
        Private columnNIPContingencia As Global.System.Data.DataColumn
        
        Private columnReversoDevol As Global.System.Data.DataColumn
        
        Private Shared columnfechaHoraTransaccion_defaultValue As Global.System.DateTime = Global.System.DateTime.Parse("01/01/1900 00:00:00")
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "PagatodoDetDT"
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
        Public ReadOnly Property tipoServicioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipoServicio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property folioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfolio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property renglonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrenglon
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SKUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSKU
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property idTiendaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidTienda
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property idTerminalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidTerminal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fechaHoraTransaccionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfechaHoraTransaccion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property referenciaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnreferencia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property confirmacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnconfirmacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property folioNIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfolioNIP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporte
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property idClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidCliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property noSecUnicoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnoSecUnico
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property noSecUnicoPTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnoSecUnicoPT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property noFacturaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnoFactura
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoRespuestaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoRespuesta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cargoXServicioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncargoXServicio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IVAcargoXServicioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIVAcargoXServicio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NIPContingenciaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNIPContingencia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReversoDevolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReversoDevol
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As PagatodoDetDTRow
            Get
                Return CType(Me.Rows(index),PagatodoDetDTRow)
            End Get
        End Property
        
        Public Event PagatodoDetDTRowChanging As PagatodoDetDTRowChangeEventHandler
        
        Public Event PagatodoDetDTRowChanged As PagatodoDetDTRowChangeEventHandler
        
        Public Event PagatodoDetDTRowDeleting As PagatodoDetDTRowChangeEventHandler
        
        Public Event PagatodoDetDTRowDeleted As PagatodoDetDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddPagatodoDetDTRow(ByVal row As PagatodoDetDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddPagatodoDetDTRow( _
                    ByVal tipoServicio As String,  _
                    ByVal folio As String,  _
                    ByVal renglon As Byte,  _
                    ByVal codigo As Integer,  _
                    ByVal SKU As String,  _
                    ByVal idTienda As String,  _
                    ByVal idTerminal As String,  _
                    ByVal fechaHoraTransaccion As Date,  _
                    ByVal referencia As String,  _
                    ByVal confirmacion As String,  _
                    ByVal folioNIP As String,  _
                    ByVal importe As Double,  _
                    ByVal idCliente As String,  _
                    ByVal noSecUnico As String,  _
                    ByVal noSecUnicoPT As String,  _
                    ByVal noFactura As String,  _
                    ByVal codigoRespuesta As String,  _
                    ByVal cargoXServicio As Double,  _
                    ByVal IVAcargoXServicio As Double,  _
                    ByVal NIPContingencia As Boolean,  _
                    ByVal ReversoDevol As Boolean) As PagatodoDetDTRow
            Dim rowPagatodoDetDTRow As PagatodoDetDTRow = CType(Me.NewRow,PagatodoDetDTRow)
            Dim columnValuesArray() As Object = New Object() {tipoServicio, folio, renglon, codigo, SKU, idTienda, idTerminal, fechaHoraTransaccion, referencia, confirmacion, folioNIP, importe, idCliente, noSecUnico, noSecUnicoPT, noFactura, codigoRespuesta, cargoXServicio, IVAcargoXServicio, NIPContingencia, ReversoDevol}
            rowPagatodoDetDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPagatodoDetDTRow)
            Return rowPagatodoDetDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PagatodoDetDTDataTable = CType(MyBase.Clone,PagatodoDetDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PagatodoDetDTDataTable
        End Function
        
    End Class
    
End Class
