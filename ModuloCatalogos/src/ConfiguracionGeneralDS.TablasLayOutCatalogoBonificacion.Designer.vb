Option Strict Off
Option Explicit On

Partial Public Class ConfiguracionGeneralDS
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class LayOutCatalogoDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columncodigoProveedor As Global.System.Data.DataColumn
        
        Private columnrutaArchivo As Global.System.Data.DataColumn
        
        Private columndirectorioFTP As Global.System.Data.DataColumn
        
        Private columnusuarioFTP As Global.System.Data.DataColumn
        
        Private columnpasswordFTP As Global.System.Data.DataColumn
        
        Private columncodigoRelacionado As Global.System.Data.DataColumn
        
        Private columndatos1 As Global.System.Data.DataColumn
        
        Private columndescripcionProducto As Global.System.Data.DataColumn
        
        Private columndatos2 As Global.System.Data.DataColumn
        
        Private columnaplicaIVA As Global.System.Data.DataColumn
        
        Private columndatos3 As Global.System.Data.DataColumn
        
        Private columnprecioFarmacia As Global.System.Data.DataColumn
        
        Private columndatos4 As Global.System.Data.DataColumn
        
        Private columnprecioPublico As Global.System.Data.DataColumn
        
        Private columndatos5 As Global.System.Data.DataColumn
        
        Private columnseguimiento As Global.System.Data.DataColumn
        
        Private columndatos6 As Global.System.Data.DataColumn
        
        Private columncaducidad As Global.System.Data.DataColumn
        
        Private columndatos7 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "LayOutCatalogoDT"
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
        Public ReadOnly Property descripcionProductoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndescripcionProducto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property datos2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndatos2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property aplicaIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaplicaIVA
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
        Public ReadOnly Property precioPublicoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprecioPublico
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property datos5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndatos5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property seguimientoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnseguimiento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property datos6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndatos6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property caducidadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncaducidad
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property datos7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columndatos7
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As LayOutCatalogoDTRow
            Get
                Return CType(Me.Rows(index),LayOutCatalogoDTRow)
            End Get
        End Property
        
        Public Event LayOutCatalogoDTRowChanging As LayOutCatalogoDTRowChangeEventHandler
        
        Public Event LayOutCatalogoDTRowChanged As LayOutCatalogoDTRowChangeEventHandler
        
        Public Event LayOutCatalogoDTRowDeleting As LayOutCatalogoDTRowChangeEventHandler
        
        Public Event LayOutCatalogoDTRowDeleted As LayOutCatalogoDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddLayOutCatalogoDTRow(ByVal row As LayOutCatalogoDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddLayOutCatalogoDTRow( _
                    ByVal codigoProveedor As Integer,  _
                    ByVal rutaArchivo As String,  _
                    ByVal directorioFTP As String,  _
                    ByVal usuarioFTP As String,  _
                    ByVal passwordFTP As String,  _
                    ByVal codigoRelacionado As String,  _
                    ByVal datos1 As String,  _
                    ByVal descripcionProducto As String,  _
                    ByVal datos2 As String,  _
                    ByVal aplicaIVA As String,  _
                    ByVal datos3 As String,  _
                    ByVal precioFarmacia As String,  _
                    ByVal datos4 As String,  _
                    ByVal precioPublico As String,  _
                    ByVal datos5 As String,  _
                    ByVal seguimiento As String,  _
                    ByVal datos6 As String,  _
                    ByVal caducidad As String,  _
                    ByVal datos7 As String) As LayOutCatalogoDTRow
            Dim rowLayOutCatalogoDTRow As LayOutCatalogoDTRow = CType(Me.NewRow,LayOutCatalogoDTRow)
            Dim columnValuesArray() As Object = New Object() {codigoProveedor, rutaArchivo, directorioFTP, usuarioFTP, passwordFTP, codigoRelacionado, datos1, descripcionProducto, datos2, aplicaIVA, datos3, precioFarmacia, datos4, precioPublico, datos5, seguimiento, datos6, caducidad, datos7}
            rowLayOutCatalogoDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLayOutCatalogoDTRow)
            Return rowLayOutCatalogoDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LayOutCatalogoDTDataTable = CType(MyBase.Clone,LayOutCatalogoDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LayOutCatalogoDTDataTable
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
            Me.columndescripcionProducto = MyBase.Columns("descripcionProducto")
            Me.columndatos2 = MyBase.Columns("datos2")
            Me.columnaplicaIVA = MyBase.Columns("aplicaIVA")
            Me.columndatos3 = MyBase.Columns("datos3")
            Me.columnprecioFarmacia = MyBase.Columns("precioFarmacia")
            Me.columndatos4 = MyBase.Columns("datos4")
            Me.columnprecioPublico = MyBase.Columns("precioPublico")
            Me.columndatos5 = MyBase.Columns("datos5")
            Me.columnseguimiento = MyBase.Columns("seguimiento")
            Me.columndatos6 = MyBase.Columns("datos6")
            Me.columncaducidad = MyBase.Columns("caducidad")
            Me.columndatos7 = MyBase.Columns("datos7")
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
            Me.columndescripcionProducto = New Global.System.Data.DataColumn("descripcionProducto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcionProducto)
            Me.columndatos2 = New Global.System.Data.DataColumn("datos2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndatos2)
            Me.columnaplicaIVA = New Global.System.Data.DataColumn("aplicaIVA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnaplicaIVA)
            Me.columndatos3 = New Global.System.Data.DataColumn("datos3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndatos3)
            Me.columnprecioFarmacia = New Global.System.Data.DataColumn("precioFarmacia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprecioFarmacia)
            Me.columndatos4 = New Global.System.Data.DataColumn("datos4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndatos4)
            Me.columnprecioPublico = New Global.System.Data.DataColumn("precioPublico", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprecioPublico)
            Me.columndatos5 = New Global.System.Data.DataColumn("datos5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndatos5)
            Me.columnseguimiento = New Global.System.Data.DataColumn("seguimiento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnseguimiento)
            Me.columndatos6 = New Global.System.Data.DataColumn("datos6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndatos6)
            Me.columncaducidad = New Global.System.Data.DataColumn("caducidad", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncaducidad)
            Me.columndatos7 = New Global.System.Data.DataColumn("datos7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndatos7)
            Me.columncodigoProveedor.Caption = "Column1"
            Me.columnrutaArchivo.Caption = "Column1"
            Me.columndirectorioFTP.Caption = "Column1"
            Me.columnusuarioFTP.Caption = "Column1"
            Me.columnpasswordFTP.Caption = "Column1"
            Me.columncodigoRelacionado.Caption = "Column1"
            Me.columndatos1.Caption = "Column1"
            Me.columndescripcionProducto.Caption = "Column1"
            Me.columndatos2.Caption = "Column1"
            Me.columnaplicaIVA.Caption = "Column1"
            Me.columnprecioFarmacia.Caption = "descuentoFinanciero"
            Me.columnprecioPublico.Caption = "Column1"
            Me.columncaducidad.Caption = "Column1"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewLayOutCatalogoDTRow() As LayOutCatalogoDTRow
            Return CType(Me.NewRow,LayOutCatalogoDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LayOutCatalogoDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LayOutCatalogoDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.LayOutCatalogoDTRowChangedEvent) Is Nothing) Then
                RaiseEvent LayOutCatalogoDTRowChanged(Me, New LayOutCatalogoDTRowChangeEvent(CType(e.Row,LayOutCatalogoDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.LayOutCatalogoDTRowChangingEvent) Is Nothing) Then
                RaiseEvent LayOutCatalogoDTRowChanging(Me, New LayOutCatalogoDTRowChangeEvent(CType(e.Row,LayOutCatalogoDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.LayOutCatalogoDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent LayOutCatalogoDTRowDeleted(Me, New LayOutCatalogoDTRowChangeEvent(CType(e.Row,LayOutCatalogoDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.LayOutCatalogoDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent LayOutCatalogoDTRowDeleting(Me, New LayOutCatalogoDTRowChangeEvent(CType(e.Row,LayOutCatalogoDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveLayOutCatalogoDTRow(ByVal row As LayOutCatalogoDTRow)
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
            attribute2.FixedValue = "LayOutCatalogoDTDataTable"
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
    Partial Public Class BonificacionNCGridDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columncodigoProveedor As Global.System.Data.DataColumn
        
        Private columndato As Global.System.Data.DataColumn
        
        Private columndel As Global.System.Data.DataColumn
        
        Private columnal As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "BonificacionNCGridDT"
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As BonificacionNCGridDTRow
            Get
                Return CType(Me.Rows(index),BonificacionNCGridDTRow)
            End Get
        End Property
        
        Public Event BonificacionNCGridDTRowChanging As BonificacionNCGridDTRowChangeEventHandler
        
        Public Event BonificacionNCGridDTRowChanged As BonificacionNCGridDTRowChangeEventHandler
        
        Public Event BonificacionNCGridDTRowDeleting As BonificacionNCGridDTRowChangeEventHandler
        
        Public Event BonificacionNCGridDTRowDeleted As BonificacionNCGridDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddBonificacionNCGridDTRow(ByVal row As BonificacionNCGridDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddBonificacionNCGridDTRow(ByVal codigoProveedor As Integer, ByVal dato As String, ByVal del As String, ByVal al As String) As BonificacionNCGridDTRow
            Dim rowBonificacionNCGridDTRow As BonificacionNCGridDTRow = CType(Me.NewRow,BonificacionNCGridDTRow)
            Dim columnValuesArray() As Object = New Object() {codigoProveedor, dato, del, al}
            rowBonificacionNCGridDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowBonificacionNCGridDTRow)
            Return rowBonificacionNCGridDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As BonificacionNCGridDTDataTable = CType(MyBase.Clone,BonificacionNCGridDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BonificacionNCGridDTDataTable
        End Function
        
    End Class
    
End Class
