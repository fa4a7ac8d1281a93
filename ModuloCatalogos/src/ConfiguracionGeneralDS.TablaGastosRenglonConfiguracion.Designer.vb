Partial Public Class ConfiguracionGeneralDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class configuracionGastosDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columncodigoSucursal = New Global.System.Data.DataColumn("codigoSucursal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoSucursal)
            Me.columnperiodo = New Global.System.Data.DataColumn("periodo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnperiodo)
            Me.columnmesPeriodo = New Global.System.Data.DataColumn("mesPeriodo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmesPeriodo)
            Me.columnidGasto = New Global.System.Data.DataColumn("idGasto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidGasto)
            Me.columndescripcionGasto = New Global.System.Data.DataColumn("descripcionGasto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndescripcionGasto)
            Me.columnmonto = New Global.System.Data.DataColumn("monto", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmonto)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewconfiguracionGastosDTRow() As configuracionGastosDTRow
            Return CType(Me.NewRow,configuracionGastosDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New configuracionGastosDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(configuracionGastosDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.configuracionGastosDTRowChangedEvent) Is Nothing) Then
                RaiseEvent configuracionGastosDTRowChanged(Me, New configuracionGastosDTRowChangeEvent(CType(e.Row,configuracionGastosDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.configuracionGastosDTRowChangingEvent) Is Nothing) Then
                RaiseEvent configuracionGastosDTRowChanging(Me, New configuracionGastosDTRowChangeEvent(CType(e.Row,configuracionGastosDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.configuracionGastosDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent configuracionGastosDTRowDeleted(Me, New configuracionGastosDTRowChangeEvent(CType(e.Row,configuracionGastosDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.configuracionGastosDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent configuracionGastosDTRowDeleting(Me, New configuracionGastosDTRowChangeEvent(CType(e.Row,configuracionGastosDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveconfiguracionGastosDTRow(ByVal row As configuracionGastosDTRow)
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
            attribute2.FixedValue = "configuracionGastosDTDataTable"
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
        
        Private Sub configuracionGastosDTDataTable_configuracionGastosDTRowChanging(ByVal sender As Object, ByVal e As configuracionGastosDTRowChangeEvent) Handles Me.configuracionGastosDTRowChanging
            
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ConfiguracionGeneralDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableConfiguracionGeneralDT As ConfiguracionGeneralDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableConfiguracionGeneralDT = CType(Me.Table,ConfiguracionGeneralDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoSucursal() As Short
            Get
                Return CType(Me(Me.tableConfiguracionGeneralDT.codigoSucursalColumn),Short)
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.codigoSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nivel() As Short
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.nivelColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nivel' in table 'ConfiguracionGeneralDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.nivelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property permitirMultiplesSesiones() As Boolean
            Get
                Return CType(Me(Me.tableConfiguracionGeneralDT.permitirMultiplesSesionesColumn),Boolean)
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.permitirMultiplesSesionesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property imprimirLogoEnFactura() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.imprimirLogoEnFacturaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'imprimirLogoEnFactura' in table 'ConfiguracionGeneralDT' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.imprimirLogoEnFacturaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property restringirMargen() As Boolean
            Get
                Return CType(Me(Me.tableConfiguracionGeneralDT.restringirMargenColumn),Boolean)
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.restringirMargenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property permitirDevolucionesCredito() As Boolean
            Get
                Return CType(Me(Me.tableConfiguracionGeneralDT.permitirDevolucionesCreditoColumn),Boolean)
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.permitirDevolucionesCreditoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property presupuestoVenta() As Double
            Get
                Return CType(Me(Me.tableConfiguracionGeneralDT.presupuestoVentaColumn),Double)
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.presupuestoVentaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fondoMaximoCaja() As Double
            Get
                Return CType(Me(Me.tableConfiguracionGeneralDT.fondoMaximoCajaColumn),Double)
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.fondoMaximoCajaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property porcentajeUtilidadMinima() As Double
            Get
                Return CType(Me(Me.tableConfiguracionGeneralDT.porcentajeUtilidadMinimaColumn),Double)
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.porcentajeUtilidadMinimaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property redondeo() As Double
            Get
                Return CType(Me(Me.tableConfiguracionGeneralDT.redondeoColumn),Double)
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.redondeoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property imprimirTicketVenta() As Boolean
            Get
                Return CType(Me(Me.tableConfiguracionGeneralDT.imprimirTicketVentaColumn),Boolean)
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.imprimirTicketVentaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property pedidosReposicionVenta() As Boolean
            Get
                Return CType(Me(Me.tableConfiguracionGeneralDT.pedidosReposicionVentaColumn),Boolean)
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.pedidosReposicionVentaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property existenciaNegativo() As Boolean
            Get
                Return CType(Me(Me.tableConfiguracionGeneralDT.existenciaNegativoColumn),Boolean)
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.existenciaNegativoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TasaIVA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.TasaIVAColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TasaIVA' in table 'ConfiguracionGeneralDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.TasaIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property rutaRespaldo() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.rutaRespaldoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rutaRespaldo' in table 'ConfiguracionGeneralDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.rutaRespaldoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property pagoConTarjetaCDP() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.pagoConTarjetaCDPColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pagoConTarjetaCDP' in table 'ConfiguracionGeneralDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.pagoConTarjetaCDPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property URLCDP() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.URLCDPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'URLCDP' in table 'ConfiguracionGeneralDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.URLCDPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property companiaCDP() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.companiaCDPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'companiaCDP' in table 'ConfiguracionGeneralDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.companiaCDPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property branchCDP() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.branchCDPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'branchCDP' in table 'ConfiguracionGeneralDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.branchCDPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property usuarioCDP() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.usuarioCDPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'usuarioCDP' in table 'ConfiguracionGeneralDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.usuarioCDPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property contrasenaCDP() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.contrasenaCDPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'contrasenaCDP' in table 'ConfiguracionGeneralDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.contrasenaCDPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property merchantCDP() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.merchantCDPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'merchantCDP' in table 'ConfiguracionGeneralDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.merchantCDPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property pagoConTarjetaLDI() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.pagoConTarjetaLDIColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pagoConTarjetaLDI' in table 'ConfiguracionGeneralDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.pagoConTarjetaLDIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ventaTAELDI() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.ventaTAELDIColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ventaTAELDI' in table 'ConfiguracionGeneralDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.ventaTAELDIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property servidorLDI() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.servidorLDIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'servidorLDI' in table 'ConfiguracionGeneralDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.servidorLDIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property puertoLDI() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.puertoLDIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'puertoLDI' in table 'ConfiguracionGeneralDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.puertoLDIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property empresaLDI() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.empresaLDIColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'empresaLDI' in table 'ConfiguracionGeneralDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.empresaLDIColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ventaTAEPagaTodo() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.ventaTAEPagaTodoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ventaTAEPagaTodo' in table 'ConfiguracionGeneralDT' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.ventaTAEPagaTodoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property pagoEmpresasPagaTodo() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.pagoEmpresasPagaTodoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pagoEmpresasPagaTodo' in table 'ConfiguracionGeneralDT' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.pagoEmpresasPagaTodoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property respaldarAutomaticamente() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.respaldarAutomaticamenteColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'respaldarAutomaticamente' in table 'ConfiguracionGeneralDT' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.respaldarAutomaticamenteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoImpresora() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.codigoImpresoraColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoImpresora' in table 'ConfiguracionGeneralDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.codigoImpresoraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property rutaImpresora() As String
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.rutaImpresoraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rutaImpresora' in table 'ConfiguracionGeneralDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.rutaImpresoraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property utilizarCajonDinero() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.utilizarCajonDineroColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'utilizarCajonDinero' in table 'ConfiguracionGeneralDT' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.utilizarCajonDineroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property diasVenta() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionGeneralDT.diasVentaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'diasVenta' in table 'ConfiguracionGeneralDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionGeneralDT.diasVentaColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
