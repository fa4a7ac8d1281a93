Option Strict Off
Option Explicit On

Partial Public Class DevolucionesDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class venDevolucionesDetDataTable
        Inherits Global.System.Data.DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfolioDevolucion = New Global.System.Data.DataColumn("folioDevolucion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioDevolucion)
            Me.columncodigoSucursal = New Global.System.Data.DataColumn("codigoSucursal", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoSucursal)
            Me.columncodigoProducto = New Global.System.Data.DataColumn("codigoProducto", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoProducto)
            Me.columnrenglon = New Global.System.Data.DataColumn("renglon", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrenglon)
            Me.columncodigoRelacionado = New Global.System.Data.DataColumn("codigoRelacionado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoRelacionado)
            Me.columndescripcionProducto = New Global.System.Data.DataColumn("descripcionProducto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcionProducto)
            Me.columncantidad = New Global.System.Data.DataColumn("cantidad", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidad)
            Me.columncantidadDevuelta = New Global.System.Data.DataColumn("cantidadDevuelta", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncantidadDevuelta)
            Me.columncostoUnitario = New Global.System.Data.DataColumn("costoUnitario", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncostoUnitario)
            Me.columnprecioUnitario = New Global.System.Data.DataColumn("precioUnitario", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprecioUnitario)
            Me.columnporcentajeDescuento = New Global.System.Data.DataColumn("porcentajeDescuento", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnporcentajeDescuento)
            Me.columnimporteDescuento = New Global.System.Data.DataColumn("importeDescuento", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteDescuento)
            Me.columncodigoTasaIVA = New Global.System.Data.DataColumn("codigoTasaIVA", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoTasaIVA)
            Me.columnporcentajeTasaIVA = New Global.System.Data.DataColumn("porcentajeTasaIVA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnporcentajeTasaIVA)
            Me.columnimporteTasaIVA = New Global.System.Data.DataColumn("importeTasaIVA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteTasaIVA)
            Me.columnSuma = New Global.System.Data.DataColumn("Suma", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSuma)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfolioDevolucion, Me.columnrenglon, Me.columncodigoProducto}, true))
            Me.columnfolioDevolucion.AllowDBNull = false
            Me.columnfolioDevolucion.MaxLength = 10
            Me.columncodigoProducto.AllowDBNull = false
            Me.columnrenglon.AllowDBNull = false
            Me.columnrenglon.MaxLength = 18
            Me.columncodigoRelacionado.AllowDBNull = false
            Me.columncodigoRelacionado.MaxLength = 13
            Me.columncantidad.AllowDBNull = false
            Me.columncostoUnitario.AllowDBNull = false
            Me.columnprecioUnitario.AllowDBNull = false
            Me.columnporcentajeDescuento.AllowDBNull = false
            Me.columnimporteDescuento.AllowDBNull = false
            Me.columncodigoTasaIVA.AllowDBNull = false
            Me.columnporcentajeTasaIVA.AllowDBNull = false
            Me.columnimporteTasaIVA.AllowDBNull = false
            Me.columnSuma.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewvenDevolucionesDetRow() As venDevolucionesDetRow
            Return CType(Me.NewRow,venDevolucionesDetRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New venDevolucionesDetRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(venDevolucionesDetRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitExpressions()
            Me.SumaColumn.Expression = "cantidad"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.venDevolucionesDetRowChangedEvent) Is Nothing) Then
                RaiseEvent venDevolucionesDetRowChanged(Me, New venDevolucionesDetRowChangeEvent(CType(e.Row,venDevolucionesDetRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.venDevolucionesDetRowChangingEvent) Is Nothing) Then
                RaiseEvent venDevolucionesDetRowChanging(Me, New venDevolucionesDetRowChangeEvent(CType(e.Row,venDevolucionesDetRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.venDevolucionesDetRowDeletedEvent) Is Nothing) Then
                RaiseEvent venDevolucionesDetRowDeleted(Me, New venDevolucionesDetRowChangeEvent(CType(e.Row,venDevolucionesDetRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.venDevolucionesDetRowDeletingEvent) Is Nothing) Then
                RaiseEvent venDevolucionesDetRowDeleting(Me, New venDevolucionesDetRowChangeEvent(CType(e.Row,venDevolucionesDetRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovevenDevolucionesDetRow(ByVal row As venDevolucionesDetRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DevolucionesDS = New DevolucionesDS()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "venDevolucionesDetDataTable"
            type.Attributes.Add(attribute2)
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
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class venDevolucionesCabDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfolioDevolucion As Global.System.Data.DataColumn
        
        Private columncodigoSucursal As Global.System.Data.DataColumn
        
        Private columnfechaDevolucion As Global.System.Data.DataColumn
        
        Private columntipoDevolucion As Global.System.Data.DataColumn
        
        Private columnfolioVenta As Global.System.Data.DataColumn
        
        Private columncodigoCliente As Global.System.Data.DataColumn
        
        Private columncodigoCaja As Global.System.Data.DataColumn
        
        Private columncodigoUsuarioCajero As Global.System.Data.DataColumn
        
        Private columncodigoUsuarioAutorizacion As Global.System.Data.DataColumn
        
        Private columnsubTotal As Global.System.Data.DataColumn
        
        Private columnimporteDescuento As Global.System.Data.DataColumn
        
        Private columnimporteIVA As Global.System.Data.DataColumn
        
        Private columnimporteRedondeo As Global.System.Data.DataColumn
        
        Private columnimporteCopago As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "venDevolucionesCab"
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
        Public ReadOnly Property codigoSucursalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoSucursal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fechaDevolucionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfechaDevolucion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tipoDevolucionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipoDevolucion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property folioVentaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfolioVenta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoCliente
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
        Public ReadOnly Property codigoUsuarioAutorizacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoUsuarioAutorizacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property subTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsubTotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeDescuentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteDescuento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteIVA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeRedondeoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteRedondeo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeCopagoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteCopago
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As venDevolucionesCabRow
            Get
                Return CType(Me.Rows(index),venDevolucionesCabRow)
            End Get
        End Property
        
        Public Event venDevolucionesCabRowChanging As venDevolucionesCabRowChangeEventHandler
        
        Public Event venDevolucionesCabRowChanged As venDevolucionesCabRowChangeEventHandler
        
        Public Event venDevolucionesCabRowDeleting As venDevolucionesCabRowChangeEventHandler
        
        Public Event venDevolucionesCabRowDeleted As venDevolucionesCabRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddvenDevolucionesCabRow(ByVal row As venDevolucionesCabRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddvenDevolucionesCabRow( _
                    ByVal folioDevolucion As String,  _
                    ByVal codigoSucursal As Short,  _
                    ByVal fechaDevolucion As Date,  _
                    ByVal tipoDevolucion As String,  _
                    ByVal folioVenta As String,  _
                    ByVal codigoCliente As Integer,  _
                    ByVal codigoCaja As Short,  _
                    ByVal codigoUsuarioCajero As String,  _
                    ByVal codigoUsuarioAutorizacion As String,  _
                    ByVal subTotal As Decimal,  _
                    ByVal importeDescuento As Decimal,  _
                    ByVal importeIVA As Decimal,  _
                    ByVal importeRedondeo As Decimal,  _
                    ByVal importeCopago As Decimal) As venDevolucionesCabRow
            Dim rowvenDevolucionesCabRow As venDevolucionesCabRow = CType(Me.NewRow,venDevolucionesCabRow)
            Dim columnValuesArray() As Object = New Object() {folioDevolucion, codigoSucursal, fechaDevolucion, tipoDevolucion, folioVenta, codigoCliente, codigoCaja, codigoUsuarioCajero, codigoUsuarioAutorizacion, subTotal, importeDescuento, importeIVA, importeRedondeo, importeCopago}
            rowvenDevolucionesCabRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowvenDevolucionesCabRow)
            Return rowvenDevolucionesCabRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfolioDevolucion(ByVal folioDevolucion As String) As venDevolucionesCabRow
            Return CType(Me.Rows.Find(New Object() {folioDevolucion}),venDevolucionesCabRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As venDevolucionesCabDataTable = CType(MyBase.Clone,venDevolucionesCabDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New venDevolucionesCabDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfolioDevolucion = MyBase.Columns("folioDevolucion")
            Me.columncodigoSucursal = MyBase.Columns("codigoSucursal")
            Me.columnfechaDevolucion = MyBase.Columns("fechaDevolucion")
            Me.columntipoDevolucion = MyBase.Columns("tipoDevolucion")
            Me.columnfolioVenta = MyBase.Columns("folioVenta")
            Me.columncodigoCliente = MyBase.Columns("codigoCliente")
            Me.columncodigoCaja = MyBase.Columns("codigoCaja")
            Me.columncodigoUsuarioCajero = MyBase.Columns("codigoUsuarioCajero")
            Me.columncodigoUsuarioAutorizacion = MyBase.Columns("codigoUsuarioAutorizacion")
            Me.columnsubTotal = MyBase.Columns("subTotal")
            Me.columnimporteDescuento = MyBase.Columns("importeDescuento")
            Me.columnimporteIVA = MyBase.Columns("importeIVA")
            Me.columnimporteRedondeo = MyBase.Columns("importeRedondeo")
            Me.columnimporteCopago = MyBase.Columns("importeCopago")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfolioDevolucion = New Global.System.Data.DataColumn("folioDevolucion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioDevolucion)
            Me.columncodigoSucursal = New Global.System.Data.DataColumn("codigoSucursal", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoSucursal)
            Me.columnfechaDevolucion = New Global.System.Data.DataColumn("fechaDevolucion", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfechaDevolucion)
            Me.columntipoDevolucion = New Global.System.Data.DataColumn("tipoDevolucion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipoDevolucion)
            Me.columnfolioVenta = New Global.System.Data.DataColumn("folioVenta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioVenta)
            Me.columncodigoCliente = New Global.System.Data.DataColumn("codigoCliente", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoCliente)
            Me.columncodigoCaja = New Global.System.Data.DataColumn("codigoCaja", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoCaja)
            Me.columncodigoUsuarioCajero = New Global.System.Data.DataColumn("codigoUsuarioCajero", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoUsuarioCajero)
            Me.columncodigoUsuarioAutorizacion = New Global.System.Data.DataColumn("codigoUsuarioAutorizacion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoUsuarioAutorizacion)
            Me.columnsubTotal = New Global.System.Data.DataColumn("subTotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsubTotal)
            Me.columnimporteDescuento = New Global.System.Data.DataColumn("importeDescuento", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteDescuento)
            Me.columnimporteIVA = New Global.System.Data.DataColumn("importeIVA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteIVA)
            Me.columnimporteRedondeo = New Global.System.Data.DataColumn("importeRedondeo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteRedondeo)
            Me.columnimporteCopago = New Global.System.Data.DataColumn("importeCopago", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteCopago)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("venDevolucionesCabKey1", New Global.System.Data.DataColumn() {Me.columnfolioDevolucion}, true))
            Me.columnfolioDevolucion.AllowDBNull = false
            Me.columnfolioDevolucion.Unique = true
            Me.columnfolioDevolucion.MaxLength = 10
            Me.columncodigoSucursal.AllowDBNull = false
            Me.columntipoDevolucion.AllowDBNull = false
            Me.columntipoDevolucion.MaxLength = 1
            Me.columnfolioVenta.AllowDBNull = false
            Me.columnfolioVenta.MaxLength = 10
            Me.columncodigoCliente.AllowDBNull = false
            Me.columncodigoCaja.AllowDBNull = false
            Me.columncodigoUsuarioCajero.AllowDBNull = false
            Me.columncodigoUsuarioCajero.MaxLength = 5
            Me.columncodigoUsuarioAutorizacion.AllowDBNull = false
            Me.columncodigoUsuarioAutorizacion.MaxLength = 5
            Me.columnsubTotal.AllowDBNull = false
            Me.columnimporteDescuento.AllowDBNull = false
            Me.columnimporteIVA.AllowDBNull = false
            Me.columnimporteRedondeo.AllowDBNull = false
            Me.columnimporteCopago.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewvenDevolucionesCabRow() As venDevolucionesCabRow
            Return CType(Me.NewRow,venDevolucionesCabRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New venDevolucionesCabRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(venDevolucionesCabRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.venDevolucionesCabRowChangedEvent) Is Nothing) Then
                RaiseEvent venDevolucionesCabRowChanged(Me, New venDevolucionesCabRowChangeEvent(CType(e.Row,venDevolucionesCabRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.venDevolucionesCabRowChangingEvent) Is Nothing) Then
                RaiseEvent venDevolucionesCabRowChanging(Me, New venDevolucionesCabRowChangeEvent(CType(e.Row,venDevolucionesCabRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.venDevolucionesCabRowDeletedEvent) Is Nothing) Then
                RaiseEvent venDevolucionesCabRowDeleted(Me, New venDevolucionesCabRowChangeEvent(CType(e.Row,venDevolucionesCabRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.venDevolucionesCabRowDeletingEvent) Is Nothing) Then
                RaiseEvent venDevolucionesCabRowDeleting(Me, New venDevolucionesCabRowChangeEvent(CType(e.Row,venDevolucionesCabRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovevenDevolucionesCabRow(ByVal row As venDevolucionesCabRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
