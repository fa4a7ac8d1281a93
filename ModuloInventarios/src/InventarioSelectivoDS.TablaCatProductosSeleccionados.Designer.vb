Option Strict Off
Option Explicit On

Partial Public Class InventarioSelectivoDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class catProductosSeleccionadosDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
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
        Public ReadOnly Property codigoProductoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoProducto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property descripcionProductoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndescripcionProducto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property estatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnestatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property gravaIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngravaIVA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoFamiliaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoFamilia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoSubFamiliaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoSubFamilia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoSsbFamiliaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoSsbFamilia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoSssFamiliaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoSssFamilia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tipoProductoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipoProducto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoLaboratorioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoLaboratorio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoClasificacionSSAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoClasificacionSSA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sinDescuentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsinDescuento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property sinDevolucionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsinDevolucion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property descomponerPastilleroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndescomponerPastillero
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property paqueteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpaquete
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tiempoAireColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntiempoAire
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tipoPrecioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipoPrecio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property precioFinalVentaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprecioFinalVenta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property precioPublicoVentaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprecioPublicoVenta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property precioFarmaciaCompraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprecioFarmaciaCompra
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ultimoCostoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnultimoCosto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property recalcularOptimoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrecalcularOptimo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoUbicacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoUbicacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoDepartamentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoDepartamento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property caducidadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncaducidad
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoRelacionadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoRelacionado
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As catProductosSeleccionadosDTRow
            Get
                Return CType(Me.Rows(index),catProductosSeleccionadosDTRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddcatProductosSeleccionadosDTRow(ByVal row As catProductosSeleccionadosDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddcatProductosSeleccionadosDTRow( _
                    ByVal descripcionProducto As String,  _
                    ByVal estatus As String,  _
                    ByVal gravaIVA As Byte,  _
                    ByVal codigoFamilia As String,  _
                    ByVal codigoSubFamilia As String,  _
                    ByVal codigoSsbFamilia As String,  _
                    ByVal codigoSssFamilia As String,  _
                    ByVal tipoProducto As String,  _
                    ByVal codigoLaboratorio As Integer,  _
                    ByVal codigoClasificacionSSA As String,  _
                    ByVal sinDescuento As Boolean,  _
                    ByVal sinDevolucion As Boolean,  _
                    ByVal descomponerPastillero As Boolean,  _
                    ByVal paquete As Boolean,  _
                    ByVal tiempoAire As Boolean,  _
                    ByVal tipoPrecio As String,  _
                    ByVal precioFinalVenta As Decimal,  _
                    ByVal precioPublicoVenta As Decimal,  _
                    ByVal precioFarmaciaCompra As Decimal,  _
                    ByVal ultimoCosto As Decimal,  _
                    ByVal recalcularOptimo As Byte,  _
                    ByVal codigoUbicacion As Integer,  _
                    ByVal codigoDepartamento As Integer,  _
                    ByVal caducidad As Byte,  _
                    ByVal codigoRelacionado As String) As catProductosSeleccionadosDTRow
            Dim rowcatProductosSeleccionadosDTRow As catProductosSeleccionadosDTRow = CType(Me.NewRow,catProductosSeleccionadosDTRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, descripcionProducto, estatus, gravaIVA, codigoFamilia, codigoSubFamilia, codigoSsbFamilia, codigoSssFamilia, tipoProducto, codigoLaboratorio, codigoClasificacionSSA, sinDescuento, sinDevolucion, descomponerPastillero, paquete, tiempoAire, tipoPrecio, precioFinalVenta, precioPublicoVenta, precioFarmaciaCompra, ultimoCosto, recalcularOptimo, codigoUbicacion, codigoDepartamento, caducidad, codigoRelacionado}
            rowcatProductosSeleccionadosDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowcatProductosSeleccionadosDTRow)
            Return rowcatProductosSeleccionadosDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBycodigoProducto(ByVal codigoProducto As Integer) As catProductosSeleccionadosDTRow
            Return CType(Me.Rows.Find(New Object() {codigoProducto}),catProductosSeleccionadosDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As catProductosSeleccionadosDTDataTable = CType(MyBase.Clone,catProductosSeleccionadosDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New catProductosSeleccionadosDTDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncodigoProducto = MyBase.Columns("codigoProducto")
            Me.columndescripcionProducto = MyBase.Columns("descripcionProducto")
            Me.columnestatus = MyBase.Columns("estatus")
            Me.columngravaIVA = MyBase.Columns("gravaIVA")
            Me.columncodigoFamilia = MyBase.Columns("codigoFamilia")
            Me.columncodigoSubFamilia = MyBase.Columns("codigoSubFamilia")
            Me.columncodigoSsbFamilia = MyBase.Columns("codigoSsbFamilia")
            Me.columncodigoSssFamilia = MyBase.Columns("codigoSssFamilia")
            Me.columntipoProducto = MyBase.Columns("tipoProducto")
            Me.columncodigoLaboratorio = MyBase.Columns("codigoLaboratorio")
            Me.columncodigoClasificacionSSA = MyBase.Columns("codigoClasificacionSSA")
            Me.columnsinDescuento = MyBase.Columns("sinDescuento")
            Me.columnsinDevolucion = MyBase.Columns("sinDevolucion")
            Me.columndescomponerPastillero = MyBase.Columns("descomponerPastillero")
            Me.columnpaquete = MyBase.Columns("paquete")
            Me.columntiempoAire = MyBase.Columns("tiempoAire")
            Me.columntipoPrecio = MyBase.Columns("tipoPrecio")
            Me.columnprecioFinalVenta = MyBase.Columns("precioFinalVenta")
            Me.columnprecioPublicoVenta = MyBase.Columns("precioPublicoVenta")
            Me.columnprecioFarmaciaCompra = MyBase.Columns("precioFarmaciaCompra")
            Me.columnultimoCosto = MyBase.Columns("ultimoCosto")
            Me.columnrecalcularOptimo = MyBase.Columns("recalcularOptimo")
            Me.columncodigoUbicacion = MyBase.Columns("codigoUbicacion")
            Me.columncodigoDepartamento = MyBase.Columns("codigoDepartamento")
            Me.columncaducidad = MyBase.Columns("caducidad")
            Me.columncodigoRelacionado = MyBase.Columns("codigoRelacionado")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columncodigoProducto = New Global.System.Data.DataColumn("codigoProducto", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoProducto)
            Me.columndescripcionProducto = New Global.System.Data.DataColumn("descripcionProducto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcionProducto)
            Me.columnestatus = New Global.System.Data.DataColumn("estatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnestatus)
            Me.columngravaIVA = New Global.System.Data.DataColumn("gravaIVA", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngravaIVA)
            Me.columncodigoFamilia = New Global.System.Data.DataColumn("codigoFamilia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoFamilia)
            Me.columncodigoSubFamilia = New Global.System.Data.DataColumn("codigoSubFamilia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoSubFamilia)
            Me.columncodigoSsbFamilia = New Global.System.Data.DataColumn("codigoSsbFamilia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoSsbFamilia)
            Me.columncodigoSssFamilia = New Global.System.Data.DataColumn("codigoSssFamilia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoSssFamilia)
            Me.columntipoProducto = New Global.System.Data.DataColumn("tipoProducto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipoProducto)
            Me.columncodigoLaboratorio = New Global.System.Data.DataColumn("codigoLaboratorio", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoLaboratorio)
            Me.columncodigoClasificacionSSA = New Global.System.Data.DataColumn("codigoClasificacionSSA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoClasificacionSSA)
            Me.columnsinDescuento = New Global.System.Data.DataColumn("sinDescuento", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsinDescuento)
            Me.columnsinDevolucion = New Global.System.Data.DataColumn("sinDevolucion", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsinDevolucion)
            Me.columndescomponerPastillero = New Global.System.Data.DataColumn("descomponerPastillero", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescomponerPastillero)
            Me.columnpaquete = New Global.System.Data.DataColumn("paquete", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpaquete)
            Me.columntiempoAire = New Global.System.Data.DataColumn("tiempoAire", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntiempoAire)
            Me.columntipoPrecio = New Global.System.Data.DataColumn("tipoPrecio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipoPrecio)
            Me.columnprecioFinalVenta = New Global.System.Data.DataColumn("precioFinalVenta", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprecioFinalVenta)
            Me.columnprecioPublicoVenta = New Global.System.Data.DataColumn("precioPublicoVenta", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprecioPublicoVenta)
            Me.columnprecioFarmaciaCompra = New Global.System.Data.DataColumn("precioFarmaciaCompra", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprecioFarmaciaCompra)
            Me.columnultimoCosto = New Global.System.Data.DataColumn("ultimoCosto", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnultimoCosto)
            Me.columnrecalcularOptimo = New Global.System.Data.DataColumn("recalcularOptimo", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrecalcularOptimo)
            Me.columncodigoUbicacion = New Global.System.Data.DataColumn("codigoUbicacion", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoUbicacion)
            Me.columncodigoDepartamento = New Global.System.Data.DataColumn("codigoDepartamento", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoDepartamento)
            Me.columncaducidad = New Global.System.Data.DataColumn("caducidad", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncaducidad)
            Me.columncodigoRelacionado = New Global.System.Data.DataColumn("codigoRelacionado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoRelacionado)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columncodigoProducto}, true))
            Me.columncodigoProducto.AutoIncrement = true
            Me.columncodigoProducto.AllowDBNull = false
            Me.columncodigoProducto.ReadOnly = true
            Me.columncodigoProducto.Unique = true
            Me.columndescripcionProducto.AllowDBNull = false
            Me.columndescripcionProducto.MaxLength = 100
            Me.columnestatus.AllowDBNull = false
            Me.columnestatus.MaxLength = 1
            Me.columngravaIVA.AllowDBNull = false
            Me.columncodigoFamilia.AllowDBNull = false
            Me.columncodigoFamilia.MaxLength = 4
            Me.columncodigoSubFamilia.AllowDBNull = false
            Me.columncodigoSubFamilia.MaxLength = 4
            Me.columncodigoSsbFamilia.AllowDBNull = false
            Me.columncodigoSsbFamilia.MaxLength = 4
            Me.columncodigoSssFamilia.AllowDBNull = false
            Me.columncodigoSssFamilia.MaxLength = 4
            Me.columntipoProducto.AllowDBNull = false
            Me.columntipoProducto.MaxLength = 1
            Me.columncodigoLaboratorio.AllowDBNull = false
            Me.columncodigoClasificacionSSA.AllowDBNull = false
            Me.columncodigoClasificacionSSA.MaxLength = 3
            Me.columnsinDescuento.AllowDBNull = false
            Me.columnsinDevolucion.AllowDBNull = false
            Me.columndescomponerPastillero.AllowDBNull = false
            Me.columnpaquete.AllowDBNull = false
            Me.columntiempoAire.AllowDBNull = false
            Me.columntipoPrecio.AllowDBNull = false
            Me.columntipoPrecio.MaxLength = 1
            Me.columnprecioPublicoVenta.AllowDBNull = false
            Me.columnprecioFarmaciaCompra.AllowDBNull = false
            Me.columnultimoCosto.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewcatProductosSeleccionadosDTRow() As catProductosSeleccionadosDTRow
            Return CType(Me.NewRow,catProductosSeleccionadosDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New catProductosSeleccionadosDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(catProductosSeleccionadosDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.catProductosSeleccionadosDTRowChangedEvent) Is Nothing) Then
                RaiseEvent catProductosSeleccionadosDTRowChanged(Me, New catProductosSeleccionadosDTRowChangeEvent(CType(e.Row,catProductosSeleccionadosDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.catProductosSeleccionadosDTRowChangingEvent) Is Nothing) Then
                RaiseEvent catProductosSeleccionadosDTRowChanging(Me, New catProductosSeleccionadosDTRowChangeEvent(CType(e.Row,catProductosSeleccionadosDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.catProductosSeleccionadosDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent catProductosSeleccionadosDTRowDeleted(Me, New catProductosSeleccionadosDTRowChangeEvent(CType(e.Row,catProductosSeleccionadosDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.catProductosSeleccionadosDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent catProductosSeleccionadosDTRowDeleting(Me, New catProductosSeleccionadosDTRowChangeEvent(CType(e.Row,catProductosSeleccionadosDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovecatProductosSeleccionadosDTRow(ByVal row As catProductosSeleccionadosDTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As InventarioSelectivoDS = New InventarioSelectivoDS()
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
            attribute2.FixedValue = "catProductosSeleccionadosDTDataTable"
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ProductosCodigosDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columncodigoProducto As Global.System.Data.DataColumn
        
        Private columncodigoRelacionado As Global.System.Data.DataColumn
        
        Private columnrenglon As Global.System.Data.DataColumn
        
        Private columnunidad As Global.System.Data.DataColumn
        
        Private columncodigoPedido As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ProductosCodigosDT"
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
        Public ReadOnly Property codigoProductoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoProducto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoRelacionadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoRelacionado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property renglonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrenglon
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property unidadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnunidad
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoPedidoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoPedido
            End Get
        End Property
        
    End Class
    
End Class
