Option Strict Off
Option Explicit On

Partial Public Class DevolucionesDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DevolucionesEgresosDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDevolucionesEgresosDTRow(ByVal folioDevolucion As String, ByVal codigoFormaPago As Short, ByVal codigoSucursal As Integer, ByVal codigoCaja As Short, ByVal codigoUsuarioCajero As String, ByVal fechaEgreso As Date, ByVal fechaHoraEgreso As Date, ByVal numeroDocumento As String, ByVal numeroAutorizacion As String, ByVal importePago As Decimal, ByVal tipoCambio As Decimal) As DevolucionesEgresosDTRow
            Dim rowDevolucionesEgresosDTRow As DevolucionesEgresosDTRow = CType(Me.NewRow,DevolucionesEgresosDTRow)
            Dim columnValuesArray() As Object = New Object() {folioDevolucion, codigoFormaPago, codigoSucursal, codigoCaja, codigoUsuarioCajero, fechaEgreso, fechaHoraEgreso, numeroDocumento, numeroAutorizacion, importePago, tipoCambio}
            rowDevolucionesEgresosDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDevolucionesEgresosDTRow)
            Return rowDevolucionesEgresosDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfolioDevolucioncodigoFormaPago(ByVal folioDevolucion As String, ByVal codigoFormaPago As Short) As DevolucionesEgresosDTRow
            Return CType(Me.Rows.Find(New Object() {folioDevolucion, codigoFormaPago}),DevolucionesEgresosDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DevolucionesEgresosDTDataTable = CType(MyBase.Clone,DevolucionesEgresosDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DevolucionesEgresosDTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfolioDevolucion = MyBase.Columns("folioDevolucion")
            Me.columncodigoFormaPago = MyBase.Columns("codigoFormaPago")
            Me.columncodigoSucursal = MyBase.Columns("codigoSucursal")
            Me.columncodigoCaja = MyBase.Columns("codigoCaja")
            Me.columncodigoUsuarioCajero = MyBase.Columns("codigoUsuarioCajero")
            Me.columnfechaEgreso = MyBase.Columns("fechaEgreso")
            Me.columnfechaHoraEgreso = MyBase.Columns("fechaHoraEgreso")
            Me.columnnumeroDocumento = MyBase.Columns("numeroDocumento")
            Me.columnnumeroAutorizacion = MyBase.Columns("numeroAutorizacion")
            Me.columnimportePago = MyBase.Columns("importePago")
            Me.columntipoCambio = MyBase.Columns("tipoCambio")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfolioDevolucion = New Global.System.Data.DataColumn("folioDevolucion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioDevolucion)
            Me.columncodigoFormaPago = New Global.System.Data.DataColumn("codigoFormaPago", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoFormaPago)
            Me.columncodigoSucursal = New Global.System.Data.DataColumn("codigoSucursal", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoSucursal)
            Me.columncodigoCaja = New Global.System.Data.DataColumn("codigoCaja", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoCaja)
            Me.columncodigoUsuarioCajero = New Global.System.Data.DataColumn("codigoUsuarioCajero", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoUsuarioCajero)
            Me.columnfechaEgreso = New Global.System.Data.DataColumn("fechaEgreso", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfechaEgreso)
            Me.columnfechaHoraEgreso = New Global.System.Data.DataColumn("fechaHoraEgreso", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfechaHoraEgreso)
            Me.columnnumeroDocumento = New Global.System.Data.DataColumn("numeroDocumento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnumeroDocumento)
            Me.columnnumeroAutorizacion = New Global.System.Data.DataColumn("numeroAutorizacion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnumeroAutorizacion)
            Me.columnimportePago = New Global.System.Data.DataColumn("importePago", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimportePago)
            Me.columntipoCambio = New Global.System.Data.DataColumn("tipoCambio", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipoCambio)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfolioDevolucion, Me.columncodigoFormaPago}, true))
            Me.columnfolioDevolucion.AllowDBNull = false
            Me.columnfolioDevolucion.MaxLength = 10
            Me.columncodigoFormaPago.AllowDBNull = false
            Me.columncodigoSucursal.AllowDBNull = false
            Me.columncodigoCaja.AllowDBNull = false
            Me.columncodigoUsuarioCajero.AllowDBNull = false
            Me.columncodigoUsuarioCajero.MaxLength = 5
            Me.columnnumeroDocumento.MaxLength = 20
            Me.columnnumeroAutorizacion.MaxLength = 20
            Me.columnimportePago.AllowDBNull = false
            Me.columntipoCambio.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewDevolucionesEgresosDTRow() As DevolucionesEgresosDTRow
            Return CType(Me.NewRow,DevolucionesEgresosDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DevolucionesEgresosDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DevolucionesEgresosDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DevolucionesEgresosDTRowChangedEvent) Is Nothing) Then
                RaiseEvent DevolucionesEgresosDTRowChanged(Me, New DevolucionesEgresosDTRowChangeEvent(CType(e.Row,DevolucionesEgresosDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DevolucionesEgresosDTRowChangingEvent) Is Nothing) Then
                RaiseEvent DevolucionesEgresosDTRowChanging(Me, New DevolucionesEgresosDTRowChangeEvent(CType(e.Row,DevolucionesEgresosDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DevolucionesEgresosDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent DevolucionesEgresosDTRowDeleted(Me, New DevolucionesEgresosDTRowChangeEvent(CType(e.Row,DevolucionesEgresosDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DevolucionesEgresosDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent DevolucionesEgresosDTRowDeleting(Me, New DevolucionesEgresosDTRowChangeEvent(CType(e.Row,DevolucionesEgresosDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveDevolucionesEgresosDTRow(ByVal row As DevolucionesEgresosDTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As DevolucionesDS = New DevolucionesDS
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
            attribute2.FixedValue = "DevolucionesEgresosDTDataTable"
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
    Partial Public Class venDevolucionesDetDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfolioDevolucion As Global.System.Data.DataColumn
        
        Private columncodigoSucursal As Global.System.Data.DataColumn
        
        Private columncodigoProducto As Global.System.Data.DataColumn
        
        Private columnrenglon As Global.System.Data.DataColumn
        
        Private columncodigoRelacionado As Global.System.Data.DataColumn
        
        Private columndescripcionProducto As Global.System.Data.DataColumn
        
        Private columncantidad As Global.System.Data.DataColumn
        
        Private columncantidadDevuelta As Global.System.Data.DataColumn
        
        Private columncostoUnitario As Global.System.Data.DataColumn
        
        Private columnprecioUnitario As Global.System.Data.DataColumn
        
        Private columnporcentajeDescuento As Global.System.Data.DataColumn
        
        Private columnimporteDescuento As Global.System.Data.DataColumn
        
        Private columncodigoTasaIVA As Global.System.Data.DataColumn
        
        Private columnporcentajeTasaIVA As Global.System.Data.DataColumn
        
        Private columnimporteTasaIVA As Global.System.Data.DataColumn
        
        Private columnSuma As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            Me.New(false)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "venDevolucionesDet"
            Me.BeginInit
            Me.InitClass
            If (initExpressions = true) Then
                Me.InitExpressions
            End If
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
        Public ReadOnly Property codigoRelacionadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoRelacionado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property descripcionProductoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndescripcionProducto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cantidadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncantidad
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cantidadDevueltaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncantidadDevuelta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property costoUnitarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncostoUnitario
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property precioUnitarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprecioUnitario
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property porcentajeDescuentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnporcentajeDescuento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeDescuentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteDescuento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoTasaIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoTasaIVA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property porcentajeTasaIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnporcentajeTasaIVA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeTasaIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteTasaIVA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SumaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSuma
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As venDevolucionesDetRow
            Get
                Return CType(Me.Rows(index),venDevolucionesDetRow)
            End Get
        End Property
        
        Public Event venDevolucionesDetRowChanging As venDevolucionesDetRowChangeEventHandler
        
        Public Event venDevolucionesDetRowChanged As venDevolucionesDetRowChangeEventHandler
        
        Public Event venDevolucionesDetRowDeleting As venDevolucionesDetRowChangeEventHandler
        
        Public Event venDevolucionesDetRowDeleted As venDevolucionesDetRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddvenDevolucionesDetRow(ByVal row As venDevolucionesDetRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddvenDevolucionesDetRow(ByVal folioDevolucion As String, ByVal codigoSucursal As Integer, ByVal codigoProducto As Integer, ByVal renglon As String, ByVal codigoRelacionado As String, ByVal descripcionProducto As String, ByVal cantidad As Decimal, ByVal cantidadDevuelta As Decimal, ByVal costoUnitario As Decimal, ByVal precioUnitario As Decimal, ByVal porcentajeDescuento As Decimal, ByVal importeDescuento As Decimal, ByVal codigoTasaIVA As Short, ByVal porcentajeTasaIVA As Decimal, ByVal importeTasaIVA As Decimal, ByVal Suma As Double) As venDevolucionesDetRow
            Dim rowvenDevolucionesDetRow As venDevolucionesDetRow = CType(Me.NewRow,venDevolucionesDetRow)
            Dim columnValuesArray() As Object = New Object() {folioDevolucion, codigoSucursal, codigoProducto, renglon, codigoRelacionado, descripcionProducto, cantidad, cantidadDevuelta, costoUnitario, precioUnitario, porcentajeDescuento, importeDescuento, codigoTasaIVA, porcentajeTasaIVA, importeTasaIVA, Suma}
            rowvenDevolucionesDetRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowvenDevolucionesDetRow)
            Return rowvenDevolucionesDetRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddvenDevolucionesDetRow(ByVal folioDevolucion As String, ByVal codigoSucursal As Integer, ByVal codigoProducto As Integer, ByVal renglon As String, ByVal codigoRelacionado As String, ByVal descripcionProducto As String, ByVal cantidad As Decimal, ByVal cantidadDevuelta As Decimal, ByVal costoUnitario As Decimal, ByVal precioUnitario As Decimal, ByVal porcentajeDescuento As Decimal, ByVal importeDescuento As Decimal, ByVal codigoTasaIVA As Short, ByVal porcentajeTasaIVA As Decimal, ByVal importeTasaIVA As Decimal) As venDevolucionesDetRow
            Dim rowvenDevolucionesDetRow As venDevolucionesDetRow = CType(Me.NewRow,venDevolucionesDetRow)
            Dim columnValuesArray() As Object = New Object() {folioDevolucion, codigoSucursal, codigoProducto, renglon, codigoRelacionado, descripcionProducto, cantidad, cantidadDevuelta, costoUnitario, precioUnitario, porcentajeDescuento, importeDescuento, codigoTasaIVA, porcentajeTasaIVA, importeTasaIVA, Nothing}
            rowvenDevolucionesDetRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowvenDevolucionesDetRow)
            Return rowvenDevolucionesDetRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfolioDevolucionrengloncodigoProducto(ByVal folioDevolucion As String, ByVal renglon As String, ByVal codigoProducto As Integer) As venDevolucionesDetRow
            Return CType(Me.Rows.Find(New Object() {folioDevolucion, renglon, codigoProducto}),venDevolucionesDetRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As venDevolucionesDetDataTable = CType(MyBase.Clone,venDevolucionesDetDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New venDevolucionesDetDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfolioDevolucion = MyBase.Columns("folioDevolucion")
            Me.columncodigoSucursal = MyBase.Columns("codigoSucursal")
            Me.columncodigoProducto = MyBase.Columns("codigoProducto")
            Me.columnrenglon = MyBase.Columns("renglon")
            Me.columncodigoRelacionado = MyBase.Columns("codigoRelacionado")
            Me.columndescripcionProducto = MyBase.Columns("descripcionProducto")
            Me.columncantidad = MyBase.Columns("cantidad")
            Me.columncantidadDevuelta = MyBase.Columns("cantidadDevuelta")
            Me.columncostoUnitario = MyBase.Columns("costoUnitario")
            Me.columnprecioUnitario = MyBase.Columns("precioUnitario")
            Me.columnporcentajeDescuento = MyBase.Columns("porcentajeDescuento")
            Me.columnimporteDescuento = MyBase.Columns("importeDescuento")
            Me.columncodigoTasaIVA = MyBase.Columns("codigoTasaIVA")
            Me.columnporcentajeTasaIVA = MyBase.Columns("porcentajeTasaIVA")
            Me.columnimporteTasaIVA = MyBase.Columns("importeTasaIVA")
            Me.columnSuma = MyBase.Columns("Suma")
        End Sub
        
    End Class
    
End Class
