Partial Public Class ConfiguracionGeneralDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class BonificacionNCGridDTDataTable
        Inherits Global.System.Data.DataTable
        
        '''<summary>
        '''Inicializa miembros de la clase
        '''</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncodigoProveedor = MyBase.Columns("codigoProveedor")
            Me.columndato = MyBase.Columns("dato")
            Me.columndel = MyBase.Columns("del")
            Me.columnal = MyBase.Columns("al")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columncodigoProveedor = New Global.System.Data.DataColumn("codigoProveedor", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoProveedor)
            Me.columndato = New Global.System.Data.DataColumn("dato", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndato)
            Me.columndel = New Global.System.Data.DataColumn("del", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndel)
            Me.columnal = New Global.System.Data.DataColumn("al", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnal)
            Me.columndel.MaxLength = 3
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewBonificacionNCGridDTRow() As BonificacionNCGridDTRow
            Return CType(Me.NewRow,BonificacionNCGridDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BonificacionNCGridDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BonificacionNCGridDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent BonificacionNCGridDTRowChanged(Me, New BonificacionNCGridDTRowChangeEvent(CType(e.Row,BonificacionNCGridDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent BonificacionNCGridDTRowChanging(Me, New BonificacionNCGridDTRowChangeEvent(CType(e.Row,BonificacionNCGridDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent BonificacionNCGridDTRowDeleted(Me, New BonificacionNCGridDTRowChangeEvent(CType(e.Row,BonificacionNCGridDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent BonificacionNCGridDTRowDeleting(Me, New BonificacionNCGridDTRowChangeEvent(CType(e.Row,BonificacionNCGridDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveBonificacionNCGridDTRow(ByVal row As BonificacionNCGridDTRow)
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
            attribute2.FixedValue = "BonificacionNCGridDTDataTable"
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
    Public Class LayOutBonificacionNCDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columncodigoProveedor As Global.System.Data.DataColumn
        
        Private columnrutaArchivo As Global.System.Data.DataColumn
        
        Private columndirectorioFTP As Global.System.Data.DataColumn
        
        Private columnusuarioFTP As Global.System.Data.DataColumn
        
        Private columnpasswordFTP As Global.System.Data.DataColumn
        
        Private columncodigoRelacionado As Global.System.Data.DataColumn
        
        Private columndatos1 As Global.System.Data.DataColumn
        
        Private columnporcentajeBonificacion As Global.System.Data.DataColumn
        
        Private columndatos2 As Global.System.Data.DataColumn
        
        Private columngrupo As Global.System.Data.DataColumn
        
        Private columndatos3 As Global.System.Data.DataColumn
        
        Private columncodigoPrincipal As Global.System.Data.DataColumn
        
        Private columndatos4 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "LayOutBonificacionNCDT"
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
        Public ReadOnly Property codigoRelacionadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoRelacionado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property datos1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndatos1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property porcentajeBonificacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnporcentajeBonificacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property datos2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndatos2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property grupoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngrupo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property datos3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndatos3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoPrincipalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoPrincipal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property datos4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndatos4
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As LayOutBonificacionNCDTRow
            Get
                Return CType(Me.Rows(index),LayOutBonificacionNCDTRow)
            End Get
        End Property
        
        Public Event LayOutBonificacionNCDTRowChanging As LayOutBonificacionNCDTRowChangeEventHandler
        
        Public Event LayOutBonificacionNCDTRowChanged As LayOutBonificacionNCDTRowChangeEventHandler
        
        Public Event LayOutBonificacionNCDTRowDeleting As LayOutBonificacionNCDTRowChangeEventHandler
        
        Public Event LayOutBonificacionNCDTRowDeleted As LayOutBonificacionNCDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddLayOutBonificacionNCDTRow(ByVal row As LayOutBonificacionNCDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddLayOutBonificacionNCDTRow( _
                    ByVal codigoProveedor As Integer,  _
                    ByVal rutaArchivo As String,  _
                    ByVal directorioFTP As String,  _
                    ByVal usuarioFTP As String,  _
                    ByVal passwordFTP As String,  _
                    ByVal codigoRelacionado As String,  _
                    ByVal datos1 As String,  _
                    ByVal porcentajeBonificacion As String,  _
                    ByVal datos2 As String,  _
                    ByVal grupo As String,  _
                    ByVal datos3 As String,  _
                    ByVal codigoPrincipal As String,  _
                    ByVal datos4 As String) As LayOutBonificacionNCDTRow
            Dim rowLayOutBonificacionNCDTRow As LayOutBonificacionNCDTRow = CType(Me.NewRow,LayOutBonificacionNCDTRow)
            Dim columnValuesArray() As Object = New Object() {codigoProveedor, rutaArchivo, directorioFTP, usuarioFTP, passwordFTP, codigoRelacionado, datos1, porcentajeBonificacion, datos2, grupo, datos3, codigoPrincipal, datos4}
            rowLayOutBonificacionNCDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLayOutBonificacionNCDTRow)
            Return rowLayOutBonificacionNCDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LayOutBonificacionNCDTDataTable = CType(MyBase.Clone,LayOutBonificacionNCDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LayOutBonificacionNCDTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncodigoProveedor = MyBase.Columns("codigoProveedor")
            Me.columnrutaArchivo = MyBase.Columns("rutaArchivo")
            Me.columndirectorioFTP = MyBase.Columns("directorioFTP")
            Me.columnusuarioFTP = MyBase.Columns("usuarioFTP")
            Me.columnpasswordFTP = MyBase.Columns("passwordFTP")
            Me.columncodigoRelacionado = MyBase.Columns("codigoRelacionado")
            Me.columndatos1 = MyBase.Columns("datos1")
            Me.columnporcentajeBonificacion = MyBase.Columns("porcentajeBonificacion")
            Me.columndatos2 = MyBase.Columns("datos2")
            Me.columngrupo = MyBase.Columns("grupo")
            Me.columndatos3 = MyBase.Columns("datos3")
            Me.columncodigoPrincipal = MyBase.Columns("codigoPrincipal")
            Me.columndatos4 = MyBase.Columns("datos4")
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
            Me.columncodigoRelacionado = New Global.System.Data.DataColumn("codigoRelacionado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoRelacionado)
            Me.columndatos1 = New Global.System.Data.DataColumn("datos1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndatos1)
            Me.columnporcentajeBonificacion = New Global.System.Data.DataColumn("porcentajeBonificacion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnporcentajeBonificacion)
            Me.columndatos2 = New Global.System.Data.DataColumn("datos2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndatos2)
            Me.columngrupo = New Global.System.Data.DataColumn("grupo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngrupo)
            Me.columndatos3 = New Global.System.Data.DataColumn("datos3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndatos3)
            Me.columncodigoPrincipal = New Global.System.Data.DataColumn("codigoPrincipal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoPrincipal)
            Me.columndatos4 = New Global.System.Data.DataColumn("datos4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndatos4)
            Me.columncodigoProveedor.Caption = "Column1"
            Me.columnrutaArchivo.Caption = "Column1"
            Me.columndirectorioFTP.Caption = "Column1"
            Me.columnusuarioFTP.Caption = "Column1"
            Me.columnpasswordFTP.Caption = "Column1"
            Me.columncodigoRelacionado.Caption = "Column1"
            Me.columndatos1.Caption = "Column1"
            Me.columnporcentajeBonificacion.Caption = "Column1"
            Me.columndatos2.Caption = "Column1"
            Me.columngrupo.Caption = "Column1"
            Me.columncodigoPrincipal.Caption = "descuentoFinanciero"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewLayOutBonificacionNCDTRow() As LayOutBonificacionNCDTRow
            Return CType(Me.NewRow,LayOutBonificacionNCDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LayOutBonificacionNCDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LayOutBonificacionNCDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent LayOutBonificacionNCDTRowChanged(Me, New LayOutBonificacionNCDTRowChangeEvent(CType(e.Row,LayOutBonificacionNCDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent LayOutBonificacionNCDTRowChanging(Me, New LayOutBonificacionNCDTRowChangeEvent(CType(e.Row,LayOutBonificacionNCDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent LayOutBonificacionNCDTRowDeleted(Me, New LayOutBonificacionNCDTRowChangeEvent(CType(e.Row,LayOutBonificacionNCDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent LayOutBonificacionNCDTRowDeleting(Me, New LayOutBonificacionNCDTRowChangeEvent(CType(e.Row,LayOutBonificacionNCDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveLayOutBonificacionNCDTRow(ByVal row As LayOutBonificacionNCDTRow)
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
            attribute2.FixedValue = "LayOutBonificacionNCDTDataTable"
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
    Partial Public Class LayOutPedidosDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columncodigoProveedor As Global.System.Data.DataColumn
        
        Private columnrutaArchivo As Global.System.Data.DataColumn
        
        Private columndirectorioFTP As Global.System.Data.DataColumn
        
        Private columnusuarioFTP As Global.System.Data.DataColumn
        
        Private columnpasswordFTP As Global.System.Data.DataColumn
        
        Private columnnodo As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "LayOutPedidosDT"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
    End Class
    
End Class
