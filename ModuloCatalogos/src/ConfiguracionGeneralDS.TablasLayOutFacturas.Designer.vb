Option Strict Off
Option Explicit On

Partial Public Class ConfiguracionGeneralDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PreciosOfertasGridDTDataTable
        Inherits Global.System.Data.DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columncodigoProveedor3 = New Global.System.Data.DataColumn("codigoProveedor3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoProveedor3)
            Me.columndato = New Global.System.Data.DataColumn("dato", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndato)
            Me.columndel = New Global.System.Data.DataColumn("del", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndel)
            Me.columnal = New Global.System.Data.DataColumn("al", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnal)
            Me.columncodigoProveedor3.Caption = "codigoProveedor"
            Me.columndato.Caption = "codigoProveedor"
            Me.columndel.Caption = "codigoProveedor"
            Me.columndel.MaxLength = 3
            Me.columnal.MaxLength = 3
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewPreciosOfertasGridDTRow() As PreciosOfertasGridDTRow
            Return CType(Me.NewRow,PreciosOfertasGridDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PreciosOfertasGridDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PreciosOfertasGridDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.PreciosOfertasGridDTRowChangedEvent) Is Nothing) Then
                RaiseEvent PreciosOfertasGridDTRowChanged(Me, New PreciosOfertasGridDTRowChangeEvent(CType(e.Row,PreciosOfertasGridDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.PreciosOfertasGridDTRowChangingEvent) Is Nothing) Then
                RaiseEvent PreciosOfertasGridDTRowChanging(Me, New PreciosOfertasGridDTRowChangeEvent(CType(e.Row,PreciosOfertasGridDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.PreciosOfertasGridDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent PreciosOfertasGridDTRowDeleted(Me, New PreciosOfertasGridDTRowChangeEvent(CType(e.Row,PreciosOfertasGridDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.PreciosOfertasGridDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent PreciosOfertasGridDTRowDeleting(Me, New PreciosOfertasGridDTRowChangeEvent(CType(e.Row,PreciosOfertasGridDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovePreciosOfertasGridDTRow(ByVal row As PreciosOfertasGridDTRow)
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
            attribute2.FixedValue = "PreciosOfertasGridDTDataTable"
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
    Partial Public Class LayOutFacturasDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columncodigoProveedor As Global.System.Data.DataColumn
        
        Private columnrutaArchivo As Global.System.Data.DataColumn
        
        Private columndirectorioFTP As Global.System.Data.DataColumn
        
        Private columnusuarioFTP As Global.System.Data.DataColumn
        
        Private columnpasswordFTP As Global.System.Data.DataColumn
        
        Private columnnumeroFactura As Global.System.Data.DataColumn
        
        Private columndatos1 As Global.System.Data.DataColumn
        
        Private columncliente As Global.System.Data.DataColumn
        
        Private columndatos2 As Global.System.Data.DataColumn
        
        Private columnfechaFactura As Global.System.Data.DataColumn
        
        Private columndatos3 As Global.System.Data.DataColumn
        
        Private columncodigoRelacionado As Global.System.Data.DataColumn
        
        Private columndatos4 As Global.System.Data.DataColumn
        
        Private columnprecioFarmacia As Global.System.Data.DataColumn
        
        Private columndatos5 As Global.System.Data.DataColumn
        
        Private columnpiezasConCargo As Global.System.Data.DataColumn
        
        Private columndatos6 As Global.System.Data.DataColumn
        
        Private columnpiezasSinCargo As Global.System.Data.DataColumn
        
        Private columndatos7 As Global.System.Data.DataColumn
        
        Private columntasaIVA As Global.System.Data.DataColumn
        
        Private columndatos8 As Global.System.Data.DataColumn
        
        Private columndescuentoOferta As Global.System.Data.DataColumn
        
        Private columndatos9 As Global.System.Data.DataColumn
        
        Private columndescuentoFinanciero As Global.System.Data.DataColumn
        
        Private columndatos10 As Global.System.Data.DataColumn
        
        Private columnfolioPedido As Global.System.Data.DataColumn
        
        Private columndatos11 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "LayOutFacturasDT"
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
        Public ReadOnly Property numeroFacturaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnumeroFactura
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property datos1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndatos1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property clienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property datos2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndatos2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property fechaFacturaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfechaFactura
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property datos3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndatos3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoRelacionadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoRelacionado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property datos4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndatos4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property precioFarmaciaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprecioFarmacia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property datos5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndatos5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property piezasConCargoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpiezasConCargo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property datos6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndatos6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property piezasSinCargoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpiezasSinCargo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property datos7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndatos7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tasaIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntasaIVA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property datos8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndatos8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property descuentoOfertaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndescuentoOferta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property datos9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndatos9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property descuentoFinancieroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndescuentoFinanciero
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property datos10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndatos10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property folioPedidoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfolioPedido
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property datos11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndatos11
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As LayOutFacturasDTRow
            Get
                Return CType(Me.Rows(index),LayOutFacturasDTRow)
            End Get
        End Property
        
        Public Event LayOutFacturasDTRowChanging As LayOutFacturasDTRowChangeEventHandler
        
        Public Event LayOutFacturasDTRowChanged As LayOutFacturasDTRowChangeEventHandler
        
        Public Event LayOutFacturasDTRowDeleting As LayOutFacturasDTRowChangeEventHandler
        
        Public Event LayOutFacturasDTRowDeleted As LayOutFacturasDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddLayOutFacturasDTRow(ByVal row As LayOutFacturasDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddLayOutFacturasDTRow( _
                    ByVal codigoProveedor As Integer,  _
                    ByVal rutaArchivo As String,  _
                    ByVal directorioFTP As String,  _
                    ByVal usuarioFTP As String,  _
                    ByVal passwordFTP As String,  _
                    ByVal numeroFactura As String,  _
                    ByVal datos1 As String,  _
                    ByVal cliente As String,  _
                    ByVal datos2 As String,  _
                    ByVal fechaFactura As String,  _
                    ByVal datos3 As String,  _
                    ByVal codigoRelacionado As String,  _
                    ByVal datos4 As String,  _
                    ByVal precioFarmacia As String,  _
                    ByVal datos5 As String,  _
                    ByVal piezasConCargo As String,  _
                    ByVal datos6 As String,  _
                    ByVal piezasSinCargo As String,  _
                    ByVal datos7 As String,  _
                    ByVal tasaIVA As String,  _
                    ByVal datos8 As String,  _
                    ByVal descuentoOferta As String,  _
                    ByVal datos9 As String,  _
                    ByVal descuentoFinanciero As String,  _
                    ByVal datos10 As String,  _
                    ByVal folioPedido As String,  _
                    ByVal datos11 As String) As LayOutFacturasDTRow
            Dim rowLayOutFacturasDTRow As LayOutFacturasDTRow = CType(Me.NewRow,LayOutFacturasDTRow)
            Dim columnValuesArray() As Object = New Object() {codigoProveedor, rutaArchivo, directorioFTP, usuarioFTP, passwordFTP, numeroFactura, datos1, cliente, datos2, fechaFactura, datos3, codigoRelacionado, datos4, precioFarmacia, datos5, piezasConCargo, datos6, piezasSinCargo, datos7, tasaIVA, datos8, descuentoOferta, datos9, descuentoFinanciero, datos10, folioPedido, datos11}
            rowLayOutFacturasDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLayOutFacturasDTRow)
            Return rowLayOutFacturasDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LayOutFacturasDTDataTable = CType(MyBase.Clone,LayOutFacturasDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LayOutFacturasDTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncodigoProveedor = MyBase.Columns("codigoProveedor")
            Me.columnrutaArchivo = MyBase.Columns("rutaArchivo")
            Me.columndirectorioFTP = MyBase.Columns("directorioFTP")
            Me.columnusuarioFTP = MyBase.Columns("usuarioFTP")
            Me.columnpasswordFTP = MyBase.Columns("passwordFTP")
            Me.columnnumeroFactura = MyBase.Columns("numeroFactura")
            Me.columndatos1 = MyBase.Columns("datos1")
            Me.columncliente = MyBase.Columns("cliente")
            Me.columndatos2 = MyBase.Columns("datos2")
            Me.columnfechaFactura = MyBase.Columns("fechaFactura")
            Me.columndatos3 = MyBase.Columns("datos3")
            Me.columncodigoRelacionado = MyBase.Columns("codigoRelacionado")
            Me.columndatos4 = MyBase.Columns("datos4")
            Me.columnprecioFarmacia = MyBase.Columns("precioFarmacia")
            Me.columndatos5 = MyBase.Columns("datos5")
            Me.columnpiezasConCargo = MyBase.Columns("piezasConCargo")
            Me.columndatos6 = MyBase.Columns("datos6")
            Me.columnpiezasSinCargo = MyBase.Columns("piezasSinCargo")
            Me.columndatos7 = MyBase.Columns("datos7")
            Me.columntasaIVA = MyBase.Columns("tasaIVA")
            Me.columndatos8 = MyBase.Columns("datos8")
            Me.columndescuentoOferta = MyBase.Columns("descuentoOferta")
            Me.columndatos9 = MyBase.Columns("datos9")
            Me.columndescuentoFinanciero = MyBase.Columns("descuentoFinanciero")
            Me.columndatos10 = MyBase.Columns("datos10")
            Me.columnfolioPedido = MyBase.Columns("folioPedido")
            Me.columndatos11 = MyBase.Columns("datos11")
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
            Me.columnnumeroFactura = New Global.System.Data.DataColumn("numeroFactura", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnumeroFactura)
            Me.columndatos1 = New Global.System.Data.DataColumn("datos1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndatos1)
            Me.columncliente = New Global.System.Data.DataColumn("cliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncliente)
            Me.columndatos2 = New Global.System.Data.DataColumn("datos2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndatos2)
            Me.columnfechaFactura = New Global.System.Data.DataColumn("fechaFactura", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfechaFactura)
            Me.columndatos3 = New Global.System.Data.DataColumn("datos3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndatos3)
            Me.columncodigoRelacionado = New Global.System.Data.DataColumn("codigoRelacionado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoRelacionado)
            Me.columndatos4 = New Global.System.Data.DataColumn("datos4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndatos4)
            Me.columnprecioFarmacia = New Global.System.Data.DataColumn("precioFarmacia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprecioFarmacia)
            Me.columndatos5 = New Global.System.Data.DataColumn("datos5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndatos5)
            Me.columnpiezasConCargo = New Global.System.Data.DataColumn("piezasConCargo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpiezasConCargo)
            Me.columndatos6 = New Global.System.Data.DataColumn("datos6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndatos6)
            Me.columnpiezasSinCargo = New Global.System.Data.DataColumn("piezasSinCargo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpiezasSinCargo)
            Me.columndatos7 = New Global.System.Data.DataColumn("datos7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndatos7)
            Me.columntasaIVA = New Global.System.Data.DataColumn("tasaIVA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntasaIVA)
            Me.columndatos8 = New Global.System.Data.DataColumn("datos8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndatos8)
            Me.columndescuentoOferta = New Global.System.Data.DataColumn("descuentoOferta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescuentoOferta)
            Me.columndatos9 = New Global.System.Data.DataColumn("datos9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndatos9)
            Me.columndescuentoFinanciero = New Global.System.Data.DataColumn("descuentoFinanciero", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescuentoFinanciero)
            Me.columndatos10 = New Global.System.Data.DataColumn("datos10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndatos10)
            Me.columnfolioPedido = New Global.System.Data.DataColumn("folioPedido", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioPedido)
            Me.columndatos11 = New Global.System.Data.DataColumn("datos11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndatos11)
            Me.columncodigoProveedor.Caption = "Column1"
            Me.columnrutaArchivo.Caption = "Column1"
            Me.columndirectorioFTP.Caption = "Column1"
            Me.columnusuarioFTP.Caption = "Column1"
            Me.columnpasswordFTP.Caption = "Column1"
            Me.columnnumeroFactura.Caption = "Column1"
            Me.columndatos1.Caption = "Column1"
            Me.columncliente.Caption = "Column1"
            Me.columndatos2.Caption = "Column1"
            Me.columnfechaFactura.Caption = "Column1"
            Me.columndatos3.Caption = "Column1"
            Me.columncodigoRelacionado.Caption = "Column1"
            Me.columndatos4.Caption = "Column1"
            Me.columnprecioFarmacia.Caption = "Column1"
            Me.columndatos5.Caption = "Column1"
            Me.columnpiezasConCargo.Caption = "Column1"
            Me.columndatos6.Caption = "Column1"
            Me.columnpiezasSinCargo.Caption = "Column1"
            Me.columndatos7.Caption = "Column1"
            Me.columntasaIVA.Caption = "Column1"
            Me.columndatos8.Caption = "Column1"
            Me.columndescuentoOferta.Caption = "Column1"
            Me.columndatos9.Caption = "Column1"
            Me.columndescuentoFinanciero.Caption = "Column1"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewLayOutFacturasDTRow() As LayOutFacturasDTRow
            Return CType(Me.NewRow,LayOutFacturasDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LayOutFacturasDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LayOutFacturasDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.LayOutFacturasDTRowChangedEvent) Is Nothing) Then
                RaiseEvent LayOutFacturasDTRowChanged(Me, New LayOutFacturasDTRowChangeEvent(CType(e.Row,LayOutFacturasDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.LayOutFacturasDTRowChangingEvent) Is Nothing) Then
                RaiseEvent LayOutFacturasDTRowChanging(Me, New LayOutFacturasDTRowChangeEvent(CType(e.Row,LayOutFacturasDTRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
