Partial Public Class ClientesDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class consultaSaldoClientesDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As ClientesDS = New ClientesDS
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
            attribute2.FixedValue = "consultaSaldoClientesDTDataTable"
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
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ClientesDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableClientesDT As ClientesDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableClientesDT = CType(Me.Table,ClientesDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoCliente() As Integer
            Get
                Return CType(Me(Me.tableClientesDT.codigoClienteColumn),Integer)
            End Get
            Set
                Me(Me.tableClientesDT.codigoClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nombreCliente() As String
            Get
                Return CType(Me(Me.tableClientesDT.nombreClienteColumn),String)
            End Get
            Set
                Me(Me.tableClientesDT.nombreClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property aliasCliente() As String
            Get
                Return CType(Me(Me.tableClientesDT.aliasClienteColumn),String)
            End Get
            Set
                Me(Me.tableClientesDT.aliasClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RFC() As String
            Get
                Return CType(Me(Me.tableClientesDT.RFCColumn),String)
            End Get
            Set
                Me(Me.tableClientesDT.RFCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaAlta() As Date
            Get
                Return CType(Me(Me.tableClientesDT.fechaAltaColumn),Date)
            End Get
            Set
                Me(Me.tableClientesDT.fechaAltaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property estatus() As String
            Get
                Return CType(Me(Me.tableClientesDT.estatusColumn),String)
            End Get
            Set
                Me(Me.tableClientesDT.estatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipoCliente() As String
            Get
                Return CType(Me(Me.tableClientesDT.tipoClienteColumn),String)
            End Get
            Set
                Me(Me.tableClientesDT.tipoClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property direccion() As String
            Get
                Try 
                    Return CType(Me(Me.tableClientesDT.direccionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'direccion' in table 'ClientesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClientesDT.direccionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property colonia() As String
            Get
                Try 
                    Return CType(Me(Me.tableClientesDT.coloniaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'colonia' in table 'ClientesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClientesDT.coloniaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoPostal() As String
            Get
                Try 
                    Return CType(Me(Me.tableClientesDT.codigoPostalColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoPostal' in table 'ClientesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClientesDT.codigoPostalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ciudad() As String
            Get
                Try 
                    Return CType(Me(Me.tableClientesDT.ciudadColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ciudad' in table 'ClientesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClientesDT.ciudadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property municipioDelegacion() As String
            Get
                Try 
                    Return CType(Me(Me.tableClientesDT.municipioDelegacionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'municipioDelegacion' in table 'ClientesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClientesDT.municipioDelegacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property estado() As String
            Get
                Try 
                    Return CType(Me(Me.tableClientesDT.estadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'estado' in table 'ClientesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClientesDT.estadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property telefono() As String
            Get
                Try 
                    Return CType(Me(Me.tableClientesDT.telefonoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'telefono' in table 'ClientesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClientesDT.telefonoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property observaciones() As String
            Get
                Try 
                    Return CType(Me(Me.tableClientesDT.observacionesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'observaciones' in table 'ClientesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClientesDT.observacionesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mensaje() As String
            Get
                Try 
                    Return CType(Me(Me.tableClientesDT.mensajeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mensaje' in table 'ClientesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClientesDT.mensajeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipoPrecio() As Short
            Get
                Try 
                    Return CType(Me(Me.tableClientesDT.tipoPrecioColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tipoPrecio' in table 'ClientesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClientesDT.tipoPrecioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property correoElectronico() As String
            Get
                Try 
                    Return CType(Me(Me.tableClientesDT.correoElectronicoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'correoElectronico' in table 'ClientesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClientesDT.correoElectronicoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoFormaPagoFacturaCredito() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableClientesDT.codigoFormaPagoFacturaCreditoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoFormaPagoFacturaCredito' in table 'ClientesDT' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClientesDT.codigoFormaPagoFacturaCreditoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdireccionNull() As Boolean
            Return Me.IsNull(Me.tableClientesDT.direccionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdireccionNull()
            Me(Me.tableClientesDT.direccionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscoloniaNull() As Boolean
            Return Me.IsNull(Me.tableClientesDT.coloniaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcoloniaNull()
            Me(Me.tableClientesDT.coloniaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoPostalNull() As Boolean
            Return Me.IsNull(Me.tableClientesDT.codigoPostalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoPostalNull()
            Me(Me.tableClientesDT.codigoPostalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsciudadNull() As Boolean
            Return Me.IsNull(Me.tableClientesDT.ciudadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetciudadNull()
            Me(Me.tableClientesDT.ciudadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmunicipioDelegacionNull() As Boolean
            Return Me.IsNull(Me.tableClientesDT.municipioDelegacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmunicipioDelegacionNull()
            Me(Me.tableClientesDT.municipioDelegacionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsestadoNull() As Boolean
            Return Me.IsNull(Me.tableClientesDT.estadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetestadoNull()
            Me(Me.tableClientesDT.estadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstelefonoNull() As Boolean
            Return Me.IsNull(Me.tableClientesDT.telefonoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettelefonoNull()
            Me(Me.tableClientesDT.telefonoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsobservacionesNull() As Boolean
            Return Me.IsNull(Me.tableClientesDT.observacionesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetobservacionesNull()
            Me(Me.tableClientesDT.observacionesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmensajeNull() As Boolean
            Return Me.IsNull(Me.tableClientesDT.mensajeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmensajeNull()
            Me(Me.tableClientesDT.mensajeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstipoPrecioNull() As Boolean
            Return Me.IsNull(Me.tableClientesDT.tipoPrecioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettipoPrecioNull()
            Me(Me.tableClientesDT.tipoPrecioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscorreoElectronicoNull() As Boolean
            Return Me.IsNull(Me.tableClientesDT.correoElectronicoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcorreoElectronicoNull()
            Me(Me.tableClientesDT.correoElectronicoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoFormaPagoFacturaCreditoNull() As Boolean
            Return Me.IsNull(Me.tableClientesDT.codigoFormaPagoFacturaCreditoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoFormaPagoFacturaCreditoNull()
            Me(Me.tableClientesDT.codigoFormaPagoFacturaCreditoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ClientesListadoDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableClientesListadoDT As ClientesListadoDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableClientesListadoDT = CType(Me.Table,ClientesListadoDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoCliente() As Integer
            Get
                Return CType(Me(Me.tableClientesListadoDT.codigoClienteColumn),Integer)
            End Get
            Set
                Me(Me.tableClientesListadoDT.codigoClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nombreCliente() As String
            Get
                Return CType(Me(Me.tableClientesListadoDT.nombreClienteColumn),String)
            End Get
            Set
                Me(Me.tableClientesListadoDT.nombreClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property limiteCredito() As Decimal
            Get
                Return CType(Me(Me.tableClientesListadoDT.limiteCreditoColumn),Decimal)
            End Get
            Set
                Me(Me.tableClientesListadoDT.limiteCreditoColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class VentasCreditoCabDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableVentasCreditoCabDT As VentasCreditoCabDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVentasCreditoCabDT = CType(Me.Table,VentasCreditoCabDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioVenta() As String
            Get
                Return CType(Me(Me.tableVentasCreditoCabDT.folioVentaColumn),String)
            End Get
            Set
                Me(Me.tableVentasCreditoCabDT.folioVentaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoSucursal() As Integer
            Get
                Return CType(Me(Me.tableVentasCreditoCabDT.codigoSucursalColumn),Integer)
            End Get
            Set
                Me(Me.tableVentasCreditoCabDT.codigoSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoCliente() As Integer
            Get
                Return CType(Me(Me.tableVentasCreditoCabDT.codigoClienteColumn),Integer)
            End Get
            Set
                Me(Me.tableVentasCreditoCabDT.codigoClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaVenta() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVentasCreditoCabDT.fechaVentaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaVenta' in table 'VentasCreditoCabDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasCreditoCabDT.fechaVentaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeNeto() As Decimal
            Get
                Return CType(Me(Me.tableVentasCreditoCabDT.importeNetoColumn),Decimal)
            End Get
            Set
                Me(Me.tableVentasCreditoCabDT.importeNetoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property pagos() As Decimal
            Get
                Return CType(Me(Me.tableVentasCreditoCabDT.pagosColumn),Decimal)
            End Get
            Set
                Me(Me.tableVentasCreditoCabDT.pagosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaPago() As Date
            Get
                Return CType(Me(Me.tableVentasCreditoCabDT.fechaPagoColumn),Date)
            End Get
            Set
                Me(Me.tableVentasCreditoCabDT.fechaPagoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioPago() As String
            Get
                Return CType(Me(Me.tableVentasCreditoCabDT.folioPagoColumn),String)
            End Get
            Set
                Me(Me.tableVentasCreditoCabDT.folioPagoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property saldo() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVentasCreditoCabDT.saldoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'saldo' in table 'VentasCreditoCabDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasCreditoCabDT.saldoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaVentaNull() As Boolean
            Return Me.IsNull(Me.tableVentasCreditoCabDT.fechaVentaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaVentaNull()
            Me(Me.tableVentasCreditoCabDT.fechaVentaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssaldoNull() As Boolean
            Return Me.IsNull(Me.tableVentasCreditoCabDT.saldoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsaldoNull()
            Me(Me.tableVentasCreditoCabDT.saldoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class PagosDTRow
        Inherits Global.System.Data.DataRow
        
        Private tablePagosDT As PagosDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePagosDT = CType(Me.Table,PagosDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioPago() As String
            Get
                Return CType(Me(Me.tablePagosDT.folioPagoColumn),String)
            End Get
            Set
                Me(Me.tablePagosDT.folioPagoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoSucursal() As Integer
            Get
                Return CType(Me(Me.tablePagosDT.codigoSucursalColumn),Integer)
            End Get
            Set
                Me(Me.tablePagosDT.codigoSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoCliente() As Integer
            Get
                Return CType(Me(Me.tablePagosDT.codigoClienteColumn),Integer)
            End Get
            Set
                Me(Me.tablePagosDT.codigoClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaPago() As Date
            Get
                Return CType(Me(Me.tablePagosDT.fechaPagoColumn),Date)
            End Get
            Set
                Me(Me.tablePagosDT.fechaPagoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importePago() As Decimal
            Get
                Return CType(Me(Me.tablePagosDT.importePagoColumn),Decimal)
            End Get
            Set
                Me(Me.tablePagosDT.importePagoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cancelado() As Boolean
            Get
                Return CType(Me(Me.tablePagosDT.canceladoColumn),Boolean)
            End Get
            Set
                Me(Me.tablePagosDT.canceladoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaCancelacion() As Date
            Get
                Return CType(Me(Me.tablePagosDT.fechaCancelacionColumn),Date)
            End Get
            Set
                Me(Me.tablePagosDT.fechaCancelacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoUsuario() As String
            Get
                Try 
                    Return CType(Me(Me.tablePagosDT.codigoUsuarioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoUsuario' in table 'PagosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePagosDT.codigoUsuarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoUsuarioCancelacion() As String
            Get
                Try 
                    Return CType(Me(Me.tablePagosDT.codigoUsuarioCancelacionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoUsuarioCancelacion' in table 'PagosDT' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablePagosDT.codigoUsuarioCancelacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoUsuarioNull() As Boolean
            Return Me.IsNull(Me.tablePagosDT.codigoUsuarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoUsuarioNull()
            Me(Me.tablePagosDT.codigoUsuarioColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
