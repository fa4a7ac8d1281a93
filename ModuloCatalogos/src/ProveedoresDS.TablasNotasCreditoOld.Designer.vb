Option Strict Off
Option Explicit On

Partial Public Class ProveedoresDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CxpNotasCreditoDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoUsuarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoUsuario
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As CxpNotasCreditoDTRow
            Get
                Return CType(Me.Rows(index),CxpNotasCreditoDTRow)
            End Get
        End Property
        
        Public Event CxpNotasCreditoDTRowChanging As CxpNotasCreditoDTRowChangeEventHandler
        
        Public Event CxpNotasCreditoDTRowChanged As CxpNotasCreditoDTRowChangeEventHandler
        
        Public Event CxpNotasCreditoDTRowDeleting As CxpNotasCreditoDTRowChangeEventHandler
        
        Public Event CxpNotasCreditoDTRowDeleted As CxpNotasCreditoDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCxpNotasCreditoDTRow(ByVal row As CxpNotasCreditoDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCxpNotasCreditoDTRow(ByVal codigoProveedor As Integer, ByVal folioNota As String, ByVal tipoNota As String, ByVal fechaNota As Date, ByVal fechaAplicacion As Date, ByVal folioPagoAplicacion As String, ByVal concepto As String, ByVal subTotal As Decimal, ByVal importeOferta As Decimal, ByVal importeFinanciero As Decimal, ByVal importeIVA As Decimal, ByVal estatus As String, ByVal codigoUsuario As String) As CxpNotasCreditoDTRow
            Dim rowCxpNotasCreditoDTRow As CxpNotasCreditoDTRow = CType(Me.NewRow,CxpNotasCreditoDTRow)
            Dim columnValuesArray() As Object = New Object() {codigoProveedor, folioNota, tipoNota, fechaNota, fechaAplicacion, folioPagoAplicacion, concepto, subTotal, importeOferta, importeFinanciero, importeIVA, estatus, codigoUsuario}
            rowCxpNotasCreditoDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCxpNotasCreditoDTRow)
            Return rowCxpNotasCreditoDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBycodigoProveedorfolioNota(ByVal codigoProveedor As Integer, ByVal folioNota As String) As CxpNotasCreditoDTRow
            Return CType(Me.Rows.Find(New Object() {codigoProveedor, folioNota}),CxpNotasCreditoDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CxpNotasCreditoDTDataTable = CType(MyBase.Clone,CxpNotasCreditoDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CxpNotasCreditoDTDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncodigoProveedor = MyBase.Columns("codigoProveedor")
            Me.columnfolioNota = MyBase.Columns("folioNota")
            Me.columntipoNota = MyBase.Columns("tipoNota")
            Me.columnfechaNota = MyBase.Columns("fechaNota")
            Me.columnfechaAplicacion = MyBase.Columns("fechaAplicacion")
            Me.columnfolioPagoAplicacion = MyBase.Columns("folioPagoAplicacion")
            Me.columnconcepto = MyBase.Columns("concepto")
            Me.columnsubTotal = MyBase.Columns("subTotal")
            Me.columnimporteOferta = MyBase.Columns("importeOferta")
            Me.columnimporteFinanciero = MyBase.Columns("importeFinanciero")
            Me.columnimporteIVA = MyBase.Columns("importeIVA")
            Me.columnestatus = MyBase.Columns("estatus")
            Me.columncodigoUsuario = MyBase.Columns("codigoUsuario")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columncodigoProveedor = New Global.System.Data.DataColumn("codigoProveedor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoProveedor)
            Me.columnfolioNota = New Global.System.Data.DataColumn("folioNota", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioNota)
            Me.columntipoNota = New Global.System.Data.DataColumn("tipoNota", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipoNota)
            Me.columnfechaNota = New Global.System.Data.DataColumn("fechaNota", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfechaNota)
            Me.columnfechaAplicacion = New Global.System.Data.DataColumn("fechaAplicacion", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfechaAplicacion)
            Me.columnfolioPagoAplicacion = New Global.System.Data.DataColumn("folioPagoAplicacion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioPagoAplicacion)
            Me.columnconcepto = New Global.System.Data.DataColumn("concepto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnconcepto)
            Me.columnsubTotal = New Global.System.Data.DataColumn("subTotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsubTotal)
            Me.columnimporteOferta = New Global.System.Data.DataColumn("importeOferta", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteOferta)
            Me.columnimporteFinanciero = New Global.System.Data.DataColumn("importeFinanciero", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteFinanciero)
            Me.columnimporteIVA = New Global.System.Data.DataColumn("importeIVA", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporteIVA)
            Me.columnestatus = New Global.System.Data.DataColumn("estatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnestatus)
            Me.columncodigoUsuario = New Global.System.Data.DataColumn("codigoUsuario", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoUsuario)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columncodigoProveedor, Me.columnfolioNota}, true))
            Me.columncodigoProveedor.AllowDBNull = false
            Me.columnfolioNota.AllowDBNull = false
            Me.columnfolioNota.MaxLength = 15
            Me.columntipoNota.AllowDBNull = false
            Me.columntipoNota.MaxLength = 1
            Me.columnfolioPagoAplicacion.AllowDBNull = false
            Me.columnfolioPagoAplicacion.MaxLength = 10
            Me.columnconcepto.AllowDBNull = false
            Me.columnconcepto.MaxLength = 150
            Me.columnsubTotal.AllowDBNull = false
            Me.columnimporteOferta.AllowDBNull = false
            Me.columnimporteFinanciero.AllowDBNull = false
            Me.columnimporteIVA.AllowDBNull = false
            Me.columnestatus.AllowDBNull = false
            Me.columnestatus.MaxLength = 1
            Me.columncodigoUsuario.MaxLength = 5
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewCxpNotasCreditoDTRow() As CxpNotasCreditoDTRow
            Return CType(Me.NewRow,CxpNotasCreditoDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CxpNotasCreditoDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CxpNotasCreditoDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CxpNotasCreditoDTRowChangedEvent) Is Nothing) Then
                RaiseEvent CxpNotasCreditoDTRowChanged(Me, New CxpNotasCreditoDTRowChangeEvent(CType(e.Row,CxpNotasCreditoDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CxpNotasCreditoDTRowChangingEvent) Is Nothing) Then
                RaiseEvent CxpNotasCreditoDTRowChanging(Me, New CxpNotasCreditoDTRowChangeEvent(CType(e.Row,CxpNotasCreditoDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CxpNotasCreditoDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent CxpNotasCreditoDTRowDeleted(Me, New CxpNotasCreditoDTRowChangeEvent(CType(e.Row,CxpNotasCreditoDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CxpNotasCreditoDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent CxpNotasCreditoDTRowDeleting(Me, New CxpNotasCreditoDTRowChangeEvent(CType(e.Row,CxpNotasCreditoDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCxpNotasCreditoDTRow(ByVal row As CxpNotasCreditoDTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ProveedoresDS = New ProveedoresDS()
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
            attribute2.FixedValue = "CxpNotasCreditoDTDataTable"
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
    Partial Public Class NotasCreditoDT_OldDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnfolioDevolucion As Global.System.Data.DataColumn
        
        Private columncodigoSucursal As Global.System.Data.DataColumn
        
        Private columncodigoProveedor As Global.System.Data.DataColumn
        
        Private columnfolioCompra As Global.System.Data.DataColumn
        
        Private columndocumento As Global.System.Data.DataColumn
        
        Private columnfechaDevolucion As Global.System.Data.DataColumn
        
        Private columnimporte As Global.System.Data.DataColumn
        
        Private columnaplicar As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "NotasCreditoDT_Old"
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
        Public ReadOnly Property codigoProveedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoProveedor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property folioCompraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfolioCompra
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property documentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndocumento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fechaDevolucionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfechaDevolucion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property importeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimporte
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property aplicarColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaplicar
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As NotasCreditoDT_OldRow
            Get
                Return CType(Me.Rows(index),NotasCreditoDT_OldRow)
            End Get
        End Property
        
        Public Event NotasCreditoDT_OldRowChanging As NotasCreditoDT_OldRowChangeEventHandler
        
        Public Event NotasCreditoDT_OldRowChanged As NotasCreditoDT_OldRowChangeEventHandler
        
        Public Event NotasCreditoDT_OldRowDeleting As NotasCreditoDT_OldRowChangeEventHandler
        
        Public Event NotasCreditoDT_OldRowDeleted As NotasCreditoDT_OldRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddNotasCreditoDT_OldRow(ByVal row As NotasCreditoDT_OldRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddNotasCreditoDT_OldRow(ByVal folioDevolucion As String, ByVal codigoSucursal As Integer, ByVal codigoProveedor As Integer, ByVal folioCompra As String, ByVal documento As String, ByVal fechaDevolucion As Date, ByVal importe As Double, ByVal aplicar As Boolean) As NotasCreditoDT_OldRow
            Dim rowNotasCreditoDT_OldRow As NotasCreditoDT_OldRow = CType(Me.NewRow,NotasCreditoDT_OldRow)
            Dim columnValuesArray() As Object = New Object() {folioDevolucion, codigoSucursal, codigoProveedor, folioCompra, documento, fechaDevolucion, importe, aplicar}
            rowNotasCreditoDT_OldRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowNotasCreditoDT_OldRow)
            Return rowNotasCreditoDT_OldRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As NotasCreditoDT_OldDataTable = CType(MyBase.Clone,NotasCreditoDT_OldDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New NotasCreditoDT_OldDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnfolioDevolucion = MyBase.Columns("folioDevolucion")
            Me.columncodigoSucursal = MyBase.Columns("codigoSucursal")
            Me.columncodigoProveedor = MyBase.Columns("codigoProveedor")
            Me.columnfolioCompra = MyBase.Columns("folioCompra")
            Me.columndocumento = MyBase.Columns("documento")
            Me.columnfechaDevolucion = MyBase.Columns("fechaDevolucion")
            Me.columnimporte = MyBase.Columns("importe")
            Me.columnaplicar = MyBase.Columns("aplicar")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnfolioDevolucion = New Global.System.Data.DataColumn("folioDevolucion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioDevolucion)
            Me.columncodigoSucursal = New Global.System.Data.DataColumn("codigoSucursal", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoSucursal)
            Me.columncodigoProveedor = New Global.System.Data.DataColumn("codigoProveedor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoProveedor)
            Me.columnfolioCompra = New Global.System.Data.DataColumn("folioCompra", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioCompra)
            Me.columndocumento = New Global.System.Data.DataColumn("documento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndocumento)
            Me.columnfechaDevolucion = New Global.System.Data.DataColumn("fechaDevolucion", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfechaDevolucion)
            Me.columnimporte = New Global.System.Data.DataColumn("importe", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimporte)
            Me.columnaplicar = New Global.System.Data.DataColumn("aplicar", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnaplicar)
            Me.columnfolioDevolucion.MaxLength = 10
            Me.columndocumento.MaxLength = 12
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewNotasCreditoDT_OldRow() As NotasCreditoDT_OldRow
            Return CType(Me.NewRow,NotasCreditoDT_OldRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New NotasCreditoDT_OldRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(NotasCreditoDT_OldRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.NotasCreditoDT_OldRowChangedEvent) Is Nothing) Then
                RaiseEvent NotasCreditoDT_OldRowChanged(Me, New NotasCreditoDT_OldRowChangeEvent(CType(e.Row,NotasCreditoDT_OldRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.NotasCreditoDT_OldRowChangingEvent) Is Nothing) Then
                RaiseEvent NotasCreditoDT_OldRowChanging(Me, New NotasCreditoDT_OldRowChangeEvent(CType(e.Row,NotasCreditoDT_OldRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.NotasCreditoDT_OldRowDeletedEvent) Is Nothing) Then
                RaiseEvent NotasCreditoDT_OldRowDeleted(Me, New NotasCreditoDT_OldRowChangeEvent(CType(e.Row,NotasCreditoDT_OldRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.NotasCreditoDT_OldRowDeletingEvent) Is Nothing) Then
                RaiseEvent NotasCreditoDT_OldRowDeleting(Me, New NotasCreditoDT_OldRowChangeEvent(CType(e.Row,NotasCreditoDT_OldRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
