Partial Public Class ConfiguracionGeneralDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LayOutPedidosDTDataTable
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
        Public ReadOnly Property codigoProveedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoProveedor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property rutaArchivoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrutaArchivo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property directorioFTPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndirectorioFTP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property usuarioFTPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnusuarioFTP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property passwordFTPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpasswordFTP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nodoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnodo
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As LayOutPedidosDTRow
            Get
                Return CType(Me.Rows(index),LayOutPedidosDTRow)
            End Get
        End Property
        
        Public Event LayOutPedidosDTRowChanging As LayOutPedidosDTRowChangeEventHandler
        
        Public Event LayOutPedidosDTRowChanged As LayOutPedidosDTRowChangeEventHandler
        
        Public Event LayOutPedidosDTRowDeleting As LayOutPedidosDTRowChangeEventHandler
        
        Public Event LayOutPedidosDTRowDeleted As LayOutPedidosDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddLayOutPedidosDTRow(ByVal row As LayOutPedidosDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddLayOutPedidosDTRow(ByVal codigoProveedor As Integer, ByVal rutaArchivo As String, ByVal directorioFTP As String, ByVal usuarioFTP As String, ByVal passwordFTP As String, ByVal nodo As String) As LayOutPedidosDTRow
            Dim rowLayOutPedidosDTRow As LayOutPedidosDTRow = CType(Me.NewRow,LayOutPedidosDTRow)
            Dim columnValuesArray() As Object = New Object() {codigoProveedor, rutaArchivo, directorioFTP, usuarioFTP, passwordFTP, nodo}
            rowLayOutPedidosDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLayOutPedidosDTRow)
            Return rowLayOutPedidosDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LayOutPedidosDTDataTable = CType(MyBase.Clone,LayOutPedidosDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LayOutPedidosDTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncodigoProveedor = MyBase.Columns("codigoProveedor")
            Me.columnrutaArchivo = MyBase.Columns("rutaArchivo")
            Me.columndirectorioFTP = MyBase.Columns("directorioFTP")
            Me.columnusuarioFTP = MyBase.Columns("usuarioFTP")
            Me.columnpasswordFTP = MyBase.Columns("passwordFTP")
            Me.columnnodo = MyBase.Columns("nodo")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columncodigoProveedor = New Global.System.Data.DataColumn("codigoProveedor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoProveedor)
            Me.columnrutaArchivo = New Global.System.Data.DataColumn("rutaArchivo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrutaArchivo)
            Me.columndirectorioFTP = New Global.System.Data.DataColumn("directorioFTP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndirectorioFTP)
            Me.columnusuarioFTP = New Global.System.Data.DataColumn("usuarioFTP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnusuarioFTP)
            Me.columnpasswordFTP = New Global.System.Data.DataColumn("passwordFTP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpasswordFTP)
            Me.columnnodo = New Global.System.Data.DataColumn("nodo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnodo)
            Me.columncodigoProveedor.AllowDBNull = false
            Me.columnrutaArchivo.AllowDBNull = false
            Me.columnrutaArchivo.MaxLength = 150
            Me.columndirectorioFTP.AllowDBNull = false
            Me.columndirectorioFTP.MaxLength = 100
            Me.columnusuarioFTP.AllowDBNull = false
            Me.columnusuarioFTP.MaxLength = 30
            Me.columnpasswordFTP.AllowDBNull = false
            Me.columnpasswordFTP.MaxLength = 30
            Me.columnnodo.AllowDBNull = false
            Me.columnnodo.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewLayOutPedidosDTRow() As LayOutPedidosDTRow
            Return CType(Me.NewRow,LayOutPedidosDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LayOutPedidosDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LayOutPedidosDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent LayOutPedidosDTRowChanged(Me, New LayOutPedidosDTRowChangeEvent(CType(e.Row,LayOutPedidosDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent LayOutPedidosDTRowChanging(Me, New LayOutPedidosDTRowChangeEvent(CType(e.Row,LayOutPedidosDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent LayOutPedidosDTRowDeleted(Me, New LayOutPedidosDTRowChangeEvent(CType(e.Row,LayOutPedidosDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent LayOutPedidosDTRowDeleting(Me, New LayOutPedidosDTRowChangeEvent(CType(e.Row,LayOutPedidosDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveLayOutPedidosDTRow(ByVal row As LayOutPedidosDTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As ConfiguracionGeneralDS = New ConfiguracionGeneralDS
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
            attribute2.FixedValue = "LayOutPedidosDTDataTable"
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
    Partial Public Class RitmoDeVentasDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columncodigoSucursal As Global.System.Data.DataColumn
        
        Private columnperiodo As Global.System.Data.DataColumn
        
        Private columnenero As Global.System.Data.DataColumn
        
        Private columnfebrero As Global.System.Data.DataColumn
        
        Private columnmarzo As Global.System.Data.DataColumn
        
        Private columnabril As Global.System.Data.DataColumn
        
        Private columnmayo As Global.System.Data.DataColumn
        
        Private columnjunio As Global.System.Data.DataColumn
        
        Private columnjulio As Global.System.Data.DataColumn
        
        Private columnagosto As Global.System.Data.DataColumn
        
        Private columnseptiembre As Global.System.Data.DataColumn
        
        Private columnoctubre As Global.System.Data.DataColumn
        
        Private columnnoviembre As Global.System.Data.DataColumn
        
        Private columndiciembre As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "RitmoDeVentasDT"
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
        Public ReadOnly Property periodoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnperiodo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property eneroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnenero
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property febreroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfebrero
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property marzoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmarzo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property abrilColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnabril
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mayoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmayo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property junioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjunio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property julioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnjulio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property agostoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnagosto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property septiembreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnseptiembre
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property octubreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoctubre
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property noviembreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnoviembre
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property diciembreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndiciembre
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As RitmoDeVentasDTRow
            Get
                Return CType(Me.Rows(index),RitmoDeVentasDTRow)
            End Get
        End Property
        
        Public Event RitmoDeVentasDTRowChanging As RitmoDeVentasDTRowChangeEventHandler
        
        Public Event RitmoDeVentasDTRowChanged As RitmoDeVentasDTRowChangeEventHandler
        
        Public Event RitmoDeVentasDTRowDeleting As RitmoDeVentasDTRowChangeEventHandler
        
        Public Event RitmoDeVentasDTRowDeleted As RitmoDeVentasDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddRitmoDeVentasDTRow(ByVal row As RitmoDeVentasDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddRitmoDeVentasDTRow(ByVal codigoSucursal As Integer, ByVal periodo As String, ByVal enero As Decimal, ByVal febrero As Decimal, ByVal marzo As Decimal, ByVal abril As Decimal, ByVal mayo As Decimal, ByVal junio As Decimal, ByVal julio As Decimal, ByVal agosto As Decimal, ByVal septiembre As Decimal, ByVal octubre As Decimal, ByVal noviembre As Decimal, ByVal diciembre As Decimal) As RitmoDeVentasDTRow
            Dim rowRitmoDeVentasDTRow As RitmoDeVentasDTRow = CType(Me.NewRow,RitmoDeVentasDTRow)
            Dim columnValuesArray() As Object = New Object() {codigoSucursal, periodo, enero, febrero, marzo, abril, mayo, junio, julio, agosto, septiembre, octubre, noviembre, diciembre}
            rowRitmoDeVentasDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowRitmoDeVentasDTRow)
            Return rowRitmoDeVentasDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As RitmoDeVentasDTDataTable = CType(MyBase.Clone,RitmoDeVentasDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New RitmoDeVentasDTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncodigoSucursal = MyBase.Columns("codigoSucursal")
            Me.columnperiodo = MyBase.Columns("periodo")
            Me.columnenero = MyBase.Columns("enero")
            Me.columnfebrero = MyBase.Columns("febrero")
            Me.columnmarzo = MyBase.Columns("marzo")
            Me.columnabril = MyBase.Columns("abril")
            Me.columnmayo = MyBase.Columns("mayo")
            Me.columnjunio = MyBase.Columns("junio")
            Me.columnjulio = MyBase.Columns("julio")
            Me.columnagosto = MyBase.Columns("agosto")
            Me.columnseptiembre = MyBase.Columns("septiembre")
            Me.columnoctubre = MyBase.Columns("octubre")
            Me.columnnoviembre = MyBase.Columns("noviembre")
            Me.columndiciembre = MyBase.Columns("diciembre")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columncodigoSucursal = New Global.System.Data.DataColumn("codigoSucursal", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoSucursal)
            Me.columnperiodo = New Global.System.Data.DataColumn("periodo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnperiodo)
            Me.columnenero = New Global.System.Data.DataColumn("enero", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnenero)
            Me.columnfebrero = New Global.System.Data.DataColumn("febrero", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfebrero)
            Me.columnmarzo = New Global.System.Data.DataColumn("marzo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmarzo)
            Me.columnabril = New Global.System.Data.DataColumn("abril", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnabril)
            Me.columnmayo = New Global.System.Data.DataColumn("mayo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmayo)
            Me.columnjunio = New Global.System.Data.DataColumn("junio", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjunio)
            Me.columnjulio = New Global.System.Data.DataColumn("julio", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnjulio)
            Me.columnagosto = New Global.System.Data.DataColumn("agosto", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnagosto)
            Me.columnseptiembre = New Global.System.Data.DataColumn("septiembre", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnseptiembre)
            Me.columnoctubre = New Global.System.Data.DataColumn("octubre", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoctubre)
            Me.columnnoviembre = New Global.System.Data.DataColumn("noviembre", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnoviembre)
            Me.columndiciembre = New Global.System.Data.DataColumn("diciembre", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndiciembre)
            Me.columnperiodo.Caption = "Column1"
            Me.columnenero.Caption = "Column1"
            Me.columnfebrero.Caption = "Column1"
            Me.columnmarzo.Caption = "Column1"
            Me.columnabril.Caption = "Column1"
            Me.columnmayo.Caption = "Column1"
            Me.columnjunio.Caption = "Column1"
            Me.columnjulio.Caption = "Column1"
            Me.columnagosto.Caption = "Column1"
            Me.columnseptiembre.Caption = "Column1"
            Me.columnoctubre.Caption = "Column1"
            Me.columnnoviembre.Caption = "Column1"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewRitmoDeVentasDTRow() As RitmoDeVentasDTRow
            Return CType(Me.NewRow,RitmoDeVentasDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New RitmoDeVentasDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(RitmoDeVentasDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent RitmoDeVentasDTRowChanged(Me, New RitmoDeVentasDTRowChangeEvent(CType(e.Row,RitmoDeVentasDTRow), e.Action))
        End Sub
        
    End Class
    
End Class
