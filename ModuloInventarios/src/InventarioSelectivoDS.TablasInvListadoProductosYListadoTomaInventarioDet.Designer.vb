Option Strict Off
Option Explicit On

Partial Public Class InventarioSelectivoDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class invListadoProductosDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Public Event invListadoProductosDTRowChanged As invListadoProductosDTRowChangeEventHandler
        
        Public Event invListadoProductosDTRowDeleting As invListadoProductosDTRowChangeEventHandler
        
        Public Event invListadoProductosDTRowDeleted As invListadoProductosDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddinvListadoProductosDTRow(ByVal row As invListadoProductosDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddinvListadoProductosDTRow(ByVal codigoProducto As Integer, ByVal codigoRelacionado As String, ByVal descripcionProducto As String, ByVal costoPromedio As Double, ByVal existenciaTeorica As Decimal, ByVal unidad As String, ByVal caducidad As Byte, ByVal numeroLote As String, ByVal fechaCaducidad As Date, ByVal existenciaActual As Decimal, ByVal renglon As Short) As invListadoProductosDTRow
            Dim rowinvListadoProductosDTRow As invListadoProductosDTRow = CType(Me.NewRow,invListadoProductosDTRow)
            Dim columnValuesArray() As Object = New Object() {codigoProducto, codigoRelacionado, descripcionProducto, costoPromedio, existenciaTeorica, unidad, caducidad, numeroLote, fechaCaducidad, existenciaActual, renglon}
            rowinvListadoProductosDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowinvListadoProductosDTRow)
            Return rowinvListadoProductosDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As invListadoProductosDTDataTable = CType(MyBase.Clone,invListadoProductosDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New invListadoProductosDTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncodigoProducto = MyBase.Columns("codigoProducto")
            Me.columncodigoRelacionado = MyBase.Columns("codigoRelacionado")
            Me.columndescripcionProducto = MyBase.Columns("descripcionProducto")
            Me.columncostoPromedio = MyBase.Columns("costoPromedio")
            Me.columnexistenciaTeorica = MyBase.Columns("existenciaTeorica")
            Me.columnunidad = MyBase.Columns("unidad")
            Me.columncaducidad = MyBase.Columns("caducidad")
            Me.columnnumeroLote = MyBase.Columns("numeroLote")
            Me.columnfechaCaducidad = MyBase.Columns("fechaCaducidad")
            Me.columnexistenciaActual = MyBase.Columns("existenciaActual")
            Me.columnrenglon = MyBase.Columns("renglon")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columncodigoProducto = New Global.System.Data.DataColumn("codigoProducto", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoProducto)
            Me.columncodigoRelacionado = New Global.System.Data.DataColumn("codigoRelacionado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoRelacionado)
            Me.columndescripcionProducto = New Global.System.Data.DataColumn("descripcionProducto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcionProducto)
            Me.columncostoPromedio = New Global.System.Data.DataColumn("costoPromedio", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncostoPromedio)
            Me.columnexistenciaTeorica = New Global.System.Data.DataColumn("existenciaTeorica", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexistenciaTeorica)
            Me.columnunidad = New Global.System.Data.DataColumn("unidad", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnunidad)
            Me.columncaducidad = New Global.System.Data.DataColumn("caducidad", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncaducidad)
            Me.columnnumeroLote = New Global.System.Data.DataColumn("numeroLote", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnumeroLote)
            Me.columnfechaCaducidad = New Global.System.Data.DataColumn("fechaCaducidad", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfechaCaducidad)
            Me.columnexistenciaActual = New Global.System.Data.DataColumn("existenciaActual", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexistenciaActual)
            Me.columnrenglon = New Global.System.Data.DataColumn("renglon", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrenglon)
            Me.columncodigoProducto.Caption = "Column1"
            Me.columncodigoRelacionado.Caption = "Column1"
            Me.columndescripcionProducto.Caption = "Column1"
            Me.columncostoPromedio.Caption = "Column1"
            Me.columnexistenciaTeorica.Caption = "Column1"
            Me.columnnumeroLote.Caption = "Column1"
            Me.columnfechaCaducidad.Caption = "Column1"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewinvListadoProductosDTRow() As invListadoProductosDTRow
            Return CType(Me.NewRow,invListadoProductosDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New invListadoProductosDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(invListadoProductosDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.invListadoProductosDTRowChangedEvent) Is Nothing) Then
                RaiseEvent invListadoProductosDTRowChanged(Me, New invListadoProductosDTRowChangeEvent(CType(e.Row,invListadoProductosDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.invListadoProductosDTRowChangingEvent) Is Nothing) Then
                RaiseEvent invListadoProductosDTRowChanging(Me, New invListadoProductosDTRowChangeEvent(CType(e.Row,invListadoProductosDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.invListadoProductosDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent invListadoProductosDTRowDeleted(Me, New invListadoProductosDTRowChangeEvent(CType(e.Row,invListadoProductosDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.invListadoProductosDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent invListadoProductosDTRowDeleting(Me, New invListadoProductosDTRowChangeEvent(CType(e.Row,invListadoProductosDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveinvListadoProductosDTRow(ByVal row As invListadoProductosDTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As InventarioSelectivoDS = New InventarioSelectivoDS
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
            attribute2.FixedValue = "invListadoProductosDTDataTable"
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
    Partial Public Class ListadoTomaInventarioDetDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfolioListado As Global.System.Data.DataColumn
        
        Private columncodigoProducto As Global.System.Data.DataColumn
        
        Private columncodigoRelacionado As Global.System.Data.DataColumn
        
        Private columnrenglon As Global.System.Data.DataColumn
        
        Private columnexistenciaTeorica As Global.System.Data.DataColumn
        
        Private columnexistenciaFisica As Global.System.Data.DataColumn
        
        Private columncapturaAbortada As Global.System.Data.DataColumn
        
        Private columnAjuste As Global.System.Data.DataColumn
        
        Private columntipoAjuste As Global.System.Data.DataColumn
        
        Private columnnoLeido As Global.System.Data.DataColumn
        
        Private columncodigoRelacionadoAnterior As Global.System.Data.DataColumn
        
        Private columncodigoRelacionadoSiguiente As Global.System.Data.DataColumn
        
        Private columncostoArchivo As Global.System.Data.DataColumn
        
        Private columnnumeroLote As Global.System.Data.DataColumn
        
        Private columnfechaCaducidad As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ListadoTomaInventarioDetDT"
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
        Public ReadOnly Property folioListadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfolioListado
            End Get
        End Property
        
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
        Public ReadOnly Property existenciaTeoricaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexistenciaTeorica
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property existenciaFisicaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnexistenciaFisica
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property capturaAbortadaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncapturaAbortada
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AjusteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAjuste
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tipoAjusteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipoAjuste
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property noLeidoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnoLeido
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoRelacionadoAnteriorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoRelacionadoAnterior
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoRelacionadoSiguienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoRelacionadoSiguiente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property costoArchivoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncostoArchivo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property numeroLoteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnumeroLote
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fechaCaducidadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfechaCaducidad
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ListadoTomaInventarioDetDTRow
            Get
                Return CType(Me.Rows(index),ListadoTomaInventarioDetDTRow)
            End Get
        End Property
        
        Public Event ListadoTomaInventarioDetDTRowChanging As ListadoTomaInventarioDetDTRowChangeEventHandler
        
        Public Event ListadoTomaInventarioDetDTRowChanged As ListadoTomaInventarioDetDTRowChangeEventHandler
        
        Public Event ListadoTomaInventarioDetDTRowDeleting As ListadoTomaInventarioDetDTRowChangeEventHandler
        
        Public Event ListadoTomaInventarioDetDTRowDeleted As ListadoTomaInventarioDetDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddListadoTomaInventarioDetDTRow(ByVal row As ListadoTomaInventarioDetDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddListadoTomaInventarioDetDTRow(ByVal folioListado As String, ByVal codigoProducto As Integer, ByVal codigoRelacionado As String, ByVal renglon As Integer, ByVal existenciaTeorica As Decimal, ByVal existenciaFisica As Decimal, ByVal capturaAbortada As Boolean, ByVal Ajuste As Decimal, ByVal tipoAjuste As String, ByVal noLeido As Boolean, ByVal codigoRelacionadoAnterior As String, ByVal codigoRelacionadoSiguiente As String, ByVal costoArchivo As Decimal, ByVal numeroLote As String, ByVal fechaCaducidad As Date) As ListadoTomaInventarioDetDTRow
            Dim rowListadoTomaInventarioDetDTRow As ListadoTomaInventarioDetDTRow = CType(Me.NewRow,ListadoTomaInventarioDetDTRow)
            Dim columnValuesArray() As Object = New Object() {folioListado, codigoProducto, codigoRelacionado, renglon, existenciaTeorica, existenciaFisica, capturaAbortada, Ajuste, tipoAjuste, noLeido, codigoRelacionadoAnterior, codigoRelacionadoSiguiente, costoArchivo, numeroLote, fechaCaducidad}
            rowListadoTomaInventarioDetDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowListadoTomaInventarioDetDTRow)
            Return rowListadoTomaInventarioDetDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByfolioListadocodigoProductonumeroLote(ByVal folioListado As String, ByVal codigoProducto As Integer, ByVal numeroLote As String) As ListadoTomaInventarioDetDTRow
            Return CType(Me.Rows.Find(New Object() {folioListado, codigoProducto, numeroLote}),ListadoTomaInventarioDetDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ListadoTomaInventarioDetDTDataTable = CType(MyBase.Clone,ListadoTomaInventarioDetDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ListadoTomaInventarioDetDTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfolioListado = MyBase.Columns("folioListado")
            Me.columncodigoProducto = MyBase.Columns("codigoProducto")
            Me.columncodigoRelacionado = MyBase.Columns("codigoRelacionado")
            Me.columnrenglon = MyBase.Columns("renglon")
            Me.columnexistenciaTeorica = MyBase.Columns("existenciaTeorica")
            Me.columnexistenciaFisica = MyBase.Columns("existenciaFisica")
            Me.columncapturaAbortada = MyBase.Columns("capturaAbortada")
            Me.columnAjuste = MyBase.Columns("Ajuste")
            Me.columntipoAjuste = MyBase.Columns("tipoAjuste")
            Me.columnnoLeido = MyBase.Columns("noLeido")
            Me.columncodigoRelacionadoAnterior = MyBase.Columns("codigoRelacionadoAnterior")
            Me.columncodigoRelacionadoSiguiente = MyBase.Columns("codigoRelacionadoSiguiente")
            Me.columncostoArchivo = MyBase.Columns("costoArchivo")
            Me.columnnumeroLote = MyBase.Columns("numeroLote")
            Me.columnfechaCaducidad = MyBase.Columns("fechaCaducidad")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfolioListado = New Global.System.Data.DataColumn("folioListado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioListado)
            Me.columncodigoProducto = New Global.System.Data.DataColumn("codigoProducto", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoProducto)
            Me.columncodigoRelacionado = New Global.System.Data.DataColumn("codigoRelacionado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoRelacionado)
            Me.columnrenglon = New Global.System.Data.DataColumn("renglon", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrenglon)
            Me.columnexistenciaTeorica = New Global.System.Data.DataColumn("existenciaTeorica", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexistenciaTeorica)
            Me.columnexistenciaFisica = New Global.System.Data.DataColumn("existenciaFisica", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexistenciaFisica)
            Me.columncapturaAbortada = New Global.System.Data.DataColumn("capturaAbortada", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncapturaAbortada)
            Me.columnAjuste = New Global.System.Data.DataColumn("Ajuste", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAjuste)
            Me.columntipoAjuste = New Global.System.Data.DataColumn("tipoAjuste", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipoAjuste)
            Me.columnnoLeido = New Global.System.Data.DataColumn("noLeido", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnoLeido)
            Me.columncodigoRelacionadoAnterior = New Global.System.Data.DataColumn("codigoRelacionadoAnterior", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoRelacionadoAnterior)
            Me.columncodigoRelacionadoSiguiente = New Global.System.Data.DataColumn("codigoRelacionadoSiguiente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoRelacionadoSiguiente)
            Me.columncostoArchivo = New Global.System.Data.DataColumn("costoArchivo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncostoArchivo)
            Me.columnnumeroLote = New Global.System.Data.DataColumn("numeroLote", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnumeroLote)
            Me.columnfechaCaducidad = New Global.System.Data.DataColumn("fechaCaducidad", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfechaCaducidad)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnfolioListado, Me.columncodigoProducto, Me.columnnumeroLote}, true))
            Me.columnfolioListado.AllowDBNull = false
            Me.columnfolioListado.MaxLength = 10
            Me.columncodigoProducto.AllowDBNull = false
            Me.columncodigoRelacionado.AllowDBNull = false
            Me.columncodigoRelacionado.MaxLength = 13
            Me.columnrenglon.AllowDBNull = false
            Me.columnexistenciaTeorica.AllowDBNull = false
            Me.columnexistenciaFisica.AllowDBNull = false
            Me.columncapturaAbortada.AllowDBNull = false
            Me.columntipoAjuste.MaxLength = 50
            Me.columncodigoRelacionadoAnterior.MaxLength = 13
            Me.columncodigoRelacionadoSiguiente.MaxLength = 13
            Me.columncostoArchivo.AllowDBNull = false
            Me.columnnumeroLote.AllowDBNull = false
            Me.columnnumeroLote.MaxLength = 15
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewListadoTomaInventarioDetDTRow() As ListadoTomaInventarioDetDTRow
            Return CType(Me.NewRow,ListadoTomaInventarioDetDTRow)
        End Function
        
    End Class
    
End Class
