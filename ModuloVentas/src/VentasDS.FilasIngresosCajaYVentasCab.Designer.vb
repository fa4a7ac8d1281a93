Partial Public Class VentasDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class precioProductosDTRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property unidad() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableprecioProductosDT.unidadColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'unidad' in table 'precioProductosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableprecioProductosDT.unidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoProductoNull() As Boolean
            Return Me.IsNull(Me.tableprecioProductosDT.codigoProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoProductoNull()
            Me(Me.tableprecioProductosDT.codigoProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoRelacionadoNull() As Boolean
            Return Me.IsNull(Me.tableprecioProductosDT.codigoRelacionadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoRelacionadoNull()
            Me(Me.tableprecioProductosDT.codigoRelacionadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescripcionProductoNull() As Boolean
            Return Me.IsNull(Me.tableprecioProductosDT.descripcionProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescripcionProductoNull()
            Me(Me.tableprecioProductosDT.descripcionProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsgravaIVANull() As Boolean
            Return Me.IsNull(Me.tableprecioProductosDT.gravaIVAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetgravaIVANull()
            Me(Me.tableprecioProductosDT.gravaIVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoFamiliaNull() As Boolean
            Return Me.IsNull(Me.tableprecioProductosDT.codigoFamiliaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoFamiliaNull()
            Me(Me.tableprecioProductosDT.codigoFamiliaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstipoProductoNull() As Boolean
            Return Me.IsNull(Me.tableprecioProductosDT.tipoProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettipoProductoNull()
            Me(Me.tableprecioProductosDT.tipoProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoLaboratorioNull() As Boolean
            Return Me.IsNull(Me.tableprecioProductosDT.codigoLaboratorioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoLaboratorioNull()
            Me(Me.tableprecioProductosDT.codigoLaboratorioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspaqueteNull() As Boolean
            Return Me.IsNull(Me.tableprecioProductosDT.paqueteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpaqueteNull()
            Me(Me.tableprecioProductosDT.paqueteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstiempoAireNull() As Boolean
            Return Me.IsNull(Me.tableprecioProductosDT.tiempoAireColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettiempoAireNull()
            Me(Me.tableprecioProductosDT.tiempoAireColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstipoPrecioNull() As Boolean
            Return Me.IsNull(Me.tableprecioProductosDT.tipoPrecioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettipoPrecioNull()
            Me(Me.tableprecioProductosDT.tipoPrecioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioNull() As Boolean
            Return Me.IsNull(Me.tableprecioProductosDT.precioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioNull()
            Me(Me.tableprecioProductosDT.precioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioFarmaciaCompraNull() As Boolean
            Return Me.IsNull(Me.tableprecioProductosDT.precioFarmaciaCompraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioFarmaciaCompraNull()
            Me(Me.tableprecioProductosDT.precioFarmaciaCompraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsultimoCostoNull() As Boolean
            Return Me.IsNull(Me.tableprecioProductosDT.ultimoCostoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetultimoCostoNull()
            Me(Me.tableprecioProductosDT.ultimoCostoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexistenciaActualNull() As Boolean
            Return Me.IsNull(Me.tableprecioProductosDT.existenciaActualColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexistenciaActualNull()
            Me(Me.tableprecioProductosDT.existenciaActualColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsunidadNull() As Boolean
            Return Me.IsNull(Me.tableprecioProductosDT.unidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetunidadNull()
            Me(Me.tableprecioProductosDT.unidadColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class IngresosCajaDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableIngresosCajaDT As IngresosCajaDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableIngresosCajaDT = CType(Me.Table,IngresosCajaDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioVenta() As String
            Get
                Return CType(Me(Me.tableIngresosCajaDT.folioVentaColumn),String)
            End Get
            Set
                Me(Me.tableIngresosCajaDT.folioVentaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoFormaPago() As Short
            Get
                Return CType(Me(Me.tableIngresosCajaDT.codigoFormaPagoColumn),Short)
            End Get
            Set
                Me(Me.tableIngresosCajaDT.codigoFormaPagoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoSucursal() As Short
            Get
                Return CType(Me(Me.tableIngresosCajaDT.codigoSucursalColumn),Short)
            End Get
            Set
                Me(Me.tableIngresosCajaDT.codigoSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoCaja() As Short
            Get
                Return CType(Me(Me.tableIngresosCajaDT.codigoCajaColumn),Short)
            End Get
            Set
                Me(Me.tableIngresosCajaDT.codigoCajaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoUsuarioCajero() As String
            Get
                Return CType(Me(Me.tableIngresosCajaDT.codigoUsuarioCajeroColumn),String)
            End Get
            Set
                Me(Me.tableIngresosCajaDT.codigoUsuarioCajeroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaIngreso() As Date
            Get
                Try 
                    Return CType(Me(Me.tableIngresosCajaDT.fechaIngresoColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaIngreso' in table 'IngresosCajaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIngresosCajaDT.fechaIngresoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaHoraIngreso() As Date
            Get
                Try 
                    Return CType(Me(Me.tableIngresosCajaDT.fechaHoraIngresoColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaHoraIngreso' in table 'IngresosCajaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIngresosCajaDT.fechaHoraIngresoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property numeroDocumento() As String
            Get
                Try 
                    Return CType(Me(Me.tableIngresosCajaDT.numeroDocumentoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'numeroDocumento' in table 'IngresosCajaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIngresosCajaDT.numeroDocumentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property numeroAutorizacion() As String
            Get
                Try 
                    Return CType(Me(Me.tableIngresosCajaDT.numeroAutorizacionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'numeroAutorizacion' in table 'IngresosCajaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIngresosCajaDT.numeroAutorizacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importePago() As Double
            Get
                Return CType(Me(Me.tableIngresosCajaDT.importePagoColumn),Double)
            End Get
            Set
                Me(Me.tableIngresosCajaDT.importePagoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipoCambio() As Double
            Get
                Return CType(Me(Me.tableIngresosCajaDT.tipoCambioColumn),Double)
            End Get
            Set
                Me(Me.tableIngresosCajaDT.tipoCambioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaIngresoNull() As Boolean
            Return Me.IsNull(Me.tableIngresosCajaDT.fechaIngresoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaIngresoNull()
            Me(Me.tableIngresosCajaDT.fechaIngresoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaHoraIngresoNull() As Boolean
            Return Me.IsNull(Me.tableIngresosCajaDT.fechaHoraIngresoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaHoraIngresoNull()
            Me(Me.tableIngresosCajaDT.fechaHoraIngresoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnumeroDocumentoNull() As Boolean
            Return Me.IsNull(Me.tableIngresosCajaDT.numeroDocumentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnumeroDocumentoNull()
            Me(Me.tableIngresosCajaDT.numeroDocumentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnumeroAutorizacionNull() As Boolean
            Return Me.IsNull(Me.tableIngresosCajaDT.numeroAutorizacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnumeroAutorizacionNull()
            Me(Me.tableIngresosCajaDT.numeroAutorizacionColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class VentasCabDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableVentasCabDT As VentasCabDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVentasCabDT = CType(Me.Table,VentasCabDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioVenta() As String
            Get
                Return CType(Me(Me.tableVentasCabDT.folioVentaColumn),String)
            End Get
            Set
                Me(Me.tableVentasCabDT.folioVentaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoSucursal() As Short
            Get
                Return CType(Me(Me.tableVentasCabDT.codigoSucursalColumn),Short)
            End Get
            Set
                Me(Me.tableVentasCabDT.codigoSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaVenta() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVentasCabDT.fechaVentaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaVenta' in table 'VentasCabDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasCabDT.fechaVentaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaVentaSinHora() As Date
            Get
                Try 
                    Return CType(Me(Me.tableVentasCabDT.fechaVentaSinHoraColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaVentaSinHora' in table 'VentasCabDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasCabDT.fechaVentaSinHoraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipoVenta() As String
            Get
                Return CType(Me(Me.tableVentasCabDT.tipoVentaColumn),String)
            End Get
            Set
                Me(Me.tableVentasCabDT.tipoVentaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoCliente() As Integer
            Get
                Return CType(Me(Me.tableVentasCabDT.codigoClienteColumn),Integer)
            End Get
            Set
                Me(Me.tableVentasCabDT.codigoClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoEmpleado() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVentasCabDT.codigoEmpleadoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoEmpleado' in table 'VentasCabDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasCabDT.codigoEmpleadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoBeneficiario() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVentasCabDT.codigoBeneficiarioColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoBeneficiario' in table 'VentasCabDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasCabDT.codigoBeneficiarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoUsuarioVendedor() As String
            Get
                Return CType(Me(Me.tableVentasCabDT.codigoUsuarioVendedorColumn),String)
            End Get
            Set
                Me(Me.tableVentasCabDT.codigoUsuarioVendedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoUsuarioCajero() As String
            Get
                Return CType(Me(Me.tableVentasCabDT.codigoUsuarioCajeroColumn),String)
            End Get
            Set
                Me(Me.tableVentasCabDT.codigoUsuarioCajeroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoCaja() As Short
            Get
                Return CType(Me(Me.tableVentasCabDT.codigoCajaColumn),Short)
            End Get
            Set
                Me(Me.tableVentasCabDT.codigoCajaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property subTotal() As Double
            Get
                Return CType(Me(Me.tableVentasCabDT.subTotalColumn),Double)
            End Get
            Set
                Me(Me.tableVentasCabDT.subTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeDescuento() As Double
            Get
                Return CType(Me(Me.tableVentasCabDT.importeDescuentoColumn),Double)
            End Get
            Set
                Me(Me.tableVentasCabDT.importeDescuentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeIVA() As Double
            Get
                Return CType(Me(Me.tableVentasCabDT.importeIVAColumn),Double)
            End Get
            Set
                Me(Me.tableVentasCabDT.importeIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeCopago() As Double
            Get
                Return CType(Me(Me.tableVentasCabDT.importeCopagoColumn),Double)
            End Get
            Set
                Me(Me.tableVentasCabDT.importeCopagoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeRedondeo() As Double
            Get
                Return CType(Me(Me.tableVentasCabDT.importeRedondeoColumn),Double)
            End Get
            Set
                Me(Me.tableVentasCabDT.importeRedondeoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeCambioEfectivo() As Double
            Get
                Return CType(Me(Me.tableVentasCabDT.importeCambioEfectivoColumn),Double)
            End Get
            Set
                Me(Me.tableVentasCabDT.importeCambioEfectivoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeCambioDolares() As Double
            Get
                Return CType(Me(Me.tableVentasCabDT.importeCambioDolaresColumn),Double)
            End Get
            Set
                Me(Me.tableVentasCabDT.importeCambioDolaresColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipoPrecio() As String
            Get
                Try 
                    Return CType(Me(Me.tableVentasCabDT.tipoPrecioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tipoPrecio' in table 'VentasCabDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasCabDT.tipoPrecioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property facturado() As Boolean
            Get
                Return CType(Me(Me.tableVentasCabDT.facturadoColumn),Boolean)
            End Get
            Set
                Me(Me.tableVentasCabDT.facturadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaVentaNull() As Boolean
            Return Me.IsNull(Me.tableVentasCabDT.fechaVentaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaVentaNull()
            Me(Me.tableVentasCabDT.fechaVentaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaVentaSinHoraNull() As Boolean
            Return Me.IsNull(Me.tableVentasCabDT.fechaVentaSinHoraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaVentaSinHoraNull()
            Me(Me.tableVentasCabDT.fechaVentaSinHoraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoEmpleadoNull() As Boolean
            Return Me.IsNull(Me.tableVentasCabDT.codigoEmpleadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoEmpleadoNull()
            Me(Me.tableVentasCabDT.codigoEmpleadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoBeneficiarioNull() As Boolean
            Return Me.IsNull(Me.tableVentasCabDT.codigoBeneficiarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoBeneficiarioNull()
            Me(Me.tableVentasCabDT.codigoBeneficiarioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstipoPrecioNull() As Boolean
            Return Me.IsNull(Me.tableVentasCabDT.tipoPrecioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettipoPrecioNull()
            Me(Me.tableVentasCabDT.tipoPrecioColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ventasPendientesCabRow
        Inherits Global.System.Data.DataRow
        
        Private tableventasPendientesCab As ventasPendientesCabDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableventasPendientesCab = CType(Me.Table,ventasPendientesCabDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property noTicket() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableventasPendientesCab.noTicketColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'noTicket' in table 'ventasPendientesCab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableventasPendientesCab.noTicketColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoSucursal() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableventasPendientesCab.codigoSucursalColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoSucursal' in table 'ventasPendientesCab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableventasPendientesCab.codigoSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fecha() As Date
            Get
                Try 
                    Return CType(Me(Me.tableventasPendientesCab.fechaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fecha' in table 'ventasPendientesCab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableventasPendientesCab.fechaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipoVenta() As String
            Get
                Try 
                    Return CType(Me(Me.tableventasPendientesCab.tipoVentaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tipoVenta' in table 'ventasPendientesCab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableventasPendientesCab.tipoVentaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoCliente() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableventasPendientesCab.codigoClienteColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoCliente' in table 'ventasPendientesCab' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableventasPendientesCab.codigoClienteColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
