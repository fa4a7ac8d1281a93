Option Strict Off
Option Explicit On

Partial Public Class ComprasDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class productosPrecioDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Public Event productosPrecioDTRowDeleted As productosPrecioDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddproductosPrecioDTRow(ByVal row As productosPrecioDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddproductosPrecioDTRow( _
                    ByVal codigopProducto As Integer,  _
                    ByVal descripcion As String,  _
                    ByVal codigoRelacionado As String,  _
                    ByVal precioPublico As Double,  _
                    ByVal costo As Double,  _
                    ByVal descuento1 As Decimal,  _
                    ByVal precio2 As Double,  _
                    ByVal descuento2 As Decimal,  _
                    ByVal precioEspecial As Double,  _
                    ByVal precioNeto As Double,  _
                    ByVal margenPV As Decimal,  _
                    ByVal margen As Double,  _
                    ByVal porcentajeTasaIVA As Double) As productosPrecioDTRow
            Dim rowproductosPrecioDTRow As productosPrecioDTRow = CType(Me.NewRow,productosPrecioDTRow)
            Dim columnValuesArray() As Object = New Object() {codigopProducto, descripcion, codigoRelacionado, precioPublico, costo, descuento1, precio2, descuento2, precioEspecial, precioNeto, margenPV, margen, porcentajeTasaIVA}
            rowproductosPrecioDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowproductosPrecioDTRow)
            Return rowproductosPrecioDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As productosPrecioDTDataTable = CType(MyBase.Clone,productosPrecioDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New productosPrecioDTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncodigopProducto = MyBase.Columns("codigopProducto")
            Me.columndescripcion = MyBase.Columns("descripcion")
            Me.columncodigoRelacionado = MyBase.Columns("codigoRelacionado")
            Me.columnprecioPublico = MyBase.Columns("precioPublico")
            Me.columncosto = MyBase.Columns("costo")
            Me.columndescuento1 = MyBase.Columns("descuento1")
            Me.columnprecio2 = MyBase.Columns("precio2")
            Me.columndescuento2 = MyBase.Columns("descuento2")
            Me.columnprecioEspecial = MyBase.Columns("precioEspecial")
            Me.columnprecioNeto = MyBase.Columns("precioNeto")
            Me.columnmargenPV = MyBase.Columns("margenPV")
            Me.columnmargen = MyBase.Columns("margen")
            Me.columnporcentajeTasaIVA = MyBase.Columns("porcentajeTasaIVA")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columncodigopProducto = New Global.System.Data.DataColumn("codigopProducto", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigopProducto)
            Me.columndescripcion = New Global.System.Data.DataColumn("descripcion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcion)
            Me.columncodigoRelacionado = New Global.System.Data.DataColumn("codigoRelacionado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoRelacionado)
            Me.columnprecioPublico = New Global.System.Data.DataColumn("precioPublico", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprecioPublico)
            Me.columncosto = New Global.System.Data.DataColumn("costo", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncosto)
            Me.columndescuento1 = New Global.System.Data.DataColumn("descuento1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescuento1)
            Me.columnprecio2 = New Global.System.Data.DataColumn("precio2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprecio2)
            Me.columndescuento2 = New Global.System.Data.DataColumn("descuento2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescuento2)
            Me.columnprecioEspecial = New Global.System.Data.DataColumn("precioEspecial", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprecioEspecial)
            Me.columnprecioNeto = New Global.System.Data.DataColumn("precioNeto", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprecioNeto)
            Me.columnmargenPV = New Global.System.Data.DataColumn("margenPV", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmargenPV)
            Me.columnmargen = New Global.System.Data.DataColumn("margen", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmargen)
            Me.columnporcentajeTasaIVA = New Global.System.Data.DataColumn("porcentajeTasaIVA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnporcentajeTasaIVA)
            Me.columncodigopProducto.Caption = "Column1"
            Me.columncodigoRelacionado.Caption = "Column1"
            Me.columnprecioPublico.Caption = "Column1"
            Me.columncosto.Caption = "Column1"
            Me.columnprecio2.Caption = "Column1"
            Me.columnprecioEspecial.Caption = "Column1"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewproductosPrecioDTRow() As productosPrecioDTRow
            Return CType(Me.NewRow,productosPrecioDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New productosPrecioDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(productosPrecioDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent productosPrecioDTRowChanged(Me, New productosPrecioDTRowChangeEvent(CType(e.Row,productosPrecioDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent productosPrecioDTRowChanging(Me, New productosPrecioDTRowChangeEvent(CType(e.Row,productosPrecioDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent productosPrecioDTRowDeleted(Me, New productosPrecioDTRowChangeEvent(CType(e.Row,productosPrecioDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent productosPrecioDTRowDeleting(Me, New productosPrecioDTRowChangeEvent(CType(e.Row,productosPrecioDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveproductosPrecioDTRow(ByVal row As productosPrecioDTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As ComprasDS = New ComprasDS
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
            attribute2.FixedValue = "productosPrecioDTDataTable"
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
    Partial Public Class FacturaDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columncodigoSucursal As Global.System.Data.DataColumn
        
        Private columncodigoProveedor As Global.System.Data.DataColumn
        
        Private columnfolioFactura As Global.System.Data.DataColumn
        
        Private columncodigoProducto As Global.System.Data.DataColumn
        
        Private columnrenglon As Global.System.Data.DataColumn
        
        Private columnfechaFactura As Global.System.Data.DataColumn
        
        Private columncodigoRelacionado As Global.System.Data.DataColumn
        
        Private columncantidadConCargo As Global.System.Data.DataColumn
        
        Private columncantidadSinCargo As Global.System.Data.DataColumn
        
        Private columnprecioFarmacia As Global.System.Data.DataColumn
        
        Private columntasaIVA As Global.System.Data.DataColumn
        
        Private columndescuentoOferta As Global.System.Data.DataColumn
        
        Private columndescuentoFinanciero As Global.System.Data.DataColumn
        
        Private columnfolioPedido As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "FacturaDT"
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
        Public ReadOnly Property codigoSucursalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoSucursal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoProveedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoProveedor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property folioFacturaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfolioFactura
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoProductoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoProducto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property renglonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrenglon
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fechaFacturaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfechaFactura
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoRelacionadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoRelacionado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cantidadConCargoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncantidadConCargo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cantidadSinCargoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncantidadSinCargo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property precioFarmaciaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprecioFarmacia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tasaIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntasaIVA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property descuentoOfertaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndescuentoOferta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property descuentoFinancieroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndescuentoFinanciero
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property folioPedidoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfolioPedido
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As FacturaDTRow
            Get
                Return CType(Me.Rows(index),FacturaDTRow)
            End Get
        End Property
        
        Public Event FacturaDTRowChanging As FacturaDTRowChangeEventHandler
        
        Public Event FacturaDTRowChanged As FacturaDTRowChangeEventHandler
        
        Public Event FacturaDTRowDeleting As FacturaDTRowChangeEventHandler
        
        Public Event FacturaDTRowDeleted As FacturaDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddFacturaDTRow(ByVal row As FacturaDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddFacturaDTRow( _
                    ByVal codigoSucursal As Integer,  _
                    ByVal codigoProveedor As Integer,  _
                    ByVal folioFactura As String,  _
                    ByVal codigoProducto As Long,  _
                    ByVal renglon As Integer,  _
                    ByVal fechaFactura As Date,  _
                    ByVal codigoRelacionado As String,  _
                    ByVal cantidadConCargo As Integer,  _
                    ByVal cantidadSinCargo As Integer,  _
                    ByVal precioFarmacia As Double,  _
                    ByVal tasaIVA As Double,  _
                    ByVal descuentoOferta As Double,  _
                    ByVal descuentoFinanciero As Double,  _
                    ByVal folioPedido As String) As FacturaDTRow
            Dim rowFacturaDTRow As FacturaDTRow = CType(Me.NewRow,FacturaDTRow)
            Dim columnValuesArray() As Object = New Object() {codigoSucursal, codigoProveedor, folioFactura, codigoProducto, renglon, fechaFactura, codigoRelacionado, cantidadConCargo, cantidadSinCargo, precioFarmacia, tasaIVA, descuentoOferta, descuentoFinanciero, folioPedido}
            rowFacturaDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowFacturaDTRow)
            Return rowFacturaDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FacturaDTDataTable = CType(MyBase.Clone,FacturaDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FacturaDTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncodigoSucursal = MyBase.Columns("codigoSucursal")
            Me.columncodigoProveedor = MyBase.Columns("codigoProveedor")
            Me.columnfolioFactura = MyBase.Columns("folioFactura")
            Me.columncodigoProducto = MyBase.Columns("codigoProducto")
            Me.columnrenglon = MyBase.Columns("renglon")
            Me.columnfechaFactura = MyBase.Columns("fechaFactura")
            Me.columncodigoRelacionado = MyBase.Columns("codigoRelacionado")
            Me.columncantidadConCargo = MyBase.Columns("cantidadConCargo")
            Me.columncantidadSinCargo = MyBase.Columns("cantidadSinCargo")
            Me.columnprecioFarmacia = MyBase.Columns("precioFarmacia")
            Me.columntasaIVA = MyBase.Columns("tasaIVA")
            Me.columndescuentoOferta = MyBase.Columns("descuentoOferta")
            Me.columndescuentoFinanciero = MyBase.Columns("descuentoFinanciero")
            Me.columnfolioPedido = MyBase.Columns("folioPedido")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columncodigoSucursal = New Global.System.Data.DataColumn("codigoSucursal", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoSucursal)
            Me.columncodigoProveedor = New Global.System.Data.DataColumn("codigoProveedor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoProveedor)
            Me.columnfolioFactura = New Global.System.Data.DataColumn("folioFactura", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioFactura)
            Me.columncodigoProducto = New Global.System.Data.DataColumn("codigoProducto", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoProducto)
            Me.columnrenglon = New Global.System.Data.DataColumn("renglon", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrenglon)
            Me.columnfechaFactura = New Global.System.Data.DataColumn("fechaFactura", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfechaFactura)
            Me.columncodigoRelacionado = New Global.System.Data.DataColumn("codigoRelacionado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoRelacionado)
            Me.columncantidadConCargo = New Global.System.Data.DataColumn("cantidadConCargo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidadConCargo)
            Me.columncantidadSinCargo = New Global.System.Data.DataColumn("cantidadSinCargo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidadSinCargo)
            Me.columnprecioFarmacia = New Global.System.Data.DataColumn("precioFarmacia", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprecioFarmacia)
            Me.columntasaIVA = New Global.System.Data.DataColumn("tasaIVA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntasaIVA)
            Me.columndescuentoOferta = New Global.System.Data.DataColumn("descuentoOferta", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescuentoOferta)
            Me.columndescuentoFinanciero = New Global.System.Data.DataColumn("descuentoFinanciero", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescuentoFinanciero)
            Me.columnfolioPedido = New Global.System.Data.DataColumn("folioPedido", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioPedido)
            Me.columncodigoSucursal.Caption = "Column1"
            Me.columncodigoProveedor.Caption = "Column1"
            Me.columnfolioFactura.Caption = "Column1"
            Me.columncodigoProducto.Caption = "Column1"
            Me.columnrenglon.Caption = "Column1"
            Me.columnfechaFactura.Caption = "Column1"
            Me.columncodigoRelacionado.Caption = "Column1"
            Me.columncantidadConCargo.Caption = "Column1"
            Me.columncantidadSinCargo.Caption = "Column1"
            Me.columnprecioFarmacia.Caption = "Column1"
            Me.columntasaIVA.Caption = "Column1"
            Me.columndescuentoOferta.Caption = "Column1"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewFacturaDTRow() As FacturaDTRow
            Return CType(Me.NewRow,FacturaDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FacturaDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FacturaDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent FacturaDTRowChanged(Me, New FacturaDTRowChangeEvent(CType(e.Row,FacturaDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent FacturaDTRowChanging(Me, New FacturaDTRowChangeEvent(CType(e.Row,FacturaDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent FacturaDTRowDeleted(Me, New FacturaDTRowChangeEvent(CType(e.Row,FacturaDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent FacturaDTRowDeleting(Me, New FacturaDTRowChangeEvent(CType(e.Row,FacturaDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveFacturaDTRow(ByVal row As FacturaDTRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
