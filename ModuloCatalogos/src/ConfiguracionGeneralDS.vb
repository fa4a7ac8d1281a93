' Defines a typed DataSet whose nested tables give strongly typed access to rows, columns and row
' events. LayOutProveedoresDTDataTable makes every row it builds a LayOutProveedoresDTRow, passes
' each base row event on as a typed event, and supplies an XML schema type that adds the dataset
' schema to a schema set at most once per equal copy. ConfiguracionFacturaElectronicaDTDataTable
' holds one field per column, and InitVars fills those fields by looking up columns by name.
' InitVars therefore has to run after the columns exist, as after deserialization or Clone, or the
' column properties return Nothing.
Option Strict Off
Option Explicit On

Partial Public Class ConfiguracionGeneralDS
    Inherits Global.System.Data.DataSet

    Partial Public Class LayOutProveedoresDTDataTable
        Inherits Global.System.Data.DataTable

        ''' <summary>
        ''' NewRow creates the row through NewRowFromBuilder below, so the cast always succeeds. The
        ''' row is detached and stays out of Rows until the caller adds it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewLayOutProveedoresDTRow() As LayOutProveedoresDTRow
            Return CType(Me.NewRow, LayOutProveedoresDTRow)
        End Function

        ''' <summary>
        ''' DataTable calls this whenever it builds a row, for example on NewRow, on load or on
        ''' merge, so each row of this table is of the typed row class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LayOutProveedoresDTRow(builder)
        End Function

        ''' <summary>
        ''' Reports the typed row class to the base table, and it must name the same class that
        ''' NewRowFromBuilder creates.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LayOutProveedoresDTRow)
        End Function

        ''' <summary>
        ''' The base handler runs first so the standard RowChanged event and its bookkeeping finish
        ''' before the typed event reports the same row and action.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            ' The hidden Event field is the delegate that Visual Basic keeps for the event. It is
            ' Nothing while no handler is attached, and then no event argument object is created.
            If (Not (Me.LayOutProveedoresDTRowChangedEvent) Is Nothing) Then
                RaiseEvent LayOutProveedoresDTRowChanged(Me, New LayOutProveedoresDTRowChangeEvent(CType(e.Row, LayOutProveedoresDTRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Fires before the change is committed, and an exception from a handler of the typed event
        ''' propagates out of the edit that caused it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.LayOutProveedoresDTRowChangingEvent) Is Nothing) Then
                RaiseEvent LayOutProveedoresDTRowChanging(Me, New LayOutProveedoresDTRowChangeEvent(CType(e.Row, LayOutProveedoresDTRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' By this point the row is marked deleted, so a handler that reads its current values gets
        ''' DeletedRowInaccessibleException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.LayOutProveedoresDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent LayOutProveedoresDTRowDeleted(Me, New LayOutProveedoresDTRowChangeEvent(CType(e.Row, LayOutProveedoresDTRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Runs before the deletion takes effect, so handlers can still read the row's values here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.LayOutProveedoresDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent LayOutProveedoresDTRowDeleting(Me, New LayOutProveedoresDTRowChangeEvent(CType(e.Row, LayOutProveedoresDTRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Rows.Remove detaches the row at once instead of marking it deleted as Delete does, so no
        ''' pending deletion remains for a later adapter update.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveLayOutProveedoresDTRow(ByVal row As LayOutProveedoresDTRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Builds the XML schema type for this table: a sequence of two lax wildcards and two fixed
        ''' attributes. It also makes sure the schema of a fresh ConfiguracionGeneralDS is present
        ''' in xs, and adds it only when no byte-equal schema with the same target namespace is
        ''' already there.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ConfiguracionGeneralDS = New ConfiguracionGeneralDS()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' The first wildcard allows zero or more elements from the XML Schema namespace, so an
            ' inline schema may or may not come before the data.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            ' Lax validates wildcard content only when a matching schema is known and accepts it
            ' otherwise.
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            ' MaxOccurs is left at its default of 1, so together with MinOccurs 1 this requires
            ' exactly one diffgram element.
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            ' The fixed namespace and table type name attributes let a reader of the XML tell
            ' which dataset and table the content belongs to.
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "LayOutProveedoresDTDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' Taken from a new, empty dataset instance, so the schema depends only on the
            ' dataset's definition, not on any data.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' If xs already holds schemas for this target namespace, each one is compared with the
            ' dataset schema before anything is added.
            If xs.Contains(dsSchema.TargetNamespace) Then
                ' s1 holds the serialized dataset schema once, and s2 is reused for each candidate
                ' schema in turn.
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        ' Truncates s2 so bytes from the previous candidate cannot mix with the
                        ' current one.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' A length mismatch rules out a candidate without reading bytes, for
                        ' example when s1 is 1200 bytes and a candidate is 1180.
                        If (s1.Length = s2.Length) Then
                            ' Both streams were just written and stand at their ends, so they are
                            ' rewound before the byte comparison.
                            s1.Position = 0
                            s2.Position = 0

                            ' Reads both streams in step and stops at the first byte pair that
                            ' differs or when s1 runs out. For two 3-byte streams that differ at
                            ' index 1, the loop stops with s1.Position at 2, not 3, so that
                            ' candidate is not treated as equal.
                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            ' A match returns the type without adding anything, so xs never gets a
                            ' second copy of a schema counted as equal.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    ' Runs on the early return as well as on an exception, so both memory streams
                    ' are always closed.
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            ' Reached when the namespace was absent or no candidate matched, and adds the dataset
            ' schema so the table type can be resolved against it.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class ConfiguracionFacturaElectronicaDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        ''' <summary>
        ''' Sets TableName first, then runs InitClass between BeginInit and EndInit so the table
        ''' stays in initialization mode while its columns are set up.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "ConfiguracionFacturaElectronicaDT"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Copies CaseSensitive, Locale and Namespace only when the source table overrides its
        ''' dataset's value, so otherwise they are inherited from the dataset this table joins.
        ''' Prefix and MinimumCapacity are always copied. table.DataSet must not be Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their string form rather than by reference, so two separate
            ' culture objects with the same name count as equal.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        ''' <summary>
        ''' The base constructor restores columns and rows from the serialized data, and InitVars
        ''' then binds the typed column fields to those restored columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        ''' <summary>
        ''' Each column property returns a field filled by InitVars, so it returns Nothing until
        ''' InitVars has run on this instance.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property rutaCertificadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrutaCertificado
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property contraseñaCertificadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncontraseñaCertificado
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property rutaLlaveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrutaLlave
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property numeroAprobacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnumeroAprobacion
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property añoAprobacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnañoAprobacion
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property folioInicialColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfolioInicial
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property folioFinalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfolioFinal
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property consecutivoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnconsecutivo
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property serieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnserie
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property rutaArchivosXMLyPDFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrutaArchivosXMLyPDF
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property impresionEnTicketColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimpresionEnTicket
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property tipoFacturacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipoFacturacion
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property webServiceProveedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnwebServiceProveedor
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property rutaCertificadoProveedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrutaCertificadoProveedor
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property numeroAprobacionCBBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnumeroAprobacionCBB
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property fechaAprobacionCBBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfechaAprobacionCBB
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property imagenCBBColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimagenCBB
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property tipoPersonaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntipoPersona
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property facturaGlobalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfacturaGlobal
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property webServiceCancelacionProveedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnwebServiceCancelacionProveedor
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property urlTimbradoPAXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnurlTimbradoPAX
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property usuarioTimbradoPAXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnusuarioTimbradoPAX
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property contrasenaTimbradoPAXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncontrasenaTimbradoPAX
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property urlCancelacionPAXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnurlCancelacionPAX
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property usuarioCancelacionPAXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnusuarioCancelacionPAX
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property contrasenaCancelacionPAXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncontrasenaCancelacionPAX
            End Get
        End Property

        ''' <summary>
        ''' Always equal to Rows.Count, and Browsable(False) hides it from designer property grids.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Default property, so table(i) returns the i-th row as a typed row. An index outside 0 to
        ''' Count - 1 throws from Rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Default Public ReadOnly Property Item(ByVal index As Integer) As ConfiguracionFacturaElectronicaDTRow
            Get
                Return CType(Me.Rows(index), ConfiguracionFacturaElectronicaDTRow)
            End Get
        End Property

        ''' <summary>
        ''' Adds a row created by this table. A row that already belongs to a table cannot be added
        ''' and makes Rows.Add throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddConfiguracionFacturaElectronicaDTRow(ByVal row As ConfiguracionFacturaElectronicaDTRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Creates, fills and adds a row in one call from 26 values, one per column, and returns
        ''' the row now attached to the table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddConfiguracionFacturaElectronicaDTRow(ByVal rutaCertificado As String, ByVal contraseñaCertificado As String, ByVal rutaLlave As String, ByVal numeroAprobacion As String, ByVal añoAprobacion As Integer, ByVal folioInicial As Integer, ByVal folioFinal As Integer, ByVal consecutivo As Integer, ByVal serie As String, ByVal rutaArchivosXMLyPDF As String, ByVal impresionEnTicket As Boolean, ByVal tipoFacturacion As String, ByVal webServiceProveedor As String, ByVal rutaCertificadoProveedor As String, ByVal numeroAprobacionCBB As String, ByVal fechaAprobacionCBB As Date, ByVal imagenCBB() As Byte, ByVal tipoPersona As String, ByVal facturaGlobal As String, ByVal webServiceCancelacionProveedor As String, ByVal urlTimbradoPAX As String, ByVal usuarioTimbradoPAX As String, ByVal contrasenaTimbradoPAX As String, ByVal urlCancelacionPAX As String, ByVal usuarioCancelacionPAX As String, ByVal contrasenaCancelacionPAX As String) As ConfiguracionFacturaElectronicaDTRow
            Dim rowConfiguracionFacturaElectronicaDTRow As ConfiguracionFacturaElectronicaDTRow = CType(Me.NewRow, ConfiguracionFacturaElectronicaDTRow)
            ' ItemArray assigns by position, so element 0 goes to the first column. This array
            ' must follow the table's column order, or values land in the wrong columns or fail
            ' conversion.
            Dim columnValuesArray() As Object = New Object() {rutaCertificado, contraseñaCertificado, rutaLlave, numeroAprobacion, añoAprobacion, folioInicial, folioFinal, consecutivo, serie, rutaArchivosXMLyPDF, impresionEnTicket, tipoFacturacion, webServiceProveedor, rutaCertificadoProveedor, numeroAprobacionCBB, fechaAprobacionCBB, imagenCBB, tipoPersona, facturaGlobal, webServiceCancelacionProveedor, urlTimbradoPAX, usuarioTimbradoPAX, contrasenaTimbradoPAX, urlCancelacionPAX, usuarioCancelacionPAX, contrasenaCancelacionPAX}
            ' Each value is converted to its column's type here, and a value that cannot convert
            ' throws before the row is added to the table.
            rowConfiguracionFacturaElectronicaDTRow.ItemArray = columnValuesArray
            ' Adding raises the change events and checks constraints, and if it throws, the row
            ' stays detached.
            Me.Rows.Add(rowConfiguracionFacturaElectronicaDTRow)
            Return rowConfiguracionFacturaElectronicaDTRow
        End Function

        ''' <summary>
        ''' Lets For Each run over the table itself, and each item returned is a DataRow from Rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone copies the schema into an instance obtained from CreateInstance,
            ' which is why the cast to this class succeeds.
            Dim cln As ConfiguracionFacturaElectronicaDTDataTable = CType(MyBase.Clone, ConfiguracionFacturaElectronicaDTDataTable)
            ' Re-reads every column field by name from the clone's Columns, so the clone's
            ' properties refer to its own columns and not to this table's.
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' The base table calls this when it needs a new empty table, as in Clone, so copies keep
        ''' the typed class.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ConfiguracionFacturaElectronicaDTDataTable()
        End Function

        ''' <summary>
        ''' Each lookup goes by exact column name, including the ñ characters, and
        ''' DataColumnCollection returns Nothing for a missing name, so a renamed column leaves its
        ''' field Nothing.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnrutaCertificado = MyBase.Columns("rutaCertificado")
            Me.columncontraseñaCertificado = MyBase.Columns("contraseñaCertificado")
            Me.columnrutaLlave = MyBase.Columns("rutaLlave")
            Me.columnnumeroAprobacion = MyBase.Columns("numeroAprobacion")
            Me.columnañoAprobacion = MyBase.Columns("añoAprobacion")
            Me.columnfolioInicial = MyBase.Columns("folioInicial")
            Me.columnfolioFinal = MyBase.Columns("folioFinal")
            Me.columnconsecutivo = MyBase.Columns("consecutivo")
            Me.columnserie = MyBase.Columns("serie")
            Me.columnrutaArchivosXMLyPDF = MyBase.Columns("rutaArchivosXMLyPDF")
            Me.columnimpresionEnTicket = MyBase.Columns("impresionEnTicket")
            Me.columntipoFacturacion = MyBase.Columns("tipoFacturacion")
            Me.columnwebServiceProveedor = MyBase.Columns("webServiceProveedor")
            Me.columnrutaCertificadoProveedor = MyBase.Columns("rutaCertificadoProveedor")
            Me.columnnumeroAprobacionCBB = MyBase.Columns("numeroAprobacionCBB")
            Me.columnfechaAprobacionCBB = MyBase.Columns("fechaAprobacionCBB")
            Me.columnimagenCBB = MyBase.Columns("imagenCBB")
            Me.columntipoPersona = MyBase.Columns("tipoPersona")
            Me.columnfacturaGlobal = MyBase.Columns("facturaGlobal")
            Me.columnwebServiceCancelacionProveedor = MyBase.Columns("webServiceCancelacionProveedor")
            Me.columnurlTimbradoPAX = MyBase.Columns("urlTimbradoPAX")
            Me.columnusuarioTimbradoPAX = MyBase.Columns("usuarioTimbradoPAX")
            Me.columncontrasenaTimbradoPAX = MyBase.Columns("contrasenaTimbradoPAX")
            Me.columnurlCancelacionPAX = MyBase.Columns("urlCancelacionPAX")
            Me.columnusuarioCancelacionPAX = MyBase.Columns("usuarioCancelacionPAX")
            Me.columncontrasenaCancelacionPAX = MyBase.Columns("contrasenaCancelacionPAX")
        End Sub

    End Class

End Class
