Option Strict Off
Option Explicit On

Partial Public Class ServiciosDS
    Inherits Global.System.Data.DataSet
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class conciliacionDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfecha As Global.System.Data.DataColumn
        
        Private columnhora As Global.System.Data.DataColumn
        
        Private columnNumeroTienda As Global.System.Data.DataColumn
        
        Private columnNumeroTerminal As Global.System.Data.DataColumn
        
        Private columnNumeroTransaccion As Global.System.Data.DataColumn
        
        Private columnCodigoProducto As Global.System.Data.DataColumn
        
        Private columnImporte As Global.System.Data.DataColumn
        
        Private columnNumeroReferencia As Global.System.Data.DataColumn
        
        Private columnNumeroConfirmacion As Global.System.Data.DataColumn
        
        Private columnNumeroTransaccionPagatodo As Global.System.Data.DataColumn
        
        Private columnNumeroClientePagatodo As Global.System.Data.DataColumn
        
        Private columnNumeroFolio As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "conciliacionDT"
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
        Public ReadOnly Property fechaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfecha
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property horaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnhora
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NumeroTiendaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumeroTienda
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NumeroTerminalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumeroTerminal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NumeroTransaccionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumeroTransaccion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CodigoProductoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodigoProducto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ImporteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImporte
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NumeroReferenciaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumeroReferencia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NumeroConfirmacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumeroConfirmacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NumeroTransaccionPagatodoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumeroTransaccionPagatodo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NumeroClientePagatodoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumeroClientePagatodo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NumeroFolioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumeroFolio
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As conciliacionDTRow
            Get
                Return CType(Me.Rows(index),conciliacionDTRow)
            End Get
        End Property
        
        Public Event conciliacionDTRowChanging As conciliacionDTRowChangeEventHandler
        
        Public Event conciliacionDTRowChanged As conciliacionDTRowChangeEventHandler
        
        Public Event conciliacionDTRowDeleting As conciliacionDTRowChangeEventHandler
        
        Public Event conciliacionDTRowDeleted As conciliacionDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddconciliacionDTRow(ByVal row As conciliacionDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddconciliacionDTRow( _
                    ByVal fecha As String,  _
                    ByVal hora As String,  _
                    ByVal NumeroTienda As String,  _
                    ByVal NumeroTerminal As String,  _
                    ByVal NumeroTransaccion As String,  _
                    ByVal CodigoProducto As String,  _
                    ByVal Importe As String,  _
                    ByVal NumeroReferencia As String,  _
                    ByVal NumeroConfirmacion As String,  _
                    ByVal NumeroTransaccionPagatodo As String,  _
                    ByVal NumeroClientePagatodo As String,  _
                    ByVal NumeroFolio As String) As conciliacionDTRow
            Dim rowconciliacionDTRow As conciliacionDTRow = CType(Me.NewRow,conciliacionDTRow)
            Dim columnValuesArray() As Object = New Object() {fecha, hora, NumeroTienda, NumeroTerminal, NumeroTransaccion, CodigoProducto, Importe, NumeroReferencia, NumeroConfirmacion, NumeroTransaccionPagatodo, NumeroClientePagatodo, NumeroFolio}
            rowconciliacionDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowconciliacionDTRow)
            Return rowconciliacionDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As conciliacionDTDataTable = CType(MyBase.Clone,conciliacionDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New conciliacionDTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfecha = MyBase.Columns("Fecha")
            Me.columnhora = MyBase.Columns("Hora")
            Me.columnNumeroTienda = MyBase.Columns("NumeroTienda")
            Me.columnNumeroTerminal = MyBase.Columns("NumeroTerminal")
            Me.columnNumeroTransaccion = MyBase.Columns("NumeroTransaccion")
            Me.columnCodigoProducto = MyBase.Columns("CodigoProducto")
            Me.columnImporte = MyBase.Columns("Importe")
            Me.columnNumeroReferencia = MyBase.Columns("NumeroReferencia")
            Me.columnNumeroConfirmacion = MyBase.Columns("NumeroConfirmacion")
            Me.columnNumeroTransaccionPagatodo = MyBase.Columns("NumeroTransaccionPagatodo")
            Me.columnNumeroClientePagatodo = MyBase.Columns("NumeroClientePagatodo")
            Me.columnNumeroFolio = MyBase.Columns("NumeroFolio")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfecha = New Global.System.Data.DataColumn("Fecha", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnfecha.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "fecha")
            Me.columnfecha.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "fechaColumn")
            Me.columnfecha.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnfecha")
            Me.columnfecha.ExtendedProperties.Add("Generator_UserColumnName", "Fecha")
            MyBase.Columns.Add(Me.columnfecha)
            Me.columnhora = New Global.System.Data.DataColumn("Hora", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnhora.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "hora")
            Me.columnhora.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "horaColumn")
            Me.columnhora.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnhora")
            Me.columnhora.ExtendedProperties.Add("Generator_UserColumnName", "Hora")
            MyBase.Columns.Add(Me.columnhora)
            Me.columnNumeroTienda = New Global.System.Data.DataColumn("NumeroTienda", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumeroTienda)
            Me.columnNumeroTerminal = New Global.System.Data.DataColumn("NumeroTerminal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumeroTerminal)
            Me.columnNumeroTransaccion = New Global.System.Data.DataColumn("NumeroTransaccion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumeroTransaccion)
            Me.columnCodigoProducto = New Global.System.Data.DataColumn("CodigoProducto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodigoProducto)
            Me.columnImporte = New Global.System.Data.DataColumn("Importe", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporte)
            Me.columnNumeroReferencia = New Global.System.Data.DataColumn("NumeroReferencia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumeroReferencia)
            Me.columnNumeroConfirmacion = New Global.System.Data.DataColumn("NumeroConfirmacion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumeroConfirmacion)
            Me.columnNumeroTransaccionPagatodo = New Global.System.Data.DataColumn("NumeroTransaccionPagatodo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumeroTransaccionPagatodo)
            Me.columnNumeroClientePagatodo = New Global.System.Data.DataColumn("NumeroClientePagatodo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumeroClientePagatodo)
            Me.columnNumeroFolio = New Global.System.Data.DataColumn("NumeroFolio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumeroFolio)
            Me.columnfecha.Caption = "Column1"
            Me.columnfecha.MaxLength = 6
            Me.columnhora.Caption = "Column1"
            Me.columnhora.MaxLength = 6
            Me.columnNumeroTienda.Caption = "Column1"
            Me.columnNumeroTerminal.Caption = "Column1"
            Me.columnNumeroTransaccion.Caption = "Column1"
            Me.columnCodigoProducto.Caption = "Column1"
            Me.columnImporte.Caption = "Column1"
            Me.columnNumeroReferencia.Caption = "Column1"
            Me.columnNumeroConfirmacion.Caption = "Column1"
            Me.columnNumeroTransaccionPagatodo.Caption = "Column1"
            Me.columnNumeroClientePagatodo.Caption = "Column1"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewconciliacionDTRow() As conciliacionDTRow
            Return CType(Me.NewRow,conciliacionDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New conciliacionDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(conciliacionDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.conciliacionDTRowChangedEvent) Is Nothing) Then
                RaiseEvent conciliacionDTRowChanged(Me, New conciliacionDTRowChangeEvent(CType(e.Row,conciliacionDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.conciliacionDTRowChangingEvent) Is Nothing) Then
                RaiseEvent conciliacionDTRowChanging(Me, New conciliacionDTRowChangeEvent(CType(e.Row,conciliacionDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.conciliacionDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent conciliacionDTRowDeleted(Me, New conciliacionDTRowChangeEvent(CType(e.Row,conciliacionDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.conciliacionDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent conciliacionDTRowDeleting(Me, New conciliacionDTRowChangeEvent(CType(e.Row,conciliacionDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveconciliacionDTRow(ByVal row As conciliacionDTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As ServiciosDS = New ServiciosDS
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
            attribute2.FixedValue = "conciliacionDTDataTable"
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
    Partial Public Class ConciliacionDatalogicDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnIndicador As Global.System.Data.DataColumn
        
        Private columnContador As Global.System.Data.DataColumn
        
        Private columnFecha As Global.System.Data.DataColumn
        
        Private columnHora As Global.System.Data.DataColumn
        
        Private columnCodigoProducto As Global.System.Data.DataColumn
        
        Private columnNumeroAutorizacion As Global.System.Data.DataColumn
        
        Private columnReferencia As Global.System.Data.DataColumn
        
        Private columnImporte As Global.System.Data.DataColumn
        
        Private columnComision As Global.System.Data.DataColumn
        
        Private columnTerminalID As Global.System.Data.DataColumn
        
        Private columnTransaccion As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ConciliacionDatalogicDT"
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
        Public ReadOnly Property IndicadorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndicador
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ContadorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContador
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FechaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFecha
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HoraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHora
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CodigoProductoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodigoProducto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NumeroAutorizacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumeroAutorizacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReferenciaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReferencia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ImporteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImporte
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ComisionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComision
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TerminalIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTerminalID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TransaccionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTransaccion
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ConciliacionDatalogicDTRow
            Get
                Return CType(Me.Rows(index),ConciliacionDatalogicDTRow)
            End Get
        End Property
        
        Public Event ConciliacionDatalogicDTRowChanging As ConciliacionDatalogicDTRowChangeEventHandler
        
        Public Event ConciliacionDatalogicDTRowChanged As ConciliacionDatalogicDTRowChangeEventHandler
        
        Public Event ConciliacionDatalogicDTRowDeleting As ConciliacionDatalogicDTRowChangeEventHandler
        
        Public Event ConciliacionDatalogicDTRowDeleted As ConciliacionDatalogicDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddConciliacionDatalogicDTRow(ByVal row As ConciliacionDatalogicDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddConciliacionDatalogicDTRow( _
                    ByVal Indicador As String,  _
                    ByVal Contador As String,  _
                    ByVal Fecha As String,  _
                    ByVal Hora As String,  _
                    ByVal CodigoProducto As String,  _
                    ByVal NumeroAutorizacion As String,  _
                    ByVal Referencia As String,  _
                    ByVal Importe As String,  _
                    ByVal Comision As String,  _
                    ByVal TerminalID As String,  _
                    ByVal Transaccion As String) As ConciliacionDatalogicDTRow
            Dim rowConciliacionDatalogicDTRow As ConciliacionDatalogicDTRow = CType(Me.NewRow,ConciliacionDatalogicDTRow)
            Dim columnValuesArray() As Object = New Object() {Indicador, Contador, Fecha, Hora, CodigoProducto, NumeroAutorizacion, Referencia, Importe, Comision, TerminalID, Transaccion}
            rowConciliacionDatalogicDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowConciliacionDatalogicDTRow)
            Return rowConciliacionDatalogicDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ConciliacionDatalogicDTDataTable = CType(MyBase.Clone,ConciliacionDatalogicDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ConciliacionDatalogicDTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnIndicador = MyBase.Columns("Indicador")
            Me.columnContador = MyBase.Columns("Contador")
            Me.columnFecha = MyBase.Columns("Fecha")
            Me.columnHora = MyBase.Columns("Hora")
            Me.columnCodigoProducto = MyBase.Columns("CodigoProducto")
            Me.columnNumeroAutorizacion = MyBase.Columns("NumeroAutorizacion")
            Me.columnReferencia = MyBase.Columns("Referencia")
            Me.columnImporte = MyBase.Columns("Importe")
            Me.columnComision = MyBase.Columns("Comision")
            Me.columnTerminalID = MyBase.Columns("TerminalID")
            Me.columnTransaccion = MyBase.Columns("Transaccion")
        End Sub
        
    End Class
    
End Class
