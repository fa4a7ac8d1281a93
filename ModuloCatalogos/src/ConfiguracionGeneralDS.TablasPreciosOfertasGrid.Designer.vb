Option Strict Off
Option Explicit On

Partial Public Class ConfiguracionGeneralDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LayOutPreciosOfertasDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property datos1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndatos1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoRelacionadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoRelacionado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property datos2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndatos2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property descripcionProductoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndescripcionProducto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property datos3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndatos3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property precioFarmaciaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprecioFarmacia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property datos4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndatos4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property descuentoOfertaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndescuentoOferta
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
        Public ReadOnly Property descuentoFinancieroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndescuentoFinanciero
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property datos8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndatos8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property antibioticoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnantibiotico
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property datos9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndatos9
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As LayOutPreciosOfertasDTRow
            Get
                Return CType(Me.Rows(index),LayOutPreciosOfertasDTRow)
            End Get
        End Property
        
        Public Event LayOutPreciosOfertasDTRowChanging As LayOutPreciosOfertasDTRowChangeEventHandler
        
        Public Event LayOutPreciosOfertasDTRowChanged As LayOutPreciosOfertasDTRowChangeEventHandler
        
        Public Event LayOutPreciosOfertasDTRowDeleting As LayOutPreciosOfertasDTRowChangeEventHandler
        
        Public Event LayOutPreciosOfertasDTRowDeleted As LayOutPreciosOfertasDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddLayOutPreciosOfertasDTRow(ByVal row As LayOutPreciosOfertasDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddLayOutPreciosOfertasDTRow( _
                    ByVal codigoProveedor As Integer,  _
                    ByVal rutaArchivo As String,  _
                    ByVal directorioFTP As String,  _
                    ByVal usuarioFTP As String,  _
                    ByVal passwordFTP As String,  _
                    ByVal diasVigenciaOfertas As Integer,  _
                    ByVal zonaProveedor As String,  _
                    ByVal datos1 As String,  _
                    ByVal codigoRelacionado As String,  _
                    ByVal datos2 As String,  _
                    ByVal descripcionProducto As String,  _
                    ByVal datos3 As String,  _
                    ByVal precioFarmacia As String,  _
                    ByVal datos4 As String,  _
                    ByVal descuentoOferta As String,  _
                    ByVal datos5 As String,  _
                    ByVal piezasConCargo As String,  _
                    ByVal datos6 As String,  _
                    ByVal piezasSinCargo As String,  _
                    ByVal datos7 As String,  _
                    ByVal descuentoFinanciero As String,  _
                    ByVal datos8 As String,  _
                    ByVal antibiotico As String,  _
                    ByVal datos9 As String) As LayOutPreciosOfertasDTRow
            Dim rowLayOutPreciosOfertasDTRow As LayOutPreciosOfertasDTRow = CType(Me.NewRow,LayOutPreciosOfertasDTRow)
            Dim columnValuesArray() As Object = New Object() {codigoProveedor, rutaArchivo, directorioFTP, usuarioFTP, passwordFTP, diasVigenciaOfertas, zonaProveedor, datos1, codigoRelacionado, datos2, descripcionProducto, datos3, precioFarmacia, datos4, descuentoOferta, datos5, piezasConCargo, datos6, piezasSinCargo, datos7, descuentoFinanciero, datos8, antibiotico, datos9}
            rowLayOutPreciosOfertasDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLayOutPreciosOfertasDTRow)
            Return rowLayOutPreciosOfertasDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LayOutPreciosOfertasDTDataTable = CType(MyBase.Clone,LayOutPreciosOfertasDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LayOutPreciosOfertasDTDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncodigoProveedor = MyBase.Columns("codigoProveedor")
            Me.columnrutaArchivo = MyBase.Columns("rutaArchivo")
            Me.columndirectorioFTP = MyBase.Columns("directorioFTP")
            Me.columnusuarioFTP = MyBase.Columns("usuarioFTP")
            Me.columnpasswordFTP = MyBase.Columns("passwordFTP")
            Me.columndiasVigenciaOfertas = MyBase.Columns("diasVigenciaOfertas")
            Me.columnzonaProveedor = MyBase.Columns("zonaProveedor")
            Me.columndatos1 = MyBase.Columns("datos1")
            Me.columncodigoRelacionado = MyBase.Columns("codigoRelacionado")
            Me.columndatos2 = MyBase.Columns("datos2")
            Me.columndescripcionProducto = MyBase.Columns("descripcionProducto")
            Me.columndatos3 = MyBase.Columns("datos3")
            Me.columnprecioFarmacia = MyBase.Columns("precioFarmacia")
            Me.columndatos4 = MyBase.Columns("datos4")
            Me.columndescuentoOferta = MyBase.Columns("descuentoOferta")
            Me.columndatos5 = MyBase.Columns("datos5")
            Me.columnpiezasConCargo = MyBase.Columns("piezasConCargo")
            Me.columndatos6 = MyBase.Columns("datos6")
            Me.columnpiezasSinCargo = MyBase.Columns("piezasSinCargo")
            Me.columndatos7 = MyBase.Columns("datos7")
            Me.columndescuentoFinanciero = MyBase.Columns("descuentoFinanciero")
            Me.columndatos8 = MyBase.Columns("datos8")
            Me.columnantibiotico = MyBase.Columns("antibiotico")
            Me.columndatos9 = MyBase.Columns("datos9")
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
            Me.columndiasVigenciaOfertas = New Global.System.Data.DataColumn("diasVigenciaOfertas", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndiasVigenciaOfertas)
            Me.columnzonaProveedor = New Global.System.Data.DataColumn("zonaProveedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnzonaProveedor)
            Me.columndatos1 = New Global.System.Data.DataColumn("datos1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndatos1)
            Me.columncodigoRelacionado = New Global.System.Data.DataColumn("codigoRelacionado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoRelacionado)
            Me.columndatos2 = New Global.System.Data.DataColumn("datos2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndatos2)
            Me.columndescripcionProducto = New Global.System.Data.DataColumn("descripcionProducto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcionProducto)
            Me.columndatos3 = New Global.System.Data.DataColumn("datos3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndatos3)
            Me.columnprecioFarmacia = New Global.System.Data.DataColumn("precioFarmacia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprecioFarmacia)
            Me.columndatos4 = New Global.System.Data.DataColumn("datos4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndatos4)
            Me.columndescuentoOferta = New Global.System.Data.DataColumn("descuentoOferta", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescuentoOferta)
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
            Me.columndescuentoFinanciero = New Global.System.Data.DataColumn("descuentoFinanciero", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescuentoFinanciero)
            Me.columndatos8 = New Global.System.Data.DataColumn("datos8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndatos8)
            Me.columnantibiotico = New Global.System.Data.DataColumn("antibiotico", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnantibiotico)
            Me.columndatos9 = New Global.System.Data.DataColumn("datos9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndatos9)
            Me.columncodigoProveedor.Caption = "Column1"
            Me.columnrutaArchivo.Caption = "Column1"
            Me.columndirectorioFTP.Caption = "Column1"
            Me.columnusuarioFTP.Caption = "Column1"
            Me.columnpasswordFTP.Caption = "Column1"
            Me.columnzonaProveedor.Caption = "Column1"
            Me.columndatos1.Caption = "Column1"
            Me.columncodigoRelacionado.Caption = "Column1"
            Me.columndatos2.Caption = "Column1"
            Me.columndescripcionProducto.Caption = "Column1"
            Me.columndatos3.Caption = "Column1"
            Me.columnprecioFarmacia.Caption = "Column1"
            Me.columndatos4.Caption = "Column1"
            Me.columndescuentoOferta.Caption = "Column1"
            Me.columndatos5.Caption = "Column1"
            Me.columnpiezasConCargo.Caption = "Column1"
            Me.columndatos6.Caption = "Column1"
            Me.columnpiezasSinCargo.Caption = "Column1"
            Me.columndatos7.Caption = "Column1"
            Me.columndescuentoFinanciero.Caption = "Column1"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewLayOutPreciosOfertasDTRow() As LayOutPreciosOfertasDTRow
            Return CType(Me.NewRow,LayOutPreciosOfertasDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LayOutPreciosOfertasDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LayOutPreciosOfertasDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.LayOutPreciosOfertasDTRowChangedEvent) Is Nothing) Then
                RaiseEvent LayOutPreciosOfertasDTRowChanged(Me, New LayOutPreciosOfertasDTRowChangeEvent(CType(e.Row,LayOutPreciosOfertasDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.LayOutPreciosOfertasDTRowChangingEvent) Is Nothing) Then
                RaiseEvent LayOutPreciosOfertasDTRowChanging(Me, New LayOutPreciosOfertasDTRowChangeEvent(CType(e.Row,LayOutPreciosOfertasDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.LayOutPreciosOfertasDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent LayOutPreciosOfertasDTRowDeleted(Me, New LayOutPreciosOfertasDTRowChangeEvent(CType(e.Row,LayOutPreciosOfertasDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.LayOutPreciosOfertasDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent LayOutPreciosOfertasDTRowDeleting(Me, New LayOutPreciosOfertasDTRowChangeEvent(CType(e.Row,LayOutPreciosOfertasDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveLayOutPreciosOfertasDTRow(ByVal row As LayOutPreciosOfertasDTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ConfiguracionGeneralDS = New ConfiguracionGeneralDS()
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
            attribute2.FixedValue = "LayOutPreciosOfertasDTDataTable"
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
    Partial Public Class PreciosOfertasGridDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columncodigoProveedor3 As Global.System.Data.DataColumn
        
        Private columndato As Global.System.Data.DataColumn
        
        Private columndel As Global.System.Data.DataColumn
        
        Private columnal As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "PreciosOfertasGridDT"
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
        Public ReadOnly Property codigoProveedor3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoProveedor3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property datoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property delColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property alColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnal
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As PreciosOfertasGridDTRow
            Get
                Return CType(Me.Rows(index),PreciosOfertasGridDTRow)
            End Get
        End Property
        
        Public Event PreciosOfertasGridDTRowChanging As PreciosOfertasGridDTRowChangeEventHandler
        
        Public Event PreciosOfertasGridDTRowChanged As PreciosOfertasGridDTRowChangeEventHandler
        
        Public Event PreciosOfertasGridDTRowDeleting As PreciosOfertasGridDTRowChangeEventHandler
        
        Public Event PreciosOfertasGridDTRowDeleted As PreciosOfertasGridDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddPreciosOfertasGridDTRow(ByVal row As PreciosOfertasGridDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddPreciosOfertasGridDTRow(ByVal codigoProveedor3 As Integer, ByVal dato As String, ByVal del As String, ByVal al As String) As PreciosOfertasGridDTRow
            Dim rowPreciosOfertasGridDTRow As PreciosOfertasGridDTRow = CType(Me.NewRow,PreciosOfertasGridDTRow)
            Dim columnValuesArray() As Object = New Object() {codigoProveedor3, dato, del, al}
            rowPreciosOfertasGridDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPreciosOfertasGridDTRow)
            Return rowPreciosOfertasGridDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PreciosOfertasGridDTDataTable = CType(MyBase.Clone,PreciosOfertasGridDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PreciosOfertasGridDTDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncodigoProveedor3 = MyBase.Columns("codigoProveedor3")
            Me.columndato = MyBase.Columns("dato")
            Me.columndel = MyBase.Columns("del")
            Me.columnal = MyBase.Columns("al")
        End Sub
        
    End Class
    
End Class
