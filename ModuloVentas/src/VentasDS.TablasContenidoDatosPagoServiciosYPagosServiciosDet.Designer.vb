Option Strict Off
Option Explicit On

Partial Public Class VentasDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ContenidoDatosPagoServiciosDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfolioPagocodigoServiciocodigoDato(ByVal folioPago As String, ByVal codigoServicio As Short, ByVal codigoDato As Short) As ContenidoDatosPagoServiciosDTRow
            Return CType(Me.Rows.Find(New Object() {folioPago, codigoServicio, codigoDato}),ContenidoDatosPagoServiciosDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ContenidoDatosPagoServiciosDTDataTable = CType(MyBase.Clone,ContenidoDatosPagoServiciosDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ContenidoDatosPagoServiciosDTDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfolioPago = MyBase.Columns("folioPago")
            Me.columncodigoServicio = MyBase.Columns("codigoServicio")
            Me.columncodigoDato = MyBase.Columns("codigoDato")
            Me.columncontenidoDato = MyBase.Columns("contenidoDato")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfolioPago = New Global.System.Data.DataColumn("folioPago", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioPago)
            Me.columncodigoServicio = New Global.System.Data.DataColumn("codigoServicio", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoServicio)
            Me.columncodigoDato = New Global.System.Data.DataColumn("codigoDato", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoDato)
            Me.columncontenidoDato = New Global.System.Data.DataColumn("contenidoDato", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncontenidoDato)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfolioPago, Me.columncodigoServicio, Me.columncodigoDato}, true))
            Me.columnfolioPago.AllowDBNull = false
            Me.columnfolioPago.MaxLength = 10
            Me.columncodigoServicio.AllowDBNull = false
            Me.columncodigoDato.AllowDBNull = false
            Me.columncontenidoDato.AllowDBNull = false
            Me.columncontenidoDato.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewContenidoDatosPagoServiciosDTRow() As ContenidoDatosPagoServiciosDTRow
            Return CType(Me.NewRow,ContenidoDatosPagoServiciosDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ContenidoDatosPagoServiciosDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ContenidoDatosPagoServiciosDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ContenidoDatosPagoServiciosDTRowChangedEvent) Is Nothing) Then
                RaiseEvent ContenidoDatosPagoServiciosDTRowChanged(Me, New ContenidoDatosPagoServiciosDTRowChangeEvent(CType(e.Row,ContenidoDatosPagoServiciosDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ContenidoDatosPagoServiciosDTRowChangingEvent) Is Nothing) Then
                RaiseEvent ContenidoDatosPagoServiciosDTRowChanging(Me, New ContenidoDatosPagoServiciosDTRowChangeEvent(CType(e.Row,ContenidoDatosPagoServiciosDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ContenidoDatosPagoServiciosDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent ContenidoDatosPagoServiciosDTRowDeleted(Me, New ContenidoDatosPagoServiciosDTRowChangeEvent(CType(e.Row,ContenidoDatosPagoServiciosDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ContenidoDatosPagoServiciosDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent ContenidoDatosPagoServiciosDTRowDeleting(Me, New ContenidoDatosPagoServiciosDTRowChangeEvent(CType(e.Row,ContenidoDatosPagoServiciosDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveContenidoDatosPagoServiciosDTRow(ByVal row As ContenidoDatosPagoServiciosDTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As VentasDS = New VentasDS()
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
            attribute2.FixedValue = "ContenidoDatosPagoServiciosDTDataTable"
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class PagosServiciosDetDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfolioPago As Global.System.Data.DataColumn
        
        Private columncodigoServicioElectronico As Global.System.Data.DataColumn
        
        Private columncodigoSucursal As Global.System.Data.DataColumn
        
        Private columncodigoCaja As Global.System.Data.DataColumn
        
        Private columntipoServicio As Global.System.Data.DataColumn
        
        Private columnfechaHoraTransaccion As Global.System.Data.DataColumn
        
        Private columnSKU As Global.System.Data.DataColumn
        
        Private columnreferencia As Global.System.Data.DataColumn
        
        Private columnidOperacion As Global.System.Data.DataColumn
        
        Private columnconfirmacion As Global.System.Data.DataColumn
        
        Private columnimporte As Global.System.Data.DataColumn
        
        Private columnimporteIVA As Global.System.Data.DataColumn
        
        Private columnnoSecUnico As Global.System.Data.DataColumn
        
        Private columnnoSecUnicoPT As Global.System.Data.DataColumn
        
        Private columnNoFactura As Global.System.Data.DataColumn
        
        Private columncodigoRespuesta As Global.System.Data.DataColumn
        
        Private columncargoXServicio As Global.System.Data.DataColumn
        
        Private columnIVACargoXServicio As Global.System.Data.DataColumn
        
        Private columnesNIPContingencia As Global.System.Data.DataColumn
        
        Private columnesReversoDevol As Global.System.Data.DataColumn
        
        Private columnimporteCambioEfectivo As Global.System.Data.DataColumn
        
        Private columncodigoUsuarioCajero As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "PagosServiciosDetDT"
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
        Public ReadOnly Property codigoServicioElectronicoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoServicioElectronico
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoSucursalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoSucursal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoCajaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoCaja
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tipoServicioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipoServicio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fechaHoraTransaccionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfechaHoraTransaccion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SKUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSKU
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property referenciaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnreferencia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property idOperacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidOperacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property confirmacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnconfirmacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporte
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteIVA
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
        Public ReadOnly Property NoFacturaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNoFactura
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
        Public ReadOnly Property IVACargoXServicioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIVACargoXServicio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property esNIPContingenciaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnesNIPContingencia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property esReversoDevolColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnesReversoDevol
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeCambioEfectivoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporteCambioEfectivo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoUsuarioCajeroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoUsuarioCajero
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As PagosServiciosDetDTRow
            Get
                Return CType(Me.Rows(index),PagosServiciosDetDTRow)
            End Get
        End Property
        
        Public Event PagosServiciosDetDTRowChanging As PagosServiciosDetDTRowChangeEventHandler
        
        Public Event PagosServiciosDetDTRowChanged As PagosServiciosDetDTRowChangeEventHandler
        
        Public Event PagosServiciosDetDTRowDeleting As PagosServiciosDetDTRowChangeEventHandler
        
        Public Event PagosServiciosDetDTRowDeleted As PagosServiciosDetDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddPagosServiciosDetDTRow(ByVal row As PagosServiciosDetDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddPagosServiciosDetDTRow( _
                    ByVal folioPago As String,  _
                    ByVal codigoServicioElectronico As Integer,  _
                    ByVal codigoSucursal As Integer,  _
                    ByVal codigoCaja As Short,  _
                    ByVal tipoServicio As Short,  _
                    ByVal fechaHoraTransaccion As Date,  _
                    ByVal SKU As String,  _
                    ByVal referencia As String,  _
                    ByVal idOperacion As String,  _
                    ByVal confirmacion As String,  _
                    ByVal importe As Double,  _
                    ByVal importeIVA As Double,  _
                    ByVal noSecUnico As String,  _
                    ByVal noSecUnicoPT As String,  _
                    ByVal NoFactura As String,  _
                    ByVal codigoRespuesta As String,  _
                    ByVal cargoXServicio As Double,  _
                    ByVal IVACargoXServicio As Double,  _
                    ByVal esNIPContingencia As Byte,  _
                    ByVal esReversoDevol As Byte,  _
                    ByVal importeCambioEfectivo As Double,  _
                    ByVal codigoUsuarioCajero As String) As PagosServiciosDetDTRow
            Dim rowPagosServiciosDetDTRow As PagosServiciosDetDTRow = CType(Me.NewRow,PagosServiciosDetDTRow)
            Dim columnValuesArray() As Object = New Object() {folioPago, codigoServicioElectronico, codigoSucursal, codigoCaja, tipoServicio, fechaHoraTransaccion, SKU, referencia, idOperacion, confirmacion, importe, importeIVA, noSecUnico, noSecUnicoPT, NoFactura, codigoRespuesta, cargoXServicio, IVACargoXServicio, esNIPContingencia, esReversoDevol, importeCambioEfectivo, codigoUsuarioCajero}
            rowPagosServiciosDetDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPagosServiciosDetDTRow)
            Return rowPagosServiciosDetDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfolioPagocodigoServicioElectronico(ByVal folioPago As String, ByVal codigoServicioElectronico As Integer) As PagosServiciosDetDTRow
            Return CType(Me.Rows.Find(New Object() {folioPago, codigoServicioElectronico}),PagosServiciosDetDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PagosServiciosDetDTDataTable = CType(MyBase.Clone,PagosServiciosDetDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PagosServiciosDetDTDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfolioPago = MyBase.Columns("folioPago")
            Me.columncodigoServicioElectronico = MyBase.Columns("codigoServicioElectronico")
            Me.columncodigoSucursal = MyBase.Columns("codigoSucursal")
            Me.columncodigoCaja = MyBase.Columns("codigoCaja")
            Me.columntipoServicio = MyBase.Columns("tipoServicio")
            Me.columnfechaHoraTransaccion = MyBase.Columns("fechaHoraTransaccion")
            Me.columnSKU = MyBase.Columns("SKU")
            Me.columnreferencia = MyBase.Columns("referencia")
            Me.columnidOperacion = MyBase.Columns("idOperacion")
            Me.columnconfirmacion = MyBase.Columns("confirmacion")
            Me.columnimporte = MyBase.Columns("importe")
            Me.columnimporteIVA = MyBase.Columns("importeIVA")
            Me.columnnoSecUnico = MyBase.Columns("noSecUnico")
            Me.columnnoSecUnicoPT = MyBase.Columns("noSecUnicoPT")
            Me.columnNoFactura = MyBase.Columns("NoFactura")
            Me.columncodigoRespuesta = MyBase.Columns("codigoRespuesta")
            Me.columncargoXServicio = MyBase.Columns("cargoXServicio")
            Me.columnIVACargoXServicio = MyBase.Columns("IVACargoXServicio")
            Me.columnesNIPContingencia = MyBase.Columns("esNIPContingencia")
            Me.columnesReversoDevol = MyBase.Columns("esReversoDevol")
            Me.columnimporteCambioEfectivo = MyBase.Columns("importeCambioEfectivo")
            Me.columncodigoUsuarioCajero = MyBase.Columns("codigoUsuarioCajero")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfolioPago = New Global.System.Data.DataColumn("folioPago", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioPago)
            Me.columncodigoServicioElectronico = New Global.System.Data.DataColumn("codigoServicioElectronico", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoServicioElectronico)
            Me.columncodigoSucursal = New Global.System.Data.DataColumn("codigoSucursal", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoSucursal)
            Me.columncodigoCaja = New Global.System.Data.DataColumn("codigoCaja", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoCaja)
            Me.columntipoServicio = New Global.System.Data.DataColumn("tipoServicio", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipoServicio)
            Me.columnfechaHoraTransaccion = New Global.System.Data.DataColumn("fechaHoraTransaccion", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfechaHoraTransaccion)
            Me.columnSKU = New Global.System.Data.DataColumn("SKU", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSKU)
            Me.columnreferencia = New Global.System.Data.DataColumn("referencia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnreferencia)
            Me.columnidOperacion = New Global.System.Data.DataColumn("idOperacion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidOperacion)
            Me.columnconfirmacion = New Global.System.Data.DataColumn("confirmacion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnconfirmacion)
            Me.columnimporte = New Global.System.Data.DataColumn("importe", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporte)
            Me.columnimporteIVA = New Global.System.Data.DataColumn("importeIVA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteIVA)
            Me.columnnoSecUnico = New Global.System.Data.DataColumn("noSecUnico", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnoSecUnico)
            Me.columnnoSecUnicoPT = New Global.System.Data.DataColumn("noSecUnicoPT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnoSecUnicoPT)
            Me.columnNoFactura = New Global.System.Data.DataColumn("NoFactura", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoFactura)
            Me.columncodigoRespuesta = New Global.System.Data.DataColumn("codigoRespuesta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoRespuesta)
            Me.columncargoXServicio = New Global.System.Data.DataColumn("cargoXServicio", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncargoXServicio)
            Me.columnIVACargoXServicio = New Global.System.Data.DataColumn("IVACargoXServicio", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIVACargoXServicio)
            Me.columnesNIPContingencia = New Global.System.Data.DataColumn("esNIPContingencia", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnesNIPContingencia)
            Me.columnesReversoDevol = New Global.System.Data.DataColumn("esReversoDevol", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnesReversoDevol)
            Me.columnimporteCambioEfectivo = New Global.System.Data.DataColumn("importeCambioEfectivo", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteCambioEfectivo)
            Me.columncodigoUsuarioCajero = New Global.System.Data.DataColumn("codigoUsuarioCajero", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoUsuarioCajero)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfolioPago, Me.columncodigoServicioElectronico}, true))
            Me.columnfolioPago.AllowDBNull = false
            Me.columnfolioPago.MaxLength = 10
            Me.columncodigoServicioElectronico.AllowDBNull = false
            Me.columncodigoSucursal.AllowDBNull = false
            Me.columncodigoCaja.AllowDBNull = false
            Me.columntipoServicio.AllowDBNull = false
            Me.columnimporte.AllowDBNull = false
            Me.columnimporteIVA.AllowDBNull = false
            Me.columnIVACargoXServicio.AllowDBNull = false
            Me.columnesReversoDevol.AllowDBNull = false
            Me.columncodigoUsuarioCajero.MaxLength = 5
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewPagosServiciosDetDTRow() As PagosServiciosDetDTRow
            Return CType(Me.NewRow,PagosServiciosDetDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PagosServiciosDetDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PagosServiciosDetDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.PagosServiciosDetDTRowChangedEvent) Is Nothing) Then
                RaiseEvent PagosServiciosDetDTRowChanged(Me, New PagosServiciosDetDTRowChangeEvent(CType(e.Row,PagosServiciosDetDTRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
