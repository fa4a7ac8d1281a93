Option Strict Off
Option Explicit On

Partial Public Class ConfiguracionGeneralDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ConfiguracionFacturaElectronicaDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnrutaCertificado As Global.System.Data.DataColumn
        
        Private columncontraseñaCertificado As Global.System.Data.DataColumn
        
        Private columnrutaLlave As Global.System.Data.DataColumn
        
        Private columnnumeroAprobacion As Global.System.Data.DataColumn
        
        Private columnañoAprobacion As Global.System.Data.DataColumn
        
        Private columnfolioInicial As Global.System.Data.DataColumn
        
        Private columnfolioFinal As Global.System.Data.DataColumn
        
        Private columnconsecutivo As Global.System.Data.DataColumn
        
        Private columnserie As Global.System.Data.DataColumn
        
        Private columnrutaArchivosXMLyPDF As Global.System.Data.DataColumn
        
        Private columnimpresionEnTicket As Global.System.Data.DataColumn
        
        Private columntipoFacturacion As Global.System.Data.DataColumn
        
        Private columnwebServiceProveedor As Global.System.Data.DataColumn
        
        Private columnrutaCertificadoProveedor As Global.System.Data.DataColumn
        
        Private columnnumeroAprobacionCBB As Global.System.Data.DataColumn
        
        Private columnfechaAprobacionCBB As Global.System.Data.DataColumn
        
        Private columnimagenCBB As Global.System.Data.DataColumn
        
        Private columntipoPersona As Global.System.Data.DataColumn
        
        Private columnfacturaGlobal As Global.System.Data.DataColumn
        
        Private columnwebServiceCancelacionProveedor As Global.System.Data.DataColumn
        
        Private columnurlTimbradoPAX As Global.System.Data.DataColumn
        
        Private columnusuarioTimbradoPAX As Global.System.Data.DataColumn
        
        Private columncontrasenaTimbradoPAX As Global.System.Data.DataColumn
        
        Private columnurlCancelacionPAX As Global.System.Data.DataColumn
        
        Private columnusuarioCancelacionPAX As Global.System.Data.DataColumn
        
        Private columncontrasenaCancelacionPAX As Global.System.Data.DataColumn
        
        Public Event ConfiguracionFacturaElectronicaDTRowChanging As ConfiguracionFacturaElectronicaDTRowChangeEventHandler
        
        Public Event ConfiguracionFacturaElectronicaDTRowChanged As ConfiguracionFacturaElectronicaDTRowChangeEventHandler
        
        Public Event ConfiguracionFacturaElectronicaDTRowDeleting As ConfiguracionFacturaElectronicaDTRowChangeEventHandler
        
        Public Event ConfiguracionFacturaElectronicaDTRowDeleted As ConfiguracionFacturaElectronicaDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnrutaCertificado = New Global.System.Data.DataColumn("rutaCertificado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrutaCertificado)
            Me.columncontraseñaCertificado = New Global.System.Data.DataColumn("contraseñaCertificado", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncontraseñaCertificado)
            Me.columnrutaLlave = New Global.System.Data.DataColumn("rutaLlave", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrutaLlave)
            Me.columnnumeroAprobacion = New Global.System.Data.DataColumn("numeroAprobacion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnumeroAprobacion)
            Me.columnañoAprobacion = New Global.System.Data.DataColumn("añoAprobacion", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnañoAprobacion)
            Me.columnfolioInicial = New Global.System.Data.DataColumn("folioInicial", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioInicial)
            Me.columnfolioFinal = New Global.System.Data.DataColumn("folioFinal", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfolioFinal)
            Me.columnconsecutivo = New Global.System.Data.DataColumn("consecutivo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnconsecutivo)
            Me.columnserie = New Global.System.Data.DataColumn("serie", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnserie)
            Me.columnrutaArchivosXMLyPDF = New Global.System.Data.DataColumn("rutaArchivosXMLyPDF", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrutaArchivosXMLyPDF)
            Me.columnimpresionEnTicket = New Global.System.Data.DataColumn("impresionEnTicket", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimpresionEnTicket)
            Me.columntipoFacturacion = New Global.System.Data.DataColumn("tipoFacturacion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipoFacturacion)
            Me.columnwebServiceProveedor = New Global.System.Data.DataColumn("webServiceProveedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwebServiceProveedor)
            Me.columnrutaCertificadoProveedor = New Global.System.Data.DataColumn("rutaCertificadoProveedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrutaCertificadoProveedor)
            Me.columnnumeroAprobacionCBB = New Global.System.Data.DataColumn("numeroAprobacionCBB", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnumeroAprobacionCBB)
            Me.columnfechaAprobacionCBB = New Global.System.Data.DataColumn("fechaAprobacionCBB", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfechaAprobacionCBB)
            Me.columnimagenCBB = New Global.System.Data.DataColumn("imagenCBB", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimagenCBB)
            Me.columntipoPersona = New Global.System.Data.DataColumn("tipoPersona", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntipoPersona)
            Me.columnfacturaGlobal = New Global.System.Data.DataColumn("facturaGlobal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfacturaGlobal)
            Me.columnwebServiceCancelacionProveedor = New Global.System.Data.DataColumn("webServiceCancelacionProveedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnwebServiceCancelacionProveedor)
            Me.columnurlTimbradoPAX = New Global.System.Data.DataColumn("urlTimbradoPAX", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnurlTimbradoPAX)
            Me.columnusuarioTimbradoPAX = New Global.System.Data.DataColumn("usuarioTimbradoPAX", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnusuarioTimbradoPAX)
            Me.columncontrasenaTimbradoPAX = New Global.System.Data.DataColumn("contrasenaTimbradoPAX", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncontrasenaTimbradoPAX)
            Me.columnurlCancelacionPAX = New Global.System.Data.DataColumn("urlCancelacionPAX", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnurlCancelacionPAX)
            Me.columnusuarioCancelacionPAX = New Global.System.Data.DataColumn("usuarioCancelacionPAX", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnusuarioCancelacionPAX)
            Me.columncontrasenaCancelacionPAX = New Global.System.Data.DataColumn("contrasenaCancelacionPAX", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncontrasenaCancelacionPAX)
            Me.columnrutaCertificado.AllowDBNull = false
            Me.columnrutaCertificado.MaxLength = 300
            Me.columncontraseñaCertificado.AllowDBNull = false
            Me.columncontraseñaCertificado.MaxLength = 50
            Me.columnrutaLlave.AllowDBNull = false
            Me.columnrutaLlave.Caption = "nombreLlave"
            Me.columnrutaLlave.MaxLength = 300
            Me.columnnumeroAprobacion.AllowDBNull = false
            Me.columnnumeroAprobacion.MaxLength = 50
            Me.columnañoAprobacion.AllowDBNull = false
            Me.columnfolioInicial.AllowDBNull = false
            Me.columnfolioFinal.AllowDBNull = false
            Me.columnconsecutivo.AllowDBNull = false
            Me.columnserie.AllowDBNull = false
            Me.columnserie.MaxLength = 10
            Me.columnrutaArchivosXMLyPDF.AllowDBNull = false
            Me.columnrutaArchivosXMLyPDF.MaxLength = 200
            Me.columntipoFacturacion.Caption = "Column1"
            Me.columntipoFacturacion.MaxLength = 1
            Me.columnwebServiceProveedor.Caption = "Column1"
            Me.columnwebServiceProveedor.MaxLength = 300
            Me.columnrutaCertificadoProveedor.MaxLength = 300
            Me.columnnumeroAprobacionCBB.Caption = "Column1"
            Me.columnnumeroAprobacionCBB.MaxLength = 50
            Me.columnfechaAprobacionCBB.AllowDBNull = false
            Me.columnfechaAprobacionCBB.Caption = "Column1"
            Me.columnimagenCBB.Caption = "Column1"
            Me.columntipoPersona.Caption = "Column1"
            Me.columntipoPersona.MaxLength = 1
            Me.columnfacturaGlobal.MaxLength = 1
            Me.columnwebServiceCancelacionProveedor.MaxLength = 300
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewConfiguracionFacturaElectronicaDTRow() As ConfiguracionFacturaElectronicaDTRow
            Return CType(Me.NewRow,ConfiguracionFacturaElectronicaDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ConfiguracionFacturaElectronicaDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ConfiguracionFacturaElectronicaDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ConfiguracionFacturaElectronicaDTRowChanged(Me, New ConfiguracionFacturaElectronicaDTRowChangeEvent(CType(e.Row,ConfiguracionFacturaElectronicaDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ConfiguracionFacturaElectronicaDTRowChanging(Me, New ConfiguracionFacturaElectronicaDTRowChangeEvent(CType(e.Row,ConfiguracionFacturaElectronicaDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ConfiguracionFacturaElectronicaDTRowDeleted(Me, New ConfiguracionFacturaElectronicaDTRowChangeEvent(CType(e.Row,ConfiguracionFacturaElectronicaDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ConfiguracionFacturaElectronicaDTRowDeleting(Me, New ConfiguracionFacturaElectronicaDTRowChangeEvent(CType(e.Row,ConfiguracionFacturaElectronicaDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveConfiguracionFacturaElectronicaDTRow(ByVal row As ConfiguracionFacturaElectronicaDTRow)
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
            attribute2.FixedValue = "ConfiguracionFacturaElectronicaDTDataTable"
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
    Partial Public Class CatalogoGridDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columncodigoProveedor As Global.System.Data.DataColumn
        
        Private columndato As Global.System.Data.DataColumn
        
        Private columndel As Global.System.Data.DataColumn
        
        Private columnal As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "CatalogoGridDT"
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As CatalogoGridDTRow
            Get
                Return CType(Me.Rows(index),CatalogoGridDTRow)
            End Get
        End Property
        
        Public Event CatalogoGridDTRowChanging As CatalogoGridDTRowChangeEventHandler
        
        Public Event CatalogoGridDTRowChanged As CatalogoGridDTRowChangeEventHandler
        
        Public Event CatalogoGridDTRowDeleting As CatalogoGridDTRowChangeEventHandler
        
        Public Event CatalogoGridDTRowDeleted As CatalogoGridDTRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCatalogoGridDTRow(ByVal row As CatalogoGridDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCatalogoGridDTRow(ByVal codigoProveedor As Integer, ByVal dato As String, ByVal del As String, ByVal al As String) As CatalogoGridDTRow
            Dim rowCatalogoGridDTRow As CatalogoGridDTRow = CType(Me.NewRow,CatalogoGridDTRow)
            Dim columnValuesArray() As Object = New Object() {codigoProveedor, dato, del, al}
            rowCatalogoGridDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCatalogoGridDTRow)
            Return rowCatalogoGridDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CatalogoGridDTDataTable = CType(MyBase.Clone,CatalogoGridDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CatalogoGridDTDataTable()
        End Function
        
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
            Me.columncodigoProveedor.Caption = "Column1"
            Me.columndato.Caption = "Column1"
            Me.columndel.Caption = "Column1"
            Me.columndel.MaxLength = 3
            Me.columnal.MaxLength = 3
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewCatalogoGridDTRow() As CatalogoGridDTRow
            Return CType(Me.NewRow,CatalogoGridDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CatalogoGridDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CatalogoGridDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent CatalogoGridDTRowChanged(Me, New CatalogoGridDTRowChangeEvent(CType(e.Row,CatalogoGridDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent CatalogoGridDTRowChanging(Me, New CatalogoGridDTRowChangeEvent(CType(e.Row,CatalogoGridDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent CatalogoGridDTRowDeleted(Me, New CatalogoGridDTRowChangeEvent(CType(e.Row,CatalogoGridDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent CatalogoGridDTRowDeleting(Me, New CatalogoGridDTRowChangeEvent(CType(e.Row,CatalogoGridDTRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCatalogoGridDTRow(ByVal row As CatalogoGridDTRow)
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
            attribute2.FixedValue = "CatalogoGridDTDataTable"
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
    
End Class
